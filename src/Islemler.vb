' Provides module-level helpers for the desktop forms: splitting text on a regex, listing a
' folder's subfolders and files with their shell icons in a DataTable, emailing a customer an HTML
' acknowledgement of a request, and mapping a machine name to its type from a cached database
' table. klasoryukle calls GetShellIcon, which asks Shell32 for an icon handle; the caller
' converts the icon to a bitmap and frees the handle with DestroyIcon. The mail routine reads the
' sender's settings from KulInfo and reports each outcome through the shared Msg object.
' MakinaAcikGetir shares one connection and one cached table across calls.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon
Imports System.Drawing
Imports System.Text.RegularExpressions
Imports System.IO
Imports System.Net.Mail
Imports System.Runtime.InteropServices
Imports DevExpress.XtraSplashScreen

Module Islemler
    Public MdiForm As XtraForm
    Public Msg As New Messages(ObredexCommon.Islemler.ApplicationName)
    ''' <summary>
    ''' Shared by every MakinaAcikGetir call, which closes it before and after use.
    ''' </summary>
    Private Baglanti As New SqlConnection
    ''' <summary>
    ''' Filled once by MakinaAcikGetir and reused as a cache while it has rows.
    ''' </summary>
    Private dtmakadi As New DataTable
#Region "Split Kelime"
    ''' <summary>
    ''' Splits wherever an S followed by one or more Ms sits inside a word, since \B needs word
    ''' characters on both sides. For example "ASMMB" gives "A" and "B".
    ''' </summary>
    Public Function SplitWords(ByVal s As String) As String()
        Return Regex.Split(s, "\BSM+")
    End Function
#End Region

#Region "Shell Klasör Yükleme"
    ''' <summary>
    ''' Rows hold folders first, then files. The icon column carries a ready image, and fullname2
    ''' receives the last write time as text because that column is a String.
    ''' </summary>
    Public Function klasoryukle(ByVal yol As String) As DataTable
        Dim dir As String()
        Try
            dir = Directory.GetFiles(yol)
            Dim dt As New DataTable
            dt.Columns.Add("name", GetType(String)) '0
            dt.Columns.Add("boyut", GetType(Decimal)) '1
            dt.Columns.Add("tarih", GetType(Date)) '2
            dt.Columns.Add("uzanti", GetType(String)) '3
            dt.Columns.Add("resim", GetType(Image)) '4
            dt.Columns.Add("fullname", GetType(String)) '5
            dt.Columns.Add("fullname2", GetType(String)) '6
            Dim dirdir As String() = Directory.GetDirectories(yol)
            For Each S As String In dirdir
                Dim d As New FileInfo(S)
                Dim properName As String = d.Name
                Dim Ext = ""
                Dim kb As Long = "0"
                Dim CreatedOn As Date = d.CreationTime
                Dim DegList As Date = d.LastWriteTime
                Dim Wfullname As String = d.FullName
                ' Folders get size 0, an empty extension and a fixed folder image. The string
                ' divisor converts to a number, so the size goes in as kilobytes.
                dt.Rows.Add(properName.ToString, kb / "1024", CreatedOn, Ext, My.Resources.folder16, d.FullName, d.LastWriteTime)
            Next

            For Each S As String In dir
                Dim d As New FileInfo(S)
                Dim properName As String = d.Name
                Dim Ext = d.Extension.ToString
                ' File size in bytes. Dividing by 1024 below turns 1536 bytes into 1.5.
                Dim kb As Long = d.Length
                Dim CreatedOn As Date = d.CreationTime
                Dim DegList As Date = d.LastWriteTime
                Dim Wfullname As String = d.FullName
                Dim yol2 As Image
                ' Any failure from the shell lookup or bitmap conversion falls back to a generic
                ' file image, so one unreadable file does not stop the listing.
                Try
                    Using ico As Icon = GetShellIcon(d.FullName)
                        Try
                            yol2 = ico.ToBitmap
                        Finally
                            ' The shell hands over its own icon handle, so it is released
                            ' explicitly here as well as when the Icon is disposed.
                            DestroyIcon(ico.Handle)
                        End Try
                    End Using
                Catch ex As Exception
                    yol2 = My.Resources.new_16x16
                End Try

                dt.Rows.Add(properName.ToString, kb / "1024", CreatedOn, Ext, yol2, d.FullName, d.LastWriteTime)
            Next
            Return dt

        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region

#Region "Dosya Shell Icon Getir"
    ''' <summary>
    ''' Returns an Icon wrapping the handle SHGetFileInfo fills in. The caller owns that handle and
    ''' must destroy it, as klasoryukle does.
    ''' </summary>
    Public Function GetShellIcon(ByVal path As String) As Icon
        Dim shellInfo As New SHFILEINFO
        Dim cbFileInfo = Marshal.SizeOf(shellInfo)

        ' The flag that asks SHGetFileInfo to put an icon handle into IconHandle.
        Const sHGFI_ICON = &H100

        Dim success As Boolean

        ' A zero return means the shell could not describe the path. That case becomes the
        ' ApplicationException below.
        success = SHGetFileInfo(path, 0, shellInfo, cbFileInfo, sHGFI_ICON) <> IntPtr.Zero

        If success Then
            Dim paramTypes As Type() = {GetType(System.IntPtr)}
            Dim constructorInfo As Reflection.ConstructorInfo
            ' Finds Icon's non-public constructor that takes a raw handle, so the shell's handle
            ' can be wrapped without copying the image.
            constructorInfo = GetType(Icon).GetConstructor(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, paramTypes, Nothing)
            Return CType(constructorInfo.Invoke(New Object() {shellInfo.IconHandle}), Icon)
        Else
            Throw New ApplicationException("Could not retrieve icon")
        End If
    End Function

    ''' <summary>
    ''' Sequential layout and fixed-size inline strings of 260 and 80 characters match the native
    ''' structure, so Marshal.SizeOf gives the size the API expects.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)>
    Private Structure SHFILEINFO
        Public IconHandle As IntPtr

        Public IconIndex As Integer

        Public Attributes As Integer

        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=260)>
        Public DisplayString As String

        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=80)>
        Public TypeName As String
    End Structure

    <DllImport("Shell32.dll", EntryPoint:="SHGetFileInfo", CharSet:=CharSet.Auto, SetLastError:=True)>
    Private Function SHGetFileInfo(<MarshalAs(UnmanagedType.VBByRefStr)> ByRef path As String, ByVal attributes As Integer, ByRef info As SHFILEINFO, ByVal infoSize As Integer, ByVal flags As Integer) As IntPtr
    End Function

    <DllImport("user32.dll", SetLastError:=True)>
    Private Function DestroyIcon(ByVal hIcon As IntPtr) As Boolean
    End Function
#End Region

#Region "Müşteri Talep Maili"

    ''' <summary>
    ''' Sends one acknowledgement mail from the current user's configured account. The wait form
    ''' opened here must be closed on every exit path, which is why each catch closes it.
    ''' </summary>
    Public Sub musteri_talep_mail(talep_no As String, musteri_posta As String, tarih As String, saat As String)
        SplashScreenManager.ShowDefaultWaitForm("Lütfen Bekleyiniz", "Yükleniyor ...")

        Dim mailadi = ""
        Dim maikadres = ""
        Dim mailsifre = ""
        Dim mailport = 0
        Dim mailhost = ""
        Dim mailimza = ""
        Dim mailssl As Boolean = False

        Dim konu As String = ""
        Dim ekdosya As String = ""

        Dim dt As New DataTable
        konu = "Talep Hk."
        mailadi = KulInfo.KULMAILADI
        maikadres = KulInfo.KULMAIL
        mailsifre = KulInfo.KULMAILSIFRE
        mailport = KulInfo.KULMAILPORT
        mailhost = KulInfo.KULMAILHOST
        mailssl = KulInfo.KULMAILSSL
        mailimza = KulInfo.KULMAILIMZA

        ' Without a signature image path, no mail is built. The user is told, and the sub returns.
        If mailimza = "" Then
            Try
                ' Closing is wrapped because the wait form may already be closed, and an error
                ' there should not hide the real message.
                SplashScreenManager.CloseDefaultWaitForm()
            Catch excc As Exception
            End Try
            Msg.Mesaj("İmza Dosyası Seçilmemiş ...", True)
            Exit Sub
        End If

        Using ePosta As New MailMessage()
            Try
                ePosta.To.Add(musteri_posta)
                Dim fark = dt.Rows.Count
                ' Each row of dt adds its trimmed POSTILGEPOSTA value as a CC address. With no
                ' rows, only the customer address is used.
                If fark = 0 Then

                Else
                    For i = 0 To dt.Rows.Count - 1
                        ePosta.CC.Add(dt.Rows(i)("POSTILGEPOSTA").ToString.Trim)
                    Next
                End If
                ePosta.From = New MailAddress(maikadres, mailadi, System.Text.Encoding.Default)
                ePosta.Subject = konu
                ePosta.Body = ""
                ePosta.IsBodyHtml = True
                ' The img tag's cid must equal LinkedImage.ContentId below so that mail clients
                ' show the embedded signature inline.
                Dim Message As String = "<html><head></head><body> Değerli Müşterimiz ;<br><br>" + tarih + "' tarihinde bildirmiş olduğunuz teklif talebiniz " + talep_no + " talep numarası ile işleme alınmıştır.<br>En kısa sürede teklifimiz tarafınıza gönderilecektir.<br><br>İlgi ve anlayışınız için teşekkür eder,<br>İyi çalışmalar dileriz.<br><br> <img src=cid:ThePictureID></body></html>"

                Dim rawData As Byte()
                Using fs As Image = Image.FromFile(mailimza)
                    Dim imageConverter As ImageConverter
                    imageConverter = New ImageConverter
                    ' Converts the loaded signature image to a byte array so it can be attached
                    ' from memory after the file handle is released.
                    rawData = CType(imageConverter.ConvertTo(DirectCast(fs, System.Drawing.Image), GetType(Byte())), Byte())
                End Using

                Using PicStream As New MemoryStream(rawData)
                    Try
                        Dim enc As System.Text.Encoding = Nothing
                        ' The HTML goes in as an alternate view, not as Body, because linked
                        ' resources can only be attached to an alternate view.
                        Dim Alternate As AlternateView = AlternateView.CreateAlternateViewFromString(Message, System.Text.Encoding.Default, "text/html")
                        ' The resource is labelled image/jpeg whatever format the signature file
                        ' actually has.
                        Dim LinkedImage As New LinkedResource(PicStream, "image/jpeg")
                        LinkedImage.ContentId = "ThePictureID"
                        Alternate.LinkedResources.Add(LinkedImage)
                        ePosta.AlternateViews.Add(Alternate)


                        Using smtp As New SmtpClient()
                            Try

                                smtp.Host = mailhost
                                smtp.Port = mailport
                                smtp.EnableSsl = mailssl
                                smtp.Credentials = New System.Net.NetworkCredential(maikadres, mailsifre)
                                smtp.Send(ePosta)
                                SplashScreenManager.CloseDefaultWaitForm()
                                Msg.Mesaj("Mail Başarıyla Gönderildi ...", False)
                            Catch ex As Exception
                                Try
                                    SplashScreenManager.CloseDefaultWaitForm()
                                Catch excc As Exception
                                End Try
                                Msg.Mesaj(ex.Message, True)
                            End Try
                        End Using

                    Catch ex As Exception
                        Try
                            SplashScreenManager.CloseDefaultWaitForm()
                        Catch execc As Exception

                        End Try
                        Msg.Mesaj(ex.Message, True)
                    End Try
                End Using


            Catch ex As Exception
                Try
                    SplashScreenManager.CloseDefaultWaitForm()
                Catch excc As Exception

                End Try
                Msg.Mesaj(ex.Message, True)
            End Try
        End Using

    End Sub

#End Region

#Region "Makina Açık Ad Getir"
    ''' <summary>
    ''' Returns the MAKTIP whose MAKADI equals the given name exactly, against trimmed table values.
    ''' If there is no match or the type is blank, it returns the input unchanged. For example, a
    ''' row with MAKADI "X1" and MAKTIP "Press" turns "X1" into "Press", while "Y" stays "Y".
    ''' </summary>
    Function MakinaAcikGetir(ByVal MakAdi As String) As String
        Try
            ' Takes the connection string from the shared common command on every call.
            Baglanti.ConnectionString = ObredexCommon.Islemler.Command.Connection.ConnectionString
            ' The table is queried only while the cache is empty, so an empty result set is
            ' queried again on the next call.
            If dtmakadi.Rows.Count() = 0 Then
                If Baglanti.State = ConnectionState.Open Then
                    Baglanti.Close()
                End If
                Baglanti.Open()
                Dim Komut As New SqlCommand
                Komut.Connection = Baglanti
                Komut.CommandText = "SELECT MAKTIP,MAKADI FROM TSACMAKTIPTAN WITH(NOLOCK)"
                Dim Da As New SqlDataAdapter(Komut)
                Da.Fill(dtmakadi)

                If Baglanti.State = ConnectionState.Open Then
                    Baglanti.Close()
                End If
            End If

            Dim makadi_ As String = ""
            Dim tip_aktar As String = ""
            For i As Integer = 0 To dtmakadi.Rows.Count - 1
                tip_aktar = dtmakadi(i)("MAKADI").ToString.Trim
                If MakAdi = tip_aktar Then
                    makadi_ = dtmakadi(i)("MAKTIP").ToString.Trim
                    Exit For
                End If
            Next
            If makadi_ = "" Then
                makadi_ = MakAdi
            End If
            Return makadi_
        Catch ex As Exception
            ' Closes the shared connection before rethrowing, so a failed fill does not leave it
            ' open for the next call.
            If Baglanti.State = ConnectionState.Open Then
                Baglanti.Close()
            End If
            Throw ex
        End Try
    End Function
#End Region
    Public Class DosyaIslemleri


    End Class

End Module
