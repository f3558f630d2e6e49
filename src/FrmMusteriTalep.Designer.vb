Partial Class FrmMusteriTalep
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMusteriTalep))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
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
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim WindowsUIButtonImageOptions1 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
        Dim WindowsUIButtonImageOptions2 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.chkkaynakli = New DevExpress.XtraEditors.CheckEdit()
        Me.chkshop = New DevExpress.XtraEditors.CheckEdit()
        Me.chkkumlama = New DevExpress.XtraEditors.CheckEdit()
        Me.chktalasli = New DevExpress.XtraEditors.CheckEdit()
        Me.chksilindir = New DevExpress.XtraEditors.CheckEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem13 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem11 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItem1 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItem10 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItem2 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItem9 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.txtkayitno = New DevExpress.XtraBars.BarStaticItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem12 = New DevExpress.XtraBars.BarButtonItem()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.txtgunceleyentar = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.txteklemetar = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtekleyen = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtguncelleyen = New DevExpress.XtraEditors.LookUpEdit()
        Me.txttipi = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txttaleptipi = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtaktkod = New System.Windows.Forms.TextBox()
        Me.txtaktsirano = New System.Windows.Forms.TextBox()
        Me.txtkarttipi = New System.Windows.Forms.TextBox()
        Me.txtrefno = New System.Windows.Forms.TextBox()
        Me.txttalepno = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtcaryetkili = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtcarunvan = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtsaat = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtcarkod = New DevExpress.XtraEditors.ButtonEdit()
        Me.txttarih = New DevExpress.XtraEditors.ButtonEdit()
        Me.txteposta = New DevExpress.XtraEditors.TextEdit()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.txtnot = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemPictureEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.SeparatorControl1 = New DevExpress.XtraEditors.SeparatorControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.txtyol = New DevExpress.XtraEditors.TextEdit()
        Me.btnanaekran = New DevExpress.XtraEditors.SimpleButton()
        Me.WindowsUIButtonPanel1 = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.FileSystemWatcher1 = New System.IO.FileSystemWatcher()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnopen = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnrefresh = New System.Windows.Forms.ToolStripMenuItem()
        Me.btndelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.btncopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnpaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.YeniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnnewfolder = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnxls = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnxlsx = New System.Windows.Forms.ToolStripMenuItem()
        Me.btndoc = New System.Windows.Forms.ToolStripMenuItem()
        Me.btndocx = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btntxt = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnrename = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.chkkaynakli.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkshop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkkumlama.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chktalasli.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chksilindir.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtgunceleyentar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txteklemetar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtekleyen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtguncelleyen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttipi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttaleptipi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttalepno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcaryetkili.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcarunvan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtsaat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcarkod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttarih.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txteposta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.txtnot.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage3.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.txtyol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl1.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl1.Controls.Add(Me.GroupControl5)
        Me.GroupControl1.Controls.Add(Me.SimpleButton2)
        Me.GroupControl1.Controls.Add(Me.GroupControl2)
        Me.GroupControl1.Controls.Add(Me.txttipi)
        Me.GroupControl1.Controls.Add(Me.txttaleptipi)
        Me.GroupControl1.Controls.Add(Me.txtaktkod)
        Me.GroupControl1.Controls.Add(Me.txtaktsirano)
        Me.GroupControl1.Controls.Add(Me.txtkarttipi)
        Me.GroupControl1.Controls.Add(Me.txtrefno)
        Me.GroupControl1.Controls.Add(Me.txttalepno)
        Me.GroupControl1.Controls.Add(Me.LabelControl8)
        Me.GroupControl1.Controls.Add(Me.LabelControl9)
        Me.GroupControl1.Controls.Add(Me.LabelControl7)
        Me.GroupControl1.Controls.Add(Me.LabelControl6)
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.txtcaryetkili)
        Me.GroupControl1.Controls.Add(Me.txtcarunvan)
        Me.GroupControl1.Controls.Add(Me.txtsaat)
        Me.GroupControl1.Controls.Add(Me.txtcarkod)
        Me.GroupControl1.Controls.Add(Me.txttarih)
        Me.GroupControl1.Controls.Add(Me.txteposta)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 24)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1333, 168)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Bilgiler"
        '
        'GroupControl5
        '
        Me.GroupControl5.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl5.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl5.Controls.Add(Me.chkkaynakli)
        Me.GroupControl5.Controls.Add(Me.chkshop)
        Me.GroupControl5.Controls.Add(Me.chkkumlama)
        Me.GroupControl5.Controls.Add(Me.chktalasli)
        Me.GroupControl5.Controls.Add(Me.chksilindir)
        Me.GroupControl5.Location = New System.Drawing.Point(618, 27)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(265, 54)
        Me.GroupControl5.TabIndex = 20000015
        Me.GroupControl5.Text = "Dış Proses"
        Me.GroupControl5.Visible = False
        '
        'chkkaynakli
        '
        Me.chkkaynakli.Location = New System.Drawing.Point(336, 31)
        Me.chkkaynakli.Name = "chkkaynakli"
        Me.chkkaynakli.Properties.Caption = "Kaynaklı İmalat"
        Me.chkkaynakli.Size = New System.Drawing.Size(99, 20)
        Me.chkkaynakli.TabIndex = 0
        '
        'chkshop
        '
        Me.chkshop.Location = New System.Drawing.Point(248, 31)
        Me.chkshop.Name = "chkshop"
        Me.chkshop.Properties.Caption = "Shop Primer"
        Me.chkshop.Size = New System.Drawing.Size(86, 20)
        Me.chkshop.TabIndex = 0
        '
        'chkkumlama
        '
        Me.chkkumlama.Location = New System.Drawing.Point(179, 31)
        Me.chkkumlama.Name = "chkkumlama"
        Me.chkkumlama.Properties.Caption = "Kumlama"
        Me.chkkumlama.Size = New System.Drawing.Size(69, 20)
        Me.chkkumlama.TabIndex = 0
        '
        'chktalasli
        '
        Me.chktalasli.Location = New System.Drawing.Point(89, 31)
        Me.chktalasli.Name = "chktalasli"
        Me.chktalasli.Properties.Caption = "Talaşlı İmalat"
        Me.chktalasli.Size = New System.Drawing.Size(86, 20)
        Me.chktalasli.TabIndex = 0
        '
        'chksilindir
        '
        Me.chksilindir.Location = New System.Drawing.Point(5, 31)
        Me.chksilindir.MenuManager = Me.BarManager1
        Me.chksilindir.Name = "chksilindir"
        Me.chksilindir.Properties.Caption = "Silindir Bakım"
        Me.chksilindir.Size = New System.Drawing.Size(86, 20)
        Me.chksilindir.TabIndex = 0
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarButtonItem4, Me.BarButtonItem5, Me.BarButtonItem6, Me.BarButtonItem7, Me.BarButtonItem8, Me.BarSubItem1, Me.BarHeaderItem1, Me.BarHeaderItem2, Me.BarButtonItem9, Me.BarButtonItem10, Me.BarButtonItem11, Me.BarButtonItem12, Me.txtkayitno, Me.BarButtonItem13})
        Me.BarManager1.MaxItemId = 32
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem1, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem13, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem2, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem3, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem5, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem6, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem7, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem1, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem4, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.txtkayitno, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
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
        'BarButtonItem13
        '
        Me.BarButtonItem13.Caption = "Kaydet && Yeni"
        Me.BarButtonItem13.Id = 30
        Me.BarButtonItem13.ImageOptions.Image = CType(resources.GetObject("BarButtonItem13.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem13.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem13.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem13.Name = "BarButtonItem13"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Yeni"
        Me.BarButtonItem2.Id = 2
        Me.BarButtonItem2.ImageOptions.Image = CType(resources.GetObject("BarButtonItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem2.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "İptal"
        Me.BarButtonItem3.Id = 3
        Me.BarButtonItem3.ImageOptions.Image = CType(resources.GetObject("BarButtonItem3.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem3.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem3.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Talep Liste"
        Me.BarButtonItem5.Id = 5
        Me.BarButtonItem5.ImageOptions.Image = CType(resources.GetObject("BarButtonItem5.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem5.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem5.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem5.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "Teklif Oluştur"
        Me.BarButtonItem6.Id = 6
        Me.BarButtonItem6.ImageOptions.Image = CType(resources.GetObject("BarButtonItem6.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem6.Name = "BarButtonItem6"
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "Mail Gönder"
        Me.BarButtonItem7.Id = 7
        Me.BarButtonItem7.ImageOptions.Image = CType(resources.GetObject("BarButtonItem7.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem7.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem7.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem7.Name = "BarButtonItem7"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Müşteri İşlemleri"
        Me.BarSubItem1.Id = 9
        Me.BarSubItem1.ImageOptions.Image = CType(resources.GetObject("BarSubItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem11, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem10), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem9)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'BarButtonItem11
        '
        Me.BarButtonItem11.Caption = "Seçili Müşteri Bilgileri"
        Me.BarButtonItem11.Id = 14
        Me.BarButtonItem11.Name = "BarButtonItem11"
        '
        'BarHeaderItem1
        '
        Me.BarHeaderItem1.Caption = "Müşteri"
        Me.BarHeaderItem1.Id = 10
        Me.BarHeaderItem1.Name = "BarHeaderItem1"
        '
        'BarButtonItem10
        '
        Me.BarButtonItem10.Caption = "Yeni Müşteri"
        Me.BarButtonItem10.Id = 13
        Me.BarButtonItem10.Name = "BarButtonItem10"
        '
        'BarHeaderItem2
        '
        Me.BarHeaderItem2.Caption = "Müşteri Adayı"
        Me.BarHeaderItem2.Id = 11
        Me.BarHeaderItem2.Name = "BarHeaderItem2"
        '
        'BarButtonItem9
        '
        Me.BarButtonItem9.Caption = "Yeni Müşteri Adayı"
        Me.BarButtonItem9.Id = 12
        Me.BarButtonItem9.Name = "BarButtonItem9"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Kapat"
        Me.BarButtonItem4.Id = 4
        Me.BarButtonItem4.ImageOptions.Image = CType(resources.GetObject("BarButtonItem4.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem4.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem4.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem4.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'txtkayitno
        '
        Me.txtkayitno.Caption = "Kayıt No :0"
        Me.txtkayitno.Id = 16
        Me.txtkayitno.ImageOptions.Image = CType(resources.GetObject("txtkayitno.ImageOptions.Image"), System.Drawing.Image)
        Me.txtkayitno.ImageOptions.LargeImage = CType(resources.GetObject("txtkayitno.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.txtkayitno.ItemAppearance.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtkayitno.ItemAppearance.Normal.Options.UseBackColor = True
        Me.txtkayitno.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtkayitno.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.txtkayitno.Name = "txtkayitno"
        Me.txtkayitno.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1333, 24)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 601)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1333, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 577)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1333, 24)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 577)
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "BarButtonItem8"
        Me.BarButtonItem8.Id = 8
        Me.BarButtonItem8.Name = "BarButtonItem8"
        '
        'BarButtonItem12
        '
        Me.BarButtonItem12.Caption = "BarButtonItem12"
        Me.BarButtonItem12.Id = 15
        Me.BarButtonItem12.Name = "BarButtonItem12"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.ImageOptions.Image = CType(resources.GetObject("SimpleButton2.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton2.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton2.Location = New System.Drawing.Point(586, 56)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(26, 23)
        ToolTipTitleItem1.Appearance.Options.UseImage = True
        ToolTipTitleItem1.Text = "Yeni Müşteri Adayı Oluşturmak İçin Tıklayınız ..."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        Me.SimpleButton2.SuperTip = SuperToolTip1
        Me.SimpleButton2.TabIndex = 20000012
        '
        'GroupControl2
        '
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl2.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl2.Controls.Add(Me.txtgunceleyentar)
        Me.GroupControl2.Controls.Add(Me.LabelControl11)
        Me.GroupControl2.Controls.Add(Me.txteklemetar)
        Me.GroupControl2.Controls.Add(Me.LabelControl10)
        Me.GroupControl2.Controls.Add(Me.txtekleyen)
        Me.GroupControl2.Controls.Add(Me.txtguncelleyen)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupControl2.Location = New System.Drawing.Point(1031, 23)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(300, 143)
        Me.GroupControl2.TabIndex = 20000011
        Me.GroupControl2.Text = "Kayıt Bilgisi"
        '
        'txtgunceleyentar
        '
        Me.txtgunceleyentar.EditValue = ""
        Me.txtgunceleyentar.Location = New System.Drawing.Point(12, 113)
        Me.txtgunceleyentar.Name = "txtgunceleyentar"
        Me.txtgunceleyentar.Properties.AllowFocused = False
        Me.txtgunceleyentar.Properties.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Warning
        Me.txtgunceleyentar.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtgunceleyentar.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtgunceleyentar.Properties.Appearance.Options.UseBackColor = True
        Me.txtgunceleyentar.Properties.Appearance.Options.UseFont = True
        Me.txtgunceleyentar.Properties.Appearance.Options.UseForeColor = True
        Me.txtgunceleyentar.Properties.AutoHeight = False
        Me.txtgunceleyentar.Properties.ReadOnly = True
        Me.txtgunceleyentar.Size = New System.Drawing.Size(283, 20)
        Me.txtgunceleyentar.TabIndex = 1
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl11.Appearance.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Appearance.Options.UseForeColor = True
        Me.LabelControl11.Location = New System.Drawing.Point(12, 88)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl11.TabIndex = 0
        Me.LabelControl11.Text = "Güncelleyen ;"
        '
        'txteklemetar
        '
        Me.txteklemetar.EditValue = ""
        Me.txteklemetar.Location = New System.Drawing.Point(12, 54)
        Me.txteklemetar.Name = "txteklemetar"
        Me.txteklemetar.Properties.AllowFocused = False
        Me.txteklemetar.Properties.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Warning
        Me.txteklemetar.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txteklemetar.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txteklemetar.Properties.Appearance.Options.UseBackColor = True
        Me.txteklemetar.Properties.Appearance.Options.UseFont = True
        Me.txteklemetar.Properties.Appearance.Options.UseForeColor = True
        Me.txteklemetar.Properties.AutoHeight = False
        Me.txteklemetar.Properties.ReadOnly = True
        Me.txteklemetar.Size = New System.Drawing.Size(283, 20)
        Me.txteklemetar.TabIndex = 1
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl10.Appearance.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Appearance.Options.UseForeColor = True
        Me.LabelControl10.Location = New System.Drawing.Point(12, 31)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl10.TabIndex = 0
        Me.LabelControl10.Text = "Ekleyen ;"
        '
        'txtekleyen
        '
        Me.txtekleyen.EditValue = ""
        Me.txtekleyen.Location = New System.Drawing.Point(93, 28)
        Me.txtekleyen.MenuManager = Me.BarManager1
        Me.txtekleyen.Name = "txtekleyen"
        Me.txtekleyen.Properties.AllowFocused = False
        Me.txtekleyen.Properties.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Warning
        Me.txtekleyen.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtekleyen.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtekleyen.Properties.Appearance.Options.UseBackColor = True
        Me.txtekleyen.Properties.Appearance.Options.UseFont = True
        Me.txtekleyen.Properties.Appearance.Options.UseForeColor = True
        Me.txtekleyen.Properties.AutoHeight = False
        Me.txtekleyen.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("KULKOD", "Kullanıcı Kodu"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("KULADI", "Kullanıcı Adı")})
        Me.txtekleyen.Properties.NullText = ""
        Me.txtekleyen.Properties.ReadOnly = True
        Me.txtekleyen.Size = New System.Drawing.Size(202, 20)
        Me.txtekleyen.TabIndex = 1
        '
        'txtguncelleyen
        '
        Me.txtguncelleyen.EditValue = ""
        Me.txtguncelleyen.Location = New System.Drawing.Point(93, 85)
        Me.txtguncelleyen.Name = "txtguncelleyen"
        Me.txtguncelleyen.Properties.AllowFocused = False
        Me.txtguncelleyen.Properties.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Warning
        Me.txtguncelleyen.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtguncelleyen.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtguncelleyen.Properties.Appearance.Options.UseBackColor = True
        Me.txtguncelleyen.Properties.Appearance.Options.UseFont = True
        Me.txtguncelleyen.Properties.Appearance.Options.UseForeColor = True
        Me.txtguncelleyen.Properties.AutoHeight = False
        Me.txtguncelleyen.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("KULKOD", "Kullanıcı Kodu"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("KULADI", "Kullanıcı Adı")})
        Me.txtguncelleyen.Properties.NullText = ""
        Me.txtguncelleyen.Properties.ReadOnly = True
        Me.txtguncelleyen.Size = New System.Drawing.Size(202, 20)
        Me.txtguncelleyen.TabIndex = 1
        '
        'txttipi
        '
        Me.txttipi.EditValue = "Prosesli"
        Me.txttipi.Location = New System.Drawing.Point(92, 138)
        Me.txttipi.MenuManager = Me.BarManager1
        Me.txttipi.Name = "txttipi"
        Me.txttipi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txttipi.Properties.Items.AddRange(New Object() {"Düz", "Prosesli"})
        Me.txttipi.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txttipi.Size = New System.Drawing.Size(122, 20)
        Me.txttipi.TabIndex = 4
        '
        'txttaleptipi
        '
        Me.txttaleptipi.EditValue = "E-Posta"
        Me.txttaleptipi.Location = New System.Drawing.Point(92, 110)
        Me.txttaleptipi.MenuManager = Me.BarManager1
        Me.txttaleptipi.Name = "txttaleptipi"
        Me.txttaleptipi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txttaleptipi.Properties.Items.AddRange(New Object() {"Telefon Görüşmesi", "E-Posta", "Ziyaret (Gelen)", "Ziyaret (Giden)"})
        Me.txttaleptipi.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txttaleptipi.Size = New System.Drawing.Size(122, 20)
        Me.txttaleptipi.TabIndex = 3
        '
        'txtaktkod
        '
        Me.txtaktkod.Location = New System.Drawing.Point(842, 86)
        Me.txtaktkod.Name = "txtaktkod"
        Me.txtaktkod.Size = New System.Drawing.Size(43, 21)
        Me.txtaktkod.TabIndex = 20000010
        Me.txtaktkod.Visible = False
        '
        'txtaktsirano
        '
        Me.txtaktsirano.Location = New System.Drawing.Point(740, 115)
        Me.txtaktsirano.Name = "txtaktsirano"
        Me.txtaktsirano.Size = New System.Drawing.Size(68, 21)
        Me.txtaktsirano.TabIndex = 20000010
        Me.txtaktsirano.Visible = False
        '
        'txtkarttipi
        '
        Me.txtkarttipi.Location = New System.Drawing.Point(768, 86)
        Me.txtkarttipi.Name = "txtkarttipi"
        Me.txtkarttipi.Size = New System.Drawing.Size(68, 21)
        Me.txtkarttipi.TabIndex = 20000010
        Me.txtkarttipi.Visible = False
        '
        'txtrefno
        '
        Me.txtrefno.Location = New System.Drawing.Point(811, 114)
        Me.txtrefno.Name = "txtrefno"
        Me.txtrefno.Size = New System.Drawing.Size(72, 21)
        Me.txtrefno.TabIndex = 20000010
        Me.txtrefno.Visible = False
        '
        'txttalepno
        '
        Me.txttalepno.Location = New System.Drawing.Point(92, 85)
        Me.txttalepno.Name = "txttalepno"
        Me.txttalepno.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txttalepno.Properties.Appearance.Options.UseBackColor = True
        Me.txttalepno.Properties.ReadOnly = True
        Me.txttalepno.Size = New System.Drawing.Size(190, 20)
        Me.txttalepno.TabIndex = 2
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(297, 142)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl8.TabIndex = 20000008
        Me.LabelControl8.Text = "E-Posta"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(12, 141)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl9.TabIndex = 20000008
        Me.LabelControl9.Text = "Talep Tipi"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(12, 113)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl7.TabIndex = 20000008
        Me.LabelControl7.Text = "Talep Şekli"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(12, 88)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl6.TabIndex = 20000008
        Me.LabelControl6.Text = "Talep No"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(12, 60)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl5.TabIndex = 20000008
        Me.LabelControl5.Text = "Talep Saati"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(12, 32)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl4.TabIndex = 20000008
        Me.LabelControl4.Text = "Talep Tarihi"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(297, 116)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl3.TabIndex = 20000002
        Me.LabelControl3.Text = "Yetkili Kişi"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(297, 87)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl2.TabIndex = 20000003
        Me.LabelControl2.Text = "Müşteri Ünvanı"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(297, 61)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(62, 13)
        Me.LabelControl1.TabIndex = 20000004
        Me.LabelControl1.Text = "Müşteri Kodu"
        '
        'txtcaryetkili
        '
        Me.txtcaryetkili.EnterMoveNextControl = True
        Me.txtcaryetkili.Location = New System.Drawing.Point(377, 112)
        Me.txtcaryetkili.Name = "txtcaryetkili"
        Me.txtcaryetkili.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Search, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt)), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "Müşteri Listesi İçin Tıklayınız ...", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtcaryetkili.Properties.MaxLength = 80
        Me.txtcaryetkili.Size = New System.Drawing.Size(357, 20)
        Me.txtcaryetkili.TabIndex = 7
        '
        'txtcarunvan
        '
        Me.txtcarunvan.EnterMoveNextControl = True
        Me.txtcarunvan.Location = New System.Drawing.Point(377, 83)
        Me.txtcarunvan.Name = "txtcarunvan"
        Me.txtcarunvan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Search, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt)), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "Müşteri Listesi İçin Tıklayınız ...", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtcarunvan.Properties.MaxLength = 80
        Me.txtcarunvan.Size = New System.Drawing.Size(357, 20)
        Me.txtcarunvan.TabIndex = 6
        '
        'txtsaat
        '
        Me.txtsaat.EnterMoveNextControl = True
        Me.txtsaat.Location = New System.Drawing.Point(92, 57)
        Me.txtsaat.Name = "txtsaat"
        EditorButtonImageOptions3.Image = CType(resources.GetObject("EditorButtonImageOptions3.Image"), System.Drawing.Image)
        Me.txtsaat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt)), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtsaat.Properties.Mask.EditMask = "00:00:00"
        Me.txtsaat.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.txtsaat.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtsaat.Size = New System.Drawing.Size(122, 24)
        Me.txtsaat.TabIndex = 1
        '
        'txtcarkod
        '
        Me.txtcarkod.EnterMoveNextControl = True
        Me.txtcarkod.Location = New System.Drawing.Point(377, 57)
        Me.txtcarkod.Name = "txtcarkod"
        Me.txtcarkod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Search, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt)), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "Müşteri Listesi İçin Tıklayınız ...", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtcarkod.Properties.MaxLength = 40
        Me.txtcarkod.Size = New System.Drawing.Size(203, 20)
        Me.txtcarkod.TabIndex = 5
        '
        'txttarih
        '
        Me.txttarih.EnterMoveNextControl = True
        Me.txttarih.Location = New System.Drawing.Point(92, 29)
        Me.txttarih.Name = "txttarih"
        EditorButtonImageOptions5.Image = CType(resources.GetObject("EditorButtonImageOptions5.Image"), System.Drawing.Image)
        Me.txttarih.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt)), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txttarih.Properties.Mask.EditMask = "00/00/0000"
        Me.txttarih.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.txttarih.Size = New System.Drawing.Size(122, 24)
        Me.txttarih.TabIndex = 0
        '
        'txteposta
        '
        Me.txteposta.Location = New System.Drawing.Point(377, 139)
        Me.txteposta.MenuManager = Me.BarManager1
        Me.txteposta.Name = "txteposta"
        Me.txteposta.Size = New System.Drawing.Size(357, 20)
        Me.txteposta.TabIndex = 8
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.AppearancePage.Header.Font = New System.Drawing.Font("Calibri", 8.5!, System.Drawing.FontStyle.Bold)
        Me.XtraTabControl1.AppearancePage.Header.ForeColor = System.Drawing.Color.Maroon
        Me.XtraTabControl1.AppearancePage.Header.Options.UseFont = True
        Me.XtraTabControl1.AppearancePage.Header.Options.UseForeColor = True
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 192)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(1333, 409)
        Me.XtraTabControl1.TabIndex = 1
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage3})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.txtnot)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl12)
        Me.XtraTabPage1.ImageOptions.Image = CType(resources.GetObject("XtraTabPage1.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(1331, 381)
        Me.XtraTabPage1.Text = "Not"
        '
        'txtnot
        '
        Me.txtnot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtnot.EditValue = ""
        Me.txtnot.Location = New System.Drawing.Point(0, 0)
        Me.txtnot.Name = "txtnot"
        Me.txtnot.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtnot.Size = New System.Drawing.Size(1331, 368)
        Me.txtnot.TabIndex = 0
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Tahoma", 7.9!)
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl12.Location = New System.Drawing.Point(0, 368)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(187, 13)
        Me.LabelControl12.TabIndex = 1
        Me.LabelControl12.Text = " * Eklenen Not Aktiviteye Kayıt Edilir ..."
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.AutoScroll = True
        Me.XtraTabPage3.Controls.Add(Me.GroupControl3)
        Me.XtraTabPage3.ImageOptions.Image = CType(resources.GetObject("XtraTabPage3.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.PageVisible = False
        Me.XtraTabPage3.Size = New System.Drawing.Size(1331, 381)
        Me.XtraTabPage3.Text = "Doküman"
        '
        'GroupControl3
        '
        Me.GroupControl3.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl3.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl3.Controls.Add(Me.GridControl1)
        Me.GroupControl3.Controls.Add(Me.SeparatorControl1)
        Me.GroupControl3.Controls.Add(Me.PanelControl1)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl3.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.ShowCaption = False
        Me.GroupControl3.Size = New System.Drawing.Size(1331, 381)
        Me.GroupControl3.TabIndex = 0
        Me.GroupControl3.Text = "Doküman Yönetimi"
        '
        'GridControl1
        '
        Me.GridControl1.AllowDrop = True
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(2, 43)
        Me.GridControl1.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.GridControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.GridControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButtonEdit1, Me.RepositoryItemPictureEdit1, Me.RepositoryItemTextEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(1327, 336)
        Me.GridControl1.TabIndex = 18
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.GridView1.ColumnPanelRowHeight = 23
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsView.ShowDetailButtons = False
        Me.GridView1.OptionsView.ShowErrorPanel = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.RowHeight = 25
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Adı"
        Me.GridColumn3.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.GridColumn3.FieldName = "name"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "name", "{0}")})
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 1
        Me.GridColumn3.Width = 155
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
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 2
        Me.GridColumn4.Width = 128
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Boyut"
        Me.GridColumn5.DisplayFormat.FormatString = "### ##0.## KB"
        Me.GridColumn5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn5.FieldName = "boyut"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "boyut", "{0:### ##0.## KB}")})
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 3
        Me.GridColumn5.Width = 125
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = " "
        Me.GridColumn6.ColumnEdit = Me.RepositoryItemPictureEdit1
        Me.GridColumn6.FieldName = "resim"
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
        Me.GridColumn6.Width = 32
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
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 4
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
        Me.SeparatorControl1.LineAlignment = DevExpress.XtraEditors.Alignment.Far
        Me.SeparatorControl1.Location = New System.Drawing.Point(2, 25)
        Me.SeparatorControl1.Name = "SeparatorControl1"
        Me.SeparatorControl1.Size = New System.Drawing.Size(1327, 18)
        Me.SeparatorControl1.TabIndex = 20
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.txtyol)
        Me.PanelControl1.Controls.Add(Me.btnanaekran)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1327, 23)
        Me.PanelControl1.TabIndex = 19
        '
        'txtyol
        '
        Me.txtyol.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtyol.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtyol.Location = New System.Drawing.Point(26, 0)
        Me.txtyol.Name = "txtyol"
        Me.txtyol.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtyol.Properties.Appearance.Options.UseBackColor = True
        Me.txtyol.Properties.AutoHeight = False
        Me.txtyol.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtyol.Properties.ReadOnly = True
        Me.txtyol.Size = New System.Drawing.Size(1301, 23)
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
        Me.btnanaekran.Name = "btnanaekran"
        Me.btnanaekran.Size = New System.Drawing.Size(26, 23)
        Me.btnanaekran.TabIndex = 15
        '
        'WindowsUIButtonPanel1
        '
        Me.WindowsUIButtonPanel1.AllowGlyphSkinning = False
        Me.WindowsUIButtonPanel1.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Kaydet", True, WindowsUIButtonImageOptions1, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", 0, True, Nothing, True, False, True, Nothing, 1, False), New DevExpress.XtraBars.Docking2010.WindowsUISeparator(Nothing, True, 2), New DevExpress.XtraBars.Docking2010.WindowsUIButton("Yeni", True, WindowsUIButtonImageOptions2, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", 3, True, Nothing, True, False, True, Nothing, 3, False)})
        Me.WindowsUIButtonPanel1.Location = New System.Drawing.Point(486, 16)
        Me.WindowsUIButtonPanel1.Name = "WindowsUIButtonPanel1"
        Me.WindowsUIButtonPanel1.Size = New System.Drawing.Size(156, 77)
        Me.WindowsUIButtonPanel1.TabIndex = 3
        Me.WindowsUIButtonPanel1.Text = "WindowsUIButtonPanel1"
        '
        'FileSystemWatcher1
        '
        Me.FileSystemWatcher1.EnableRaisingEvents = True
        Me.FileSystemWatcher1.SynchronizingObject = Me
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnopen, Me.btnrefresh, Me.btndelete, Me.btncopy, Me.btnpaste, Me.YeniToolStripMenuItem, Me.btnrename})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(146, 158)
        '
        'btnopen
        '
        Me.btnopen.Name = "btnopen"
        Me.btnopen.Size = New System.Drawing.Size(145, 22)
        Me.btnopen.Text = "Aç"
        '
        'btnrefresh
        '
        Me.btnrefresh.Name = "btnrefresh"
        Me.btnrefresh.Size = New System.Drawing.Size(145, 22)
        Me.btnrefresh.Text = "Yenile"
        '
        'btndelete
        '
        Me.btndelete.Name = "btndelete"
        Me.btndelete.Size = New System.Drawing.Size(145, 22)
        Me.btndelete.Text = "Sil"
        '
        'btncopy
        '
        Me.btncopy.Enabled = False
        Me.btncopy.Name = "btncopy"
        Me.btncopy.Size = New System.Drawing.Size(145, 22)
        Me.btncopy.Text = "Kopyala"
        Me.btncopy.Visible = False
        '
        'btnpaste
        '
        Me.btnpaste.Enabled = False
        Me.btnpaste.Name = "btnpaste"
        Me.btnpaste.Size = New System.Drawing.Size(145, 22)
        Me.btnpaste.Text = "Yapıştır"
        Me.btnpaste.Visible = False
        '
        'YeniToolStripMenuItem
        '
        Me.YeniToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnnewfolder, Me.ToolStripSeparator2, Me.btnxls, Me.btnxlsx, Me.btndoc, Me.btndocx, Me.ToolStripSeparator1, Me.btntxt})
        Me.YeniToolStripMenuItem.Name = "YeniToolStripMenuItem"
        Me.YeniToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.YeniToolStripMenuItem.Text = "Yeni"
        '
        'btnnewfolder
        '
        Me.btnnewfolder.Name = "btnnewfolder"
        Me.btnnewfolder.Size = New System.Drawing.Size(229, 22)
        Me.btnnewfolder.Text = "Yeni Klasör"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(226, 6)
        '
        'btnxls
        '
        Me.btnxls.Name = "btnxls"
        Me.btnxls.Size = New System.Drawing.Size(229, 22)
        '
        'btnxlsx
        '
        Me.btnxlsx.Name = "btnxlsx"
        Me.btnxlsx.Size = New System.Drawing.Size(229, 22)
        '
        'btndoc
        '
        Me.btndoc.Name = "btndoc"
        Me.btndoc.Size = New System.Drawing.Size(229, 22)
        Me.btndoc.Text = "Yeni Word Belgesi (.doc 2003)"
        '
        'btndocx
        '
        Me.btndocx.Name = "btndocx"
        Me.btndocx.Size = New System.Drawing.Size(229, 22)
        Me.btndocx.Text = "Yeni Word Belgesi (.docx)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(226, 6)
        '
        'btntxt
        '
        Me.btntxt.Name = "btntxt"
        Me.btntxt.Size = New System.Drawing.Size(229, 22)
        Me.btntxt.Text = "Yeni Metin Belgesi"
        '
        'btnrename
        '
        Me.btnrename.Name = "btnrename"
        Me.btnrename.Size = New System.Drawing.Size(145, 22)
        Me.btnrename.Text = "Adını Değiştir"
        '
        'FrmMusteriTalep
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1333, 601)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Icon = CType(resources.GetObject("FrmMusteriTalep.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "FrmMusteriTalep"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Müşteri Talebi"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        CType(Me.chkkaynakli.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkshop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkkumlama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chktalasli.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chksilindir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.txtgunceleyentar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txteklemetar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtekleyen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtguncelleyen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttipi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttaleptipi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttalepno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcaryetkili.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcarunvan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsaat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcarkod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttarih.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txteposta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage1.PerformLayout()
        CType(Me.txtnot.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage3.ResumeLayout(False)
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.txtyol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
