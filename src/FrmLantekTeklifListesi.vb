''' <summary>
''' "Teklif Listesi": the saved Lantek quotations (TSACLANTEKFIS), newest first. A pick loads the
''' quotation into the FrmLantekTeklif that opened this list and closes the list. A non-empty
''' request number narrows the list to that request's quotations.
''' </summary>
Public Class FrmLantekTeklifListesi
    Dim frm As FrmLantekTeklif
    Dim talepno As String

    Sub New(ByVal ffrm As FrmLantekTeklif, ByVal ftalepno As String)
        InitializeComponent()
        frm = ffrm
        talepno = If(ftalepno, "").Trim
    End Sub

    Private Sub FrmLantekTeklifListesi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Getir()
    End Sub

    Sub Getir()
        Dim Baglan As New SqlClient.SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
        Try
            Baglan.Open()
            Dim komut As New SqlClient.SqlCommand
            komut.Connection = Baglan
            komut.CommandText = "select * from " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACLANTEKFIS WITH(NOLOCK) WHERE (@talepno='' OR LANTEKFISTALEPNO=@talepno) ORDER BY LANTEKFISTAR DESC, LANTEKFISID DESC"
            komut.Parameters.AddWithValue("@talepno", talepno)
            Dim da As New SqlClient.SqlDataAdapter(komut)
            Dim dt As New DataTable
            da.Fill(dt)
            GridControl1.DataSource = dt
            Baglan.Close()
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Islemler.Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnSec_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSec.ItemClick
        Sec()
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Sec()
    End Sub

    Sub Sec()
        Try
            If GridView1.FocusedRowHandle < 0 Then Exit Sub
            frm.eski_projeteklif(CInt(GridView1.GetFocusedRowCellValue("LANTEKFISID")))
            Close()
        Catch ex As Exception
            Islemler.Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Close()
    End Sub
End Class
