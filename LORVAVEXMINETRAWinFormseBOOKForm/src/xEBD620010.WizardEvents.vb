' Event handlers for a wizard form that builds a schedule configuration. They show or hide the
' editors for how the start and end dates are obtained, and they rebuild field lists when a book
' is picked. They also validate each page when the user moves forward, prepare a scheduler preview
' on the views page, and edit the flyout HTML and process buttons. On finish the configuration is
' saved inside a transaction. SchedulesConfigInfo is the shared state. GetControlsValues runs
' before its date info is used for the preview interval and before it is saved. Each book lookup's
' Tag keeps the book key resolved for it.
Imports LORVAVEX.MINETRA.CoreFoundation.eBOOK.EntityObjects.InternalBooks.CLS_eLogicalField_Info
Imports LORVAVEX.MINETRA.CoreFoundation.eBOOK.EntityObjects.InternalBooks.CLS_eSchedulesConfig_Info
Imports LORVAVEX.MINETRA.CoreFoundation.TEMPLATES.EntityObjects.Enums
Imports LORVAVEX.MINETRA.CoreFoundation.eBOOK.BusinessLayer.eBOOK_BAL
Imports LORVAVEX.MINETRA.CoreFoundation.eBOOK.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBOOK.Framework
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.Common
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks
Imports LORVAVEX.PROCNASA
Imports LORVAVEX.PROCNASA.Clases
Imports LORVAVEX.PROCNASA.DataAccess

Partial Public Class xEBD620010
    Inherits eBookGeneralRibbonForm

#Region "Events"

    ''' <summary>
    ''' One handler serves both date type combos, and the sender picks the matching pair of layout
    ''' groups. SelectedIndex is compared with eDateType values, so the combo items must follow that
    ''' enum's order. For example, an index equal to eDateType.INTERVAL shows only the interval
    ''' group, and BOOKFIELD shows only the book group.
    ''' </summary>
    Private Sub TipoComboBoxEdit_SelectedIndexChanged(sender As Object, e As EventArgs) Handles StartDateTypeComboBoxEdit.SelectedIndexChanged, EndDateTypeComboBoxEdit.SelectedIndexChanged
        Try
            Dim xComboBoxEdit As DevExpress.XtraEditors.ComboBoxEdit = sender

            Dim xBookLayoutControlGroup As DevExpress.XtraLayout.LayoutControlGroup = Nothing
            Dim xIntervalLayoutControlGroup As DevExpress.XtraLayout.LayoutControlGroup = Nothing

            If xComboBoxEdit.Equals(StartDateTypeComboBoxEdit) Then
                xBookLayoutControlGroup = StartDateBookLayoutControlGroup
                xIntervalLayoutControlGroup = StartDateIntervalLayoutControlGroup
            ElseIf xComboBoxEdit.Equals(EndDateTypeComboBoxEdit) Then
                xBookLayoutControlGroup = EndDateBookLayoutControlGroup
                xIntervalLayoutControlGroup = EndDateIntervalLayoutControlGroup
            End If

            ' Reached only if the sender is neither combo, in which case there is nothing to
            ' toggle.
            If xBookLayoutControlGroup Is Nothing OrElse xIntervalLayoutControlGroup Is Nothing Then Exit Sub

            ' BeginUpdate and EndUpdate batch the visibility changes so the layout is recalculated
            ' once instead of after each assignment.
            LayoutControl1.BeginUpdate()

            ' Both groups are hidden first, so at most one is visible afterwards, and an index
            ' matching neither case leaves both hidden.
            xBookLayoutControlGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            xIntervalLayoutControlGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            Select Case xComboBoxEdit.SelectedIndex
                Case CLS_eSchedulesConfig_Info.eDateType.INTERVAL
                    xIntervalLayoutControlGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                Case CLS_eSchedulesConfig_Info.eDateType.BOOKFIELD
                    xBookLayoutControlGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End Select

            LayoutControl1.EndUpdate()
        Catch ex As Exception
            MessageBox.Show(String.Format("TipoComboBoxEdit_SelectedIndexChanged: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same sender pairing as the date type handler: the start or end interval combo picks
    ''' its own date editor item and value editor item.
    ''' </summary>
    Private Sub IntervalTypeComboBoxEdit_SelectedIndexChanged(sender As Object, e As EventArgs) Handles StartDateIntervalTypeComboBoxEdit.SelectedIndexChanged, EndDateIntervalTypeComboBoxEdit.SelectedIndexChanged
        Try
            Dim xComboBoxEdit As DevExpress.XtraEditors.ComboBoxEdit = sender

            Dim xIntervalLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem = Nothing
            Dim xIntervalValueLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem = Nothing

            If xComboBoxEdit.Equals(StartDateIntervalTypeComboBoxEdit) Then
                xIntervalLayoutControlItem = StartDateLayoutControlItem
                xIntervalValueLayoutControlItem = StartDateIntervalValueLayoutControlItem
            ElseIf xComboBoxEdit.Equals(EndDateIntervalTypeComboBoxEdit) Then
                xIntervalLayoutControlItem = EndDateLayoutControlItem
                xIntervalValueLayoutControlItem = EndDateIntervalValueLayoutControlItem
            End If

            If xIntervalLayoutControlItem Is Nothing OrElse xIntervalValueLayoutControlItem Is Nothing Then Exit Sub

            LayoutControl1.BeginUpdate()

            xIntervalLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            xIntervalValueLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            ' A specific date shows the date editor. Days to years show the value editor, captioned
            ' with the description of the eIntervalType that has the same number, so the combo
            ' order must match that enum. Any other index hides both editors.
            Select Case xComboBoxEdit.SelectedIndex
                Case CLS_eSchedulesConfig_Info.eIntervalType.SPECIFIC_DATE
                    xIntervalLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                Case CLS_eSchedulesConfig_Info.eIntervalType.DAYS To CLS_eSchedulesConfig_Info.eIntervalType.YEARS
                    Dim xIntervalType As CLS_eSchedulesConfig_Info.eIntervalType = xComboBoxEdit.SelectedIndex
                    xIntervalValueLayoutControlItem.Text = Funciones.GetEnumDescription(xIntervalType)
                    xIntervalValueLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End Select

            LayoutControl1.EndUpdate()
        Catch ex As Exception
            MessageBox.Show(String.Format("IntervalTypeComboBoxEdit_SelectedIndexChanged: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves seven book lookups. It finds the book key for the chosen name, stores it
    ''' in the lookup's Tag, and hands a new field list to whichever editor depends on that lookup.
    ''' </summary>
    Private Sub BookNameLookUpEdit_EditValueChanged(sender As Object, e As EventArgs) Handles StartDateBookNameLookUpEdit.EditValueChanged, EndDateBookNameLookUpEdit.EditValueChanged, AptBookNameLookUpEdit.EditValueChanged, StaBookNameLookUpEdit.EditValueChanged, ResBookNameLookUpEdit.EditValueChanged, LblBookNameLookUpEdit.EditValueChanged, ResStaBookNameLookUpEdit.EditValueChanged
        Try
            Dim xBookNameLookUpEdit As DevExpress.XtraEditors.LookUpEdit = sender
            Dim xFields As New CLS_Template_Field_Collection

            Dim xCveDoc As Integer = 0

            ' Any failure while resolving the key is swallowed, so xCveDoc stays 0 and the
            ' dependent editor receives an empty field list instead of an error.
            Try
                If xBookNameLookUpEdit.EditValue IsNot Nothing AndAlso xBookNameLookUpEdit.Properties.DataSource IsNot Nothing Then
                    Dim xDataTable As DataTable = TryCast(xBookNameLookUpEdit.Properties.DataSource, DataTable)
                    If xDataTable IsNot Nothing AndAlso xDataTable.Rows.Count > 0 Then
                        ' Single quotes are doubled so the name is a valid DataTable.Select
                        ' literal; for example O'Brien becomes 'O''Brien'. When several rows share
                        ' the name, only the first row's cve_doc is used.
                        Dim xDataRowArray As DataRow() = xDataTable.Select(String.Format("des_bloq = '{0}'", xBookNameLookUpEdit.EditValue.ToString.Replace("'", "''")))
                        If xDataRowArray IsNot Nothing AndAlso xDataRowArray.Length > 0 Then
                            xCveDoc = Convert.ToInt32(xDataRowArray(0)("cve_doc"))
                        End If
                    End If
                End If

            Catch
            End Try

            ' Tag holds the resolved key, or 0 when nothing was selected, no row matched or the
            ' lookup failed.
            xBookNameLookUpEdit.Tag = xCveDoc

            ' With no key, xFields stays empty, so the dependent editor ends up with no fields to
            ' choose.
            If xCveDoc > 0 Then
                ' Only five fixed fields of type "E" are kept from GetFixedFields. They are added
                ' before the book's own template fields, so they head the list.
                For Each xField As CLS_Template_Fields In BookBal.GetFixedFields("E")
                    Select Case xField.FieldName
                        Case "NUM_DOC", "FHA_ALTA", "FHA_CAMBIO", "USUARIO", "ULTIMOUSR"
                            xFields.Add(xField)
                    End Select
                Next

                For Each xField As CLS_Template_Fields In CLS_Template_Field_Collection.getTemplateFields(xCveDoc, "E")
                    xFields.Add(xField)
                Next

            End If

            ' For the date lookups, the selected field is cleared before the data source changes
            ' so a field from the previous book is not kept. For the grid mappings,
            ' ClearMappingTable receives the grid's DataTable and the new list before the column
            ' lookup is repointed. TryCast passes Nothing when the grid is not bound to a
            ' DataTable.
            If xBookNameLookUpEdit.Equals(StartDateBookNameLookUpEdit) Then
                StartDateFieldNameLookUpEdit.EditValue = Nothing
                StartDateFieldNameLookUpEdit.Properties.DataSource = xFields
            ElseIf xBookNameLookUpEdit.Equals(EndDateBookNameLookUpEdit) Then
                EndDateFieldNameLookUpEdit.EditValue = Nothing
                EndDateFieldNameLookUpEdit.Properties.DataSource = xFields
            ElseIf xBookNameLookUpEdit.Equals(AptBookNameLookUpEdit) Then
                ClearMappingTable(TryCast(AptGridControl.DataSource, DataTable), xFields)
                AptFieldNameRepositoryItemLookUpEdit.DataSource = xFields
            ElseIf xBookNameLookUpEdit.Equals(StaBookNameLookUpEdit) Then
                ClearMappingTable(TryCast(StaGridControl.DataSource, DataTable), xFields)
                StaFieldNameRepositoryItemLookUpEdit.DataSource = xFields
            ElseIf xBookNameLookUpEdit.Equals(LblBookNameLookUpEdit) Then
                ClearMappingTable(TryCast(LblGridControl.DataSource, DataTable), xFields)
                LblFieldNameRepositoryItemLookUpEdit.DataSource = xFields
            ElseIf xBookNameLookUpEdit.Equals(ResBookNameLookUpEdit) Then
                ClearMappingTable(TryCast(ResGridControl.DataSource, DataTable), xFields)
                ResFieldNameRepositoryItemLookUpEdit.DataSource = xFields
            ElseIf xBookNameLookUpEdit.Equals(ResStaBookNameLookUpEdit) Then
                ClearMappingTable(TryCast(ResStaGridControl.DataSource, DataTable), xFields)
                ResStaFieldNameRepositoryItemLookUpEdit.DataSource = xFields
            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("BookNameLookUpEdit_EditValueChanged: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    Private Sub StartDateSetTimeCheckEdit_CheckedChanged(sender As Object, e As EventArgs) Handles StartDateSetTimeCheckEdit.CheckedChanged
        ' The time of day can only be edited while the set-time box is checked; the end date
        ' handler below does the same.
        StartDateTimeOfDayTimeEdit.Enabled = StartDateSetTimeCheckEdit.Checked
    End Sub

    Private Sub EndDateSetTimeCheckEdit_CheckedChanged(sender As Object, e As EventArgs) Handles EndDateSetTimeCheckEdit.CheckedChanged
        EndDateTimeOfDayTimeEdit.Enabled = EndDateSetTimeCheckEdit.Checked
    End Sub

#End Region

#Region "Wizard pages events"

    ''' <summary>
    ''' Checks run only when moving forward, so going back never blocks. Each rule focuses the
    ''' offending editor and throws. The catch turns the message into e.Valid = False and ErrorText,
    ''' so the wizard stays on the page and reports only the first rule that failed.
    ''' </summary>
    Private Sub GeneralWizardPage_PageValidating(sender As Object, e As DevExpress.XtraWizard.WizardPageValidatingEventArgs) Handles GeneralWizardPage.PageValidating
        If e.Direction = DevExpress.XtraWizard.Direction.Forward Then
            Try
                If String.IsNullOrWhiteSpace(CodeTextEdit.Text) Then
                    CodeTextEdit.Focus()
                    Throw New Exception("El campo [Clave] es obligatorio.")
                End If

                ' A positive Id for the trimmed code that differs from the configuration being
                ' edited means the code is taken. For example, while editing Id 7, GetId returning
                ' 7 passes and returning 9 fails.
                Dim xId As Integer = SchedulesConfigBal.GetId(CodeTextEdit.Text.Trim)
                If xId > 0 AndAlso SchedulesConfigInfo.Id <> xId Then
                    CodeTextEdit.Focus()
                    Throw New Exception(String.Format("Ya existe una configuración con la clave [{0}].", CodeTextEdit.Text.Trim))
                End If

                If String.IsNullOrWhiteSpace(NameTextEdit.Text) Then
                    NameTextEdit.Focus()
                    Throw New Exception("El campo [Nombre] es obligatorio.")
                End If

                ' The book, field and Id are required only when the start date comes from a book
                ' field; the interval choice has no checks on this page.
                If StartDateTypeComboBoxEdit.SelectedIndex = eDateType.BOOKFIELD Then
                    If StartDateBookNameLookUpEdit.EditValue Is Nothing OrElse String.IsNullOrWhiteSpace(StartDateBookNameLookUpEdit.EditValue.ToString) Then
                        StartDateBookNameLookUpEdit.Focus()
                        Throw New Exception("El campo [Book] es obligatorio para obtener la fecha inicial.")
                    End If
                    If StartDateFieldNameLookUpEdit.EditValue Is Nothing OrElse String.IsNullOrWhiteSpace(StartDateFieldNameLookUpEdit.EditValue.ToString) Then
                        StartDateFieldNameLookUpEdit.Focus()
                        Throw New Exception("El campo [Campo] es obligatorio para obtener la fecha inicial.")
                    End If

                    ' The Id must be at least 1, so the spin editor's value 0 is rejected.
                    If StartDateIdSpinEdit.Value <= 0 Then
                        StartDateIdSpinEdit.Focus()
                        Throw New Exception("El campo [Id] es obligatorio para obtener la fecha inicial. Debe ser un número mayor a 0.")
                    End If
                End If

                ' Mirrors the start date rules for the end date, with its own messages.
                If EndDateTypeComboBoxEdit.SelectedIndex = eDateType.BOOKFIELD Then
                    If EndDateBookNameLookUpEdit.EditValue Is Nothing OrElse String.IsNullOrWhiteSpace(EndDateBookNameLookUpEdit.EditValue.ToString) Then
                        EndDateBookNameLookUpEdit.Focus()
                        Throw New Exception("El campo [Book] es obligatorio para obtener la fecha final.")
                    End If
                    If EndDateFieldNameLookUpEdit.EditValue Is Nothing OrElse String.IsNullOrWhiteSpace(EndDateFieldNameLookUpEdit.EditValue.ToString) Then
                        EndDateFieldNameLookUpEdit.Focus()
                        Throw New Exception("El campo [Campo] es obligatorio para obtener la fecha final.")
                    End If

                    If EndDateIdSpinEdit.Value <= 0 Then
                        EndDateIdSpinEdit.Focus()
                        Throw New Exception("El campo [Id] es obligatorio para obtener la fecha final. Debe ser un número mayor a 0.")
                    End If
                End If

            Catch ex As Exception
                e.Valid = False
                e.ErrorText = ex.Message
                e.ErrorIconType = MessageBoxIcon.Warning
            End Try

        End If
    End Sub

    ''' <summary>
    ''' The appointment book is required, and its four mappings are always checked in this order.
    ''' The status and label mappings are checked only when a book was chosen for them. Any
    ''' exception thrown by ValidateFieldMapping becomes the page error through the catch.
    ''' </summary>
    Private Sub AptWizardPage_PageValidating(sender As Object, e As DevExpress.XtraWizard.WizardPageValidatingEventArgs) Handles AptWizardPage.PageValidating
        If e.Direction = DevExpress.XtraWizard.Direction.Forward Then
            Try
                If AptBookNameLookUpEdit.EditValue Is Nothing OrElse String.IsNullOrWhiteSpace(AptBookNameLookUpEdit.EditValue.ToString) Then
                    AptBookNameLookUpEdit.Focus()
                    Throw New Exception("El campo [Book] es obligatorio.")
                End If

                ' The order of these calls decides which missing mapping is reported first.
                ValidateFieldMapping(AptGridControl.DataSource, "AppointmentId")
                ValidateFieldMapping(AptGridControl.DataSource, "Start")
                ValidateFieldMapping(AptGridControl.DataSource, "End")
                ValidateFieldMapping(AptGridControl.DataSource, "Subject")

                If StaBookNameLookUpEdit.EditValue IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(StaBookNameLookUpEdit.EditValue.ToString) Then
                    ValidateFieldMapping(StaGridControl.DataSource, "Id")
                    ValidateFieldMapping(StaGridControl.DataSource, "DisplayName")
                End If

                If LblBookNameLookUpEdit.EditValue IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(LblBookNameLookUpEdit.EditValue.ToString) Then
                    ValidateFieldMapping(LblGridControl.DataSource, "Id")
                    ValidateFieldMapping(LblGridControl.DataSource, "DisplayName")
                End If

            Catch ex As Exception
                e.Valid = False
                e.ErrorText = ex.Message
                e.ErrorIconType = MessageBoxIcon.Warning
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The resource page has no required book; its mapping is checked only when one is chosen.
    ''' </summary>
    Private Sub ResWizardPage_PageValidating(sender As Object, e As DevExpress.XtraWizard.WizardPageValidatingEventArgs) Handles ResWizardPage.PageValidating
        If e.Direction = DevExpress.XtraWizard.Direction.Forward Then
            Try
                If ResBookNameLookUpEdit.EditValue IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(ResBookNameLookUpEdit.EditValue.ToString) Then
                    ValidateFieldMapping(ResGridControl.DataSource, "Id")
                    ValidateFieldMapping(ResGridControl.DataSource, "DisplayName")
                End If
            Catch ex As Exception
                e.Valid = False
                e.ErrorText = ex.Message
                e.ErrorIconType = MessageBoxIcon.Warning
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs each time the views page is entered. Only on the first entry, while the property grid
    ''' is empty, is the saved layout restored and the scheduler filled and bound. Every entry then
    ''' reloads values from the controls, recomputes the visible date range and refreshes the data.
    ''' </summary>
    Private Sub ViewsWizardPage_PageInit(sender As Object, e As EventArgs) Handles ViewsWizardPage.PageInit
        Try

            Try
                SchedulerControl1.BeginUpdate()

                ' RestoreLayout uses the form key "xEBD610010" and the configuration Id, the same
                ' key SaveLayout uses when the wizard finishes.
                If PropertyGridControl1.SelectedObject Is Nothing Then
                    'Si no existe no carga
                    Common.Classes.CLS_ControlsLayouts.RestoreLayout("xEBD610010", "SchedulerControl", SchedulesConfigInfo.Id, SchedulerControl1)

                    FillSchedulerControl()

                    ' The config object is given the scheduler's views, view type, group type and
                    ' view options, and it is shown in the property grid. The two bindings tie the
                    ' scheduler's ActiveViewType and GroupType to the config object's properties.
                    Dim xSchedulerConfigInfo As New SchedulerViewConfig
                    xSchedulerConfigInfo.Views = SchedulerControl1.Views
                    xSchedulerConfigInfo.ActiveViewType = SchedulerControl1.ActiveViewType
                    xSchedulerConfigInfo.GroupType = SchedulerControl1.GroupType

                    'Recupera las propiedades básicas del scheduler
                    xSchedulerConfigInfo.OptionsView = SchedulerControl1.OptionsView

                    'Se reinician los databindings
                    SchedulerControl1.DataBindings.Clear()
                    SchedulerControl1.DataBindings.Add("ActiveViewType", xSchedulerConfigInfo, "ActiveViewType")
                    SchedulerControl1.DataBindings.Add("GroupType", xSchedulerConfigInfo, "GroupType")

                    PropertyGridControl1.SelectedObject = xSchedulerConfigInfo
                End If

                ' GetControlsValues must come before the limit interval, because the interval is
                ' derived from SchedulesConfigInfo's StartDateInfo and EndDateInfo.
                GetControlsValues()

                ' Both bounds are computed from today's date with the time set to midnight.
                Dim xToday As Date = Now.Date
                SchedulerControl1.LimitInterval.Start = SchedulesConfigBal.GetStartDate(xToday, SchedulesConfigInfo.StartDateInfo)
                SchedulerControl1.LimitInterval.End = SchedulesConfigBal.GetEndDate(xToday, SchedulesConfigInfo.EndDateInfo)

                SchedulerControl1.RefreshData()
                SchedulerControl1.EndUpdate()

            Catch ex As Exception
                ' CancelUpdate releases the BeginUpdate lock on failure. The exception is then
                ' rethrown so the outer catch reports it.
                SchedulerControl1.CancelUpdate()
                Throw ex
            End Try

        Catch ex As Exception
            MessageBox.Show(String.Format("ViewsWizardPage_PageInit: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

#End Region

#Region "Wizard button"
    ''' <summary>
    ''' Opens the flyout editor with the appointment field list, or no list if the lookup's source
    ''' is not a CLS_Template_Field_Collection, plus the current HTML. Only OK writes the edited
    ''' HTML back, and Using disposes the dialog either way.
    ''' </summary>
    Private Sub FlyoutSimpleButton_Click(sender As Object, e As EventArgs) Handles FlyoutSimpleButton.Click
        Try
            Using xFlyoutForm As New xEBD640010
                If AptFieldNameRepositoryItemLookUpEdit.DataSource IsNot Nothing Then
                    xFlyoutForm.Fields = TryCast(AptFieldNameRepositoryItemLookUpEdit.DataSource, CLS_Template_Field_Collection)
                End If

                xFlyoutForm.FlyoutHtmlText = SchedulesConfigInfo.FlyoutHtmlText
                If xFlyoutForm.ShowDialog = DialogResult.OK Then
                    SchedulesConfigInfo.FlyoutHtmlText = xFlyoutForm.FlyoutHtmlText
                End If
            End Using

        Catch ex As Exception
            MessageBox.Show(String.Format("FlyoutSimpleButton_Click: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Location and reminder are hidden in every appointment flyout. When the configuration has
    ''' non-blank HTML, the flyout's content becomes a 320 by 240 WebBrowser showing it, with drop,
    ''' context menu, scroll bars and shortcuts turned off. Any error is ignored, so showing a
    ''' flyout never produces a message.
    ''' </summary>
    Private Sub SchedulerControl1_AppointmentFlyoutShowing(sender As Object, e As DevExpress.XtraScheduler.AppointmentFlyoutShowingEventArgs) Handles SchedulerControl1.AppointmentFlyoutShowing
        Try
            With e.FlyoutData
                .ShowLocation = False
                .ShowReminder = False
            End With
            If SchedulesConfigInfo IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(SchedulesConfigInfo.FlyoutHtmlText) Then

                Dim xWebBrowser As New WebBrowser
                With xWebBrowser
                    .AllowWebBrowserDrop = False
                    .IsWebBrowserContextMenuEnabled = False
                    .ScrollBarsEnabled = False
                    .WebBrowserShortcutsEnabled = False
                    .Size = New System.Drawing.Size(320, 240)
                    .DocumentText = SchedulesConfigInfo.FlyoutHtmlText
                End With

                e.Control = xWebBrowser
            End If

        Catch
        End Try

    End Sub
#End Region

#Region "SHEETS"

#Region "Botones"
    ''' <summary>
    ''' Sets up the processes control for this schedule with program Calendarios, section Panel and
    ''' configuration ScheduleId. These properties are assigned before LoadData so the load uses
    ''' them.
    ''' </summary>
    Private Sub ButtonsWizardPage_PageInit(sender As Object, e As EventArgs) Handles ButtonsWizardPage.PageInit
        Try
            Dim xButtonInfo As New CLS_ButtonInfo
            With xButtonInfo
                .ProgramName = CLS_ButtonInfo.eProgramName.Calendarios.ToString
                .ProgramSectionName = CLS_ButtonInfo.eSectionProgramName.Panel.ToString
                .IdConfiguracion = ScheduleId
            End With
            With CtrL_Processes1
                .ProcessInfo = xButtonInfo
                .ShowGeneralInfoGroup = True
                .bStart = True
                .LoadData()
            End With
        Catch ex As Exception
            MessageBox.Show(String.Format("ButtonsWizardPage_PageInit: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub bAgregarSimpleButton_Click(sender As Object, e As EventArgs) Handles bAgregarSimpleButton.Click
        ' Add, Edit and Delete are passed straight to the processes control; Add is called with
        ' False.
        CtrL_Processes1.Add(False)
    End Sub

    Private Sub bEditarSimpleButton_Click(sender As Object, e As EventArgs) Handles bEditarSimpleButton.Click
        CtrL_Processes1.Edit()
    End Sub

    Private Sub bBorrareSimpleButton_Click(sender As Object, e As EventArgs) Handles bBorrareSimpleButton.Click
        CtrL_Processes1.Delete()
    End Sub
#End Region

#End Region

    ''' <summary>
    ''' A new CLS_CHKConnections is assigned to SqlHelper and starts the connections and
    ''' transactions. Control values are then gathered, the configuration and scheduler layout are
    ''' saved, and the transaction is committed. Setting DialogResult to OK closes the form when it
    ''' is shown modally.
    ''' </summary>
    Private Sub WizardControl1_FinishClick(sender As Object, e As ComponentModel.CancelEventArgs) Handles WizardControl1.FinishClick
        Try
            SqlHelper.CHKConnections = New CLS_CHKConnections
            SqlHelper.CHKConnections.StartConnectionsAndTransactions()

            GetControlsValues()

            ' Save returns the Id, which replaces the configuration's Id. A new configuration
            ' therefore has its real Id before its layout is saved.
            SchedulesConfigInfo.Id = SchedulesConfigBal.Save(SchedulesConfigInfo)

            ' The layout is stored under the key that ViewsWizardPage_PageInit restores from: the
            ' form key, "SchedulerControl" and the saved Id.
            Common.Classes.CLS_ControlsLayouts.SaveLayout("xEBD610010", "SchedulerControl", SchedulesConfigInfo.Id, SchedulerControl1)

            SqlHelper.CHKConnections.CloseWithCommit()

            MessageBox.Show("Configuración guardada correctamente.", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            DialogResult = DialogResult.OK

        Catch ex As Exception
            ' Any failure after the transaction starts rolls it back and leaves the form open with
            ' a warning, so the user can correct and finish again.
            SqlHelper.CHKConnections.CloseWithRollBack()
            MessageBox.Show(String.Format("WizardControl1_FinishClick: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

End Class
