Imports LORVAVEX.MINETRA.CoreFoundation.eBOOK.EntityObjects.InternalBooks
Imports LORVAVEX.PROCNASA.DataAccess

Namespace Global.LORVAVEX.MINETRA.WinForms.eBOOK.Controls

    ''' <summary>
    ''' The process buttons of a program's section for one configuration (ProcessInfo): LoadData lists
    ''' them; Add, Edit and Delete add, change and remove one. A button has a caption and the process it runs.
    ''' </summary>
    Public Class CTRL_Processes
        Inherits UserControl

        ''' <summary>
        ''' This label sits above the grid and shows the program, section and configuration, and
        ''' LoadData hides it unless ShowGeneralInfoGroup is set.
        ''' </summary>
        Private ReadOnly xInfo As New Label With {.Dock = DockStyle.Top, .Height = 24, .TextAlign = ContentAlignment.MiddleLeft}
        ''' <summary>
        ''' The grid is read-only with one whole row selected at a time, and its CurrentRow is the
        ''' row that Edit, Delete and a copying Add act on.
        ''' </summary>
        Private ReadOnly xGrid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False,
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}

        ''' <summary>
        ''' LoadData and Add read its members without a check, so it has to be set before either is
        ''' called.
        ''' </summary>
        Public Property ProcessInfo As CLS_ButtonInfo
        'Muestra el programa, la sección y la configuración sobre la lista
        Public Property ShowGeneralInfoGroup As Boolean
        'Verdadero hasta que LoadData carga los botones
        Public bStart As Boolean = True

        Public Sub New()
            ' The Fill grid is added before the Top label, and docking lays controls out from the
            ' back of the z-order, so the label takes the top strip and the grid fills the rest.
            Controls.AddRange({xGrid, xInfo})
        End Sub

        ''' <summary>
        ''' Each call replaces the grid's data source, so the selection returns to the first row
        ''' after any change.
        ''' </summary>
        Public Sub LoadData()
            With ProcessInfo
                xInfo.Text = String.Format("Programa: {0}    Sección: {1}    Configuración: {2}", .ProgramName, .ProgramSectionName, .IdConfiguracion)
                xInfo.Visible = ShowGeneralInfoGroup
                ' The columns come back as Id, Botón and Proceso, and the rest of the class reads
                ' them by position: cell 0 is the Id, 1 the caption and 2 the process.
                xGrid.DataSource = SqlHelper.ExecuteDataTable("SELECT Id, Caption AS Botón, Process AS Proceso FROM ProcessButtons WHERE ProgramName = @p0 AND SectionName = @p1 AND ConfigurationId = @p2 ORDER BY Id",
                                                              .ProgramName, .ProgramSectionName, .IdConfiguracion)
            End With
            ' The Id stays in the table so that Edit and Delete can use it, but it is hidden from
            ' the user.
            xGrid.Columns("Id").Visible = False
            ' From the first load on, bStart is False.
            bStart = False
        End Sub

        ''' <summary>Adds a button; with bCopySelected the dialog starts from the selected one's values.</summary>
        Public Sub Add(bCopySelected As Boolean)
            ' With bCopySelected False, or with no current row, the dialog opens with both boxes
            ' empty.
            Dim xRow As DataGridViewRow = If(bCopySelected, xGrid.CurrentRow, Nothing)
            Dim xValues As String() = AskButton(If(xRow Is Nothing, "", xRow.Cells(1).Value.ToString()), If(xRow Is Nothing, "", xRow.Cells(2).Value.ToString()))
            ' Cancelling leaves the table untouched.
            If xValues Is Nothing Then Exit Sub
            ' The new button belongs to the current ProcessInfo's program, section and
            ' configuration, and the database supplies its Id.
            SqlHelper.ExecuteNonQuery("INSERT INTO ProcessButtons (ProgramName, SectionName, ConfigurationId, Caption, Process) VALUES (@p0, @p1, @p2, @p3, @p4)",
                                      ProcessInfo.ProgramName, ProcessInfo.ProgramSectionName, ProcessInfo.IdConfiguracion, xValues(0), xValues(1))
            LoadData()
        End Sub

        Public Sub Edit()
            Dim xRow As DataGridViewRow = xGrid.CurrentRow
            ' Without a selected row there is nothing to edit, so nothing happens.
            If xRow Is Nothing Then Exit Sub
            Dim xValues As String() = AskButton(xRow.Cells(1).Value.ToString(), xRow.Cells(2).Value.ToString())
            If xValues Is Nothing Then Exit Sub
            ' Only the caption and process change, and the row keeps its program, section and
            ' configuration.
            SqlHelper.ExecuteNonQuery("UPDATE ProcessButtons SET Caption = @p0, Process = @p1 WHERE Id = @p2", xValues(0), xValues(1), xRow.Cells(0).Value)
            LoadData()
        End Sub

        Public Sub Delete()
            If xGrid.CurrentRow Is Nothing Then Exit Sub
            ' The row is removed by its hidden Id right away, with no confirmation.
            SqlHelper.ExecuteNonQuery("DELETE FROM ProcessButtons WHERE Id = @p0", xGrid.CurrentRow.Cells(0).Value)
            LoadData()
        End Sub

        ''' <summary>Asks for a button's caption and process; Nothing when cancelled.</summary>
        Private Function AskButton(caption As String, process As String) As String()
            ' The dialog is built in code each time, and Using disposes it after the text boxes
            ' have been read.
            Using xForm As New Form With {.Text = "Botón de proceso", .ClientSize = New Size(330, 100), .FormBorderStyle = FormBorderStyle.FixedDialog,
                                          .StartPosition = FormStartPosition.CenterParent, .MinimizeBox = False, .MaximizeBox = False}
                Dim xCaption As New TextBox With {.Text = caption, .Bounds = New Rectangle(80, 10, 240, 20)}
                Dim xProcess As New TextBox With {.Text = process, .Bounds = New Rectangle(80, 38, 240, 20)}
                ' Both buttons carry a DialogResult, so clicking either one closes the modal
                ' dialog with that result.
                Dim xOk As New Button With {.Text = "Aceptar", .DialogResult = DialogResult.OK, .Bounds = New Rectangle(164, 68, 75, 24)}
                Dim xCancel As New Button With {.Text = "Cancelar", .DialogResult = DialogResult.Cancel, .Bounds = New Rectangle(245, 68, 75, 24)}
                xForm.Controls.AddRange({New Label With {.Text = "Botón:", .Bounds = New Rectangle(10, 13, 65, 20)}, xCaption,
                                         New Label With {.Text = "Proceso:", .Bounds = New Rectangle(10, 41, 65, 20)}, xProcess, xOk, xCancel})
                ' Enter presses Aceptar and Escape presses Cancelar.
                xForm.AcceptButton = xOk
                xForm.CancelButton = xCancel
                ' Any result but OK, closing the window included, returns Nothing.
                If xForm.ShowDialog(Me) <> DialogResult.OK Then Return Nothing
                ' The caption comes first and the process second, which is how Add and Edit index
                ' the array, as 0 and 1.
                Return {xCaption.Text, xProcess.Text}
            End Using
        End Function

    End Class

End Namespace
