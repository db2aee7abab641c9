' Tests the eBook data layer, with each test opening a TestDatabase in a Using block. The tests
' cover saving and reading schedule configurations through CLS_eSchedulesConfig_BAL, the start and
' end dates it derives, and the book, template-field and filter lookups. Configurations are
' compared by reflection: Leaves walks every String and value-type property down through the
' objects a configuration holds, NewConfig fills each of them with a value that depends on the
' seed, and AssertSameValues pairs the leaves of two objects in walk order. The expected names,
' fields and filters are the rows the test database holds, so changing its data changes these
' strings.
Imports System.Reflection
Imports LORVAVEX.MINETRA.CoreFoundation.eBOOK.EntityObjects.InternalBooks.CLS_eSchedulesConfig_Info
Imports LORVAVEX.PROCNASA.Clases
Imports LORVAVEX.PROCNASA.DataAccess

Public Class DataLayerTests

    ''' <summary>
    ''' xUnit creates a new instance of the test class for each test, so each test gets its own Bal.
    ''' </summary>
    Private ReadOnly Bal As New CLS_eSchedulesConfig_BAL

    ''' <summary>Every String and value-type property of obj and of the objects it holds, in declaration order.</summary>
    Private Shared Iterator Function Leaves(obj As Object) As IEnumerable(Of (Owner As Object, [Property] As PropertyInfo))
        ' Any property that is neither a value type nor a String is walked into through its
        ' current value, so such a property holding Nothing makes obj.GetType() throw. Two objects
        ' of the same type yield their leaves in the same order, which AssertSameValues relies on.
        For Each xProperty As PropertyInfo In obj.GetType().GetProperties()
            If xProperty.PropertyType.IsValueType OrElse xProperty.PropertyType Is GetType(String) Then
                Yield (obj, xProperty)
            Else
                For Each xLeaf In Leaves(xProperty.GetValue(obj)) : Yield xLeaf : Next
            End If
        Next
    End Function

    ''' <summary>A configuration whose every property holds a value of its own that differs between seeds 1 and 2.</summary>
    Private Shared Function NewConfig(seed As Integer, id As Integer) As CLS_eSchedulesConfig_Info
        Dim xInfo As New CLS_eSchedulesConfig_Info
        ' Index is seed * 100 plus the leaf's position. With seed 1 the first leaf gets 100, and
        ' with seed 2 it gets 200. Values therefore differ between the seeds while there are fewer
        ' than 100 leaves.
        For Each xLeaf In Leaves(xInfo).Select(Function(x, i) (x.Owner, x.Property, Index:=seed * 100 + i))
            Dim xType As Type = xLeaf.Property.PropertyType
            Dim xValue As Object = xLeaf.Index
            ' Strings become "v" plus Index. A Date is 2026-01-01 at seed:30 plus Index days, so
            ' seed 1 and Index 100 give 2026-04-11 01:30. A Boolean is True only for seed 1, and
            ' an enum takes the seed as its underlying value.
            If xType Is GetType(String) Then xValue = "v" & xLeaf.Index
            If xType Is GetType(Date) Then xValue = New Date(2026, 1, 1, seed, 30, 0).AddDays(xLeaf.Index)
            If xType Is GetType(Boolean) Then xValue = (seed = 1)
            If xType.IsEnum Then xValue = [Enum].ToObject(xType, seed)
            xLeaf.Property.SetValue(xLeaf.Owner, xValue)
        Next
        ' Id is set after the loop because the walk also fills Id. The tests save with Id 0 to add
        ' a configuration and with an existing Id to overwrite it.
        xInfo.Id = id
        Return xInfo
    End Function

    Private Shared Sub AssertSameValues(expected As Object, actual As Object)
        Assert.NotNull(actual)
        ' Zip stops at the shorter walk. Equals compares the boxed values, so an Integer and a
        ' Long holding the same number count as different.
        For Each xPair In Leaves(expected).Zip(Leaves(actual), Function(e, a) (e.Property.Name, e.Property.GetValue(e.Owner), a.Property.GetValue(a.Owner)))
            Assert.True(Equals(xPair.Item2, xPair.Item3), String.Format("{0}: {1} <> {2}", xPair.Item1, xPair.Item2, xPair.Item3))
        Next
    End Sub

    ''' <summary>
    ''' Rows are joined by "; " and the cells of a row by spaces, as in "1 Actividades; 3 Estatus".
    ''' </summary>
    Private Shared Function Text(table As DataTable) As String
        Return String.Join("; ", table.Rows.Cast(Of DataRow).Select(Function(x) String.Join(" ", x.ItemArray)))
    End Function

    Private Shared Function Text(fields As CLS_Template_Field_Collection) As String
        ' Each field is written as section.name, as in E.Inicio.
        Return String.Join(" ", fields.Select(Function(x) x.Section & "." & x.FieldName))
    End Function

    <Fact>
    Public Sub Save_InsertsThenUpdatesEveryProperty_GetIdFindsItsCode()
        Using xDb As New TestDatabase
            Dim xInfo As CLS_eSchedulesConfig_Info = NewConfig(1, 0)
            xInfo.Id = Bal.Save(xInfo)
            AssertSameValues(xInfo, Bal.GetEntityObject(xInfo.Id))

            Dim xChanged As CLS_eSchedulesConfig_Info = NewConfig(2, xInfo.Id)
            ' Saving seed 2 values under the same Id must return that Id and overwrite every
            ' property, which shows that Save updates rather than inserts.
            Assert.Equal(xInfo.Id, Bal.Save(xChanged))
            AssertSameValues(xChanged, Bal.GetEntityObject(xInfo.Id))
            ' The value is read straight from the SchedulesConfig row, keyed by NUM_DOC, so this
            ' check does not go through GetEntityObject.
            Assert.Equal(xChanged.AptEndDateTimeOfDay, SqlHelper.ExecuteScalar("SELECT AptEndDateTimeOfDay FROM SchedulesConfig WHERE NUM_DOC = @p0", xInfo.Id))

            Assert.Null(Bal.GetEntityObject(xInfo.Id + 1))
            Assert.Equal(xInfo.Id, Bal.GetId(xChanged.Code))
            ' After the update the seed 1 Code no longer exists, so GetId gives 0 for it.
            Assert.Equal(0, Bal.GetId(xInfo.Code))
        End Using
    End Sub

    <Fact>
    Public Sub Save_InRolledBackTransaction_LeavesNothing_ThenSavesAgainUnderItsId()
        Using xDb As New TestDatabase
            Dim xInfo As CLS_eSchedulesConfig_Info = NewConfig(1, 0)
            SqlHelper.CHKConnections = New CLS_CHKConnections
            SqlHelper.CHKConnections.StartConnectionsAndTransactions()
            xInfo.Id = Bal.Save(xInfo)
            ' GetId already sees the uncommitted row, because SqlHelper runs every command on the
            ' shared connection and in its transaction.
            Assert.Equal(xInfo.Id, Bal.GetId(xInfo.Code))
            SqlHelper.CHKConnections.CloseWithRollBack()

            ' CHKConnections stays set, but its Connection is Nothing after the rollback. From
            ' here on, SqlHelper opens a connection for each command, so each read and save
            ' commits on its own.
            Assert.Null(Bal.GetEntityObject(xInfo.Id))
            Assert.Equal(0, Bal.GetId(xInfo.Code))

            ' The wizard keeps the Id of the rolled-back insert; its next Finish saves the same object again.
            Dim xId As Integer = xInfo.Id
            Assert.Equal(xId, Bal.Save(xInfo))
            AssertSameValues(xInfo, Bal.GetEntityObject(xId))
        End Using
    End Sub

    ''' <summary>Day 2026-03-10, interval value 2, specific dates 2026-01-20 / 2026-06-30, book field Inicio / Fin of record 2.</summary>
    <Theory>
    <InlineData(eDateType.INTERVAL, eIntervalType.CURRENT_DATE, False, "2026-03-10", "2026-03-10")>
    <InlineData(eDateType.INTERVAL, eIntervalType.SPECIFIC_DATE, False, "2026-01-20", "2026-06-30")>
    <InlineData(eDateType.INTERVAL, eIntervalType.DAYS, False, "2026-03-08", "2026-03-12")>
    <InlineData(eDateType.INTERVAL, eIntervalType.WEEKS, False, "2026-02-24", "2026-03-24")>
    <InlineData(eDateType.INTERVAL, eIntervalType.MONTHS, False, "2026-01-10", "2026-05-10")>
    <InlineData(eDateType.INTERVAL, eIntervalType.YEARS, False, "2024-03-10", "2028-03-10")>
    <InlineData(eDateType.PARAMETER, eIntervalType.DAYS, False, "2026-03-10", "2026-03-10")>
    <InlineData(eDateType.BOOKFIELD, eIntervalType.DAYS, False, "2026-02-10", "2026-02-12")>
    <InlineData(eDateType.INTERVAL, eIntervalType.DAYS, True, "2026-03-09", "2026-03-11")>
    Public Sub GetStartAndEndDate(type As eDateType, interval As eIntervalType, exclude As Boolean, start As String, [end] As String)
        Using xDb As New TestDatabase
            ' The interval value is 2 around 2026-03-10. DAYS gives 03-08 to 03-12, WEEKS gives
            ' 02-24 to 03-24, MONTHS gives 01-10 to 05-10, and YEARS gives 2024-03-10 to
            ' 2028-03-10. Exclude takes one day off each end of DAYS, giving 03-09 to 03-11.
            ' PARAMETER gives the day itself. BOOKFIELD gives the Inicio and Fin of record 2,
            ' which are 02-10 and 02-12.
            Dim xDay As New Date(2026, 3, 10)
            Dim xStart As New CLS_StartDate_Info With {.Type = type, .IntervalType = interval, .IntervalValue = 2, .Exclude = exclude,
                .StartDate = New Date(2026, 1, 20), .BookName = "Actividades", .FieldName = "Inicio", .DocumentNumber = 2}
            Dim xEnd As New CLS_EndDate_Info With {.Type = type, .IntervalType = interval, .IntervalValue = 2, .Exclude = exclude,
                .AptEndDate = New Date(2026, 6, 30), .BookName = "Actividades", .FieldName = "Fin", .DocumentNumber = 2}
            Assert.Equal(CDate(start), Bal.GetStartDate(xDay, xStart))
            Assert.Equal(CDate([end]), Bal.GetEndDate(xDay, xEnd))
        End Using
    End Sub

    <Theory>
    <InlineData("Actividades", 99)>
    <InlineData("NoExiste", 1)>
    Public Sub GetStartDate_MissingBookOrRecord_Throws(book As String, record As Integer)
        Using xDb As New TestDatabase
            Dim xStart As New CLS_StartDate_Info With {.Type = eDateType.BOOKFIELD, .BookName = book, .FieldName = "Inicio", .DocumentNumber = record}
            ' An absent record or an absent book makes GetStartDate throw. Assert.Throws(Of
            ' Exception) passes only for exactly Exception, not for a subclass.
            Assert.Throws(Of Exception)(Function() Bal.GetStartDate(Date.Today, xStart))
        End Using
    End Sub

    <Fact>
    Public Sub Books_FixedFields_HeaderFields_GetField()
        Using xDb As New TestDatabase
            Dim xBook As New CLS_Book
            ' The rows are ordered by des_bloq, not by code, so 3 Estatus comes before 2 Recursos.
            Assert.Equal("1 Actividades; 3 Estatus; 2 Recursos", Text(xBook.GetSimpleHelpTable()))
            Assert.Equal("D.NUM_DOC D.FHA_ALTA D.FHA_CAMBIO D.USUARIO D.ULTIMOUSR", Text(xBook.GetFixedFields("D"c)))

            ' Book 1's header fields come in rowid order.
            Dim xFields As CLS_Template_Field_Collection = CLS_Template_Field_Collection.getTemplateFields(1, "E"c)
            Assert.Equal("E.Asunto E.Inicio E.Fin E.Recurso E.Estatus", Text(xFields))
            ' Assert.Same checks that GetField returns the very object held in the list. GetField
            ' matches on section as well as name, so Fin under D gives Nothing.
            Assert.Same(xFields(2), xFields.GetField("Fin", "E"c))
            Assert.Null(xFields.GetField("Fin", "D"c))
            Assert.Null(xFields.GetField("Nombre", "E"c))
        End Using
    End Sub

    <Fact>
    Public Sub TemplateFilters_ById_AndByTemplate()
        Using xDb As New TestDatabase
            Dim xFilter As New CLS_TemplateFilters(2)
            Assert.Equal("2 Actividades por usuario", xFilter.FilterId & " " & xFilter.FilterDescription)
            ' An unknown filter Id leaves FilterId at 0 rather than throwing.
            Assert.Equal(0, New CLS_TemplateFilters(99).FilterId)
            Assert.Equal("1 Actividades abiertas", Text(CLS_TemplateFilters.GetFilters(1, False)))
            ' With False, GetFilters gives only filter 1 of template 1. With True it also gives
            ' filter 2.
            Assert.Equal("1 Actividades abiertas; 2 Actividades por usuario", Text(CLS_TemplateFilters.GetFilters(1, True)))
        End Using
    End Sub

End Class
