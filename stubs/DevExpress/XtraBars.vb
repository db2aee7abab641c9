' Stand-in for the DevExpress WinForms controls (no registry serves them): the ribbon is a plain
' tool strip that shows its items.
Imports DevExpress.Utils

Namespace XtraBars

    Public Enum BarItemLinkAlignment
        [Default]
        Left
        Right
    End Enum

    ''' <summary>
    ''' A bar item here is a tool strip label with Caption as its Text. In DevExpress a bar item is
    ''' a component, not a control.
    ''' </summary>
    Public Class BarItem
        Inherits ToolStripLabel

        Public Property Id As Integer
        Public Shadows Property Alignment As BarItemLinkAlignment
        Public Property EditWidth As Integer
        Public ReadOnly Property ImageOptions As New ImageOptions

        Public Property Caption As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property

    End Class

    Public Class BarStaticItem
        Inherits BarItem
    End Class

End Namespace

Namespace XtraBars.Ribbon

    Public Class RibbonQuickAccessToolbar
        Public Property ShowCustomizeItem As Boolean
    End Class

    ''' <summary>
    ''' Unlike the DevExpress ribbon, this one has no pages or groups.
    ''' </summary>
    Public Class RibbonControl
        Inherits ToolStrip
        Implements ISupportInitialize

        Public ReadOnly Property ApplicationButtonImageOptions As New ImageOptions
        Public ReadOnly Property ExpandCollapseItem As New BarItem
        Public ReadOnly Property SearchEditItem As New BarItem
        Public ReadOnly Property Toolbar As New RibbonQuickAccessToolbar

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

    Public Class FormIconOptions
        Private ReadOnly xForm As Form

        Friend Sub New(form As Form)
            xForm = form
        End Sub

        Public Property Icon As Icon
            Get
                Return xForm.Icon
            End Get
            Set(value As Icon)
                If value IsNot Nothing Then xForm.Icon = value
            End Set
        End Property

    End Class

    Public Class RibbonForm
        Inherits Form

        Public ReadOnly Property IconOptions As FormIconOptions

        Public Sub New()
            IconOptions = New FormIconOptions(Me)
        End Sub

    End Class

End Namespace
