''' <summary>
''' "Sac İhtiyacı": the sheets a Lantek quotation needs, from its nest lines (TSACLANTEKHAR) summed
''' by quality, thickness, length and width.
''' </summary>
Public Class FrmListLantekIhtiyac
    Dim lantekfisid As String

    Sub New(ByVal flantekfisid As String)
        InitializeComponent()
        lantekfisid = flantekfisid
    End Sub

    Private Sub FrmListLantekIhtiyac_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Baglan As New SqlClient.SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
        Try
            Baglan.Open()
            Dim komut As New SqlClient.SqlCommand
            komut.Connection = Baglan
            komut.CommandText = "SELECT Kalite, [Kalınlık], Uzunluk, [Genişlik], SUM(Quantity) AS Quantity, SUM(SWeight) AS SWeight FROM " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACLANTEKHAR WITH(NOLOCK) 
WHERE LANTEKHARFISID=@id GROUP BY Kalite, [Kalınlık], Uzunluk, [Genişlik] ORDER BY Kalite, [Kalınlık]"
            komut.Parameters.AddWithValue("@id", lantekfisid)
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
End Class
