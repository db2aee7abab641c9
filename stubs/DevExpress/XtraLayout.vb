' Stand-in for the DevExpress WinForms controls (no registry serves them): the layout control keeps
' the controls where the Designer put them, shows or hides them with their items, paints the items'
' captions, the groups' frames and the tabs of a tabbed group, and switches tabs on a click.
Imports DevExpress.Utils
Imports DevExpress.XtraLayout.Utils

Namespace XtraLayout.Utils

    ''' <summary>
    ''' Only two values exist here; the DevExpress enum also has values that show an item only at
    ''' runtime or only while customizing.
    ''' </summary>
    Public Enum LayoutVisibility
        Always
        Never
    End Enum

    Public Structure Padding
        Public Sub New(left As Integer, right As Integer, top As Integer, bottom As Integer)
            Me.Left = left
            Me.Right = right
            Me.Top = top
            Me.Bottom = bottom
        End Sub

        Public Left, Right, Top, Bottom As Integer
    End Structure

End Namespace

Namespace XtraLayout

    Public Enum SizeConstraintsType
        [Default]
        Custom
    End Enum

    Public Enum TextAlignModeItem
        UseParentOptions
        CustomSize
    End Enum

    Public MustInherit Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize

        Private xVisibility As LayoutVisibility
        Friend Parent As LayoutControlGroup

        Public Property Name As String
        Public Property Text As String
        ''' <summary>
        ''' Stored only, since this stub has no customization form, which the DevExpress layout
        ''' control lets the user open at runtime to rearrange items.
        ''' </summary>
        Public Property CustomizationFormText As String
        ''' <summary>
        ''' Location and Size, like the padding and the size constraints, are stored only: this stub
        ''' leaves each control where the Designer placed it, whereas the DevExpress layout control
        ''' positions and sizes controls from their items.
        ''' </summary>
        Public Property Location As Point
        Public Property Size As Size
        Public Property TextSize As Size
        Public Property TextVisible As Boolean = True
        Public Property AllowHotTrack As Boolean
        Public Property Padding As Padding

        Public Property Visibility As LayoutVisibility
            Get
                Return xVisibility
            End Get
            Set(value As LayoutVisibility)
                xVisibility = value
                UpdateOwner()
            End Set
        End Property

        ''' <summary>Lays out the layout control this item is in, once the control has placed it.</summary>
        Friend Sub UpdateOwner()
            Dim xRoot As BaseLayoutItem = Me
            Do While xRoot.Parent IsNot Nothing
                xRoot = xRoot.Parent
            Loop
            Dim xGroup As LayoutControlGroup = TryCast(xRoot, LayoutControlGroup)
            If xGroup IsNot Nothing AndAlso xGroup.Owner IsNot Nothing Then xGroup.Owner.UpdateLayout()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

    Public Class LayoutControlItem
        Inherits BaseLayoutItem

        Public Property Control As Control
        Public Property ControlAlignment As ContentAlignment
        Public ReadOnly Property AppearanceItemCaption As New AppearanceObject
        Public Property MaxSize As Size
        Public Property MinSize As Size
        Public Property SizeConstraintsType As SizeConstraintsType
        Public Property TextAlignMode As TextAlignModeItem
        Public Property TextToControlDistance As Integer = 5

        ''' <summary>Where the caption is painted: left of the control, TextSize wide.</summary>
        Friend Function CaptionBounds() As Rectangle
            ' Captions always go left of the control here; a DevExpress layout item can also put
            ' its caption above, right of or below the control.
            If Not TextVisible OrElse String.IsNullOrEmpty(Text) Then Return Rectangle.Empty
            Dim xWidth As Integer = Math.Max(TextSize.Width, TextRenderer.MeasureText(Text, If(AppearanceItemCaption.Font, Control.Font)).Width)
            Return New Rectangle(Control.Left - TextToControlDistance - xWidth, Control.Top, xWidth, Control.Height)
        End Function

    End Class

    Public Class EmptySpaceItem
        Inherits BaseLayoutItem
    End Class

    ''' <summary>
    ''' Nothing can be dragged here; the DevExpress splitter item lets the user resize the items
    ''' beside it.
    ''' </summary>
    Public Class SplitterItem
        Inherits BaseLayoutItem
    End Class

    Public Class LayoutControlGroup
        Inherits BaseLayoutItem

        Friend Owner As LayoutControl

        Public ReadOnly Property Items As New ItemCollection(Of BaseLayoutItem)
        Public Property EnableIndentsWithoutBorders As DefaultBoolean
        Public Property GroupBordersVisible As Boolean = True
        Public Property Spacing As Padding

        Friend Overridable Function Children() As IEnumerable(Of BaseLayoutItem)
            Return Items
        End Function

    End Class

    Public Class TabbedControlGroup
        Inherits LayoutControlGroup

        Private xSelected As LayoutControlGroup

        Public ReadOnly Property TabPages As New ItemCollection(Of LayoutControlGroup)

        Public Property SelectedTabPage As LayoutControlGroup
            Get
                Return If(xSelected, TabPages.FirstOrDefault())
            End Get
            Set(value As LayoutControlGroup)
                xSelected = value
                UpdateOwner()
            End Set
        End Property

        Friend Overrides Function Children() As IEnumerable(Of BaseLayoutItem)
            Return TabPages
        End Function

    End Class

    Public Class LayoutControl
        Inherits Control
        Implements ISupportInitialize

        Private xUpdating As Integer
        Private xRoot As LayoutControlGroup

        Public Sub New()
            DoubleBuffered = True
        End Sub

        Public Property Root As LayoutControlGroup
            Get
                Return xRoot
            End Get
            Set(value As LayoutControlGroup)
                xRoot = value
                value.Owner = Me
            End Set
        End Property

        Public Sub BeginUpdate()
            xUpdating += 1
        End Sub

        Public Sub EndUpdate()
            xUpdating -= 1
            UpdateLayout()
        End Sub

        ''' <summary>Shows each item's control only while the item, its groups and their tab pages are shown.</summary>
        Friend Sub UpdateLayout()
            If xUpdating > 0 OrElse xRoot Is Nothing Then Return
            Place(xRoot, True)
            Invalidate()
        End Sub

        Private Sub Place(group As LayoutControlGroup, shown As Boolean)
            Dim xTabbed As TabbedControlGroup = TryCast(group, TabbedControlGroup)
            For Each xItem As BaseLayoutItem In group.Children()
                xItem.Parent = group
                Dim xShown As Boolean = shown AndAlso xItem.Visibility <> LayoutVisibility.Never AndAlso (xTabbed Is Nothing OrElse xItem Is xTabbed.SelectedTabPage)
                If TypeOf xItem Is LayoutControlGroup Then Place(DirectCast(xItem, LayoutControlGroup), xShown)
                Dim xControl As Control = If(TypeOf xItem Is LayoutControlItem, DirectCast(xItem, LayoutControlItem).Control, Nothing)
                If xControl IsNot Nothing Then xControl.Visible = xShown
            Next
        End Sub

        ''' <summary>The area of an item's control and caption, or of everything in a group.</summary>
        Private Function ItemBounds(item As BaseLayoutItem) As Rectangle
            Dim xItem As LayoutControlItem = TryCast(item, LayoutControlItem)
            If xItem IsNot Nothing AndAlso xItem.Control IsNot Nothing Then
                Return If(xItem.CaptionBounds().IsEmpty, xItem.Control.Bounds, Rectangle.Union(xItem.Control.Bounds, xItem.CaptionBounds()))
            End If
            Dim xResult As Rectangle = Rectangle.Empty
            If TypeOf item Is LayoutControlGroup Then
                For Each xChild As Rectangle In DirectCast(item, LayoutControlGroup).Children().Select(AddressOf ItemBounds).Where(Function(x) Not x.IsEmpty)
                    xResult = If(xResult.IsEmpty, xChild, Rectangle.Union(xResult, xChild))
                Next
            End If
            Return xResult
        End Function

        Private Iterator Function TabBounds(tabbed As TabbedControlGroup) As IEnumerable(Of KeyValuePair(Of LayoutControlGroup, Rectangle))
            Dim xArea As Rectangle = ItemBounds(tabbed)
            Dim xLeft As Integer = xArea.Left
            For Each xPage As LayoutControlGroup In tabbed.TabPages
                Dim xWidth As Integer = TextRenderer.MeasureText(xPage.Text, Font).Width + 16
                Yield New KeyValuePair(Of LayoutControlGroup, Rectangle)(xPage, New Rectangle(xLeft, xArea.Top - 24, xWidth, 22))
                xLeft += xWidth
            Next
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If xRoot IsNot Nothing Then PaintGroup(e.Graphics, xRoot, True)
        End Sub

        Private Sub PaintGroup(graphics As Graphics, group As LayoutControlGroup, isRoot As Boolean)
            Dim xTabbed As TabbedControlGroup = TryCast(group, TabbedControlGroup)
            If xTabbed IsNot Nothing Then
                For Each xTab As KeyValuePair(Of LayoutControlGroup, Rectangle) In TabBounds(xTabbed)
                    If xTab.Key Is xTabbed.SelectedTabPage Then graphics.FillRectangle(SystemBrushes.ControlLightLight, xTab.Value)
                    graphics.DrawRectangle(SystemPens.ControlDark, xTab.Value)
                    TextRenderer.DrawText(graphics, xTab.Key.Text, Font, xTab.Value, ForeColor)
                Next
            ElseIf Not isRoot AndAlso group.GroupBordersVisible AndAlso Not TypeOf group.Parent Is TabbedControlGroup Then
                Dim xFrame As Rectangle = Rectangle.Inflate(ItemBounds(group), 4, 4)
                If group.TextVisible Then xFrame = Rectangle.FromLTRB(xFrame.Left, xFrame.Top - 18, xFrame.Right, xFrame.Bottom)
                graphics.DrawRectangle(SystemPens.ControlDark, xFrame)
                If group.TextVisible Then TextRenderer.DrawText(graphics, group.Text, New Font(Font, FontStyle.Bold), New Point(xFrame.Left + 4, xFrame.Top + 2), ForeColor)
            End If
            For Each xItem As BaseLayoutItem In group.Children().Where(Function(x) x.Visibility <> LayoutVisibility.Never AndAlso (xTabbed Is Nothing OrElse x Is xTabbed.SelectedTabPage))
                Dim xGroup As LayoutControlGroup = TryCast(xItem, LayoutControlGroup)
                Dim xControlItem As LayoutControlItem = TryCast(xItem, LayoutControlItem)
                If xGroup IsNot Nothing Then
                    PaintGroup(graphics, xGroup, False)
                ElseIf xControlItem IsNot Nothing AndAlso xControlItem.Control IsNot Nothing AndAlso Not xControlItem.CaptionBounds().IsEmpty Then
                    With xControlItem.AppearanceItemCaption
                        Dim xFlags As TextFormatFlags = TextFormatFlags.VerticalCenter Or If(.TextOptions.HAlignment = HorzAlignment.Far, TextFormatFlags.Right, TextFormatFlags.Left)
                        TextRenderer.DrawText(graphics, xItem.Text, If(.Options.UseFont, .Font, Font), xControlItem.CaptionBounds(), If(.Options.UseForeColor, .ForeColor, ForeColor), xFlags)
                    End With
                End If
            Next
        End Sub

        ''' <summary>A click on a tab selects its page.</summary>
        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            For Each xTabbed As TabbedControlGroup In Descendants(xRoot).OfType(Of TabbedControlGroup)()
                For Each xTab As KeyValuePair(Of LayoutControlGroup, Rectangle) In TabBounds(xTabbed).Where(Function(x) x.Value.Contains(e.Location))
                    xTabbed.SelectedTabPage = xTab.Key
                Next
            Next
        End Sub

        Private Iterator Function Descendants(group As LayoutControlGroup) As IEnumerable(Of BaseLayoutItem)
            If group Is Nothing Then Return
            For Each xItem As BaseLayoutItem In group.Children()
                Yield xItem
                If TypeOf xItem Is LayoutControlGroup Then
                    For Each xChild As BaseLayoutItem In Descendants(DirectCast(xItem, LayoutControlGroup))
                        Yield xChild
                    Next
                End If
            Next
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            BeginUpdate()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            EndUpdate()
        End Sub

    End Class

End Namespace
