' Declares the controls and form-level fields of a DevExpress XtraForm: toolbar items, checkboxes,
' a grid with image and button editors, a text path field, a file watcher, a context menu, and two
' lookups. All controls are declared WithEvents, so methods of the class can handle their events
' through Handles clauses. Each form instance also creates its own SqlConnection from the shared
' ObredexCommon connection string, and keeps one Boolean flag.
Imports System.IO
Imports System.Data.OleDb
Imports ObredexCommon
Imports DevExpress.XtraBars
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Controls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMusteriTalep
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents fields start as Nothing. A Handles clause binds to whatever control is stored in
    ''' the field, and rebinds if the field is reassigned.
    ''' </summary>
    Friend WithEvents BarButtonItem9 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem12 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txteposta As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' txtkayitno is a BarStaticItem, a bar caption rather than an editor, so it shows text but
    ''' takes no user input.
    ''' </summary>
    Friend WithEvents txtkayitno As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' The five CheckEdit fields are independent, and nothing here groups them, so each keeps its
    ''' own checked state.
    ''' </summary>
    Friend WithEvents chkkaynakli As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkshop As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkkumlama As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chktalasli As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chksilindir As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents WindowsUIButtonPanel1 As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    ''' <summary>
    ''' The grid's columns draw their cells with repository items (text, picture and button
    ''' editors), which are shared editor settings rather than one control per cell.
    ''' </summary>
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemPictureEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents SeparatorControl1 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtyol As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnanaekran As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' A FileSystemWatcher raises its change events on a thread-pool thread unless
    ''' SynchronizingObject is set, so handlers that touch controls depend on that setting.
    ''' </summary>
    Friend WithEvents FileSystemWatcher1 As System.IO.FileSystemWatcher
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents btnopen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnrefresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btndelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btncopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnpaste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YeniToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnrename As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnnewfolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnxls As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnxlsx As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btndoc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btndocx As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btntxt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BarButtonItem13 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' LookUpEdit shows a display value that it looks up from the key value held in its bound data
    ''' source.
    ''' </summary>
    Friend WithEvents txtekleyen As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtguncelleyen As DevExpress.XtraEditors.LookUpEdit

    ''' <summary>
    ''' The initializer runs when the form is constructed and copies the connection string at that
    ''' moment; the connection starts closed.
    ''' </summary>
    Dim Baglanti As System.Data.SqlClient.SqlConnection = New System.Data.SqlClient.SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
    ''' <summary>
    ''' Bekle defaults to False.
    ''' </summary>
    Dim Bekle As Boolean

End Class
