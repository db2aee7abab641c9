''' <summary>
''' Base of the eBook forms: a ribbon that shows the form's name over the client panel that holds the
''' form's content, and the flags and descriptive data every form sets.
''' </summary>
Public Class eBookGeneralRibbonForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Protected Friend WithEvents RibbonControl As New DevExpress.XtraBars.Ribbon.RibbonControl With {.Dock = DockStyle.Top}
    Protected Friend ClientPanel As New DevExpress.XtraEditors.PanelControl With {.Dock = DockStyle.Fill}
    Protected Friend GeneralSmallImageCollection As New DevExpress.Utils.ImageCollection
    Protected Friend RepositoryItemProgressBar1 As New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Protected Friend FormNameBarStaticItem As New DevExpress.XtraBars.BarStaticItem

    'Verdadero hasta que el formulario carga sus datos en su primera activación
    Public bStart As Boolean = True
    'Falso mientras un manejador de eventos no debe volver a entrar
    Public bEnableEvents As Boolean = True

    Public Property DescripcionFormulario As String
    Public Property FechaCreacionFormulario As Date
    Public Property ProgramadorAutor As String

    Public Sub New()
        RibbonControl.Items.Add(FormNameBarStaticItem)
        Controls.Add(ClientPanel)
        Controls.Add(RibbonControl)
    End Sub

End Class
