' Declares the controls and state of a DevExpress ribbon form built on eBookGeneralRibbonForm.
' Res, Lbl and ResSta each get the same trio of property-name, display-name and field-name grid
' columns, a lookup repository item for the field name, and a book-name LookUpEdit. Layout items,
' tabbed groups and empty-space items place these controls. The private business-layer objects and
' the ScheduleId property hold the form's state.
Imports DevExpress.XtraEditors.Repository
Imports LORVAVEX.MINETRA.CoreFoundation.eBOOK.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBOOK.BusinessLayer.InternalBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBOOK.EntityObjects.InternalBooks
Imports LORVAVEX.MINETRA.CoreFoundation.Utility.Extensions

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class xEBD620010
    Inherits LORVAVEX.MINETRA.WinForms.eBOOK.Forms.eBookGeneralRibbonForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Lbl and ResSta repeat this column trio, so a column added to one set has no counterpart in
    ''' the others unless it is added there too.
    ''' </summary>
    Friend WithEvents ResPropertyNameGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ResDisplayNameGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ResFieldNameGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A repository item is an editor template that a grid column can use as its in-cell editor, so
    ''' each cell shows a lookup list instead of a plain text box.
    ''' </summary>
    Friend WithEvents ResFieldNameRepositoryItemLookUpEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ResBookNameLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' A LayoutControlItem wraps one control so the layout control can size and place it; the
    ''' numbers in these names carry no meaning.
    ''' </summary>
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LblGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents LblGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LblPropertyNameGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LblDisplayNameGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LblFieldNameGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LblFieldNameRepositoryItemLookUpEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents LblBookNameLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A ButtonEdit raises ButtonClick for its embedded buttons separately from the text-change
    ''' events, so handlers can react to each.
    ''' </summary>
    Friend WithEvents AptFilterButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents AptFilterLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ResFilterButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents ResFilterLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A TabbedControlGroup shows each LayoutControlGroup it contains as one tab page.
    ''' </summary>
    Friend WithEvents TabbedControlGroup2 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup7 As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' An EmptySpaceItem fills unused layout cells so neighbouring controls keep their size and
    ''' position.
    ''' </summary>
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup8 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ResStaGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents ResStaGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ResStaBookNameLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ResStaPropertyNameGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ResStaDisplaydNameGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ResStaFieldNameGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ResStaFieldNameRepositoryItemLookUpEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents FlyoutSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem

#Region "    Variables Internas    "
    ''' <summary>
    ''' These reference fields start as Nothing, so any member access before they are assigned
    ''' throws a NullReferenceException.
    ''' </summary>
    Private SchedulesConfigBal As CLS_eSchedulesConfig_BAL
    Private SchedulesConfigInfo As CLS_eSchedulesConfig_Info
    Private BookBal As CLS_Book
#End Region

#Region "    Propiedades    "
    ''' <summary>
    ''' This auto-implemented property starts at 0 until a caller sets it.
    ''' </summary>
    Public Property ScheduleId As Integer
#End Region

End Class
