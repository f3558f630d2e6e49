Imports System.Data.SqlClient

''' <summary>
''' Saved set quotations (TAKFIS), opened from frm_teklif_takim's "Teklif Listesi". Picking one
''' (double-click or Enter) loads it into the calling form through eski_takim_teklifi and closes.
''' </summary>
Partial Public Class frm_tekliftakim_list
    Inherits DevExpress.XtraEditors.XtraForm

    Dim Baglanti As New SqlConnection
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)
    Dim TakimForm As frm_teklif_takim

    ''' <summary>
    ''' frm is the set quotation that receives the pick; the caller names itself in the second
    ''' argument ("takimteklifi"), the only caller there is.
    ''' </summary>
    Sub New(ByVal frm As frm_teklif_takim, ByVal cagiran As String)
        InitializeComponent()
        TakimForm = frm
        Baglanti.ConnectionString = ObredexCommon.Islemler.Command.Connection.ConnectionString
    End Sub

    Private Sub frm_tekliftakim_list_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Baglanti.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglanti
            cmd.CommandText = "select TAKFISREFNO,TAKFISTAR,TAKFISEVRAKNO,TAKFISTEKLIFNO,TAKFISCARKOD,TAKFISCARUNVAN,TAKFISTERMINTAR,TAKFISGENTOP,TAKFISDOVTURU,TAKFISEKLEYEN from " & ObredexCommon.Islemler.Taldelor.TaldelorName & "..TAKFIS WITH(NOLOCK) ORDER BY TAKFISREFNO DESC"
            Dim dt As New DataTable
            Dim adapter As New SqlDataAdapter(cmd)
            adapter.Fill(dt)
            GridControl1.DataSource = dt
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
        Catch ex As Exception
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            If GridView1.FocusedRowHandle < 0 Then Exit Sub
            TakimForm.eski_takim_teklifi(CInt(GridView1.GetFocusedRowCellValue("TAKFISREFNO")))
            Me.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        If e.KeyCode = Keys.Enter Then GridControl1_DoubleClick(sender, e)
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

End Class
