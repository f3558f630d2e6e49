Imports DevExpress.XtraEditors
Imports ObredexCommon.Obredex
Imports DevExpress.XtraBars
Imports System.IO
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.LookAndFeel
Imports System.Drawing.Drawing2D
Imports System.Text
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports System.ComponentModel
Imports DevExpress.XtraTab
Imports DevExpress.XtraEditors.Repository

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmLantekTeklif
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control below is declared Friend WithEvents. WithEvents is what lets a method bind to
    ''' a control's events with a Handles clause, so removing it from a field breaks every such
    ''' handler at compile time. Friend also lets any code in the same assembly reach these fields.
    ''' </summary>
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    ''' <summary>
    ''' Holds the references to this ribbon form's controls: a ribbon with two pages, a layout
    ''' control that arranges date, button, text, check and lookup editors, and two grids whose
    ''' columns and repository editors set how cells are edited. Each field stays Nothing until an
    ''' instance is created and assigned to it, so no code may use these controls before that.
    ''' </summary>
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' A DateEdit keeps its value in EditValue, which is Nothing while the editor is empty, so code
    ''' that reads it must check for Nothing before converting it to a date.
    ''' </summary>
    Friend WithEvents txttar As DevExpress.XtraEditors.DateEdit
    ''' <summary>
    ''' A ButtonEdit is a text box with buttons beside it; pressing one raises ButtonClick and does
    ''' not change the text.
    ''' </summary>
    Friend WithEvents txttalepno As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtcarkod As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtcarunvan As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtisinadi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' Each LayoutControlItem wraps one control in the layout and supplies its caption and
    ''' position, so moving a control on screen means changing its item rather than the control
    ''' itself.
    ''' </summary>
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A GridControl shows its data through a view such as a GridView, and the view owns the
    ''' columns, sorting and editing behaviour.
    ''' </summary>
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' A GridColumn shows a data field only after its FieldName is set; its caption and its editor
    ''' are separate settings.
    ''' </summary>
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A repository item is a shared editor definition. One instance can be assigned to several
    ''' columns, and a change to its settings applies to every column using it.
    ''' </summary>
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn23 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn24 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn25 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn26 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn27 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn28 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtjobref As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' An EmptySpaceItem holds no control and only reserves blank space between layout items.
    ''' </summary>
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Because the form inherits RibbonForm, it draws this ribbon in its own title bar.
    ''' </summary>
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPage2 As DevExpress.XtraBars.Ribbon.RibbonPage
    ''' <summary>
    ''' A BarButtonItem raises ItemClick when pressed, but it appears on a ribbon page only once it
    ''' is linked into a page group.
    ''' </summary>
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnsacihtiyaclist As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A TextEdit's EditValue is an Object, while Text always returns a String, so the two can
    ''' differ when the editor is empty.
    ''' </summary>
    Friend WithEvents txtid As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' When this editor is assigned to a column, its buttons raise ButtonClick on the active cell
    ''' editor, not on the grid.
    ''' </summary>
    Friend WithEvents RepositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A picture editor shows a cell's image or byte data as a picture instead of as text.
    ''' </summary>
    Friend WithEvents RepositoryItemPictureEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtyol As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A LookUpEdit shows the display field of the chosen row, while its EditValue holds that row's
    ''' value field, so code must read EditValue to get the key.
    ''' </summary>
    Friend WithEvents txtsatkod As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GridColumn57 As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' This starts at 0 until assigned, so a 0 here cannot be told apart from an id that was never
    ''' set.
    ''' </summary>
    Dim lantektekid As Integer

End Class
