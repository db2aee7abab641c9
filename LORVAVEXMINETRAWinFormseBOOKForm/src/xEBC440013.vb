Imports LORVAVEX.MINETRA.CoreFoundation.eBOOK.BusinessLayer.InternalBooks

''' <summary>
''' Búsqueda de filtros: lists the filters of the Template book (the variable ones only when
''' AllowVariableFilters); OK, or a double click, closes with the chosen filter in SelectedFilter.
''' </summary>
Public Class xEBC440013
    Inherits Form

    Private ReadOnly xGrid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False,
        .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
    ''' <summary>
    ''' RightToLeft flow places the first control added, Cancelar, at the right edge, with Aceptar
    ''' to its left.
    ''' </summary>
    Private ReadOnly xSelectionPanel As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 36, .FlowDirection = FlowDirection.RightToLeft}

    Public Property Template As Short
    Public Property AllowVariableFilters As Boolean
    Public Property ShowSelectionPanel As Boolean
    ''' <summary>
    ''' This stays Nothing unless Accept runs.
    ''' </summary>
    Public Property SelectedFilter As CLS_TemplateFilters

    Public Sub New()
        Text = "Búsqueda de filtros"
        ClientSize = New Size(420, 300)
        StartPosition = FormStartPosition.CenterParent
        ' Aceptar has no DialogResult of its own, so the form stays open until Accept finds a
        ' current row.
        Dim xOk As New Button With {.Text = "Aceptar"}
        Dim xCancel As New Button With {.Text = "Cancelar", .DialogResult = DialogResult.Cancel}
        xSelectionPanel.Controls.AddRange({xCancel, xOk})
        Controls.AddRange({xGrid, xSelectionPanel})
        ' Cancelar closes the form with Cancel and leaves SelectedFilter unset.
        CancelButton = xCancel
        AddHandler xOk.Click, AddressOf Accept
        AddHandler xGrid.CellDoubleClick, AddressOf Accept
    End Sub

    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        ' With the panel hidden, double-clicking a row is the way to choose a filter.
        xSelectionPanel.Visible = ShowSelectionPanel
        ' Template and AllowVariableFilters are read here, so they must be set before the form is
        ' shown.
        xGrid.DataSource = CLS_TemplateFilters.GetFilters(Template, AllowVariableFilters)
    End Sub

    Private Sub Accept(sender As Object, e As EventArgs)
        If xGrid.CurrentRow Is Nothing Then Exit Sub
        ' The filter is read again from the database by the FilterId cell of the current row,
        ' which fills in its description.
        SelectedFilter = New CLS_TemplateFilters(CInt(xGrid.CurrentRow.Cells("FilterId").Value))
        ' Setting DialogResult on a form shown modally closes it.
        DialogResult = DialogResult.OK
    End Sub

End Class
