' Stand-in for the DevExpress WinForms controls (no registry serves them). The scheduler is a
' renderer and is not rebuilt: this plain control keeps the settings the wizard configures, saves and
' restores them as XML, and paints a summary (active view, limit interval, resources).
Imports System.IO
Imports DevExpress.Utils

Namespace XtraScheduler

    ''' <summary>
    ''' Only four view types are defined here, and Views holds only these four. The DevExpress enum
    ''' also has Month, Timeline, Agenda and Gantt, among others.
    ''' </summary>
    Public Enum SchedulerViewType
        Day
        WorkWeek
        Week
        FullWeek
    End Enum

    Public Enum SchedulerGroupType
        None
        [Date]
        Resource
    End Enum

    Public Enum AllowDisplayAppointmentForm
        Auto
        Never
    End Enum

    Public Enum AllowDisplayAppointmentDependencyForm
        Auto
        Never
    End Enum

    Public Class TimeRuler
        Public Property ShowHours As Boolean = True
    End Class

    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class SchedulerView
        Public Property Enabled As Boolean = True
        <Browsable(False)>
        Public ReadOnly Property TimeRulers As New ItemCollection(Of TimeRuler)
    End Class

    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class SchedulerViewRepository
        Public ReadOnly Property DayView As New SchedulerView
        Public ReadOnly Property WorkWeekView As New SchedulerView
        Public ReadOnly Property WeekView As New SchedulerView
        Public ReadOnly Property FullWeekView As New SchedulerView

        Friend Function All() As Dictionary(Of String, SchedulerView)
            Return New Dictionary(Of String, SchedulerView) From {{"DayView", DayView}, {"WorkWeekView", WorkWeekView}, {"WeekView", WeekView}, {"FullWeekView", FullWeekView}}
        End Function
    End Class

    ''' <summary>
    ''' This class is empty in this stub, while the DevExpress class carries the scheduler's view
    ''' options.
    ''' </summary>
    Public Class SchedulerOptionsView
    End Class

    Public Class SchedulerOptionsBehavior
        Public Property ShowRemindersForm As Boolean = True
    End Class

    Public Class SchedulerOptionsCustomization
        Public Property AllowDisplayAppointmentForm As AllowDisplayAppointmentForm
        Public Property AllowDisplayAppointmentDependencyForm As AllowDisplayAppointmentDependencyForm
    End Class

    Public Class TimeInterval
        Public Property Start As Date
        Public Property [End] As Date
    End Class

    Public Class ResourceMappingInfo
        Public Property Id As String
        Public Property Caption As String
    End Class

    Public Class ResourceStorage
        Public ReadOnly Property Mappings As New ResourceMappingInfo
        Public Property DataSource As Object
    End Class

    Public Class AppointmentDependencyStorage
        Public Property AutoReload As Boolean = True
    End Class

    Public Class SchedulerDataStorage
        Inherits Component
        Implements ISupportInitialize

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property Resources As New ResourceStorage
        Public ReadOnly Property AppointmentDependencies As New AppointmentDependencyStorage

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

    Public Class AppointmentFlyoutData
        Public Property ShowLocation As Boolean = True
        Public Property ShowReminder As Boolean = True
    End Class

    Public Class AppointmentFlyoutShowingEventArgs
        Inherits EventArgs

        Public ReadOnly Property FlyoutData As New AppointmentFlyoutData
        ''' <summary>A control shown in place of the default flyout content.</summary>
        Public Property Control As Control
    End Class

    Public Class SchedulerControl
        Inherits Control
        Implements ISupportInitialize

        Private xUpdating As Integer
        Private xActiveViewType As SchedulerViewType
        Private xGroupType As SchedulerGroupType

        Public Event AppointmentFlyoutShowing As EventHandler(Of AppointmentFlyoutShowingEventArgs)

        Public Sub New()
            DoubleBuffered = True
            ResizeRedraw = True
            AddHandler DataBindings.CollectionChanged, AddressOf FollowBinding
        End Sub

        ''' <summary>A bound property follows its data source when the source's property is set through its
        ''' descriptor, as a property grid does (Mono's Binding does not listen for that itself).</summary>
        Private Sub FollowBinding(sender As Object, e As CollectionChangeEventArgs)
            Dim xBinding As Binding = TryCast(e.Element, Binding)
            If e.Action <> CollectionChangeAction.Add OrElse xBinding Is Nothing Then Exit Sub
            TypeDescriptor.GetProperties(xBinding.DataSource)(xBinding.BindingMemberInfo.BindingField).AddValueChanged(xBinding.DataSource, Sub() xBinding.ReadValue())
        End Sub

        Public Property DataStorage As SchedulerDataStorage
        Public Property MenuManager As Object
        Public Property Start As Date
        Public ReadOnly Property OptionsBehavior As New SchedulerOptionsBehavior
        Public ReadOnly Property OptionsCustomization As New SchedulerOptionsCustomization
        Public ReadOnly Property OptionsView As New SchedulerOptionsView
        Public ReadOnly Property Views As New SchedulerViewRepository
        Public ReadOnly Property LimitInterval As New TimeInterval

        Public Property ActiveViewType As SchedulerViewType
            Get
                Return xActiveViewType
            End Get
            Set(value As SchedulerViewType)
                xActiveViewType = value
                RefreshData()
            End Set
        End Property

        Public Property GroupType As SchedulerGroupType
            Get
                Return xGroupType
            End Get
            Set(value As SchedulerGroupType)
                xGroupType = value
                RefreshData()
            End Set
        End Property

        Public Sub BeginUpdate()
            xUpdating += 1
        End Sub

        Public Sub EndUpdate()
            xUpdating = Math.Max(0, xUpdating - 1)
            RefreshData()
        End Sub

        Public Sub CancelUpdate()
            xUpdating = Math.Max(0, xUpdating - 1)
        End Sub

        Public Sub RefreshData()
            If xUpdating = 0 Then Invalidate()
        End Sub

        ''' <summary>Writes the active view, the grouping and the views' settings as XML.</summary>
        Public Sub SaveLayoutToStream(stream As Stream)
            ' Only the active view, the grouping and each view's Enabled flag are written, as in
            ' <SchedulerLayout ActiveViewType="Week" GroupType="None"><DayView Enabled="true"
            ' />…</SchedulerLayout>. This is not the layout format DevExpress writes, and
            ' RestoreLayoutFromStream reads only this shape.
            Dim xLayout As New XElement("SchedulerLayout", New XAttribute("ActiveViewType", ActiveViewType), New XAttribute("GroupType", GroupType),
                                        Views.All().Select(Function(x) New XElement(x.Key, New XAttribute("Enabled", x.Value.Enabled))))
            xLayout.Save(stream)
        End Sub

        Public Sub RestoreLayoutFromStream(stream As Stream)
            Dim xLayout As XElement = XElement.Load(stream)
            ActiveViewType = [Enum].Parse(GetType(SchedulerViewType), xLayout.@ActiveViewType)
            GroupType = [Enum].Parse(GetType(SchedulerGroupType), xLayout.@GroupType)
            For Each xView As KeyValuePair(Of String, SchedulerView) In Views.All()
                Dim xElement As XElement = xLayout.Element(xView.Key)
                If xElement IsNot Nothing Then xView.Value.Enabled = CBool(xElement.@Enabled)
            Next
        End Sub

        ''' <summary>Hovering the control shows the flyout that the handlers of AppointmentFlyoutShowing give.</summary>
        Protected Overrides Sub OnMouseHover(e As EventArgs)
            ' The event is raised on every hover over the control, with no appointment involved.
            ' DevExpress raises it for the appointment under the pointer.
            MyBase.OnMouseHover(e)
            Dim xArgs As New AppointmentFlyoutShowingEventArgs
            RaiseEvent AppointmentFlyoutShowing(Me, xArgs)
            If xArgs.Control IsNot Nothing Then
                Dim xFlyout As New ToolStripDropDown
                xFlyout.Items.Add(New ToolStripControlHost(xArgs.Control))
                xFlyout.Show(Me, PointToClient(Cursor.Position))
            End If
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim xText As New Text.StringBuilder
            xText.AppendLine(String.Format("Vista: {0}   Agrupación: {1}", ActiveViewType, GroupType))
            xText.AppendLine(String.Format("Intervalo: {0:d} - {1:d}", LimitInterval.Start, LimitInterval.End))
            Dim xResources As DataTable = If(DataStorage Is Nothing, Nothing, TryCast(DataStorage.Resources.DataSource, DataTable))
            If xResources IsNot Nothing Then
                For Each xRow As DataRow In xResources.Rows
                    xText.AppendLine(String.Format("{0}: {1}", xRow(DataStorage.Resources.Mappings.Id), xRow(DataStorage.Resources.Mappings.Caption)))
                Next
            End If
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
            TextRenderer.DrawText(e.Graphics, xText.ToString(), Font, New Point(6, 6), ForeColor)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace
