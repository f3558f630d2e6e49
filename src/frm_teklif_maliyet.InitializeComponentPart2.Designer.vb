Partial Class frm_teklif_maliyet
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_teklif_maliyet))
        txtodemesekli.StyleController = LayoutControl1
        txtodemesekli.TabIndex = 2
        txtteslimatsekli.EditValue = "Fabrika Teslim"
        txtteslimatsekli.Location = New System.Drawing.Point(95, 160)
        txtteslimatsekli.Name = "txtteslimatsekli"
        txtteslimatsekli.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        txtteslimatsekli.Properties.Items.AddRange(New Object() {"Fabrika Teslim", "Müşteri Teslim"})
        txtteslimatsekli.Properties.MaxLength = 50
        txtteslimatsekli.Properties.NullText = "Konya Firma Adresiniz"
        txtteslimatsekli.Properties.PopupSizeable = True
        txtteslimatsekli.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        txtteslimatsekli.Size = New System.Drawing.Size(151, 20)
        txtteslimatsekli.StyleController = LayoutControl1
        txtteslimatsekli.TabIndex = 4
        txtgecerliliksuresi.EnterMoveNextControl = True
        txtgecerliliksuresi.Location = New System.Drawing.Point(95, 136)
        txtgecerliliksuresi.Name = "txtgecerliliksuresi"
        txtgecerliliksuresi.Properties.MaxLength = 50
        txtgecerliliksuresi.Size = New System.Drawing.Size(151, 20)
        txtgecerliliksuresi.StyleController = LayoutControl1
        txtgecerliliksuresi.TabIndex = 3
        txtkarttipi.Location = New System.Drawing.Point(546, 88)
        txtkarttipi.MenuManager = BarManager1
        txtkarttipi.Name = "txtkarttipi"
        txtkarttipi.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        txtkarttipi.Properties.Appearance.Options.UseBackColor = True
        txtkarttipi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        txtkarttipi.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "Name1"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "Name2")})
        txtkarttipi.Properties.NullText = ""
        txtkarttipi.Properties.ReadOnly = True
        txtkarttipi.Properties.ShowHeader = False
        txtkarttipi.Size = New System.Drawing.Size(135, 20)
        txtkarttipi.StyleController = LayoutControl1
        txtkarttipi.TabIndex = 7
        txtdovizkuru.Location = New System.Drawing.Point(554, 184)
        txtdovizkuru.MenuManager = BarManager1
        txtdovizkuru.Name = "txtdovizkuru"
        txtdovizkuru.Properties.DisplayFormat.FormatString = "N5"
        txtdovizkuru.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtdovizkuru.Properties.EditFormat.FormatString = "N5"
        txtdovizkuru.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtdovizkuru.Properties.Mask.EditMask = "N5"
        txtdovizkuru.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        txtdovizkuru.Properties.Mask.UseMaskAsDisplayFormat = True
        txtdovizkuru.Properties.NullText = "0,00000"
        txtdovizkuru.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        txtdovizkuru.Size = New System.Drawing.Size(127, 20)
        txtdovizkuru.StyleController = LayoutControl1
        txtdovizkuru.TabIndex = 12
        txtdovizkuru.Visible = False
        btnanaekran.Cursor = System.Windows.Forms.Cursors.Hand
        btnanaekran.ImageOptions.Image = CType(resources.GetObject("btnanaekran.ImageOptions.Image"), System.Drawing.Image)
        btnanaekran.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        btnanaekran.Location = New System.Drawing.Point(9, 35)
        btnanaekran.Name = "btnanaekran"
        btnanaekran.Size = New System.Drawing.Size(43, 22)
        btnanaekran.StyleController = LayoutControl1
        btnanaekran.TabIndex = 2000000016
        txtyol.Location = New System.Drawing.Point(56, 35)
        txtyol.Name = "txtyol"
        txtyol.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        txtyol.Properties.Appearance.Options.UseBackColor = True
        txtyol.Properties.AutoHeight = False
        txtyol.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtyol.Properties.ReadOnly = True
        txtyol.Size = New System.Drawing.Size(1416, 22)
        txtyol.StyleController = LayoutControl1
        txtyol.TabIndex = 2000000015
        GridControl5.AllowDrop = True
        GridControl5.Location = New System.Drawing.Point(9, 61)
        GridControl5.LookAndFeel.SkinName = "DevExpress Dark Style"
        GridControl5.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        GridControl5.LookAndFeel.UseDefaultLookAndFeel = False
        GridControl5.MainView = GridView5
        GridControl5.Name = "GridControl5"
        GridControl5.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RepositoryItemButtonEdit2, RepositoryItemPictureEdit1, RepositoryItemTextEdit2})
        GridControl5.Size = New System.Drawing.Size(1463, 621)
        GridControl5.TabIndex = 2000000014
        GridControl5.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {GridView5})
        GridView5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        GridView5.ColumnPanelRowHeight = 23
        GridView5.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {GridColumn25, GridColumn26, GridColumn27, GridColumn28, GridColumn29})
        GridView5.GridControl = GridControl5
        GridView5.Name = "GridView5"
        GridView5.OptionsBehavior.Editable = False
        GridView5.OptionsView.ColumnAutoWidth = False
        GridView5.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.True
        GridView5.OptionsView.ShowDetailButtons = False
        GridView5.OptionsView.ShowErrorPanel = DevExpress.Utils.DefaultBoolean.False
        GridView5.OptionsView.ShowFooter = True
        GridView5.OptionsView.ShowGroupPanel = False
        GridView5.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.False
        GridView5.OptionsView.ShowIndicator = False
        GridView5.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.False
        GridView5.RowHeight = 25
        GridColumn25.Caption = "Adı"
        GridColumn25.ColumnEdit = RepositoryItemTextEdit2
        GridColumn25.FieldName = "name"
        GridColumn25.Name = "GridColumn25"
        GridColumn25.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "name", "{0}")})
        GridColumn25.Visible = True
        GridColumn25.VisibleIndex = 1
        GridColumn25.Width = 155
        RepositoryItemTextEdit2.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.False
        RepositoryItemTextEdit2.AutoHeight = False
        RepositoryItemTextEdit2.ContextImageOptions.AllowChangeAnimation = DevExpress.Utils.DefaultBoolean.False
        RepositoryItemTextEdit2.ContextImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.False
        RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        GridColumn26.Caption = "Oluşturma Zamanı"
        GridColumn26.DisplayFormat.FormatString = "g"
        GridColumn26.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        GridColumn26.FieldName = "tarih"
        GridColumn26.Name = "GridColumn26"
        GridColumn26.Visible = True
        GridColumn26.VisibleIndex = 2
        GridColumn26.Width = 128
        GridColumn27.Caption = "Boyut"
        GridColumn27.DisplayFormat.FormatString = "### ##0.## KB"
        GridColumn27.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn27.FieldName = "boyut"
        GridColumn27.Name = "GridColumn27"
        GridColumn27.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "boyut", "{0:### ##0.## KB}")})
        GridColumn27.Visible = True
        GridColumn27.VisibleIndex = 3
        GridColumn27.Width = 125
        GridColumn28.Caption = " "
        GridColumn28.ColumnEdit = RepositoryItemPictureEdit1
        GridColumn28.FieldName = "resim"
        GridColumn28.Name = "GridColumn28"
        GridColumn28.OptionsColumn.AllowEdit = False
        GridColumn28.OptionsColumn.AllowFocus = False
        GridColumn28.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        GridColumn28.OptionsColumn.AllowMove = False
        GridColumn28.OptionsColumn.ShowCaption = False
        GridColumn28.OptionsFilter.AllowAutoFilter = False
        GridColumn28.OptionsFilter.AllowFilter = False
        GridColumn28.Visible = True
        GridColumn28.VisibleIndex = 0
        GridColumn28.Width = 32
        RepositoryItemPictureEdit1.Name = "RepositoryItemPictureEdit1"
        RepositoryItemPictureEdit1.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        GridColumn29.Caption = "Uzantı"
        GridColumn29.FieldName = "uzanti"
        GridColumn29.Name = "GridColumn29"
        GridColumn29.Visible = True
        GridColumn29.VisibleIndex = 4
        RepositoryItemButtonEdit2.AutoHeight = False
        RepositoryItemButtonEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        RepositoryItemButtonEdit2.Name = "RepositoryItemButtonEdit2"
        GridControl4.Location = New System.Drawing.Point(9, 63)
        GridControl4.MainView = GridView4
        GridControl4.Name = "GridControl4"
        GridControl4.Size = New System.Drawing.Size(1463, 619)
        GridControl4.TabIndex = 2000000013
        GridControl4.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {GridView4})
        GridView4.ColumnPanelRowHeight = 35
        GridView4.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {GridColumn39, GridColumn40})
        GridView4.GridControl = GridControl4
        GridView4.Name = "GridView4"
        GridView4.OptionsBehavior.Editable = False
        GridView4.OptionsView.ColumnAutoWidth = False
        GridView4.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.True
        GridView4.OptionsView.ShowAutoFilterRow = True
        GridView4.OptionsView.ShowFooter = True
        GridView4.OptionsView.ShowGroupPanel = False
        GridView4.OptionsView.ShowIndicator = False
        GridView4.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.False
        GridView4.RowHeight = 25
        GridColumn39.Caption = "İlgili Blüm"
        GridColumn39.FieldName = "CARDETBOLUM"
        GridColumn39.Name = "GridColumn39"
        GridColumn39.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "CARDETBOLUM", "{0}")})
        GridColumn39.Visible = True
        GridColumn39.VisibleIndex = 0
        GridColumn39.Width = 132
        GridColumn40.Caption = "Teknik Not"
        GridColumn40.FieldName = "CARDETNOT"
        GridColumn40.Name = "GridColumn40"
        GridColumn40.Visible = True
        GridColumn40.VisibleIndex = 1
        GridColumn40.Width = 503
        XtraTabControl1.Location = New System.Drawing.Point(9, 318)
        XtraTabControl1.Name = "XtraTabControl1"
        XtraTabControl1.SelectedTabPage = XtraTabPage1
        XtraTabControl1.Size = New System.Drawing.Size(1463, 364)
        XtraTabControl1.TabIndex = 6
        XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {XtraTabPage1, XtraTabPage2, XtraTabPage3, XtraTabPage4})
        XtraTabPage1.Controls.Add(GridControl1)
        XtraTabPage1.Controls.Add(GridControl2)
        XtraTabPage1.Name = "XtraTabPage1"
        XtraTabPage1.Size = New System.Drawing.Size(1461, 339)
        XtraTabPage1.Text = "Hammadde Maliyeti"
        GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        GridControl1.Location = New System.Drawing.Point(0, 0)
        GridControl1.MainView = BandedGridView1
        GridControl1.Name = "GridControl1"
        GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {secbirim})
        GridControl1.Size = New System.Drawing.Size(1461, 203)
        GridControl1.TabIndex = 0
        GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {BandedGridView1})
        BandedGridView1.Appearance.BandPanel.Options.UseTextOptions = True
        BandedGridView1.Appearance.BandPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        BandedGridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        BandedGridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {gridBand2, gridBand1, TeorikMaliyet, gridBand4})
        BandedGridView1.ColumnPanelRowHeight = 30
        BandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {GridColumn1, GridColumn2, BandedGridColumn1, BandedGridColumn2, BandedGridColumn9, BandedGridColumn10, BandedGridColumn11, BandedGridColumn3, BandedGridColumn4, BandedGridColumn5, BandedGridColumn6, BandedGridColumn7, BandedGridColumn8, BandedGridColumn12, BandedGridColumn13, BandedGridColumn14})
        BandedGridView1.GridControl = GridControl1
        BandedGridView1.IndicatorWidth = 40
        BandedGridView1.Name = "BandedGridView1"
        BandedGridView1.OptionsCustomization.AllowFilter = False
        BandedGridView1.OptionsCustomization.AllowGroup = False
        BandedGridView1.OptionsCustomization.AllowSort = False
        BandedGridView1.OptionsNavigation.EnterMoveNextColumn = True
        BandedGridView1.OptionsView.ColumnAutoWidth = False
        BandedGridView1.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.True
        BandedGridView1.OptionsView.ShowFooter = True
        BandedGridView1.OptionsView.ShowGroupPanel = False
        BandedGridView1.RowHeight = 25
        gridBand2.Caption = "Hammade"
        gridBand2.Columns.Add(GridColumn1)
        gridBand2.Columns.Add(BandedGridColumn11)
        gridBand2.Columns.Add(BandedGridColumn14)
        gridBand2.Columns.Add(BandedGridColumn12)
        gridBand2.Columns.Add(BandedGridColumn13)
        gridBand2.Columns.Add(BandedGridColumn1)
        gridBand2.Columns.Add(GridColumn2)
        gridBand2.Name = "gridBand2"
        gridBand2.RowCount = 2
        gridBand2.VisibleIndex = 0
        gridBand2.Width = 699
        GridColumn1.Caption = "Hammadde Açıklaması"
        GridColumn1.FieldName = "MALTEKHARHAMACIKLAMA"
        GridColumn1.Name = "GridColumn1"
        GridColumn1.OptionsColumn.AllowShowHide = False
        GridColumn1.Visible = True
        GridColumn1.Width = 142
        BandedGridColumn11.Caption = "Açıklama"
        BandedGridColumn11.FieldName = "MALTEKHARHAMACIKLAMA1"
        BandedGridColumn11.Name = "BandedGridColumn11"
        BandedGridColumn11.OptionsColumn.AllowShowHide = False
        BandedGridColumn11.Visible = True
        BandedGridColumn11.Width = 158
        BandedGridColumn14.Caption = "Kalınlık"
        BandedGridColumn14.DisplayFormat.FormatString = "N2"
        BandedGridColumn14.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        BandedGridColumn14.FieldName = "MALTEKHARHAMKALINLIK"
        BandedGridColumn14.Name = "BandedGridColumn14"
        BandedGridColumn14.OptionsColumn.AllowShowHide = False
        BandedGridColumn14.Visible = True
        BandedGridColumn12.Caption = "Marka"
        BandedGridColumn12.FieldName = "MALTEKHARHAMMARKA"
        BandedGridColumn12.Name = "BandedGridColumn12"
        BandedGridColumn12.OptionsColumn.AllowShowHide = False
        BandedGridColumn12.Visible = True
        BandedGridColumn13.Caption = "Kalite"
        BandedGridColumn13.FieldName = "MALTEKHARHAMKALITE"
        BandedGridColumn13.Name = "BandedGridColumn13"
        BandedGridColumn13.OptionsColumn.AllowShowHide = False
        BandedGridColumn13.Visible = True
        BandedGridColumn1.Caption = "Birim"
        BandedGridColumn1.ColumnEdit = secbirim
        BandedGridColumn1.FieldName = "MALTEKHARHAMBRM"
        BandedGridColumn1.Name = "BandedGridColumn1"
        BandedGridColumn1.OptionsColumn.AllowShowHide = False
        BandedGridColumn1.Visible = True
        BandedGridColumn1.Width = 66
        secbirim.AutoHeight = False
        secbirim.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        secbirim.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("BIRIM", "Name1", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("BIRIM", "Name2")})
        secbirim.Name = "secbirim"
        secbirim.NullText = ""
        secbirim.ShowHeader = False
        GridColumn2.Caption = "Adet"
        GridColumn2.DisplayFormat.FormatString = "n2"
        GridColumn2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn2.FieldName = "MALTEKHARHAMMIKTAR2"
        GridColumn2.Name = "GridColumn2"
        GridColumn2.OptionsColumn.AllowShowHide = False
        GridColumn2.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MALTEKHARHAMMIKTAR2", "{0:N2}")})
        GridColumn2.Visible = True
        GridColumn2.Width = 108
        gridBand1.Caption = "Brüt Maliyet"
        gridBand1.Columns.Add(BandedGridColumn2)
        gridBand1.Columns.Add(BandedGridColumn9)
        gridBand1.Columns.Add(BandedGridColumn10)
        gridBand1.Name = "gridBand1"
        gridBand1.VisibleIndex = 1
        gridBand1.Width = 236
        BandedGridColumn2.Caption = "Ağırlık"
        BandedGridColumn2.DisplayFormat.FormatString = "n2"
        BandedGridColumn2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        BandedGridColumn2.FieldName = "MALTEKHARHAMMIKTAR"
        BandedGridColumn2.Name = "BandedGridColumn2"
        BandedGridColumn2.OptionsColumn.AllowShowHide = False
        BandedGridColumn2.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MALTEKHARHAMMIKTAR", "{0:N2}")})
        BandedGridColumn2.Visible = True
        BandedGridColumn2.Width = 86
        BandedGridColumn9.Caption = "Maliyet"
        BandedGridColumn9.DisplayFormat.FormatString = "N2"
        BandedGridColumn9.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        BandedGridColumn9.FieldName = "MALTEKHARHAMFIYAT"
        BandedGridColumn9.Name = "BandedGridColumn9"
        BandedGridColumn9.OptionsColumn.AllowShowHide = False
        BandedGridColumn9.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MALTEKHARHAMFIYAT", "{0:N2}")})
        BandedGridColumn9.Visible = True
        BandedGridColumn10.Caption = "Tutar"
        BandedGridColumn10.DisplayFormat.FormatString = "N2"
        BandedGridColumn10.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        BandedGridColumn10.FieldName = "MALTEKHARHAMTUTAR"
        BandedGridColumn10.Name = "BandedGridColumn10"
        BandedGridColumn10.OptionsColumn.AllowShowHide = False
        BandedGridColumn10.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MALTEKHARHAMTUTAR", "{0:N2}")})
        BandedGridColumn10.Visible = True
        TeorikMaliyet.Caption = "Teorik Maliyet"
        TeorikMaliyet.Columns.Add(BandedGridColumn4)
        TeorikMaliyet.Columns.Add(BandedGridColumn3)
        TeorikMaliyet.Columns.Add(BandedGridColumn5)
        TeorikMaliyet.Name = "TeorikMaliyet"
        TeorikMaliyet.VisibleIndex = 2
        TeorikMaliyet.Width = 235
        BandedGridColumn4.Caption = "Fiyat"
        BandedGridColumn4.DisplayFormat.FormatString = "n2"
        BandedGridColumn4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        BandedGridColumn4.FieldName = "MALTEKHARTEOFIYAT"
        BandedGridColumn4.Name = "BandedGridColumn4"
        BandedGridColumn4.OptionsColumn.AllowShowHide = False
        BandedGridColumn4.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MALTEKHARTEOFIYAT", "{0:N2}")})
        BandedGridColumn4.Visible = True
        BandedGridColumn4.Width = 70
        BandedGridColumn3.Caption = "Ağırlık"
        BandedGridColumn3.DisplayFormat.FormatString = "n2"
        BandedGridColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        BandedGridColumn3.FieldName = "MALTEKHARTEOMIKTAR"
        BandedGridColumn3.Name = "BandedGridColumn3"
        BandedGridColumn3.OptionsColumn.AllowShowHide = False
        BandedGridColumn3.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MALTEKHARTEOMIKTAR", "{0:N2}")})
        BandedGridColumn3.Visible = True
        BandedGridColumn3.Width = 79
        BandedGridColumn5.Caption = "Tutar"
        BandedGridColumn5.DisplayFormat.FormatString = "n2"
        BandedGridColumn5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        BandedGridColumn5.FieldName = "MALTEKHARTEOTUTAR"
        BandedGridColumn5.Name = "BandedGridColumn5"
        BandedGridColumn5.OptionsColumn.AllowShowHide = False
        BandedGridColumn5.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MALTEKHARTEOTUTAR", "{0:N2}")})
        BandedGridColumn5.Visible = True
        BandedGridColumn5.Width = 86
        gridBand4.Caption = "Net Maliyet"
        gridBand4.Columns.Add(BandedGridColumn7)
        gridBand4.Columns.Add(BandedGridColumn6)
        gridBand4.Columns.Add(BandedGridColumn8)
        gridBand4.Name = "gridBand4"
        gridBand4.VisibleIndex = 3
        gridBand4.Width = 229
        BandedGridColumn7.Caption = "Fiyat"
        BandedGridColumn7.DisplayFormat.FormatString = "n2"
        BandedGridColumn7.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        BandedGridColumn7.FieldName = "MALTEKHARNETFIYAT"
        BandedGridColumn7.Name = "BandedGridColumn7"
        BandedGridColumn7.OptionsColumn.AllowShowHide = False
        BandedGridColumn7.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MALTEKHARNETFIYAT", "{0:N2}")})
        BandedGridColumn7.Visible = True
        BandedGridColumn7.Width = 79
        BandedGridColumn6.Caption = "Ağırlık"
        BandedGridColumn6.DisplayFormat.FormatString = "n2"
        BandedGridColumn6.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        BandedGridColumn6.FieldName = "MALTEKHARNETMIKTAR"
        BandedGridColumn6.Name = "BandedGridColumn6"
        BandedGridColumn6.OptionsColumn.AllowShowHide = False
        BandedGridColumn6.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MALTEKHARNETMIKTAR", "{0:N2}")})
        BandedGridColumn6.Visible = True
        BandedGridColumn6.Width = 70
        BandedGridColumn8.Caption = "Tutar"
        BandedGridColumn8.DisplayFormat.FormatString = "n2"
        BandedGridColumn8.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        BandedGridColumn8.FieldName = "MALTEKHARNETTUTAR"
        BandedGridColumn8.Name = "BandedGridColumn8"
        BandedGridColumn8.OptionsColumn.AllowShowHide = False
        BandedGridColumn8.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MALTEKHARNETTUTAR", "{0:N2}")})
        BandedGridColumn8.Visible = True
        BandedGridColumn8.Width = 80
        GridControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        GridControl2.Location = New System.Drawing.Point(0, 203)
        GridControl2.MainView = GridView2
        GridControl2.MenuManager = BarManager1
        GridControl2.Name = "GridControl2"
        GridControl2.Size = New System.Drawing.Size(1461, 136)
        GridControl2.TabIndex = 1
        GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {GridView2})
        GridView2.Appearance.HeaderPanel.Options.UseTextOptions = True
        GridView2.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GridView2.ColumnPanelRowHeight = 25
        GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {GridColumn3, GridColumn4, GridColumn5, GridColumn6, GridColumn7})
        GridView2.GridControl = GridControl2
        GridView2.Name = "GridView2"
        GridView2.OptionsBehavior.Editable = False
        GridView2.OptionsView.ColumnAutoWidth = False
        GridView2.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.True
        GridView2.OptionsView.ShowGroupPanel = False
        GridView2.OptionsView.ShowIndicator = False
        GridView2.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.False
        GridColumn3.Caption = "Tip"
        GridColumn3.FieldName = "TIP"
        GridColumn3.Name = "GridColumn3"
        GridColumn3.Visible = True
        GridColumn3.VisibleIndex = 0
        GridColumn4.Caption = "Miktar"
        GridColumn4.DisplayFormat.FormatString = "n2"
        GridColumn4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn4.FieldName = "MIKTAR"
        GridColumn4.Name = "GridColumn4"
        GridColumn4.Visible = True
        GridColumn4.VisibleIndex = 1
        GridColumn5.Caption = "Tutar"
        GridColumn5.DisplayFormat.FormatString = "n2"
        GridColumn5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn5.FieldName = "TUTAR"
        GridColumn5.Name = "GridColumn5"
        GridColumn5.Visible = True
        GridColumn5.VisibleIndex = 2
        GridColumn6.Caption = "Hurda"
        GridColumn6.DisplayFormat.FormatString = "n2"
        GridColumn6.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn6.FieldName = "HURDA"
        GridColumn6.Name = "GridColumn6"
        GridColumn6.Visible = True
        GridColumn6.VisibleIndex = 3
        GridColumn7.Caption = "Maliyet"
        GridColumn7.DisplayFormat.FormatString = "n2"
        GridColumn7.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn7.FieldName = "MALIYET"
        GridColumn7.Name = "GridColumn7"
        GridColumn7.Visible = True
        GridColumn7.VisibleIndex = 4
        XtraTabPage2.Controls.Add(GridControl3)
        XtraTabPage2.Name = "XtraTabPage2"
        XtraTabPage2.Size = New System.Drawing.Size(1461, 339)
        XtraTabPage2.Text = "İşçilik Maliyeti"
        GridControl3.Dock = System.Windows.Forms.DockStyle.Fill
        GridControl3.Location = New System.Drawing.Point(0, 0)
        GridControl3.MainView = GridView3
        GridControl3.MenuManager = BarManager1
        GridControl3.Name = "GridControl3"
        GridControl3.Size = New System.Drawing.Size(1461, 339)
        GridControl3.TabIndex = 0
        GridControl3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {GridView3})
        GridView3.Appearance.HeaderPanel.Options.UseTextOptions = True
        GridView3.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GridView3.BandPanelRowHeight = 40
        GridView3.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {GridBand3, gridBand5, gridBand6, gridBand7})
        GridView3.ColumnPanelRowHeight = 35
        GridView3.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {GridColumn8, GridColumn9, GridColumn10, GridColumn11, GridColumn12, GridColumn13, BandedGridColumn15, BandedGridColumn16, BandedGridColumn17, BandedGridColumn18, BandedGridColumn19, BandedGridColumn20})
        GridView3.GridControl = GridControl3
        GridView3.IndicatorWidth = 40
        GridView3.Name = "GridView3"
        GridView3.OptionsCustomization.AllowFilter = False
        GridView3.OptionsCustomization.AllowGroup = False
        GridView3.OptionsCustomization.AllowSort = False
        GridView3.OptionsMenu.EnableFooterMenu = False
        GridView3.OptionsNavigation.EnterMoveNextColumn = True
        GridView3.OptionsView.ColumnAutoWidth = False
        GridView3.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.True
        GridView3.OptionsView.ShowFooter = True
        GridView3.OptionsView.ShowGroupPanel = False
        GridView3.RowHeight = 25
        GridBand3.Caption = "İşçilik"
        GridBand3.Columns.Add(GridColumn8)
        GridBand3.Columns.Add(GridColumn9)
        GridBand3.Columns.Add(GridColumn13)
        GridBand3.Name = "GridBand3"
        GridBand3.VisibleIndex = 0
        GridBand3.Width = 225
        GridColumn8.Caption = "Proses"
        GridColumn8.FieldName = "MALTEKHARPROSES"
        GridColumn8.Name = "GridColumn8"
        GridColumn8.Visible = True
        GridColumn9.Caption = "Birim"
        GridColumn9.ColumnEdit = secbirim
        GridColumn9.FieldName = "MALTEKHARBRM"
        GridColumn9.Name = "GridColumn9"
        GridColumn9.Visible = True
        GridColumn13.Caption = "Açıklama"
        GridColumn13.FieldName = "MALTEKHARACIKLAMA"
        GridColumn13.Name = "GridColumn13"
        GridColumn13.Visible = True
        gridBand5.AutoFillDown = False
        gridBand5.Caption = "Brüt Maliyet"
        gridBand5.Columns.Add(GridColumn10)
        gridBand5.Columns.Add(GridColumn11)
        gridBand5.Columns.Add(GridColumn12)
        gridBand5.Name = "gridBand5"
        gridBand5.VisibleIndex = 1
        gridBand5.Width = 290
        GridColumn10.Caption = "Süre"
        GridColumn10.DisplayFormat.FormatString = "N2"
        GridColumn10.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn10.FieldName = "MALTEKHARBRUTMIKTAR"
        GridColumn10.Name = "GridColumn10"
        GridColumn10.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MALTEKHARBRUTMIKTAR", "{0:N2}")})
        GridColumn10.Visible = True
        GridColumn10.Width = 91
        GridColumn11.Caption = "Maliyet"
        GridColumn11.DisplayFormat.FormatString = "N2"
        GridColumn11.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn11.FieldName = "MALTEKHARBRUTFIYAT"
        GridColumn11.Name = "GridColumn11"
        GridColumn11.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MALTEKHARBRUTFIYAT", "{0:N2}")})
        GridColumn11.Visible = True
        GridColumn11.Width = 102
        GridColumn12.Caption = "Tutar"
        GridColumn12.DisplayFormat.FormatString = "N2"
        GridColumn12.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn12.FieldName = "MALTEKHARBRUTTUTAR"
        GridColumn12.Name = "GridColumn12"
        GridColumn12.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MALTEKHARBRUTTUTAR", "{0:N2}")})
        GridColumn12.Visible = True
        GridColumn12.Width = 97
        gridBand6.Caption = "Teorik Maliyet"
        gridBand6.Columns.Add(BandedGridColumn15)
        gridBand6.Columns.Add(BandedGridColumn17)
        gridBand6.Columns.Add(BandedGridColumn19)
        gridBand6.Name = "gridBand6"
        gridBand6.VisibleIndex = 2
        gridBand6.Width = 305
        BandedGridColumn15.Caption = "Süre (Teorik)"
        BandedGridColumn15.DisplayFormat.FormatString = "N2"
        BandedGridColumn15.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        BandedGridColumn15.FieldName = "MALTEKHARTEOMIKTAR"
        BandedGridColumn15.Name = "BandedGridColumn15"
        BandedGridColumn15.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MALTEKHARTEOMIKTAR", "{0:N2}")})
        BandedGridColumn15.Visible = True
        BandedGridColumn15.Width = 86
        BandedGridColumn17.Caption = "Maliye (Teorik)"
        BandedGridColumn17.DisplayFormat.FormatString = "N2"
        BandedGridColumn17.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        BandedGridColumn17.FieldName = "MALTEKHARTEOFIYAT"
        BandedGridColumn17.Name = "BandedGridColumn17"
        BandedGridColumn17.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MALTEKHARTEOFIYAT", "{0:N2}")})
        BandedGridColumn17.Visible = True
        BandedGridColumn17.Width = 123
        BandedGridColumn19.Caption = "Tutar (Teorik)"
        BandedGridColumn19.DisplayFormat.FormatString = "N2"
        BandedGridColumn19.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        BandedGridColumn19.FieldName = "MALTEKHARTEOTUTAR"
        BandedGridColumn19.Name = "BandedGridColumn19"
        BandedGridColumn19.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MALTEKHARTEOTUTAR", "{0:N2}")})
        BandedGridColumn19.Visible = True
        BandedGridColumn19.Width = 96
        gridBand7.Caption = "Net Maliyet"
        gridBand7.Columns.Add(BandedGridColumn16)
        gridBand7.Columns.Add(BandedGridColumn18)
        gridBand7.Columns.Add(BandedGridColumn20)
        gridBand7.Name = "gridBand7"
        gridBand7.VisibleIndex = 3
        gridBand7.Width = 225
        BandedGridColumn16.Caption = "Süre (Net)"
        BandedGridColumn16.DisplayFormat.FormatString = "N2"
        BandedGridColumn16.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        BandedGridColumn16.FieldName = "MALTEKHARNETMIKTAR"
        BandedGridColumn16.Name = "BandedGridColumn16"
        BandedGridColumn16.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MALTEKHARNETMIKTAR", "{0:N2}")})
        BandedGridColumn16.Visible = True
        BandedGridColumn18.Caption = "Maliyet (Net)"
        BandedGridColumn18.DisplayFormat.FormatString = "N2"
        BandedGridColumn18.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        BandedGridColumn18.FieldName = "MALTEKHARNETFIYAT"
        BandedGridColumn18.Name = "BandedGridColumn18"
        BandedGridColumn18.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MALTEKHARNETFIYAT", "{0:N2}")})
        BandedGridColumn18.Visible = True
        BandedGridColumn20.Caption = "Tutar (Net)"
        BandedGridColumn20.DisplayFormat.FormatString = "N2"
        BandedGridColumn20.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        BandedGridColumn20.FieldName = "MALTEKHARNETTUTAR"
        BandedGridColumn20.Name = "BandedGridColumn20"
        BandedGridColumn20.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MALTEKHARNETTUTAR", "{0:N2}")})
        BandedGridColumn20.Visible = True
        XtraTabPage3.AutoScroll = True
        XtraTabPage3.Controls.Add(SplitContainerControl1)
        XtraTabPage3.Name = "XtraTabPage3"
        XtraTabPage3.Size = New System.Drawing.Size(1461, 339)
        XtraTabPage3.Text = "Diğer Maliyetler"
        SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        SplitContainerControl1.Name = "SplitContainerControl1"
        SplitContainerControl1.Panel1.Controls.Add(GridControl6)
        SplitContainerControl1.Panel1.Text = "Panel1"
        SplitContainerControl1.Panel2.Controls.Add(GroupControl4)
        SplitContainerControl1.Panel2.Text = "Panel2"
        SplitContainerControl1.Size = New System.Drawing.Size(1461, 339)
        SplitContainerControl1.SplitterPosition = 556
        SplitContainerControl1.TabIndex = 1
        GridControl6.Dock = System.Windows.Forms.DockStyle.Fill
        GridControl6.Location = New System.Drawing.Point(0, 0)
        GridControl6.MainView = GridView6
        GridControl6.MenuManager = BarManager1
        GridControl6.Name = "GridControl6"
        GridControl6.Size = New System.Drawing.Size(556, 339)
        GridControl6.TabIndex = 0
        GridControl6.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {GridView6})
        GridView6.Appearance.HeaderPanel.Options.UseTextOptions = True
        GridView6.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GridView6.ColumnPanelRowHeight = 25
        GridView6.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {GridColumn14, GridColumn15, GridColumn16, GridColumn17})
        GridView6.GridControl = GridControl6
        GridView6.IndicatorWidth = 40
        GridView6.Name = "GridView6"
        GridView6.OptionsView.ColumnAutoWidth = False
        GridView6.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.True
        GridView6.OptionsView.ShowFooter = True
    End Sub

End Class
