' Stand-in for the DevExpress WinForms controls (no registry serves them): the grid is a DataGridView
' that shows the view's visible columns; a column with a lookup item is edited in place by a LookUpEdit.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace XtraGrid.Views.Base

    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Public Property Name As String

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace

Namespace XtraGrid.Views.Grid

    Public Class GridOptionsCustomization
        Public Property AllowGroup As Boolean = True
    End Class

    Public Class GridOptionsView
        Public Property ShowGroupPanel As Boolean = True
    End Class

    Public Class GridView
        Inherits BaseView

        Public ReadOnly Property Columns As New ItemCollection(Of GridColumn)
        Public Property GridControl As GridControl
        ''' <summary>
        ''' These options are stored only: this grid has no group panel and no row grouping, which
        ''' the DevExpress grid view offers by default.
        ''' </summary>
        Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization
        Public ReadOnly Property OptionsView As New GridOptionsView
    End Class

End Namespace

Namespace XtraGrid.Columns

    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property [ReadOnly] As Boolean
    End Class

    Public Class GridColumn
        Inherits Component

        Public Property Caption As String
        Public Property ColumnEdit As RepositoryItem
        Public Property FieldName As String
        Public Property Name As String
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public Property Visible As Boolean
        Public Property VisibleIndex As Integer = -1
    End Class

End Namespace

Namespace XtraGrid

    Public Class GridControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly xGrid As New DataGridView With {.Dock = DockStyle.Fill, .AutoGenerateColumns = False, .AllowUserToAddRows = False,
            .AllowUserToDeleteRows = False, .RowHeadersVisible = False, .EditMode = DataGridViewEditMode.EditOnEnter,
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
        Private ReadOnly xEditors As New Dictionary(Of RepositoryItemLookUpEdit, LookUpEdit)
        Private xDataSource As Object
        Private xEditRow As DataRow
        Private xEditField As String

        Public Property MainView As BaseView
        Public Property MenuManager As Object
        Public ReadOnly Property RepositoryItems As New ItemCollection(Of RepositoryItem)
        Public ReadOnly Property ViewCollection As New ItemCollection(Of BaseView)

        Public Sub New()
            Controls.Add(xGrid)
            AddHandler xGrid.CellBeginEdit, AddressOf EditCell
        End Sub

        ''' <summary>The table shown through the main view's visible columns.</summary>
        Public Property DataSource As Object
            Get
                Return xDataSource
            End Get
            Set(value As Object)
                xDataSource = value
                xGrid.Columns.Clear()
                ' Columns are read from the main view only when the data source is set, so columns
                ' added, shown or hidden later never reach this grid, unlike the DevExpress grid,
                ' which follows its view's column changes at any time.
                For Each xColumn As GridColumn In DirectCast(MainView, GridView).Columns.Where(Function(x) x.Visible).OrderBy(Function(x) x.VisibleIndex)
                    xGrid.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = xColumn.FieldName, .HeaderText = xColumn.Caption, .Tag = xColumn,
                                      .ReadOnly = Not xColumn.OptionsColumn.AllowEdit OrElse xColumn.OptionsColumn.ReadOnly})
                Next
                xGrid.DataSource = value
            End Set
        End Property

        ''' <summary>A cell of a column with a lookup item is edited by a LookUpEdit laid over it, which writes the chosen value to the row.</summary>
        Private Sub EditCell(sender As Object, e As DataGridViewCellCancelEventArgs)
            Dim xColumn As GridColumn = DirectCast(xGrid.Columns(e.ColumnIndex).Tag, GridColumn)
            ' Only lookup items get an in-place editor here; any other ColumnEdit leaves a plain
            ' text cell, whereas the DevExpress grid edits each cell with its column's repository
            ' item.
            Dim xItem As RepositoryItemLookUpEdit = TryCast(xColumn.ColumnEdit, RepositoryItemLookUpEdit)
            Dim xRow As DataRowView = TryCast(xGrid.Rows(e.RowIndex).DataBoundItem, DataRowView)
            If xItem Is Nothing OrElse xRow Is Nothing Then Return
            e.Cancel = True
            Dim xEditor As LookUpEdit = Nothing
            If Not xEditors.TryGetValue(xItem, xEditor) Then
                xEditor = New LookUpEdit(xItem)
                AddHandler xEditor.EditValueChanged, Sub(s, a) If xEditRow IsNot Nothing Then xEditRow(xEditField) = If(DirectCast(s, LookUpEdit).EditValue, DBNull.Value)
                AddHandler xEditor.Leave, Sub(s, a) DirectCast(s, Control).Visible = False
                xEditors.Add(xItem, xEditor)
                xGrid.Controls.Add(xEditor)
            End If
            xEditRow = Nothing
            xEditor.EditValue = If(IsDBNull(xRow(xColumn.FieldName)), Nothing, xRow(xColumn.FieldName))
            xEditRow = xRow.Row
            xEditField = xColumn.FieldName
            xEditor.Bounds = xGrid.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False)
            xEditor.Visible = True
            xEditor.Focus()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace
