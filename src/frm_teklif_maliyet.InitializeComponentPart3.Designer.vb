Partial Class frm_teklif_maliyet
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Me.GridView6.OptionsView.ShowGroupPanel = False
        Me.GridColumn14.Caption = "Maliyet Açıklaması"
        Me.GridColumn14.FieldName = "MALTEKHARACIKLAMA"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 0
        Me.GridColumn14.Width = 158
        Me.GridColumn15.Caption = "Miktar"
        Me.GridColumn15.DisplayFormat.FormatString = "n2"
        Me.GridColumn15.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn15.FieldName = "MALTEKHARMIKTAR"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MALTEKHARMIKTAR", "{0:n2}")})
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 1
        Me.GridColumn16.Caption = "Birim Maliyet"
        Me.GridColumn16.DisplayFormat.FormatString = "n2"
        Me.GridColumn16.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn16.FieldName = "MALTEKHARFIYAT"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 2
        Me.GridColumn17.Caption = "Tutar"
        Me.GridColumn17.DisplayFormat.FormatString = "N2"
        Me.GridColumn17.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn17.FieldName = "MALTEKHARTUTAR"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MALTEKHARTUTAR", "{0:N2}")})
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 3
        Me.GroupControl4.Controls.Add(Me.GridControl7)
        Me.GroupControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl4.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(895, 339)
        Me.GroupControl4.TabIndex = 0
        Me.GroupControl4.Text = "Teorik Maliyet"
        Me.GridControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl7.Location = New System.Drawing.Point(2, 23)
        Me.GridControl7.MainView = Me.GridView7
        Me.GridControl7.MenuManager = Me.BarManager1
        Me.GridControl7.Name = "GridControl7"
        Me.GridControl7.Size = New System.Drawing.Size(891, 314)
        Me.GridControl7.TabIndex = 1
        Me.GridControl7.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView7})
        Me.GridView7.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView7.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView7.ColumnPanelRowHeight = 25
        Me.GridView7.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn18, Me.GridColumn19, Me.GridColumn20, Me.GridColumn21})
        Me.GridView7.GridControl = Me.GridControl7
        Me.GridView7.IndicatorWidth = 40
        Me.GridView7.Name = "GridView7"
        Me.GridView7.OptionsView.ColumnAutoWidth = False
        Me.GridView7.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView7.OptionsView.ShowFooter = True
        Me.GridView7.OptionsView.ShowGroupPanel = False
        Me.GridColumn18.Caption = "Maliyet Açıklaması"
        Me.GridColumn18.FieldName = "MALTEKHARACIKLAMA"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 0
        Me.GridColumn18.Width = 158
        Me.GridColumn19.Caption = "Miktar"
        Me.GridColumn19.DisplayFormat.FormatString = "n2"
        Me.GridColumn19.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn19.FieldName = "MALTEKHARMIKTAR"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MALTEKHARMIKTAR", "{0:n2}")})
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 1
        Me.GridColumn20.Caption = "Birim Maliyet"
        Me.GridColumn20.DisplayFormat.FormatString = "n2"
        Me.GridColumn20.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn20.FieldName = "MALTEKHARFIYAT"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 2
        Me.GridColumn21.Caption = "Tutar"
        Me.GridColumn21.DisplayFormat.FormatString = "N2"
        Me.GridColumn21.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn21.FieldName = "MALTEKHARTUTAR"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MALTEKHARTUTAR", "{0:N2}")})
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 3
        Me.XtraTabPage4.AutoScroll = True
        Me.XtraTabPage4.Controls.Add(Me.GroupControl3)
        Me.XtraTabPage4.Controls.Add(Me.GroupControl2)
        Me.XtraTabPage4.Controls.Add(Me.GroupControl1)
        Me.XtraTabPage4.Name = "XtraTabPage4"
        Me.XtraTabPage4.Size = New System.Drawing.Size(1461, 339)
        Me.XtraTabPage4.Text = "İcmal"
        Me.GroupControl3.Controls.Add(Me.LabelControl23)
        Me.GroupControl3.Controls.Add(Me.LabelControl24)
        Me.GroupControl3.Controls.Add(Me.LabelControl25)
        Me.GroupControl3.Controls.Add(Me.LabelControl26)
        Me.GroupControl3.Controls.Add(Me.LabelControl27)
        Me.GroupControl3.Controls.Add(Me.LabelControl28)
        Me.GroupControl3.Controls.Add(Me.LabelControl29)
        Me.GroupControl3.Controls.Add(Me.LabelControl30)
        Me.GroupControl3.Controls.Add(Me.lblpara18)
        Me.GroupControl3.Controls.Add(Me.lblpara15)
        Me.GroupControl3.Controls.Add(Me.lblpara17)
        Me.GroupControl3.Controls.Add(Me.lblpara14)
        Me.GroupControl3.Controls.Add(Me.lblpara16)
        Me.GroupControl3.Controls.Add(Me.lblpara13)
        Me.GroupControl3.Controls.Add(Me.LabelControl37)
        Me.GroupControl3.Controls.Add(Me.txtnetbirimadet)
        Me.GroupControl3.Controls.Add(Me.txtnetbirimkg)
        Me.GroupControl3.Controls.Add(Me.txtnetgeneltoplam)
        Me.GroupControl3.Controls.Add(Me.txtnettoplamgider)
        Me.GroupControl3.Controls.Add(Me.txtnettoplamkar)
        Me.GroupControl3.Controls.Add(Me.txtnetkarorani)
        Me.GroupControl3.Controls.Add(Me.txtnettoplamuretim)
        Me.GroupControl3.Controls.Add(Me.txtnettoplamiscilik)
        Me.GroupControl3.Controls.Add(Me.txtnettoplamhammade)
        Me.GroupControl3.Location = New System.Drawing.Point(619, 3)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(302, 258)
        Me.GroupControl3.TabIndex = 0
        Me.GroupControl3.Text = "Net Maliyet"
        Me.LabelControl23.Location = New System.Drawing.Point(13, 225)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl23.TabIndex = 1
        Me.LabelControl23.Text = "TL / ADET"
        Me.LabelControl24.Location = New System.Drawing.Point(13, 199)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(34, 13)
        Me.LabelControl24.TabIndex = 1
        Me.LabelControl24.Text = "TL / KG"
        Me.LabelControl25.Location = New System.Drawing.Point(13, 160)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(64, 13)
        Me.LabelControl25.TabIndex = 1
        Me.LabelControl25.Text = "Genel Toplam"
        Me.LabelControl26.Location = New System.Drawing.Point(13, 134)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(74, 13)
        Me.LabelControl26.TabIndex = 1
        Me.LabelControl26.Text = "Diğer Maliyetler"
        Me.LabelControl27.Location = New System.Drawing.Point(163, 108)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(4, 13)
        Me.LabelControl27.TabIndex = 1
        Me.LabelControl27.Text = "-"
        Me.LabelControl28.Location = New System.Drawing.Point(13, 108)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(83, 13)
        Me.LabelControl28.TabIndex = 1
        Me.LabelControl28.Text = "Kar  Oranı /Tutarı"
        Me.LabelControl29.Location = New System.Drawing.Point(13, 82)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(107, 13)
        Me.LabelControl29.TabIndex = 1
        Me.LabelControl29.Text = "Toplam Üretim Maliyeti"
        Me.LabelControl30.Location = New System.Drawing.Point(13, 56)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(101, 13)
        Me.LabelControl30.TabIndex = 1
        Me.LabelControl30.Text = "Toplam İşçilik Maliyeti"
        Me.lblpara18.Location = New System.Drawing.Point(274, 160)
        Me.lblpara18.Name = "lblpara18"
        Me.lblpara18.Size = New System.Drawing.Size(11, 13)
        Me.lblpara18.TabIndex = 1
        Me.lblpara18.Text = "TL"
        Me.lblpara15.Location = New System.Drawing.Point(274, 82)
        Me.lblpara15.Name = "lblpara15"
        Me.lblpara15.Size = New System.Drawing.Size(11, 13)
        Me.lblpara15.TabIndex = 1
        Me.lblpara15.Text = "TL"
        Me.lblpara17.Location = New System.Drawing.Point(274, 134)
        Me.lblpara17.Name = "lblpara17"
        Me.lblpara17.Size = New System.Drawing.Size(11, 13)
        Me.lblpara17.TabIndex = 1
        Me.lblpara17.Text = "TL"
        Me.lblpara14.Location = New System.Drawing.Point(274, 56)
        Me.lblpara14.Name = "lblpara14"
        Me.lblpara14.Size = New System.Drawing.Size(11, 13)
        Me.lblpara14.TabIndex = 1
        Me.lblpara14.Text = "TL"
        Me.lblpara16.Location = New System.Drawing.Point(274, 108)
        Me.lblpara16.Name = "lblpara16"
        Me.lblpara16.Size = New System.Drawing.Size(11, 13)
        Me.lblpara16.TabIndex = 1
        Me.lblpara16.Text = "TL"
        Me.lblpara13.Location = New System.Drawing.Point(274, 30)
        Me.lblpara13.Name = "lblpara13"
        Me.lblpara13.Size = New System.Drawing.Size(11, 13)
        Me.lblpara13.TabIndex = 1
        Me.lblpara13.Text = "TL"
        Me.LabelControl37.Location = New System.Drawing.Point(13, 30)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(129, 13)
        Me.LabelControl37.TabIndex = 1
        Me.LabelControl37.Text = "Toplam Hammadde Maliyeti"
        Me.txtnetbirimadet.Location = New System.Drawing.Point(168, 222)
        Me.txtnetbirimadet.Name = "txtnetbirimadet"
        Me.txtnetbirimadet.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtnetbirimadet.Properties.Appearance.Options.UseBackColor = True
        Me.txtnetbirimadet.Properties.Appearance.Options.UseTextOptions = True
        Me.txtnetbirimadet.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtnetbirimadet.Properties.DisplayFormat.FormatString = "N2"
        Me.txtnetbirimadet.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtnetbirimadet.Properties.EditFormat.FormatString = "N2"
        Me.txtnetbirimadet.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtnetbirimadet.Properties.Mask.EditMask = "N2"
        Me.txtnetbirimadet.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtnetbirimadet.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtnetbirimadet.Properties.NullText = "0,00"
        Me.txtnetbirimadet.Properties.ReadOnly = True
        Me.txtnetbirimadet.Size = New System.Drawing.Size(100, 20)
        Me.txtnetbirimadet.TabIndex = 0
        Me.txtnetbirimkg.Location = New System.Drawing.Point(168, 196)
        Me.txtnetbirimkg.Name = "txtnetbirimkg"
        Me.txtnetbirimkg.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtnetbirimkg.Properties.Appearance.Options.UseBackColor = True
        Me.txtnetbirimkg.Properties.Appearance.Options.UseTextOptions = True
        Me.txtnetbirimkg.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtnetbirimkg.Properties.DisplayFormat.FormatString = "N2"
        Me.txtnetbirimkg.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtnetbirimkg.Properties.EditFormat.FormatString = "N2"
        Me.txtnetbirimkg.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtnetbirimkg.Properties.Mask.EditMask = "N2"
        Me.txtnetbirimkg.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtnetbirimkg.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtnetbirimkg.Properties.NullText = "0,00"
        Me.txtnetbirimkg.Properties.ReadOnly = True
        Me.txtnetbirimkg.Size = New System.Drawing.Size(100, 20)
        Me.txtnetbirimkg.TabIndex = 0
        Me.txtnetgeneltoplam.Location = New System.Drawing.Point(168, 157)
        Me.txtnetgeneltoplam.Name = "txtnetgeneltoplam"
        Me.txtnetgeneltoplam.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtnetgeneltoplam.Properties.Appearance.Options.UseBackColor = True
        Me.txtnetgeneltoplam.Properties.Appearance.Options.UseTextOptions = True
        Me.txtnetgeneltoplam.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtnetgeneltoplam.Properties.DisplayFormat.FormatString = "N2"
        Me.txtnetgeneltoplam.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtnetgeneltoplam.Properties.EditFormat.FormatString = "N2"
        Me.txtnetgeneltoplam.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtnetgeneltoplam.Properties.Mask.EditMask = "N2"
        Me.txtnetgeneltoplam.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtnetgeneltoplam.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtnetgeneltoplam.Properties.NullText = "0,00"
        Me.txtnetgeneltoplam.Properties.ReadOnly = True
        Me.txtnetgeneltoplam.Size = New System.Drawing.Size(100, 20)
        Me.txtnetgeneltoplam.TabIndex = 0
        Me.txtnettoplamgider.Location = New System.Drawing.Point(168, 131)
        Me.txtnettoplamgider.Name = "txtnettoplamgider"
        Me.txtnettoplamgider.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtnettoplamgider.Properties.Appearance.Options.UseBackColor = True
        Me.txtnettoplamgider.Properties.Appearance.Options.UseTextOptions = True
        Me.txtnettoplamgider.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtnettoplamgider.Properties.DisplayFormat.FormatString = "N2"
        Me.txtnettoplamgider.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtnettoplamgider.Properties.EditFormat.FormatString = "N2"
        Me.txtnettoplamgider.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtnettoplamgider.Properties.Mask.EditMask = "N2"
        Me.txtnettoplamgider.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtnettoplamgider.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtnettoplamgider.Properties.NullText = "0,00"
        Me.txtnettoplamgider.Properties.ReadOnly = True
        Me.txtnettoplamgider.Size = New System.Drawing.Size(100, 20)
        Me.txtnettoplamgider.TabIndex = 0
        Me.txtnettoplamkar.Location = New System.Drawing.Point(168, 105)
        Me.txtnettoplamkar.Name = "txtnettoplamkar"
        Me.txtnettoplamkar.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtnettoplamkar.Properties.Appearance.Options.UseBackColor = True
        Me.txtnettoplamkar.Properties.Appearance.Options.UseTextOptions = True
        Me.txtnettoplamkar.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtnettoplamkar.Properties.DisplayFormat.FormatString = "N2"
        Me.txtnettoplamkar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtnettoplamkar.Properties.EditFormat.FormatString = "N2"
        Me.txtnettoplamkar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtnettoplamkar.Properties.Mask.EditMask = "N2"
        Me.txtnettoplamkar.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtnettoplamkar.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtnettoplamkar.Properties.NullText = "0,00"
        Me.txtnettoplamkar.Properties.ReadOnly = True
        Me.txtnettoplamkar.Size = New System.Drawing.Size(100, 20)
        Me.txtnettoplamkar.TabIndex = 0
        Me.txtnetkarorani.Location = New System.Drawing.Point(104, 105)
        Me.txtnetkarorani.Name = "txtnetkarorani"
        Me.txtnetkarorani.Properties.Appearance.Options.UseTextOptions = True
        Me.txtnetkarorani.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtnetkarorani.Properties.DisplayFormat.FormatString = "n2"
        Me.txtnetkarorani.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtnetkarorani.Properties.EditFormat.FormatString = "n2"
        Me.txtnetkarorani.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtnetkarorani.Properties.Mask.EditMask = "n2"
        Me.txtnetkarorani.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtnetkarorani.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtnetkarorani.Properties.NullText = "0,00"
        Me.txtnetkarorani.Size = New System.Drawing.Size(58, 20)
        Me.txtnetkarorani.TabIndex = 0
        Me.txtnettoplamuretim.Location = New System.Drawing.Point(168, 79)
        Me.txtnettoplamuretim.Name = "txtnettoplamuretim"
        Me.txtnettoplamuretim.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtnettoplamuretim.Properties.Appearance.Options.UseBackColor = True
        Me.txtnettoplamuretim.Properties.Appearance.Options.UseTextOptions = True
        Me.txtnettoplamuretim.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtnettoplamuretim.Properties.DisplayFormat.FormatString = "N2"
        Me.txtnettoplamuretim.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtnettoplamuretim.Properties.EditFormat.FormatString = "N2"
        Me.txtnettoplamuretim.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtnettoplamuretim.Properties.Mask.EditMask = "N2"
        Me.txtnettoplamuretim.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtnettoplamuretim.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtnettoplamuretim.Properties.NullText = "0,00"
        Me.txtnettoplamuretim.Properties.ReadOnly = True
        Me.txtnettoplamuretim.Size = New System.Drawing.Size(100, 20)
        Me.txtnettoplamuretim.TabIndex = 0
        Me.txtnettoplamiscilik.Location = New System.Drawing.Point(168, 53)
        Me.txtnettoplamiscilik.Name = "txtnettoplamiscilik"
        Me.txtnettoplamiscilik.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtnettoplamiscilik.Properties.Appearance.Options.UseBackColor = True
        Me.txtnettoplamiscilik.Properties.Appearance.Options.UseTextOptions = True
        Me.txtnettoplamiscilik.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtnettoplamiscilik.Properties.DisplayFormat.FormatString = "N2"
        Me.txtnettoplamiscilik.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtnettoplamiscilik.Properties.EditFormat.FormatString = "N2"
        Me.txtnettoplamiscilik.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtnettoplamiscilik.Properties.Mask.EditMask = "N2"
        Me.txtnettoplamiscilik.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtnettoplamiscilik.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtnettoplamiscilik.Properties.NullText = "0,00"
        Me.txtnettoplamiscilik.Properties.ReadOnly = True
        Me.txtnettoplamiscilik.Size = New System.Drawing.Size(100, 20)
        Me.txtnettoplamiscilik.TabIndex = 0
        Me.txtnettoplamhammade.Location = New System.Drawing.Point(168, 27)
        Me.txtnettoplamhammade.Name = "txtnettoplamhammade"
        Me.txtnettoplamhammade.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtnettoplamhammade.Properties.Appearance.Options.UseBackColor = True
        Me.txtnettoplamhammade.Properties.Appearance.Options.UseTextOptions = True
        Me.txtnettoplamhammade.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtnettoplamhammade.Properties.DisplayFormat.FormatString = "N2"
        Me.txtnettoplamhammade.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtnettoplamhammade.Properties.EditFormat.FormatString = "N2"
        Me.txtnettoplamhammade.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtnettoplamhammade.Properties.Mask.EditMask = "N2"
        Me.txtnettoplamhammade.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtnettoplamhammade.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtnettoplamhammade.Properties.NullText = "0,00"
        Me.txtnettoplamhammade.Properties.ReadOnly = True
        Me.txtnettoplamhammade.Size = New System.Drawing.Size(100, 20)
        Me.txtnettoplamhammade.TabIndex = 0
        Me.GroupControl2.Controls.Add(Me.LabelControl8)
        Me.GroupControl2.Controls.Add(Me.LabelControl9)
        Me.GroupControl2.Controls.Add(Me.LabelControl10)
        Me.GroupControl2.Controls.Add(Me.LabelControl11)
        Me.GroupControl2.Controls.Add(Me.LabelControl12)
        Me.GroupControl2.Controls.Add(Me.LabelControl13)
        Me.GroupControl2.Controls.Add(Me.LabelControl14)
        Me.GroupControl2.Controls.Add(Me.LabelControl15)
        Me.GroupControl2.Controls.Add(Me.lblpara12)
        Me.GroupControl2.Controls.Add(Me.lblpara9)
        Me.GroupControl2.Controls.Add(Me.lblpara11)
        Me.GroupControl2.Controls.Add(Me.lblpara8)
        Me.GroupControl2.Controls.Add(Me.lblpara10)
        Me.GroupControl2.Controls.Add(Me.lblpara7)
        Me.GroupControl2.Controls.Add(Me.LabelControl22)
        Me.GroupControl2.Controls.Add(Me.txtteobirimadet)
        Me.GroupControl2.Controls.Add(Me.txtteobirimkg)
        Me.GroupControl2.Controls.Add(Me.txtteogeneltoplam)
        Me.GroupControl2.Controls.Add(Me.txtteotoplamgider)
        Me.GroupControl2.Controls.Add(Me.txtteotoplamkar)
        Me.GroupControl2.Controls.Add(Me.txtteokarorani)
        Me.GroupControl2.Controls.Add(Me.txtteotoplamuretim)
        Me.GroupControl2.Controls.Add(Me.txtteotoplamiscilik)
        Me.GroupControl2.Controls.Add(Me.txtteotoplamhammade)
        Me.GroupControl2.Location = New System.Drawing.Point(311, 3)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(302, 258)
        Me.GroupControl2.TabIndex = 0
        Me.GroupControl2.Text = "Teorik Maliyet"
        Me.LabelControl8.Location = New System.Drawing.Point(13, 225)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl8.TabIndex = 1
        Me.LabelControl8.Text = "TL / ADET"
        Me.LabelControl9.Location = New System.Drawing.Point(13, 199)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(34, 13)
        Me.LabelControl9.TabIndex = 1
        Me.LabelControl9.Text = "TL / KG"
        Me.LabelControl10.Location = New System.Drawing.Point(13, 160)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(64, 13)
        Me.LabelControl10.TabIndex = 1
        Me.LabelControl10.Text = "Genel Toplam"
        Me.LabelControl11.Location = New System.Drawing.Point(13, 134)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(74, 13)
        Me.LabelControl11.TabIndex = 1
        Me.LabelControl11.Text = "Diğer Maliyetler"
        Me.LabelControl12.Location = New System.Drawing.Point(163, 108)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(4, 13)
        Me.LabelControl12.TabIndex = 1
        Me.LabelControl12.Text = "-"
        Me.LabelControl13.Location = New System.Drawing.Point(13, 108)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(83, 13)
        Me.LabelControl13.TabIndex = 1
        Me.LabelControl13.Text = "Kar  Oranı /Tutarı"
        Me.LabelControl14.Location = New System.Drawing.Point(13, 82)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(107, 13)
        Me.LabelControl14.TabIndex = 1
        Me.LabelControl14.Text = "Toplam Üretim Maliyeti"
        Me.LabelControl15.Location = New System.Drawing.Point(13, 56)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(101, 13)
        Me.LabelControl15.TabIndex = 1
        Me.LabelControl15.Text = "Toplam İşçilik Maliyeti"
        Me.lblpara12.Location = New System.Drawing.Point(274, 160)
        Me.lblpara12.Name = "lblpara12"
        Me.lblpara12.Size = New System.Drawing.Size(11, 13)
        Me.lblpara12.TabIndex = 1
        Me.lblpara12.Text = "TL"
        Me.lblpara9.Location = New System.Drawing.Point(274, 82)
        Me.lblpara9.Name = "lblpara9"
        Me.lblpara9.Size = New System.Drawing.Size(11, 13)
        Me.lblpara9.TabIndex = 1
        Me.lblpara9.Text = "TL"
        Me.lblpara11.Location = New System.Drawing.Point(274, 134)
        Me.lblpara11.Name = "lblpara11"
        Me.lblpara11.Size = New System.Drawing.Size(11, 13)
        Me.lblpara11.TabIndex = 1
        Me.lblpara11.Text = "TL"
        Me.lblpara8.Location = New System.Drawing.Point(274, 56)
        Me.lblpara8.Name = "lblpara8"
        Me.lblpara8.Size = New System.Drawing.Size(11, 13)
        Me.lblpara8.TabIndex = 1
        Me.lblpara8.Text = "TL"
        Me.lblpara10.Location = New System.Drawing.Point(274, 108)
        Me.lblpara10.Name = "lblpara10"
        Me.lblpara10.Size = New System.Drawing.Size(11, 13)
        Me.lblpara10.TabIndex = 1
        Me.lblpara10.Text = "TL"
        Me.lblpara7.Location = New System.Drawing.Point(274, 30)
        Me.lblpara7.Name = "lblpara7"
        Me.lblpara7.Size = New System.Drawing.Size(11, 13)
        Me.lblpara7.TabIndex = 1
        Me.lblpara7.Text = "TL"
        Me.LabelControl22.Location = New System.Drawing.Point(13, 30)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(129, 13)
        Me.LabelControl22.TabIndex = 1
        Me.LabelControl22.Text = "Toplam Hammadde Maliyeti"
        Me.txtteobirimadet.Location = New System.Drawing.Point(168, 222)
        Me.txtteobirimadet.Name = "txtteobirimadet"
        Me.txtteobirimadet.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtteobirimadet.Properties.Appearance.Options.UseBackColor = True
        Me.txtteobirimadet.Properties.Appearance.Options.UseTextOptions = True
        Me.txtteobirimadet.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtteobirimadet.Properties.DisplayFormat.FormatString = "N2"
        Me.txtteobirimadet.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtteobirimadet.Properties.EditFormat.FormatString = "N2"
        Me.txtteobirimadet.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtteobirimadet.Properties.Mask.EditMask = "N2"
        Me.txtteobirimadet.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtteobirimadet.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtteobirimadet.Properties.NullText = "0,00"
        Me.txtteobirimadet.Properties.ReadOnly = True
        Me.txtteobirimadet.Size = New System.Drawing.Size(100, 20)
        Me.txtteobirimadet.TabIndex = 0
        Me.txtteobirimkg.Location = New System.Drawing.Point(168, 196)
        Me.txtteobirimkg.Name = "txtteobirimkg"
        Me.txtteobirimkg.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtteobirimkg.Properties.Appearance.Options.UseBackColor = True
        Me.txtteobirimkg.Properties.Appearance.Options.UseTextOptions = True
        Me.txtteobirimkg.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtteobirimkg.Properties.DisplayFormat.FormatString = "N2"
        Me.txtteobirimkg.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtteobirimkg.Properties.EditFormat.FormatString = "N2"
        Me.txtteobirimkg.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtteobirimkg.Properties.Mask.EditMask = "N2"
        Me.txtteobirimkg.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtteobirimkg.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtteobirimkg.Properties.NullText = "0,00"
        Me.txtteobirimkg.Properties.ReadOnly = True
        Me.txtteobirimkg.Size = New System.Drawing.Size(100, 20)
        Me.txtteobirimkg.TabIndex = 0
        Me.txtteogeneltoplam.Location = New System.Drawing.Point(168, 157)
        Me.txtteogeneltoplam.Name = "txtteogeneltoplam"
        Me.txtteogeneltoplam.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtteogeneltoplam.Properties.Appearance.Options.UseBackColor = True
        Me.txtteogeneltoplam.Properties.Appearance.Options.UseTextOptions = True
        Me.txtteogeneltoplam.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtteogeneltoplam.Properties.DisplayFormat.FormatString = "N2"
        Me.txtteogeneltoplam.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtteogeneltoplam.Properties.EditFormat.FormatString = "N2"
        Me.txtteogeneltoplam.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtteogeneltoplam.Properties.Mask.EditMask = "N2"
        Me.txtteogeneltoplam.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtteogeneltoplam.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtteogeneltoplam.Properties.NullText = "0,00"
        Me.txtteogeneltoplam.Properties.ReadOnly = True
        Me.txtteogeneltoplam.Size = New System.Drawing.Size(100, 20)
        Me.txtteogeneltoplam.TabIndex = 0
        Me.txtteotoplamgider.Location = New System.Drawing.Point(168, 131)
        Me.txtteotoplamgider.Name = "txtteotoplamgider"
        Me.txtteotoplamgider.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtteotoplamgider.Properties.Appearance.Options.UseBackColor = True
        Me.txtteotoplamgider.Properties.Appearance.Options.UseTextOptions = True
        Me.txtteotoplamgider.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtteotoplamgider.Properties.DisplayFormat.FormatString = "N2"
        Me.txtteotoplamgider.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtteotoplamgider.Properties.EditFormat.FormatString = "N2"
        Me.txtteotoplamgider.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtteotoplamgider.Properties.Mask.EditMask = "N2"
        Me.txtteotoplamgider.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtteotoplamgider.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtteotoplamgider.Properties.NullText = "0,00"
        Me.txtteotoplamgider.Properties.ReadOnly = True
        Me.txtteotoplamgider.Size = New System.Drawing.Size(100, 20)
        Me.txtteotoplamgider.TabIndex = 0
        Me.txtteotoplamkar.Location = New System.Drawing.Point(168, 105)
        Me.txtteotoplamkar.Name = "txtteotoplamkar"
        Me.txtteotoplamkar.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtteotoplamkar.Properties.Appearance.Options.UseBackColor = True
        Me.txtteotoplamkar.Properties.Appearance.Options.UseTextOptions = True
        Me.txtteotoplamkar.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtteotoplamkar.Properties.DisplayFormat.FormatString = "N2"
        Me.txtteotoplamkar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtteotoplamkar.Properties.EditFormat.FormatString = "N2"
        Me.txtteotoplamkar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtteotoplamkar.Properties.Mask.EditMask = "N2"
        Me.txtteotoplamkar.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtteotoplamkar.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtteotoplamkar.Properties.NullText = "0,00"
        Me.txtteotoplamkar.Properties.ReadOnly = True
        Me.txtteotoplamkar.Size = New System.Drawing.Size(100, 20)
        Me.txtteotoplamkar.TabIndex = 0
        Me.txtteokarorani.Location = New System.Drawing.Point(104, 105)
        Me.txtteokarorani.Name = "txtteokarorani"
        Me.txtteokarorani.Properties.Appearance.Options.UseTextOptions = True
        Me.txtteokarorani.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtteokarorani.Properties.DisplayFormat.FormatString = "n2"
        Me.txtteokarorani.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtteokarorani.Properties.EditFormat.FormatString = "n2"
        Me.txtteokarorani.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtteokarorani.Properties.Mask.EditMask = "n2"
        Me.txtteokarorani.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtteokarorani.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtteokarorani.Properties.NullText = "0,00"
        Me.txtteokarorani.Size = New System.Drawing.Size(58, 20)
        Me.txtteokarorani.TabIndex = 0
        Me.txtteotoplamuretim.Location = New System.Drawing.Point(168, 79)
        Me.txtteotoplamuretim.Name = "txtteotoplamuretim"
        Me.txtteotoplamuretim.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtteotoplamuretim.Properties.Appearance.Options.UseBackColor = True
        Me.txtteotoplamuretim.Properties.Appearance.Options.UseTextOptions = True
        Me.txtteotoplamuretim.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtteotoplamuretim.Properties.DisplayFormat.FormatString = "N2"
        Me.txtteotoplamuretim.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtteotoplamuretim.Properties.EditFormat.FormatString = "N2"
        Me.txtteotoplamuretim.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtteotoplamuretim.Properties.Mask.EditMask = "N2"
        Me.txtteotoplamuretim.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtteotoplamuretim.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtteotoplamuretim.Properties.NullText = "0,00"
        Me.txtteotoplamuretim.Properties.ReadOnly = True
        Me.txtteotoplamuretim.Size = New System.Drawing.Size(100, 20)
        Me.txtteotoplamuretim.TabIndex = 0
        Me.txtteotoplamiscilik.Location = New System.Drawing.Point(168, 53)
        Me.txtteotoplamiscilik.Name = "txtteotoplamiscilik"
        Me.txtteotoplamiscilik.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtteotoplamiscilik.Properties.Appearance.Options.UseBackColor = True
        Me.txtteotoplamiscilik.Properties.Appearance.Options.UseTextOptions = True
        Me.txtteotoplamiscilik.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtteotoplamiscilik.Properties.DisplayFormat.FormatString = "N2"
        Me.txtteotoplamiscilik.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtteotoplamiscilik.Properties.EditFormat.FormatString = "N2"
        Me.txtteotoplamiscilik.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtteotoplamiscilik.Properties.Mask.EditMask = "N2"
        Me.txtteotoplamiscilik.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtteotoplamiscilik.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtteotoplamiscilik.Properties.NullText = "0,00"
        Me.txtteotoplamiscilik.Properties.ReadOnly = True
        Me.txtteotoplamiscilik.Size = New System.Drawing.Size(100, 20)
        Me.txtteotoplamiscilik.TabIndex = 0
        Me.txtteotoplamhammade.Location = New System.Drawing.Point(168, 27)
        Me.txtteotoplamhammade.Name = "txtteotoplamhammade"
        Me.txtteotoplamhammade.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtteotoplamhammade.Properties.Appearance.Options.UseBackColor = True
        Me.txtteotoplamhammade.Properties.Appearance.Options.UseTextOptions = True
        Me.txtteotoplamhammade.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtteotoplamhammade.Properties.DisplayFormat.FormatString = "N2"
        Me.txtteotoplamhammade.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtteotoplamhammade.Properties.EditFormat.FormatString = "N2"
        Me.txtteotoplamhammade.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtteotoplamhammade.Properties.Mask.EditMask = "N2"
        Me.txtteotoplamhammade.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtteotoplamhammade.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtteotoplamhammade.Properties.NullText = "0,00"
        Me.txtteotoplamhammade.Properties.ReadOnly = True
        Me.txtteotoplamhammade.Size = New System.Drawing.Size(100, 20)
        Me.txtteotoplamhammade.TabIndex = 0
    End Sub
End Class
