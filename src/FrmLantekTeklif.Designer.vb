Partial Class FrmLantekTeklif
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLantekTeklif))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn57 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XtraTabPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl4 = New DevExpress.XtraGrid.GridControl()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secMemo = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn31 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn32 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn33 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn34 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn37 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn53 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn54 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn55 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn41 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn56 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemPictureEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnsacihtiyaclist = New DevExpress.XtraBars.BarButtonItem()
        Me.btnyenile = New DevExpress.XtraBars.BarButtonItem()
        Me.btnrefresh = New DevExpress.XtraBars.BarButtonItem()
        Me.btncopy = New DevExpress.XtraBars.BarButtonItem()
        Me.btnpaste = New DevExpress.XtraBars.BarButtonItem()
        Me.btnnewfolder = New DevExpress.XtraBars.BarButtonItem()
        Me.btnrename = New DevExpress.XtraBars.BarButtonItem()
        Me.btnopen = New DevExpress.XtraBars.BarButtonItem()
        Me.btndelete = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.btndocx = New DevExpress.XtraBars.BarButtonItem()
        Me.btndoc = New DevExpress.XtraBars.BarButtonItem()
        Me.btnxlsx = New DevExpress.XtraBars.BarButtonItem()
        Me.btnxls = New DevExpress.XtraBars.BarButtonItem()
        Me.btntxt = New DevExpress.XtraBars.BarButtonItem()
        Me.btntalep = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnsil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnkayitbil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYazdir = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCarKart = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.SeparatorControl1 = New DevExpress.XtraEditors.SeparatorControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.txtyol = New DevExpress.XtraEditors.TextEdit()
        Me.btnanaekran = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraTabPage6 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabControl2 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage7 = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl6 = New DevExpress.XtraGrid.GridControl()
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn46 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn47 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn48 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn49 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn50 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn51 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn52 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.XtraTabPage8 = New DevExpress.XtraTab.XtraTabPage()
        Me.PivotGridControl1 = New DevExpress.XtraPivotGrid.PivotGridControl()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DışaVerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PivotGridField1 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridField2 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridField3 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridField4 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridField5 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridField6 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridField7 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl3 = New DevExpress.XtraGrid.GridControl()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn39 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn40 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.StandaloneBarDockControl2 = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem23 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem24 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem25 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem26 = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItem22 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem9 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem15 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem27 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItem1 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarHeaderItem1 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarHeaderItem2 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItem28 = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.chkdil = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.XtraTabPage5 = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl5 = New DevExpress.XtraGrid.GridControl()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn35 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn38 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn42 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn43 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn44 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn45 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn36 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txttar = New DevExpress.XtraEditors.DateEdit()
        Me.txttalepno = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtcarkod = New DevExpress.XtraEditors.TextEdit()
        Me.txtcarunvan = New DevExpress.XtraEditors.TextEdit()
        Me.txtisinadi = New DevExpress.XtraEditors.TextEdit()
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit()
        Me.txtjobref = New DevExpress.XtraEditors.TextEdit()
        Me.txtTeklifTipi = New DevExpress.XtraEditors.TextEdit()
        Me.txtDosyaAdi = New DevExpress.XtraEditors.TextEdit()
        Me.txtsatkod = New DevExpress.XtraEditors.LookUpEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.txtid = New DevExpress.XtraEditors.TextEdit()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.FileSystemWatcher1 = New System.IO.FileSystemWatcher()
        Me.RecentButtonItem2 = New DevExpress.XtraBars.Ribbon.RecentButtonItem()
        Me.RecentTabItem2 = New DevExpress.XtraBars.Ribbon.RecentTabItem()
        Me.RecentStackPanel4 = New DevExpress.XtraBars.Ribbon.RecentStackPanel()
        Me.RecentTabItem1 = New DevExpress.XtraBars.Ribbon.RecentTabItem()
        Me.RecentStackPanel3 = New DevExpress.XtraBars.Ribbon.RecentStackPanel()
        Me.RecentPinItem2 = New DevExpress.XtraBars.Ribbon.RecentPinItem()
        Me.RecentPinItem1 = New DevExpress.XtraBars.Ribbon.RecentPinItem()
        Me.AdornerUIManager1 = New DevExpress.Utils.VisualEffects.AdornerUIManager(Me.components)
        Me.Badge1 = New DevExpress.Utils.VisualEffects.Badge()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage4.SuspendLayout()
        CType(Me.GridControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secMemo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.txtyol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage6.SuspendLayout()
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl2.SuspendLayout()
        Me.XtraTabPage7.SuspendLayout()
        CType(Me.GridControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage8.SuspendLayout()
        CType(Me.PivotGridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.XtraTabPage3.SuspendLayout()
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkdil, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage5.SuspendLayout()
        CType(Me.GridControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttalepno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcarkod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcarunvan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtisinadi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtjobref.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTeklifTipi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDosyaAdi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtsatkod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtid.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdornerUIManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.XtraTabControl1)
        Me.LayoutControl1.Controls.Add(Me.txttar)
        Me.LayoutControl1.Controls.Add(Me.txttalepno)
        Me.LayoutControl1.Controls.Add(Me.txtcarkod)
        Me.LayoutControl1.Controls.Add(Me.txtcarunvan)
        Me.LayoutControl1.Controls.Add(Me.txtisinadi)
        Me.LayoutControl1.Controls.Add(Me.CheckEdit1)
        Me.LayoutControl1.Controls.Add(Me.txtjobref)
        Me.LayoutControl1.Controls.Add(Me.txtTeklifTipi)
        Me.LayoutControl1.Controls.Add(Me.txtDosyaAdi)
        Me.LayoutControl1.Controls.Add(Me.txtsatkod)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 198)
        Me.LayoutControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(936, 611, 650, 400)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1794, 904)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.XtraTabControl1.Appearance.Options.UseBackColor = True
        Me.XtraTabControl1.Location = New System.Drawing.Point(4, 142)
        Me.XtraTabControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.PaintStyleName = "PropertyView"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(1786, 758)
        Me.XtraTabControl1.TabIndex = 2000000014
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage4, Me.XtraTabPage2, Me.XtraTabPage6, Me.XtraTabPage3, Me.XtraTabPage5})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.GridControl2)
        Me.XtraTabPage1.ImageOptions.Image = My.Resources.Resources.nesting16
        Me.XtraTabPage1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(1784, 734)
        Me.XtraTabPage1.Text = "Nestingler"
        '
        'GridControl2
        '
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl2.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GridControl2.Location = New System.Drawing.Point(0, 0)
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit1})
        Me.GridControl2.Size = New System.Drawing.Size(1784, 734)
        Me.GridControl2.TabIndex = 11
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView2.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumn14, Me.GridColumn15, Me.GridColumn16, Me.GridColumn17, Me.GridColumn18, Me.GridColumn19, Me.GridColumn21, Me.GridColumn22, Me.GridColumn23, Me.GridColumn24, Me.GridColumn25, Me.GridColumn26, Me.GridColumn27, Me.GridColumn28, Me.GridColumn1, Me.GridColumn2, Me.GridColumn57})
        Me.GridView2.DetailHeight = 431
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.IndicatorWidth = 47
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsEditForm.PopupEditFormWidth = 933
        Me.GridView2.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridView2.OptionsView.ColumnAutoWidth = False
        Me.GridView2.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView2.OptionsView.RowAutoHeight = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Kayıt No"
        Me.GridColumn11.FieldName = "RecID"
        Me.GridColumn11.MinWidth = 23
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "RecID", "{0}")})
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 0
        Me.GridColumn11.Width = 62
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Job Ref.No"
        Me.GridColumn12.FieldName = "JobRef"
        Me.GridColumn12.MinWidth = 23
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Width = 87
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Miktar"
        Me.GridColumn13.DisplayFormat.FormatString = "n2"
        Me.GridColumn13.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn13.FieldName = "Quantity"
        Me.GridColumn13.MinWidth = 23
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Quantity", "{0:n2}")})
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 7
        Me.GridColumn13.Width = 87
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Operasyon"
        Me.GridColumn14.FieldName = "Makine"
        Me.GridColumn14.MinWidth = 23
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 1
        Me.GridColumn14.Width = 87
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Kalite"
        Me.GridColumn15.FieldName = "Kalite"
        Me.GridColumn15.MinWidth = 23
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 2
        Me.GridColumn15.Width = 87
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Kalınlık"
        Me.GridColumn16.DisplayFormat.FormatString = "n2"
        Me.GridColumn16.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn16.FieldName = "Kalınlık"
        Me.GridColumn16.MinWidth = 23
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 4
        Me.GridColumn16.Width = 87
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Toplam Saç Ağırlık(Brüt)"
        Me.GridColumn17.DisplayFormat.FormatString = "n4"
        Me.GridColumn17.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn17.FieldName = "SWeight"
        Me.GridColumn17.MinWidth = 23
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SWeight", "{0:n4}")})
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 8
        Me.GridColumn17.Width = 87
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "Uzunluk"
        Me.GridColumn18.DisplayFormat.FormatString = "n2"
        Me.GridColumn18.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn18.FieldName = "Uzunluk"
        Me.GridColumn18.MinWidth = 23
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 5
        Me.GridColumn18.Width = 87
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "Genişlik"
        Me.GridColumn19.DisplayFormat.FormatString = "n2"
        Me.GridColumn19.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn19.FieldName = "Genişlik"
        Me.GridColumn19.MinWidth = 23
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 6
        Me.GridColumn19.Width = 87
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "X"
        Me.GridColumn21.DisplayFormat.FormatString = "n4"
        Me.GridColumn21.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn21.FieldName = "SXMax"
        Me.GridColumn21.MinWidth = 23
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 9
        Me.GridColumn21.Width = 87
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "Y"
        Me.GridColumn22.DisplayFormat.FormatString = "n4"
        Me.GridColumn22.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn22.FieldName = "SYMax"
        Me.GridColumn22.MinWidth = 23
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 10
        Me.GridColumn22.Width = 87
        '
        'GridColumn23
        '
        Me.GridColumn23.FieldName = "CNC"
        Me.GridColumn23.MinWidth = 23
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 3
        Me.GridColumn23.Width = 87
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "Kullanım (%)"
        Me.GridColumn24.DisplayFormat.FormatString = "n4"
        Me.GridColumn24.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn24.FieldName = "SProfit"
        Me.GridColumn24.MinWidth = 23
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SProfit", "{0:n4}")})
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 11
        Me.GridColumn24.Width = 85
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "Kullanılan Sac Ağırlığı"
        Me.GridColumn25.DisplayFormat.FormatString = "n4"
        Me.GridColumn25.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn25.FieldName = "TOPKULSAC"
        Me.GridColumn25.MinWidth = 23
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TOPKULSAC", "{0:n4}")})
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 13
        Me.GridColumn25.Width = 106
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "Toplam Süre (Saat)"
        Me.GridColumn26.DisplayFormat.FormatString = "n4"
        Me.GridColumn26.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn26.FieldName = "TSure"
        Me.GridColumn26.MinWidth = 23
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 14
        Me.GridColumn26.Width = 104
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "Hurda Ağırlığı"
        Me.GridColumn27.DisplayFormat.FormatString = "n4"
        Me.GridColumn27.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn27.FieldName = "HURDA"
        Me.GridColumn27.MinWidth = 23
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "HURDA", "{0:n4}")})
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 15
        Me.GridColumn27.Width = 90
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "Zaman"
        Me.GridColumn28.FieldName = "SAAT"
        Me.GridColumn28.MinWidth = 23
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 16
        Me.GridColumn28.Width = 87
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Iskarta"
        Me.GridColumn1.DisplayFormat.FormatString = "n4"
        Me.GridColumn1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn1.FieldName = "ISKARTA"
        Me.GridColumn1.MinWidth = 23
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ISKARTA", "{0:n4}")})
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 17
        Me.GridColumn1.Width = 87
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Iskarta Hesap"
        Me.GridColumn2.FieldName = "ISKARTA2"
        Me.GridColumn2.MinWidth = 23
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Width = 87
        '
        'GridColumn57
        '
        Me.GridColumn57.Caption = "Iskarta Yüzdesi"
        Me.GridColumn57.DisplayFormat.FormatString = "n4"
        Me.GridColumn57.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn57.FieldName = "SProfitS"
        Me.GridColumn57.MinWidth = 23
        Me.GridColumn57.Name = "GridColumn57"
        Me.GridColumn57.Visible = True
        Me.GridColumn57.VisibleIndex = 12
        Me.GridColumn57.Width = 87
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MAKINA", "Name1", 23, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ACIKLAMA", "Name2", 23, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.Default)})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = ""
        '
        'XtraTabPage4
        '
        Me.XtraTabPage4.AutoScroll = True
        Me.XtraTabPage4.Controls.Add(Me.GridControl4)
        Me.XtraTabPage4.ImageOptions.Image = My.Resources.Resources.treeview_16x16
        Me.XtraTabPage4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.XtraTabPage4.Name = "XtraTabPage4"
        Me.XtraTabPage4.Size = New System.Drawing.Size(1784, 734)
        Me.XtraTabPage4.Text = "Parçalar"
        '
        'GridControl4
        '
        Me.GridControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl4.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GridControl4.Location = New System.Drawing.Point(0, 0)
        Me.GridControl4.MainView = Me.GridView4
        Me.GridControl4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GridControl4.Name = "GridControl4"
        Me.GridControl4.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secMemo})
        Me.GridControl4.Size = New System.Drawing.Size(1784, 734)
        Me.GridControl4.TabIndex = 2
        Me.GridControl4.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView4})
        '
        'GridView4
        '
        Me.GridView4.Appearance.Empty.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView4.Appearance.Empty.Options.UseBackColor = True
        Me.GridView4.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView4.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView4.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView4.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GridView4.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView4.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView4.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView4.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView4.Appearance.Row.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView4.Appearance.Row.Options.UseBackColor = True
        Me.GridView4.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn20, Me.GridColumn29, Me.GridColumn30, Me.GridColumn31, Me.GridColumn32, Me.GridColumn33, Me.GridColumn34, Me.GridColumn37, Me.GridColumn53, Me.GridColumn54, Me.GridColumn55, Me.GridColumn41, Me.GridColumn56})
        Me.GridView4.DetailHeight = 431
        Me.GridView4.GridControl = Me.GridControl4
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsBehavior.Editable = False
        Me.GridView4.OptionsEditForm.PopupEditFormWidth = 933
        Me.GridView4.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView4.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridView4.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridView4.OptionsView.ColumnAutoWidth = False
        Me.GridView4.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView4.OptionsView.RowAutoHeight = True
        Me.GridView4.OptionsView.ShowFooter = True
        Me.GridView4.OptionsView.ShowGroupPanel = False
        Me.GridView4.OptionsView.ShowIndicator = False
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Job Ref. No"
        Me.GridColumn8.FieldName = "DIS_JobRef"
        Me.GridColumn8.MinWidth = 23
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "DIS_JobRef", "{0}")})
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 0
        Me.GridColumn8.Width = 87
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Parça İsmi"
        Me.GridColumn9.ColumnEdit = Me.secMemo
        Me.GridColumn9.FieldName = "PrdRef"
        Me.GridColumn9.MinWidth = 23
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 2
        Me.GridColumn9.Width = 87
        '
        'secMemo
        '
        Me.secMemo.Name = "secMemo"
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Miktar"
        Me.GridColumn10.DisplayFormat.FormatString = "n0"
        Me.GridColumn10.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn10.FieldName = "ADET"
        Me.GridColumn10.MinWidth = 23
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ADET", "{0:n0}")})
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 4
        Me.GridColumn10.Width = 87
        '
        'GridColumn20
        '
        Me.GridColumn20.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridColumn20.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumn20.Caption = "Operasyon"
        Me.GridColumn20.FieldName = "WrkRef"
        Me.GridColumn20.MinWidth = 23
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 3
        Me.GridColumn20.Width = 87
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "Kalite"
        Me.GridColumn29.FieldName = "DIS_MatRef"
        Me.GridColumn29.MinWidth = 23
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 5
        Me.GridColumn29.Width = 87
        '
        'GridColumn30
        '
        Me.GridColumn30.Caption = "Kalınlık"
        Me.GridColumn30.DisplayFormat.FormatString = "n2"
        Me.GridColumn30.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn30.FieldName = "DIS_Thickness"
        Me.GridColumn30.MinWidth = 23
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.Visible = True
        Me.GridColumn30.VisibleIndex = 6
        Me.GridColumn30.Width = 87
        '
        'GridColumn31
        '
        Me.GridColumn31.Caption = "Uzunluk"
        Me.GridColumn31.DisplayFormat.FormatString = "n2"
        Me.GridColumn31.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn31.FieldName = "DIS_Length"
        Me.GridColumn31.MinWidth = 23
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.Visible = True
        Me.GridColumn31.VisibleIndex = 7
        Me.GridColumn31.Width = 87
        '
        'GridColumn32
        '
        Me.GridColumn32.Caption = "Genişlik"
        Me.GridColumn32.DisplayFormat.FormatString = "n2"
        Me.GridColumn32.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn32.FieldName = "DIS_Width"
        Me.GridColumn32.MinWidth = 23
        Me.GridColumn32.Name = "GridColumn32"
        Me.GridColumn32.Visible = True
        Me.GridColumn32.VisibleIndex = 8
        Me.GridColumn32.Width = 87
        '
        'GridColumn33
        '
        Me.GridColumn33.Caption = "Net KG"
        Me.GridColumn33.CustomizationCaption = "Net KG"
        Me.GridColumn33.DisplayFormat.FormatString = "n3"
        Me.GridColumn33.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn33.FieldName = "Weight"
        Me.GridColumn33.MinWidth = 23
        Me.GridColumn33.Name = "GridColumn33"
        Me.GridColumn33.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Weight", "{0:n3}")})
        Me.GridColumn33.Visible = True
        Me.GridColumn33.VisibleIndex = 9
        Me.GridColumn33.Width = 87
        '
        'GridColumn34
        '
        Me.GridColumn34.Caption = "Toplam Net KG"
        Me.GridColumn34.DisplayFormat.FormatString = "n3"
        Me.GridColumn34.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn34.FieldName = "TOPLAMNET"
        Me.GridColumn34.MinWidth = 23
        Me.GridColumn34.Name = "GridColumn34"
        Me.GridColumn34.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TOPLAMNET", "{0:n3}")})
        Me.GridColumn34.Visible = True
        Me.GridColumn34.VisibleIndex = 10
        Me.GridColumn34.Width = 87
        '
        'GridColumn37
        '
        Me.GridColumn37.Caption = "Nst Ref."
        Me.GridColumn37.FieldName = "NstRef"
        Me.GridColumn37.MinWidth = 23
        Me.GridColumn37.Name = "GridColumn37"
        Me.GridColumn37.Visible = True
        Me.GridColumn37.VisibleIndex = 11
        Me.GridColumn37.Width = 87
        '
        'GridColumn53
        '
        Me.GridColumn53.Caption = "Süre"
        Me.GridColumn53.DisplayFormat.FormatString = "n2"
        Me.GridColumn53.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn53.FieldName = "OTime"
        Me.GridColumn53.MinWidth = 23
        Me.GridColumn53.Name = "GridColumn53"
        Me.GridColumn53.Visible = True
        Me.GridColumn53.VisibleIndex = 12
        Me.GridColumn53.Width = 87
        '
        'GridColumn54
        '
        Me.GridColumn54.Caption = "Brüt KG"
        Me.GridColumn54.DisplayFormat.FormatString = "n3"
        Me.GridColumn54.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn54.FieldName = "BRUT"
        Me.GridColumn54.MinWidth = 23
        Me.GridColumn54.Name = "GridColumn54"
        Me.GridColumn54.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BRUT", "{0:n3}")})
        Me.GridColumn54.Visible = True
        Me.GridColumn54.VisibleIndex = 13
        Me.GridColumn54.Width = 87
        '
        'GridColumn55
        '
        Me.GridColumn55.Caption = "Toplam Brüt"
        Me.GridColumn55.DisplayFormat.FormatString = "n3"
        Me.GridColumn55.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn55.FieldName = "TOPLAMBRUT"
        Me.GridColumn55.MinWidth = 23
        Me.GridColumn55.Name = "GridColumn55"
        Me.GridColumn55.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TOPLAMBRUT", "{0:n3}")})
        Me.GridColumn55.Visible = True
        Me.GridColumn55.VisibleIndex = 14
        Me.GridColumn55.Width = 87
        '
        'GridColumn41
        '
        Me.GridColumn41.Caption = "Parça Kodu"
        Me.GridColumn41.FieldName = "PrdRefNo"
        Me.GridColumn41.MinWidth = 23
        Me.GridColumn41.Name = "GridColumn41"
        Me.GridColumn41.Visible = True
        Me.GridColumn41.VisibleIndex = 1
        Me.GridColumn41.Width = 97
        '
        'GridColumn56
        '
        Me.GridColumn56.Caption = "Kayıt No"
        Me.GridColumn56.FieldName = "RecID"
        Me.GridColumn56.MinWidth = 23
        Me.GridColumn56.Name = "GridColumn56"
        Me.GridColumn56.Visible = True
        Me.GridColumn56.VisibleIndex = 15
        Me.GridColumn56.Width = 87
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.GridControl1)
        Me.XtraTabPage2.Controls.Add(Me.SeparatorControl1)
        Me.XtraTabPage2.Controls.Add(Me.PanelControl1)
        Me.XtraTabPage2.ImageOptions.Image = CType(resources.GetObject("XtraTabPage2.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(1784, 742)
        Me.XtraTabPage2.Text = "Dokuman"
        '
        'GridControl1
        '
        Me.GridControl1.AllowDrop = True
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GridControl1.Location = New System.Drawing.Point(0, 45)
        Me.GridControl1.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.GridControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.GridControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GridControl1.MenuManager = Me.RibbonControl1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButtonEdit1, Me.RepositoryItemPictureEdit1, Me.RepositoryItemTextEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(1784, 697)
        Me.GridControl1.TabIndex = 13
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        Me.RibbonControl1.SetPopupContextMenu(Me.GridControl1, Me.PopupMenu1)
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.GridView1.ColumnPanelRowHeight = 31
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7})
        Me.GridView1.DetailHeight = 431
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsEditForm.PopupEditFormWidth = 933
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsView.ShowDetailButtons = False
        Me.GridView1.OptionsView.ShowErrorPanel = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.RowHeight = 31
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Adı"
        Me.GridColumn3.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.GridColumn3.FieldName = "name"
        Me.GridColumn3.MinWidth = 23
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "name", "{0}")})
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 1
        Me.GridColumn3.Width = 181
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.ContextImageOptions.AllowChangeAnimation = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepositoryItemTextEdit1.ContextImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Oluşturma Zamanı"
        Me.GridColumn4.DisplayFormat.FormatString = "g"
        Me.GridColumn4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn4.FieldName = "tarih"
        Me.GridColumn4.MinWidth = 23
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 2
        Me.GridColumn4.Width = 149
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Boyut"
        Me.GridColumn5.DisplayFormat.FormatString = "### ##0.## KB"
        Me.GridColumn5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn5.FieldName = "boyut"
        Me.GridColumn5.MinWidth = 23
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "boyut", "{0:### ##0.## KB}")})
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 3
        Me.GridColumn5.Width = 146
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = " "
        Me.GridColumn6.ColumnEdit = Me.RepositoryItemPictureEdit1
        Me.GridColumn6.FieldName = "resim"
        Me.GridColumn6.MinWidth = 23
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.OptionsColumn.AllowFocus = False
        Me.GridColumn6.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn6.OptionsColumn.AllowMove = False
        Me.GridColumn6.OptionsColumn.ShowCaption = False
        Me.GridColumn6.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn6.OptionsFilter.AllowFilter = False
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 0
        Me.GridColumn6.Width = 37
        '
        'RepositoryItemPictureEdit1
        '
        Me.RepositoryItemPictureEdit1.Name = "RepositoryItemPictureEdit1"
        Me.RepositoryItemPictureEdit1.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Uzantı"
        Me.GridColumn7.FieldName = "uzanti"
        Me.GridColumn7.MinWidth = 23
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 4
        Me.GridColumn7.Width = 87
        '
        'RibbonControl1
        '
        Me.RibbonControl1.EmptyAreaImageOptions.ImagePadding = New System.Windows.Forms.Padding(35, 37, 35, 37)
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.btnsacihtiyaclist, Me.btnyenile, Me.btnrefresh, Me.btncopy, Me.btnpaste, Me.btnnewfolder, Me.btnrename, Me.btnopen, Me.btndelete, Me.BarSubItem1, Me.btndoc, Me.btndocx, Me.btnxls, Me.btnxlsx, Me.btntxt, Me.btntalep, Me.BarButtonItem4, Me.btnsil, Me.btnkayitbil, Me.btnYazdir, Me.BarButtonItem6, Me.BarButtonItem7, Me.btnCarKart})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RibbonControl1.MaxItemId = 29
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.OptionsCustomizationForm.FormIcon = CType(resources.GetObject("resource.FormIcon"), System.Drawing.Icon)
        Me.RibbonControl1.OptionsMenuMinWidth = 385
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.ShowQatLocationSelector = False
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1794, 198)
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Kaydet"
        Me.BarButtonItem1.Id = 1
        Me.BarButtonItem1.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem1.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Teklif Listesi"
        Me.BarButtonItem2.Id = 2
        Me.BarButtonItem2.ImageOptions.Image = My.Resources.Resources.liste24
        Me.BarButtonItem2.ImageOptions.LargeImage = My.Resources.Resources.liste24
        Me.BarButtonItem2.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Kapat"
        Me.BarButtonItem3.Id = 3
        Me.BarButtonItem3.ImageOptions.Image = CType(resources.GetObject("BarButtonItem3.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem3.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem3.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem3.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'btnsacihtiyaclist
        '
        Me.btnsacihtiyaclist.Caption = "Sac İhtiyacı"
        Me.btnsacihtiyaclist.Enabled = False
        Me.btnsacihtiyaclist.Id = 4
        Me.btnsacihtiyaclist.ImageOptions.Image = CType(resources.GetObject("btnsacihtiyaclist.ImageOptions.Image"), System.Drawing.Image)
        Me.btnsacihtiyaclist.ImageOptions.LargeImage = CType(resources.GetObject("btnsacihtiyaclist.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnsacihtiyaclist.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F7), System.Windows.Forms.Keys))
        Me.btnsacihtiyaclist.Name = "btnsacihtiyaclist"
        '
        'btnyenile
        '
        Me.btnyenile.Caption = "Verileri Yenile"
        Me.btnyenile.Enabled = False
        Me.btnyenile.Id = 5
        Me.btnyenile.ImageOptions.Image = CType(resources.GetObject("btnyenile.ImageOptions.Image"), System.Drawing.Image)
        Me.btnyenile.ImageOptions.LargeImage = CType(resources.GetObject("btnyenile.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnyenile.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnyenile.Name = "btnyenile"
        Me.btnyenile.RibbonStyle = CType((DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText Or DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText), DevExpress.XtraBars.Ribbon.RibbonItemStyles)
        '
        'btnrefresh
        '
        Me.btnrefresh.Caption = "Yenile"
        Me.btnrefresh.Id = 6
        Me.btnrefresh.ImageOptions.Image = CType(resources.GetObject("btnrefresh.ImageOptions.Image"), System.Drawing.Image)
        Me.btnrefresh.ImageOptions.LargeImage = CType(resources.GetObject("btnrefresh.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnrefresh.Name = "btnrefresh"
        '
        'btncopy
        '
        Me.btncopy.Caption = "Kopyala"
        Me.btncopy.Id = 7
        Me.btncopy.ImageOptions.Image = CType(resources.GetObject("btncopy.ImageOptions.Image"), System.Drawing.Image)
        Me.btncopy.ImageOptions.LargeImage = CType(resources.GetObject("btncopy.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btncopy.Name = "btncopy"
        '
        'btnpaste
        '
        Me.btnpaste.Caption = "Yapıştır"
        Me.btnpaste.Id = 8
        Me.btnpaste.ImageOptions.Image = CType(resources.GetObject("btnpaste.ImageOptions.Image"), System.Drawing.Image)
        Me.btnpaste.ImageOptions.LargeImage = CType(resources.GetObject("btnpaste.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnpaste.Name = "btnpaste"
        '
        'btnnewfolder
        '
        Me.btnnewfolder.Caption = "Yeni Klasör"
        Me.btnnewfolder.Id = 9
        Me.btnnewfolder.ImageOptions.Image = My.Resources.Resources.folder16
        Me.btnnewfolder.Name = "btnnewfolder"
        '
        'btnrename
        '
        Me.btnrename.Caption = "Adını Değiştir"
        Me.btnrename.Id = 10
        Me.btnrename.ImageOptions.Image = CType(resources.GetObject("btnrename.ImageOptions.Image"), System.Drawing.Image)
        Me.btnrename.ImageOptions.LargeImage = CType(resources.GetObject("btnrename.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnrename.Name = "btnrename"
        '
        'btnopen
        '
        Me.btnopen.Caption = "Aç"
        Me.btnopen.Id = 11
        Me.btnopen.ImageOptions.Image = My.Resources.Resources.ac16
        Me.btnopen.Name = "btnopen"
        '
        'btndelete
        '
        Me.btndelete.Caption = "Sil"
        Me.btndelete.Id = 13
        Me.btndelete.ImageOptions.Image = CType(resources.GetObject("btndelete.ImageOptions.Image"), System.Drawing.Image)
        Me.btndelete.ImageOptions.LargeImage = CType(resources.GetObject("btndelete.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btndelete.Name = "btndelete"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Yeni"
        Me.BarSubItem1.Id = 14
        Me.BarSubItem1.ImageOptions.Image = CType(resources.GetObject("BarSubItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnnewfolder), New DevExpress.XtraBars.LinkPersistInfo(Me.btndocx, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btndoc), New DevExpress.XtraBars.LinkPersistInfo(Me.btnxlsx, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnxls), New DevExpress.XtraBars.LinkPersistInfo(Me.btntxt, True)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'btndocx
        '
        Me.btndocx.Caption = "Yeni Word Belgesi (.docx)"
        Me.btndocx.Id = 16
        Me.btndocx.ImageOptions.Image = CType(resources.GetObject("btndocx.ImageOptions.Image"), System.Drawing.Image)
        Me.btndocx.ImageOptions.LargeImage = CType(resources.GetObject("btndocx.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btndocx.Name = "btndocx"
        '
        'btndoc
        '
        Me.btndoc.Caption = "Yeni Word Belgesi (.doc 2003)"
        Me.btndoc.Id = 15
        Me.btndoc.ImageOptions.Image = CType(resources.GetObject("btndoc.ImageOptions.Image"), System.Drawing.Image)
        Me.btndoc.ImageOptions.LargeImage = CType(resources.GetObject("btndoc.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btndoc.Name = "btndoc"
        '
        'btnxlsx
        '
        Me.btnxlsx.Caption = "Yeni Excel Çalışma Kitabı (.xlsx)"
        Me.btnxlsx.Id = 18
        Me.btnxlsx.ImageOptions.Image = CType(resources.GetObject("btnxlsx.ImageOptions.Image"), System.Drawing.Image)
        Me.btnxlsx.ImageOptions.LargeImage = CType(resources.GetObject("btnxlsx.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnxlsx.Name = "btnxlsx"
        '
        'btnxls
        '
        Me.btnxls.Caption = "Yeni Excel Çalışma Kitabı (.xls 2003)"
        Me.btnxls.Id = 17
        Me.btnxls.ImageOptions.Image = CType(resources.GetObject("btnxls.ImageOptions.Image"), System.Drawing.Image)
        Me.btnxls.ImageOptions.LargeImage = CType(resources.GetObject("btnxls.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnxls.Name = "btnxls"
        '
        'btntxt
        '
        Me.btntxt.Caption = "Yeni Metin Belgesi (.txt)"
        Me.btntxt.Id = 19
        Me.btntxt.ImageOptions.Image = CType(resources.GetObject("btntxt.ImageOptions.Image"), System.Drawing.Image)
        Me.btntxt.ImageOptions.LargeImage = CType(resources.GetObject("btntxt.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btntxt.Name = "btntxt"
        '
        'btntalep
        '
        Me.btntalep.Caption = "Talep Fişini Görüntüle"
        Me.btntalep.Enabled = False
        Me.btntalep.Id = 20
        Me.btntalep.ImageOptions.Image = CType(resources.GetObject("btntalep.ImageOptions.Image"), System.Drawing.Image)
        Me.btntalep.ImageOptions.LargeImage = CType(resources.GetObject("btntalep.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btntalep.Name = "btntalep"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Yeni Talep"
        Me.BarButtonItem4.Id = 21
        Me.BarButtonItem4.ImageOptions.LargeImage = My.Resources.Resources.talep32
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'btnsil
        '
        Me.btnsil.Caption = "Sil"
        Me.btnsil.Enabled = False
        Me.btnsil.Id = 22
        Me.btnsil.ImageOptions.Image = CType(resources.GetObject("btnsil.ImageOptions.Image"), System.Drawing.Image)
        Me.btnsil.ImageOptions.LargeImage = CType(resources.GetObject("btnsil.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnsil.Name = "btnsil"
        Me.btnsil.RibbonStyle = CType((DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText Or DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText), DevExpress.XtraBars.Ribbon.RibbonItemStyles)
        '
        'btnkayitbil
        '
        Me.btnkayitbil.Caption = "Kayıt Bilgisi"
        Me.btnkayitbil.Enabled = False
        Me.btnkayitbil.Id = 23
        Me.btnkayitbil.ImageOptions.Image = CType(resources.GetObject("btnkayitbil.ImageOptions.Image"), System.Drawing.Image)
        Me.btnkayitbil.ImageOptions.LargeImage = CType(resources.GetObject("btnkayitbil.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnkayitbil.Name = "btnkayitbil"
        '
        'btnYazdir
        '
        Me.btnYazdir.Caption = "Yazdır"
        Me.btnYazdir.Enabled = False
        Me.btnYazdir.Id = 25
        Me.btnYazdir.ImageOptions.Image = My.Resources.Resources.print_16x16
        Me.btnYazdir.ImageOptions.LargeImage = My.Resources.Resources.print_32x32
        Me.btnYazdir.Name = "btnYazdir"
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "Yazdır"
        Me.BarButtonItem6.Id = 26
        Me.BarButtonItem6.Name = "BarButtonItem6"
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "Kapat"
        Me.BarButtonItem7.Id = 27
        Me.BarButtonItem7.ImageOptions.Image = CType(resources.GetObject("BarButtonItem7.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem7.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem7.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem7.Name = "BarButtonItem7"
        '
        'btnCarKart
        '
        Me.btnCarKart.Caption = "Müşteri Bilgileri"
        Me.btnCarKart.Enabled = False
        Me.btnCarKart.Id = 28
        Me.btnCarKart.ImageOptions.Image = CType(resources.GetObject("btnCarKart.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCarKart.Name = "btnCarKart"
        Me.btnCarKart.RibbonStyle = CType(((DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large Or DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText) Or DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText), DevExpress.XtraBars.Ribbon.RibbonItemStyles)
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "İşlemler"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnsil)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnyenile)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnYazdir)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem2, True)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnsacihtiyaclist)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem4, True)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btntalep)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnCarKart)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnkayitbil)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem7, True)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "İşlemler"
        '
        'RepositoryItemButtonEdit1
        '
        Me.RepositoryItemButtonEdit1.AutoHeight = False
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        '
        'SeparatorControl1
        '
        Me.SeparatorControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SeparatorControl1.LineAlignment = DevExpress.XtraEditors.Alignment.Near
        Me.SeparatorControl1.Location = New System.Drawing.Point(0, 30)
        Me.SeparatorControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.SeparatorControl1.Name = "SeparatorControl1"
        Me.SeparatorControl1.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.SeparatorControl1.Size = New System.Drawing.Size(1784, 15)
        Me.SeparatorControl1.TabIndex = 17
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.txtyol)
        Me.PanelControl1.Controls.Add(Me.btnanaekran)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1784, 30)
        Me.PanelControl1.TabIndex = 16
        '
        'txtyol
        '
        Me.txtyol.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtyol.Location = New System.Drawing.Point(30, 0)
        Me.txtyol.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtyol.MenuManager = Me.RibbonControl1
        Me.txtyol.Name = "txtyol"
        Me.txtyol.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtyol.Properties.Appearance.Options.UseBackColor = True
        Me.txtyol.Properties.AutoHeight = False
        Me.txtyol.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtyol.Properties.ReadOnly = True
        Me.txtyol.Size = New System.Drawing.Size(1754, 30)
        Me.txtyol.TabIndex = 14
        '
        'btnanaekran
        '
        Me.btnanaekran.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnanaekran.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnanaekran.ImageOptions.Image = CType(resources.GetObject("btnanaekran.ImageOptions.Image"), System.Drawing.Image)
        Me.btnanaekran.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnanaekran.Location = New System.Drawing.Point(0, 0)
        Me.btnanaekran.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnanaekran.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnanaekran.Name = "btnanaekran"
        Me.btnanaekran.Size = New System.Drawing.Size(30, 30)
        Me.btnanaekran.TabIndex = 15
        '
        'XtraTabPage6
        '
        Me.XtraTabPage6.AutoScroll = True
        Me.XtraTabPage6.Controls.Add(Me.XtraTabControl2)
        Me.XtraTabPage6.ImageOptions.Image = My.Resources.Resources.teklif16
        Me.XtraTabPage6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.XtraTabPage6.Name = "XtraTabPage6"
        Me.XtraTabPage6.Size = New System.Drawing.Size(1784, 742)
        Me.XtraTabPage6.Text = "Teklif"
        '
        'XtraTabControl2
        '
        Me.XtraTabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl2.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.XtraTabControl2.Name = "XtraTabControl2"
        Me.XtraTabControl2.SelectedTabPage = Me.XtraTabPage7
        Me.XtraTabControl2.Size = New System.Drawing.Size(1784, 742)
        Me.XtraTabControl2.TabIndex = 1
        Me.XtraTabControl2.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage7, Me.XtraTabPage8})
        '
        'XtraTabPage7
        '
        Me.XtraTabPage7.Controls.Add(Me.GridControl6)
        Me.XtraTabPage7.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.XtraTabPage7.Name = "XtraTabPage7"
        Me.XtraTabPage7.PageVisible = False
        Me.XtraTabPage7.Size = New System.Drawing.Size(1782, 708)
        Me.XtraTabPage7.Text = "Detay"
        '
        'GridControl6
        '
        Me.GridControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl6.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GridControl6.Location = New System.Drawing.Point(0, 0)
        Me.GridControl6.MainView = Me.GridView6
        Me.GridControl6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GridControl6.Name = "GridControl6"
        Me.GridControl6.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit2})
        Me.GridControl6.Size = New System.Drawing.Size(1782, 708)
        Me.GridControl6.TabIndex = 2
        Me.GridControl6.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView6})
        '
        'GridView6
        '
        Me.GridView6.ColumnPanelRowHeight = 43
        Me.GridView6.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn46, Me.GridColumn47, Me.GridColumn48, Me.GridColumn49, Me.GridColumn50, Me.GridColumn51, Me.GridColumn52})
        Me.GridView6.DetailHeight = 431
        Me.GridView6.GridControl = Me.GridControl6
        Me.GridView6.Name = "GridView6"
        Me.GridView6.OptionsBehavior.Editable = False
        Me.GridView6.OptionsEditForm.PopupEditFormWidth = 933
        Me.GridView6.OptionsView.ColumnAutoWidth = False
        Me.GridView6.OptionsView.ShowFooter = True
        Me.GridView6.OptionsView.ShowGroupPanel = False
        '
        'GridColumn46
        '
        Me.GridColumn46.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 8.5!, System.Drawing.FontStyle.Bold)
        Me.GridColumn46.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn46.AppearanceHeader.Options.UseFont = True
        Me.GridColumn46.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn46.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn46.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn46.Caption = "İşlem"
        Me.GridColumn46.ColumnEdit = Me.RepositoryItemLookUpEdit2
        Me.GridColumn46.FieldName = "Makine"
        Me.GridColumn46.MinWidth = 23
        Me.GridColumn46.Name = "GridColumn46"
        Me.GridColumn46.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "Makine", "{0:n0}")})
        Me.GridColumn46.Visible = True
        Me.GridColumn46.VisibleIndex = 0
        Me.GridColumn46.Width = 87
        '
        'RepositoryItemLookUpEdit2
        '
        Me.RepositoryItemLookUpEdit2.AutoHeight = False
        Me.RepositoryItemLookUpEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit2.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ACIKLAMA", "Name1", 23, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MAKINA", "MAKINA", 23, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.Default)})
        Me.RepositoryItemLookUpEdit2.Name = "RepositoryItemLookUpEdit2"
        Me.RepositoryItemLookUpEdit2.NullText = ""
        '
        'GridColumn47
        '
        Me.GridColumn47.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 8.5!, System.Drawing.FontStyle.Bold)
        Me.GridColumn47.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn47.AppearanceHeader.Options.UseFont = True
        Me.GridColumn47.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn47.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn47.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn47.Caption = "Kalınlık"
        Me.GridColumn47.FieldName = "Kalinlik"
        Me.GridColumn47.MinWidth = 23
        Me.GridColumn47.Name = "GridColumn47"
        Me.GridColumn47.Visible = True
        Me.GridColumn47.VisibleIndex = 1
        Me.GridColumn47.Width = 87
        '
        'GridColumn48
        '
        Me.GridColumn48.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 8.5!, System.Drawing.FontStyle.Bold)
        Me.GridColumn48.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn48.AppearanceHeader.Options.UseFont = True
        Me.GridColumn48.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn48.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn48.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn48.Caption = "Kalite"
        Me.GridColumn48.FieldName = "Kalite"
        Me.GridColumn48.MinWidth = 23
        Me.GridColumn48.Name = "GridColumn48"
        Me.GridColumn48.Visible = True
        Me.GridColumn48.VisibleIndex = 2
        Me.GridColumn48.Width = 87
        '
        'GridColumn49
        '
        Me.GridColumn49.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 8.5!, System.Drawing.FontStyle.Bold)
        Me.GridColumn49.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn49.AppearanceHeader.Options.UseFont = True
        Me.GridColumn49.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn49.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn49.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn49.Caption = "Adet"
        Me.GridColumn49.DisplayFormat.FormatString = "n0"
        Me.GridColumn49.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn49.FieldName = "Quantity"
        Me.GridColumn49.MinWidth = 23
        Me.GridColumn49.Name = "GridColumn49"
        Me.GridColumn49.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Quantity", "{0:n2}")})
        Me.GridColumn49.Visible = True
        Me.GridColumn49.VisibleIndex = 3
        Me.GridColumn49.Width = 87
        '
        'GridColumn50
        '
        Me.GridColumn50.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 8.5!, System.Drawing.FontStyle.Bold)
        Me.GridColumn50.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn50.AppearanceHeader.Options.UseFont = True
        Me.GridColumn50.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn50.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn50.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn50.Caption = "Net Kg"
        Me.GridColumn50.DisplayFormat.FormatString = "n0"
        Me.GridColumn50.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn50.FieldName = "NET KG"
        Me.GridColumn50.MinWidth = 23
        Me.GridColumn50.Name = "GridColumn50"
        Me.GridColumn50.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NET KG", "{0:n2}")})
        Me.GridColumn50.Visible = True
        Me.GridColumn50.VisibleIndex = 4
        Me.GridColumn50.Width = 87
        '
        'GridColumn51
        '
        Me.GridColumn51.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 8.5!, System.Drawing.FontStyle.Bold)
        Me.GridColumn51.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn51.AppearanceHeader.Options.UseFont = True
        Me.GridColumn51.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn51.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn51.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn51.Caption = "Brüt Ağırlık"
        Me.GridColumn51.DisplayFormat.FormatString = "n0"
        Me.GridColumn51.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn51.FieldName = "BrutAgirlik"
        Me.GridColumn51.MinWidth = 23
        Me.GridColumn51.Name = "GridColumn51"
        Me.GridColumn51.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BrutAgirlik", "{0:n2}")})
        Me.GridColumn51.Visible = True
        Me.GridColumn51.VisibleIndex = 5
        Me.GridColumn51.Width = 87
        '
        'GridColumn52
        '
        Me.GridColumn52.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 8.5!, System.Drawing.FontStyle.Bold)
        Me.GridColumn52.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn52.AppearanceHeader.Options.UseFont = True
        Me.GridColumn52.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn52.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn52.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn52.Caption = "Süre"
        Me.GridColumn52.FieldName = "SURE"
        Me.GridColumn52.MinWidth = 23
        Me.GridColumn52.Name = "GridColumn52"
        Me.GridColumn52.Visible = True
        Me.GridColumn52.VisibleIndex = 6
        Me.GridColumn52.Width = 87
        '
        'XtraTabPage8
        '
        Me.XtraTabPage8.Controls.Add(Me.PivotGridControl1)
        Me.XtraTabPage8.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.XtraTabPage8.Name = "XtraTabPage8"
        Me.XtraTabPage8.Size = New System.Drawing.Size(1781, 691)
        Me.XtraTabPage8.Text = "Özet"
        '
        'PivotGridControl1
        '
        Me.PivotGridControl1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.PivotGridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PivotGridControl1.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {Me.PivotGridField1, Me.PivotGridField2, Me.PivotGridField3, Me.PivotGridField4, Me.PivotGridField5, Me.PivotGridField6, Me.PivotGridField7})
        Me.PivotGridControl1.Location = New System.Drawing.Point(0, 0)
        Me.PivotGridControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PivotGridControl1.Name = "PivotGridControl1"
        Me.PivotGridControl1.OptionsDataField.RowHeaderWidth = 117
        Me.PivotGridControl1.OptionsView.RowTreeOffset = 24
        Me.PivotGridControl1.OptionsView.RowTreeWidth = 117
        Me.PivotGridControl1.OptionsView.ShowColumnHeaders = False
        Me.PivotGridControl1.OptionsView.ShowColumnTotals = False
        Me.PivotGridControl1.OptionsView.ShowDataHeaders = False
        Me.PivotGridControl1.OptionsView.ShowFilterHeaders = False
        Me.PivotGridControl1.OptionsView.ShowRowTotals = False
        Me.PivotGridControl1.Size = New System.Drawing.Size(1781, 691)
        Me.PivotGridControl1.TabIndex = 0
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DışaVerToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(149, 28)
        '
        'DışaVerToolStripMenuItem
        '
        Me.DışaVerToolStripMenuItem.Name = "DışaVerToolStripMenuItem"
        Me.DışaVerToolStripMenuItem.Size = New System.Drawing.Size(148, 24)
        Me.DışaVerToolStripMenuItem.Text = "Excel'e Ver"
        '
        'PivotGridField1
        '
        Me.PivotGridField1.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.PivotGridField1.AreaIndex = 0
        Me.PivotGridField1.Caption = "Kalite"
        Me.PivotGridField1.FieldName = "DIS_MatRef"
        Me.PivotGridField1.MinWidth = 23
        Me.PivotGridField1.Name = "PivotGridField1"
        Me.PivotGridField1.Width = 117
        '
        'PivotGridField2
        '
        Me.PivotGridField2.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.PivotGridField2.AreaIndex = 3
        Me.PivotGridField2.Caption = "Brüt"
        Me.PivotGridField2.CellFormat.FormatString = "n2"
        Me.PivotGridField2.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PivotGridField2.FieldName = "TOPLAMBRUT"
        Me.PivotGridField2.MinWidth = 23
        Me.PivotGridField2.Name = "PivotGridField2"
        Me.PivotGridField2.Width = 117
        '
        'PivotGridField3
        '
        Me.PivotGridField3.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.PivotGridField3.AreaIndex = 2
        Me.PivotGridField3.Caption = "Net"
        Me.PivotGridField3.CellFormat.FormatString = "n2"
        Me.PivotGridField3.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PivotGridField3.FieldName = "TOPLAMNET"
        Me.PivotGridField3.MinWidth = 23
        Me.PivotGridField3.Name = "PivotGridField3"
        Me.PivotGridField3.Width = 117
        '
        'PivotGridField4
        '
        Me.PivotGridField4.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.PivotGridField4.AreaIndex = 1
        Me.PivotGridField4.Caption = "Miktar"
        Me.PivotGridField4.CellFormat.FormatString = "n0"
        Me.PivotGridField4.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PivotGridField4.FieldName = "ADET"
        Me.PivotGridField4.MinWidth = 23
        Me.PivotGridField4.Name = "PivotGridField4"
        Me.PivotGridField4.Width = 117
        '
        'PivotGridField5
        '
        Me.PivotGridField5.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.PivotGridField5.AreaIndex = 1
        Me.PivotGridField5.Caption = "İşlem"
        Me.PivotGridField5.FieldName = "WrkRef"
        Me.PivotGridField5.MinWidth = 23
        Me.PivotGridField5.Name = "PivotGridField5"
        Me.PivotGridField5.Width = 117
        '
        'PivotGridField6
        '
        Me.PivotGridField6.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.PivotGridField6.AreaIndex = 2
        Me.PivotGridField6.Caption = "Kalınlık"
        Me.PivotGridField6.FieldName = "DIS_Thickness"
        Me.PivotGridField6.MinWidth = 23
        Me.PivotGridField6.Name = "PivotGridField6"
        Me.PivotGridField6.Width = 117
        '
        'PivotGridField7
        '
        Me.PivotGridField7.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.PivotGridField7.AreaIndex = 0
        Me.PivotGridField7.Caption = "Toplam Süre"
        Me.PivotGridField7.FieldName = "TOPLAMSURE"
        Me.PivotGridField7.MinWidth = 23
        Me.PivotGridField7.Name = "PivotGridField7"
        Me.PivotGridField7.Width = 117
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.GridControl3)
        Me.XtraTabPage3.Controls.Add(Me.StandaloneBarDockControl2)
        Me.XtraTabPage3.ImageOptions.Image = CType(resources.GetObject("XtraTabPage3.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(1784, 742)
        Me.XtraTabPage3.Text = "Teknik Notlar"
        '
        'GridControl3
        '
        Me.GridControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl3.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GridControl3.Location = New System.Drawing.Point(36, 0)
        Me.GridControl3.MainView = Me.GridView3
        Me.GridControl3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GridControl3.Name = "GridControl3"
        Me.GridControl3.Size = New System.Drawing.Size(1748, 742)
        Me.GridControl3.TabIndex = 2000000013
        Me.GridControl3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView3})
        '
        'GridView3
        '
        Me.GridView3.ColumnPanelRowHeight = 43
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn39, Me.GridColumn40})
        Me.GridView3.DetailHeight = 431
        Me.GridView3.GridControl = Me.GridControl3
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsBehavior.Editable = False
        Me.GridView3.OptionsEditForm.PopupEditFormWidth = 933
        Me.GridView3.OptionsView.ColumnAutoWidth = False
        Me.GridView3.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView3.OptionsView.ShowAutoFilterRow = True
        Me.GridView3.OptionsView.ShowFooter = True
        Me.GridView3.OptionsView.ShowGroupPanel = False
        Me.GridView3.OptionsView.ShowIndicator = False
        Me.GridView3.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView3.RowHeight = 31
        '
        'GridColumn39
        '
        Me.GridColumn39.Caption = "İlgili Blüm"
        Me.GridColumn39.FieldName = "CARDETBOLUM"
        Me.GridColumn39.MinWidth = 23
        Me.GridColumn39.Name = "GridColumn39"
        Me.GridColumn39.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "CARDETBOLUM", "{0}")})
        Me.GridColumn39.Visible = True
        Me.GridColumn39.VisibleIndex = 0
        Me.GridColumn39.Width = 154
        '
        'GridColumn40
        '
        Me.GridColumn40.Caption = "Teknik Not"
        Me.GridColumn40.FieldName = "CARDETNOT"
        Me.GridColumn40.MinWidth = 23
        Me.GridColumn40.Name = "GridColumn40"
        Me.GridColumn40.Visible = True
        Me.GridColumn40.VisibleIndex = 1
        Me.GridColumn40.Width = 587
        '
        'StandaloneBarDockControl2
        '
        Me.StandaloneBarDockControl2.CausesValidation = False
        Me.StandaloneBarDockControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.StandaloneBarDockControl2.IsVertical = True
        Me.StandaloneBarDockControl2.Location = New System.Drawing.Point(0, 0)
        Me.StandaloneBarDockControl2.Manager = Me.BarManager1
        Me.StandaloneBarDockControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.StandaloneBarDockControl2.Name = "StandaloneBarDockControl2"
        Me.StandaloneBarDockControl2.Size = New System.Drawing.Size(36, 742)
        Me.StandaloneBarDockControl2.Text = "StandaloneBarDockControl2"
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar3})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl2)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem22, Me.BarButtonItem9, Me.BarButtonItem15, Me.BarButtonItem27, Me.BarCheckItem1, Me.BarHeaderItem1, Me.BarHeaderItem2, Me.BarButtonItem28, Me.BarButtonItem23, Me.BarButtonItem24, Me.BarButtonItem25, Me.BarButtonItem26})
        Me.BarManager1.MaxItemId = 40
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit2, Me.chkdil})
        '
        'Bar3
        '
        Me.Bar3.BarName = "Custom 3"
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar3.FloatLocation = New System.Drawing.Point(107, 405)
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem23, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem24, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem25, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem26, True)})
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.StandaloneBarDockControl = Me.StandaloneBarDockControl2
        Me.Bar3.Text = "Custom 3"
        '
        'BarButtonItem23
        '
        Me.BarButtonItem23.Caption = "Yeni"
        Me.BarButtonItem23.Id = 34
        Me.BarButtonItem23.ImageOptions.Image = CType(resources.GetObject("BarButtonItem23.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem23.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem23.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem23.Name = "BarButtonItem23"
        '
        'BarButtonItem24
        '
        Me.BarButtonItem24.Caption = "Düzenle"
        Me.BarButtonItem24.Id = 35
        Me.BarButtonItem24.ImageOptions.Image = CType(resources.GetObject("BarButtonItem24.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem24.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem24.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem24.Name = "BarButtonItem24"
        '
        'BarButtonItem25
        '
        Me.BarButtonItem25.Caption = "Dışa Ver"
        Me.BarButtonItem25.Id = 36
        Me.BarButtonItem25.ImageOptions.Image = CType(resources.GetObject("BarButtonItem25.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem25.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem25.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem25.Name = "BarButtonItem25"
        '
        'BarButtonItem26
        '
        Me.BarButtonItem26.Caption = "Yenile"
        Me.BarButtonItem26.Id = 37
        Me.BarButtonItem26.ImageOptions.Image = CType(resources.GetObject("BarButtonItem26.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem26.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem26.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem26.Name = "BarButtonItem26"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.barDockControlTop.Size = New System.Drawing.Size(1794, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 1102)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1794, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 1102)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1794, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 1102)
        '
        'BarButtonItem22
        '
        Me.BarButtonItem22.Caption = "Kapat"
        Me.BarButtonItem22.Id = 3
        Me.BarButtonItem22.ImageOptions.Image = CType(resources.GetObject("BarButtonItem22.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem22.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem22.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem22.Name = "BarButtonItem22"
        '
        'BarButtonItem9
        '
        Me.BarButtonItem9.Caption = "Yazdır"
        Me.BarButtonItem9.Id = 6
        Me.BarButtonItem9.ImageOptions.Image = CType(resources.GetObject("BarButtonItem9.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem9.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem9.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem9.Name = "BarButtonItem9"
        '
        'BarButtonItem15
        '
        Me.BarButtonItem15.Caption = "Word Belgesi Olarak Kaydet"
        Me.BarButtonItem15.Id = 22
        Me.BarButtonItem15.ImageOptions.Image = CType(resources.GetObject("BarButtonItem15.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem15.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem15.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem15.Name = "BarButtonItem15"
        '
        'BarButtonItem27
        '
        Me.BarButtonItem27.Caption = "Farklı Kaydet"
        Me.BarButtonItem27.Id = 25
        Me.BarButtonItem27.Name = "BarButtonItem27"
        '
        'BarCheckItem1
        '
        Me.BarCheckItem1.Caption = "BarCheckItem1"
        Me.BarCheckItem1.Id = 27
        Me.BarCheckItem1.Name = "BarCheckItem1"
        '
        'BarHeaderItem1
        '
        Me.BarHeaderItem1.Caption = "Ürün Detayları"
        Me.BarHeaderItem1.Id = 30
        Me.BarHeaderItem1.Name = "BarHeaderItem1"
        '
        'BarHeaderItem2
        '
        Me.BarHeaderItem2.Caption = "Müşteri Detayları"
        Me.BarHeaderItem2.Id = 31
        Me.BarHeaderItem2.Name = "BarHeaderItem2"
        '
        'BarButtonItem28
        '
        Me.BarButtonItem28.Caption = "Ekle/Kaldır"
        Me.BarButtonItem28.Id = 33
        Me.BarButtonItem28.Name = "BarButtonItem28"
        '
        'RepositoryItemTextEdit2
        '
        Me.RepositoryItemTextEdit2.AutoHeight = False
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        '
        'chkdil
        '
        Me.chkdil.Name = "chkdil"
        '
        'XtraTabPage5
        '
        Me.XtraTabPage5.AutoScroll = True
        Me.XtraTabPage5.Controls.Add(Me.GridControl5)
        Me.XtraTabPage5.ImageOptions.Image = My.Resources.Resources.parcasac
        Me.XtraTabPage5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.XtraTabPage5.Name = "XtraTabPage5"
        Me.XtraTabPage5.PageVisible = False
        Me.XtraTabPage5.Size = New System.Drawing.Size(1784, 742)
        Me.XtraTabPage5.Text = "Parça Saç Listesi"
        '
        'GridControl5
        '
        Me.GridControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl5.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GridControl5.Location = New System.Drawing.Point(0, 0)
        Me.GridControl5.MainView = Me.GridView5
        Me.GridControl5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GridControl5.Name = "GridControl5"
        Me.GridControl5.Size = New System.Drawing.Size(1784, 742)
        Me.GridControl5.TabIndex = 1
        Me.GridControl5.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView5})
        '
        'GridView5
        '
        Me.GridView5.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView5.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView5.ColumnPanelRowHeight = 43
        Me.GridView5.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn35, Me.GridColumn38, Me.GridColumn42, Me.GridColumn43, Me.GridColumn44, Me.GridColumn45, Me.GridColumn36})
        Me.GridView5.DetailHeight = 431
        Me.GridView5.GridControl = Me.GridControl5
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsBehavior.Editable = False
        Me.GridView5.OptionsEditForm.PopupEditFormWidth = 933
        Me.GridView5.OptionsView.ColumnAutoWidth = False
        Me.GridView5.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView5.OptionsView.ShowAutoFilterRow = True
        Me.GridView5.OptionsView.ShowFooter = True
        Me.GridView5.OptionsView.ShowGroupPanel = False
        Me.GridView5.OptionsView.ShowIndicator = False
        Me.GridView5.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView5.RowHeight = 31
        '
        'GridColumn35
        '
        Me.GridColumn35.Caption = "Kalite"
        Me.GridColumn35.FieldName = "Kalite"
        Me.GridColumn35.MinWidth = 23
        Me.GridColumn35.Name = "GridColumn35"
        Me.GridColumn35.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "Kalite", "{0}")})
        Me.GridColumn35.Visible = True
        Me.GridColumn35.VisibleIndex = 1
        Me.GridColumn35.Width = 161
        '
        'GridColumn38
        '
        Me.GridColumn38.Caption = "Talep No"
        Me.GridColumn38.FieldName = "LANTEKHARTALEPNO"
        Me.GridColumn38.MinWidth = 23
        Me.GridColumn38.Name = "GridColumn38"
        Me.GridColumn38.Visible = True
        Me.GridColumn38.VisibleIndex = 0
        Me.GridColumn38.Width = 133
        '
        'GridColumn42
        '
        Me.GridColumn42.DisplayFormat.FormatString = "N2"
        Me.GridColumn42.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn42.FieldName = "Kalınlık"
        Me.GridColumn42.MinWidth = 23
        Me.GridColumn42.Name = "GridColumn42"
        Me.GridColumn42.Visible = True
        Me.GridColumn42.VisibleIndex = 4
        Me.GridColumn42.Width = 110
        '
        'GridColumn43
        '
        Me.GridColumn43.Caption = "Miktar"
        Me.GridColumn43.DisplayFormat.FormatString = "N0"
        Me.GridColumn43.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn43.FieldName = "MIKTAR"
        Me.GridColumn43.MinWidth = 23
        Me.GridColumn43.Name = "GridColumn43"
        Me.GridColumn43.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MIKTAR", "{0:N0}")})
        Me.GridColumn43.Visible = True
        Me.GridColumn43.VisibleIndex = 5
        Me.GridColumn43.Width = 120
        '
        'GridColumn44
        '
        Me.GridColumn44.DisplayFormat.FormatString = "n0"
        Me.GridColumn44.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn44.FieldName = "Uzunluk"
        Me.GridColumn44.MinWidth = 23
        Me.GridColumn44.Name = "GridColumn44"
        Me.GridColumn44.Visible = True
        Me.GridColumn44.VisibleIndex = 2
        Me.GridColumn44.Width = 87
        '
        'GridColumn45
        '
        Me.GridColumn45.DisplayFormat.FormatString = "n0"
        Me.GridColumn45.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn45.FieldName = "Genişlik"
        Me.GridColumn45.MinWidth = 23
        Me.GridColumn45.Name = "GridColumn45"
        Me.GridColumn45.Visible = True
        Me.GridColumn45.VisibleIndex = 3
        Me.GridColumn45.Width = 87
        '
        'GridColumn36
        '
        Me.GridColumn36.Caption = "Toplam KG"
        Me.GridColumn36.DisplayFormat.FormatString = "n2"
        Me.GridColumn36.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn36.FieldName = "BRUT"
        Me.GridColumn36.MinWidth = 23
        Me.GridColumn36.Name = "GridColumn36"
        Me.GridColumn36.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BRUT", "{0:n2}")})
        Me.GridColumn36.Visible = True
        Me.GridColumn36.VisibleIndex = 6
        Me.GridColumn36.Width = 87
        '
        'txttar
        '
        Me.txttar.EditValue = Nothing
        Me.txttar.Location = New System.Drawing.Point(102, 4)
        Me.txttar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txttar.MaximumSize = New System.Drawing.Size(169, 0)
        Me.txttar.MinimumSize = New System.Drawing.Size(169, 0)
        Me.txttar.Name = "txttar"
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        Me.txttar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 29, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txttar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txttar.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txttar.Size = New System.Drawing.Size(169, 22)
        Me.txttar.StyleController = Me.LayoutControl1
        Me.txttar.TabIndex = 4
        '
        'txttalepno
        '
        Me.txttalepno.Location = New System.Drawing.Point(102, 34)
        Me.txttalepno.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txttalepno.Name = "txttalepno"
        EditorButtonImageOptions2.Image = CType(resources.GetObject("EditorButtonImageOptions2.Image"), System.Drawing.Image)
        Me.txttalepno.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 29, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txttalepno.Size = New System.Drawing.Size(169, 22)
        Me.txttalepno.StyleController = Me.LayoutControl1
        Me.txttalepno.TabIndex = 5
        '
        'txtcarkod
        '
        Me.txtcarkod.Location = New System.Drawing.Point(373, 4)
        Me.txtcarkod.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtcarkod.MinimumSize = New System.Drawing.Size(152, 0)
        Me.txtcarkod.Name = "txtcarkod"
        Me.txtcarkod.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtcarkod.Properties.Appearance.Options.UseBackColor = True
        Me.txtcarkod.Properties.ReadOnly = True
        Me.txtcarkod.Size = New System.Drawing.Size(165, 22)
        Me.txtcarkod.StyleController = Me.LayoutControl1
        Me.txtcarkod.TabIndex = 6
        '
        'txtcarunvan
        '
        Me.txtcarunvan.Location = New System.Drawing.Point(373, 34)
        Me.txtcarunvan.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtcarunvan.MinimumSize = New System.Drawing.Size(292, 0)
        Me.txtcarunvan.Name = "txtcarunvan"
        Me.txtcarunvan.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtcarunvan.Properties.Appearance.Options.UseBackColor = True
        Me.txtcarunvan.Properties.ReadOnly = True
        Me.txtcarunvan.Size = New System.Drawing.Size(298, 22)
        Me.txtcarunvan.StyleController = Me.LayoutControl1
        Me.txtcarunvan.TabIndex = 7
        '
        'txtisinadi
        '
        Me.txtisinadi.Location = New System.Drawing.Point(102, 64)
        Me.txtisinadi.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtisinadi.Name = "txtisinadi"
        Me.txtisinadi.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtisinadi.Properties.Appearance.Options.UseBackColor = True
        Me.txtisinadi.Properties.ReadOnly = True
        Me.txtisinadi.Size = New System.Drawing.Size(169, 22)
        Me.txtisinadi.StyleController = Me.LayoutControl1
        Me.txtisinadi.TabIndex = 9
        '
        'CheckEdit1
        '
        Me.CheckEdit1.Location = New System.Drawing.Point(275, 95)
        Me.CheckEdit1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CheckEdit1.MaximumSize = New System.Drawing.Size(106, 0)
        Me.CheckEdit1.MinimumSize = New System.Drawing.Size(106, 0)
        Me.CheckEdit1.Name = "CheckEdit1"
        Me.CheckEdit1.Properties.Caption = "Iskarta Ekle"
        Me.CheckEdit1.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CheckEdit1.Size = New System.Drawing.Size(106, 24)
        Me.CheckEdit1.StyleController = Me.LayoutControl1
        Me.CheckEdit1.TabIndex = 10
        '
        'txtjobref
        '
        Me.txtjobref.Location = New System.Drawing.Point(102, 116)
        Me.txtjobref.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtjobref.Name = "txtjobref"
        Me.txtjobref.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtjobref.Properties.Appearance.Options.UseBackColor = True
        Me.txtjobref.Properties.ReadOnly = True
        Me.txtjobref.Size = New System.Drawing.Size(169, 22)
        Me.txtjobref.StyleController = Me.LayoutControl1
        Me.txtjobref.TabIndex = 12
        '
        'txtTeklifTipi
        '
        Me.txtTeklifTipi.Location = New System.Drawing.Point(542, 4)
        Me.txtTeklifTipi.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtTeklifTipi.MenuManager = Me.RibbonControl1
        Me.txtTeklifTipi.Name = "txtTeklifTipi"
        Me.txtTeklifTipi.Properties.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.txtTeklifTipi.Properties.Appearance.ForeColor = System.Drawing.Color.White
        Me.txtTeklifTipi.Properties.Appearance.Options.UseBackColor = True
        Me.txtTeklifTipi.Properties.Appearance.Options.UseForeColor = True
        Me.txtTeklifTipi.Properties.ReadOnly = True
        Me.txtTeklifTipi.Size = New System.Drawing.Size(129, 22)
        Me.txtTeklifTipi.StyleController = Me.LayoutControl1
        Me.txtTeklifTipi.TabIndex = 2000000015
        '
        'txtDosyaAdi
        '
        Me.txtDosyaAdi.Location = New System.Drawing.Point(102, 90)
        Me.txtDosyaAdi.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtDosyaAdi.MenuManager = Me.RibbonControl1
        Me.txtDosyaAdi.Name = "txtDosyaAdi"
        Me.txtDosyaAdi.Properties.AppearanceReadOnly.BackColor = System.Drawing.SystemColors.Info
        Me.txtDosyaAdi.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtDosyaAdi.Properties.ReadOnly = True
        Me.txtDosyaAdi.Size = New System.Drawing.Size(169, 22)
        Me.txtDosyaAdi.StyleController = Me.LayoutControl1
        Me.txtDosyaAdi.TabIndex = 2000000016
        '
        'txtsatkod
        '
        Me.txtsatkod.Location = New System.Drawing.Point(373, 64)
        Me.txtsatkod.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtsatkod.MinimumSize = New System.Drawing.Size(292, 0)
        Me.txtsatkod.Name = "txtsatkod"
        Me.txtsatkod.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtsatkod.Properties.Appearance.Options.UseBackColor = True
        Me.txtsatkod.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("KULKOD", "Kullanıcı Kodu", 23, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("KULADI", "Kullanıcı Adı", 23, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.Default)})
        Me.txtsatkod.Properties.NullText = ""
        Me.txtsatkod.Properties.ReadOnly = True
        Me.txtsatkod.Size = New System.Drawing.Size(298, 22)
        Me.txtsatkod.StyleController = Me.LayoutControl1
        Me.txtsatkod.TabIndex = 8
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem6, Me.LayoutControlItem9, Me.EmptySpaceItem3, Me.EmptySpaceItem1, Me.LayoutControlItem15, Me.LayoutControlItem8, Me.LayoutControlItem7, Me.LayoutControlItem10, Me.LayoutControlItem5})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroup1.ShowInCustomizationForm = False
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1794, 904)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txttar
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(271, 30)
        Me.LayoutControlItem1.Text = "Tarih"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(84, 16)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txttalepno
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(271, 30)
        Me.LayoutControlItem2.Text = "Talep No"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(84, 16)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtcarkod
        Me.LayoutControlItem3.Location = New System.Drawing.Point(271, 0)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(253, 30)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(267, 30)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Müşteri Kodu"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(84, 16)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtcarunvan
        Me.LayoutControlItem4.Location = New System.Drawing.Point(271, 30)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(393, 30)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(400, 30)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Müşteri Ünvanı"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(84, 16)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtisinadi
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(271, 26)
        Me.LayoutControlItem6.Text = "İşin Adı"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(84, 16)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.txtjobref
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 112)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(271, 26)
        Me.LayoutControlItem9.Text = "Job Ref"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(84, 16)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(384, 91)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(121, 30)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(287, 47)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(671, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(1119, 138)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.XtraTabControl1
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 138)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(1790, 762)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.txtTeklifTipi
        Me.LayoutControlItem8.Location = New System.Drawing.Point(538, 0)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(63, 30)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(133, 30)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.CheckEdit1
        Me.LayoutControlItem7.Location = New System.Drawing.Point(271, 91)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(111, 30)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(113, 47)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.txtDosyaAdi
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 86)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(271, 26)
        Me.LayoutControlItem10.Text = "Dosya Adı"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(84, 16)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.txtsatkod
        Me.LayoutControlItem5.Location = New System.Drawing.Point(271, 60)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(58, 31)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "Satıcı Kodu"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(84, 16)
        '
        'Bar2
        '
        Me.Bar2.BarName = "Custom 3"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar2.FloatLocation = New System.Drawing.Point(107, 405)
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Custom 3"
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "RibbonPage2"
        '
        'txtid
        '
        Me.txtid.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtid.EditValue = ""
        Me.txtid.Location = New System.Drawing.Point(1592, 97)
        Me.txtid.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtid.MenuManager = Me.RibbonControl1
        Me.txtid.Name = "txtid"
        Me.txtid.Properties.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtid.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtid.Properties.Appearance.Font = New System.Drawing.Font("Calibri", 20.0!)
        Me.txtid.Properties.Appearance.ForeColor = System.Drawing.Color.DarkRed
        Me.txtid.Properties.Appearance.Options.UseBackColor = True
        Me.txtid.Properties.Appearance.Options.UseFont = True
        Me.txtid.Properties.Appearance.Options.UseForeColor = True
        Me.txtid.Properties.Appearance.Options.UseTextOptions = True
        Me.txtid.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtid.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.Transparent
        Me.txtid.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtid.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Transparent
        Me.txtid.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtid.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.Transparent
        Me.txtid.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtid.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtid.Properties.ContextImageOptions.Alignment = DevExpress.XtraEditors.ContextImageAlignment.Far
        Me.txtid.Properties.ContextImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtid.Properties.ContextImageOptions.Image = CType(resources.GetObject("txtid.Properties.ContextImageOptions.Image"), System.Drawing.Image)
        Me.txtid.Properties.LookAndFeel.SkinName = "McSkin"
        Me.txtid.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtid.Properties.NullValuePrompt = "Kayıt No"
        Me.txtid.Properties.ReadOnly = True
        Me.txtid.Size = New System.Drawing.Size(197, 44)
        Me.txtid.TabIndex = 3
        '
        'PopupMenu1
        '
        Me.PopupMenu1.ItemLinks.Add(Me.btnopen)
        Me.PopupMenu1.ItemLinks.Add(Me.btnrefresh, True)
        Me.PopupMenu1.ItemLinks.Add(Me.btndelete, True)
        Me.PopupMenu1.ItemLinks.Add(Me.btncopy)
        Me.PopupMenu1.ItemLinks.Add(Me.btnpaste)
        Me.PopupMenu1.ItemLinks.Add(Me.BarSubItem1, True)
        Me.PopupMenu1.ItemLinks.Add(Me.btnrename, True)
        Me.PopupMenu1.Name = "PopupMenu1"
        Me.PopupMenu1.Ribbon = Me.RibbonControl1
        '
        'FileSystemWatcher1
        '
        Me.FileSystemWatcher1.EnableRaisingEvents = True
        Me.FileSystemWatcher1.SynchronizingObject = Me
        '
        'RecentButtonItem2
        '
        Me.RecentButtonItem2.Caption = "RecentButtonItem2"
        Me.RecentButtonItem2.Name = "RecentButtonItem2"
        Me.RecentButtonItem2.Size = New System.Drawing.Size(146, 54)
        '
        'RecentTabItem2
        '
        Me.RecentTabItem2.Caption = "RecentTabItem2"
        Me.RecentTabItem2.Name = "RecentTabItem2"
        Me.RecentTabItem2.TabPanel = Me.RecentStackPanel4
        '
        'RecentStackPanel4
        '
        Me.RecentStackPanel4.Caption = "RecentTabItem2"
        Me.RecentStackPanel4.Name = "RecentStackPanel4"
        '
        'RecentTabItem1
        '
        Me.RecentTabItem1.Caption = "RecentTabItem1"
        Me.RecentTabItem1.Name = "RecentTabItem1"
        Me.RecentTabItem1.TabPanel = Me.RecentStackPanel3
        '
        'RecentStackPanel3
        '
        Me.RecentStackPanel3.Caption = "RecentTabItem1"
        Me.RecentStackPanel3.Name = "RecentStackPanel3"
        '
        'RecentPinItem2
        '
        Me.RecentPinItem2.Caption = "RecentPinItem2"
        Me.RecentPinItem2.Description = Nothing
        Me.RecentPinItem2.Name = "RecentPinItem2"
        '
        'RecentPinItem1
        '
        Me.RecentPinItem1.Caption = "RecentPinItem1"
        Me.RecentPinItem1.Description = Nothing
        Me.RecentPinItem1.Name = "RecentPinItem1"
        '
        'AdornerUIManager1
        '
        Me.AdornerUIManager1.Elements.Add(Me.Badge1)
        Me.AdornerUIManager1.Owner = Me
        '
        'Badge1
        '
        Me.Badge1.Properties.Location = CType(System.Drawing.ContentAlignment.TopRight, System.Nullable(Of System.Drawing.ContentAlignment))
        Me.Badge1.Properties.PaintStyle = CType(DevExpress.Utils.VisualEffects.BadgePaintStyle.Question, System.Nullable(Of DevExpress.Utils.VisualEffects.BadgePaintStyle))
        Me.Badge1.Properties.Text = "10"
        Me.Badge1.TargetElement = Me.XtraTabPage3
        Me.Badge1.TargetElementRegion = DevExpress.Utils.VisualEffects.TargetElementRegion.Header
        Me.Badge1.Visible = False
        '
        'FrmLantekTeklif
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1794, 1102)
        Me.Controls.Add(Me.txtid)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Icon = CType(resources.GetObject("FrmLantekTeklif.IconOptions.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "FrmLantekTeklif"
        Me.Ribbon = Me.RibbonControl1
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Yerleşim Teklifi"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage4.ResumeLayout(False)
        CType(Me.GridControl4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secMemo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.txtyol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage6.ResumeLayout(False)
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl2.ResumeLayout(False)
        Me.XtraTabPage7.ResumeLayout(False)
        CType(Me.GridControl6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage8.ResumeLayout(False)
        CType(Me.PivotGridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.XtraTabPage3.ResumeLayout(False)
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkdil, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage5.ResumeLayout(False)
        CType(Me.GridControl5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttalepno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcarkod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcarunvan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtisinadi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtjobref.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTeklifTipi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDosyaAdi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsatkod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdornerUIManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
