' Stand-in for the maker's library ObredexCommon: the module ObredexCommon.Islemler (sign-in values,
' the shared SqlCommand and its connection string, the database names, the signed-in user's row and
' the user list). Written from the program's callers.
Namespace ObredexCommon

    ''' <summary>The signed-in user's row of KULLANICILAR (Islemler.vb reads its mail settings).</summary>
    Public Class KullaniciBilgi
        Public KULKOD As String = ""
        Public KULADI As String = ""
        Public KULMAILADI As String = ""
        Public KULMAIL As String = ""
        Public KULMAILSIFRE As String = ""
        Public KULMAILPORT As Integer = 0
        Public KULMAILHOST As String = ""
        Public KULMAILSSL As Boolean = False
        Public KULMAILIMZA As String = ""
    End Class

    Public Module Islemler
        Public ApplicationName As String = "DrameVia"
        Public Command As New SqlCommand
        Public SirketName As String = ""
        Public KulKod As String = ""
        Public KulAdi As String = ""
        Public KulInfo As New KullaniciBilgi
        Public DtKullanicilar As New DataTable
        Public LayoutPath As String = ""

        Public Class Lantek
            Public Shared LantekName As String = ""
            Public Shared LantekCommand As New SqlConnection
            Public Shared CustomerFilePath As String = ""
        End Class

        Public Class Taldelor
            Public Shared TaldelorName As String = ""
        End Class

        ''' <summary>
        ''' Signs the user in: keeps the settings' values and reads the user's row and the user
        ''' list from KULLANICILAR. An unknown user code throws.
        ''' </summary>
        Public Sub Giris(connectionString As String, sirketName As String, taldelorName As String, lantekName As String,
                         kulKod As String, layoutPath As String, customerFilePath As String, mailHost As String, mailPort As Integer)
            Command = New SqlCommand With {.Connection = New SqlConnection(connectionString)}
            Lantek.LantekName = lantekName
            Lantek.LantekCommand = New SqlConnection(connectionString)
            Lantek.CustomerFilePath = customerFilePath
            Taldelor.TaldelorName = taldelorName
            Islemler.SirketName = sirketName
            Islemler.KulKod = kulKod
            Islemler.LayoutPath = layoutPath

            Using cnn As New SqlConnection(connectionString)
                cnn.Open()
                Dim cmd As New SqlCommand("SELECT * FROM " & sirketName & "..KULLANICILAR WHERE KULKOD=@KULKOD", cnn)
                cmd.Parameters.AddWithValue("@KULKOD", kulKod)
                Dim dt As New DataTable
                Call New SqlDataAdapter(cmd).Fill(dt)
                If dt.Rows.Count = 0 Then Throw New Exception("Kullanıcı bulunamadı: " & kulKod)
                Dim r As DataRow = dt.Rows(0)
                Dim bilgi As New KullaniciBilgi
                bilgi.KULKOD = kulKod
                bilgi.KULADI = r("KULADI").ToString.Trim
                bilgi.KULMAILADI = r("KULMAILADI").ToString.Trim
                bilgi.KULMAIL = r("KULMAIL").ToString.Trim
                bilgi.KULMAILSIFRE = r("KULMAILSIFRE").ToString
                bilgi.KULMAILSSL = Not IsDBNull(r("KULMAILSSL")) AndAlso CBool(r("KULMAILSSL"))
                bilgi.KULMAILIMZA = r("KULMAILIMZA").ToString.Trim
                bilgi.KULMAILHOST = mailHost
                bilgi.KULMAILPORT = mailPort
                KulInfo = bilgi
                KulAdi = bilgi.KULADI

                Dim dtk As New DataTable
                Call New SqlDataAdapter("SELECT KULKOD,KULADI FROM " & sirketName & "..KULLANICILAR ORDER BY KULKOD", cnn).Fill(dtk)
                DtKullanicilar = dtk
            End Using
        End Sub
    End Module

End Namespace
