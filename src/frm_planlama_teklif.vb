Imports System.ComponentModel
Imports System.IO

Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Common
Imports ObredexCommon.Obredex.Generator
Imports ObredexForms
Imports ObredexCariForms
Imports ObredexStokForms
Imports ObredexCrmForms
Imports ObredexOrderForms
Imports ObredexResources
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraBars.FluentDesignSystem
Imports System.Data.SqlClient
Imports System.IO.Directory
Imports System.Windows.Forms.AxHost

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frm_planlama_teklif
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Holds designer-added components that are disposed together with the form. It is Nothing
    ''' until assigned, so any use before then throws a NullReferenceException.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A repository item is an editor template that grid columns or other containers point to for
    ''' in-place editing, so one instance can serve many cells at once.
    ''' </summary>
    Friend WithEvents RepositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' Declaring these fields WithEvents keeps any Handles clauses that name them attached when a
    ''' field is reassigned, and assigning Nothing detaches those handlers.
    ''' </summary>
    Friend WithEvents txtyol As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnanaekran As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' A FileSystemWatcher raises its events on a thread-pool thread unless SynchronizingObject is
    ''' set. Handlers that touch controls must then marshal back to the UI thread.
    ''' </summary>
    Friend WithEvents FileSystemWatcher1 As IO.FileSystemWatcher
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' GridControl5 only hosts its view; GridView5 holds the columns and raises the row, cell and
    ''' focus events that handlers react to.
    ''' </summary>
    Friend WithEvents GridControl5 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' A grid column shows in the view only after it is added to the view's Columns collection and
    ''' made visible, and it reads its data through its FieldName.
    ''' </summary>
    Friend WithEvents GridColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn20 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn23 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn24 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn30 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn31 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A BarButtonItem raises ItemClick rather than Click, so handlers for it must use that event.
    ''' </summary>
    Friend WithEvents btnYazdir As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' When a DateEdit is empty its EditValue holds no date, so code reading it should check before
    ''' converting to a DateTime.
    ''' </summary>
    Friend WithEvents txtzaman As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txttar As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDosyaAdi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' These time and date repository items take effect only in the grid cells or editors they are
    ''' assigned to.
    ''' </summary>
    Friend WithEvents secSure As DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit
    Friend WithEvents secTarih As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents GridColumn32 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn35 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

End Class
