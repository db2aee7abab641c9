' Sets up the form on load and handles the clear and choose buttons on its filter, field and book
' editors. Load sets the caption and starts a background task that creates rich-edit objects
' between two console timestamps. Activated runs the data load only once, guarded by bStart. The
' filter handler takes a template number from the matching book lookup's Tag, opens a filter
' search dialog and writes the chosen filter's description and id back into the button editor.
' Delete buttons empty their editor.
Partial Public Class xEBD620010
    Inherits eBookGeneralRibbonForm

    ''' <summary>
    ''' The caption takes the form's Name from the base class.
    ''' </summary>
    Private Sub xEBD620010_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            FormNameBarStaticItem.Caption = MyBase.Name
            ' The task is started but never awaited, so an exception inside it is not caught by
            ' this Try; the Catch covers only the caption and StartNew.
            Task.Factory.StartNew(Sub()
                                      ' The timestamps before and after creating the three objects
                                      ' show on the console how long their construction takes; the
                                      ' objects are then dropped.
                                      Console.WriteLine(Now.ToString("HH:mm:ss: fff"))
                                      Dim objRichEditControl As New DevExpress.XtraRichEdit.RichEditControl()
                                      Dim objTableStyleItem As New DevExpress.XtraRichEdit.UI.GalleryChangeTableStyleItem()
                                      Dim objRowHeightControl As New DevExpress.XtraRichEdit.Forms.Design.TableRowHeightControl()
                                      Console.WriteLine(Now.ToString("HH:mm:ss: fff"))
                                  End Sub)
        Catch objException As Exception
            MessageBox.Show(String.Format("xEBD620010_Load: {0}", objException.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Activated fires each time the form gains focus. bStart is cleared before loading, so the
    ''' load runs only once even if CargarDatos throws.
    ''' </summary>
    Private Sub xEBD620010_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If Me.bStart Then
            Me.bStart = False
            Try
                'Carga los controles del formulario
                Me.CargarDatos()
                ' Control values are applied only when SchedulesConfigInfo is set.
                If SchedulesConfigInfo IsNot Nothing Then Me.SetControlsValues()
            Catch objException As Exception
                MessageBox.Show(String.Format("xEBD620010_Activated: {0}", objException.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If
    End Sub

    Private Sub FilterButtonEdit_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles AptFilterButtonEdit.ButtonClick, ResFilterButtonEdit.ButtonClick
        ' While bEnableEvents is False, further clicks are ignored; Finally sets it back even
        ' after an error.
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                Dim objFilterButtonEdit As DevExpress.XtraEditors.ButtonEdit = CType(sender, DevExpress.XtraEditors.ButtonEdit)
                If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph Then
                    ' The template stays 0 if the sender is neither filter editor or the Tag is
                    ' missing, non-numeric or not positive, and then no dialog opens.
                    Dim objTemplate As Integer = 0
                    If objFilterButtonEdit.Equals(Me.AptFilterButtonEdit) Then
                        ' For example, a Tag of "7" passes all three tests and gives template 7.
                        If Me.AptBookNameLookUpEdit.Tag IsNot Nothing AndAlso IsNumeric(Me.AptBookNameLookUpEdit.Tag) AndAlso Me.AptBookNameLookUpEdit.Tag > 0 Then
                            objTemplate = CType(AptBookNameLookUpEdit.Tag, Integer)
                        End If
                    ElseIf objFilterButtonEdit.Equals(Me.ResFilterButtonEdit) Then
                        If Me.ResBookNameLookUpEdit.Tag IsNot Nothing AndAlso IsNumeric(Me.ResBookNameLookUpEdit.Tag) AndAlso Me.ResBookNameLookUpEdit.Tag > 0 Then
                            objTemplate = CType(ResBookNameLookUpEdit.Tag, Integer)
                        End If
                    End If
                    If objTemplate > 0 Then
                        Using objFilterSearchForm As New xEBC440013
                            With objFilterSearchForm
                                .AllowVariableFilters = True
                                ' The narrowing to Short throws for values above 32767; the Catch
                                ' below reports it.
                                .Template = CType(objTemplate, Short)
                                .ShowSelectionPanel = True
                                ' Only OK with a selected filter changes the editor; Cancel leaves
                                ' its text and Tag as they were.
                                If objFilterSearchForm.ShowDialog = Windows.Forms.DialogResult.OK AndAlso objFilterSearchForm.SelectedFilter IsNot Nothing Then
                                    objFilterButtonEdit.Text = .SelectedFilter.FilterDescription
                                    objFilterButtonEdit.Tag = .SelectedFilter.FilterId
                                End If
                            End With
                        End Using
                    End If
                ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
                    objFilterButtonEdit.Text = String.Empty
                    ' The Tag is reset to 0 along with the empty text.
                    objFilterButtonEdit.Tag = 0
                End If
            Catch objException As Exception
                MessageBox.Show(String.Format("FilterButtonEdit_ButtonClick: {0}", objException.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Finally
                Me.bEnableEvents = True
            End Try
        End If
    End Sub

    Private Sub FieldNameRepositoryItemLookUpEdit_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ResFieldNameRepositoryItemLookUpEdit.ButtonClick, LblFieldNameRepositoryItemLookUpEdit.ButtonClick, ResStaFieldNameRepositoryItemLookUpEdit.ButtonClick, AptFieldNameRepositoryItemLookUpEdit.ButtonClick, StaFieldNameRepositoryItemLookUpEdit.ButtonClick
        Try
            ' Only the Delete button is handled here; other buttons on these editors get no
            ' handling in this method.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
                Dim objFieldLookUpEdit As DevExpress.XtraEditors.LookUpEdit = CType(sender, DevExpress.XtraEditors.LookUpEdit)
                objFieldLookUpEdit.EditValue = Nothing
                objFieldLookUpEdit.Text = String.Empty
            End If
        Catch objException As Exception
            MessageBox.Show(String.Format("FieldNameRepositoryItemLookUpEdit_ButtonClick: {0}", objException.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub BookNameLookUpEdit_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ResBookNameLookUpEdit.ButtonClick, LblBookNameLookUpEdit.ButtonClick, ResStaBookNameLookUpEdit.ButtonClick, AptBookNameLookUpEdit.ButtonClick, StaBookNameLookUpEdit.ButtonClick
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
                Dim objBookNameLookUpEdit As DevExpress.XtraEditors.LookUpEdit = CType(sender, DevExpress.XtraEditors.LookUpEdit)
                ' Text is cleared here before EditValue, the opposite order from the field handler
                ' above.
                objBookNameLookUpEdit.Text = String.Empty
                objBookNameLookUpEdit.EditValue = Nothing
            End If
        Catch objException As Exception
            MessageBox.Show(String.Format("BookNameLookUpEdit_ButtonClick: {0}", objException.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
End Class
