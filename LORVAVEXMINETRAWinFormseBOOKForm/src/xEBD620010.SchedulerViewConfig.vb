' Nests inside the form a logic-free property bag that groups scheduler display settings: active
' view, grouping, view options and view repository.
Imports System.ComponentModel.Design
Imports System.Resources

Imports DevExpress.Utils
Imports DevExpress.XtraLayout

Imports DevExpress.XtraScheduler

Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns

Partial Public Class xEBD620010
    Inherits eBookGeneralRibbonForm

#Region "Support Types"
    Public Class SchedulerViewConfig
        Public Property ActiveViewType As DevExpress.XtraScheduler.SchedulerViewType
        ''' <summary>
        ''' With no access modifier, these properties are Public by Visual Basic default, matching
        ''' ActiveViewType.
        ''' </summary>
        Property GroupType As SchedulerGroupType
        Property OptionsView As SchedulerOptionsView
        Property Views As SchedulerViewRepository

    End Class

#End Region

End Class
