Imports DevExpress.XtraLayout

Partial Class xEBD620010
    Inherits LORVAVEX.MINETRA.WinForms.eBOOK.Forms.eBookGeneralRibbonForm

    Friend WithEvents AptFieldNameGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EndDateIdSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents StartDateIdSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents StartDateIdLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EndDateIdLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents StartDateIntervalLayoutControlGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents StartDateBookLayoutControlGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EndDateIntervalLayoutControlGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EndDateBookLayoutControlGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ViewsWizardPage As DevExpress.XtraWizard.WizardPage
    Friend WithEvents LayoutControl6 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents SchedulerControl1 As DevExpress.XtraScheduler.SchedulerControl
    Friend WithEvents SchedulerDataStorage1 As DevExpress.XtraScheduler.SchedulerDataStorage
    Friend WithEvents PropertyGridControl1 As DevExpress.XtraVerticalGrid.PropertyGridControl
    Friend WithEvents LayoutControlGroup9 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents EndDateExcludeCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents StartDateExcludeCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents StartDateExcludeLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EndDateExcludeLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ButtonsWizardPage As DevExpress.XtraWizard.WizardPage
    Friend WithEvents LayoutControl7 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents bAgregarSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents bBorrareSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents bEditarSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlGroup10 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents CtrL_Processes1 As LORVAVEX.MINETRA.WinForms.eBOOK.Controls.CTRL_Processes
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EndDateSetTimeCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents StartDateSetTimeCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents EndDateTimeOfDayTimeEdit As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents StartDateTimeOfDayTimeEdit As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup11 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup12 As LayoutControlGroup
    Friend WithEvents StaBookNameLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents StaGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents StaGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents StaPropertyNameGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents StaDisplayNameGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents StaFieldNameGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents StaFieldNameRepositoryItemLookUpEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup13 As LayoutControlGroup
    Friend WithEvents LayoutControlItem17 As LayoutControlItem
    Friend WithEvents LayoutControlItem18 As LayoutControlItem
    Friend WithEvents EmptySpaceItem6 As EmptySpaceItem
    Friend WithEvents ResGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents ResGridView As DevExpress.XtraGrid.Views.Grid.GridView
End Class
