' Prepares the list form when it loads. The constructor records whether it runs as a dialog. The
' Load handler copies the shared connection string, binds user and customer-type lookups into grid
' columns, calls getir, then adjusts the toolbar, grid and dock-panel display. Any exception
' raised while loading goes to Msg.Hata instead of escaping the handler.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid

Partial Public Class FrmListTeklifDuz
    Private Baglanti As New SqlClient.SqlConnection
    Private Result As New List(Of IResult)
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)

    ''' <summary>
    ''' Formu form olarak yada dialog olarka göstermek için bu parametreyi true olarak gönderilerek kullanılır
    ''' </summary>
    Public Sub New(ByVal _formDialog As Boolean)
        InitializeComponent()
        ' Load reads FormDialog to decide whether Bar1 is shown, so passing True hides it.
        FormDialog = _formDialog
    End Sub

    Private Sub frm_teklifduz_list_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Baglanti.ConnectionString = ObredexCommon.Islemler.Command.Connection.ConnectionString


            ' One lookup editor is shared by three columns, so the data source set below applies
            ' to all of them.
            GridColumn42.ColumnEdit = secKullanici
            GridColumn35.ColumnEdit = secKullanici
            GridColumn36.ColumnEdit = secKullanici


            secKullanici.DataSource = ObredexCommon.Islemler.DtKullanicilar
            secKullanici.DisplayMember = "KULADI"
            secKullanici.ValueMember = "KULKOD"

            ' Fixed customer-type list: a stored value of 1 displays as "Kayıtlı Müşteri" and 2 as
            ' "Potansiyel Müşteri", while any other value finds no row.
            Dim tablodeger As New DataTable()
            tablodeger.Columns.Add("id", GetType(Integer))
            tablodeger.Columns.Add("name", GetType(String))
            tablodeger.Rows.Add(1, "Kayıtlı Müşteri")
            tablodeger.Rows.Add(2, "Potansiyel Müşteri")

            seccartip.DataSource = tablodeger
            seccartip.DisplayMember = "name"
            seccartip.ValueMember = "id"

            ' getir runs only after both lookups are configured.
            getir()

            If FormDialog = False Then
                Bar1.Visible = True

            Else
                Bar1.Visible = False
            End If

            GridView1.OptionsView.ShowIndicator = False
            GridView1.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.True
            GridView10.OptionsView.ShowIndicator = False

            GridView2.OptionsView.ShowIndicator = False
            GridView3.OptionsView.ShowIndicator = False

            ''sıralama paneli gizlendi
            DockPanel1.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden
            DockPanel3.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

End Class
