' A DevExpress form for entering and reopening records whose header comes from the TAKFIS table
' and whose grid lines come from the TAKHAR table, both in the database named by
' ObredexCommon.Islemler.Lantek.LantekName. yeni_takim_teklifi binds the grid to an empty
' TAKHAR-shaped table and resets every header field. eski_takim_teklifi fills the header from
' TAKFIS and the grid from TAKHAR by reference number, then calls ALTTOPLA. Both load methods
' share the Baglanti connection, closing it before they open it and again after the fill, and both
' append 51 blank grid rows. The other handlers number grid rows, restore the saved grid layout,
' run the panel buttons and look up the exchange rate for the chosen currency.
Imports DevExpress.XtraBars.Docking2010.Customization
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports ObredexCommon
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports ObredexCommon.Obredex.Controls

Partial Public Class frm_teklif_takim
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' One connection shared by both load methods. The constructor copies its connection string
    ''' from ObredexCommon.Islemler.Command.Connection.
    ''' </summary>
    Dim Baglanti As New SqlConnection
    ''' <summary>
    ''' Shows the error and information messages used below.
    ''' </summary>
    Dim Msg As New Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)
    Sub New()

        ' Bu çağrı tasarımcı için gereklidir.
        InitializeComponent()

        ' InitializeComponent() çağrısından sonra init işlemlerini ekleyin.
        Baglanti.ConnectionString = ObredexCommon.Islemler.Command.Connection.ConnectionString
    End Sub
#Region "Ortak Türkçe"


    Private kolon_bekle As Boolean = False


    Public Sub indicator(sender As Object, e As RowIndicatorCustomDrawEventArgs) Handles GridView1.CustomDrawRowIndicator
        Dim View As GridView = DirectCast(sender, GridView)
        ' Only data rows with a handle of 0 or more get a number, so the row with handle 0 shows
        ' "1". Other indicator cells keep their default text.
        If (e.Info.IsRowIndicator And e.RowHandle >= 0) Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()



            e.Appearance.TextOptions.HAlignment = HorzAlignment.Near
        End If
    End Sub
    Private Sub frm_teklif_takim_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Restores and saves GridView1's layout per user, keyed by the form name. Any
            ' exception is swallowed so a layout failure cannot stop the form from loading.
            Dim saverestore As New Obredex.Editors.SaveRestore(ObredexCommon.Islemler.LayoutPath, ObredexCommon.Islemler.KulKod)
            saverestore.EventObject(GridView1, Me.Name)
        Catch ex As Exception

        End Try
    End Sub


#End Region

    Public Sub yeni_takim_teklifi()
        Try
            ' Opening a connection that is already open throws, so it is closed first.
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Baglanti.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglanti
            ' WHERE 1=0 returns no rows but still gives the DataTable every TAKHAR column, so the
            ' grid gets its columns with no data.
            cmd.CommandText = "select top 1 * from " & ObredexCommon.Islemler.Lantek.LantekName & "..TAKHAR WHERE 1=0"
            Dim adapter As New SqlDataAdapter(cmd)
            Dim DataTable As New DataTable
            adapter.Fill(DataTable)
            GridControl1.DataSource = DataTable
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()

            ' 0 To 50 appends 51 blank rows for entry.
            For i = 0 To 50
                GridView1.AddNewRow()
            Next
            GridView1.FocusedRowHandle = 0
            txtcarkod.Text = ""
            txtcarunvan.Text = ""
            txtcaryetkili.Text = ""
            txtadres.Text = ""
            ' If this changes the selection to TL, txtdovtip_SelectedIndexChanged runs and hides
            ' the rate field.
            txtdovizkuru.Text = "1"
            txtdovtip.SelectedItem = "TL"
            txtkarttipi.Text = ""
            ' Dates use day.month.year, and the totals are written with a comma as the decimal
            ' separator.
            txttarih.Text = Now.ToString("dd.MM.yyyy")
            txtevrakno.Text = ""
            txttalepno.Text = ""
            txttermintar.Text = ""
            txtodemesekli.SelectedIndex = -1
            txtvadetar.Text = ""
            txtgecerliliksuresi.Text = ""
            txtteslimatsekli.SelectedIndex = 0
            txtrefno.Text = ""
            txtnot.Text = ""
            txttoplam.Text = "0,00"
            txtkdvtop.Text = "0,00"
            txtgentoplam.Text = "0,00"
            txttarih.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GroupControl2_CustomButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            ' Button group indexes 1, 2 and 3 pick best-fit, column chooser and footer toggle. Any
            ' other index opens the export dialog.
            If e.Button.Properties.GroupIndex = 1 Then
                GridView1.BestFitColumns()

            ElseIf e.Button.Properties.GroupIndex = 2 Then
                GridView1.ColumnsCustomization()

            ElseIf e.Button.Properties.GroupIndex = 3 Then
                If GridView1.OptionsView.ShowFooter = True Then
                    GridView1.OptionsView.ShowFooter = False
                Else
                    GridView1.OptionsView.ShowFooter = True

                End If

            Else
                Dim exprt As New ObredexForms.FrmExport(GridView1, "Takım Teklifi Kalemleri")
                exprt.ShowDialog()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtdovtip_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtdovtip.SelectedIndexChanged
        Try
            ' TL hides the rate. For any other currency, each DovizKurlari row whose column 1
            ' equals the currency text copies its column 5 into the rate field. If several rows
            ' match, the last one wins. If none match, the earlier rate stays. A value of 32,5
            ' becomes "32,5000" after the N4 formatting. Exceptions, such as a non-numeric rate,
            ' are swallowed.
            If txtdovtip.SelectedItem.ToString.Trim = "TL" Then
                txtdovizkuru.Visible = False
                lbldovkuru.Visible = False
            Else
                txtdovizkuru.Visible = True
                lbldovkuru.Visible = True
                Dim dovkur As New Obredex.Views.DovizKurlari

                Dim dttable1 As DataTable = dovkur.List
                For i = 0 To dttable1.Rows.Count - 1
                    If dttable1.Rows(i).Item(1).ToString.Trim = txtdovtip.Text.Trim Then
                        txtdovizkuru.Text = dttable1.Rows(i).Item(5).ToString.Trim
                        txtdovizkuru.Text = CDbl(txtdovizkuru.Text).ToString("N4")
                    End If
                Next

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.EditorKeyDown, GridControl1.KeyDown
        Try
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Loads the record whose reference number is refno into the header fields and the grid.
    ''' </summary>
    Public Sub eski_takim_teklifi(ByVal refno As Integer)
        Try

            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Baglanti.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglanti
            cmd.CommandText = "select * from " & ObredexCommon.Islemler.Lantek.LantekName & "..TAKFIS WHERE TAKFISREFNO=@refno"
            cmd.Parameters.AddWithValue("@refno", CStr(refno))
            Dim Dr As SqlDataReader = cmd.ExecuteReader()

            ' Only the first matching header row is read.
            If Dr.Read Then
                txttalepno.Text = Dr("TAKFISTEKLIFNO").ToString.Trim
                ' CDate throws on a null date. Control then jumps to the Catch, which shows the
                ' error, and the fields filled before that point keep their values.
                txttarih.Text = CDate(Dr("TAKFISTAR")).ToString("dd.MM.yyyy")
                txtevrakno.Text = Dr("TAKFISEVRAKNO").ToString.Trim
                txttermintar.Text = CDate(Dr("TAKFISTERMINTAR")).ToString("dd.MM.yyyy")
                txtodemesekli.SelectedItem = Dr("TAKFISODEMETIPI").ToString.Trim
                txtvadetar.Text = CDate(Dr("TAKFISVADETAR")).ToString("dd.MM.yyyy")
                txtgecerliliksuresi.Text = Dr("TAKFISGECERLILIK").ToString.Trim
                txtteslimatsekli.Text = Dr("TAKFISTESLIMATSEKLI").ToString.Trim
                txtcaryetkili.Text = Dr("TAKFISCARYETKILI").ToString.Trim
                txtcarkod.Text = Dr("TAKFISCARKOD").ToString.Trim
                txtcarunvan.Text = Dr("TAKFISCARUNVAN").ToString.Trim
                txtadres.Text = Dr("TAKFISADRES").ToString.Trim
                txtdovtip.SelectedItem = Dr("TAKFISDOVTURU").ToString.Trim
                txtdovizkuru.Text = CDec(Dr("TAKFISDOVFIYAT").ToString.Trim).ToString("N4")
                txtrefno.Text = refno.ToString.Trim
                txtnot.Text = Dr("TAKFISNOT").ToString.Trim
                txtkarttipi.Text = Dr("TAKFISKARTTIPI").ToString.Trim
                ' The reader is closed before the same command fills the adapter, because the
                ' connection cannot run a second query while a reader is still open on it.
                Dr.Close()
                ' Reuses the @refno parameter, so the lines are matched on TAKHARFISREFNO and
                ' sorted by TAKHARREFNO.
                cmd.CommandText = "select * from " & ObredexCommon.Islemler.Lantek.LantekName & "..TAKHAR WHERE TAKHARFISREFNO=@refno ORDER BY TAKHARREFNO"
                Dim adapter = New SqlDataAdapter(cmd)
                Dim DataTable As New DataTable
                adapter.Fill(DataTable)

                GridControl1.DataSource = DataTable
                If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                For i = 0 To 50
                    GridView1.AddNewRow()
                Next
                GridView1.FocusedRowHandle = 0
                ALTTOPLA()
            Else

                Dr.Close()
                If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                ' When no header is found, the reader and the connection are closed and the method
                ' returns before the grid or totals change.
                Msg.Mesaj("Takım Teklifi Bulunamadı ...", True)
                Exit Sub
            End If

            ALTTOPLA()
        Catch ex As Exception
            ' Closes the connection when any step fails, then reports the error.
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Msg.Hata(ex)
        End Try
    End Sub

End Class
