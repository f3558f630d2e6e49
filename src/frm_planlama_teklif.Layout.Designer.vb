' Designer body of frm_planlama_teklif: the pieces in frm_planlama_teklif.vb, .designer.vb and
' .Fields.Designer.vb only declare its fields. Controls no code uses (dock panels 1 and 3, BarSubItem1,
' PanelControl2, RepositoryItemButtonEdit1, RepositoryItemLookUpEdit1, RepositoryItemTextEdit2,
' GridColumn35) are left unset.
Partial Class frm_planlama_teklif

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridControl4 = New DevExpress.XtraGrid.GridControl()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridControl3 = New DevExpress.XtraGrid.GridControl()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridControl5 = New DevExpress.XtraGrid.GridControl()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridControl7 = New DevExpress.XtraGrid.GridControl()
        Me.GridView10 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn31 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn32 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn33 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn34 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn77 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn78 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secSure = New DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit()
        Me.secTarih = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.secmaktip = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.secmakkod = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.secbaszaman = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.secbolum = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.secnot = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemPictureEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.txtzaman = New DevExpress.XtraEditors.DateEdit()
        Me.txtrefno = New DevExpress.XtraEditors.TextEdit()
        Me.txtdurum = New DevExpress.XtraEditors.TextEdit()
        Me.txttar = New DevExpress.XtraEditors.DateEdit()
        Me.txtcarkod = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtcarunvan = New DevExpress.XtraEditors.TextEdit()
        Me.txtkarttipi = New DevExpress.XtraEditors.TextEdit()
        Me.txttalepno = New DevExpress.XtraEditors.TextEdit()
        Me.txtlantekid = New DevExpress.XtraEditors.TextEdit()
        Me.txtlantekname = New DevExpress.XtraEditors.TextEdit()
        Me.txtDosyaAdi = New DevExpress.XtraEditors.TextEdit()
        Me.txtcizimtar = New DevExpress.XtraEditors.TextEdit()
        Me.txtteklifrefno = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtolusturan = New DevExpress.XtraEditors.TextEdit()
        Me.txtolusturmatar = New DevExpress.XtraEditors.TextEdit()
        Me.txtguncelleyen = New DevExpress.XtraEditors.TextEdit()
        Me.txtguncellemetar = New DevExpress.XtraEditors.TextEdit()
        Me.txtnot = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYazdir = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem9 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem12 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem10 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem11 = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.StandaloneBarDockControl1 = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.DockManager1 = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.panelContainer1 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel2 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel2_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.DockPanel4 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel4_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.txtyol = New DevExpress.XtraEditors.TextEdit()
        Me.btnanaekran = New DevExpress.XtraEditors.SimpleButton()
        Me.FileSystemWatcher1 = New System.IO.FileSystemWatcher()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl1)
        Me.BarManager1.DockManager = Me.DockManager1
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem4, Me.BarButtonItem6, Me.BarButtonItem2, Me.BarButtonItem1, Me.BarButtonItem7, Me.BarButtonItem3, Me.btnYazdir, Me.BarButtonItem9, Me.BarButtonItem5, Me.BarButtonItem12, Me.BarButtonItem10, Me.BarButtonItem11})
        Me.BarManager1.MaxItemId = 12
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem4), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem6), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem7), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.btnYazdir), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem9), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem5)})
        Me.Bar1.Text = "Tools"
        '
        'Bar2
        '
        Me.Bar2.BarName = "Notlar"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem12), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem10), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem11)})
        Me.Bar2.StandaloneBarDockControl = Me.StandaloneBarDockControl1
        Me.Bar2.Text = "Notlar"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Yeni"
        Me.BarButtonItem4.Id = 0
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "Aç"
        Me.BarButtonItem6.Id = 1
        Me.BarButtonItem6.Name = "BarButtonItem6"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Lantek'ten Getir"
        Me.BarButtonItem2.Id = 2
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Kaydet"
        Me.BarButtonItem1.Id = 3
        Me.BarButtonItem1.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "Sil"
        Me.BarButtonItem7.Id = 4
        Me.BarButtonItem7.Name = "BarButtonItem7"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Termin Ver / Satışa Gönder"
        Me.BarButtonItem3.Id = 5
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'btnYazdir
        '
        Me.btnYazdir.Caption = "Yazdır"
        Me.btnYazdir.Id = 6
        Me.btnYazdir.Name = "btnYazdir"
        '
        'BarButtonItem9
        '
        Me.BarButtonItem9.Caption = "Teklifi Aç"
        Me.BarButtonItem9.Id = 7
        Me.BarButtonItem9.Name = "BarButtonItem9"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Kapat"
        Me.BarButtonItem5.Id = 8
        Me.BarButtonItem5.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'BarButtonItem12
        '
        Me.BarButtonItem12.Caption = "Yenile"
        Me.BarButtonItem12.Id = 9
        Me.BarButtonItem12.Name = "BarButtonItem12"
        '
        'BarButtonItem10
        '
        Me.BarButtonItem10.Caption = "Yeni Not"
        Me.BarButtonItem10.Id = 10
        Me.BarButtonItem10.Name = "BarButtonItem10"
        '
        'BarButtonItem11
        '
        Me.BarButtonItem11.Caption = "Notu Aç"
        Me.BarButtonItem11.Id = 11
        Me.BarButtonItem11.Name = "BarButtonItem11"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Manager = Me.BarManager1
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Manager = Me.BarManager1
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Manager = Me.BarManager1
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Manager = Me.BarManager1
        '
        'StandaloneBarDockControl1
        '
        Me.StandaloneBarDockControl1.CausesValidation = False
        Me.StandaloneBarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.StandaloneBarDockControl1.Manager = Me.BarManager1
        Me.StandaloneBarDockControl1.Name = "StandaloneBarDockControl1"
        '
        'DockManager1
        '
        Me.DockManager1.Form = Me
        Me.DockManager1.MenuManager = Me.BarManager1
        Me.DockManager1.RootPanels.AddRange(New DevExpress.XtraBars.Docking.DockPanel() {Me.panelContainer1})
        '
        'panelContainer1
        '
        Me.panelContainer1.ActiveChild = Me.DockPanel2
        Me.panelContainer1.Controls.Add(Me.DockPanel2)
        Me.panelContainer1.Controls.Add(Me.DockPanel4)
        Me.panelContainer1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Right
        Me.panelContainer1.ID = New System.Guid("3f2c6a4e-8b1d-4c57-9a0e-6d1f2b7c9e31")
        Me.panelContainer1.Name = "panelContainer1"
        Me.panelContainer1.OriginalSize = New System.Drawing.Size(400, 200)
        Me.panelContainer1.Size = New System.Drawing.Size(400, 600)
        Me.panelContainer1.Tabbed = True
        Me.panelContainer1.Text = "panelContainer1"
        '
        'DockPanel2
        '
        Me.DockPanel2.Controls.Add(Me.DockPanel2_Container)
        Me.DockPanel2.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.DockPanel2.ID = New System.Guid("7a4e1c2b-5d3f-4e8a-b6c9-0f1e2d3c4b5a")
        Me.DockPanel2.Name = "DockPanel2"
        Me.DockPanel2.Text = "Teknik Notlar"
        '
        'DockPanel2_Container
        '
        Me.DockPanel2_Container.Controls.Add(Me.GridControl7)
        Me.DockPanel2_Container.Controls.Add(Me.StandaloneBarDockControl1)
        Me.DockPanel2_Container.Name = "DockPanel2_Container"
        '
        'DockPanel4
        '
        Me.DockPanel4.Controls.Add(Me.DockPanel4_Container)
        Me.DockPanel4.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.DockPanel4.ID = New System.Guid("c1d2e3f4-a5b6-4c7d-8e9f-0a1b2c3d4e5f")
        Me.DockPanel4.Name = "DockPanel4"
        Me.DockPanel4.Text = "Döküman"
        '
        'DockPanel4_Container
        '
        Me.DockPanel4_Container.Controls.Add(Me.GroupControl3)
        Me.DockPanel4_Container.Name = "DockPanel4_Container"
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.GridControl1)
        Me.GroupControl3.Controls.Add(Me.PanelControl1)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.ShowCaption = False
        Me.GroupControl3.Text = "Döküman Yönetimi"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.txtyol)
        Me.PanelControl1.Controls.Add(Me.btnanaekran)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(396, 24)
        '
        'txtyol
        '
        Me.txtyol.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtyol.Name = "txtyol"
        Me.txtyol.Properties.ReadOnly = True
        '
        'btnanaekran
        '
        Me.btnanaekran.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnanaekran.Name = "btnanaekran"
        Me.btnanaekran.Size = New System.Drawing.Size(70, 24)
        Me.btnanaekran.Text = "Ana Klasör"
        '
        'FileSystemWatcher1
        '
        Me.FileSystemWatcher1.SynchronizingObject = Me
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        Me.SplitContainerControl1.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.LabelControl5, Me.txtrefno, Me.LabelControl7, Me.txtdurum, Me.LabelControl11, Me.txttar, Me.LabelControl12, Me.txtcarkod, Me.LabelControl13, Me.txtcarunvan, Me.LabelControl14, Me.txtkarttipi, Me.LabelControl15, Me.txttalepno, Me.LabelControl1, Me.txtlantekid, Me.LabelControl2, Me.txtlantekname, Me.LabelControl17, Me.txtDosyaAdi, Me.LabelControl16, Me.txtcizimtar, Me.LabelControl4, Me.txtteklifrefno, Me.LabelControl6, Me.txtolusturan, Me.LabelControl8, Me.txtolusturmatar, Me.LabelControl9, Me.txtguncelleyen, Me.LabelControl10, Me.txtguncellemetar, Me.LabelControl3, Me.txtnot})
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.XtraTabControl1)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.SplitterPosition = 330
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(10, 15)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Text = "Ref. No"
        '
        'txtrefno
        '
        Me.txtrefno.Location = New System.Drawing.Point(110, 12)
        Me.txtrefno.Name = "txtrefno"
        Me.txtrefno.Properties.ReadOnly = True
        Me.txtrefno.Size = New System.Drawing.Size(210, 20)
        Me.txtrefno.TabIndex = 0
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(10, 41)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Text = "Durum"
        '
        'txtdurum
        '
        Me.txtdurum.Location = New System.Drawing.Point(110, 38)
        Me.txtdurum.Name = "txtdurum"
        Me.txtdurum.Properties.ReadOnly = True
        Me.txtdurum.Size = New System.Drawing.Size(210, 20)
        Me.txtdurum.TabIndex = 1
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(10, 67)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Text = "Tarih"
        '
        'txttar
        '
        Me.txttar.Location = New System.Drawing.Point(110, 64)
        Me.txttar.Name = "txttar"
        Me.txttar.Size = New System.Drawing.Size(210, 20)
        Me.txttar.TabIndex = 2
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(10, 93)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Text = "Müşteri Kodu"
        '
        'txtcarkod
        '
        Me.txtcarkod.Location = New System.Drawing.Point(110, 90)
        Me.txtcarkod.Name = "txtcarkod"
        Me.txtcarkod.Size = New System.Drawing.Size(210, 20)
        Me.txtcarkod.TabIndex = 3
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(10, 119)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Text = "Müşteri Ünvanı"
        '
        'txtcarunvan
        '
        Me.txtcarunvan.Location = New System.Drawing.Point(110, 116)
        Me.txtcarunvan.Name = "txtcarunvan"
        Me.txtcarunvan.Size = New System.Drawing.Size(210, 20)
        Me.txtcarunvan.TabIndex = 4
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(10, 145)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Text = "Kart Tipi"
        '
        'txtkarttipi
        '
        Me.txtkarttipi.Location = New System.Drawing.Point(110, 142)
        Me.txtkarttipi.Name = "txtkarttipi"
        Me.txtkarttipi.Properties.ReadOnly = True
        Me.txtkarttipi.Size = New System.Drawing.Size(210, 20)
        Me.txtkarttipi.TabIndex = 5
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(10, 171)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Text = "Talep No"
        '
        'txttalepno
        '
        Me.txttalepno.Location = New System.Drawing.Point(110, 168)
        Me.txttalepno.Name = "txttalepno"
        Me.txttalepno.Size = New System.Drawing.Size(210, 20)
        Me.txttalepno.TabIndex = 6
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(10, 197)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Text = "Lantek No"
        '
        'txtlantekid
        '
        Me.txtlantekid.Location = New System.Drawing.Point(110, 194)
        Me.txtlantekid.Name = "txtlantekid"
        Me.txtlantekid.Properties.ReadOnly = True
        Me.txtlantekid.Size = New System.Drawing.Size(210, 20)
        Me.txtlantekid.TabIndex = 7
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(10, 223)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Text = "Lantek Adı"
        '
        'txtlantekname
        '
        Me.txtlantekname.Location = New System.Drawing.Point(110, 220)
        Me.txtlantekname.Name = "txtlantekname"
        Me.txtlantekname.Size = New System.Drawing.Size(210, 20)
        Me.txtlantekname.TabIndex = 8
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(10, 249)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Text = "Dosya Adı"
        '
        'txtDosyaAdi
        '
        Me.txtDosyaAdi.Location = New System.Drawing.Point(110, 246)
        Me.txtDosyaAdi.Name = "txtDosyaAdi"
        Me.txtDosyaAdi.Size = New System.Drawing.Size(210, 20)
        Me.txtDosyaAdi.TabIndex = 9
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(10, 275)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Text = "Çizim Tarihi"
        '
        'txtcizimtar
        '
        Me.txtcizimtar.Location = New System.Drawing.Point(110, 272)
        Me.txtcizimtar.Name = "txtcizimtar"
        Me.txtcizimtar.Properties.ReadOnly = True
        Me.txtcizimtar.Size = New System.Drawing.Size(210, 20)
        Me.txtcizimtar.TabIndex = 10
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(10, 301)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Text = "Teklif No"
        '
        'txtteklifrefno
        '
        Me.txtteklifrefno.Location = New System.Drawing.Point(110, 298)
        Me.txtteklifrefno.Name = "txtteklifrefno"
        Me.txtteklifrefno.Size = New System.Drawing.Size(210, 20)
        Me.txtteklifrefno.TabIndex = 11
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(10, 327)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Text = "Oluşturan"
        '
        'txtolusturan
        '
        Me.txtolusturan.Location = New System.Drawing.Point(110, 324)
        Me.txtolusturan.Name = "txtolusturan"
        Me.txtolusturan.Properties.ReadOnly = True
        Me.txtolusturan.Size = New System.Drawing.Size(210, 20)
        Me.txtolusturan.TabIndex = 12
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(10, 353)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Text = "Oluşturma Tar."
        '
        'txtolusturmatar
        '
        Me.txtolusturmatar.Location = New System.Drawing.Point(110, 350)
        Me.txtolusturmatar.Name = "txtolusturmatar"
        Me.txtolusturmatar.Properties.ReadOnly = True
        Me.txtolusturmatar.Size = New System.Drawing.Size(210, 20)
        Me.txtolusturmatar.TabIndex = 13
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(10, 379)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Text = "Güncelleyen"
        '
        'txtguncelleyen
        '
        Me.txtguncelleyen.Location = New System.Drawing.Point(110, 376)
        Me.txtguncelleyen.Name = "txtguncelleyen"
        Me.txtguncelleyen.Properties.ReadOnly = True
        Me.txtguncelleyen.Size = New System.Drawing.Size(210, 20)
        Me.txtguncelleyen.TabIndex = 14
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(10, 405)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Text = "Güncelleme Tar."
        '
        'txtguncellemetar
        '
        Me.txtguncellemetar.Location = New System.Drawing.Point(110, 402)
        Me.txtguncellemetar.Name = "txtguncellemetar"
        Me.txtguncellemetar.Properties.ReadOnly = True
        Me.txtguncellemetar.Size = New System.Drawing.Size(210, 20)
        Me.txtguncellemetar.TabIndex = 15
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(10, 431)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Text = "Not"
        '
        'txtnot
        '
        Me.txtnot.Location = New System.Drawing.Point(110, 428)
        Me.txtnot.Name = "txtnot"
        Me.txtnot.Size = New System.Drawing.Size(210, 120)
        Me.txtnot.TabIndex = 16
        Me.txtcarkod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.txtteklifrefno.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.txttar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage4, Me.XtraTabPage2, Me.XtraTabPage3})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.GroupControl1)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Text = "Parçalar"
        '
        'XtraTabPage4
        '
        Me.XtraTabPage4.Controls.Add(Me.GridControl4)
        Me.XtraTabPage4.Name = "XtraTabPage4"
        Me.XtraTabPage4.Text = "Makine Süreleri"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.PictureBox1)
        Me.XtraTabPage2.Controls.Add(Me.GridControl3)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Text = "Çizimler"
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.GridControl5)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Text = "Sac İhtiyacı"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.GridControl2)
        Me.GroupControl1.Controls.Add(Me.txtzaman)
        Me.GroupControl1.CustomHeaderButtons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraEditors.ButtonsPanelControl.GroupBoxButton("Excel'e Ver", True, New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions(), DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, Nothing, True, False, True, Nothing, 1)})
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Text = "Parçalar"
        '
        'txtzaman
        '
        Me.txtzaman.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtzaman.Name = "txtzaman"
        Me.txtzaman.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Termini Tüm Satırlara Uygula", -1, True, True, False, New DevExpress.XtraEditors.Controls.EditorButtonImageOptions(), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), Nothing, Nothing, Nothing, Nothing, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtzaman.Properties.NullText = "Termin Tarihi"
        '
        'GridControl3 / PictureBox1
        '
        Me.GridControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.GridControl3.Size = New System.Drawing.Size(360, 400)
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'repository items
        '
        Me.secSure.DisplayFormat.FormatString = "HH:mm:ss"
        Me.secSure.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.secSure.Name = "secSure"
        Me.secTarih.Name = "secTarih"
        Me.secmaktip.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MAKTIPACIKLAMA", "Makine Tipi")})
        Me.secmaktip.Name = "secmaktip"
        Me.secmaktip.NullText = ""
        Me.secmakkod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.secmakkod.Name = "secmakkod"
        Me.secbaszaman.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.secbaszaman.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.secbaszaman.Name = "secbaszaman"
        Me.secbolum.Name = "secbolum"
        Me.secnot.Name = "secnot"
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        Me.RepositoryItemPictureEdit1.Name = "RepositoryItemPictureEdit1"
        Me.RepositoryItemPictureEdit1.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        '
        'GridControl2
        '
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secSure, Me.secTarih})
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn30, Me.GridColumn31, Me.GridColumn32})
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Parça No"
        Me.GridColumn1.FieldName = "PLNTEKPARCANO"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "İşlem"
        Me.GridColumn2.FieldName = "PLNTEKISLEM"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Kalınlık"
        Me.GridColumn3.FieldName = "PLNTEKKALINLIK"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Kalite"
        Me.GridColumn4.FieldName = "PLNTEKKALITE"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Adet"
        Me.GridColumn5.FieldName = "PLNTEKMIKTAR"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Net Kg"
        Me.GridColumn6.FieldName = "PLNTEKMIKTAR2"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 5
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Brüt Kg"
        Me.GridColumn7.FieldName = "PLNTEKMIKTAR3"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 6
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Süre"
        Me.GridColumn8.ColumnEdit = Me.secSure
        Me.GridColumn8.FieldName = "PLNTEKSURE"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 7
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Termin Tarihi"
        Me.GridColumn9.ColumnEdit = Me.secTarih
        Me.GridColumn9.FieldName = "PLNTEKTERMINTAR"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 8
        '
        'GridColumn30
        '
        Me.GridColumn30.Caption = "Genişlik"
        Me.GridColumn30.FieldName = "PLNTEKGENISLIK"
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.Visible = True
        Me.GridColumn30.VisibleIndex = 9
        '
        'GridColumn31
        '
        Me.GridColumn31.Caption = "Uzunluk"
        Me.GridColumn31.FieldName = "PLNTEKUZUNLUK"
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.Visible = True
        Me.GridColumn31.VisibleIndex = 10
        '
        'GridColumn32
        '
        Me.GridColumn32.Caption = "Marka"
        Me.GridColumn32.FieldName = "PLNTEKMARKA"
        Me.GridColumn32.Name = "GridColumn32"
        Me.GridColumn32.Visible = True
        Me.GridColumn32.VisibleIndex = 11
        '
        'GridControl4
        '
        Me.GridControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl4.MainView = Me.GridView4
        Me.GridControl4.Name = "GridControl4"
        Me.GridControl4.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secmaktip, Me.secmakkod, Me.secbaszaman})
        Me.GridControl4.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView4})
        '
        'GridView4
        '
        Me.GridView4.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn15, Me.GridColumn16, Me.GridColumn17, Me.GridColumn18, Me.GridColumn33, Me.GridColumn34})
        Me.GridView4.GridControl = Me.GridControl4
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsView.ShowGroupPanel = False
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Makine Tipi"
        Me.GridColumn15.ColumnEdit = Me.secmaktip
        Me.GridColumn15.FieldName = "MAKTIPACIKLAMA"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.OptionsColumn.AllowEdit = False
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 0
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Süre"
        Me.GridColumn16.FieldName = "PLNSUREZAMAN"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 1
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Fiyat"
        Me.GridColumn17.FieldName = "PLNSUREFIYAT"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 2
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "Tutar"
        Me.GridColumn18.FieldName = "PLNSURETUTAR"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.OptionsColumn.AllowEdit = False
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 3
        '
        'GridColumn33
        '
        Me.GridColumn33.Caption = "Makine Kodu"
        Me.GridColumn33.ColumnEdit = Me.secmakkod
        Me.GridColumn33.FieldName = "PLNMAKKOD"
        Me.GridColumn33.Name = "GridColumn33"
        Me.GridColumn33.Visible = True
        Me.GridColumn33.VisibleIndex = 4
        '
        'GridColumn34
        '
        Me.GridColumn34.Caption = "Başlangıç Tarihi"
        Me.GridColumn34.ColumnEdit = Me.secbaszaman
        Me.GridColumn34.FieldName = "PLNSUREBASLANGIC"
        Me.GridColumn34.Name = "GridColumn34"
        Me.GridColumn34.Visible = True
        Me.GridColumn34.VisibleIndex = 5
        '
        'GridControl3
        '
        Me.GridControl3.MainView = Me.GridView3
        Me.GridControl3.Name = "GridControl3"
        Me.GridControl3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView3})
        '
        'GridView3
        '
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn13, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn14})
        Me.GridView3.GridControl = Me.GridControl3
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsBehavior.Editable = False
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Dosya"
        Me.GridColumn13.FieldName = "Dosya"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 0
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Kalınlık"
        Me.GridColumn10.FieldName = "Kalinlik"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 1
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "İşlem"
        Me.GridColumn11.FieldName = "Islem"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 2
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Kalite"
        Me.GridColumn12.FieldName = "Matref"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 3
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Adet"
        Me.GridColumn14.FieldName = "Adet"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 4
        '
        'GridControl5
        '
        Me.GridControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl5.MainView = Me.GridView5
        Me.GridControl5.Name = "GridControl5"
        Me.GridControl5.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView5})
        '
        'GridView5
        '
        Me.GridView5.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn19, Me.GridColumn20, Me.GridColumn21, Me.GridColumn22, Me.GridColumn23, Me.GridColumn24})
        Me.GridView5.GridControl = Me.GridControl5
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsBehavior.Editable = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "Kalite"
        Me.GridColumn19.FieldName = "Kalite"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 0
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Job Ref."
        Me.GridColumn20.FieldName = "JobRef"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 1
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "Kalınlık"
        Me.GridColumn21.FieldName = "Kalınlık"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 2
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "Miktar"
        Me.GridColumn22.FieldName = "MIKTAR"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 3
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "Uzunluk"
        Me.GridColumn23.FieldName = "Uzunluk"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 4
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "Genişlik"
        Me.GridColumn24.FieldName = "Genişlik"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 5
        '
        'GridControl7
        '
        Me.GridControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl7.MainView = Me.GridView10
        Me.GridControl7.Name = "GridControl7"
        Me.GridControl7.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secbolum, Me.secnot})
        Me.GridControl7.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView10})
        '
        'GridView10
        '
        Me.GridView10.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn77, Me.GridColumn78})
        Me.GridView10.GridControl = Me.GridControl7
        Me.GridView10.Name = "GridView10"
        Me.GridView10.OptionsBehavior.Editable = False
        Me.GridView10.OptionsView.ShowGroupPanel = False
        '
        'GridColumn77
        '
        Me.GridColumn77.Caption = "Bölüm"
        Me.GridColumn77.ColumnEdit = Me.secbolum
        Me.GridColumn77.FieldName = "CARDETBOLUM"
        Me.GridColumn77.Name = "GridColumn77"
        Me.GridColumn77.Visible = True
        Me.GridColumn77.VisibleIndex = 0
        '
        'GridColumn78
        '
        Me.GridColumn78.Caption = "Not"
        Me.GridColumn78.ColumnEdit = Me.secnot
        Me.GridColumn78.FieldName = "CARDETNOT"
        Me.GridColumn78.Name = "GridColumn78"
        Me.GridColumn78.Visible = True
        Me.GridColumn78.VisibleIndex = 1
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemPictureEdit1})
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn28, Me.GridColumn25, Me.GridColumn29, Me.GridColumn27, Me.GridColumn26})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = " "
        Me.GridColumn28.ColumnEdit = Me.RepositoryItemPictureEdit1
        Me.GridColumn28.FieldName = "resim"
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 0
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "Adı"
        Me.GridColumn25.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.GridColumn25.FieldName = "name"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 1
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "Uzantı"
        Me.GridColumn29.FieldName = "uzanti"
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 2
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "Boyut"
        Me.GridColumn27.FieldName = "boyut"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 3
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "Oluşturma Zamanı"
        Me.GridColumn26.FieldName = "tarih"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 4
        '
        'frm_planlama_teklif
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1300, 700)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Controls.Add(Me.panelContainer1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "frm_planlama_teklif"
        Me.Text = "Planlama Teklifi"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
