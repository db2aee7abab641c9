' Loads one schedule configuration record, shows it on the form, and writes the user's edits back
' into that same record. CargarDatos must run first: it creates the business objects, loads or
' builds SchedulesConfigInfo, and fills the lists the other methods select from. SetControlsValues
' copies the record into the controls, and GetControlsValues copies the controls back into the
' same object without saving it. Each mapping object is shown as a DataTable that GetMappingTable
' builds by reflection, and SetMappingValues reads it back by matching property names.
' ClearMappingTable and ValidateFieldMapping work on those same tables.
Imports LORVAVEX.MINETRA.CoreFoundation.eBOOK

Partial Public Class xEBD620010
    Inherits eBookGeneralRibbonForm

    ''' <summary>
    ''' Builds the form's starting state. If ScheduleId is positive, the record is fetched from the
    ''' business layer; otherwise a new record is created with both dates set to today. If the fetch
    ''' returns nothing, the user is warned and the form closes.
    ''' </summary>
    Private Sub CargarDatos()
        Try
            SchedulesConfigBal = New BusinessLayer.InternalBooks.CLS_eSchedulesConfig_BAL
            BookBal = New BusinessLayer.CLS_Book

            ' A ScheduleId of zero or below means a new record is being created.
            If ScheduleId > 0 Then
                SchedulesConfigInfo = SchedulesConfigBal.GetEntityObject(ScheduleId)
                If SchedulesConfigInfo Is Nothing Then
                    MessageBox.Show(String.Format("No se encontró la configuración con el Id [{0}].", ScheduleId), "Información", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ' Exit Sub right after Close stops the method, so none of the lists below are
                    ' set up for a closing form.
                    Close()
                    Exit Sub
                End If

            Else
                SchedulesConfigInfo = New EntityObjects.InternalBooks.CLS_eSchedulesConfig_Info
                SchedulesConfigInfo.StartDateInfo.StartDate = Now.Date
                SchedulesConfigInfo.EndDateInfo.AptEndDate = Now.Date
            End If

            ' The ButtonsWizardPage stays visible only when the record carries a positive Id.
            If Not SchedulesConfigInfo.Id > 0 Then
                ButtonsWizardPage.Visible = False
            End If

            ' Once a record has a non-blank Code, that code can no longer be edited on this form.
            If Not String.IsNullOrWhiteSpace(SchedulesConfigInfo.Code) Then CodeTextEdit.Enabled = False

            ' SetControlsValues and GetControlsValues use SelectedIndex directly as the eDateType
            ' or eIntervalType value. This works only while each description's position in the
            ' list equals its enum value.
            StartDateTypeComboBoxEdit.Properties.Items.AddRange(PROCNASA.Funciones.GetEnumDescriptions(GetType(EntityObjects.InternalBooks.CLS_eSchedulesConfig_Info.eDateType)))
            ' The end-date combo is given the same items as the start-date combo, so both show
            ' identical choices in the same order.
            EndDateTypeComboBoxEdit.Properties.Items.AddRange(StartDateTypeComboBoxEdit.Properties.Items)

            StartDateIntervalTypeComboBoxEdit.Properties.Items.AddRange(PROCNASA.Funciones.GetEnumDescriptions(GetType(EntityObjects.InternalBooks.CLS_eSchedulesConfig_Info.eIntervalType)))
            EndDateIntervalTypeComboBoxEdit.Properties.Items.AddRange(StartDateIntervalTypeComboBoxEdit.Properties.Items)

            ' Index 0 is only a default here; SetControlsValues overwrites it with the stored Type
            ' and IntervalType.
            StartDateTypeComboBoxEdit.SelectedIndex = 0
            EndDateTypeComboBoxEdit.SelectedIndex = 0

            StartDateIntervalTypeComboBoxEdit.SelectedIndex = 0
            EndDateIntervalTypeComboBoxEdit.SelectedIndex = 0

            ' Display and value are both "des_bloq", so each book lookup's EditValue is the book
            ' name string itself. That string is what gets stored in BookName and the *DataSource
            ' properties. All seven lookups share the one table returned by a single
            ' GetSimpleHelpTable call.
            With AptBookNameLookUpEdit.Properties
                .DisplayMember = "des_bloq"
                .ValueMember = "des_bloq"
                .DataSource = BookBal.GetSimpleHelpTable()
                ResBookNameLookUpEdit.Properties.DisplayMember = .DisplayMember
                ResBookNameLookUpEdit.Properties.ValueMember = .ValueMember
                ResBookNameLookUpEdit.Properties.DataSource = .DataSource
                ResStaBookNameLookUpEdit.Properties.DisplayMember = .DisplayMember
                ResStaBookNameLookUpEdit.Properties.ValueMember = .ValueMember
                ResStaBookNameLookUpEdit.Properties.DataSource = .DataSource
                StaBookNameLookUpEdit.Properties.DisplayMember = .DisplayMember
                StaBookNameLookUpEdit.Properties.ValueMember = .ValueMember
                StaBookNameLookUpEdit.Properties.DataSource = .DataSource
                LblBookNameLookUpEdit.Properties.DisplayMember = .DisplayMember
                LblBookNameLookUpEdit.Properties.ValueMember = .ValueMember
                LblBookNameLookUpEdit.Properties.DataSource = .DataSource
                StartDateBookNameLookUpEdit.Properties.DisplayMember = .DisplayMember
                StartDateBookNameLookUpEdit.Properties.ValueMember = .ValueMember
                StartDateBookNameLookUpEdit.Properties.DataSource = .DataSource
                EndDateBookNameLookUpEdit.Properties.DisplayMember = .DisplayMember
                EndDateBookNameLookUpEdit.Properties.ValueMember = .ValueMember
                EndDateBookNameLookUpEdit.Properties.DataSource = .DataSource
            End With

            ' Only the member names are set on these field-name editors; this method assigns them
            ' no DataSource.
            With AptFieldNameRepositoryItemLookUpEdit
                .DisplayMember = "FieldName"
                .ValueMember = "FieldName"
                ResFieldNameRepositoryItemLookUpEdit.DisplayMember = .DisplayMember
                ResFieldNameRepositoryItemLookUpEdit.ValueMember = .ValueMember
                ResStaFieldNameRepositoryItemLookUpEdit.DisplayMember = .DisplayMember
                ResStaFieldNameRepositoryItemLookUpEdit.ValueMember = .ValueMember
                StaFieldNameRepositoryItemLookUpEdit.DisplayMember = .DisplayMember
                StaFieldNameRepositoryItemLookUpEdit.ValueMember = .ValueMember
                LblFieldNameRepositoryItemLookUpEdit.DisplayMember = .DisplayMember
                LblFieldNameRepositoryItemLookUpEdit.ValueMember = .ValueMember
                StartDateFieldNameLookUpEdit.Properties.DisplayMember = .DisplayMember
                StartDateFieldNameLookUpEdit.Properties.ValueMember = .ValueMember
                EndDateFieldNameLookUpEdit.Properties.DisplayMember = .DisplayMember
                EndDateFieldNameLookUpEdit.Properties.ValueMember = .ValueMember
            End With

        Catch ex As Exception
            ' The wrapped exception keeps only the message text, prefixed with the method name.
            Throw New Exception(String.Format("CargarDatos: {0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Copies every value of SchedulesConfigInfo into the controls. Run it after CargarDatos, so
    ''' the combos already hold items when SelectedIndex is assigned.
    ''' </summary>
    Private Sub SetControlsValues()
        Try
            With SchedulesConfigInfo
                CodeTextEdit.Text = .Code
                NameTextEdit.Text = .Name
                DescriptionTextEdit.Text = .Description
                OutOfIntervalCheckEdit.Checked = .OutOfInterval

                Dim xTemplateFilter As BusinessLayer.InternalBooks.CLS_TemplateFilters = Nothing

                ' A filter is looked up only for a positive id. Its id goes into Tag, which
                ' GetControlsValues reads back. If the lookup yields no positive FilterId, the
                ' button is left unchanged.
                If .AppointmentFilterId > 0 Then
                    xTemplateFilter = New BusinessLayer.InternalBooks.CLS_TemplateFilters(.AppointmentFilterId)
                    If xTemplateFilter IsNot Nothing AndAlso xTemplateFilter.FilterId > 0 Then
                        AptFilterButtonEdit.Tag = xTemplateFilter.FilterId
                        AptFilterButtonEdit.Text = xTemplateFilter.FilterDescription
                    End If
                End If

                If .ResourceFilterId > 0 Then
                    xTemplateFilter = New BusinessLayer.InternalBooks.CLS_TemplateFilters(.ResourceFilterId)
                    If xTemplateFilter IsNot Nothing AndAlso xTemplateFilter.FilterId > 0 Then
                        ResFilterButtonEdit.Tag = xTemplateFilter.FilterId
                        ResFilterButtonEdit.Text = xTemplateFilter.FilterDescription
                    End If
                End If

                ' The stored text is parsed as a TimeSpan; for example "08:30:00" gives 8 h 30 m 0
                ' s. It is placed on 1 January 1900 because only the time part is used. Any day
                ' component is dropped, so "1.02:00:00" shows as 02:00.
                If Not String.IsNullOrWhiteSpace(.AptStartDateTimeOfDay) Then
                    Try
                        Dim sdt As TimeSpan = TimeSpan.Parse(.AptStartDateTimeOfDay)
                        StartDateTimeOfDayTimeEdit.Time = New Date(1900, 1, 1, sdt.Hours, sdt.Minutes, sdt.Seconds)
                        StartDateSetTimeCheckEdit.Checked = True
                    Catch ex As Exception
                        Console.WriteLine(ex.Message)
                    End Try

                End If

                If Not String.IsNullOrWhiteSpace(.AptEndDateTimeOfDay) Then
                    Try
                        Dim edt As TimeSpan = TimeSpan.Parse(.AptEndDateTimeOfDay)
                        EndDateTimeOfDayTimeEdit.Time = New Date(1900, 1, 1, edt.Hours, edt.Minutes, edt.Seconds)
                        EndDateSetTimeCheckEdit.Checked = True
                    Catch ex As Exception
                        Console.WriteLine(ex.Message)
                    End Try
                End If

                With .StartDateInfo
                    ' Type and IntervalType are used as list positions, which matches the item
                    ' order filled in CargarDatos.
                    StartDateTypeComboBoxEdit.SelectedIndex = .Type
                    StartDateDateEdit.DateTime = .StartDate
                    StartDateBookNameLookUpEdit.EditValue = .BookName
                    StartDateFieldNameLookUpEdit.EditValue = .FieldName
                    StartDateIdSpinEdit.Value = .DocumentNumber
                    StartDateIntervalTypeComboBoxEdit.SelectedIndex = .IntervalType
                    StartDateIntervalValueSpinEdit.Value = .IntervalValue
                    StartDateExcludeCheckEdit.Checked = .Exclude
                End With

                With .EndDateInfo
                    EndDateTypeComboBoxEdit.SelectedIndex = .Type
                    EndDateDateEdit.DateTime = .AptEndDate
                    EndDateBookNameLookUpEdit.EditValue = .BookName
                    EndDateFieldNameLookUpEdit.EditValue = .FieldName
                    EndDateIdSpinEdit.Value = .DocumentNumber
                    EndDateIntervalTypeComboBoxEdit.SelectedIndex = .IntervalType
                    EndDateIntervalValueSpinEdit.Value = .IntervalValue
                    EndDateExcludeCheckEdit.Checked = .Exclude
                End With

                ' Each grid is given a reflection-built table of property rows. GetControlsValues
                ' later casts these back with TryCast to write the mappings.
                AptGridControl.DataSource = GetMappingTable(.AppointmentMapping)
                StaGridControl.DataSource = GetMappingTable(.AppointmentStatusMapping)
                LblGridControl.DataSource = GetMappingTable(.AppointmentLabelMapping)

                ResGridControl.DataSource = GetMappingTable(.ResourceMapping)
                ResStaGridControl.DataSource = GetMappingTable(.ResourceStatusMapping)

                AptBookNameLookUpEdit.EditValue = .AppointmentDataSource
                StaBookNameLookUpEdit.EditValue = .AppointmentStatusDataSource
                LblBookNameLookUpEdit.EditValue = .AppointmentLabelDataSource

                ResBookNameLookUpEdit.EditValue = .ResourceDataSource
                ResStaBookNameLookUpEdit.EditValue = .ResourceStatusDataSource

            End With

        Catch ex As Exception
            Throw New Exception(String.Format("BindingField: {0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Copies the controls back into SchedulesConfigInfo. Nothing is persisted here, so the caller
    ''' must save the object afterwards.
    ''' </summary>
    Private Sub GetControlsValues()
        Try
            With SchedulesConfigInfo
                .Code = CodeTextEdit.Text.Trim
                .Name = NameTextEdit.Text
                .Description = DescriptionTextEdit.Text
                .OutOfInterval = OutOfIntervalCheckEdit.Checked
                ' Both times are cleared first, so an unticked check box stores an empty string.
                ' SetControlsValues treats an empty string as "no time set".
                .AptStartDateTimeOfDay = String.Empty
                .AptEndDateTimeOfDay = String.Empty

                ' "HH:mm:ss" is 24-hour time, for example 14:05:00, and TimeSpan.Parse in
                ' SetControlsValues reads it back unchanged.
                If StartDateSetTimeCheckEdit.Checked Then .AptStartDateTimeOfDay = StartDateTimeOfDayTimeEdit.Time.ToString("HH:mm:ss")
                If EndDateSetTimeCheckEdit.Checked Then .AptEndDateTimeOfDay = EndDateTimeOfDayTimeEdit.Time.ToString("HH:mm:ss")

                ' Tag is stored only when it holds a positive number; Nothing, non-numeric text or
                ' zero all give a filter id of 0.
                If AptFilterButtonEdit.Tag IsNot Nothing AndAlso IsNumeric(AptFilterButtonEdit.Tag) AndAlso AptFilterButtonEdit.Tag > 0 Then
                    .AppointmentFilterId = AptFilterButtonEdit.Tag
                Else
                    .AppointmentFilterId = 0
                End If

                If ResFilterButtonEdit.Tag IsNot Nothing AndAlso IsNumeric(ResFilterButtonEdit.Tag) AndAlso ResFilterButtonEdit.Tag > 0 Then
                    .ResourceFilterId = ResFilterButtonEdit.Tag
                Else
                    .ResourceFilterId = 0
                End If

                With .StartDateInfo
                    .Type = StartDateTypeComboBoxEdit.SelectedIndex
                    .StartDate = StartDateDateEdit.DateTime
                    .BookName = StartDateBookNameLookUpEdit.EditValue
                    .FieldName = StartDateFieldNameLookUpEdit.EditValue
                    ' Convert.ToInt32 on the spin editor's Decimal value rounds halves to the even
                    ' number, so 2.5 becomes 2 and 3.5 becomes 4.
                    .DocumentNumber = Convert.ToInt32(StartDateIdSpinEdit.Value)
                    .IntervalType = StartDateIntervalTypeComboBoxEdit.SelectedIndex
                    .IntervalValue = Convert.ToInt32(StartDateIntervalValueSpinEdit.Value)
                    .Exclude = StartDateExcludeCheckEdit.Checked
                End With

                With .EndDateInfo
                    .Type = EndDateTypeComboBoxEdit.SelectedIndex
                    .AptEndDate = EndDateDateEdit.DateTime
                    .BookName = EndDateBookNameLookUpEdit.EditValue
                    .FieldName = EndDateFieldNameLookUpEdit.EditValue
                    .DocumentNumber = Convert.ToInt32(EndDateIdSpinEdit.Value)
                    .IntervalType = EndDateIntervalTypeComboBoxEdit.SelectedIndex
                    .IntervalValue = Convert.ToInt32(EndDateIntervalValueSpinEdit.Value)
                    .Exclude = EndDateExcludeCheckEdit.Checked
                End With

                ' The grids are read back in the same order they were bound in SetControlsValues.
                ' Each table row overwrites the property with the same name.
                SetMappingValues(.AppointmentMapping, TryCast(AptGridControl.DataSource, System.Data.DataTable))
                SetMappingValues(.AppointmentStatusMapping, TryCast(StaGridControl.DataSource, System.Data.DataTable))
                SetMappingValues(.AppointmentLabelMapping, TryCast(LblGridControl.DataSource, System.Data.DataTable))
                SetMappingValues(.ResourceMapping, TryCast(ResGridControl.DataSource, System.Data.DataTable))
                SetMappingValues(.ResourceStatusMapping, TryCast(ResStaGridControl.DataSource, System.Data.DataTable))

                .AppointmentDataSource = AptBookNameLookUpEdit.EditValue
                .AppointmentStatusDataSource = StaBookNameLookUpEdit.EditValue
                .AppointmentLabelDataSource = LblBookNameLookUpEdit.EditValue

                .ResourceDataSource = ResBookNameLookUpEdit.EditValue
                .ResourceStatusDataSource = ResStaBookNameLookUpEdit.EditValue

            End With

        Catch ex As Exception
            Throw New Exception(String.Format("BindingField: {0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Returns one row per public property of the mapping object. Each row holds the property name,
    ''' its DisplayNameAttribute text (or the property name when there is none), and the property's
    ''' current value. For example, a property Foo marked DisplayName("Bar") and holding "baz" gives
    ''' the row (Foo, Bar, baz).
    ''' </summary>
    Private Function GetMappingTable(obj As Object) As System.Data.DataTable
        Try
            Dim dt As New System.Data.DataTable
            Dim properties As Reflection.PropertyInfo() = obj.GetType().GetProperties()
            dt.Columns.Add("PropertyName", GetType(String)).Caption = "Propiedad"
            dt.Columns.Add("DisplayName", GetType(String)).Caption = "Campo requerido"
            dt.Columns.Add("FieldName", GetType(String)).Caption = "Campo relacionado"

            For Each prop As Reflection.PropertyInfo In properties
                '-Campo relacionado a BookName
                If prop.Name.EndsWith("BookName", StringComparison.OrdinalIgnoreCase) Then Continue For
                ' The False argument means inherited attributes are ignored, so only a DisplayName
                ' declared on this property counts.
                Dim dnaList = DirectCast(prop.GetCustomAttributes(GetType(System.ComponentModel.DisplayNameAttribute), False), System.ComponentModel.DisplayNameAttribute())
                Dim displayName As String = If(dnaList.Length > 0, dnaList(0).DisplayName, prop.Name)
                dt.Rows.Add(prop.Name, displayName, prop.GetValue(obj, Nothing))
            Next

            Return dt

        Catch ex As Exception
            Throw New Exception(String.Format("GetMappingTable: {0}", ex.Message))
        End Try
    End Function

    ''' <summary>
    ''' For each public property, finds the table row whose PropertyName matches and writes that
    ''' row's FieldName into the property as a string. Properties with no row, such as the BookName
    ''' ones left out by GetMappingTable, keep their current values. An empty or DBNull cell becomes
    ''' an empty string.
    ''' </summary>
    Private Sub SetMappingValues(obj As Object, dt As System.Data.DataTable)
        Try
            Dim properties As Reflection.PropertyInfo() = obj.GetType().GetProperties()

            For Each prop As Reflection.PropertyInfo In properties
                Dim dr = dt.Select(String.Format("PropertyName = '{0}'", prop.Name))
                ' DataTable.Select returns an empty array when nothing matches, so the length test
                ' is the one that skips the property.
                If dr Is Nothing OrElse dr.Length <= 0 Then Continue For
                Dim value As String = dr(0)("FieldName").ToString()
                prop.SetValue(obj, value, Nothing)
            Next

        Catch ex As Exception
            Throw New Exception(String.Format("SetMappingValues: {0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Blanks the FieldName of every row whose field GetField cannot find in HeaderFields, so
    ''' mappings to fields outside the given collection are dropped. When HeaderFields is Nothing,
    ''' every row is cleared. Only cell values change and no rows are removed, so the For Each loop
    ''' over Rows stays valid.
    ''' </summary>
    Private Sub ClearMappingTable(dt As System.Data.DataTable, HeaderFields As BusinessLayer.CLS_Template_Field_Collection)
        Try
            If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    If HeaderFields Is Nothing OrElse
                       HeaderFields.GetField(dr("FieldName").ToString(), "E"c) Is Nothing Then

                        dr("FieldName") = String.Empty
                    End If
                Next
            End If

        Catch ex As Exception
            Throw New Exception(String.Format("ClearMappingTable: {0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' FieldName here is the mapping property name, matched against the PropertyName column of a
    ''' table from GetMappingTable. The method throws if no row matches or if the mapped field is
    ''' blank. Errors are not wrapped here, so the caller gets this exact message, which names the
    ''' field's display text.
    ''' </summary>
    Private Sub ValidateFieldMapping(DataSource As Object, FieldName As String)
        Dim dt As DataTable = TryCast(DataSource, DataTable)
        Dim dr = dt.Select(String.Format("PropertyName = '{0}'", FieldName))

        If dr Is Nothing OrElse Not dr.Length > 0 Then
            Throw New Exception(String.Format("No se encontró el campo [{0}] para mapear.", FieldName))
        End If

        If String.IsNullOrWhiteSpace(dr(0)("FieldName").ToString()) Then
            Throw New Exception(String.Format("El campo [{0}] es obligatorio", dr(0)("DisplayName").ToString()))
        End If
    End Sub

    ''' <summary>
    ''' Binds the scheduler's resource storage to a fixed table of three rows, with ids 1 to 3 and
    ''' the same caption. The Id and Caption mappings name the table's column names.
    ''' </summary>
    Private Sub FillSchedulerControl()
        Dim dataTable As New DataTable()
        dataTable.Columns.Add("Id")
        dataTable.Columns.Add("Caption")
        dataTable.Rows.Add(1, "Ejemplo1")
        dataTable.Rows.Add(2, "Ejemplo1")
        dataTable.Rows.Add(3, "Ejemplo1")
        SchedulerDataStorage1.Resources.Mappings.Id = "Id"
        SchedulerDataStorage1.Resources.Mappings.Caption = "Caption"
        SchedulerDataStorage1.Resources.DataSource = dataTable
    End Sub

End Class
