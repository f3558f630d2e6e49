Partial Class FrmPlanlamaNestingEmri
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPlanlamaNestingEmri))
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim CustomHeaderButtonImageOptions1 As DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions = New DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.DockManager1 = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.panelContainer1 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel2 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel2_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.txtRefNo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCarUnvan = New DevExpress.XtraEditors.TextEdit()
        Me.txtSiparisNo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTalepNo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCarKod = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTerminTar = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtFisTar = New DevExpress.XtraEditors.DateEdit()
        Me.DockPanel1 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel1_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secRecKod = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secStkKart = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.lblMesaj = New DevExpress.XtraEditors.LabelControl()
        Me.panelContainer3 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel6 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel6_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.GridControl3 = New DevExpress.XtraGrid.GridControl()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secOperasyon = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.DockPanel3 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel3_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.GridControl4 = New DevExpress.XtraGrid.GridControl()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn33 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secmakkod = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn34 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secbaszaman = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secTarih = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.secmaktip = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.panelContainer2 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel4 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel4_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secMemo = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DockPanel5 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel5_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.GridControl5 = New DevExpress.XtraGrid.GridControl()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn35 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn42 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn43 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn44 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn45 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn36 = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelContainer1.SuspendLayout()
        Me.DockPanel2.SuspendLayout()
        Me.DockPanel2_Container.SuspendLayout()
        CType(Me.txtRefNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCarUnvan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSiparisNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTalepNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCarKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTerminTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTerminTar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFisTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFisTar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockPanel1.SuspendLayout()
        Me.DockPanel1_Container.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secRecKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secStkKart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelContainer3.SuspendLayout()
        Me.DockPanel6.SuspendLayout()
        Me.DockPanel6_Container.SuspendLayout()
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secOperasyon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockPanel3.SuspendLayout()
        Me.DockPanel3_Container.SuspendLayout()
        CType(Me.GridControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secmakkod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secbaszaman.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secbaszaman, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secTarih.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secTarih, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secmaktip, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelContainer2.SuspendLayout()
        Me.DockPanel4.SuspendLayout()
        Me.DockPanel4_Container.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secMemo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockPanel5.SuspendLayout()
        Me.DockPanel5_Container.SuspendLayout()
        CType(Me.GridControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DockManager1
        '
        Me.DockManager1.DockingOptions.ShowCaptionImage = True
        Me.DockManager1.DockingOptions.ShowCloseButton = False
        Me.DockManager1.Form = Me
        Me.DockManager1.MenuManager = Me.BarManager1
        Me.DockManager1.RootPanels.AddRange(New DevExpress.XtraBars.Docking.DockPanel() {Me.panelContainer1, Me.panelContainer3, Me.panelContainer2})
        Me.DockManager1.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.MenuStrip", "System.Windows.Forms.StatusStrip", "System.Windows.Forms.StatusBar", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl", "DevExpress.XtraBars.Navigation.OfficeNavigationBar", "DevExpress.XtraBars.Navigation.TileNavPane", "DevExpress.XtraBars.TabFormControl", "DevExpress.XtraBars.FluentDesignSystem.FluentDesignFormControl", "DevExpress.XtraBars.ToolbarForm.ToolbarFormControl"})
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.DockManager = Me.DockManager1
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1, Me.BarButtonItem2})
        Me.BarManager1.MaxItemId = 2
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem1, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem2, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Kaydet"
        Me.BarButtonItem1.Id = 0
        Me.BarButtonItem1.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem1.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Kapat"
        Me.BarButtonItem2.Id = 1
        Me.BarButtonItem2.ImageOptions.Image = CType(resources.GetObject("BarButtonItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem2.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem2.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1938, 24)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 646)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1938, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 622)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1938, 24)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 622)
        '
        'panelContainer1
        '
        Me.panelContainer1.Controls.Add(Me.DockPanel2)
        Me.panelContainer1.Controls.Add(Me.DockPanel1)
        Me.panelContainer1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Left
        Me.panelContainer1.ID = New System.Guid("44b0aeed-99da-4b8f-8d90-d12fa2d247d3")
        Me.panelContainer1.ImageOptions.Image = CType(resources.GetObject("panelContainer1.ImageOptions.Image"), System.Drawing.Image)
        Me.panelContainer1.Location = New System.Drawing.Point(0, 24)
        Me.panelContainer1.Name = "panelContainer1"
        Me.panelContainer1.OriginalSize = New System.Drawing.Size(740, 460)
        Me.panelContainer1.Size = New System.Drawing.Size(740, 622)
        Me.panelContainer1.Text = "panelContainer1"
        '
        'DockPanel2
        '
        Me.DockPanel2.Controls.Add(Me.DockPanel2_Container)
        Me.DockPanel2.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.DockPanel2.ID = New System.Guid("605cad24-eb6f-4456-ba36-9a63607a0d2d")
        Me.DockPanel2.ImageOptions.Image = CType(resources.GetObject("DockPanel2.ImageOptions.Image"), System.Drawing.Image)
        Me.DockPanel2.Location = New System.Drawing.Point(0, 0)
        Me.DockPanel2.Name = "DockPanel2"
        Me.DockPanel2.OriginalSize = New System.Drawing.Size(741, 158)
        Me.DockPanel2.Size = New System.Drawing.Size(740, 158)
        Me.DockPanel2.Text = "Sipariş Bilgileri"
        '
        'DockPanel2_Container
        '
        Me.DockPanel2_Container.Controls.Add(Me.SimpleButton2)
        Me.DockPanel2_Container.Controls.Add(Me.SimpleButton1)
        Me.DockPanel2_Container.Controls.Add(Me.txtRefNo)
        Me.DockPanel2_Container.Controls.Add(Me.LabelControl4)
        Me.DockPanel2_Container.Controls.Add(Me.txtCarUnvan)
        Me.DockPanel2_Container.Controls.Add(Me.txtSiparisNo)
        Me.DockPanel2_Container.Controls.Add(Me.LabelControl6)
        Me.DockPanel2_Container.Controls.Add(Me.txtTalepNo)
        Me.DockPanel2_Container.Controls.Add(Me.LabelControl5)
        Me.DockPanel2_Container.Controls.Add(Me.txtCarKod)
        Me.DockPanel2_Container.Controls.Add(Me.LabelControl3)
        Me.DockPanel2_Container.Controls.Add(Me.LabelControl2)
        Me.DockPanel2_Container.Controls.Add(Me.txtTerminTar)
        Me.DockPanel2_Container.Controls.Add(Me.LabelControl1)
        Me.DockPanel2_Container.Controls.Add(Me.txtFisTar)
        Me.DockPanel2_Container.Location = New System.Drawing.Point(3, 26)
        Me.DockPanel2_Container.Name = "DockPanel2_Container"
        Me.DockPanel2_Container.Size = New System.Drawing.Size(733, 128)
        Me.DockPanel2_Container.TabIndex = 0
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton2.ImageOptions.Image = CType(resources.GetObject("SimpleButton2.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton2.Location = New System.Drawing.Point(543, 15)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(118, 25)
        Me.SimpleButton2.TabIndex = 5
        Me.SimpleButton2.Text = "Sipariş Fişi"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton1.Location = New System.Drawing.Point(543, 44)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(118, 25)
        Me.SimpleButton1.TabIndex = 5
        Me.SimpleButton1.Text = "Müşteri Bilgileri"
        '
        'txtRefNo
        '
        Me.txtRefNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRefNo.EditValue = ""
        Me.txtRefNo.Enabled = False
        Me.txtRefNo.Location = New System.Drawing.Point(667, 11)
        Me.txtRefNo.MenuManager = Me.BarManager1
        Me.txtRefNo.Name = "txtRefNo"
        Me.txtRefNo.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtRefNo.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.txtRefNo.Properties.Appearance.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Bold)
        Me.txtRefNo.Properties.Appearance.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.txtRefNo.Properties.Appearance.Options.UseBackColor = True
        Me.txtRefNo.Properties.Appearance.Options.UseBorderColor = True
        Me.txtRefNo.Properties.Appearance.Options.UseFont = True
        Me.txtRefNo.Properties.Appearance.Options.UseForeColor = True
        Me.txtRefNo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtRefNo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtRefNo.Properties.AutoHeight = False
        Me.txtRefNo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtRefNo.Size = New System.Drawing.Size(61, 64)
        Me.txtRefNo.TabIndex = 4
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(9, 80)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl4.TabIndex = 3
        Me.LabelControl4.Text = "Müşteri Ünvanı"
        '
        'txtCarUnvan
        '
        Me.txtCarUnvan.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCarUnvan.Location = New System.Drawing.Point(87, 77)
        Me.txtCarUnvan.Name = "txtCarUnvan"
        Me.txtCarUnvan.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtCarUnvan.Properties.Appearance.Options.UseBackColor = True
        Me.txtCarUnvan.Properties.ReadOnly = True
        Me.txtCarUnvan.Size = New System.Drawing.Size(641, 20)
        Me.txtCarUnvan.TabIndex = 2
        '
        'txtSiparisNo
        '
        Me.txtSiparisNo.Location = New System.Drawing.Point(322, 101)
        Me.txtSiparisNo.Name = "txtSiparisNo"
        Me.txtSiparisNo.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtSiparisNo.Properties.Appearance.Options.UseBackColor = True
        Me.txtSiparisNo.Properties.ReadOnly = True
        Me.txtSiparisNo.Size = New System.Drawing.Size(154, 20)
        Me.txtSiparisNo.TabIndex = 2
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(268, 104)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl6.TabIndex = 1
        Me.LabelControl6.Text = "Sipariş No"
        '
        'txtTalepNo
        '
        Me.txtTalepNo.Location = New System.Drawing.Point(87, 100)
        Me.txtTalepNo.Name = "txtTalepNo"
        Me.txtTalepNo.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtTalepNo.Properties.Appearance.Options.UseBackColor = True
        Me.txtTalepNo.Properties.ReadOnly = True
        Me.txtTalepNo.Size = New System.Drawing.Size(154, 20)
        Me.txtTalepNo.TabIndex = 2
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(9, 103)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl5.TabIndex = 1
        Me.LabelControl5.Text = "Talep No"
        '
        'txtCarKod
        '
        Me.txtCarKod.Location = New System.Drawing.Point(87, 55)
        Me.txtCarKod.Name = "txtCarKod"
        Me.txtCarKod.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtCarKod.Properties.Appearance.Options.UseBackColor = True
        Me.txtCarKod.Properties.ReadOnly = True
        Me.txtCarKod.Size = New System.Drawing.Size(154, 20)
        Me.txtCarKod.TabIndex = 2
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(9, 58)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(62, 13)
        Me.LabelControl3.TabIndex = 1
        Me.LabelControl3.Text = "Müşteri Kodu"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(9, 36)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(61, 13)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "Termin Tarihi"
        '
        'txtTerminTar
        '
        Me.txtTerminTar.EditValue = Nothing
        Me.txtTerminTar.Location = New System.Drawing.Point(87, 33)
        Me.txtTerminTar.Name = "txtTerminTar"
        Me.txtTerminTar.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtTerminTar.Properties.Appearance.Options.UseBackColor = True
        Me.txtTerminTar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTerminTar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTerminTar.Properties.ReadOnly = True
        Me.txtTerminTar.Size = New System.Drawing.Size(154, 20)
        Me.txtTerminTar.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(9, 14)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Sipariş Tarihi"
        '
        'txtFisTar
        '
        Me.txtFisTar.EditValue = Nothing
        Me.txtFisTar.Location = New System.Drawing.Point(87, 11)
        Me.txtFisTar.Name = "txtFisTar"
        Me.txtFisTar.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtFisTar.Properties.Appearance.Options.UseBackColor = True
        Me.txtFisTar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtFisTar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtFisTar.Properties.ReadOnly = True
        Me.txtFisTar.Size = New System.Drawing.Size(154, 20)
        Me.txtFisTar.TabIndex = 0
        '
        'DockPanel1
        '
        Me.DockPanel1.Controls.Add(Me.DockPanel1_Container)
        Me.DockPanel1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.DockPanel1.FloatVertical = True
        Me.DockPanel1.ID = New System.Guid("93d4868c-4e22-4b9f-9dfc-a6866c8475be")
        Me.DockPanel1.ImageOptions.Image = CType(resources.GetObject("DockPanel1.ImageOptions.Image"), System.Drawing.Image)
        Me.DockPanel1.Location = New System.Drawing.Point(0, 158)
        Me.DockPanel1.Name = "DockPanel1"
        Me.DockPanel1.OriginalSize = New System.Drawing.Size(741, 464)
        Me.DockPanel1.Size = New System.Drawing.Size(740, 464)
        Me.DockPanel1.Text = "Sipariş Hareketleri"
        '
        'DockPanel1_Container
        '
        Me.DockPanel1_Container.Controls.Add(Me.GridControl1)
        Me.DockPanel1_Container.Controls.Add(Me.lblMesaj)
        Me.DockPanel1_Container.Location = New System.Drawing.Point(3, 26)
        Me.DockPanel1_Container.Name = "DockPanel1_Container"
        Me.DockPanel1_Container.Size = New System.Drawing.Size(733, 435)
        Me.DockPanel1_Container.TabIndex = 0
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 74)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secRecKod, Me.secStkKart})
        Me.GridControl1.Size = New System.Drawing.Size(733, 361)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumn14, Me.GridColumn15, Me.GridColumn25, Me.GridColumn26, Me.GridColumn27})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.IndicatorWidth = 40
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn10
        '
        Me.GridColumn10.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridColumn10.AppearanceHeader.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.WindowText
        Me.GridColumn10.AppearanceHeader.Options.UseFont = True
        Me.GridColumn10.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn10.Caption = "Ürün Kodu"
        Me.GridColumn10.FieldName = "SIPHARSTKKOD"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.AllowEdit = False
        Me.GridColumn10.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "SIPHARSTKKOD", "{0}")})
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 0
        '
        'GridColumn11
        '
        Me.GridColumn11.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridColumn11.AppearanceHeader.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.WindowText
        Me.GridColumn11.AppearanceHeader.Options.UseFont = True
        Me.GridColumn11.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn11.Caption = "Ürün Cinsi"
        Me.GridColumn11.FieldName = "SIPHARSTKCINS"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.AllowEdit = False
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 1
        Me.GridColumn11.Width = 131
        '
        'GridColumn12
        '
        Me.GridColumn12.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridColumn12.AppearanceHeader.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.WindowText
        Me.GridColumn12.AppearanceHeader.Options.UseFont = True
        Me.GridColumn12.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn12.Caption = "Birim"
        Me.GridColumn12.FieldName = "SIPHARSTKBRM"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.OptionsColumn.AllowEdit = False
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 2
        Me.GridColumn12.Width = 57
        '
        'GridColumn13
        '
        Me.GridColumn13.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridColumn13.AppearanceHeader.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.GridColumn13.AppearanceHeader.Options.UseFont = True
        Me.GridColumn13.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn13.Caption = "Miktar (Adet)"
        Me.GridColumn13.DisplayFormat.FormatString = "n3"
        Me.GridColumn13.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn13.FieldName = "SIPHARMIKTAR"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.AllowEdit = False
        Me.GridColumn13.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SIPHARMIKTAR", "{0:n3}")})
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 4
        Me.GridColumn13.Width = 64
        '
        'GridColumn14
        '
        Me.GridColumn14.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridColumn14.AppearanceHeader.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.GridColumn14.AppearanceHeader.Options.UseFont = True
        Me.GridColumn14.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn14.Caption = "Miktar (KG)"
        Me.GridColumn14.DisplayFormat.FormatString = "n3"
        Me.GridColumn14.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn14.FieldName = "SIPHARMIKTAR2"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.AllowEdit = False
        Me.GridColumn14.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SIPHARMIKTAR2", "{0:n3}")})
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 5
        Me.GridColumn14.Width = 57
        '
        'GridColumn15
        '
        Me.GridColumn15.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridColumn15.AppearanceHeader.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.GridColumn15.AppearanceHeader.Options.UseFont = True
        Me.GridColumn15.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn15.Caption = "Miktar (Brüt KG)"
        Me.GridColumn15.DisplayFormat.FormatString = "n3"
        Me.GridColumn15.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn15.FieldName = "SIPHARMIKTAR3"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.OptionsColumn.AllowEdit = False
        Me.GridColumn15.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SIPHARMIKTAR3", "{0:n3}")})
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 6
        '
        'GridColumn25
        '
        Me.GridColumn25.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridColumn25.AppearanceHeader.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Critical
        Me.GridColumn25.AppearanceHeader.Options.UseFont = True
        Me.GridColumn25.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn25.Caption = "Reçete Kodu"
        Me.GridColumn25.ColumnEdit = Me.secRecKod
        Me.GridColumn25.FieldName = "SIPHAROZKOD"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 7
        '
        'secRecKod
        '
        Me.secRecKod.AutoHeight = False
        Me.secRecKod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.secRecKod.Name = "secRecKod"
        '
        'GridColumn26
        '
        Me.GridColumn26.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridColumn26.AppearanceHeader.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.WindowText
        Me.GridColumn26.AppearanceHeader.Options.UseFont = True
        Me.GridColumn26.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn26.Caption = "Termin Tarihi"
        Me.GridColumn26.FieldName = "SIPHARTERMINTAR"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.OptionsColumn.AllowEdit = False
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 3
        '
        'GridColumn27
        '
        Me.GridColumn27.ColumnEdit = Me.secStkKart
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 8
        '
        'secStkKart
        '
        Me.secStkKart.AutoHeight = False
        EditorButtonImageOptions2.Image = CType(resources.GetObject("EditorButtonImageOptions2.Image"), System.Drawing.Image)
        ToolTipItem2.Text = "Ürün Kartı Bilgileri İçin Lütfen Tıklayınız ...."
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.secStkKart.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.secStkKart.Name = "secStkKart"
        Me.secStkKart.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'lblMesaj
        '
        Me.lblMesaj.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.lblMesaj.Appearance.BorderColor = System.Drawing.Color.White
        Me.lblMesaj.Appearance.Font = New System.Drawing.Font("Calibri", 18.75!, System.Drawing.FontStyle.Bold)
        Me.lblMesaj.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblMesaj.Appearance.Options.UseBackColor = True
        Me.lblMesaj.Appearance.Options.UseBorderColor = True
        Me.lblMesaj.Appearance.Options.UseFont = True
        Me.lblMesaj.Appearance.Options.UseForeColor = True
        Me.lblMesaj.Appearance.Options.UseTextOptions = True
        Me.lblMesaj.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblMesaj.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblMesaj.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblMesaj.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblMesaj.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblMesaj.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        Me.lblMesaj.Location = New System.Drawing.Point(0, 0)
        Me.lblMesaj.Name = "lblMesaj"
        Me.lblMesaj.Padding = New System.Windows.Forms.Padding(5)
        Me.lblMesaj.Size = New System.Drawing.Size(733, 74)
        Me.lblMesaj.TabIndex = 1
        Me.lblMesaj.Text = "Birden Fazla Sipariş Kalemi Mevcut" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "İş Emri Hazırlanamaz ..."
        Me.lblMesaj.Visible = False
        '
        'panelContainer3
        '
        Me.panelContainer3.Controls.Add(Me.DockPanel6)
        Me.panelContainer3.Controls.Add(Me.DockPanel3)
        Me.panelContainer3.Dock = DevExpress.XtraBars.Docking.DockingStyle.Bottom
        Me.panelContainer3.FloatSize = New System.Drawing.Size(389, 200)
        Me.panelContainer3.FloatVertical = True
        Me.panelContainer3.ID = New System.Guid("e49f9956-8786-4487-803a-6a3453adf6c0")
        Me.panelContainer3.Location = New System.Drawing.Point(740, 408)
        Me.panelContainer3.Name = "panelContainer3"
        Me.panelContainer3.OriginalSize = New System.Drawing.Size(200, 238)
        Me.panelContainer3.Size = New System.Drawing.Size(1198, 238)
        Me.panelContainer3.Text = "panelContainer3"
        '
        'DockPanel6
        '
        Me.DockPanel6.Controls.Add(Me.DockPanel6_Container)
        Me.DockPanel6.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.DockPanel6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.DockPanel6.ID = New System.Guid("2d3bd468-dd0d-41d1-9fbb-ae9111cc92dd")
        Me.DockPanel6.ImageOptions.Image = CType(resources.GetObject("DockPanel6.ImageOptions.Image"), System.Drawing.Image)
        Me.DockPanel6.Location = New System.Drawing.Point(0, 0)
        Me.DockPanel6.Name = "DockPanel6"
        Me.DockPanel6.OriginalSize = New System.Drawing.Size(341, 238)
        Me.DockPanel6.Size = New System.Drawing.Size(333, 238)
        Me.DockPanel6.Text = "Operasyon Listesi"
        '
        'DockPanel6_Container
        '
        Me.DockPanel6_Container.Controls.Add(Me.GridControl3)
        Me.DockPanel6_Container.Location = New System.Drawing.Point(3, 27)
        Me.DockPanel6_Container.Name = "DockPanel6_Container"
        Me.DockPanel6_Container.Size = New System.Drawing.Size(326, 208)
        Me.DockPanel6_Container.TabIndex = 0
        '
        'GridControl3
        '
        Me.GridControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl3.Location = New System.Drawing.Point(0, 0)
        Me.GridControl3.MainView = Me.GridView3
        Me.GridControl3.MenuManager = Me.BarManager1
        Me.GridControl3.Name = "GridControl3"
        Me.GridControl3.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secOperasyon})
        Me.GridControl3.Size = New System.Drawing.Size(326, 208)
        Me.GridControl3.TabIndex = 1
        Me.GridControl3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView3})
        '
        'GridView3
        '
        Me.GridView3.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView3.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.GridView3.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView3.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView3.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView3.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView3.ColumnPanelRowHeight = 35
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn17})
        Me.GridView3.GridControl = Me.GridControl3
        Me.GridView3.IndicatorWidth = 40
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsBehavior.Editable = False
        Me.GridView3.OptionsView.ColumnAutoWidth = False
        Me.GridView3.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView3.OptionsView.ShowFooter = True
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Operasyon Kodu"
        Me.GridColumn17.ColumnEdit = Me.secOperasyon
        Me.GridColumn17.FieldName = "OPRKOD"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "OPRKOD", "{0}")})
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 0
        Me.GridColumn17.Width = 127
        '
        'secOperasyon
        '
        Me.secOperasyon.AutoHeight = False
        Me.secOperasyon.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secOperasyon.Name = "secOperasyon"
        '
        'DockPanel3
        '
        Me.DockPanel3.Controls.Add(Me.DockPanel3_Container)
        Me.DockPanel3.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.DockPanel3.FloatSize = New System.Drawing.Size(389, 200)
        Me.DockPanel3.FloatVertical = True
        Me.DockPanel3.ID = New System.Guid("fda7f301-c502-477c-a9a6-2a83b6285cbc")
        Me.DockPanel3.ImageOptions.Image = CType(resources.GetObject("DockPanel3.ImageOptions.Image"), System.Drawing.Image)
        Me.DockPanel3.Location = New System.Drawing.Point(333, 0)
        Me.DockPanel3.Name = "DockPanel3"
        Me.DockPanel3.OriginalSize = New System.Drawing.Size(885, 238)
        Me.DockPanel3.Size = New System.Drawing.Size(865, 238)
        Me.DockPanel3.Text = "Süre Bilgileri"
        '
        'DockPanel3_Container
        '
        Me.DockPanel3_Container.Controls.Add(Me.GridControl4)
        Me.DockPanel3_Container.Location = New System.Drawing.Point(3, 27)
        Me.DockPanel3_Container.Name = "DockPanel3_Container"
        Me.DockPanel3_Container.Size = New System.Drawing.Size(859, 208)
        Me.DockPanel3_Container.TabIndex = 0
        '
        'GridControl4
        '
        Me.GridControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl4.Location = New System.Drawing.Point(0, 0)
        Me.GridControl4.MainView = Me.GridView4
        Me.GridControl4.Name = "GridControl4"
        Me.GridControl4.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secmaktip, Me.secmakkod, Me.secbaszaman, Me.secTarih})
        Me.GridControl4.Size = New System.Drawing.Size(859, 208)
        Me.GridControl4.TabIndex = 4
        Me.GridControl4.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView4})
        '
        'GridView4
        '
        Me.GridView4.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView4.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.GridView4.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView4.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView4.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView4.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView4.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn16, Me.GridColumn33, Me.GridColumn34, Me.GridColumn2, Me.GridColumn3})
        Me.GridView4.GridControl = Me.GridControl4
        Me.GridView4.IndicatorWidth = 40
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsCustomization.AllowFilter = False
        Me.GridView4.OptionsCustomization.AllowGroup = False
        Me.GridView4.OptionsCustomization.AllowSort = False
        Me.GridView4.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView4.OptionsView.ColumnAutoWidth = False
        Me.GridView4.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView4.OptionsView.ShowFooter = True
        Me.GridView4.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridColumn1.AppearanceCell.Options.UseFont = True
        Me.GridColumn1.Caption = "Tezgah Tipi"
        Me.GridColumn1.FieldName = "NSTSURTEZGAH"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.OptionsColumn.AllowFocus = False
        Me.GridColumn1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "NSTSURTEZGAH", "{0}")})
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 169
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Süre (Dk.)"
        Me.GridColumn16.DisplayFormat.FormatString = "N0"
        Me.GridColumn16.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn16.FieldName = "NSTSURSURE"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NSTSURSURE", "{0:N0}")})
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 1
        Me.GridColumn16.Width = 93
        '
        'GridColumn33
        '
        Me.GridColumn33.Caption = "Makine Kodu"
        Me.GridColumn33.ColumnEdit = Me.secmakkod
        Me.GridColumn33.FieldName = "PLNMAKKOD"
        Me.GridColumn33.Name = "GridColumn33"
        Me.GridColumn33.Width = 78
        '
        'secmakkod
        '
        Me.secmakkod.AutoHeight = False
        EditorButtonImageOptions3.Image = CType(resources.GetObject("EditorButtonImageOptions3.Image"), System.Drawing.Image)
        Me.secmakkod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.OpenText, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.secmakkod.Name = "secmakkod"
        '
        'GridColumn34
        '
        Me.GridColumn34.Caption = "Başlangıç Tarihi"
        Me.GridColumn34.ColumnEdit = Me.secbaszaman
        Me.GridColumn34.FieldName = "PLNSUREBASLANGIC"
        Me.GridColumn34.Name = "GridColumn34"
        '
        'secbaszaman
        '
        Me.secbaszaman.AutoHeight = False
        Me.secbaszaman.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secbaszaman.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secbaszaman.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.secbaszaman.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.secbaszaman.EditFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.secbaszaman.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.secbaszaman.Mask.EditMask = "dd.MM.yyyy HH:mm"
        Me.secbaszaman.Mask.UseMaskAsDisplayFormat = True
        Me.secbaszaman.Name = "secbaszaman"
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Başlangıç Tarihi"
        Me.GridColumn2.FieldName = "NSTSURBASLANGIC"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 2
        Me.GridColumn2.Width = 94
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Bitiş Tarihi"
        Me.GridColumn3.ColumnEdit = Me.secTarih
        Me.GridColumn3.DisplayFormat.FormatString = "d"
        Me.GridColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn3.FieldName = "NSTSURBITIS"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Max, "NSTSURBITIS", "Max:{0:d}")})
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 3
        Me.GridColumn3.Width = 100
        '
        'secTarih
        '
        Me.secTarih.AutoHeight = False
        Me.secTarih.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secTarih.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secTarih.Name = "secTarih"
        '
        'secmaktip
        '
        Me.secmaktip.AutoHeight = False
        Me.secmaktip.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secmaktip.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MAKTIPID", "Name1", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MAKTIPACIKLAMA", "Makine Tipi")})
        Me.secmaktip.Name = "secmaktip"
        Me.secmaktip.NullText = ""
        '
        'panelContainer2
        '
        Me.panelContainer2.ActiveChild = Me.DockPanel4
        Me.panelContainer2.Controls.Add(Me.DockPanel4)
        Me.panelContainer2.Controls.Add(Me.DockPanel5)
        Me.panelContainer2.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.panelContainer2.ID = New System.Guid("f665ee14-6514-47ca-bea6-74282ef92d34")
        Me.panelContainer2.Location = New System.Drawing.Point(740, 24)
        Me.panelContainer2.Name = "panelContainer2"
        Me.panelContainer2.OriginalSize = New System.Drawing.Size(200, 200)
        Me.panelContainer2.Size = New System.Drawing.Size(1198, 384)
        Me.panelContainer2.Tabbed = True
        Me.panelContainer2.Text = "panelContainer2"
        '
        'DockPanel4
        '
        Me.DockPanel4.Controls.Add(Me.DockPanel4_Container)
        CustomHeaderButtonImageOptions1.Image = CType(resources.GetObject("CustomHeaderButtonImageOptions1.Image"), System.Drawing.Image)
        Me.DockPanel4.CustomHeaderButtons.AddRange(New DevExpress.XtraBars.Docking2010.IButton() {New DevExpress.XtraBars.Docking.CustomHeaderButton("Excel'e Ver", True, CustomHeaderButtonImageOptions1, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, Nothing, True, False, True, SerializableAppearanceObject17, Nothing, -1)})
        Me.DockPanel4.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.DockPanel4.FloatVertical = True
        Me.DockPanel4.ID = New System.Guid("797946a5-ef77-4822-a898-eae2392cbd2e")
        Me.DockPanel4.ImageOptions.Image = CType(resources.GetObject("DockPanel4.ImageOptions.Image"), System.Drawing.Image)
        Me.DockPanel4.Location = New System.Drawing.Point(3, 32)
        Me.DockPanel4.Name = "DockPanel4"
        Me.DockPanel4.OriginalSize = New System.Drawing.Size(1220, 322)
        Me.DockPanel4.Size = New System.Drawing.Size(1192, 322)
        Me.DockPanel4.Text = "Bileşen Listesi"
        '
        'DockPanel4_Container
        '
        Me.DockPanel4_Container.Controls.Add(Me.GridControl2)
        Me.DockPanel4_Container.Location = New System.Drawing.Point(0, 0)
        Me.DockPanel4_Container.Name = "DockPanel4_Container"
        Me.DockPanel4_Container.Size = New System.Drawing.Size(1192, 322)
        Me.DockPanel4_Container.TabIndex = 0
        '
        'GridControl2
        '
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl2.Location = New System.Drawing.Point(0, 0)
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secMemo})
        Me.GridControl2.Size = New System.Drawing.Size(1192, 322)
        Me.GridControl2.TabIndex = 3
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView2.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView2.ColumnPanelRowHeight = 35
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn18, Me.GridColumn19, Me.GridColumn20, Me.GridColumn21, Me.GridColumn22, Me.GridColumn23, Me.GridColumn24})
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.IndicatorWidth = 40
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsView.ColumnAutoWidth = False
        Me.GridView2.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView2.OptionsView.RowAutoHeight = True
        Me.GridView2.OptionsView.ShowAutoFilterRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'GridColumn4
        '
        Me.GridColumn4.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn4.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn4.Caption = "Ürün Kodu"
        Me.GridColumn4.ColumnEdit = Me.secMemo
        Me.GridColumn4.FieldName = "NSTHARSTKKOD"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.ReadOnly = True
        Me.GridColumn4.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "NSTHARSTKKOD", "{0}")})
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 1
        Me.GridColumn4.Width = 103
        '
        'secMemo
        '
        Me.secMemo.Name = "secMemo"
        Me.secMemo.ScrollBars = System.Windows.Forms.ScrollBars.None
        '
        'GridColumn5
        '
        Me.GridColumn5.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn5.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn5.Caption = "Ürün Cinsi"
        Me.GridColumn5.ColumnEdit = Me.secMemo
        Me.GridColumn5.FieldName = "NSTHARSTKCINS"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.ReadOnly = True
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 2
        Me.GridColumn5.Width = 183
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Adet"
        Me.GridColumn6.DisplayFormat.FormatString = "n2"
        Me.GridColumn6.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn6.FieldName = "NSTHARMIKTAR"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.ReadOnly = True
        Me.GridColumn6.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NSTHARMIKTAR", "{0:n2}")})
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 5
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Net KG"
        Me.GridColumn7.DisplayFormat.FormatString = "n4"
        Me.GridColumn7.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn7.FieldName = "NSTHARMIKTAR2"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.ReadOnly = True
        Me.GridColumn7.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NSTHARMIKTAR2", "{0:n4}")})
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 6
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Brüt KG"
        Me.GridColumn8.DisplayFormat.FormatString = "n4"
        Me.GridColumn8.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn8.FieldName = "NSTHARMIKTAR3"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.ReadOnly = True
        Me.GridColumn8.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NSTHARMIKTAR3", "{0:n4}")})
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 7
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Operasyon"
        Me.GridColumn9.FieldName = "NSTHAROPERASYON"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 12
        Me.GridColumn9.Width = 140
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "Birim"
        Me.GridColumn18.FieldName = "NSTHARSTKBRM"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.OptionsColumn.ReadOnly = True
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 3
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "En"
        Me.GridColumn19.DisplayFormat.FormatString = "n3"
        Me.GridColumn19.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn19.FieldName = "NSTHAREN"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.OptionsColumn.ReadOnly = True
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 8
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Boy"
        Me.GridColumn20.DisplayFormat.FormatString = "n3"
        Me.GridColumn20.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn20.FieldName = "NSTHARBOY"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.OptionsColumn.ReadOnly = True
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 9
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "Kalınlık"
        Me.GridColumn21.DisplayFormat.FormatString = "n3"
        Me.GridColumn21.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn21.FieldName = "NSTHARKALINLIK"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.OptionsColumn.ReadOnly = True
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 10
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "Ürün Grubu"
        Me.GridColumn22.FieldName = "NSTHARSTKGRP"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.OptionsColumn.ReadOnly = True
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 4
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "Kalite"
        Me.GridColumn23.ColumnEdit = Me.secMemo
        Me.GridColumn23.FieldName = "NSTHARKALITE"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.OptionsColumn.ReadOnly = True
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 11
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "Reçete Kodu"
        Me.GridColumn24.FieldName = "NSTHARRECKOD"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.OptionsColumn.ReadOnly = True
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 0
        '
        'DockPanel5
        '
        Me.DockPanel5.Controls.Add(Me.DockPanel5_Container)
        Me.DockPanel5.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.DockPanel5.ID = New System.Guid("bf667d52-6492-4a1c-ad9e-d9f511550320")
        Me.DockPanel5.ImageOptions.Image = CType(resources.GetObject("DockPanel5.ImageOptions.Image"), System.Drawing.Image)
        Me.DockPanel5.Location = New System.Drawing.Point(3, 32)
        Me.DockPanel5.Name = "DockPanel5"
        Me.DockPanel5.OriginalSize = New System.Drawing.Size(1220, 322)
        Me.DockPanel5.Size = New System.Drawing.Size(1192, 322)
        Me.DockPanel5.Text = "İhtiyaç Listesi"
        '
        'DockPanel5_Container
        '
        Me.DockPanel5_Container.Controls.Add(Me.GridControl5)
        Me.DockPanel5_Container.Location = New System.Drawing.Point(0, 0)
        Me.DockPanel5_Container.Name = "DockPanel5_Container"
        Me.DockPanel5_Container.Size = New System.Drawing.Size(1192, 322)
        Me.DockPanel5_Container.TabIndex = 0
        '
        'GridControl5
        '
        Me.GridControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl5.Location = New System.Drawing.Point(0, 0)
        Me.GridControl5.MainView = Me.GridView5
        Me.GridControl5.Name = "GridControl5"
        Me.GridControl5.Size = New System.Drawing.Size(1192, 322)
        Me.GridControl5.TabIndex = 2
        Me.GridControl5.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView5})
        '
        'GridView5
        '
        Me.GridView5.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView5.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView5.ColumnPanelRowHeight = 35
        Me.GridView5.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn35, Me.GridColumn42, Me.GridColumn43, Me.GridColumn44, Me.GridColumn45, Me.GridColumn36})
        Me.GridView5.GridControl = Me.GridControl5
        Me.GridView5.IndicatorWidth = 40
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsBehavior.Editable = False
        Me.GridView5.OptionsView.ColumnAutoWidth = False
        Me.GridView5.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView5.OptionsView.ShowAutoFilterRow = True
        Me.GridView5.OptionsView.ShowFooter = True
        Me.GridView5.OptionsView.ShowGroupPanel = False
        Me.GridView5.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView5.RowHeight = 25
        '
        'GridColumn35
        '
        Me.GridColumn35.Caption = "Kalite"
        Me.GridColumn35.FieldName = "Kalite"
        Me.GridColumn35.Name = "GridColumn35"
        Me.GridColumn35.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "Kalite", "{0}")})
        Me.GridColumn35.Visible = True
        Me.GridColumn35.VisibleIndex = 0
        Me.GridColumn35.Width = 138
        '
        'GridColumn42
        '
        Me.GridColumn42.DisplayFormat.FormatString = "N2"
        Me.GridColumn42.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn42.FieldName = "Kalınlık"
        Me.GridColumn42.Name = "GridColumn42"
        Me.GridColumn42.Visible = True
        Me.GridColumn42.VisibleIndex = 3
        Me.GridColumn42.Width = 94
        '
        'GridColumn43
        '
        Me.GridColumn43.Caption = "Miktar"
        Me.GridColumn43.DisplayFormat.FormatString = "N0"
        Me.GridColumn43.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn43.FieldName = "MIKTAR"
        Me.GridColumn43.Name = "GridColumn43"
        Me.GridColumn43.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MIKTAR", "{0:N0}")})
        Me.GridColumn43.Visible = True
        Me.GridColumn43.VisibleIndex = 4
        Me.GridColumn43.Width = 103
        '
        'GridColumn44
        '
        Me.GridColumn44.DisplayFormat.FormatString = "n0"
        Me.GridColumn44.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn44.FieldName = "Uzunluk"
        Me.GridColumn44.Name = "GridColumn44"
        Me.GridColumn44.Visible = True
        Me.GridColumn44.VisibleIndex = 1
        '
        'GridColumn45
        '
        Me.GridColumn45.DisplayFormat.FormatString = "n0"
        Me.GridColumn45.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn45.FieldName = "Genişlik"
        Me.GridColumn45.Name = "GridColumn45"
        Me.GridColumn45.Visible = True
        Me.GridColumn45.VisibleIndex = 2
        '
        'GridColumn36
        '
        Me.GridColumn36.Caption = "Toplam KG"
        Me.GridColumn36.DisplayFormat.FormatString = "n2"
        Me.GridColumn36.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn36.FieldName = "BRUT"
        Me.GridColumn36.Name = "GridColumn36"
        Me.GridColumn36.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BRUT", "{0:n2}")})
        Me.GridColumn36.Visible = True
        Me.GridColumn36.VisibleIndex = 5
        '
        'FrmPlanlamaNestingEmri
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1938, 646)
        Me.Controls.Add(Me.panelContainer3)
        Me.Controls.Add(Me.panelContainer1)
        Me.Controls.Add(Me.panelContainer2)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Image = CType(resources.GetObject("FrmPlanlamaNestingEmri.IconOptions.Image"), System.Drawing.Image)
        Me.Name = "FrmPlanlamaNestingEmri"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Planlama - Nesting Yerleşim Emri"
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelContainer1.ResumeLayout(False)
        Me.DockPanel2.ResumeLayout(False)
        Me.DockPanel2_Container.ResumeLayout(False)
        Me.DockPanel2_Container.PerformLayout()
        CType(Me.txtRefNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCarUnvan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSiparisNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTalepNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCarKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTerminTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTerminTar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFisTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFisTar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockPanel1.ResumeLayout(False)
        Me.DockPanel1_Container.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secRecKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secStkKart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelContainer3.ResumeLayout(False)
        Me.DockPanel6.ResumeLayout(False)
        Me.DockPanel6_Container.ResumeLayout(False)
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secOperasyon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockPanel3.ResumeLayout(False)
        Me.DockPanel3_Container.ResumeLayout(False)
        CType(Me.GridControl4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secmakkod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secbaszaman.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secbaszaman, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secTarih.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secTarih, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secmaktip, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelContainer2.ResumeLayout(False)
        Me.DockPanel4.ResumeLayout(False)
        Me.DockPanel4_Container.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secMemo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockPanel5.ResumeLayout(False)
        Me.DockPanel5_Container.ResumeLayout(False)
        CType(Me.GridControl5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
