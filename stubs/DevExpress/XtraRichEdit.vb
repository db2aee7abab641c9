' Stand-in for the DevExpress WinForms controls (no registry serves them): the rich editor is a
' multi-line text box that keeps its HTML as text.
Namespace XtraRichEdit

    Public Class RichEditControl
        Inherits TextBox

        Public Sub New()
            Multiline = True
            ScrollBars = ScrollBars.Both
        End Sub

        Public Property HtmlText As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property

    End Class

End Namespace

Namespace XtraRichEdit.UI
    Public Class GalleryChangeTableStyleItem
    End Class
End Namespace

Namespace XtraRichEdit.Forms.Design
    Public Class TableRowHeightControl
        Inherits UserControl
    End Class
End Namespace
