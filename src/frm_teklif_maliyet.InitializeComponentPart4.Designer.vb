Partial Class frm_teklif_maliyet
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim ImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        txtteotoplamhammade.Properties.Mask.EditMask = "N2"
        txtteotoplamhammade.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        txtteotoplamhammade.Properties.Mask.UseMaskAsDisplayFormat = True
        txtteotoplamhammade.Properties.NullText = "0,00"
        txtteotoplamhammade.Properties.ReadOnly = True
        txtteotoplamhammade.Size = New System.Drawing.Size(100, 20)
        txtteotoplamhammade.TabIndex = 0
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.lblparaadet)
        Me.GroupControl1.Controls.Add(Me.lblparakg)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.LabelControl6)
        Me.GroupControl1.Controls.Add(Me.LabelControl7)
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.lblpara6)
        Me.GroupControl1.Controls.Add(Me.lblpara3)
        Me.GroupControl1.Controls.Add(Me.lblpara5)
        Me.GroupControl1.Controls.Add(Me.lblpara2)
        Me.GroupControl1.Controls.Add(Me.lblpara4)
        Me.GroupControl1.Controls.Add(Me.lblpara1)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.txtbirimadet)
        Me.GroupControl1.Controls.Add(Me.txtbirimkg)
        Me.GroupControl1.Controls.Add(Me.txtgeneltoplam)
        Me.GroupControl1.Controls.Add(Me.txttoplamgider)
        Me.GroupControl1.Controls.Add(Me.txttoplamkar)
        Me.GroupControl1.Controls.Add(Me.txtkarorani)
        Me.GroupControl1.Controls.Add(Me.txttoplamuretim)
        Me.GroupControl1.Controls.Add(Me.txttoplamiscilik)
        Me.GroupControl1.Controls.Add(Me.txttoplamhammade)
        Me.GroupControl1.Location = New System.Drawing.Point(3, 3)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(302, 258)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Brüt Maliyet"
        '
        'lblparaadet
        '
        Me.lblparaadet.Location = New System.Drawing.Point(13, 225)
        Me.lblparaadet.Name = "lblparaadet"
        Me.lblparaadet.Size = New System.Drawing.Size(47, 13)
        Me.lblparaadet.TabIndex = 1
        Me.lblparaadet.Text = "TL / ADET"
        '
        'lblparakg
        '
        Me.lblparakg.Location = New System.Drawing.Point(13, 199)
        Me.lblparakg.Name = "lblparakg"
        Me.lblparakg.Size = New System.Drawing.Size(34, 13)
        Me.lblparakg.TabIndex = 1
        Me.lblparakg.Text = "TL / KG"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(13, 160)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(64, 13)
        Me.LabelControl4.TabIndex = 1
        Me.LabelControl4.Text = "Genel Toplam"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(13, 134)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(74, 13)
        Me.LabelControl6.TabIndex = 1
        Me.LabelControl6.Text = "Diğer Maliyetler"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(163, 108)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(4, 13)
        Me.LabelControl7.TabIndex = 1
        Me.LabelControl7.Text = "-"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(13, 108)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(83, 13)
        Me.LabelControl5.TabIndex = 1
        Me.LabelControl5.Text = "Kar  Oranı /Tutarı"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(13, 82)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(107, 13)
        Me.LabelControl3.TabIndex = 1
        Me.LabelControl3.Text = "Toplam Üretim Maliyeti"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(13, 56)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(101, 13)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "Toplam İşçilik Maliyeti"
        '
        'lblpara6
        '
        Me.lblpara6.Location = New System.Drawing.Point(274, 160)
        Me.lblpara6.Name = "lblpara6"
        Me.lblpara6.Size = New System.Drawing.Size(11, 13)
        Me.lblpara6.TabIndex = 1
        Me.lblpara6.Text = "TL"
        '
        'lblpara3
        '
        Me.lblpara3.Location = New System.Drawing.Point(274, 82)
        Me.lblpara3.Name = "lblpara3"
        Me.lblpara3.Size = New System.Drawing.Size(11, 13)
        Me.lblpara3.TabIndex = 1
        Me.lblpara3.Text = "TL"
        '
        'lblpara5
        '
        Me.lblpara5.Location = New System.Drawing.Point(274, 134)
        Me.lblpara5.Name = "lblpara5"
        Me.lblpara5.Size = New System.Drawing.Size(11, 13)
        Me.lblpara5.TabIndex = 1
        Me.lblpara5.Text = "TL"
        '
        'lblpara2
        '
        Me.lblpara2.Location = New System.Drawing.Point(274, 56)
        Me.lblpara2.Name = "lblpara2"
        Me.lblpara2.Size = New System.Drawing.Size(11, 13)
        Me.lblpara2.TabIndex = 1
        Me.lblpara2.Text = "TL"
        '
        'lblpara4
        '
        Me.lblpara4.Location = New System.Drawing.Point(274, 108)
        Me.lblpara4.Name = "lblpara4"
        Me.lblpara4.Size = New System.Drawing.Size(11, 13)
        Me.lblpara4.TabIndex = 1
        Me.lblpara4.Text = "TL"
        '
        'lblpara1
        '
        Me.lblpara1.Location = New System.Drawing.Point(274, 30)
        Me.lblpara1.Name = "lblpara1"
        Me.lblpara1.Size = New System.Drawing.Size(11, 13)
        Me.lblpara1.TabIndex = 1
        Me.lblpara1.Text = "TL"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(13, 30)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(129, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Toplam Hammadde Maliyeti"
        '
        'txtbirimadet
        '
        Me.txtbirimadet.Location = New System.Drawing.Point(168, 222)
        Me.txtbirimadet.Name = "txtbirimadet"
        Me.txtbirimadet.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtbirimadet.Properties.Appearance.Options.UseBackColor = True
        Me.txtbirimadet.Properties.Appearance.Options.UseTextOptions = True
        Me.txtbirimadet.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtbirimadet.Properties.DisplayFormat.FormatString = "N2"
        Me.txtbirimadet.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtbirimadet.Properties.EditFormat.FormatString = "N2"
        Me.txtbirimadet.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtbirimadet.Properties.Mask.EditMask = "N2"
        Me.txtbirimadet.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtbirimadet.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtbirimadet.Properties.NullText = "0,00"
        Me.txtbirimadet.Properties.ReadOnly = True
        Me.txtbirimadet.Size = New System.Drawing.Size(100, 20)
        Me.txtbirimadet.TabIndex = 0
        '
        'txtbirimkg
        '
        Me.txtbirimkg.Location = New System.Drawing.Point(168, 196)
        Me.txtbirimkg.Name = "txtbirimkg"
        Me.txtbirimkg.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtbirimkg.Properties.Appearance.Options.UseBackColor = True
        Me.txtbirimkg.Properties.Appearance.Options.UseTextOptions = True
        Me.txtbirimkg.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtbirimkg.Properties.DisplayFormat.FormatString = "N2"
        Me.txtbirimkg.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtbirimkg.Properties.EditFormat.FormatString = "N2"
        Me.txtbirimkg.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtbirimkg.Properties.Mask.EditMask = "N2"
        Me.txtbirimkg.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtbirimkg.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtbirimkg.Properties.NullText = "0,00"
        Me.txtbirimkg.Properties.ReadOnly = True
        Me.txtbirimkg.Size = New System.Drawing.Size(100, 20)
        Me.txtbirimkg.TabIndex = 0
        '
        'txtgeneltoplam
        '
        Me.txtgeneltoplam.Location = New System.Drawing.Point(168, 157)
        Me.txtgeneltoplam.Name = "txtgeneltoplam"
        Me.txtgeneltoplam.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtgeneltoplam.Properties.Appearance.Options.UseBackColor = True
        Me.txtgeneltoplam.Properties.Appearance.Options.UseTextOptions = True
        Me.txtgeneltoplam.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtgeneltoplam.Properties.DisplayFormat.FormatString = "N2"
        Me.txtgeneltoplam.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtgeneltoplam.Properties.EditFormat.FormatString = "N2"
        Me.txtgeneltoplam.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtgeneltoplam.Properties.Mask.EditMask = "N2"
        Me.txtgeneltoplam.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtgeneltoplam.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtgeneltoplam.Properties.NullText = "0,00"
        Me.txtgeneltoplam.Properties.ReadOnly = True
        Me.txtgeneltoplam.Size = New System.Drawing.Size(100, 20)
        Me.txtgeneltoplam.TabIndex = 0
        '
        'txttoplamgider
        '
        Me.txttoplamgider.Location = New System.Drawing.Point(168, 131)
        Me.txttoplamgider.Name = "txttoplamgider"
        Me.txttoplamgider.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txttoplamgider.Properties.Appearance.Options.UseBackColor = True
        Me.txttoplamgider.Properties.Appearance.Options.UseTextOptions = True
        Me.txttoplamgider.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txttoplamgider.Properties.DisplayFormat.FormatString = "N2"
        Me.txttoplamgider.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txttoplamgider.Properties.EditFormat.FormatString = "N2"
        Me.txttoplamgider.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txttoplamgider.Properties.Mask.EditMask = "N2"
        Me.txttoplamgider.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txttoplamgider.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txttoplamgider.Properties.NullText = "0,00"
        Me.txttoplamgider.Properties.ReadOnly = True
        Me.txttoplamgider.Size = New System.Drawing.Size(100, 20)
        Me.txttoplamgider.TabIndex = 0
        '
        'txttoplamkar
        '
        Me.txttoplamkar.Location = New System.Drawing.Point(168, 105)
        Me.txttoplamkar.Name = "txttoplamkar"
        Me.txttoplamkar.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txttoplamkar.Properties.Appearance.Options.UseBackColor = True
        Me.txttoplamkar.Properties.Appearance.Options.UseTextOptions = True
        Me.txttoplamkar.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txttoplamkar.Properties.DisplayFormat.FormatString = "N2"
        Me.txttoplamkar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txttoplamkar.Properties.EditFormat.FormatString = "N2"
        Me.txttoplamkar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txttoplamkar.Properties.Mask.EditMask = "N2"
        Me.txttoplamkar.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txttoplamkar.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txttoplamkar.Properties.NullText = "0,00"
        Me.txttoplamkar.Properties.ReadOnly = True
        Me.txttoplamkar.Size = New System.Drawing.Size(100, 20)
        Me.txttoplamkar.TabIndex = 0
        '
        'txtkarorani
        '
        Me.txtkarorani.Location = New System.Drawing.Point(104, 105)
        Me.txtkarorani.Name = "txtkarorani"
        Me.txtkarorani.Properties.Appearance.Options.UseTextOptions = True
        Me.txtkarorani.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtkarorani.Properties.DisplayFormat.FormatString = "n2"
        Me.txtkarorani.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtkarorani.Properties.EditFormat.FormatString = "n2"
        Me.txtkarorani.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtkarorani.Properties.Mask.EditMask = "n2"
        Me.txtkarorani.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtkarorani.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtkarorani.Properties.NullText = "0,00"
        Me.txtkarorani.Size = New System.Drawing.Size(58, 20)
        Me.txtkarorani.TabIndex = 0
        '
        'txttoplamuretim
        '
        Me.txttoplamuretim.Location = New System.Drawing.Point(168, 79)
        Me.txttoplamuretim.Name = "txttoplamuretim"
        Me.txttoplamuretim.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txttoplamuretim.Properties.Appearance.Options.UseBackColor = True
        Me.txttoplamuretim.Properties.Appearance.Options.UseTextOptions = True
        Me.txttoplamuretim.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txttoplamuretim.Properties.DisplayFormat.FormatString = "N2"
        Me.txttoplamuretim.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txttoplamuretim.Properties.EditFormat.FormatString = "N2"
        Me.txttoplamuretim.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txttoplamuretim.Properties.Mask.EditMask = "N2"
        Me.txttoplamuretim.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txttoplamuretim.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txttoplamuretim.Properties.NullText = "0,00"
        Me.txttoplamuretim.Properties.ReadOnly = True
        Me.txttoplamuretim.Size = New System.Drawing.Size(100, 20)
        Me.txttoplamuretim.TabIndex = 0
        '
        'txttoplamiscilik
        '
        Me.txttoplamiscilik.Location = New System.Drawing.Point(168, 53)
        Me.txttoplamiscilik.Name = "txttoplamiscilik"
        Me.txttoplamiscilik.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txttoplamiscilik.Properties.Appearance.Options.UseBackColor = True
        Me.txttoplamiscilik.Properties.Appearance.Options.UseTextOptions = True
        Me.txttoplamiscilik.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txttoplamiscilik.Properties.DisplayFormat.FormatString = "N2"
        Me.txttoplamiscilik.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txttoplamiscilik.Properties.EditFormat.FormatString = "N2"
        Me.txttoplamiscilik.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txttoplamiscilik.Properties.Mask.EditMask = "N2"
        Me.txttoplamiscilik.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txttoplamiscilik.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txttoplamiscilik.Properties.NullText = "0,00"
        Me.txttoplamiscilik.Properties.ReadOnly = True
        Me.txttoplamiscilik.Size = New System.Drawing.Size(100, 20)
        Me.txttoplamiscilik.TabIndex = 0
        '
        'txttoplamhammade
        '
        Me.txttoplamhammade.Location = New System.Drawing.Point(168, 27)
        Me.txttoplamhammade.MenuManager = Me.BarManager1
        Me.txttoplamhammade.Name = "txttoplamhammade"
        Me.txttoplamhammade.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txttoplamhammade.Properties.Appearance.Options.UseBackColor = True
        Me.txttoplamhammade.Properties.Appearance.Options.UseTextOptions = True
        Me.txttoplamhammade.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txttoplamhammade.Properties.DisplayFormat.FormatString = "N2"
        Me.txttoplamhammade.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txttoplamhammade.Properties.EditFormat.FormatString = "N2"
        Me.txttoplamhammade.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txttoplamhammade.Properties.Mask.EditMask = "N2"
        Me.txttoplamhammade.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txttoplamhammade.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txttoplamhammade.Properties.NullText = "0,00"
        Me.txttoplamhammade.Properties.ReadOnly = True
        Me.txttoplamhammade.Size = New System.Drawing.Size(100, 20)
        Me.txttoplamhammade.TabIndex = 0
        '
        'txttar
        '
        Me.txttar.EditValue = Nothing
        Me.txttar.Location = New System.Drawing.Point(95, 64)
        Me.txttar.Name = "txttar"
        Me.txttar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txttar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txttar.Size = New System.Drawing.Size(151, 20)
        Me.txttar.StyleController = Me.LayoutControl1
        Me.txttar.TabIndex = 0
        '
        'txtevrakno
        '
        Me.txtevrakno.Location = New System.Drawing.Point(95, 88)
        Me.txtevrakno.Name = "txtevrakno"
        Me.txtevrakno.Size = New System.Drawing.Size(151, 20)
        Me.txtevrakno.StyleController = Me.LayoutControl1
        Me.txtevrakno.TabIndex = 1
        '
        'txtcarunvan
        '
        Me.txtcarunvan.Location = New System.Drawing.Point(336, 112)
        Me.txtcarunvan.Name = "txtcarunvan"
        Me.txtcarunvan.Properties.MaxLength = 80
        Me.txtcarunvan.Size = New System.Drawing.Size(345, 20)
        Me.txtcarunvan.StyleController = Me.LayoutControl1
        Me.txtcarunvan.TabIndex = 8
        '
        'txtcarkod
        '
        Me.txtcarkod.Location = New System.Drawing.Point(336, 88)
        Me.txtcarkod.Name = "txtcarkod"
        Me.txtcarkod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 25, True, True, False, ImageOptions1, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtcarkod.Properties.MaxLength = 40
        Me.txtcarkod.Size = New System.Drawing.Size(162, 20)
        Me.txtcarkod.StyleController = Me.LayoutControl1
        Me.txtcarkod.TabIndex = 6
        '
        'txthurdamiktar
        '
        Me.txthurdamiktar.Location = New System.Drawing.Point(48, 289)
        Me.txthurdamiktar.MenuManager = Me.BarManager1
        Me.txthurdamiktar.Name = "txthurdamiktar"
        Me.txthurdamiktar.Properties.Appearance.Options.UseTextOptions = True
        Me.txthurdamiktar.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txthurdamiktar.Properties.DisplayFormat.FormatString = "n2"
        Me.txthurdamiktar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txthurdamiktar.Properties.EditFormat.FormatString = "n2"
        Me.txthurdamiktar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txthurdamiktar.Properties.Mask.EditMask = "n2"
        Me.txthurdamiktar.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txthurdamiktar.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txthurdamiktar.Properties.NullText = "0,00"
        Me.txthurdamiktar.Size = New System.Drawing.Size(145, 20)
        Me.txthurdamiktar.StyleController = Me.LayoutControl1
        Me.txthurdamiktar.TabIndex = 17
        '
        'txthurdatutar
        '
        Me.txthurdatutar.Location = New System.Drawing.Point(460, 289)
        Me.txthurdatutar.MenuManager = Me.BarManager1
        Me.txthurdatutar.Name = "txthurdatutar"
        Me.txthurdatutar.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txthurdatutar.Properties.Appearance.Options.UseBackColor = True
        Me.txthurdatutar.Properties.Appearance.Options.UseTextOptions = True
        Me.txthurdatutar.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txthurdatutar.Properties.DisplayFormat.FormatString = "n2"
        Me.txthurdatutar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txthurdatutar.Properties.EditFormat.FormatString = "n2"
        Me.txthurdatutar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txthurdatutar.Properties.Mask.EditMask = "n2"
        Me.txthurdatutar.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txthurdatutar.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txthurdatutar.Properties.NullText = "0,00"
        Me.txthurdatutar.Properties.ReadOnly = True
        Me.txthurdatutar.Size = New System.Drawing.Size(148, 20)
        Me.txthurdatutar.StyleController = Me.LayoutControl1
        Me.txthurdatutar.TabIndex = 19
        '
        'txttalepno
        '
        Me.txttalepno.Location = New System.Drawing.Point(336, 64)
        Me.txttalepno.MenuManager = Me.BarManager1
        Me.txttalepno.Name = "txttalepno"
        Me.txttalepno.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 25, True, True, False, ImageOptions2, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txttalepno.Properties.MaxLength = 40
        Me.txttalepno.Size = New System.Drawing.Size(162, 20)
        Me.txttalepno.StyleController = Me.LayoutControl1
        Me.txttalepno.TabIndex = 5
        '
        'txtcaryetkili
        '
        Me.txtcaryetkili.Location = New System.Drawing.Point(336, 136)
        Me.txtcaryetkili.MenuManager = Me.BarManager1
        Me.txtcaryetkili.Name = "txtcaryetkili"
        Me.txtcaryetkili.Properties.MaxLength = 80
        Me.txtcaryetkili.Size = New System.Drawing.Size(345, 20)
        Me.txtcaryetkili.StyleController = Me.LayoutControl1
        Me.txtcaryetkili.TabIndex = 9
        '
        'txtid
        '
        Me.txtid.EditValue = "0"
        Me.txtid.Location = New System.Drawing.Point(95, 35)
        Me.txtid.MenuManager = Me.BarManager1
        Me.txtid.Name = "txtid"
        Me.txtid.Properties.Appearance.Options.UseTextOptions = True
        Me.txtid.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtid.Size = New System.Drawing.Size(86, 20)
        Me.txtid.StyleController = Me.LayoutControl1
        Me.txtid.TabIndex = 2000000021
        '
        'txtsipfisrefno
        '
        Me.txtsipfisrefno.EditValue = "0"
        Me.txtsipfisrefno.Location = New System.Drawing.Point(95, 59)
        Me.txtsipfisrefno.MenuManager = Me.BarManager1
        Me.txtsipfisrefno.Name = "txtsipfisrefno"
        Me.txtsipfisrefno.Properties.Appearance.Options.UseTextOptions = True
        Me.txtsipfisrefno.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtsipfisrefno.Size = New System.Drawing.Size(86, 20)
        Me.txtsipfisrefno.StyleController = Me.LayoutControl1
        Me.txtsipfisrefno.TabIndex = 2000000025
        '
        'txtrecete
        '
        Me.txtrecete.Location = New System.Drawing.Point(62, 234)
        Me.txtrecete.MenuManager = Me.BarManager1
        Me.txtrecete.Name = "txtrecete"
        Me.txtrecete.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 25, True, True, False, ImageOptions3, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtrecete.Properties.MaxLength = 40
        Me.txtrecete.Size = New System.Drawing.Size(184, 20)
        Me.txtrecete.StyleController = Me.LayoutControl1
        Me.txtrecete.TabIndex = 13
        '
        'txtadres
        '
        Me.txtadres.Location = New System.Drawing.Point(336, 160)
        Me.txtadres.MenuManager = Me.BarManager1
        Me.txtadres.Name = "txtadres"
        Me.txtadres.Properties.MaxLength = 80
        Me.txtadres.Size = New System.Drawing.Size(345, 20)
        Me.txtadres.StyleController = Me.LayoutControl1
        Me.txtadres.TabIndex = 10
        '
        'txtreceteaciklama
        '
        Me.txtreceteaciklama.Location = New System.Drawing.Point(300, 234)
        Me.txtreceteaciklama.MenuManager = Me.BarManager1
        Me.txtreceteaciklama.Name = "txtreceteaciklama"
        Me.txtreceteaciklama.Properties.MaxLength = 80
        Me.txtreceteaciklama.Size = New System.Drawing.Size(341, 20)
        Me.txtreceteaciklama.StyleController = Me.LayoutControl1
        Me.txtreceteaciklama.TabIndex = 14
        '
        'txtmiktar
        '
        Me.txtmiktar.Location = New System.Drawing.Point(679, 234)
        Me.txtmiktar.MenuManager = Me.BarManager1
        Me.txtmiktar.Name = "txtmiktar"
        Me.txtmiktar.Properties.Appearance.Options.UseTextOptions = True
        Me.txtmiktar.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtmiktar.Properties.DisplayFormat.FormatString = "n2"
        Me.txtmiktar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtmiktar.Properties.EditFormat.FormatString = "n2"
        Me.txtmiktar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtmiktar.Properties.Mask.EditMask = "n2"
        Me.txtmiktar.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtmiktar.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtmiktar.Properties.NullText = "0,00"
        Me.txtmiktar.Size = New System.Drawing.Size(127, 20)
        Me.txtmiktar.StyleController = Me.LayoutControl1
        Me.txtmiktar.TabIndex = 15
        '
        'txtmiktar2
        '
        Me.txtmiktar2.Location = New System.Drawing.Point(827, 234)
        Me.txtmiktar2.MenuManager = Me.BarManager1
        Me.txtmiktar2.Name = "txtmiktar2"
        Me.txtmiktar2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtmiktar2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtmiktar2.Properties.DisplayFormat.FormatString = "n2"
        Me.txtmiktar2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtmiktar2.Properties.EditFormat.FormatString = "n2"
        Me.txtmiktar2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtmiktar2.Properties.Mask.EditMask = "n2"
        Me.txtmiktar2.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtmiktar2.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtmiktar2.Properties.NullText = "0,00"
        Me.txtmiktar2.Size = New System.Drawing.Size(149, 20)
        Me.txtmiktar2.StyleController = Me.LayoutControl1
        Me.txtmiktar2.TabIndex = 16
        '
        'txthurdafiyat
        '
        Me.txthurdafiyat.Location = New System.Drawing.Point(283, 289)
        Me.txthurdafiyat.MenuManager = Me.BarManager1
        Me.txthurdafiyat.Name = "txthurdafiyat"
        Me.txthurdafiyat.Properties.Appearance.Options.UseTextOptions = True
        Me.txthurdafiyat.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txthurdafiyat.Properties.DisplayFormat.FormatString = "n2"
        Me.txthurdafiyat.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txthurdafiyat.Properties.EditFormat.FormatString = "n2"
        Me.txthurdafiyat.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txthurdafiyat.Properties.Mask.EditMask = "n2"
        Me.txthurdafiyat.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txthurdafiyat.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txthurdafiyat.Properties.NullText = "0,00"
        Me.txthurdafiyat.Size = New System.Drawing.Size(142, 20)
        Me.txthurdafiyat.StyleController = Me.LayoutControl1
        Me.txthurdafiyat.TabIndex = 2000000026
        '
        'txtFirma
        '
        Me.txtFirma.Location = New System.Drawing.Point(95, 35)
        Me.txtFirma.Name = "txtFirma"
        Me.txtFirma.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Çelik"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Metal")})
        Me.txtFirma.Size = New System.Drawing.Size(722, 25)
        Me.txtFirma.StyleController = Me.LayoutControl1
        Me.txtFirma.TabIndex = 100011
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1481, 691)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup3
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(1477, 687)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3, Me.tabdokuman, Me.tabnot, Me.LayoutControlGroup7})
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CaptionImageOptions.Image = Global.DrameVia.My.Resources.Resources.teklif16
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem9, Me.LayoutControlGroup2, Me.LayoutControlItem5, Me.LayoutControlItem15, Me.LayoutControlItem20, Me.lbldovkuru, Me.LayoutControlItem22, Me.LayoutControlItem24, Me.LayoutControlItem25, Me.LayoutControlItem16, Me.LayoutControlItem26, Me.LayoutControlItem23, Me.LayoutControlItem14, Me.EmptySpaceItem3, Me.LayoutControlGroup5, Me.LayoutControlItem7})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(1467, 651)
        Me.LayoutControlGroup3.Text = "Teklif Fiş Bilgileri"
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(812, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(655, 173)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtcarunvan
        Me.LayoutControlItem3.Location = New System.Drawing.Point(241, 77)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(435, 24)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(435, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(435, 24)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Müşteri Ünvanı"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtcarkod
        Me.LayoutControlItem4.Location = New System.Drawing.Point(241, 53)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(252, 24)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(252, 24)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(252, 24)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Müşteri Kodu"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txttar
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 29)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(241, 24)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(241, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(241, 24)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Tarih"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtevrakno
        Me.LayoutControlItem2.Enabled = False
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 53)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(241, 24)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(241, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(241, 24)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "Teklif No"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.txttalepno
        Me.LayoutControlItem9.Location = New System.Drawing.Point(241, 29)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(252, 24)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(252, 24)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(252, 24)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = "Talep No"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.ExpandButtonVisible = True
        Me.LayoutControlGroup2.GroupStyle = DevExpress.Utils.GroupStyle.Light
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem8, Me.LayoutControlItem30})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 228)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1467, 55)
        Me.LayoutControlGroup2.Text = "Hurda Bilgileri"
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txthurdamiktar
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(183, 24)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(183, 24)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(183, 24)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "Miktar"
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(29, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.txthurdatutar
        Me.LayoutControlItem8.Location = New System.Drawing.Point(415, 0)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(183, 24)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(183, 24)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(1042, 24)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "Tutar"
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
    End Sub


End Class
