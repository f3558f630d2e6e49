Imports System.Configuration
Imports System.Data.SqlClient

' Forms share one sign-in and one database: the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Signs the test user in as the start does, on the test replacement server (tests/App.config),
' and puts rows into the database or reads them back.
Public Module TestOrtam
    Public ReadOnly Klasor As String = Path.Combine(Path.GetTempPath(), "drameviatest")
    Private hazir As Boolean

    Public Sub Hazirla()
        If hazir Then Exit Sub
        Dim ayar = ConfigurationManager.AppSettings
        Directory.CreateDirectory(Path.Combine(Klasor, "layout"))
        Directory.CreateDirectory(Path.Combine(Klasor, "musteri"))
        ObredexCommon.Islemler.Giris(ayar("ConnectionString"), "SIRKET", "TALDELOR", "LANTEK", "ADMIN", Path.Combine(Klasor, "layout"), Path.Combine(Klasor, "musteri"), "127.0.0.1", CInt(ayar("MailPort")))
        Islemler.MdiForm = New FrmAna
        hazir = True
    End Sub

    Private Function Komut(sql As String, p() As Object) As SqlCommand
        Hazirla()
        Dim cmd As New SqlCommand(sql, New SqlConnection(ConfigurationManager.AppSettings("ConnectionString")))
        For i = 0 To p.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, If(p(i), DBNull.Value))
        Next
        Return cmd
    End Function

    Public Function Calistir(sql As String, ParamArray p() As Object) As Object
        Using cmd = Komut(sql, p)
            cmd.Connection.Open()
            Try
                Return cmd.ExecuteScalar()
            Finally
                cmd.Connection.Close()
            End Try
        End Using
    End Function

    Public Function Tablo(sql As String, ParamArray p() As Object) As DataTable
        Dim dt As New DataTable
        Using cmd = Komut(sql, p)
            Call New SqlDataAdapter(cmd).Fill(dt)
        End Using
        Return dt
    End Function

    ' Answers every message box with the given answer and keeps the texts shown.
    Public ReadOnly Mesajlar As New List(Of String)
    Public Sub Cevapla(cevap As DialogResult)
        Mesajlar.Clear()
        DevExpress.XtraEditors.XtraMessageBox.TestCevap = Function(metin)
                                                              Mesajlar.Add(metin)
                                                              Return cevap
                                                          End Function
    End Sub
End Module
