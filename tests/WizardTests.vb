Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraScheduler
Imports LORVAVEX.MINETRA.CoreFoundation.eBOOK.EntityObjects.InternalBooks.CLS_eSchedulesConfig_Info

''' <summary>Each job of the wizard, run as a user runs it, on a temporary database with the example data.</summary>
Public Class WizardTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit creates a new instance of this class for each test, so each test gets its own
    ''' temporary database and disposes it. Saved configurations, process buttons and dropped tables
    ''' therefore never carry over into another test.
    ''' </summary>
    Private ReadOnly xDb As New TestDatabase
    ''' <summary>
    ''' The tests move the wizard forward by pressing the button with this caption, so it must match
    ''' the form's advance button text exactly.
    ''' </summary>
    Private Const NextPage As String = "Siguiente >"

    Public Sub Dispose() Implements IDisposable.Dispose
        xDb.Dispose()
    End Sub

    ''' <summary>A valid configuration saved through the business layer, with a stored filter, time, book-field end date and mappings.</summary>
    Private Shared Function SaveConfiguration() As Integer
        ' The filter id 1 is expected back as the filter's name in the filter box. The time of day
        ' is stored as text and read back through the time editor formatted as HH:mm:ss.
        Dim xInfo As New CLS_eSchedulesConfig_Info With {.Code = "AGENDA", .Name = "Agenda", .AppointmentDataSource = "Actividades", .AppointmentFilterId = 1,
                                                         .AptStartDateTimeOfDay = "08:30:00", .ResourceDataSource = "Recursos"}
        With xInfo.AppointmentMapping
            .AppointmentId = "NUM_DOC" : .Start = "Inicio" : .End = "Fin" : .Subject = "Asunto"
        End With
        xInfo.ResourceMapping.Id = "NUM_DOC"
        xInfo.ResourceMapping.DisplayName = "Nombre"
        xInfo.StartDateInfo.IntervalType = eIntervalType.DAYS
        xInfo.StartDateInfo.IntervalValue = 7
        With xInfo.EndDateInfo
            ' The end date is read from field Fin of document 2 in the Actividades book. Loading
            ' this configuration must therefore select the book-field type and fill the book,
            ' field and id editors with these three values.
            .Type = eDateType.BOOKFIELD : .BookName = "Actividades" : .FieldName = "Fin" : .DocumentNumber = 2
        End With
        ' Save returns the new configuration's id. Tests pass that id to WizardRun to open the
        ' configuration, and use it to key layout and process-button rows.
        Return New CLS_eSchedulesConfig_BAL().Save(xInfo)
    End Function

    ''' <summary>Opens a mapping's field in the grid's in-place lookup editor, as a click on the cell does.</summary>
    Private Shared Function EditMapping(grid As GridControl, propertyName As String) As LookUpEdit
        ' Single fails the test unless the grid control hosts exactly one DataGridView. The
        ' in-place editors are then looked for among that grid's own controls.
        Dim xGrid As DataGridView = grid.Controls.OfType(Of DataGridView)().Single()
        Dim xTable As DataTable = CType(grid.DataSource, DataTable)
        ' Column 1 holds the field name. The row is found by PropertyName in the bound table, and
        ' its index there is used as the grid row, which assumes the grid lists rows in table
        ' order. Indexing the result with (0) throws if no row has that property name.
        xGrid.CurrentCell = xGrid(1, xTable.Rows.IndexOf(xTable.Select("PropertyName = '" & propertyName & "'")(0)))
        ' BeginEdit(False) starts editing the cell without selecting its text, which brings up the
        ' in-place LookUpEdit. The Visible filter lets Single require exactly one shown editor.
        xGrid.BeginEdit(False)
        Return xGrid.Controls.OfType(Of LookUpEdit)().Single(Function(x) x.Visible)
    End Function

    Private Shared Function Mapping(grid As GridControl, propertyName As String) As String
        ' The value is read from the bound table rather than the grid, so it shows what the wizard
        ' kept after an edit was committed or cleared. A cleared field is DBNull, whose ToString
        ' gives "", which is what the tests compare against.
        Return CType(grid.DataSource, DataTable).Select("PropertyName = '" & propertyName & "'")(0)("FieldName").ToString()
    End Function

    ''' <summary>Fills what a new configuration needs on the General and Activities pages, on the Activities page.</summary>
    Private Shared Sub FillNew(w As xEBD620010)
        ' The first press leaves the opening page for the General page.
        WizardRun.Press(w.WizardControl1, NextPage)
        ' With a trailing space, as typed: the code is saved trimmed, as the General page checks it.
        w.CodeTextEdit.Text = "NUEVA "
        w.NameTextEdit.Text = "Nueva agenda"
        WizardRun.Press(w.WizardControl1, NextPage)
        ' Choosing the book loads its fields into the mapping editor's list, which must happen
        ' before MapActivities can pick values from it.
        w.AptBookNameLookUpEdit.EditValue = "Actividades"
        MapActivities(w)
    End Sub

    ''' <summary>Maps the four fields the Activities page requires, through the grid's in-place editor.</summary>
    Private Shared Sub MapActivities(w As xEBD620010)
        ' Each value is set on the open in-place editor, so it is committed the way a user's pick
        ' is. The next EditMapping call moves the current cell, and moving the current cell ends
        ' the previous edit.
        For Each xMapping In {("AppointmentId", "NUM_DOC"), ("Start", "Inicio"), ("End", "Fin"), ("Subject", "Asunto")}
            EditMapping(w.AptGridControl, xMapping.Item1).EditValue = xMapping.Item2
        Next
    End Sub

    ''' <summary>
    ''' The tests take a page's Visible state as the sign that it is the wizard's current page.
    ''' </summary>
    Private Shared Function Shown(page As Control) As Boolean
        Return page.Visible
    End Function

    <Fact>
    Public Sub StartsOnANewConfiguration()
        ' Id 0 opens the wizard on a new configuration; a saved id loads that configuration
        ' instead.
        Dim xRun As New WizardRun(0)
        xRun.Run(
            Sub(w)
                Assert.Equal("xEBD620010", w.FormNameBarStaticItem.Caption)
                ' The form reads the selected index of this combo as an eDateType, so this item
                ' order must stay in step with that enumeration.
                Assert.Equal({"Intervalo", "Solicitar parámetro", "Campo de book"}, w.EndDateTypeComboBoxEdit.Properties.Items.Cast(Of String)())
                ' Likewise, the selected index of the interval combo is read as an eIntervalType,
                ' one item per value.
                Assert.Equal(6, w.EndDateIntervalTypeComboBoxEdit.Properties.Items.Count)
                Assert.Equal(0, w.StartDateTypeComboBoxEdit.SelectedIndex)
                For Each xLookUp As LookUpEdit In {w.StartDateBookNameLookUpEdit, w.EndDateBookNameLookUpEdit, w.AptBookNameLookUpEdit, w.StaBookNameLookUpEdit,
                                                   w.LblBookNameLookUpEdit, w.ResBookNameLookUpEdit, w.ResStaBookNameLookUpEdit}
                    ' Every book lookup is bound to the same list of example books, read from
                    ' column des_bloq. The order is checked as well as the members.
                    Assert.Equal({"Actividades", "Estatus", "Recursos"}, CType(xLookUp.Properties.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(x) x("des_bloq")))
                Next
                Assert.Equal(Today, w.StartDateDateEdit.DateTime)
                Assert.Equal(Today, w.EndDateDateEdit.DateTime)
                ' The buttons page stays hidden for a new configuration and is shown for a saved
                ' one, because process buttons are stored against a configuration id.
                Assert.False(w.ButtonsWizardPage.Visible)
                Assert.True(w.CodeTextEdit.Enabled)
            End Sub)
        ' An empty Messages list means the form showed no message during the run.
        Assert.Empty(xRun.Messages)
    End Sub

    <Fact>
    Public Sub StartsOnASavedConfigurationByItsId()
        Dim xId As Integer = SaveConfiguration()
        Dim xRun As New WizardRun(xId)
        xRun.Run(
            Sub(w)
                Assert.Equal("AGENDA", w.CodeTextEdit.Text)
                Assert.False(w.CodeTextEdit.Enabled)
                ' The filter is stored only as id 1. The box shows that filter's name, while Tag
                ' keeps the id itself.
                Assert.Equal("Actividades abiertas", w.AptFilterButtonEdit.Text)
                Assert.Equal(1, w.AptFilterButtonEdit.Tag)
                Assert.True(w.StartDateSetTimeCheckEdit.Checked)
                Assert.Equal("08:30:00", w.StartDateTimeOfDayTimeEdit.Time.ToString("HH:mm:ss"))
                Assert.Equal(eIntervalType.DAYS, CType(w.StartDateIntervalTypeComboBoxEdit.SelectedIndex, eIntervalType))
                ' SpinEdit.Value is a Decimal, hence the 7D literal.
                Assert.Equal(7D, w.StartDateIntervalValueSpinEdit.Value)
                Assert.Equal(eDateType.BOOKFIELD, CType(w.EndDateTypeComboBoxEdit.SelectedIndex, eDateType))
                ' The array mixes strings with the spin's Decimal, so 2D must be a Decimal for the
                ' element-by-element comparison to pass.
                Assert.Equal({"Actividades", "Fin", 2D}, {w.EndDateBookNameLookUpEdit.EditValue, w.EndDateFieldNameLookUpEdit.EditValue, w.EndDateIdSpinEdit.Value})
                Assert.Equal("Inicio", Mapping(w.AptGridControl, "Start"))
                Assert.Equal("Nombre", Mapping(w.ResGridControl, "DisplayName"))
                Assert.True(w.ButtonsWizardPage.Visible)
            End Sub)
        Assert.Empty(xRun.Messages)

        ' An id with no saved configuration is reported by message; the form never becomes visible
        ' and returns Cancel.
        xRun = New WizardRun(99)
        xRun.Run(Sub(w) Assert.False(w.Visible))
        Assert.Equal({"No se encontró la configuración con el Id [99]."}, xRun.Messages)
        Assert.Equal(DialogResult.Cancel, xRun.Result)
    End Sub

    <Fact>
    Public Sub GeneralPageShowsTheEditorsOfEachDateType()
        Dim xRun As New WizardRun(0)
        xRun.Run(
            Sub(w)
                WizardRun.Press(w.WizardControl1, NextPage)
                ' The book-field type swaps the layout groups: the book group shows and the
                ' interval group hides. The editors inside each group follow their group's
                ' visibility.
                w.StartDateTypeComboBoxEdit.SelectedIndex = eDateType.BOOKFIELD
                Assert.Equal({LayoutVisibility.Always, LayoutVisibility.Never}, {w.StartDateBookLayoutControlGroup.Visibility, w.StartDateIntervalLayoutControlGroup.Visibility})
                Assert.True(w.StartDateBookNameLookUpEdit.Visible)
                Assert.False(w.StartDateIntervalTypeComboBoxEdit.Visible)

                ' The caption of the value editor follows the interval type, so MONTHS labels it
                ' "Meses".
                w.EndDateIntervalTypeComboBoxEdit.SelectedIndex = eIntervalType.MONTHS
                Assert.Equal("Meses", w.EndDateIntervalValueLayoutControlItem.Text)
                Assert.True(w.EndDateIntervalValueSpinEdit.Visible)
                Assert.False(w.EndDateDateEdit.Visible)
                ' SPECIFIC_DATE replaces the value spin with the date editor.
                w.EndDateIntervalTypeComboBoxEdit.SelectedIndex = eIntervalType.SPECIFIC_DATE
                Assert.True(w.EndDateDateEdit.Visible)
                Assert.False(w.EndDateIntervalValueSpinEdit.Visible)

                ' The time-of-day editor stays disabled until the set-time check is ticked.
                Assert.False(w.StartDateTimeOfDayTimeEdit.Enabled)
                w.StartDateSetTimeCheckEdit.Checked = True
                Assert.True(w.StartDateTimeOfDayTimeEdit.Enabled)
            End Sub)
        Assert.Empty(xRun.Messages)
    End Sub

    <Fact>
    Public Sub GeneralPageRefusesToGoOnWithoutItsRequiredValues()
        SaveConfiguration()
        Dim xRun As New WizardRun(0)
        xRun.Run(
            Sub(w)
                WizardRun.Press(w.WizardControl1, NextPage)
                ' xNext applies one change and then presses Next. Each refused press adds one
                ' message, so the expected list below follows these steps in order.
                Dim xNext = Sub(fill As Action)
                                fill()
                                WizardRun.Press(w.WizardControl1, NextPage)
                            End Sub
                ' Trace: an empty code is refused; "AGENDA" clashes with the saved configuration;
                ' "NUEVA" passes but the name is still empty. With the name set and the book-field
                ' type chosen, the book is missing, then the field, then the id, since the spin
                ' still holds 0. That gives six messages for seven presses.
                xNext(Sub() w.CodeTextEdit.Text = "")
                xNext(Sub() w.CodeTextEdit.Text = "AGENDA")
                xNext(Sub() w.CodeTextEdit.Text = "NUEVA")
                xNext(Sub()
                          w.NameTextEdit.Text = "Nueva"
                          w.StartDateTypeComboBoxEdit.SelectedIndex = eDateType.BOOKFIELD
                      End Sub)
                xNext(Sub() w.StartDateBookNameLookUpEdit.EditValue = "Actividades")
                xNext(Sub() w.StartDateFieldNameLookUpEdit.EditValue = "Inicio")
                ' Every refused press kept the wizard on the General page.
                Assert.True(Shown(w.GeneralWizardPage))
                ' Typed into the spin's box, as a user does, with no Enter.
                xNext(Sub() WizardRun.Descendants(w.StartDateIdSpinEdit).OfType(Of TextBox)().Single().Text = "1")
                ' Reaching the Activities page shows that the id check read the text still pending
                ' in the spin's box as 1.
                Assert.True(Shown(w.AptWizardPage))
            End Sub)
        Assert.Equal({"El campo [Clave] es obligatorio.", "Ya existe una configuración con la clave [AGENDA].", "El campo [Nombre] es obligatorio.",
                      "El campo [Book] es obligatorio para obtener la fecha inicial.", "El campo [Campo] es obligatorio para obtener la fecha inicial.",
                      "El campo [Id] es obligatorio para obtener la fecha inicial. Debe ser un número mayor a 0."}, xRun.Messages)
    End Sub

    <Fact>
    Public Sub ChoosingABookOffersItsFieldsAndClearsTheMappingsItLacks()
        Dim xRun As New WizardRun(0)
        xRun.Run(
            Sub(w)
                FillNew(w)
                ' Tag holds the chosen book's number: 1 for Actividades here and 2 for Recursos
                ' below.
                Assert.Equal(1, w.AptBookNameLookUpEdit.Tag)
                Assert.Equal({"NUM_DOC", "FHA_ALTA", "FHA_CAMBIO", "USUARIO", "ULTIMOUSR", "Asunto", "Inicio", "Fin", "Recurso", "Estatus"},
                             CType(w.AptFieldNameRepositoryItemLookUpEdit.DataSource, IEnumerable(Of CLS_Template_Fields)).Select(Function(x) x.FieldName))
                Assert.Equal("Asunto", Mapping(w.AptGridControl, "Subject"))

                w.AptBookNameLookUpEdit.EditValue = "Recursos"
                Assert.Equal(2, w.AptBookNameLookUpEdit.Tag)
                ' Switching to Recursos keeps mappings whose field also exists in that book, such
                ' as NUM_DOC. Mappings it lacks, such as Asunto, become empty.
                Assert.Equal({"", "NUM_DOC"}, {Mapping(w.AptGridControl, "Subject"), Mapping(w.AptGridControl, "AppointmentId")})

                ' The in-place editor's "X" button clears only that one mapping. Pressing "X" on
                ' the book lookup clears the book to Nothing and its Tag to 0.
                WizardRun.Press(EditMapping(w.AptGridControl, "AppointmentId"), "X")
                Assert.Equal("", Mapping(w.AptGridControl, "AppointmentId"))
                WizardRun.Press(w.AptBookNameLookUpEdit, "X")
                Assert.Equal({Nothing, 0}, {w.AptBookNameLookUpEdit.EditValue, w.AptBookNameLookUpEdit.Tag})

                ' Each book lookup feeds its own field lookup, so the start date's field list
                ' follows Estatus.
                w.StartDateBookNameLookUpEdit.EditValue = "Estatus"
                Assert.Contains(CType(w.StartDateFieldNameLookUpEdit.Properties.DataSource, IEnumerable(Of CLS_Template_Fields)), Function(x) x.FieldName = "Color")
            End Sub)
        Assert.Empty(xRun.Messages)
    End Sub

    <Fact>
    Public Sub ActivitiesPageChecksItsBooksAndMappings()
        Dim xRun As New WizardRun(0)
        xRun.Run(
            Sub(w)
                FillNew(w)
                ' The first press is refused for the missing book. After the book is chosen again,
                ' the next press is refused for a missing Id mapping, so the mappings are redone
                ' before going on.
                w.AptBookNameLookUpEdit.EditValue = Nothing
                WizardRun.Press(w.WizardControl1, NextPage)
                w.AptBookNameLookUpEdit.EditValue = "Actividades"
                WizardRun.Press(w.WizardControl1, NextPage)
                MapActivities(w)
                ' The status tab sits on the Activities page. Once a status book is chosen, its
                ' DisplayName mapping is required too, which gives the last message.
                w.TabbedControlGroup1.SelectedTabPage = w.LayoutControlGroup13
                w.StaBookNameLookUpEdit.EditValue = "Estatus"
                EditMapping(w.StaGridControl, "Id").EditValue = "NUM_DOC"
                WizardRun.Press(w.WizardControl1, NextPage)
                EditMapping(w.StaGridControl, "DisplayName").EditValue = "Nombre"
                WizardRun.Press(w.WizardControl1, NextPage)
                Assert.True(Shown(w.ResWizardPage))
            End Sub)
        Assert.Equal({"El campo [Book] es obligatorio.", "El campo [Id] es obligatorio", "El campo [Nombre] es obligatorio"}, xRun.Messages)
    End Sub

    <Fact>
    Public Sub ResourcesPageChecksItsMappingsOnlyWithABook()
        Dim xRun As New WizardRun(0)
        xRun.Run(
            Sub(w)
                FillNew(w)
                WizardRun.Press(w.WizardControl1, NextPage)
                w.ResBookNameLookUpEdit.EditValue = "Recursos"
                EditMapping(w.ResGridControl, "Id").EditValue = "NUM_DOC"
                ' With a resource book chosen, the page is refused because only Id is mapped and
                ' DisplayName is missing.
                WizardRun.Press(w.WizardControl1, NextPage)
                Assert.True(Shown(w.ResWizardPage))
                ' Without a resource book, the resource mappings are not checked and the wizard
                ' moves on.
                w.ResBookNameLookUpEdit.EditValue = Nothing
                WizardRun.Press(w.WizardControl1, NextPage)
                Assert.True(Shown(w.ViewsWizardPage))
            End Sub)
        Assert.Equal({"El campo [Nombre] es obligatorio"}, xRun.Messages)
    End Sub

    <Fact>
    Public Sub FilterButtonsChooseAFilterOfTheTabsBook()
        Dim xOpened As Boolean
        Dim xRun As New WizardRun(0)
        xRun.Run(
            Sub(w)
                WizardRun.Press(w.WizardControl1, NextPage)
                w.CodeTextEdit.Text = "NUEVA"
                w.NameTextEdit.Text = "Nueva"
                WizardRun.Press(w.WizardControl1, NextPage)
                ' Dialogs holds handlers for the dialogs the form opens, in order. With no
                ' Activities book chosen, pressing "..." opens none, so the handler never runs.
                ' Clearing the queue keeps it from answering the next dialog.
                xRun.Dialogs.Enqueue(Sub(f) xOpened = True)
                WizardRun.Press(w.AptFilterButtonEdit, "...")
                Assert.False(xOpened)
                xRun.Dialogs.Clear()

                w.AptBookNameLookUpEdit.EditValue = "Actividades"
                xRun.Dialogs.Enqueue(
                    Sub(f)
                        Dim xGrid As DataGridView = WizardRun.Descendants(f).OfType(Of DataGridView)().Single()
                        ' The row with FilterId 2 is selected and accepted. The box then shows
                        ' that filter's name, and Tag holds 2.
                        xGrid.CurrentCell = xGrid.Rows.Cast(Of DataGridViewRow)().Single(Function(x) CInt(x.Cells("FilterId").Value) = 2).Cells(1)
                        WizardRun.Press(f, "Aceptar")
                    End Sub)
                WizardRun.Press(w.AptFilterButtonEdit, "...")
                Assert.Equal({"Actividades por usuario", 2}, {w.AptFilterButtonEdit.Text, w.AptFilterButtonEdit.Tag})
                ' "X" clears both the text and the Tag, which goes back to 0.
                WizardRun.Press(w.AptFilterButtonEdit, "X")
                Assert.Equal({"", 0}, {w.AptFilterButtonEdit.Text, w.AptFilterButtonEdit.Tag})
            End Sub)
        Assert.Empty(xRun.Messages)
    End Sub

    <Fact>
    Public Sub FlyoutEditorKeepsTheHtmlOnlyOnOk()
        Dim xTexts As New List(Of String)
        Dim xRun As New WizardRun(0)
        ' xEdit records the HTML the editor opened with and replaces it with a bold count of the
        ' field list. It then moves the caret to the end, inserts the list's sixth field and
        ' closes the dialog with the given button.
        Dim xEdit = Sub(f As Form, button As String)
                        Dim xEditor = WizardRun.Descendants(f).OfType(Of DevExpress.XtraRichEdit.RichEditControl)().Single()
                        Dim xFields = WizardRun.Descendants(f).OfType(Of ListBox)().Single()
                        xTexts.Add(xEditor.HtmlText)
                        ' For Actividades the list has 10 fields, giving "<b>10". Index 5 in that
                        ' list is Asunto, which is inserted as "{Asunto}".
                        xEditor.HtmlText = "<b>" & xFields.Items.Count
                        xEditor.SelectionStart = xEditor.TextLength
                        xFields.SelectedIndex = 5
                        WizardRun.Press(f, "Insertar campo")
                        WizardRun.Press(f, button)
                    End Sub
        xRun.Run(
            Sub(w)
                FillNew(w)
                ' Two presses move on from Activities through Resources to the Views page.
                WizardRun.Press(w.WizardControl1, NextPage)
                WizardRun.Press(w.WizardControl1, NextPage)
                ' The first open sees empty HTML. Aceptar keeps the edit, so the second open sees
                ' "<b>10{Asunto}". Cancelar discards its own edit, so the third open still sees
                ' that same text.
                For Each xButton As String In {"Aceptar", "Cancelar", "Aceptar"}
                    xRun.Dialogs.Enqueue(Sub(f) xEdit(f, xButton))
                    w.FlyoutSimpleButton.PerformClick()
                Next
            End Sub)
        Assert.Equal({"", "<b>10{Asunto}", "<b>10{Asunto}"}, xTexts)
        Assert.Empty(xRun.Messages)
    End Sub

    <Fact>
    Public Sub ViewsPageRestoresTheLayoutAndFollowsTheDateRules()
        Dim xId As Integer = SaveConfiguration()
        ' A layout saved for this configuration with the Week view must be restored when the
        ' configuration is opened, instead of the scheduler's default view.
        Common.Classes.CLS_ControlsLayouts.SaveLayout("xEBD610010", "SchedulerControl", xId, New SchedulerControl With {.ActiveViewType = SchedulerViewType.Week})
        Dim xRun As New WizardRun(xId)
        xRun.Run(
            Sub(w)
                ' Four presses pass the opening, General, Activities and Resources pages; the
                ' saved configuration meets each page's checks.
                For i As Integer = 1 To 4
                    WizardRun.Press(w.WizardControl1, NextPage)
                Next
                Assert.True(Shown(w.ViewsWizardPage))
                Assert.Equal(SchedulerViewType.Week, w.SchedulerControl1.ActiveViewType)
                ' The resource storage is bound to the Recursos book's rows.
                Assert.Equal(3, CType(w.SchedulerDataStorage1.Resources.DataSource, DataTable).Rows.Count)
                ' The start is today minus 7, from the saved seven-day interval. The end is a
                ' fixed value, because the saved end date is read from a book field.
                Assert.Equal({Today.AddDays(-7), #2/12/2026#}, {w.SchedulerControl1.LimitInterval.Start, w.SchedulerControl1.LimitInterval.End})

                ' Setting the edited object's properties through TypeDescriptor, as the property
                ' grid does, must update the scheduler at once.
                Dim xConfig As Object = w.PropertyGridControl1.SelectedObject
                Dim xProperties As ComponentModel.PropertyDescriptorCollection = ComponentModel.TypeDescriptor.GetProperties(xConfig)
                xProperties("ActiveViewType").SetValue(xConfig, SchedulerViewType.Day)
                xProperties("GroupType").SetValue(xConfig, SchedulerGroupType.Resource)
                Assert.Equal(SchedulerViewType.Day, w.SchedulerControl1.ActiveViewType)
                Assert.Equal(SchedulerGroupType.Resource, w.SchedulerControl1.GroupType)
            End Sub)
        Assert.Empty(xRun.Messages)
    End Sub

    <Fact>
    Public Sub ButtonsPageAddsEditsAndDeletesProcessButtons()
        Dim xId As Integer = SaveConfiguration()
        ' xCaption reads this configuration's button as "Caption:Process", or Nothing once no row
        ' remains.
        Dim xCaption = Function() SqlHelper.ExecuteScalar("SELECT Caption || ':' || Process FROM ProcessButtons WHERE ProgramName = 'Calendarios' AND SectionName = 'Panel' AND ConfigurationId = @p0", xId)
        Dim xCaptions As New List(Of Object)
        Dim xRun As New WizardRun(xId)
        xRun.Run(
            Sub(w)
                ' Five presses reach the Buttons page, which is shown because the configuration is
                ' saved.
                For i As Integer = 1 To 5
                    WizardRun.Press(w.WizardControl1, NextPage)
                Next
                Assert.True(Shown(w.ButtonsWizardPage))
                ' The first two TextBoxes of each dialog, in control order, take the caption and
                ' the process. The steps add "Enviar", edit it to "Reenviar", then delete it.
                For Each xStep In {(w.bAgregarSimpleButton, "Enviar"), (w.bEditarSimpleButton, "Reenviar"), (w.bBorrareSimpleButton, Nothing)}
                    xRun.Dialogs.Enqueue(
                        Sub(f)
                            Dim xBoxes As List(Of TextBox) = f.Controls.OfType(Of TextBox)().ToList()
                            xBoxes(0).Text = xStep.Item2
                            xBoxes(1).Text = "ENVIO"
                            WizardRun.Press(f, "Aceptar")
                        End Sub)
                    xStep.Item1.PerformClick()
                    ' The query runs after each step, so the list records the stored state after
                    ' the add, the edit and the delete.
                    xCaptions.Add(xCaption())
                Next
            End Sub)
        Assert.Equal({"Enviar:ENVIO", "Reenviar:ENVIO", Nothing}, xCaptions)
        Assert.Empty(xRun.Messages)
    End Sub

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub FinishSavesTheConfigurationAndLayoutInOneTransaction(layoutStoreMissing As Boolean)
        Dim xRun As New WizardRun(0)
        xRun.Run(
            Sub(w)
                FillNew(w)
                WizardRun.Press(w.WizardControl1, NextPage)
                WizardRun.Press(w.WizardControl1, NextPage)
                WizardRun.Press(w.WizardControl1, NextPage)
                ' Dropping the layout table makes the layout save fail after the configuration
                ' save. The expected results show that nothing was kept: the id comes back 0, the
                ' result is Cancel and the message starts with the handler name.
                If layoutStoreMissing Then SqlHelper.ExecuteNonQuery("DROP TABLE ControlsLayouts")
                WizardRun.Press(w.WizardControl1, "Finalizar")
            End Sub)
        ' The code was typed as "NUEVA " and saved trimmed, so "NUEVA" finds it. GetId gives 0
        ' when no configuration has that code.
        Dim xId As Integer = New CLS_eSchedulesConfig_BAL().GetId("NUEVA")
        If layoutStoreMissing Then
            Assert.Equal(DialogResult.Cancel, xRun.Result)
            Assert.StartsWith("WizardControl1_FinishClick: ", xRun.Messages.Single())
            Assert.Equal(0, xId)
        Else
            Assert.Equal(DialogResult.OK, xRun.Result)
            Assert.Equal({"Configuración guardada correctamente."}, xRun.Messages)
            Assert.Equal("Nueva agenda", New CLS_eSchedulesConfig_BAL().GetEntityObject(xId).Name)
            Assert.NotNull(SqlHelper.ExecuteScalar("SELECT LayoutXml FROM ControlsLayouts WHERE ConfigurationId = @p0", xId))
        End If
    End Sub

End Class
