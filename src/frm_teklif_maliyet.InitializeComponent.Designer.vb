Partial Class frm_teklif_maliyet
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_teklif_maliyet))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnsil = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnyazdir = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem12 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.btnaktivite = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem15 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem13 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem14 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnmusteri = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem16 = New DevExpress.XtraBars.BarButtonItem()
        Me.btntalep = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem9 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem10 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem11 = New DevExpress.XtraBars.BarButtonItem()
        Me.StandaloneBarDockControl1 = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.txtdovtip = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lbltalepmesaj = New DevExpress.XtraEditors.LabelControl()
        Me.txtodemesekli = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtteslimatsekli = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtgecerliliksuresi = New DevExpress.XtraEditors.TextEdit()
        Me.txtkarttipi = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtdovizkuru = New DevExpress.XtraEditors.TextEdit()
        Me.btnanaekran = New DevExpress.XtraEditors.SimpleButton()
        Me.txtyol = New DevExpress.XtraEditors.TextEdit()
        Me.GridControl5 = New DevExpress.XtraGrid.GridControl()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemPictureEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridControl4 = New DevExpress.XtraGrid.GridControl()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn39 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn40 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.gridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridColumn1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn11 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn14 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn12 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn13 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.secbirim = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridColumn2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn9 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn10 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.TeorikMaliyet = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridColumn4 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn5 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand4 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridColumn7 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn6 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn8 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl3 = New DevExpress.XtraGrid.GridControl()
        Me.GridView3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridColumn8 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand5 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridColumn10 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand6 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridColumn15 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn17 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn19 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand7 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridColumn16 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn18 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn20 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.GridControl6 = New DevExpress.XtraGrid.GridControl()
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl7 = New DevExpress.XtraGrid.GridControl()
        Me.GridView7 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.XtraTabPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.lblpara18 = New DevExpress.XtraEditors.LabelControl()
        Me.lblpara15 = New DevExpress.XtraEditors.LabelControl()
        Me.lblpara17 = New DevExpress.XtraEditors.LabelControl()
        Me.lblpara14 = New DevExpress.XtraEditors.LabelControl()
        Me.lblpara16 = New DevExpress.XtraEditors.LabelControl()
        Me.lblpara13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl37 = New DevExpress.XtraEditors.LabelControl()
        Me.txtnetbirimadet = New DevExpress.XtraEditors.TextEdit()
        Me.txtnetbirimkg = New DevExpress.XtraEditors.TextEdit()
        Me.txtnetgeneltoplam = New DevExpress.XtraEditors.TextEdit()
        Me.txtnettoplamgider = New DevExpress.XtraEditors.TextEdit()
        Me.txtnettoplamkar = New DevExpress.XtraEditors.TextEdit()
        Me.txtnetkarorani = New DevExpress.XtraEditors.TextEdit()
        Me.txtnettoplamuretim = New DevExpress.XtraEditors.TextEdit()
        Me.txtnettoplamiscilik = New DevExpress.XtraEditors.TextEdit()
        Me.txtnettoplamhammade = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.lblpara12 = New DevExpress.XtraEditors.LabelControl()
        Me.lblpara9 = New DevExpress.XtraEditors.LabelControl()
        Me.lblpara11 = New DevExpress.XtraEditors.LabelControl()
        Me.lblpara8 = New DevExpress.XtraEditors.LabelControl()
        Me.lblpara10 = New DevExpress.XtraEditors.LabelControl()
        Me.lblpara7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.txtteobirimadet = New DevExpress.XtraEditors.TextEdit()
        Me.txtteobirimkg = New DevExpress.XtraEditors.TextEdit()
        Me.txtteogeneltoplam = New DevExpress.XtraEditors.TextEdit()
        Me.txtteotoplamgider = New DevExpress.XtraEditors.TextEdit()
        Me.txtteotoplamkar = New DevExpress.XtraEditors.TextEdit()
        Me.txtteokarorani = New DevExpress.XtraEditors.TextEdit()
        Me.txtteotoplamuretim = New DevExpress.XtraEditors.TextEdit()
        Me.txtteotoplamiscilik = New DevExpress.XtraEditors.TextEdit()
        Me.txtteotoplamhammade = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.lblparaadet = New DevExpress.XtraEditors.LabelControl()
        Me.lblparakg = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblpara6 = New DevExpress.XtraEditors.LabelControl()
        Me.lblpara3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblpara5 = New DevExpress.XtraEditors.LabelControl()
        Me.lblpara2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblpara4 = New DevExpress.XtraEditors.LabelControl()
        Me.lblpara1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtbirimadet = New DevExpress.XtraEditors.TextEdit()
        Me.txtbirimkg = New DevExpress.XtraEditors.TextEdit()
        Me.txtgeneltoplam = New DevExpress.XtraEditors.TextEdit()
        Me.txttoplamgider = New DevExpress.XtraEditors.TextEdit()
        Me.txttoplamkar = New DevExpress.XtraEditors.TextEdit()
        Me.txtkarorani = New DevExpress.XtraEditors.TextEdit()
        Me.txttoplamuretim = New DevExpress.XtraEditors.TextEdit()
        Me.txttoplamiscilik = New DevExpress.XtraEditors.TextEdit()
        Me.txttoplamhammade = New DevExpress.XtraEditors.TextEdit()
        Me.txttar = New DevExpress.XtraEditors.DateEdit()
        Me.txtevrakno = New DevExpress.XtraEditors.TextEdit()
        Me.txtcarunvan = New DevExpress.XtraEditors.TextEdit()
        Me.txtcarkod = New DevExpress.XtraEditors.ButtonEdit()
        Me.txthurdamiktar = New DevExpress.XtraEditors.TextEdit()
        Me.txthurdatutar = New DevExpress.XtraEditors.TextEdit()
        Me.txttalepno = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtcaryetkili = New DevExpress.XtraEditors.TextEdit()
        Me.txtid = New DevExpress.XtraEditors.TextEdit()
        Me.txtsipfisrefno = New DevExpress.XtraEditors.TextEdit()
        Me.txtrecete = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtadres = New DevExpress.XtraEditors.TextEdit()
        Me.txtreceteaciklama = New DevExpress.XtraEditors.TextEdit()
        Me.txtmiktar = New DevExpress.XtraEditors.TextEdit()
        Me.txtmiktar2 = New DevExpress.XtraEditors.TextEdit()
        Me.txthurdafiyat = New DevExpress.XtraEditors.TextEdit()
        Me.txtFirma = New DevExpress.XtraEditors.RadioGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lbldovkuru = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabdokuman = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabnot = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.FileSystemWatcher1 = New System.IO.FileSystemWatcher()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdovtip.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtodemesekli.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtteslimatsekli.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtgecerliliksuresi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtkarttipi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdovizkuru.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtyol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secbirim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage3.SuspendLayout()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.GridControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.GridControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage4.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.txtnetbirimadet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnetbirimkg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnetgeneltoplam.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnettoplamgider.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnettoplamkar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnetkarorani.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnettoplamuretim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnettoplamiscilik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnettoplamhammade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtteobirimadet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtteobirimkg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtteogeneltoplam.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtteotoplamgider.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtteotoplamkar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtteokarorani.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtteotoplamuretim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtteotoplamiscilik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtteotoplamhammade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtbirimadet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbirimkg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtgeneltoplam.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttoplamgider.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttoplamkar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtkarorani.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttoplamuretim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttoplamiscilik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttoplamhammade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtevrakno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcarunvan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcarkod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txthurdamiktar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txthurdatutar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttalepno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcaryetkili.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtid.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtsipfisrefno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtrecete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtadres.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtreceteaciklama.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmiktar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmiktar2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txthurdafiyat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbldovkuru, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabdokuman, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabnot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.PictureEdit1)
        Me.LayoutControl1.Controls.Add(Me.txtdovtip)
        Me.LayoutControl1.Controls.Add(Me.lbltalepmesaj)
        Me.LayoutControl1.Controls.Add(Me.txtodemesekli)
        Me.LayoutControl1.Controls.Add(Me.txtteslimatsekli)
        Me.LayoutControl1.Controls.Add(Me.txtgecerliliksuresi)
        Me.LayoutControl1.Controls.Add(Me.txtkarttipi)
        Me.LayoutControl1.Controls.Add(Me.txtdovizkuru)
        Me.LayoutControl1.Controls.Add(Me.btnanaekran)
        Me.LayoutControl1.Controls.Add(Me.txtyol)
        Me.LayoutControl1.Controls.Add(Me.GridControl5)
        Me.LayoutControl1.Controls.Add(Me.GridControl4)
        Me.LayoutControl1.Controls.Add(Me.StandaloneBarDockControl1)
        Me.LayoutControl1.Controls.Add(Me.XtraTabControl1)
        Me.LayoutControl1.Controls.Add(Me.txttar)
        Me.LayoutControl1.Controls.Add(Me.txtevrakno)
        Me.LayoutControl1.Controls.Add(Me.txtcarunvan)
        Me.LayoutControl1.Controls.Add(Me.txtcarkod)
        Me.LayoutControl1.Controls.Add(Me.txthurdamiktar)
        Me.LayoutControl1.Controls.Add(Me.txthurdatutar)
        Me.LayoutControl1.Controls.Add(Me.txttalepno)
        Me.LayoutControl1.Controls.Add(Me.txtcaryetkili)
        Me.LayoutControl1.Controls.Add(Me.txtid)
        Me.LayoutControl1.Controls.Add(Me.txtsipfisrefno)
        Me.LayoutControl1.Controls.Add(Me.txtrecete)
        Me.LayoutControl1.Controls.Add(Me.txtadres)
        Me.LayoutControl1.Controls.Add(Me.txtreceteaciklama)
        Me.LayoutControl1.Controls.Add(Me.txtmiktar)
        Me.LayoutControl1.Controls.Add(Me.txtmiktar2)
        Me.LayoutControl1.Controls.Add(Me.txthurdafiyat)
        Me.LayoutControl1.Controls.Add(Me.txtFirma)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(739, 350, 650, 400)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1481, 691)
        Me.LayoutControl1.TabIndex = 1
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'PictureEdit1
        '
        Me.PictureEdit1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureEdit1.EditValue = My.Resources.Resources.ResimYok
        Me.PictureEdit1.EnterMoveNextControl = True
        Me.PictureEdit1.Location = New System.Drawing.Point(685, 64)
        Me.PictureEdit1.MenuManager = Me.BarManager1
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.AllowFocused = False
        Me.PictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.ReadOnly = True
        Me.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit1.Properties.ShowMenu = False
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.PictureEdit1.Size = New System.Drawing.Size(132, 140)
        Me.PictureEdit1.StyleController = Me.LayoutControl1
        ToolTipTitleItem1.Text = "Müşteri Logosu"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        Me.PictureEdit1.SuperTip = SuperToolTip1
        Me.PictureEdit1.TabIndex = 2000000017
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl1)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.btnsil, Me.BarButtonItem5, Me.BarButtonItem6, Me.BarButtonItem7, Me.BarButtonItem8, Me.BarButtonItem9, Me.BarButtonItem10, Me.BarButtonItem11, Me.btnyazdir, Me.btnaktivite, Me.BarSubItem2, Me.BarButtonItem13, Me.BarButtonItem14, Me.btnmusteri, Me.BarButtonItem16, Me.btntalep, Me.BarButtonItem4, Me.BarButtonItem12, Me.BarSubItem1, Me.BarButtonItem15})
        Me.BarManager1.MaxItemId = 23
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem1, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem2, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem7, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnsil, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem3, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnyazdir, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem5, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem1, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem2, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem6, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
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
        Me.BarButtonItem2.Caption = "Kaydet && Yeni"
        Me.BarButtonItem2.Id = 1
        Me.BarButtonItem2.ImageOptions.Image = CType(resources.GetObject("BarButtonItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem2.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem2.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys))
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "Teklifi Kopyala"
        Me.BarButtonItem7.Id = 6
        Me.BarButtonItem7.ImageOptions.Image = CType(resources.GetObject("BarButtonItem7.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem7.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem7.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem7.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys))
        Me.BarButtonItem7.Name = "BarButtonItem7"
        '
        'btnsil
        '
        Me.btnsil.Caption = "İptal"
        Me.btnsil.Enabled = False
        Me.btnsil.Id = 3
        Me.btnsil.ImageOptions.Image = CType(resources.GetObject("btnsil.ImageOptions.Image"), System.Drawing.Image)
        Me.btnsil.ImageOptions.LargeImage = CType(resources.GetObject("btnsil.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnsil.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnsil.Name = "btnsil"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Yeni Teklif"
        Me.BarButtonItem3.Id = 2
        Me.BarButtonItem3.ImageOptions.Image = CType(resources.GetObject("BarButtonItem3.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem3.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem3.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem3.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'btnyazdir
        '
        Me.btnyazdir.Caption = "Yazdır"
        Me.btnyazdir.Enabled = False
        Me.btnyazdir.Id = 11
        Me.btnyazdir.ImageOptions.Image = CType(resources.GetObject("btnyazdir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnyazdir.ImageOptions.LargeImage = CType(resources.GetObject("btnyazdir.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnyazdir.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem12), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem4)})
        Me.btnyazdir.Name = "btnyazdir"
        '
        'BarButtonItem12
        '
        Me.BarButtonItem12.Caption = "Görüntüle"
        Me.BarButtonItem12.Id = 20
        Me.BarButtonItem12.Name = "BarButtonItem12"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Yazdır"
        Me.BarButtonItem4.Id = 19
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Liste"
        Me.BarButtonItem5.Id = 4
        Me.BarButtonItem5.ImageOptions.Image = CType(resources.GetObject("BarButtonItem5.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem5.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem5.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem5.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Aktivite"
        Me.BarSubItem1.Id = 21
        Me.BarSubItem1.ImageOptions.Image = My.Resources.Resources.gorusme16
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnaktivite, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem15, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'btnaktivite
        '
        Me.btnaktivite.Caption = "Yeni Aktivite"
        Me.btnaktivite.Enabled = False
        Me.btnaktivite.Id = 12
        Me.btnaktivite.ImageOptions.Image = My.Resources.Resources.gorusme16
        Me.btnaktivite.Name = "btnaktivite"
        '
        'BarButtonItem15
        '
        Me.BarButtonItem15.Caption = "Kazanıldı"
        Me.BarButtonItem15.Id = 22
        Me.BarButtonItem15.ImageOptions.Image = CType(resources.GetObject("BarButtonItem15.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem15.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem15.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem15.Name = "BarButtonItem15"
        '
        'BarSubItem2
        '
        Me.BarSubItem2.Caption = "Detay Bilgi"
        Me.BarSubItem2.Id = 13
        Me.BarSubItem2.ImageOptions.Image = CType(resources.GetObject("BarSubItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem2.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItem2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem13), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem14), New DevExpress.XtraBars.LinkPersistInfo(Me.btnmusteri), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem16, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btntalep)})
        Me.BarSubItem2.Name = "BarSubItem2"
        '
        'BarButtonItem13
        '
        Me.BarButtonItem13.Caption = "Yeni Müşteri"
        Me.BarButtonItem13.Id = 14
        Me.BarButtonItem13.Name = "BarButtonItem13"
        '
        'BarButtonItem14
        '
        Me.BarButtonItem14.Caption = "Yeni Müşteri Adayı"
        Me.BarButtonItem14.Id = 15
        Me.BarButtonItem14.Name = "BarButtonItem14"
        '
        'btnmusteri
        '
        Me.btnmusteri.Caption = "Müşteri Bilgileri"
        Me.btnmusteri.Enabled = False
        Me.btnmusteri.Id = 16
        Me.btnmusteri.Name = "btnmusteri"
        '
        'BarButtonItem16
        '
        Me.BarButtonItem16.Caption = "Yeni Talep"
        Me.BarButtonItem16.Id = 17
        Me.BarButtonItem16.Name = "BarButtonItem16"
        '
        'btntalep
        '
        Me.btntalep.Caption = "Talebi Görüntüle"
        Me.btntalep.Enabled = False
        Me.btntalep.Id = 18
        Me.btntalep.Name = "btntalep"
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "Kapat"
        Me.BarButtonItem6.Id = 5
        Me.BarButtonItem6.ImageOptions.Image = CType(resources.GetObject("BarButtonItem6.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem6.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem6.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem6.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.BarButtonItem6.Name = "BarButtonItem6"
        '
        'Bar2
        '
        Me.Bar2.BarName = "Custom 3"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar2.FloatLocation = New System.Drawing.Point(161, 230)
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem8), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem9, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem10, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem11, True)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.StandaloneBarDockControl = Me.StandaloneBarDockControl1
        Me.Bar2.Text = "Custom 3"
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "Ekle"
        Me.BarButtonItem8.Id = 7
        Me.BarButtonItem8.ImageOptions.Image = CType(resources.GetObject("BarButtonItem8.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem8.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem8.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem8.Name = "BarButtonItem8"
        '
        'BarButtonItem9
        '
        Me.BarButtonItem9.Caption = "Düzenle"
        Me.BarButtonItem9.Id = 8
        Me.BarButtonItem9.ImageOptions.Image = CType(resources.GetObject("BarButtonItem9.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem9.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem9.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem9.Name = "BarButtonItem9"
        '
        'BarButtonItem10
        '
        Me.BarButtonItem10.Caption = "Excel'e Ver"
        Me.BarButtonItem10.Id = 9
        Me.BarButtonItem10.ImageOptions.Image = CType(resources.GetObject("BarButtonItem10.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem10.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem10.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem10.Name = "BarButtonItem10"
        '
        'BarButtonItem11
        '
        Me.BarButtonItem11.Caption = "Yenile"
        Me.BarButtonItem11.Id = 10
        Me.BarButtonItem11.ImageOptions.Image = CType(resources.GetObject("BarButtonItem11.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem11.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem11.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem11.Name = "BarButtonItem11"
        '
        'StandaloneBarDockControl1
        '
        Me.StandaloneBarDockControl1.CausesValidation = False
        Me.StandaloneBarDockControl1.Location = New System.Drawing.Point(9, 35)
        Me.StandaloneBarDockControl1.Manager = Me.BarManager1
        Me.StandaloneBarDockControl1.Name = "StandaloneBarDockControl1"
        Me.StandaloneBarDockControl1.Size = New System.Drawing.Size(1463, 24)
        Me.StandaloneBarDockControl1.Text = "StandaloneBarDockControl1"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1481, 24)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 715)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1481, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 691)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1481, 24)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 691)
        '
        'txtdovtip
        '
        Me.txtdovtip.EditValue = "TL"
        Me.txtdovtip.Location = New System.Drawing.Point(336, 184)
        Me.txtdovtip.MenuManager = Me.BarManager1
        Me.txtdovtip.Name = "txtdovtip"
        Me.txtdovtip.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtdovtip.Properties.Items.AddRange(New Object() {"USD", "EUR", "TL"})
        Me.txtdovtip.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtdovtip.Size = New System.Drawing.Size(128, 20)
        Me.txtdovtip.StyleController = Me.LayoutControl1
        Me.txtdovtip.TabIndex = 11
        '
        'lbltalepmesaj
        '
        Me.lbltalepmesaj.Appearance.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lbltalepmesaj.Appearance.ForeColor = System.Drawing.Color.Maroon
        Me.lbltalepmesaj.Appearance.Options.UseFont = True
        Me.lbltalepmesaj.Appearance.Options.UseForeColor = True
        Me.lbltalepmesaj.Location = New System.Drawing.Point(502, 64)
        Me.lbltalepmesaj.Name = "lbltalepmesaj"
        Me.lbltalepmesaj.Size = New System.Drawing.Size(179, 11)
        Me.lbltalepmesaj.StyleController = Me.LayoutControl1
        Me.lbltalepmesaj.TabIndex = 2
        Me.lbltalepmesaj.Text = "* Talebi Olmayan Teklif Kayıt Edilemez ..."
        Me.lbltalepmesaj.Visible = False
        '
        'txtodemesekli
        '
        Me.txtodemesekli.EnterMoveNextControl = True
        Me.txtodemesekli.Location = New System.Drawing.Point(95, 112)
        Me.txtodemesekli.Name = "txtodemesekli"
        Me.txtodemesekli.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtodemesekli.Properties.Items.AddRange(New Object() {"Vadeli", "Nakit & Kredi Kartı", "Çek", "Senet", "EFT & Havale"})
        Me.txtodemesekli.Size = New System.Drawing.Size(151, 20)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
