Partial Class frm_teklif_maliyet
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_teklif_maliyet))
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(26, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        Me.LayoutControlItem30.Control = Me.txthurdafiyat
        Me.LayoutControlItem30.Location = New System.Drawing.Point(183, 0)
        Me.LayoutControlItem30.MaxSize = New System.Drawing.Size(232, 24)
        Me.LayoutControlItem30.MinSize = New System.Drawing.Size(232, 24)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(232, 24)
        Me.LayoutControlItem30.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem30.Text = "Fiyat"
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(74, 13)
        Me.LayoutControlItem5.Control = Me.XtraTabControl1
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 283)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(1467, 368)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        Me.LayoutControlItem15.Control = Me.txtcaryetkili
        Me.LayoutControlItem15.Location = New System.Drawing.Point(241, 101)
        Me.LayoutControlItem15.MaxSize = New System.Drawing.Size(435, 24)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(435, 24)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(435, 24)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.Text = "Yetkili Kişi"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(74, 13)
        Me.LayoutControlItem20.Control = Me.txtkarttipi
        Me.LayoutControlItem20.Location = New System.Drawing.Point(493, 53)
        Me.LayoutControlItem20.MaxSize = New System.Drawing.Size(183, 24)
        Me.LayoutControlItem20.MinSize = New System.Drawing.Size(183, 24)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(183, 24)
        Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem20.Text = "Kart Tipi"
        Me.LayoutControlItem20.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem20.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(39, 13)
        Me.LayoutControlItem20.TextToControlDistance = 5
        Me.lbldovkuru.Control = Me.txtdovizkuru
        Me.lbldovkuru.Location = New System.Drawing.Point(459, 149)
        Me.lbldovkuru.Name = "lbldovkuru"
        Me.lbldovkuru.Size = New System.Drawing.Size(217, 24)
        Me.lbldovkuru.Text = "Döviz Kuru"
        Me.lbldovkuru.TextSize = New System.Drawing.Size(74, 13)
        Me.lbldovkuru.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Me.LayoutControlItem22.Control = Me.txtgecerliliksuresi
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 101)
        Me.LayoutControlItem22.MaxSize = New System.Drawing.Size(241, 24)
        Me.LayoutControlItem22.MinSize = New System.Drawing.Size(241, 24)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(241, 24)
        Me.LayoutControlItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem22.Text = "Geçerlilik Süresi"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(74, 13)
        Me.LayoutControlItem24.Control = Me.txtodemesekli
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 77)
        Me.LayoutControlItem24.MaxSize = New System.Drawing.Size(241, 24)
        Me.LayoutControlItem24.MinSize = New System.Drawing.Size(241, 24)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(241, 24)
        Me.LayoutControlItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem24.Text = "Ödeme Şekli"
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(74, 13)
        Me.LayoutControlItem25.Control = Me.lbltalepmesaj
        Me.LayoutControlItem25.Location = New System.Drawing.Point(493, 29)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(183, 24)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextVisible = False
        Me.LayoutControlItem16.Control = Me.txtdovtip
        Me.LayoutControlItem16.Location = New System.Drawing.Point(241, 149)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(218, 24)
        Me.LayoutControlItem16.Text = "Döviz Türü"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(74, 13)
        Me.LayoutControlItem26.Control = Me.txtadres
        Me.LayoutControlItem26.Location = New System.Drawing.Point(241, 125)
        Me.LayoutControlItem26.MaxSize = New System.Drawing.Size(435, 24)
        Me.LayoutControlItem26.MinSize = New System.Drawing.Size(435, 24)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(435, 24)
        Me.LayoutControlItem26.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem26.Text = "Adres"
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(74, 13)
        Me.LayoutControlItem23.Control = Me.txtteslimatsekli
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 125)
        Me.LayoutControlItem23.MaxSize = New System.Drawing.Size(241, 24)
        Me.LayoutControlItem23.MinSize = New System.Drawing.Size(241, 24)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(241, 24)
        Me.LayoutControlItem23.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem23.Text = "Teslimat Şekli"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(74, 13)
        Me.LayoutControlItem14.Control = Me.PictureEdit1
        Me.LayoutControlItem14.Location = New System.Drawing.Point(676, 29)
        Me.LayoutControlItem14.MaxSize = New System.Drawing.Size(136, 0)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(136, 24)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(136, 144)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 149)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(241, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlGroup5.ExpandButtonVisible = True
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem17, Me.LayoutControlItem27, Me.LayoutControlItem28, Me.LayoutControlItem29, Me.EmptySpaceItem4})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 173)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(1467, 55)
        Me.LayoutControlGroup5.Text = "Parça Bilgileri"
        Me.LayoutControlItem17.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem17.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LayoutControlItem17.Control = Me.txtrecete
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem17.MaxSize = New System.Drawing.Size(236, 24)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(236, 24)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(236, 24)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.Text = "Parça No"
        Me.LayoutControlItem17.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(43, 13)
        Me.LayoutControlItem17.TextToControlDistance = 5
        Me.LayoutControlItem27.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem27.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LayoutControlItem27.Control = Me.txtreceteaciklama
        Me.LayoutControlItem27.Location = New System.Drawing.Point(236, 0)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(395, 24)
        Me.LayoutControlItem27.Text = "Parça Adı"
        Me.LayoutControlItem27.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(45, 13)
        Me.LayoutControlItem27.TextToControlDistance = 5
        Me.LayoutControlItem28.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem28.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LayoutControlItem28.Control = Me.txtmiktar
        Me.LayoutControlItem28.Location = New System.Drawing.Point(631, 0)
        Me.LayoutControlItem28.MaxSize = New System.Drawing.Size(165, 24)
        Me.LayoutControlItem28.MinSize = New System.Drawing.Size(165, 24)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(165, 24)
        Me.LayoutControlItem28.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem28.Text = "Miktar"
        Me.LayoutControlItem28.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(29, 13)
        Me.LayoutControlItem28.TextToControlDistance = 5
        Me.LayoutControlItem29.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem29.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LayoutControlItem29.Control = Me.txtmiktar2
        Me.LayoutControlItem29.Location = New System.Drawing.Point(796, 0)
        Me.LayoutControlItem29.MaxSize = New System.Drawing.Size(170, 24)
        Me.LayoutControlItem29.MinSize = New System.Drawing.Size(170, 24)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(170, 24)
        Me.LayoutControlItem29.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem29.Text = "Kg"
        Me.LayoutControlItem29.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(12, 13)
        Me.LayoutControlItem29.TextToControlDistance = 5
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(966, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(491, 24)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.Control = Me.txtFirma
        Me.LayoutControlItem7.CustomizationFormText = "Firma"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(0, 29)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(175, 29)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(812, 29)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "Firma"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(74, 13)
        Me.tabdokuman.CaptionImageOptions.Image = CType(resources.GetObject("tabdokuman.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.tabdokuman.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13})
        Me.tabdokuman.Location = New System.Drawing.Point(0, 0)
        Me.tabdokuman.Name = "tabdokuman"
        Me.tabdokuman.Size = New System.Drawing.Size(1467, 651)
        Me.tabdokuman.Text = "Doküman"
        Me.LayoutControlItem11.Control = Me.GridControl5
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(1467, 625)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        Me.LayoutControlItem12.Control = Me.txtyol
        Me.LayoutControlItem12.Location = New System.Drawing.Point(47, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(1420, 26)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        Me.LayoutControlItem13.Control = Me.btnanaekran
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(47, 26)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        Me.tabnot.CaptionImageOptions.Image = CType(resources.GetObject("tabnot.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.tabnot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10, Me.LayoutControlItem19})
        Me.tabnot.Location = New System.Drawing.Point(0, 0)
        Me.tabnot.Name = "tabnot"
        Me.tabnot.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.tabnot.Size = New System.Drawing.Size(1467, 651)
        Me.tabnot.Text = "Teknik Notlar"
        Me.LayoutControlItem10.Control = Me.GridControl4
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 28)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(1467, 623)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        Me.LayoutControlItem19.Control = Me.StandaloneBarDockControl1
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(1467, 28)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        Me.LayoutControlGroup7.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup7.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem18, Me.EmptySpaceItem7, Me.LayoutControlItem21})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(1467, 651)
        Me.LayoutControlGroup7.Text = "Bağlantı Bilgileri"
        Me.LayoutControlItem18.Control = Me.txtid
        Me.LayoutControlItem18.Enabled = False
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem18.MaxSize = New System.Drawing.Size(176, 24)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(176, 24)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(176, 24)
        Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem18.Text = "Kayıt No"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(74, 13)
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(176, 0)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(1291, 651)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.Control = Me.txtsipfisrefno
        Me.LayoutControlItem21.Enabled = False
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(176, 627)
        Me.LayoutControlItem21.Text = "Sipariş Kayıt No"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(74, 13)
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(1320, 551)
        Me.LayoutControlGroup4.Text = "Döküman"
        Me.FileSystemWatcher1.EnableRaisingEvents = True
        Me.FileSystemWatcher1.SynchronizingObject = Me
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1481, 715)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Icon = CType(resources.GetObject("frm_teklif_maliyet.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "frm_teklif_maliyet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Maliyet Teklifi"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdovtip.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtodemesekli.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtteslimatsekli.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtgecerliliksuresi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtkarttipi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdovizkuru.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtyol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secbirim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage3.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.GridControl6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        CType(Me.GridControl7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage4.ResumeLayout(False)
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.txtnetbirimadet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnetbirimkg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnetgeneltoplam.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnettoplamgider.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnettoplamkar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnetkarorani.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnettoplamuretim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnettoplamiscilik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnettoplamhammade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.txtteobirimadet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtteobirimkg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtteogeneltoplam.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtteotoplamgider.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtteotoplamkar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtteokarorani.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtteotoplamuretim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtteotoplamiscilik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtteotoplamhammade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtbirimadet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbirimkg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtgeneltoplam.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttoplamgider.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttoplamkar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtkarorani.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttoplamuretim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttoplamiscilik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttoplamhammade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtevrakno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcarunvan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcarkod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txthurdamiktar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txthurdatutar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttalepno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcaryetkili.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsipfisrefno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtrecete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtadres.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtreceteaciklama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmiktar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmiktar2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txthurdafiyat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbldovkuru, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabdokuman, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabnot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
