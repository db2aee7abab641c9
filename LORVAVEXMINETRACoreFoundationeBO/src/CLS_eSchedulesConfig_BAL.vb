Imports LORVAVEX.MINETRA.CoreFoundation.eBOOK.EntityObjects.InternalBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBOOK.EntityObjects.InternalBooks.CLS_eSchedulesConfig_Info
Imports LORVAVEX.PROCNASA.DataAccess

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBOOK.BusinessLayer.InternalBooks

    ''' <summary>
    ''' Reads and writes SchedulesConfig rows through the shared Columns list, so one list drives
    ''' the value mapping on load, the UPDATE SET clause and the INSERT column list. GetStartDate
    ''' and GetEndDate turn a stored start or end setting into a concrete date through GetDate.
    ''' Adding a stored property means adding one tuple to Columns, and the table needs a column
    ''' with that FieldName.
    ''' </summary>
    Public Class CLS_eSchedulesConfig_BAL

        ''' <summary>
        ''' Every column of SchedulesConfig but NUM_DOC, with the property it stores. Save writes
        ''' them in this order (as @p0, @p1, ...) and GetEntityObject reads them back.
        ''' </summary>
        Private Shared ReadOnly Columns As New List(Of (Name As String, [Get] As Func(Of CLS_eSchedulesConfig_Info, Object), [Set] As Action(Of CLS_eSchedulesConfig_Info, Object))) From {
            (FieldName.Code, Function(x) x.Code, Sub(x, v) x.Code = v),
            (FieldName.Name, Function(x) x.Name, Sub(x, v) x.Name = v),
            (FieldName.Description, Function(x) x.Description, Sub(x, v) x.Description = v),
            (FieldName.OutOfInterval, Function(x) x.OutOfInterval, Sub(x, v) x.OutOfInterval = v),
            (FieldName.AptStartDateTimeOfDay, Function(x) x.AptStartDateTimeOfDay, Sub(x, v) x.AptStartDateTimeOfDay = v),
            (FieldName.AptEndDateTimeOfDay, Function(x) x.AptEndDateTimeOfDay, Sub(x, v) x.AptEndDateTimeOfDay = v),
            (FieldName.AptFilterId, Function(x) x.AppointmentFilterId, Sub(x, v) x.AppointmentFilterId = v),
            (FieldName.ResFilterId, Function(x) x.ResourceFilterId, Sub(x, v) x.ResourceFilterId = v),
            (FieldName.FlyoutHtmlText, Function(x) x.FlyoutHtmlText, Sub(x, v) x.FlyoutHtmlText = v),
            (FieldName.StartDateType, Function(x) CInt(x.StartDateInfo.Type), Sub(x, v) x.StartDateInfo.Type = v),
            (FieldName.StartDate, Function(x) x.StartDateInfo.StartDate, Sub(x, v) x.StartDateInfo.StartDate = v),
            (FieldName.StartDateBookName, Function(x) x.StartDateInfo.BookName, Sub(x, v) x.StartDateInfo.BookName = v),
            (FieldName.StartDateFieldName, Function(x) x.StartDateInfo.FieldName, Sub(x, v) x.StartDateInfo.FieldName = v),
            (FieldName.StartDateId, Function(x) x.StartDateInfo.DocumentNumber, Sub(x, v) x.StartDateInfo.DocumentNumber = v),
            (FieldName.StartDateIntervalType, Function(x) CInt(x.StartDateInfo.IntervalType), Sub(x, v) x.StartDateInfo.IntervalType = v),
            (FieldName.StartDateIntervalValue, Function(x) x.StartDateInfo.IntervalValue, Sub(x, v) x.StartDateInfo.IntervalValue = v),
            (FieldName.StartDateExclude, Function(x) x.StartDateInfo.Exclude, Sub(x, v) x.StartDateInfo.Exclude = v),
            (FieldName.EndDateType, Function(x) CInt(x.EndDateInfo.Type), Sub(x, v) x.EndDateInfo.Type = v),
            (FieldName.EndDate, Function(x) x.EndDateInfo.AptEndDate, Sub(x, v) x.EndDateInfo.AptEndDate = v),
            (FieldName.EndDateBookName, Function(x) x.EndDateInfo.BookName, Sub(x, v) x.EndDateInfo.BookName = v),
            (FieldName.EndDateFieldName, Function(x) x.EndDateInfo.FieldName, Sub(x, v) x.EndDateInfo.FieldName = v),
            (FieldName.EndDateId, Function(x) x.EndDateInfo.DocumentNumber, Sub(x, v) x.EndDateInfo.DocumentNumber = v),
            (FieldName.EndDateIntervalType, Function(x) CInt(x.EndDateInfo.IntervalType), Sub(x, v) x.EndDateInfo.IntervalType = v),
            (FieldName.EndDateIntervalValue, Function(x) x.EndDateInfo.IntervalValue, Sub(x, v) x.EndDateInfo.IntervalValue = v),
            (FieldName.EndDateExclude, Function(x) x.EndDateInfo.Exclude, Sub(x, v) x.EndDateInfo.Exclude = v),
            (FieldName.AptDataSource, Function(x) x.AppointmentDataSource, Sub(x, v) x.AppointmentDataSource = v),
            (FieldName.AptId, Function(x) x.AppointmentMapping.AppointmentId, Sub(x, v) x.AppointmentMapping.AppointmentId = v),
            (FieldName.AptSubject, Function(x) x.AppointmentMapping.Subject, Sub(x, v) x.AppointmentMapping.Subject = v),
            (FieldName.AptDescription, Function(x) x.AppointmentMapping.Description, Sub(x, v) x.AppointmentMapping.Description = v),
            (FieldName.AptEnd, Function(x) x.AppointmentMapping.End, Sub(x, v) x.AppointmentMapping.End = v),
            (FieldName.AptStart, Function(x) x.AppointmentMapping.Start, Sub(x, v) x.AppointmentMapping.Start = v),
            (FieldName.AptAllDay, Function(x) x.AppointmentMapping.AllDay, Sub(x, v) x.AppointmentMapping.AllDay = v),
            (FieldName.AptLabel, Function(x) x.AppointmentMapping.Label, Sub(x, v) x.AppointmentMapping.Label = v),
            (FieldName.AptStatus, Function(x) x.AppointmentMapping.Status, Sub(x, v) x.AppointmentMapping.Status = v),
            (FieldName.AptLocation, Function(x) x.AppointmentMapping.Location, Sub(x, v) x.AppointmentMapping.Location = v),
            (FieldName.AptResourceId, Function(x) x.AppointmentMapping.ResourceId, Sub(x, v) x.AppointmentMapping.ResourceId = v),
            (FieldName.AptStaDataSource, Function(x) x.AppointmentStatusDataSource, Sub(x, v) x.AppointmentStatusDataSource = v),
            (FieldName.AptStaId, Function(x) x.AppointmentStatusMapping.Id, Sub(x, v) x.AppointmentStatusMapping.Id = v),
            (FieldName.AptStaDisplayName, Function(x) x.AppointmentStatusMapping.DisplayName, Sub(x, v) x.AppointmentStatusMapping.DisplayName = v),
            (FieldName.AptStaColor, Function(x) x.AppointmentStatusMapping.Color, Sub(x, v) x.AppointmentStatusMapping.Color = v),
            (FieldName.AptLblDataSource, Function(x) x.AppointmentLabelDataSource, Sub(x, v) x.AppointmentLabelDataSource = v),
            (FieldName.AptLblId, Function(x) x.AppointmentLabelMapping.Id, Sub(x, v) x.AppointmentLabelMapping.Id = v),
            (FieldName.AptLblDisplayName, Function(x) x.AppointmentLabelMapping.DisplayName, Sub(x, v) x.AppointmentLabelMapping.DisplayName = v),
            (FieldName.AptLblColor, Function(x) x.AppointmentLabelMapping.Color, Sub(x, v) x.AppointmentLabelMapping.Color = v),
            (FieldName.ResDataSource, Function(x) x.ResourceDataSource, Sub(x, v) x.ResourceDataSource = v),
            (FieldName.ResId, Function(x) x.ResourceMapping.Id, Sub(x, v) x.ResourceMapping.Id = v),
            (FieldName.ResDisplayName, Function(x) x.ResourceMapping.DisplayName, Sub(x, v) x.ResourceMapping.DisplayName = v),
            (FieldName.ResParentId, Function(x) x.ResourceMapping.ParentId, Sub(x, v) x.ResourceMapping.ParentId = v),
            (FieldName.ResStatusId, Function(x) x.ResourceMapping.StatusId, Sub(x, v) x.ResourceMapping.StatusId = v),
            (FieldName.ResStaDataSource, Function(x) x.ResourceStatusDataSource, Sub(x, v) x.ResourceStatusDataSource = v),
            (FieldName.ResStaId, Function(x) x.ResourceStatusMapping.Id, Sub(x, v) x.ResourceStatusMapping.Id = v),
            (FieldName.ResStaDisplayName, Function(x) x.ResourceStatusMapping.DisplayName, Sub(x, v) x.ResourceStatusMapping.DisplayName = v),
            (FieldName.ResStaColor, Function(x) x.ResourceStatusMapping.Color, Sub(x, v) x.ResourceStatusMapping.Color = v),
            (FieldName.ResStaImage, Function(x) x.ResourceStatusMapping.Image, Sub(x, v) x.ResourceStatusMapping.Image = v)
        }

        ''' <summary>The configuration with that Id, or Nothing when there is none.</summary>
        Public Function GetEntityObject(id As Integer) As CLS_eSchedulesConfig_Info
            ' SELECT * brings every column, and values are then picked by the names in Columns, so
            ' extra table columns are ignored, while a name in Columns that the table lacks makes
            ' the row lookup throw.
            Dim xTable As DataTable = SqlHelper.ExecuteDataTable(String.Format("SELECT * FROM SchedulesConfig WHERE {0} = @p0", FieldName.Id), id)
            ' No matching row means no configuration, and callers test the result for Nothing.
            If xTable.Rows.Count = 0 Then Return Nothing

            ' Only the first row returned is read.
            Dim xRow As DataRow = xTable.Rows(0)
            ' Id comes from the argument instead of the row, since Columns does not include the Id
            ' column.
            Dim xInfo As New CLS_eSchedulesConfig_Info With {.Id = id}
            For Each xColumn In Columns
                ' DBNull is turned into Nothing before the setter runs, so a NULL column leaves
                ' the property at the default of its type, such as 0, False or Nothing.
                xColumn.Set(xInfo, If(xRow.IsNull(xColumn.Name), Nothing, xRow(xColumn.Name)))
            Next
            ' Each property listed in Columns has been set from the row by this point.
            Return xInfo
        End Function

        ''' <summary>The Id of the configuration with that code, 0 when there is none.</summary>
        Public Function GetId(code As String) As Integer
            ' If(…, 0) maps a Nothing result, meaning no row has that code, to 0 before CInt
            ' converts it.
            Return CInt(If(SqlHelper.ExecuteScalar(String.Format("SELECT {0} FROM SchedulesConfig WHERE {1} = @p0", FieldName.Id, FieldName.Code), code), 0))
        End Function

        ''' <summary>
        ''' Updates the configuration when its Id is above 0 and a row holds it; inserts it otherwise,
        ''' under that Id (an insert that a rollback undid) or a new one, and returns its Id. It runs
        ''' in the transaction of SqlHelper.CHKConnections when one is open.
        ''' </summary>
        Public Function Save(info As CLS_eSchedulesConfig_Info) As Integer
            ' Position i in this array is parameter @pi in both statements below, so names and
            ' values must be built from Columns in the same order.
            Dim xNames As String() = Columns.Select(Function(x) x.Name).ToArray()
            ' The last value, @p{xNames.Length}, is the Id; Nothing lets the insert give a new one.
            Dim xValues As Object() = Columns.Select(Function(x) x.Get(info)).Append(If(info.Id > 0, CObj(info.Id), Nothing)).ToArray()

            ' The UPDATE is only tried for a positive Id, and the affected-row count decides
            ' whether a row held it. With the 54 entries of Columns the SET clause reads Code =
            ' @p0, Name = @p1 and so on up to @p53, and the WHERE uses @p54, the appended Id.
            If info.Id > 0 AndAlso SqlHelper.ExecuteNonQuery(String.Format("UPDATE SchedulesConfig SET {0} WHERE {1} = @p{2}",
                                                                           String.Join(", ", xNames.Select(Function(x, i) x & " = @p" & i)), FieldName.Id, xNames.Length),
                                                             xValues) > 0 Then
                ' The row was updated in place, and the Id it was saved under is unchanged.
                Return info.Id
            End If

            ' The column list is every name plus the Id, and the placeholders come from the 55
            ' values, so both lists line up. The INSERT and the SELECT run as one command, and
            ' last_insert_rowid() returns the rowid SQLite gave the inserted row, which CInt turns
            ' into the returned Id.
            Return CInt(SqlHelper.ExecuteScalar(String.Format("INSERT INTO SchedulesConfig ({0}, {1}) VALUES ({2}); SELECT last_insert_rowid();",
                                                              String.Join(", ", xNames), FieldName.Id, String.Join(", ", xValues.Select(Function(x, i) "@p" & i))), xValues))
        End Function

        ''' <summary>
        ''' Direction -1 makes intervals count backwards from day, and makes Exclude move the result
        ''' one day later.
        ''' </summary>
        Public Function GetStartDate(day As Date, info As CLS_StartDate_Info) As Date
            With info
                ' A start setting keeps its fixed date in StartDate.
                Return GetDate(day, -1, .Type, .IntervalType, .IntervalValue, .StartDate, .BookName, .FieldName, .DocumentNumber, .Exclude)
            End With
        End Function

        ''' <summary>
        ''' Direction 1 makes intervals count forwards from day, and makes Exclude move the result
        ''' one day earlier.
        ''' </summary>
        Public Function GetEndDate(day As Date, info As CLS_EndDate_Info) As Date
            With info
                ' An end setting keeps its fixed date in AptEndDate.
                Return GetDate(day, 1, .Type, .IntervalType, .IntervalValue, .AptEndDate, .BookName, .FieldName, .DocumentNumber, .Exclude)
            End With
        End Function

        ''' <summary>
        ''' The date of a start (direction -1) or end (direction 1) setting, worked out from day.
        ''' Exclude moves it one day inwards, so the computed day itself is left out.
        ''' </summary>
        Private Function GetDate(day As Date, direction As Integer, dateType As eDateType, intervalType As eIntervalType, intervalValue As Integer,
                                 specificDate As Date, bookName As String, field As String, documentNumber As Integer, exclude As Boolean) As Date
            ' xDate starts as day, so a date type other than INTERVAL or BOOKFIELD, or an interval
            ' type the Select does not list, gives day itself before Exclude applies.
            Dim xDate As Date = day
            If dateType = eDateType.INTERVAL Then
                Select Case intervalType
                    ' A specific date ignores both day and direction, and only Exclude can still
                    ' shift it.
                    Case eIntervalType.SPECIFIC_DATE : xDate = specificDate
                    ' For example, intervalValue 3 gives day.AddDays(-3) for a start and
                    ' day.AddDays(3) for an end.
                    Case eIntervalType.DAYS : xDate = day.AddDays(direction * intervalValue)
                    ' Weeks become days, so 2 weeks for a start gives day.AddDays(-14).
                    Case eIntervalType.WEEKS : xDate = day.AddDays(direction * intervalValue * 7)
                    ' AddMonths clamps to the last day of the target month, so the 31st moved one
                    ' month back into a 30-day month lands on the 30th.
                    Case eIntervalType.MONTHS : xDate = day.AddMonths(direction * intervalValue)
                    ' AddYears clamps the same way, so 29 February moved to a non-leap year
                    ' becomes 28 February.
                    Case eIntervalType.YEARS : xDate = day.AddYears(direction * intervalValue)
                End Select

            ElseIf dateType = eDateType.BOOKFIELD Then
                ' The book is looked up by its des_bloq description to find the table that holds
                ' its records.
                Dim xTableName As Object = SqlHelper.ExecuteScalar("SELECT TableName FROM Books WHERE des_bloq = @p0", bookName)
                ' A Nothing result means no book has that description, and the exception names the
                ' book.
                If xTableName Is Nothing Then Throw New Exception(String.Format("No se encontró el book [{0}].", bookName))

                ' Table and column names cannot be sent as parameters, so both go through
                ' QuoteName, and only the document number is a parameter. Records are matched on
                ' NUM_DOC, one of the fields CLS_Book.GetFixedFields lists for every book.
                Dim xValue As Object = SqlHelper.ExecuteScalar(String.Format("SELECT {0} FROM {1} WHERE NUM_DOC = @p0", QuoteName(field), QuoteName(xTableName)), documentNumber)
                ' A missing record gives Nothing and an empty field gives DBNull, and both raise
                ' an exception that names the field, the record and the book.
                If xValue Is Nothing OrElse IsDBNull(xValue) Then
                    Throw New Exception(String.Format("No se encontró la fecha del campo [{0}] en el registro [{1}] del book [{2}].", field, documentNumber, bookName))
                End If
                ' .Date drops the time of day, so a stored timestamp yields midnight of that day.
                xDate = CDate(xValue).Date
            End If

            ' AddDays(-direction) moves the date towards the middle of the range, so a start date
            ' becomes the next day and an end date the previous day.
            Return If(exclude, xDate.AddDays(-direction), xDate)
        End Function

        ''' <summary>A table or field name as a SQLite identifier: "name", inner quotes doubled.</summary>
        Private Shared Function QuoteName(name As String) As String
            ' For example, the name my"tbl becomes "my""tbl", so an inner quote cannot end the
            ' identifier early.
            Return """" & name.Replace("""", """""") & """"
        End Function

    End Class

End Namespace
