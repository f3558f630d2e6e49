Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Partial Class FrmListTeklifDuz
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem15 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarButtonItem10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem12 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItem8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DockManager1 As DevExpress.XtraBars.Docking.DockManager
    Friend WithEvents DockPanel1 As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DockPanel1_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents DockPanel2 As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DockPanel2_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridControl3 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BarSubItem2 As BarSubItem
    Friend WithEvents BarButtonItem13 As BarButtonItem
    Friend WithEvents BarButtonItem14 As BarButtonItem
    Friend WithEvents GridColumn18 As GridColumn
    Friend WithEvents GridColumn23 As GridColumn
    Friend WithEvents GridColumn24 As GridColumn
    Friend WithEvents GridColumn25 As GridColumn
    Friend WithEvents GridColumn26 As GridColumn
    Friend WithEvents GridColumn27 As GridColumn
    Friend WithEvents GridColumn28 As GridColumn
    Friend WithEvents GridColumn29 As GridColumn
    Friend WithEvents GridColumn30 As GridColumn
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn16 As GridColumn
    Friend WithEvents GridColumn17 As GridColumn
    Friend WithEvents GridColumn1 As GridColumn
    Friend WithEvents GridColumn2 As GridColumn
    Friend WithEvents GridColumn3 As GridColumn
    Friend WithEvents GridColumn4 As GridColumn
    Friend WithEvents GridColumn5 As GridColumn
    Friend WithEvents GridColumn6 As GridColumn
    Friend WithEvents GridColumn7 As GridColumn
    Friend WithEvents GridColumn8 As GridColumn
    Friend WithEvents GridColumn9 As GridColumn
    Friend WithEvents GridColumn10 As GridColumn
    Friend WithEvents GridColumn11 As GridColumn
    Friend WithEvents GridColumn12 As GridColumn
End Class
