' Stand-in for the DevExpress WinForms controls (no registry serves them): the property grid is the
' WinForms PropertyGrid.
Namespace XtraVerticalGrid

    Public Class PropertyGridControl
        Inherits PropertyGrid
        Implements ISupportInitialize

        Public Property MenuManager As Object

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace
