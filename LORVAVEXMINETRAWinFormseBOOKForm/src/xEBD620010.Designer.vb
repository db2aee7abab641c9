Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports LORVAVEX.MINETRA.DATA
Imports DevExpress.XtraScheduler

Partial Class xEBD620010
    Inherits Forms.eBookGeneralRibbonForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xEBD620010))
        Dim timeRuler1 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Dim timeRuler2 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Dim timeRuler3 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Me.WizardControl1 = New DevExpress.XtraWizard.WizardControl()
        Me.WelcomeWizardPage1 = New DevExpress.XtraWizard.WelcomeWizardPage()
        Me.AptWizardPage = New DevExpress.XtraWizard.WizardPage()
        Me.AptLayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.AptFilterButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.LblGridControl = New DevExpress.XtraGrid.GridControl()
        Me.LblGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LblPropertyNameGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LblDisplayNameGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LblFieldNameGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LblFieldNameRepositoryItemLookUpEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.AptBookNameLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.AptGridControl = New DevExpress.XtraGrid.GridControl()
        Me.AptGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.AptPropertyNameGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AptDisplayNameGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AptFieldNameGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AptFieldNameRepositoryItemLookUpEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.StaBookNameLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.StaGridControl = New DevExpress.XtraGrid.GridControl()
        Me.StaGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.StaPropertyNameGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.StaDisplayNameGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.StaFieldNameGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.StaFieldNameRepositoryItemLookUpEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.LblBookNameLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup11 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AptFilterLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup13 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup12 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.CompletionWizardPage1 = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.ResWizardPage = New DevExpress.XtraWizard.WizardPage()
        Me.LayoutControl3 = New DevExpress.XtraLayout.LayoutControl()
        Me.ResStaGridControl = New DevExpress.XtraGrid.GridControl()
        Me.ResStaGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ResStaPropertyNameGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ResStaDisplaydNameGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ResStaFieldNameGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ResStaFieldNameRepositoryItemLookUpEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ResFilterButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.ResGridControl = New DevExpress.XtraGrid.GridControl()
        Me.ResGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ResPropertyNameGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ResDisplayNameGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ResFieldNameGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ResFieldNameRepositoryItemLookUpEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ResBookNameLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.ResStaBookNameLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ResFilterLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup8 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.GeneralWizardPage = New DevExpress.XtraWizard.WizardPage()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.EndDateSetTimeCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.StartDateSetTimeCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.EndDateTimeOfDayTimeEdit = New DevExpress.XtraEditors.TimeEdit()
        Me.StartDateTimeOfDayTimeEdit = New DevExpress.XtraEditors.TimeEdit()
        Me.EndDateExcludeCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.StartDateExcludeCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.EndDateIdSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.StartDateIdSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.OutOfIntervalCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.StartDateIntervalValueSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.StartDateIntervalTypeComboBoxEdit = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.StartDateFieldNameLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.StartDateBookNameLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.StartDateDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.StartDateTypeComboBoxEdit = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.DescriptionTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CodeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EndDateIntervalTypeComboBoxEdit = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.EndDateBookNameLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.EndDateDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.EndDateTypeComboBoxEdit = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.EndDateFieldNameLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.EndDateIntervalValueSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.StartDateTypeLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.StartDateIntervalLayoutControlGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.StartDateIntervalValueLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.StartDateLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.StartDateIntervalTypeLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.StartDateBookLayoutControlGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.StartDateIdLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.StartDateFieldNameLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.StartDateBookNameLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.StartDateExcludeLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.DescriptionLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.NameLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CodeLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EndDateTypeLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EndDateIntervalLayoutControlGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EndDateIntervalValueLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EndDateLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EndDateIntervalTypeLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EndDateBookLayoutControlGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EndDateIdLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EndDateFieldNameLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EndDateBookNameLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EndDateExcludeLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ViewsWizardPage = New DevExpress.XtraWizard.WizardPage()
        Me.LayoutControl6 = New DevExpress.XtraLayout.LayoutControl()
        Me.SchedulerControl1 = New DevExpress.XtraScheduler.SchedulerControl()
        Me.SchedulerDataStorage1 = New DevExpress.XtraScheduler.SchedulerDataStorage(Me.components)
        Me.PropertyGridControl1 = New DevExpress.XtraVerticalGrid.PropertyGridControl()
        Me.LayoutControlGroup9 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.ButtonsWizardPage = New DevExpress.XtraWizard.WizardPage()
        Me.LayoutControl7 = New DevExpress.XtraLayout.LayoutControl()
        Me.CtrL_Processes1 = New LORVAVEX.MINETRA.WinForms.eBOOK.Controls.CTRL_Processes()
        Me.bAgregarSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.bBorrareSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.bEditarSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup10 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FlyoutSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardControl1.SuspendLayout()
        Me.AptWizardPage.SuspendLayout()
        CType(Me.AptLayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AptLayoutControl.SuspendLayout()
        CType(Me.AptFilterButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LblGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LblGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LblFieldNameRepositoryItemLookUpEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AptBookNameLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AptGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AptGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AptFieldNameRepositoryItemLookUpEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StaBookNameLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StaGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StaGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StaFieldNameRepositoryItemLookUpEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LblBookNameLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AptFilterLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ResWizardPage.SuspendLayout()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl3.SuspendLayout()
        CType(Me.ResStaGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResStaGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResStaFieldNameRepositoryItemLookUpEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResFilterButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResFieldNameRepositoryItemLookUpEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResBookNameLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResStaBookNameLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResFilterLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GeneralWizardPage.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.EndDateSetTimeCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateSetTimeCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateTimeOfDayTimeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateTimeOfDayTimeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateExcludeCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateExcludeCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateIdSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateIdSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OutOfIntervalCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateIntervalValueSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateIntervalTypeComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateFieldNameLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateBookNameLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateTypeComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateIntervalTypeComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateBookNameLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateTypeComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateFieldNameLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateIntervalValueSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateTypeLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateIntervalLayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateIntervalValueLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateIntervalTypeLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateBookLayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateIdLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateFieldNameLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateBookNameLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateExcludeLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateTypeLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateIntervalLayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateIntervalValueLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateIntervalTypeLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateBookLayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateIdLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateFieldNameLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateBookNameLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateExcludeLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ViewsWizardPage.SuspendLayout()
        CType(Me.LayoutControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl6.SuspendLayout()
        CType(Me.SchedulerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchedulerDataStorage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PropertyGridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ButtonsWizardPage.SuspendLayout()
        CType(Me.LayoutControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl7.SuspendLayout()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'RibbonControl
        Me.RibbonControl.ApplicationButtonImageOptions.Image = CType(resources.GetObject("RibbonControl.ApplicationButtonImageOptions.Image"), System.Drawing.Image)
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.SearchEditItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.RibbonControl.SearchEditItem.EditWidth = 150
        Me.RibbonControl.SearchEditItem.Id = -5000
        Me.RibbonControl.SearchEditItem.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl.Size = New System.Drawing.Size(798, 58)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        'ClientPanel
        Me.ClientPanel.Controls.Add(Me.WizardControl1)
        Me.ClientPanel.Size = New System.Drawing.Size(798, 517)
        'GeneralSmallImageCollection
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "exit_24_hot.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "user_32.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "win_32_hot.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "Help.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(4, "1412975925_Revert.png")
        'WizardControl1
        Me.WizardControl1.Controls.Add(Me.WelcomeWizardPage1)
        Me.WizardControl1.Controls.Add(Me.AptWizardPage)
        Me.WizardControl1.Controls.Add(Me.CompletionWizardPage1)
        Me.WizardControl1.Controls.Add(Me.ResWizardPage)
        Me.WizardControl1.Controls.Add(Me.GeneralWizardPage)
        Me.WizardControl1.Controls.Add(Me.ViewsWizardPage)
        Me.WizardControl1.Controls.Add(Me.ButtonsWizardPage)
        Me.WizardControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardControl1.Name = "WizardControl1"
        Me.WizardControl1.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.WelcomeWizardPage1, Me.GeneralWizardPage, Me.AptWizardPage, Me.ResWizardPage, Me.ViewsWizardPage, Me.ButtonsWizardPage, Me.CompletionWizardPage1})
        Me.WizardControl1.Size = New System.Drawing.Size(798, 517)
        'WelcomeWizardPage1
        Me.WelcomeWizardPage1.Name = "WelcomeWizardPage1"
        Me.WelcomeWizardPage1.Size = New System.Drawing.Size(581, 385)
        'AptWizardPage
        Me.AptWizardPage.Controls.Add(Me.AptLayoutControl)
        Me.AptWizardPage.Name = "AptWizardPage"
        Me.AptWizardPage.Size = New System.Drawing.Size(766, 374)
        Me.AptWizardPage.Text = "Configuración de datos"
        'AptLayoutControl
        Me.AptLayoutControl.Controls.Add(Me.AptFilterButtonEdit)
        Me.AptLayoutControl.Controls.Add(Me.LblGridControl)
        Me.AptLayoutControl.Controls.Add(Me.AptBookNameLookUpEdit)
        Me.AptLayoutControl.Controls.Add(Me.AptGridControl)
        Me.AptLayoutControl.Controls.Add(Me.StaBookNameLookUpEdit)
        Me.AptLayoutControl.Controls.Add(Me.StaGridControl)
        Me.AptLayoutControl.Controls.Add(Me.LblBookNameLookUpEdit)
        Me.AptLayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AptLayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.AptLayoutControl.Name = "AptLayoutControl"
        Me.AptLayoutControl.Root = Me.LayoutControlGroup5
        Me.AptLayoutControl.Size = New System.Drawing.Size(766, 374)
        Me.AptLayoutControl.TabIndex = 2
        Me.AptLayoutControl.Text = "LayoutControl2"
        'AptFilterButtonEdit
        Me.AptFilterButtonEdit.Location = New System.Drawing.Point(289, 28)
        Me.AptFilterButtonEdit.MenuManager = Me.RibbonControl
        Me.AptFilterButtonEdit.Name = "AptFilterButtonEdit"
        Me.AptFilterButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.AptFilterButtonEdit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.AptFilterButtonEdit.Size = New System.Drawing.Size(162, 20)
        Me.AptFilterButtonEdit.StyleController = Me.AptLayoutControl
        Me.AptFilterButtonEdit.TabIndex = 5
        'LblGridControl
        Me.LblGridControl.Location = New System.Drawing.Point(5, 52)
        Me.LblGridControl.MainView = Me.LblGridView
        Me.LblGridControl.MenuManager = Me.RibbonControl
        Me.LblGridControl.Name = "LblGridControl"
        Me.LblGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.LblFieldNameRepositoryItemLookUpEdit})
        Me.LblGridControl.Size = New System.Drawing.Size(756, 317)
        Me.LblGridControl.TabIndex = 4
        Me.LblGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.LblGridView})
        'LblGridView
        Me.LblGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.LblPropertyNameGridColumn, Me.LblDisplayNameGridColumn, Me.LblFieldNameGridColumn})
        Me.LblGridView.GridControl = Me.LblGridControl
        Me.LblGridView.Name = "LblGridView"
        Me.LblGridView.OptionsCustomization.AllowGroup = False
        Me.LblGridView.OptionsView.ShowGroupPanel = False
        'LblPropertyNameGridColumn
        Me.LblPropertyNameGridColumn.Caption = "Propiedad"
        Me.LblPropertyNameGridColumn.FieldName = "PropertyName"
        Me.LblPropertyNameGridColumn.Name = "LblPropertyNameGridColumn"
        Me.LblPropertyNameGridColumn.OptionsColumn.AllowEdit = False
        Me.LblPropertyNameGridColumn.OptionsColumn.ReadOnly = True
        'LblDisplayNameGridColumn
        Me.LblDisplayNameGridColumn.Caption = "Campo requerido"
        Me.LblDisplayNameGridColumn.FieldName = "DisplayName"
        Me.LblDisplayNameGridColumn.Name = "LblDisplayNameGridColumn"
        Me.LblDisplayNameGridColumn.OptionsColumn.AllowEdit = False
        Me.LblDisplayNameGridColumn.OptionsColumn.ReadOnly = True
        Me.LblDisplayNameGridColumn.Visible = True
        Me.LblDisplayNameGridColumn.VisibleIndex = 0
        'LblFieldNameGridColumn
        Me.LblFieldNameGridColumn.Caption = "Campo relacionado"
        Me.LblFieldNameGridColumn.ColumnEdit = Me.LblFieldNameRepositoryItemLookUpEdit
        Me.LblFieldNameGridColumn.FieldName = "FieldName"
        Me.LblFieldNameGridColumn.Name = "LblFieldNameGridColumn"
        Me.LblFieldNameGridColumn.Visible = True
        Me.LblFieldNameGridColumn.VisibleIndex = 1
        'LblFieldNameRepositoryItemLookUpEdit
        Me.LblFieldNameRepositoryItemLookUpEdit.AutoHeight = False
        Me.LblFieldNameRepositoryItemLookUpEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.LblFieldNameRepositoryItemLookUpEdit.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("FieldName", "FieldName"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description")})
        Me.LblFieldNameRepositoryItemLookUpEdit.Name = "LblFieldNameRepositoryItemLookUpEdit"
        'AptBookNameLookUpEdit
        Me.AptBookNameLookUpEdit.Location = New System.Drawing.Point(39, 28)
        Me.AptBookNameLookUpEdit.MenuManager = Me.RibbonControl
        Me.AptBookNameLookUpEdit.Name = "AptBookNameLookUpEdit"
        Me.AptBookNameLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.AptBookNameLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("cve_bloq", "BookId"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("des_bloq", "BookName")})
        Me.AptBookNameLookUpEdit.Size = New System.Drawing.Size(212, 20)
        Me.AptBookNameLookUpEdit.StyleController = Me.AptLayoutControl
        Me.AptBookNameLookUpEdit.TabIndex = 1
        'AptGridControl
        Me.AptGridControl.Location = New System.Drawing.Point(5, 52)
        Me.AptGridControl.MainView = Me.AptGridView
        Me.AptGridControl.MenuManager = Me.RibbonControl
        Me.AptGridControl.Name = "AptGridControl"
        Me.AptGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.AptFieldNameRepositoryItemLookUpEdit})
        Me.AptGridControl.Size = New System.Drawing.Size(756, 317)
        Me.AptGridControl.TabIndex = 0
        Me.AptGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.AptGridView})
        'AptGridView
        Me.AptGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.AptPropertyNameGridColumn, Me.AptDisplayNameGridColumn, Me.AptFieldNameGridColumn})
        Me.AptGridView.GridControl = Me.AptGridControl
        Me.AptGridView.Name = "AptGridView"
        Me.AptGridView.OptionsCustomization.AllowGroup = False
        Me.AptGridView.OptionsView.ShowGroupPanel = False
        'AptPropertyNameGridColumn
        Me.AptPropertyNameGridColumn.Caption = "Propiedad"
        Me.AptPropertyNameGridColumn.FieldName = "PropertyName"
        Me.AptPropertyNameGridColumn.Name = "AptPropertyNameGridColumn"
        Me.AptPropertyNameGridColumn.OptionsColumn.AllowEdit = False
        Me.AptPropertyNameGridColumn.OptionsColumn.ReadOnly = True
        'AptDisplayNameGridColumn
        Me.AptDisplayNameGridColumn.Caption = "Campo requerido"
        Me.AptDisplayNameGridColumn.FieldName = "DisplayName"
        Me.AptDisplayNameGridColumn.Name = "AptDisplayNameGridColumn"
        Me.AptDisplayNameGridColumn.OptionsColumn.AllowEdit = False
        Me.AptDisplayNameGridColumn.OptionsColumn.ReadOnly = True
        Me.AptDisplayNameGridColumn.Visible = True
        Me.AptDisplayNameGridColumn.VisibleIndex = 0
        'AptFieldNameGridColumn
        Me.AptFieldNameGridColumn.Caption = "Campo relacionado"
        Me.AptFieldNameGridColumn.ColumnEdit = Me.AptFieldNameRepositoryItemLookUpEdit
        Me.AptFieldNameGridColumn.FieldName = "FieldName"
        Me.AptFieldNameGridColumn.Name = "AptFieldNameGridColumn"
        Me.AptFieldNameGridColumn.Visible = True
        Me.AptFieldNameGridColumn.VisibleIndex = 1
        'AptFieldNameRepositoryItemLookUpEdit
        Me.AptFieldNameRepositoryItemLookUpEdit.AutoHeight = False
        Me.AptFieldNameRepositoryItemLookUpEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.AptFieldNameRepositoryItemLookUpEdit.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("FieldName", "FieldName"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description")})
        Me.AptFieldNameRepositoryItemLookUpEdit.Name = "AptFieldNameRepositoryItemLookUpEdit"
        'StaBookNameLookUpEdit
        Me.StaBookNameLookUpEdit.Location = New System.Drawing.Point(39, 28)
        Me.StaBookNameLookUpEdit.Name = "StaBookNameLookUpEdit"
        Me.StaBookNameLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.StaBookNameLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("cve_bloq", "BookId"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("des_bloq", "BookName")})
        Me.StaBookNameLookUpEdit.Size = New System.Drawing.Size(212, 20)
        Me.StaBookNameLookUpEdit.StyleController = Me.AptLayoutControl
        Me.StaBookNameLookUpEdit.TabIndex = 1
        'StaGridControl
        Me.StaGridControl.Location = New System.Drawing.Point(5, 52)
        Me.StaGridControl.MainView = Me.StaGridView
        Me.StaGridControl.Name = "StaGridControl"
        Me.StaGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.StaFieldNameRepositoryItemLookUpEdit})
        Me.StaGridControl.Size = New System.Drawing.Size(756, 317)
        Me.StaGridControl.TabIndex = 0
        Me.StaGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.StaGridView})
        'StaGridView
        Me.StaGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.StaPropertyNameGridColumn, Me.StaDisplayNameGridColumn, Me.StaFieldNameGridColumn})
        Me.StaGridView.GridControl = Me.StaGridControl
        Me.StaGridView.Name = "StaGridView"
        Me.StaGridView.OptionsCustomization.AllowGroup = False
        Me.StaGridView.OptionsView.ShowGroupPanel = False
        'StaPropertyNameGridColumn
        Me.StaPropertyNameGridColumn.Caption = "Propiedad"
        Me.StaPropertyNameGridColumn.FieldName = "PropertyName"
        Me.StaPropertyNameGridColumn.Name = "StaPropertyNameGridColumn"
        Me.StaPropertyNameGridColumn.OptionsColumn.AllowEdit = False
        Me.StaPropertyNameGridColumn.OptionsColumn.ReadOnly = True
        'StaDisplayNameGridColumn
        Me.StaDisplayNameGridColumn.Caption = "Campo requerido"
        Me.StaDisplayNameGridColumn.FieldName = "DisplayName"
        Me.StaDisplayNameGridColumn.Name = "StaDisplayNameGridColumn"
        Me.StaDisplayNameGridColumn.OptionsColumn.AllowEdit = False
        Me.StaDisplayNameGridColumn.OptionsColumn.ReadOnly = True
        Me.StaDisplayNameGridColumn.Visible = True
        Me.StaDisplayNameGridColumn.VisibleIndex = 0
        'StaFieldNameGridColumn
        Me.StaFieldNameGridColumn.Caption = "Campo relacionado"
        Me.StaFieldNameGridColumn.ColumnEdit = Me.StaFieldNameRepositoryItemLookUpEdit
        Me.StaFieldNameGridColumn.FieldName = "FieldName"
        Me.StaFieldNameGridColumn.Name = "StaFieldNameGridColumn"
        Me.StaFieldNameGridColumn.Visible = True
        Me.StaFieldNameGridColumn.VisibleIndex = 1
        'StaFieldNameRepositoryItemLookUpEdit
        Me.StaFieldNameRepositoryItemLookUpEdit.AutoHeight = False
        Me.StaFieldNameRepositoryItemLookUpEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.StaFieldNameRepositoryItemLookUpEdit.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("FieldName", "FieldName"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description")})
        Me.StaFieldNameRepositoryItemLookUpEdit.Name = "StaFieldNameRepositoryItemLookUpEdit"
        'LblBookNameLookUpEdit
        Me.LblBookNameLookUpEdit.Location = New System.Drawing.Point(39, 28)
        Me.LblBookNameLookUpEdit.Name = "LblBookNameLookUpEdit"
        Me.LblBookNameLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.LblBookNameLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("cve_bloq", "BookId"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("des_bloq", "BookName")})
        Me.LblBookNameLookUpEdit.Size = New System.Drawing.Size(212, 20)
        Me.LblBookNameLookUpEdit.StyleController = Me.AptLayoutControl
        Me.LblBookNameLookUpEdit.TabIndex = 1
        'LayoutControlGroup5
        Me.LayoutControlGroup5.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup5.GroupBordersVisible = False
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlGroup5.Name = "Root"
        Me.LayoutControlGroup5.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(766, 374)
        Me.LayoutControlGroup5.TextVisible = False
        'TabbedControlGroup1
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup11
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(766, 374)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup11, Me.LayoutControlGroup13, Me.LayoutControlGroup12})
        'LayoutControlGroup11
        Me.LayoutControlGroup11.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10, Me.EmptySpaceItem1, Me.LayoutControlItem11, Me.AptFilterLayoutControlItem})
        Me.LayoutControlGroup11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup11.Name = "LayoutControlGroup11"
        Me.LayoutControlGroup11.Size = New System.Drawing.Size(760, 345)
        Me.LayoutControlGroup11.Text = "Actividades"
        'LayoutControlItem10
        Me.LayoutControlItem10.Control = Me.AptGridControl
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(760, 321)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        'EmptySpaceItem1
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(450, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(310, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        'LayoutControlItem11
        Me.LayoutControlItem11.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem11.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.LayoutControlItem11.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem11.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem11.Control = Me.AptBookNameLookUpEdit
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(250, 24)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(250, 24)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(250, 24)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.Text = "Book:"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(31, 13)
        'AptFilterLayoutControlItem
        Me.AptFilterLayoutControlItem.Control = Me.AptFilterButtonEdit
        Me.AptFilterLayoutControlItem.Location = New System.Drawing.Point(250, 0)
        Me.AptFilterLayoutControlItem.MaxSize = New System.Drawing.Size(200, 24)
        Me.AptFilterLayoutControlItem.MinSize = New System.Drawing.Size(200, 24)
        Me.AptFilterLayoutControlItem.Name = "AptFilterLayoutControlItem"
        Me.AptFilterLayoutControlItem.Size = New System.Drawing.Size(200, 24)
        Me.AptFilterLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.AptFilterLayoutControlItem.Text = "Filtro:"
        Me.AptFilterLayoutControlItem.TextSize = New System.Drawing.Size(31, 13)
        'LayoutControlGroup13
        Me.LayoutControlGroup13.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem17, Me.LayoutControlItem18, Me.EmptySpaceItem6})
        Me.LayoutControlGroup13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup13.Name = "LayoutControlGroup13"
        Me.LayoutControlGroup13.Size = New System.Drawing.Size(760, 345)
        Me.LayoutControlGroup13.Text = "Estatus"
        'LayoutControlItem17
        Me.LayoutControlItem17.Control = Me.StaBookNameLookUpEdit
        Me.LayoutControlItem17.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem17.CustomizationFormText = "Book:"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem17.MaxSize = New System.Drawing.Size(250, 24)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(250, 24)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(250, 24)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.Text = "Book:"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(31, 13)
        'LayoutControlItem18
        Me.LayoutControlItem18.Control = Me.StaGridControl
        Me.LayoutControlItem18.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem18.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(760, 321)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        'EmptySpaceItem6
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(250, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(510, 24)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        'LayoutControlGroup12
        Me.LayoutControlGroup12.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem14, Me.LayoutControlItem15, Me.EmptySpaceItem4})
        Me.LayoutControlGroup12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup12.Name = "LayoutControlGroup12"
        Me.LayoutControlGroup12.Size = New System.Drawing.Size(760, 345)
        Me.LayoutControlGroup12.Text = "Etiquetas"
        'LayoutControlItem14
        Me.LayoutControlItem14.Control = Me.LblBookNameLookUpEdit
        Me.LayoutControlItem14.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem14.CustomizationFormText = "Book:"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem14.MaxSize = New System.Drawing.Size(250, 24)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(250, 24)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(250, 24)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.Text = "Book:"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(31, 13)
        'LayoutControlItem15
        Me.LayoutControlItem15.Control = Me.LblGridControl
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(760, 321)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        'EmptySpaceItem4
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(250, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(510, 24)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        'CompletionWizardPage1
        Me.CompletionWizardPage1.Name = "CompletionWizardPage1"
        Me.CompletionWizardPage1.Size = New System.Drawing.Size(581, 385)
        'ResWizardPage
        Me.ResWizardPage.Controls.Add(Me.LayoutControl3)
        Me.ResWizardPage.Name = "ResWizardPage"
        Me.ResWizardPage.Size = New System.Drawing.Size(766, 374)
        Me.ResWizardPage.Text = "Configuración de recursos"
        'LayoutControl3
        Me.LayoutControl3.Controls.Add(Me.ResStaGridControl)
        Me.LayoutControl3.Controls.Add(Me.ResFilterButtonEdit)
        Me.LayoutControl3.Controls.Add(Me.ResGridControl)
        Me.LayoutControl3.Controls.Add(Me.ResBookNameLookUpEdit)
        Me.LayoutControl3.Controls.Add(Me.ResStaBookNameLookUpEdit)
        Me.LayoutControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl3.Name = "LayoutControl3"
        Me.LayoutControl3.Root = Me.LayoutControlGroup6
        Me.LayoutControl3.Size = New System.Drawing.Size(766, 374)
        Me.LayoutControl3.TabIndex = 1
        Me.LayoutControl3.Text = "LayoutControl3"
        'ResStaGridControl
        Me.ResStaGridControl.Location = New System.Drawing.Point(5, 52)
        Me.ResStaGridControl.MainView = Me.ResStaGridView
        Me.ResStaGridControl.MenuManager = Me.RibbonControl
        Me.ResStaGridControl.Name = "ResStaGridControl"
        Me.ResStaGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ResStaFieldNameRepositoryItemLookUpEdit})
        Me.ResStaGridControl.Size = New System.Drawing.Size(756, 317)
        Me.ResStaGridControl.TabIndex = 9
        Me.ResStaGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ResStaGridView})
        'ResStaGridView
        Me.ResStaGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ResStaPropertyNameGridColumn, Me.ResStaDisplaydNameGridColumn, Me.ResStaFieldNameGridColumn})
        Me.ResStaGridView.GridControl = Me.ResStaGridControl
        Me.ResStaGridView.Name = "ResStaGridView"
        Me.ResStaGridView.OptionsView.ShowGroupPanel = False
        'ResStaPropertyNameGridColumn
        Me.ResStaPropertyNameGridColumn.Caption = "Propiedad"
        Me.ResStaPropertyNameGridColumn.FieldName = "PropertyName"
        Me.ResStaPropertyNameGridColumn.Name = "ResStaPropertyNameGridColumn"
        Me.ResStaPropertyNameGridColumn.OptionsColumn.AllowEdit = False
        Me.ResStaPropertyNameGridColumn.OptionsColumn.ReadOnly = True
        'ResStaDisplaydNameGridColumn
        Me.ResStaDisplaydNameGridColumn.Caption = "Campo requerido"
        Me.ResStaDisplaydNameGridColumn.FieldName = "DisplayName"
        Me.ResStaDisplaydNameGridColumn.Name = "ResStaDisplaydNameGridColumn"
        Me.ResStaDisplaydNameGridColumn.OptionsColumn.AllowEdit = False
        Me.ResStaDisplaydNameGridColumn.OptionsColumn.ReadOnly = True
        Me.ResStaDisplaydNameGridColumn.Visible = True
        Me.ResStaDisplaydNameGridColumn.VisibleIndex = 0
        'ResStaFieldNameGridColumn
        Me.ResStaFieldNameGridColumn.Caption = "Campo relacionado"
        Me.ResStaFieldNameGridColumn.ColumnEdit = Me.ResStaFieldNameRepositoryItemLookUpEdit
        Me.ResStaFieldNameGridColumn.FieldName = "FieldName"
        Me.ResStaFieldNameGridColumn.Name = "ResStaFieldNameGridColumn"
        Me.ResStaFieldNameGridColumn.Visible = True
        Me.ResStaFieldNameGridColumn.VisibleIndex = 1
        'ResStaFieldNameRepositoryItemLookUpEdit
        Me.ResStaFieldNameRepositoryItemLookUpEdit.AutoHeight = False
        Me.ResStaFieldNameRepositoryItemLookUpEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.ResStaFieldNameRepositoryItemLookUpEdit.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("FieldName", "FieldName"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description")})
        Me.ResStaFieldNameRepositoryItemLookUpEdit.Name = "ResStaFieldNameRepositoryItemLookUpEdit"
        'ResFilterButtonEdit
        Me.ResFilterButtonEdit.Location = New System.Drawing.Point(286, 28)
        Me.ResFilterButtonEdit.MenuManager = Me.RibbonControl
        Me.ResFilterButtonEdit.Name = "ResFilterButtonEdit"
        Me.ResFilterButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.ResFilterButtonEdit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ResFilterButtonEdit.Size = New System.Drawing.Size(165, 20)
        Me.ResFilterButtonEdit.StyleController = Me.LayoutControl3
        Me.ResFilterButtonEdit.TabIndex = 8
        'ResGridControl
        Me.ResGridControl.Location = New System.Drawing.Point(5, 52)
        Me.ResGridControl.MainView = Me.ResGridView
        Me.ResGridControl.MenuManager = Me.RibbonControl
        Me.ResGridControl.Name = "ResGridControl"
        Me.ResGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ResFieldNameRepositoryItemLookUpEdit})
        Me.ResGridControl.Size = New System.Drawing.Size(756, 317)
        Me.ResGridControl.TabIndex = 7
        Me.ResGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ResGridView})
        'ResGridView
        Me.ResGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ResPropertyNameGridColumn, Me.ResDisplayNameGridColumn, Me.ResFieldNameGridColumn})
        Me.ResGridView.GridControl = Me.ResGridControl
        Me.ResGridView.Name = "ResGridView"
        Me.ResGridView.OptionsCustomization.AllowGroup = False
        Me.ResGridView.OptionsView.ShowGroupPanel = False
        'ResPropertyNameGridColumn
        Me.ResPropertyNameGridColumn.Caption = "Propiedad"
        Me.ResPropertyNameGridColumn.Name = "ResPropertyNameGridColumn"
        Me.ResPropertyNameGridColumn.OptionsColumn.AllowEdit = False
        Me.ResPropertyNameGridColumn.OptionsColumn.ReadOnly = True
        'ResDisplayNameGridColumn
        Me.ResDisplayNameGridColumn.Caption = "Campo requerido"
        Me.ResDisplayNameGridColumn.FieldName = "DisplayName"
        Me.ResDisplayNameGridColumn.Name = "ResDisplayNameGridColumn"
        Me.ResDisplayNameGridColumn.OptionsColumn.AllowEdit = False
        Me.ResDisplayNameGridColumn.OptionsColumn.ReadOnly = True
        Me.ResDisplayNameGridColumn.Visible = True
        Me.ResDisplayNameGridColumn.VisibleIndex = 0
        'ResFieldNameGridColumn
        Me.ResFieldNameGridColumn.Caption = "Campo relacionado"
        Me.ResFieldNameGridColumn.ColumnEdit = Me.ResFieldNameRepositoryItemLookUpEdit
        Me.ResFieldNameGridColumn.FieldName = "FieldName"
        Me.ResFieldNameGridColumn.Name = "ResFieldNameGridColumn"
        Me.ResFieldNameGridColumn.Visible = True
        Me.ResFieldNameGridColumn.VisibleIndex = 1
        'ResFieldNameRepositoryItemLookUpEdit
        Me.ResFieldNameRepositoryItemLookUpEdit.AutoHeight = False
        Me.ResFieldNameRepositoryItemLookUpEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.ResFieldNameRepositoryItemLookUpEdit.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("FieldName", "FieldName"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description")})
        Me.ResFieldNameRepositoryItemLookUpEdit.Name = "ResFieldNameRepositoryItemLookUpEdit"
        'ResBookNameLookUpEdit
        Me.ResBookNameLookUpEdit.Location = New System.Drawing.Point(36, 28)
        Me.ResBookNameLookUpEdit.Name = "ResBookNameLookUpEdit"
        Me.ResBookNameLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.ResBookNameLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("cve_bloq", "BookId"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("des_bloq", "BookName")})
        Me.ResBookNameLookUpEdit.Size = New System.Drawing.Size(215, 20)
        Me.ResBookNameLookUpEdit.StyleController = Me.LayoutControl3
        Me.ResBookNameLookUpEdit.TabIndex = 4
        'ResStaBookNameLookUpEdit
        Me.ResStaBookNameLookUpEdit.Location = New System.Drawing.Point(36, 28)
        Me.ResStaBookNameLookUpEdit.Name = "ResStaBookNameLookUpEdit"
        Me.ResStaBookNameLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.ResStaBookNameLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("cve_bloq", "BookId"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("des_bloq", "BookName")})
        Me.ResStaBookNameLookUpEdit.Size = New System.Drawing.Size(215, 20)
        Me.ResStaBookNameLookUpEdit.StyleController = Me.LayoutControl3
        Me.ResStaBookNameLookUpEdit.TabIndex = 4
        'LayoutControlGroup6
        Me.LayoutControlGroup6.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup6.GroupBordersVisible = False
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup2})
        Me.LayoutControlGroup6.Name = "Root"
        Me.LayoutControlGroup6.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(766, 374)
        Me.LayoutControlGroup6.TextVisible = False
        'TabbedControlGroup2
        Me.TabbedControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.TabbedControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.TabbedControlGroup2.SelectedTabPage = Me.LayoutControlGroup7
        Me.TabbedControlGroup2.Size = New System.Drawing.Size(766, 374)
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup7, Me.LayoutControlGroup8})
        'LayoutControlGroup7
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12, Me.ResFilterLayoutControlItem, Me.EmptySpaceItem3, Me.LayoutControlItem13})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(760, 345)
        Me.LayoutControlGroup7.Text = "Recursos"
        'LayoutControlItem12
        Me.LayoutControlItem12.Control = Me.ResBookNameLookUpEdit
        Me.LayoutControlItem12.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem12.CustomizationFormText = "Book:"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(250, 24)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(250, 24)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(250, 24)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Text = "Book:"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(28, 13)
        'ResFilterLayoutControlItem
        Me.ResFilterLayoutControlItem.Control = Me.ResFilterButtonEdit
        Me.ResFilterLayoutControlItem.Location = New System.Drawing.Point(250, 0)
        Me.ResFilterLayoutControlItem.MaxSize = New System.Drawing.Size(200, 24)
        Me.ResFilterLayoutControlItem.MinSize = New System.Drawing.Size(200, 24)
        Me.ResFilterLayoutControlItem.Name = "ResFilterLayoutControlItem"
        Me.ResFilterLayoutControlItem.Size = New System.Drawing.Size(200, 24)
        Me.ResFilterLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.ResFilterLayoutControlItem.Text = "Filtro:"
        Me.ResFilterLayoutControlItem.TextSize = New System.Drawing.Size(28, 13)
        'EmptySpaceItem3
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(450, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(310, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        'LayoutControlItem13
        Me.LayoutControlItem13.Control = Me.ResGridControl
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(760, 321)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        'LayoutControlGroup8
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem21, Me.LayoutControlItem20, Me.EmptySpaceItem2})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(760, 345)
        Me.LayoutControlGroup8.Text = "Estatus"
        'LayoutControlItem21
        Me.LayoutControlItem21.Control = Me.ResStaGridControl
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(760, 321)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        'LayoutControlItem20
        Me.LayoutControlItem20.Control = Me.ResStaBookNameLookUpEdit
        Me.LayoutControlItem20.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem20.CustomizationFormText = "Book:"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem20.MaxSize = New System.Drawing.Size(250, 24)
        Me.LayoutControlItem20.MinSize = New System.Drawing.Size(250, 24)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(250, 24)
        Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem20.Text = "Book:"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(28, 13)
        'EmptySpaceItem2
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(250, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(510, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        'GeneralWizardPage
        Me.GeneralWizardPage.Controls.Add(Me.LayoutControl1)
        Me.GeneralWizardPage.Name = "GeneralWizardPage"
        Me.GeneralWizardPage.Size = New System.Drawing.Size(766, 374)
        Me.GeneralWizardPage.Text = "Configuración general"
        'LayoutControl1
        Me.LayoutControl1.Controls.Add(Me.EndDateSetTimeCheckEdit)
        Me.LayoutControl1.Controls.Add(Me.StartDateSetTimeCheckEdit)
        Me.LayoutControl1.Controls.Add(Me.EndDateTimeOfDayTimeEdit)
        Me.LayoutControl1.Controls.Add(Me.StartDateTimeOfDayTimeEdit)
        Me.LayoutControl1.Controls.Add(Me.EndDateExcludeCheckEdit)
        Me.LayoutControl1.Controls.Add(Me.StartDateExcludeCheckEdit)
        Me.LayoutControl1.Controls.Add(Me.EndDateIdSpinEdit)
        Me.LayoutControl1.Controls.Add(Me.StartDateIdSpinEdit)
        Me.LayoutControl1.Controls.Add(Me.OutOfIntervalCheckEdit)
        Me.LayoutControl1.Controls.Add(Me.StartDateIntervalValueSpinEdit)
        Me.LayoutControl1.Controls.Add(Me.StartDateIntervalTypeComboBoxEdit)
        Me.LayoutControl1.Controls.Add(Me.StartDateFieldNameLookUpEdit)
        Me.LayoutControl1.Controls.Add(Me.StartDateBookNameLookUpEdit)
        Me.LayoutControl1.Controls.Add(Me.StartDateDateEdit)
        Me.LayoutControl1.Controls.Add(Me.StartDateTypeComboBoxEdit)
        Me.LayoutControl1.Controls.Add(Me.DescriptionTextEdit)
        Me.LayoutControl1.Controls.Add(Me.NameTextEdit)
        Me.LayoutControl1.Controls.Add(Me.CodeTextEdit)
        Me.LayoutControl1.Controls.Add(Me.EndDateIntervalTypeComboBoxEdit)
        Me.LayoutControl1.Controls.Add(Me.EndDateBookNameLookUpEdit)
        Me.LayoutControl1.Controls.Add(Me.EndDateDateEdit)
        Me.LayoutControl1.Controls.Add(Me.EndDateTypeComboBoxEdit)
        Me.LayoutControl1.Controls.Add(Me.EndDateFieldNameLookUpEdit)
        Me.LayoutControl1.Controls.Add(Me.EndDateIntervalValueSpinEdit)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(766, 374)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        'EndDateSetTimeCheckEdit
        Me.EndDateSetTimeCheckEdit.Location = New System.Drawing.Point(385, 340)
        Me.EndDateSetTimeCheckEdit.MenuManager = Me.RibbonControl
        Me.EndDateSetTimeCheckEdit.Name = "EndDateSetTimeCheckEdit"
        Me.EndDateSetTimeCheckEdit.Properties.Caption = "Fijar  hora final"
        Me.EndDateSetTimeCheckEdit.Size = New System.Drawing.Size(106, 20)
        Me.EndDateSetTimeCheckEdit.StyleController = Me.LayoutControl1
        Me.EndDateSetTimeCheckEdit.TabIndex = 21
        'StartDateSetTimeCheckEdit
        Me.StartDateSetTimeCheckEdit.Location = New System.Drawing.Point(385, 316)
        Me.StartDateSetTimeCheckEdit.MenuManager = Me.RibbonControl
        Me.StartDateSetTimeCheckEdit.Name = "StartDateSetTimeCheckEdit"
        Me.StartDateSetTimeCheckEdit.Properties.Caption = "Fijar hora inicial"
        Me.StartDateSetTimeCheckEdit.Size = New System.Drawing.Size(106, 20)
        Me.StartDateSetTimeCheckEdit.StyleController = Me.LayoutControl1
        Me.StartDateSetTimeCheckEdit.TabIndex = 20
        'EndDateTimeOfDayTimeEdit
        Me.EndDateTimeOfDayTimeEdit.EditValue = New Date(2021, 1, 25, 0, 0, 0, 0)
        Me.EndDateTimeOfDayTimeEdit.Enabled = False
        Me.EndDateTimeOfDayTimeEdit.Location = New System.Drawing.Point(495, 340)
        Me.EndDateTimeOfDayTimeEdit.MenuManager = Me.RibbonControl
        Me.EndDateTimeOfDayTimeEdit.Name = "EndDateTimeOfDayTimeEdit"
        Me.EndDateTimeOfDayTimeEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.EndDateTimeOfDayTimeEdit.Size = New System.Drawing.Size(262, 20)
        Me.EndDateTimeOfDayTimeEdit.StyleController = Me.LayoutControl1
        Me.EndDateTimeOfDayTimeEdit.TabIndex = 19
        'StartDateTimeOfDayTimeEdit
        Me.StartDateTimeOfDayTimeEdit.EditValue = New Date(2021, 1, 25, 0, 0, 0, 0)
        Me.StartDateTimeOfDayTimeEdit.Enabled = False
        Me.StartDateTimeOfDayTimeEdit.Location = New System.Drawing.Point(495, 316)
        Me.StartDateTimeOfDayTimeEdit.MenuManager = Me.RibbonControl
        Me.StartDateTimeOfDayTimeEdit.Name = "StartDateTimeOfDayTimeEdit"
        Me.StartDateTimeOfDayTimeEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.StartDateTimeOfDayTimeEdit.Size = New System.Drawing.Size(262, 20)
        Me.StartDateTimeOfDayTimeEdit.StyleController = Me.LayoutControl1
        Me.StartDateTimeOfDayTimeEdit.TabIndex = 18
        'EndDateExcludeCheckEdit
        Me.EndDateExcludeCheckEdit.Location = New System.Drawing.Point(703, 135)
        Me.EndDateExcludeCheckEdit.MenuManager = Me.RibbonControl
        Me.EndDateExcludeCheckEdit.Name = "EndDateExcludeCheckEdit"
        Me.EndDateExcludeCheckEdit.Properties.Caption = "Excluir"
        Me.EndDateExcludeCheckEdit.Size = New System.Drawing.Size(54, 20)
        Me.EndDateExcludeCheckEdit.StyleController = Me.LayoutControl1
        Me.EndDateExcludeCheckEdit.TabIndex = 17
        'StartDateExcludeCheckEdit
        Me.StartDateExcludeCheckEdit.Location = New System.Drawing.Point(321, 135)
        Me.StartDateExcludeCheckEdit.MenuManager = Me.RibbonControl
        Me.StartDateExcludeCheckEdit.Name = "StartDateExcludeCheckEdit"
        Me.StartDateExcludeCheckEdit.Properties.Caption = "Excluir"
        Me.StartDateExcludeCheckEdit.Size = New System.Drawing.Size(54, 20)
        Me.StartDateExcludeCheckEdit.StyleController = Me.LayoutControl1
        Me.StartDateExcludeCheckEdit.TabIndex = 16
        'EndDateIdSpinEdit
        Me.EndDateIdSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.EndDateIdSpinEdit.Location = New System.Drawing.Point(467, 208)
        Me.EndDateIdSpinEdit.MenuManager = Me.RibbonControl
        Me.EndDateIdSpinEdit.Name = "EndDateIdSpinEdit"
        Me.EndDateIdSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.EndDateIdSpinEdit.Properties.IsFloatValue = False
        Me.EndDateIdSpinEdit.Properties.Mask.EditMask = "N00"
        Me.EndDateIdSpinEdit.Properties.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.EndDateIdSpinEdit.Size = New System.Drawing.Size(289, 20)
        Me.EndDateIdSpinEdit.StyleController = Me.LayoutControl1
        Me.EndDateIdSpinEdit.TabIndex = 15
        'StartDateIdSpinEdit
        Me.StartDateIdSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.StartDateIdSpinEdit.Location = New System.Drawing.Point(85, 208)
        Me.StartDateIdSpinEdit.MenuManager = Me.RibbonControl
        Me.StartDateIdSpinEdit.Name = "StartDateIdSpinEdit"
        Me.StartDateIdSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.StartDateIdSpinEdit.Properties.IsFloatValue = False
        Me.StartDateIdSpinEdit.Properties.Mask.EditMask = "N00"
        Me.StartDateIdSpinEdit.Properties.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.StartDateIdSpinEdit.Size = New System.Drawing.Size(289, 20)
        Me.StartDateIdSpinEdit.StyleController = Me.LayoutControl1
        Me.StartDateIdSpinEdit.TabIndex = 14
        'OutOfIntervalCheckEdit
        Me.OutOfIntervalCheckEdit.Location = New System.Drawing.Point(9, 316)
        Me.OutOfIntervalCheckEdit.MenuManager = Me.RibbonControl
        Me.OutOfIntervalCheckEdit.Name = "OutOfIntervalCheckEdit"
        Me.OutOfIntervalCheckEdit.Properties.Caption = "Cargar regístros fuera de rango"
        Me.OutOfIntervalCheckEdit.Size = New System.Drawing.Size(372, 20)
        Me.OutOfIntervalCheckEdit.StyleController = Me.LayoutControl1
        Me.OutOfIntervalCheckEdit.TabIndex = 13
        'StartDateIntervalValueSpinEdit
        Me.StartDateIntervalValueSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.StartDateIntervalValueSpinEdit.Location = New System.Drawing.Point(85, 258)
        Me.StartDateIntervalValueSpinEdit.MenuManager = Me.RibbonControl
        Me.StartDateIntervalValueSpinEdit.Name = "StartDateIntervalValueSpinEdit"
        Me.StartDateIntervalValueSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.StartDateIntervalValueSpinEdit.Properties.IsFloatValue = False
        Me.StartDateIntervalValueSpinEdit.Properties.Mask.EditMask = "N00"
        Me.StartDateIntervalValueSpinEdit.Size = New System.Drawing.Size(289, 20)
        Me.StartDateIntervalValueSpinEdit.StyleController = Me.LayoutControl1
        Me.StartDateIntervalValueSpinEdit.TabIndex = 12
        'StartDateIntervalTypeComboBoxEdit
        Me.StartDateIntervalTypeComboBoxEdit.Location = New System.Drawing.Point(85, 234)
        Me.StartDateIntervalTypeComboBoxEdit.MenuManager = Me.RibbonControl
        Me.StartDateIntervalTypeComboBoxEdit.Name = "StartDateIntervalTypeComboBoxEdit"
        Me.StartDateIntervalTypeComboBoxEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.StartDateIntervalTypeComboBoxEdit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.StartDateIntervalTypeComboBoxEdit.Size = New System.Drawing.Size(104, 20)
        Me.StartDateIntervalTypeComboBoxEdit.StyleController = Me.LayoutControl1
        Me.StartDateIntervalTypeComboBoxEdit.TabIndex = 11
        'StartDateFieldNameLookUpEdit
        Me.StartDateFieldNameLookUpEdit.Location = New System.Drawing.Point(85, 184)
        Me.StartDateFieldNameLookUpEdit.MenuManager = Me.RibbonControl
        Me.StartDateFieldNameLookUpEdit.Name = "StartDateFieldNameLookUpEdit"
        Me.StartDateFieldNameLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.StartDateFieldNameLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("FieldName", "FieldName"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description")})
        Me.StartDateFieldNameLookUpEdit.Size = New System.Drawing.Size(289, 20)
        Me.StartDateFieldNameLookUpEdit.StyleController = Me.LayoutControl1
        Me.StartDateFieldNameLookUpEdit.TabIndex = 10
        'StartDateBookNameLookUpEdit
        Me.StartDateBookNameLookUpEdit.Location = New System.Drawing.Point(85, 160)
        Me.StartDateBookNameLookUpEdit.MenuManager = Me.RibbonControl
        Me.StartDateBookNameLookUpEdit.Name = "StartDateBookNameLookUpEdit"
        Me.StartDateBookNameLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.StartDateBookNameLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("cve_bloq", "BookId"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("des_bloq", "BookName")})
        Me.StartDateBookNameLookUpEdit.Size = New System.Drawing.Size(289, 20)
        Me.StartDateBookNameLookUpEdit.StyleController = Me.LayoutControl1
        Me.StartDateBookNameLookUpEdit.TabIndex = 9
        'StartDateDateEdit
        Me.StartDateDateEdit.EditValue = Nothing
        Me.StartDateDateEdit.Location = New System.Drawing.Point(268, 234)
        Me.StartDateDateEdit.MenuManager = Me.RibbonControl
        Me.StartDateDateEdit.Name = "StartDateDateEdit"
        Me.StartDateDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.StartDateDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.StartDateDateEdit.Properties.MinValue = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.StartDateDateEdit.Size = New System.Drawing.Size(106, 20)
        Me.StartDateDateEdit.StyleController = Me.LayoutControl1
        Me.StartDateDateEdit.TabIndex = 8
        'StartDateTypeComboBoxEdit
        Me.StartDateTypeComboBoxEdit.Location = New System.Drawing.Point(84, 135)
        Me.StartDateTypeComboBoxEdit.MenuManager = Me.RibbonControl
        Me.StartDateTypeComboBoxEdit.Name = "StartDateTypeComboBoxEdit"
        Me.StartDateTypeComboBoxEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.StartDateTypeComboBoxEdit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.StartDateTypeComboBoxEdit.Size = New System.Drawing.Size(233, 20)
        Me.StartDateTypeComboBoxEdit.StyleController = Me.LayoutControl1
        Me.StartDateTypeComboBoxEdit.TabIndex = 7
        'DescriptionTextEdit
        Me.DescriptionTextEdit.Location = New System.Drawing.Point(74, 78)
        Me.DescriptionTextEdit.MenuManager = Me.RibbonControl
        Me.DescriptionTextEdit.Name = "DescriptionTextEdit"
        Me.DescriptionTextEdit.Properties.MaxLength = 500
        Me.DescriptionTextEdit.Size = New System.Drawing.Size(683, 20)
        Me.DescriptionTextEdit.StyleController = Me.LayoutControl1
        Me.DescriptionTextEdit.TabIndex = 6
        'NameTextEdit
        Me.NameTextEdit.Location = New System.Drawing.Point(74, 54)
        Me.NameTextEdit.MenuManager = Me.RibbonControl
        Me.NameTextEdit.Name = "NameTextEdit"
        Me.NameTextEdit.Properties.MaxLength = 50
        Me.NameTextEdit.Size = New System.Drawing.Size(683, 20)
        Me.NameTextEdit.StyleController = Me.LayoutControl1
        Me.NameTextEdit.TabIndex = 5
        'CodeTextEdit
        Me.CodeTextEdit.Location = New System.Drawing.Point(74, 30)
        Me.CodeTextEdit.MenuManager = Me.RibbonControl
        Me.CodeTextEdit.Name = "CodeTextEdit"
        Me.CodeTextEdit.Properties.Mask.EditMask = "[a-zA-Z0-9_]+"
        Me.CodeTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.CodeTextEdit.Properties.MaxLength = 50
        Me.CodeTextEdit.Size = New System.Drawing.Size(683, 20)
        Me.CodeTextEdit.StyleController = Me.LayoutControl1
        Me.CodeTextEdit.TabIndex = 4
        'EndDateIntervalTypeComboBoxEdit
        Me.EndDateIntervalTypeComboBoxEdit.Location = New System.Drawing.Point(467, 234)
        Me.EndDateIntervalTypeComboBoxEdit.Name = "EndDateIntervalTypeComboBoxEdit"
        Me.EndDateIntervalTypeComboBoxEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.EndDateIntervalTypeComboBoxEdit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.EndDateIntervalTypeComboBoxEdit.Size = New System.Drawing.Size(105, 20)
        Me.EndDateIntervalTypeComboBoxEdit.StyleController = Me.LayoutControl1
        Me.EndDateIntervalTypeComboBoxEdit.TabIndex = 11
        'EndDateBookNameLookUpEdit
        Me.EndDateBookNameLookUpEdit.Location = New System.Drawing.Point(467, 160)
        Me.EndDateBookNameLookUpEdit.Name = "EndDateBookNameLookUpEdit"
        Me.EndDateBookNameLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.EndDateBookNameLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("cve_bloq", "BookId"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("des_bloq", "BookName")})
        Me.EndDateBookNameLookUpEdit.Size = New System.Drawing.Size(289, 20)
        Me.EndDateBookNameLookUpEdit.StyleController = Me.LayoutControl1
        Me.EndDateBookNameLookUpEdit.TabIndex = 9
        'EndDateDateEdit
        Me.EndDateDateEdit.EditValue = Nothing
        Me.EndDateDateEdit.Location = New System.Drawing.Point(651, 234)
        Me.EndDateDateEdit.Name = "EndDateDateEdit"
        Me.EndDateDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.EndDateDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.EndDateDateEdit.Properties.MinValue = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.EndDateDateEdit.Size = New System.Drawing.Size(105, 20)
        Me.EndDateDateEdit.StyleController = Me.LayoutControl1
        Me.EndDateDateEdit.TabIndex = 8
        'EndDateTypeComboBoxEdit
        Me.EndDateTypeComboBoxEdit.Location = New System.Drawing.Point(466, 135)
        Me.EndDateTypeComboBoxEdit.Name = "EndDateTypeComboBoxEdit"
        Me.EndDateTypeComboBoxEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.EndDateTypeComboBoxEdit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.EndDateTypeComboBoxEdit.Size = New System.Drawing.Size(233, 20)
        Me.EndDateTypeComboBoxEdit.StyleController = Me.LayoutControl1
        Me.EndDateTypeComboBoxEdit.TabIndex = 7
        'EndDateFieldNameLookUpEdit
        Me.EndDateFieldNameLookUpEdit.Location = New System.Drawing.Point(467, 184)
        Me.EndDateFieldNameLookUpEdit.Name = "EndDateFieldNameLookUpEdit"
        Me.EndDateFieldNameLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.EndDateFieldNameLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("FieldName", "FieldName"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description")})
        Me.EndDateFieldNameLookUpEdit.Size = New System.Drawing.Size(289, 20)
        Me.EndDateFieldNameLookUpEdit.StyleController = Me.LayoutControl1
        Me.EndDateFieldNameLookUpEdit.TabIndex = 10
        'EndDateIntervalValueSpinEdit
        Me.EndDateIntervalValueSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.EndDateIntervalValueSpinEdit.Location = New System.Drawing.Point(467, 258)
        Me.EndDateIntervalValueSpinEdit.Name = "EndDateIntervalValueSpinEdit"
        Me.EndDateIntervalValueSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.EndDateIntervalValueSpinEdit.Properties.IsFloatValue = False
        Me.EndDateIntervalValueSpinEdit.Properties.Mask.EditMask = "N00"
        Me.EndDateIntervalValueSpinEdit.Size = New System.Drawing.Size(289, 20)
        Me.EndDateIntervalValueSpinEdit.StyleController = Me.LayoutControl1
        Me.EndDateIntervalValueSpinEdit.TabIndex = 12
        'Root
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1, Me.LayoutControlGroup2, Me.LayoutControlGroup4, Me.LayoutControlGroup3})
        Me.Root.Name = "Root"
        Me.Root.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.Root.Size = New System.Drawing.Size(766, 374)
        Me.Root.TextVisible = False
        'LayoutControlGroup1
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.StartDateTypeLayoutControlItem, Me.StartDateIntervalLayoutControlGroup, Me.StartDateBookLayoutControlGroup, Me.StartDateExcludeLayoutControlItem})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 105)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(382, 181)
        Me.LayoutControlGroup1.Text = "Fecha inicial"
        'StartDateTypeLayoutControlItem
        Me.StartDateTypeLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.StartDateTypeLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.StartDateTypeLayoutControlItem.Control = Me.StartDateTypeComboBoxEdit
        Me.StartDateTypeLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        Me.StartDateTypeLayoutControlItem.Name = "StartDateTypeLayoutControlItem"
        Me.StartDateTypeLayoutControlItem.Size = New System.Drawing.Size(312, 24)
        Me.StartDateTypeLayoutControlItem.Text = "Tipo:"
        Me.StartDateTypeLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.StartDateTypeLayoutControlItem.TextSize = New System.Drawing.Size(70, 20)
        Me.StartDateTypeLayoutControlItem.TextToControlDistance = 5
        'StartDateIntervalLayoutControlGroup
        Me.StartDateIntervalLayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.StartDateIntervalValueLayoutControlItem, Me.StartDateLayoutControlItem, Me.StartDateIntervalTypeLayoutControlItem})
        Me.StartDateIntervalLayoutControlGroup.Location = New System.Drawing.Point(0, 98)
        Me.StartDateIntervalLayoutControlGroup.Name = "StartDateIntervalLayoutControlGroup"
        Me.StartDateIntervalLayoutControlGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.StartDateIntervalLayoutControlGroup.Size = New System.Drawing.Size(370, 50)
        Me.StartDateIntervalLayoutControlGroup.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.StartDateIntervalLayoutControlGroup.Text = "Intervalo"
        Me.StartDateIntervalLayoutControlGroup.TextVisible = False
        'StartDateIntervalValueLayoutControlItem
        Me.StartDateIntervalValueLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.StartDateIntervalValueLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.StartDateIntervalValueLayoutControlItem.Control = Me.StartDateIntervalValueSpinEdit
        Me.StartDateIntervalValueLayoutControlItem.Location = New System.Drawing.Point(0, 24)
        Me.StartDateIntervalValueLayoutControlItem.Name = "StartDateIntervalValueLayoutControlItem"
        Me.StartDateIntervalValueLayoutControlItem.Size = New System.Drawing.Size(368, 24)
        Me.StartDateIntervalValueLayoutControlItem.Text = "Valor:"
        Me.StartDateIntervalValueLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.StartDateIntervalValueLayoutControlItem.TextSize = New System.Drawing.Size(70, 20)
        Me.StartDateIntervalValueLayoutControlItem.TextToControlDistance = 5
        Me.StartDateIntervalValueLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        'StartDateLayoutControlItem
        Me.StartDateLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.StartDateLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.StartDateLayoutControlItem.Control = Me.StartDateDateEdit
        Me.StartDateLayoutControlItem.Location = New System.Drawing.Point(183, 0)
        Me.StartDateLayoutControlItem.Name = "StartDateLayoutControlItem"
        Me.StartDateLayoutControlItem.Size = New System.Drawing.Size(185, 24)
        Me.StartDateLayoutControlItem.Text = "Fecha inicial:"
        Me.StartDateLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.StartDateLayoutControlItem.TextSize = New System.Drawing.Size(70, 20)
        Me.StartDateLayoutControlItem.TextToControlDistance = 5
        Me.StartDateLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        'StartDateIntervalTypeLayoutControlItem
        Me.StartDateIntervalTypeLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.StartDateIntervalTypeLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.StartDateIntervalTypeLayoutControlItem.Control = Me.StartDateIntervalTypeComboBoxEdit
        Me.StartDateIntervalTypeLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        Me.StartDateIntervalTypeLayoutControlItem.Name = "StartDateIntervalTypeLayoutControlItem"
        Me.StartDateIntervalTypeLayoutControlItem.Size = New System.Drawing.Size(183, 24)
        Me.StartDateIntervalTypeLayoutControlItem.Text = "Intervalo:"
        Me.StartDateIntervalTypeLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.StartDateIntervalTypeLayoutControlItem.TextSize = New System.Drawing.Size(70, 20)
        Me.StartDateIntervalTypeLayoutControlItem.TextToControlDistance = 5
        'StartDateBookLayoutControlGroup
        Me.StartDateBookLayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.StartDateIdLayoutControlItem, Me.StartDateFieldNameLayoutControlItem, Me.StartDateBookNameLayoutControlItem})
        Me.StartDateBookLayoutControlGroup.Location = New System.Drawing.Point(0, 24)
        Me.StartDateBookLayoutControlGroup.Name = "StartDateBookLayoutControlGroup"
        Me.StartDateBookLayoutControlGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.StartDateBookLayoutControlGroup.Size = New System.Drawing.Size(370, 74)
        Me.StartDateBookLayoutControlGroup.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.StartDateBookLayoutControlGroup.Text = "Book"
        Me.StartDateBookLayoutControlGroup.TextVisible = False
        Me.StartDateBookLayoutControlGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        'StartDateIdLayoutControlItem
        Me.StartDateIdLayoutControlItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.StartDateIdLayoutControlItem.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.StartDateIdLayoutControlItem.AppearanceItemCaption.Options.UseFont = True
        Me.StartDateIdLayoutControlItem.AppearanceItemCaption.Options.UseForeColor = True
        Me.StartDateIdLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.StartDateIdLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.StartDateIdLayoutControlItem.Control = Me.StartDateIdSpinEdit
        Me.StartDateIdLayoutControlItem.Location = New System.Drawing.Point(0, 48)
        Me.StartDateIdLayoutControlItem.Name = "StartDateIdLayoutControlItem"
        Me.StartDateIdLayoutControlItem.Size = New System.Drawing.Size(368, 24)
        Me.StartDateIdLayoutControlItem.Text = "Id:"
        Me.StartDateIdLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.StartDateIdLayoutControlItem.TextSize = New System.Drawing.Size(70, 20)
        Me.StartDateIdLayoutControlItem.TextToControlDistance = 5
        'StartDateFieldNameLayoutControlItem
        Me.StartDateFieldNameLayoutControlItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.StartDateFieldNameLayoutControlItem.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.StartDateFieldNameLayoutControlItem.AppearanceItemCaption.Options.UseFont = True
        Me.StartDateFieldNameLayoutControlItem.AppearanceItemCaption.Options.UseForeColor = True
        Me.StartDateFieldNameLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.StartDateFieldNameLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.StartDateFieldNameLayoutControlItem.Control = Me.StartDateFieldNameLookUpEdit
        Me.StartDateFieldNameLayoutControlItem.Location = New System.Drawing.Point(0, 24)
        Me.StartDateFieldNameLayoutControlItem.Name = "StartDateFieldNameLayoutControlItem"
        Me.StartDateFieldNameLayoutControlItem.Size = New System.Drawing.Size(368, 24)
        Me.StartDateFieldNameLayoutControlItem.Text = "Campo:"
        Me.StartDateFieldNameLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.StartDateFieldNameLayoutControlItem.TextSize = New System.Drawing.Size(70, 20)
        Me.StartDateFieldNameLayoutControlItem.TextToControlDistance = 5
        'StartDateBookNameLayoutControlItem
        Me.StartDateBookNameLayoutControlItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.StartDateBookNameLayoutControlItem.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.StartDateBookNameLayoutControlItem.AppearanceItemCaption.Options.UseFont = True
        Me.StartDateBookNameLayoutControlItem.AppearanceItemCaption.Options.UseForeColor = True
        Me.StartDateBookNameLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.StartDateBookNameLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.StartDateBookNameLayoutControlItem.Control = Me.StartDateBookNameLookUpEdit
        Me.StartDateBookNameLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        Me.StartDateBookNameLayoutControlItem.Name = "StartDateBookNameLayoutControlItem"
        Me.StartDateBookNameLayoutControlItem.Size = New System.Drawing.Size(368, 24)
        Me.StartDateBookNameLayoutControlItem.Text = "Book:"
        Me.StartDateBookNameLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.StartDateBookNameLayoutControlItem.TextSize = New System.Drawing.Size(70, 20)
        Me.StartDateBookNameLayoutControlItem.TextToControlDistance = 5
        'StartDateExcludeLayoutControlItem
        Me.StartDateExcludeLayoutControlItem.Control = Me.StartDateExcludeCheckEdit
        Me.StartDateExcludeLayoutControlItem.Location = New System.Drawing.Point(312, 0)
        Me.StartDateExcludeLayoutControlItem.Name = "StartDateExcludeLayoutControlItem"
        Me.StartDateExcludeLayoutControlItem.Size = New System.Drawing.Size(58, 24)
        Me.StartDateExcludeLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.StartDateExcludeLayoutControlItem.TextVisible = False
        'LayoutControlGroup2
        Me.LayoutControlGroup2.CustomizationFormText = "General"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DescriptionLayoutControlItem, Me.NameLayoutControlItem, Me.CodeLayoutControlItem})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(764, 105)
        Me.LayoutControlGroup2.Text = "General"
        'DescriptionLayoutControlItem
        Me.DescriptionLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.DescriptionLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DescriptionLayoutControlItem.Control = Me.DescriptionTextEdit
        Me.DescriptionLayoutControlItem.Location = New System.Drawing.Point(0, 48)
        Me.DescriptionLayoutControlItem.Name = "DescriptionLayoutControlItem"
        Me.DescriptionLayoutControlItem.Size = New System.Drawing.Size(752, 24)
        Me.DescriptionLayoutControlItem.Text = "Descripción"
        Me.DescriptionLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.DescriptionLayoutControlItem.TextSize = New System.Drawing.Size(60, 13)
        Me.DescriptionLayoutControlItem.TextToControlDistance = 5
        'NameLayoutControlItem
        Me.NameLayoutControlItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.NameLayoutControlItem.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.NameLayoutControlItem.AppearanceItemCaption.Options.UseFont = True
        Me.NameLayoutControlItem.AppearanceItemCaption.Options.UseForeColor = True
        Me.NameLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.NameLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NameLayoutControlItem.Control = Me.NameTextEdit
        Me.NameLayoutControlItem.Location = New System.Drawing.Point(0, 24)
        Me.NameLayoutControlItem.Name = "NameLayoutControlItem"
        Me.NameLayoutControlItem.Size = New System.Drawing.Size(752, 24)
        Me.NameLayoutControlItem.Text = "Nombre:"
        Me.NameLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.NameLayoutControlItem.TextSize = New System.Drawing.Size(60, 13)
        Me.NameLayoutControlItem.TextToControlDistance = 5
        'CodeLayoutControlItem
        Me.CodeLayoutControlItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.CodeLayoutControlItem.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.CodeLayoutControlItem.AppearanceItemCaption.Options.UseFont = True
        Me.CodeLayoutControlItem.AppearanceItemCaption.Options.UseForeColor = True
        Me.CodeLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.CodeLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CodeLayoutControlItem.Control = Me.CodeTextEdit
        Me.CodeLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        Me.CodeLayoutControlItem.Name = "CodeLayoutControlItem"
        Me.CodeLayoutControlItem.Size = New System.Drawing.Size(752, 24)
        Me.CodeLayoutControlItem.Text = "Clave:"
        Me.CodeLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.CodeLayoutControlItem.TextSize = New System.Drawing.Size(60, 13)
        Me.CodeLayoutControlItem.TextToControlDistance = 5
        'LayoutControlGroup4
        Me.LayoutControlGroup4.CustomizationFormText = "Fecha inicial"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EndDateTypeLayoutControlItem, Me.EndDateIntervalLayoutControlGroup, Me.EndDateBookLayoutControlGroup, Me.EndDateExcludeLayoutControlItem})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(382, 105)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(382, 181)
        Me.LayoutControlGroup4.Text = "Fecha final"
        'EndDateTypeLayoutControlItem
        Me.EndDateTypeLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EndDateTypeLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EndDateTypeLayoutControlItem.Control = Me.EndDateTypeComboBoxEdit
        Me.EndDateTypeLayoutControlItem.CustomizationFormText = "Tipo:"
        Me.EndDateTypeLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        Me.EndDateTypeLayoutControlItem.Name = "EndDateTypeLayoutControlItem"
        Me.EndDateTypeLayoutControlItem.Size = New System.Drawing.Size(312, 24)
        Me.EndDateTypeLayoutControlItem.Text = "Tipo:"
        Me.EndDateTypeLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.EndDateTypeLayoutControlItem.TextSize = New System.Drawing.Size(70, 20)
        Me.EndDateTypeLayoutControlItem.TextToControlDistance = 5
        'EndDateIntervalLayoutControlGroup
        Me.EndDateIntervalLayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EndDateIntervalValueLayoutControlItem, Me.EndDateLayoutControlItem, Me.EndDateIntervalTypeLayoutControlItem})
        Me.EndDateIntervalLayoutControlGroup.Location = New System.Drawing.Point(0, 98)
        Me.EndDateIntervalLayoutControlGroup.Name = "EndDateIntervalLayoutControlGroup"
        Me.EndDateIntervalLayoutControlGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EndDateIntervalLayoutControlGroup.Size = New System.Drawing.Size(370, 50)
        Me.EndDateIntervalLayoutControlGroup.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EndDateIntervalLayoutControlGroup.Text = "Intervalo"
        Me.EndDateIntervalLayoutControlGroup.TextVisible = False
        'EndDateIntervalValueLayoutControlItem
        Me.EndDateIntervalValueLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EndDateIntervalValueLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EndDateIntervalValueLayoutControlItem.Control = Me.EndDateIntervalValueSpinEdit
        Me.EndDateIntervalValueLayoutControlItem.CustomizationFormText = "Valor"
        Me.EndDateIntervalValueLayoutControlItem.Location = New System.Drawing.Point(0, 24)
        Me.EndDateIntervalValueLayoutControlItem.Name = "EndDateIntervalValueLayoutControlItem"
        Me.EndDateIntervalValueLayoutControlItem.Size = New System.Drawing.Size(368, 24)
        Me.EndDateIntervalValueLayoutControlItem.Text = "Valor:"
        Me.EndDateIntervalValueLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.EndDateIntervalValueLayoutControlItem.TextSize = New System.Drawing.Size(70, 20)
        Me.EndDateIntervalValueLayoutControlItem.TextToControlDistance = 5
        Me.EndDateIntervalValueLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        'EndDateLayoutControlItem
        Me.EndDateLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EndDateLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EndDateLayoutControlItem.Control = Me.EndDateDateEdit
        Me.EndDateLayoutControlItem.CustomizationFormText = "Fecha inicial:"
        Me.EndDateLayoutControlItem.Location = New System.Drawing.Point(184, 0)
        Me.EndDateLayoutControlItem.Name = "EndDateLayoutControlItem"
        Me.EndDateLayoutControlItem.Size = New System.Drawing.Size(184, 24)
        Me.EndDateLayoutControlItem.Text = "Fecha final:"
        Me.EndDateLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.EndDateLayoutControlItem.TextSize = New System.Drawing.Size(70, 20)
        Me.EndDateLayoutControlItem.TextToControlDistance = 5
        Me.EndDateLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        'EndDateIntervalTypeLayoutControlItem
        Me.EndDateIntervalTypeLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EndDateIntervalTypeLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EndDateIntervalTypeLayoutControlItem.Control = Me.EndDateIntervalTypeComboBoxEdit
        Me.EndDateIntervalTypeLayoutControlItem.CustomizationFormText = "Intervalo:"
        Me.EndDateIntervalTypeLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        Me.EndDateIntervalTypeLayoutControlItem.Name = "EndDateIntervalTypeLayoutControlItem"
        Me.EndDateIntervalTypeLayoutControlItem.Size = New System.Drawing.Size(184, 24)
        Me.EndDateIntervalTypeLayoutControlItem.Text = "Intervalo:"
        Me.EndDateIntervalTypeLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.EndDateIntervalTypeLayoutControlItem.TextSize = New System.Drawing.Size(70, 20)
        Me.EndDateIntervalTypeLayoutControlItem.TextToControlDistance = 5
        'EndDateBookLayoutControlGroup
        Me.EndDateBookLayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EndDateIdLayoutControlItem, Me.EndDateFieldNameLayoutControlItem, Me.EndDateBookNameLayoutControlItem})
        Me.EndDateBookLayoutControlGroup.Location = New System.Drawing.Point(0, 24)
        Me.EndDateBookLayoutControlGroup.Name = "EndDateBookLayoutControlGroup"
        Me.EndDateBookLayoutControlGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EndDateBookLayoutControlGroup.Size = New System.Drawing.Size(370, 74)
        Me.EndDateBookLayoutControlGroup.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EndDateBookLayoutControlGroup.Text = "Book"
        Me.EndDateBookLayoutControlGroup.TextVisible = False
        Me.EndDateBookLayoutControlGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        'EndDateIdLayoutControlItem
        Me.EndDateIdLayoutControlItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.EndDateIdLayoutControlItem.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.EndDateIdLayoutControlItem.AppearanceItemCaption.Options.UseFont = True
        Me.EndDateIdLayoutControlItem.AppearanceItemCaption.Options.UseForeColor = True
        Me.EndDateIdLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EndDateIdLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EndDateIdLayoutControlItem.Control = Me.EndDateIdSpinEdit
        Me.EndDateIdLayoutControlItem.Location = New System.Drawing.Point(0, 48)
        Me.EndDateIdLayoutControlItem.Name = "EndDateIdLayoutControlItem"
        Me.EndDateIdLayoutControlItem.Size = New System.Drawing.Size(368, 24)
        Me.EndDateIdLayoutControlItem.Text = "Id:"
        Me.EndDateIdLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.EndDateIdLayoutControlItem.TextSize = New System.Drawing.Size(70, 13)
        Me.EndDateIdLayoutControlItem.TextToControlDistance = 5
        'EndDateFieldNameLayoutControlItem
        Me.EndDateFieldNameLayoutControlItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.EndDateFieldNameLayoutControlItem.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.EndDateFieldNameLayoutControlItem.AppearanceItemCaption.Options.UseFont = True
        Me.EndDateFieldNameLayoutControlItem.AppearanceItemCaption.Options.UseForeColor = True
        Me.EndDateFieldNameLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EndDateFieldNameLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EndDateFieldNameLayoutControlItem.Control = Me.EndDateFieldNameLookUpEdit
        Me.EndDateFieldNameLayoutControlItem.CustomizationFormText = "Campo:"
        Me.EndDateFieldNameLayoutControlItem.Location = New System.Drawing.Point(0, 24)
        Me.EndDateFieldNameLayoutControlItem.Name = "EndDateFieldNameLayoutControlItem"
        Me.EndDateFieldNameLayoutControlItem.Size = New System.Drawing.Size(368, 24)
        Me.EndDateFieldNameLayoutControlItem.Text = "Campo:"
        Me.EndDateFieldNameLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.EndDateFieldNameLayoutControlItem.TextSize = New System.Drawing.Size(70, 20)
        Me.EndDateFieldNameLayoutControlItem.TextToControlDistance = 5
        'EndDateBookNameLayoutControlItem
        Me.EndDateBookNameLayoutControlItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.EndDateBookNameLayoutControlItem.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.EndDateBookNameLayoutControlItem.AppearanceItemCaption.Options.UseFont = True
        Me.EndDateBookNameLayoutControlItem.AppearanceItemCaption.Options.UseForeColor = True
        Me.EndDateBookNameLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EndDateBookNameLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EndDateBookNameLayoutControlItem.Control = Me.EndDateBookNameLookUpEdit
        Me.EndDateBookNameLayoutControlItem.CustomizationFormText = "Book:"
        Me.EndDateBookNameLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        Me.EndDateBookNameLayoutControlItem.Name = "EndDateBookNameLayoutControlItem"
        Me.EndDateBookNameLayoutControlItem.Size = New System.Drawing.Size(368, 24)
        Me.EndDateBookNameLayoutControlItem.Text = "Book:"
        Me.EndDateBookNameLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.EndDateBookNameLayoutControlItem.TextSize = New System.Drawing.Size(70, 20)
        Me.EndDateBookNameLayoutControlItem.TextToControlDistance = 5
        'EndDateExcludeLayoutControlItem
        Me.EndDateExcludeLayoutControlItem.Control = Me.EndDateExcludeCheckEdit
        Me.EndDateExcludeLayoutControlItem.Location = New System.Drawing.Point(312, 0)
        Me.EndDateExcludeLayoutControlItem.Name = "EndDateExcludeLayoutControlItem"
        Me.EndDateExcludeLayoutControlItem.Size = New System.Drawing.Size(58, 24)
        Me.EndDateExcludeLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.EndDateExcludeLayoutControlItem.TextVisible = False
        'LayoutControlGroup3
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem16, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem19})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 286)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(764, 86)
        Me.LayoutControlGroup3.Text = "Otros ajustes"
        'LayoutControlItem16
        Me.LayoutControlItem16.Control = Me.OutOfIntervalCheckEdit
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(376, 53)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        'LayoutControlItem7
        Me.LayoutControlItem7.Control = Me.StartDateTimeOfDayTimeEdit
        Me.LayoutControlItem7.Location = New System.Drawing.Point(486, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(266, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        'LayoutControlItem8
        Me.LayoutControlItem8.Control = Me.EndDateTimeOfDayTimeEdit
        Me.LayoutControlItem8.Location = New System.Drawing.Point(486, 24)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(266, 29)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        'LayoutControlItem9
        Me.LayoutControlItem9.Control = Me.StartDateSetTimeCheckEdit
        Me.LayoutControlItem9.Location = New System.Drawing.Point(376, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(110, 24)
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        'LayoutControlItem19
        Me.LayoutControlItem19.Control = Me.EndDateSetTimeCheckEdit
        Me.LayoutControlItem19.Location = New System.Drawing.Point(376, 24)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(110, 29)
        Me.LayoutControlItem19.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextToControlDistance = 0
        Me.LayoutControlItem19.TextVisible = False
        'ViewsWizardPage
        Me.ViewsWizardPage.Controls.Add(Me.LayoutControl6)
        Me.ViewsWizardPage.Name = "ViewsWizardPage"
        Me.ViewsWizardPage.Size = New System.Drawing.Size(766, 374)
        Me.ViewsWizardPage.Text = "Configuración de vistas"
        'LayoutControl6
        Me.LayoutControl6.Controls.Add(Me.FlyoutSimpleButton)
        Me.LayoutControl6.Controls.Add(Me.SchedulerControl1)
        Me.LayoutControl6.Controls.Add(Me.PropertyGridControl1)
        Me.LayoutControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl6.Name = "LayoutControl6"
        Me.LayoutControl6.Root = Me.LayoutControlGroup9
        Me.LayoutControl6.Size = New System.Drawing.Size(766, 374)
        Me.LayoutControl6.TabIndex = 1
        Me.LayoutControl6.Text = "LayoutControl6"
        'SchedulerControl1
        Me.SchedulerControl1.DataStorage = Me.SchedulerDataStorage1
        Me.SchedulerControl1.Location = New System.Drawing.Point(192, 28)
        Me.SchedulerControl1.MenuManager = Me.RibbonControl
        Me.SchedulerControl1.Name = "SchedulerControl1"
        Me.SchedulerControl1.OptionsBehavior.ShowRemindersForm = False
        Me.SchedulerControl1.OptionsCustomization.AllowDisplayAppointmentDependencyForm = DevExpress.XtraScheduler.AllowDisplayAppointmentDependencyForm.Never
        Me.SchedulerControl1.OptionsCustomization.AllowDisplayAppointmentForm = DevExpress.XtraScheduler.AllowDisplayAppointmentForm.Never
        Me.SchedulerControl1.Size = New System.Drawing.Size(572, 344)
        Me.SchedulerControl1.Start = New Date(2021, 1, 21, 0, 0, 0, 0)
        Me.SchedulerControl1.TabIndex = 0
        Me.SchedulerControl1.Text = "SchedulerControl1"
        timeRuler1.ShowHours = False
        Me.SchedulerControl1.Views.DayView.TimeRulers.Add(timeRuler1)
        Me.SchedulerControl1.Views.FullWeekView.Enabled = True
        timeRuler2.ShowHours = False
        Me.SchedulerControl1.Views.FullWeekView.TimeRulers.Add(timeRuler2)
        Me.SchedulerControl1.Views.WeekView.Enabled = False
        timeRuler3.ShowHours = False
        Me.SchedulerControl1.Views.WorkWeekView.TimeRulers.Add(timeRuler3)
        'SchedulerDataStorage1
        Me.SchedulerDataStorage1.AppointmentDependencies.AutoReload = False
        'PropertyGridControl1
        Me.PropertyGridControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.PropertyGridControl1.Location = New System.Drawing.Point(2, 28)
        Me.PropertyGridControl1.MenuManager = Me.RibbonControl
        Me.PropertyGridControl1.Name = "PropertyGridControl1"
        Me.PropertyGridControl1.Size = New System.Drawing.Size(176, 344)
        Me.PropertyGridControl1.TabIndex = 4
        'LayoutControlGroup9
        Me.LayoutControlGroup9.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup9.GroupBordersVisible = False
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.SplitterItem1, Me.LayoutControlItem22, Me.EmptySpaceItem7})
        Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
        Me.LayoutControlGroup9.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(766, 374)
        Me.LayoutControlGroup9.TextVisible = False
        'LayoutControlItem1
        Me.LayoutControlItem1.Control = Me.PropertyGridControl1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(180, 348)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        'LayoutControlItem2
        Me.LayoutControlItem2.Control = Me.SchedulerControl1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(190, 26)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(576, 348)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        'SplitterItem1
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(180, 26)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(10, 348)
        'ButtonsWizardPage
        Me.ButtonsWizardPage.Controls.Add(Me.LayoutControl7)
        Me.ButtonsWizardPage.Name = "ButtonsWizardPage"
        Me.ButtonsWizardPage.Size = New System.Drawing.Size(766, 374)
        Me.ButtonsWizardPage.Text = "Configuración de botones de procesos"
        'LayoutControl7
        Me.LayoutControl7.Controls.Add(Me.CtrL_Processes1)
        Me.LayoutControl7.Controls.Add(Me.bAgregarSimpleButton)
        Me.LayoutControl7.Controls.Add(Me.bBorrareSimpleButton)
        Me.LayoutControl7.Controls.Add(Me.bEditarSimpleButton)
        Me.LayoutControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl7.Name = "LayoutControl7"
        Me.LayoutControl7.Root = Me.LayoutControlGroup10
        Me.LayoutControl7.Size = New System.Drawing.Size(766, 374)
        Me.LayoutControl7.TabIndex = 0
        Me.LayoutControl7.Text = "LayoutControl7"
        'CtrL_Processes1
        Me.CtrL_Processes1.Location = New System.Drawing.Point(2, 28)
        Me.CtrL_Processes1.Name = "CtrL_Processes1"
        Me.CtrL_Processes1.ProcessInfo = Nothing
        Me.CtrL_Processes1.ShowGeneralInfoGroup = False
        Me.CtrL_Processes1.Size = New System.Drawing.Size(762, 344)
        Me.CtrL_Processes1.TabIndex = 9
        'bAgregarSimpleButton
        Me.bAgregarSimpleButton.ImageOptions.Image = CType(resources.GetObject("bAgregarSimpleButton.ImageOptions.Image"), System.Drawing.Image)
        Me.bAgregarSimpleButton.Location = New System.Drawing.Point(2, 2)
        Me.bAgregarSimpleButton.Name = "bAgregarSimpleButton"
        Me.bAgregarSimpleButton.Size = New System.Drawing.Size(99, 22)
        Me.bAgregarSimpleButton.StyleController = Me.LayoutControl7
        Me.bAgregarSimpleButton.TabIndex = 6
        Me.bAgregarSimpleButton.Text = "Agregar"
        'bBorrareSimpleButton
        Me.bBorrareSimpleButton.ImageOptions.Image = CType(resources.GetObject("bBorrareSimpleButton.ImageOptions.Image"), System.Drawing.Image)
        Me.bBorrareSimpleButton.Location = New System.Drawing.Point(105, 2)
        Me.bBorrareSimpleButton.Name = "bBorrareSimpleButton"
        Me.bBorrareSimpleButton.Size = New System.Drawing.Size(99, 22)
        Me.bBorrareSimpleButton.StyleController = Me.LayoutControl7
        Me.bBorrareSimpleButton.TabIndex = 8
        Me.bBorrareSimpleButton.Text = "Borrar"
        'bEditarSimpleButton
        Me.bEditarSimpleButton.ImageOptions.Image = CType(resources.GetObject("bEditarSimpleButton.ImageOptions.Image"), System.Drawing.Image)
        Me.bEditarSimpleButton.Location = New System.Drawing.Point(208, 2)
        Me.bEditarSimpleButton.Name = "bEditarSimpleButton"
        Me.bEditarSimpleButton.Size = New System.Drawing.Size(99, 22)
        Me.bEditarSimpleButton.StyleController = Me.LayoutControl7
        Me.bEditarSimpleButton.TabIndex = 7
        Me.bEditarSimpleButton.Text = "Editar"
        'LayoutControlGroup10
        Me.LayoutControlGroup10.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup10.GroupBordersVisible = False
        Me.LayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.EmptySpaceItem5, Me.LayoutControlItem6})
        Me.LayoutControlGroup10.Name = "LayoutControlGroup10"
        Me.LayoutControlGroup10.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup10.Size = New System.Drawing.Size(766, 374)
        Me.LayoutControlGroup10.TextVisible = False
        'LayoutControlItem3
        Me.LayoutControlItem3.Control = Me.bAgregarSimpleButton
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(103, 26)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(103, 26)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(103, 26)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        'LayoutControlItem4
        Me.LayoutControlItem4.Control = Me.bBorrareSimpleButton
        Me.LayoutControlItem4.Location = New System.Drawing.Point(103, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(103, 26)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(103, 26)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(103, 26)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        'LayoutControlItem5
        Me.LayoutControlItem5.Control = Me.bEditarSimpleButton
        Me.LayoutControlItem5.Location = New System.Drawing.Point(206, 0)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(103, 26)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(103, 26)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(103, 26)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        'EmptySpaceItem5
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(309, 0)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(457, 26)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        'LayoutControlItem6
        Me.LayoutControlItem6.Control = Me.CtrL_Processes1
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(766, 348)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        'FlyoutSimpleButton
        Me.FlyoutSimpleButton.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.FlyoutSimpleButton.Location = New System.Drawing.Point(2, 2)
        Me.FlyoutSimpleButton.Name = "FlyoutSimpleButton"
        Me.FlyoutSimpleButton.Size = New System.Drawing.Size(102, 22)
        Me.FlyoutSimpleButton.StyleController = Me.LayoutControl6
        Me.FlyoutSimpleButton.TabIndex = 5
        Me.FlyoutSimpleButton.Text = "Control flotante"
        'LayoutControlItem22
        Me.LayoutControlItem22.Control = Me.FlyoutSimpleButton
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(106, 26)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        'EmptySpaceItem7
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(106, 0)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(660, 26)
        Me.EmptySpaceItem7.Text = "Flyout"
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        'xEBD620010
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(798, 599)
        Me.DescripcionFormulario = "Formulario para configurar reportes de calendarios"
        Me.FechaCreacionFormulario = New Date(2021, 1, 14, 13, 0, 0, 0)
        Me.IconOptions.Icon = CType(resources.GetObject("xEBD620010.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "xEBD620010"
        Me.ProgramadorAutor = "Ing. Juan Pérez López"
        Me.Text = "ASISTENTE DE CONFIGURACIÓN DE CALENDARIOS"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardControl1.ResumeLayout(False)
        Me.AptWizardPage.ResumeLayout(False)
        CType(Me.AptLayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AptLayoutControl.ResumeLayout(False)
        CType(Me.AptFilterButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LblGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LblGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LblFieldNameRepositoryItemLookUpEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AptBookNameLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AptGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AptGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AptFieldNameRepositoryItemLookUpEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StaBookNameLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StaGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StaGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StaFieldNameRepositoryItemLookUpEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LblBookNameLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AptFilterLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResWizardPage.ResumeLayout(False)
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl3.ResumeLayout(False)
        CType(Me.ResStaGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResStaGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResStaFieldNameRepositoryItemLookUpEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResFilterButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResFieldNameRepositoryItemLookUpEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResBookNameLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResStaBookNameLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResFilterLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GeneralWizardPage.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.EndDateSetTimeCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateSetTimeCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateTimeOfDayTimeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateTimeOfDayTimeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateExcludeCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateExcludeCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateIdSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateIdSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OutOfIntervalCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateIntervalValueSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateIntervalTypeComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateFieldNameLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateBookNameLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateTypeComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateIntervalTypeComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateBookNameLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateTypeComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateFieldNameLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateIntervalValueSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateTypeLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateIntervalLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateIntervalValueLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateIntervalTypeLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateBookLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateIdLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateFieldNameLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateBookNameLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateExcludeLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateTypeLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateIntervalLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateIntervalValueLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateIntervalTypeLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateBookLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateIdLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateFieldNameLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateBookNameLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateExcludeLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ViewsWizardPage.ResumeLayout(False)
        CType(Me.LayoutControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl6.ResumeLayout(False)
        CType(Me.SchedulerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchedulerDataStorage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PropertyGridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ButtonsWizardPage.ResumeLayout(False)
        CType(Me.LayoutControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl7.ResumeLayout(False)
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
