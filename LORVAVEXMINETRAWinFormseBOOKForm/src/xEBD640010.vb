Imports LORVAVEX.MINETRA.CoreFoundation.eBOOK.BusinessLayer

''' <summary>
''' Editor del control flotante: edits FlyoutHtmlText and inserts a field of Fields, written as
''' {FieldName}, where the cursor is; OK closes with the edited text.
''' </summary>
Public Class xEBD640010
    Inherits Form

    ''' <summary>
    ''' The editor is added to Controls first, so it docks last and fills only the space the field
    ''' list and button bar leave.
    ''' </summary>
    Private ReadOnly xEditor As New DevExpress.XtraRichEdit.RichEditControl With {.Dock = DockStyle.Fill}
    ''' <summary>
    ''' Each item is shown by its FieldName, and InsertField only acts on items that are
    ''' CLS_Template_Fields.
    ''' </summary>
    Private ReadOnly xFields As New ListBox With {.Dock = DockStyle.Left, .Width = 160, .DisplayMember = "FieldName"}

    Public Property Fields As CLS_Template_Field_Collection

    ''' <summary>
    ''' Reads and writes the editor's HTML directly, so the caller sets it before showing the form
    ''' and reads it back after OK.
    ''' </summary>
    Public Property FlyoutHtmlText As String
        Get
            Return xEditor.HtmlText
        End Get
        Set(value As String)
            xEditor.HtmlText = value
        End Set
    End Property

    Public Sub New()
        Text = "Control flotante"
        ClientSize = New Size(640, 400)
        StartPosition = FormStartPosition.CenterParent
        Dim xButtons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 36, .FlowDirection = FlowDirection.RightToLeft}
        Dim xInsert As New Button With {.Text = "Insertar campo", .AutoSize = True}
        ' Right-to-left flow puts Cancelar at the right edge. The two buttons with a DialogResult
        ' close a modal form, while Insertar has none and leaves the form open.
        xButtons.Controls.AddRange({New Button With {.Text = "Cancelar", .DialogResult = DialogResult.Cancel},
                                    New Button With {.Text = "Aceptar", .DialogResult = DialogResult.OK}, xInsert})
        Controls.AddRange({xEditor, xFields, xButtons})
        AddHandler xInsert.Click, AddressOf InsertField
        AddHandler xFields.DoubleClick, AddressOf InsertField
    End Sub

    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        ' Fields is bound here, on load, so it must be set before the form is shown.
        xFields.DataSource = Fields
    End Sub

    Private Sub InsertField(sender As Object, e As EventArgs)
        Dim xField As CLS_Template_Fields = TryCast(xFields.SelectedItem, CLS_Template_Fields)
        ' With no field selected, nothing is inserted. A field named Titulo replaces the current
        ' selection with {Titulo}.
        If xField IsNot Nothing Then xEditor.SelectedText = "{" & xField.FieldName & "}"
    End Sub

End Class
