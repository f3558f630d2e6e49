<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTeklifDuz
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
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
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtrefno = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtevrakno = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txttarih = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txttalepno = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtcarkod = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtcarunvan = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtkarttipi = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtcaryetkili = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtteslimtar = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtodemesekli = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.txtvadetar = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.txtgecerlilik = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.txtteslimatsekli = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.txtdovkod = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.txtdovkuru = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.txtplanlamaid = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.txtnot = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.txttoplam = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.txtkdvtop = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.txtgentoplam = New DevExpress.XtraEditors.TextEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtrefno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtevrakno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttarih.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttalepno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcarkod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcarunvan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtkarttipi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcaryetkili.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtteslimtar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtodemesekli.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtvadetar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtgecerlilik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtteslimatsekli.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdovkod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdovkuru.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtplanlamaid.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnot.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttoplam.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtkdvtop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtgentoplam.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.txtrefno)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.txtevrakno)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.txttarih)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.txttalepno)
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.GroupControl1.Controls.Add(Me.txtcarkod)
        Me.GroupControl1.Controls.Add(Me.LabelControl6)
        Me.GroupControl1.Controls.Add(Me.txtcarunvan)
        Me.GroupControl1.Controls.Add(Me.LabelControl7)
        Me.GroupControl1.Controls.Add(Me.txtkarttipi)
        Me.GroupControl1.Controls.Add(Me.LabelControl8)
        Me.GroupControl1.Controls.Add(Me.txtcaryetkili)
        Me.GroupControl1.Controls.Add(Me.LabelControl9)
        Me.GroupControl1.Controls.Add(Me.txtteslimtar)
        Me.GroupControl1.Controls.Add(Me.LabelControl10)
        Me.GroupControl1.Controls.Add(Me.txtodemesekli)
        Me.GroupControl1.Controls.Add(Me.LabelControl11)
        Me.GroupControl1.Controls.Add(Me.txtvadetar)
        Me.GroupControl1.Controls.Add(Me.LabelControl12)
        Me.GroupControl1.Controls.Add(Me.txtgecerlilik)
        Me.GroupControl1.Controls.Add(Me.LabelControl13)
        Me.GroupControl1.Controls.Add(Me.txtteslimatsekli)
        Me.GroupControl1.Controls.Add(Me.LabelControl14)
        Me.GroupControl1.Controls.Add(Me.txtdovkod)
        Me.GroupControl1.Controls.Add(Me.LabelControl15)
        Me.GroupControl1.Controls.Add(Me.txtdovkuru)
        Me.GroupControl1.Controls.Add(Me.LabelControl16)
        Me.GroupControl1.Controls.Add(Me.txtplanlamaid)
        Me.GroupControl1.Controls.Add(Me.LabelControl17)
        Me.GroupControl1.Controls.Add(Me.txtnot)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1000, 180)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Teklif Bilgileri"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.GridControl1)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.Location = New System.Drawing.Point(0, 180)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(1000, 340)
        Me.GroupControl2.TabIndex = 1
        Me.GroupControl2.Text = "Teklif Kalemleri"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LabelControl18)
        Me.PanelControl1.Controls.Add(Me.txttoplam)
        Me.PanelControl1.Controls.Add(Me.LabelControl19)
        Me.PanelControl1.Controls.Add(Me.txtkdvtop)
        Me.PanelControl1.Controls.Add(Me.LabelControl20)
        Me.PanelControl1.Controls.Add(Me.txtgentoplam)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 520)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1000, 40)
        Me.PanelControl1.TabIndex = 2
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(2, 23)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(996, 315)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Stok Cinsi"
        Me.GridColumn1.FieldName = "TEKHARSTKCINS"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Proses"
        Me.GridColumn2.FieldName = "TEKHARPROSES"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Miktar"
        Me.GridColumn3.FieldName = "TEKHARMIKTAR"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Birim"
        Me.GridColumn4.FieldName = "TEKHARBRM"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Birim Fiyat"
        Me.GridColumn5.FieldName = "TEKHARFIYAT"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Tutar"
        Me.GridColumn6.FieldName = "TEKHARTUTAR"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 5
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Termin Tarihi"
        Me.GridColumn7.FieldName = "TEKHARTERMINTAR"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 6
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Döviz"
        Me.GridColumn8.FieldName = "TEKHARDOVTIP"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 7
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Açıklama"
        Me.GridColumn9.FieldName = "TEKHARACIKLAMA"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 8
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(10, 33)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Ref No"
        '
        'txtrefno
        '
        Me.txtrefno.Location = New System.Drawing.Point(105, 30)
        Me.txtrefno.Name = "txtrefno"
        Me.txtrefno.Properties.ReadOnly = True
        Me.txtrefno.Size = New System.Drawing.Size(135, 20)
        Me.txtrefno.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(255, 33)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Teklif No"
        '
        'txtevrakno
        '
        Me.txtevrakno.Location = New System.Drawing.Point(350, 30)
        Me.txtevrakno.Name = "txtevrakno"
        Me.txtevrakno.Size = New System.Drawing.Size(135, 20)
        Me.txtevrakno.TabIndex = 3
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(500, 33)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.TabIndex = 4
        Me.LabelControl3.Text = "Tarih"
        '
        'txttarih
        '
        Me.txttarih.Location = New System.Drawing.Point(595, 30)
        Me.txttarih.Name = "txttarih"
        Me.txttarih.Size = New System.Drawing.Size(135, 20)
        Me.txttarih.TabIndex = 5
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(745, 33)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.TabIndex = 6
        Me.LabelControl4.Text = "Talep No"
        '
        'txttalepno
        '
        Me.txttalepno.Location = New System.Drawing.Point(840, 30)
        Me.txttalepno.Name = "txttalepno"
        Me.txttalepno.Size = New System.Drawing.Size(135, 20)
        Me.txttalepno.TabIndex = 7
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(10, 61)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.TabIndex = 8
        Me.LabelControl5.Text = "Müşteri Kodu"
        '
        'txtcarkod
        '
        Me.txtcarkod.Location = New System.Drawing.Point(105, 58)
        Me.txtcarkod.Name = "txtcarkod"
        Me.txtcarkod.Size = New System.Drawing.Size(135, 20)
        Me.txtcarkod.TabIndex = 9
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(255, 61)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.TabIndex = 10
        Me.LabelControl6.Text = "Müşteri Ünvanı"
        '
        'txtcarunvan
        '
        Me.txtcarunvan.Location = New System.Drawing.Point(350, 58)
        Me.txtcarunvan.Name = "txtcarunvan"
        Me.txtcarunvan.Size = New System.Drawing.Size(385, 20)
        Me.txtcarunvan.TabIndex = 11
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(745, 61)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.TabIndex = 12
        Me.LabelControl7.Text = "Kart Tipi"
        '
        'txtkarttipi
        '
        Me.txtkarttipi.Location = New System.Drawing.Point(840, 58)
        Me.txtkarttipi.Name = "txtkarttipi"
        Me.txtkarttipi.Size = New System.Drawing.Size(135, 20)
        Me.txtkarttipi.TabIndex = 13
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(10, 89)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.TabIndex = 14
        Me.LabelControl8.Text = "Yetkili"
        '
        'txtcaryetkili
        '
        Me.txtcaryetkili.Location = New System.Drawing.Point(105, 86)
        Me.txtcaryetkili.Name = "txtcaryetkili"
        Me.txtcaryetkili.Size = New System.Drawing.Size(135, 20)
        Me.txtcaryetkili.TabIndex = 15
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(255, 89)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.TabIndex = 16
        Me.LabelControl9.Text = "Teslim Tarihi"
        '
        'txtteslimtar
        '
        Me.txtteslimtar.Location = New System.Drawing.Point(350, 86)
        Me.txtteslimtar.Name = "txtteslimtar"
        Me.txtteslimtar.Size = New System.Drawing.Size(135, 20)
        Me.txtteslimtar.TabIndex = 17
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(500, 89)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.TabIndex = 18
        Me.LabelControl10.Text = "Ödeme Şekli"
        '
        'txtodemesekli
        '
        Me.txtodemesekli.Location = New System.Drawing.Point(595, 86)
        Me.txtodemesekli.Name = "txtodemesekli"
        Me.txtodemesekli.Size = New System.Drawing.Size(135, 20)
        Me.txtodemesekli.TabIndex = 19
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(745, 89)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.TabIndex = 20
        Me.LabelControl11.Text = "Vade Tarihi"
        '
        'txtvadetar
        '
        Me.txtvadetar.Location = New System.Drawing.Point(840, 86)
        Me.txtvadetar.Name = "txtvadetar"
        Me.txtvadetar.Size = New System.Drawing.Size(135, 20)
        Me.txtvadetar.TabIndex = 21
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(10, 117)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.TabIndex = 22
        Me.LabelControl12.Text = "Geçerlilik Süresi"
        '
        'txtgecerlilik
        '
        Me.txtgecerlilik.Location = New System.Drawing.Point(105, 114)
        Me.txtgecerlilik.Name = "txtgecerlilik"
        Me.txtgecerlilik.Size = New System.Drawing.Size(135, 20)
        Me.txtgecerlilik.TabIndex = 23
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(255, 117)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.TabIndex = 24
        Me.LabelControl13.Text = "Teslimat Şekli"
        '
        'txtteslimatsekli
        '
        Me.txtteslimatsekli.Location = New System.Drawing.Point(350, 114)
        Me.txtteslimatsekli.Name = "txtteslimatsekli"
        Me.txtteslimatsekli.Size = New System.Drawing.Size(135, 20)
        Me.txtteslimatsekli.TabIndex = 25
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(500, 117)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.TabIndex = 26
        Me.LabelControl14.Text = "Döviz"
        '
        'txtdovkod
        '
        Me.txtdovkod.Location = New System.Drawing.Point(595, 114)
        Me.txtdovkod.Name = "txtdovkod"
        Me.txtdovkod.Size = New System.Drawing.Size(135, 20)
        Me.txtdovkod.TabIndex = 27
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(745, 117)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.TabIndex = 28
        Me.LabelControl15.Text = "Döviz Kuru"
        '
        'txtdovkuru
        '
        Me.txtdovkuru.Location = New System.Drawing.Point(840, 114)
        Me.txtdovkuru.Name = "txtdovkuru"
        Me.txtdovkuru.Size = New System.Drawing.Size(135, 20)
        Me.txtdovkuru.TabIndex = 29
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(10, 145)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.TabIndex = 30
        Me.LabelControl16.Text = "Planlama No"
        '
        'txtplanlamaid
        '
        Me.txtplanlamaid.Location = New System.Drawing.Point(105, 142)
        Me.txtplanlamaid.Name = "txtplanlamaid"
        Me.txtplanlamaid.Size = New System.Drawing.Size(135, 20)
        Me.txtplanlamaid.TabIndex = 31
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(255, 145)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.TabIndex = 32
        Me.LabelControl17.Text = "Not"
        '
        'txtnot
        '
        Me.txtnot.Location = New System.Drawing.Point(350, 142)
        Me.txtnot.Name = "txtnot"
        Me.txtnot.Size = New System.Drawing.Size(385, 20)
        Me.txtnot.TabIndex = 33
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(10, 13)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.TabIndex = 34
        Me.LabelControl18.Text = "Toplam Tutar"
        '
        'txttoplam
        '
        Me.txttoplam.Location = New System.Drawing.Point(105, 10)
        Me.txttoplam.Name = "txttoplam"
        Me.txttoplam.Size = New System.Drawing.Size(135, 20)
        Me.txttoplam.TabIndex = 35
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(255, 13)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.TabIndex = 36
        Me.LabelControl19.Text = "Toplam KDV"
        '
        'txtkdvtop
        '
        Me.txtkdvtop.Location = New System.Drawing.Point(350, 10)
        Me.txtkdvtop.Name = "txtkdvtop"
        Me.txtkdvtop.Size = New System.Drawing.Size(135, 20)
        Me.txtkdvtop.TabIndex = 37
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(500, 13)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.TabIndex = 38
        Me.LabelControl20.Text = "Genel Toplam"
        '
        'txtgentoplam
        '
        Me.txtgentoplam.Location = New System.Drawing.Point(595, 10)
        Me.txtgentoplam.Name = "txtgentoplam"
        Me.txtgentoplam.Size = New System.Drawing.Size(135, 20)
        Me.txtgentoplam.TabIndex = 39
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1})
        Me.BarManager1.MainMenu = Me.Bar1
        Me.BarManager1.MaxItemId = 1
        '
        'Bar1
        '
        Me.Bar1.BarName = "Main menu"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem1, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.Text = "Main menu"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Kaydet"
        Me.BarButtonItem1.Id = 0
        Me.BarButtonItem1.ImageOptions.Image = My.Resources.Resources.save_16x16
        Me.BarButtonItem1.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1000, 24)
        '
        'FrmTeklifDuz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 560)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "FrmTeklifDuz"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Düz Teklif"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtrefno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtevrakno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttarih.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttalepno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcarkod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcarunvan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtkarttipi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcaryetkili.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtteslimtar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtodemesekli.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtvadetar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtgecerlilik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtteslimatsekli.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdovkod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdovkuru.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtplanlamaid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnot.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttoplam.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtkdvtop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtgentoplam.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtrefno As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtevrakno As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txttarih As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txttalepno As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtcarkod As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtcarunvan As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtkarttipi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtcaryetkili As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtteslimtar As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtodemesekli As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtvadetar As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtgecerlilik As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtteslimatsekli As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtdovkod As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtdovkuru As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtplanlamaid As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtnot As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txttoplam As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtkdvtop As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtgentoplam As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
End Class
