Imports DevExpress.XtraEditors

' The start: reads the settings, signs the configured user in and opens the main window, whose
' menu opens each screen that no other screen opens.
Module Program
    Sub Main()
        Application.EnableVisualStyles()
        Dim ayar = My.Settings
        ' The screens add "\" & ... to the folders, which Mono maps only in a full path.
        ObredexCommon.Islemler.Giris(ayar.ConnectionString, ayar.SirketName, ayar.TaldelorName, ayar.LantekName, ayar.KulKod, IO.Path.GetFullPath(ayar.LayoutPath), IO.Path.GetFullPath(ayar.CustomerFilePath), ayar.MailHost, ayar.MailPort)
        Islemler.MdiForm = New FrmAna
        Application.Run(Islemler.MdiForm)
    End Sub
End Module

Public Class FrmAna
    Inherits XtraForm
    Public ReadOnly Menuler As New MenuStrip

    Public Sub New()
        Text = "DrameVia"
        IsMdiContainer = True
        Size = New Size(1280, 860)
        WindowState = FormWindowState.Maximized
        Ekle("Teklif Listesi", Function() New FrmListTeklifDuz(False))
        Ekle("Takım Teklifi", AddressOf YeniTakimTeklifi)
        Ekle("Kg Fiyatlı Teklif", Function() New frm_teklif_agirlik)
        Ekle("Maliyet Teklifi", Function() New frm_teklif_maliyet)
        Ekle("Müşteri Talebi", AddressOf YeniTalep)
        Ekle("Lantek Nestingler", Function() New FrmLantekMenu)
        Ekle("Lantek Makine Tipleri", Function() New FrmLantekMakine)
        Ekle("Planlama Teklifi", Function() New frm_planlama_teklif)
        Ekle("Nesting Emri", AddressOf NestingEmri)
        MainMenuStrip = Menuler
        Controls.Add(Menuler)
    End Sub

    Private Sub Ekle(baslik As String, ekran As Func(Of Form))
        Menuler.Items.Add(baslik, Nothing, Sub()
                                            Dim frm = ekran()
                                            ' A screen that closed itself while it was built is not shown.
                                            If frm Is Nothing OrElse frm.IsDisposed Then Exit Sub
                                            frm.MdiParent = Me
                                            frm.Show()
                                        End Sub)
    End Sub

    Private Function YeniTalep() As Form
        Dim frm As New FrmMusteriTalep
        frm.yeni_talep()
        Return frm
    End Function

    Private Function YeniTakimTeklifi() As Form
        Dim frm As New frm_teklif_takim
        frm.yeni_takim_teklifi()
        Return frm
    End Function

    ' The nesting order's constructor needs the reference number of a customer order that exists.
    Private Function NestingEmri() As Form
        Dim refNo As Integer
        If Not Integer.TryParse(InputBox("Sipariş Referans No", Text), refNo) Then Return Nothing
        Using cnn As New SqlClient.SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
            Dim cmd As New SqlClient.SqlCommand("select count(*) from SIPFIS WITH(NOLOCK) WHERE SIPFISREFNO=@SipFisRefNo", cnn)
            cmd.Parameters.AddWithValue("@SipFisRefNo", refNo)
            cnn.Open()
            If CInt(cmd.ExecuteScalar) = 0 Then
                Islemler.Msg.Mesaj("Sipariş Bulunamadı ...", True)
                Return Nothing
            End If
        End Using
        Return New FrmPlanlamaNestingEmri(refNo)
    End Function
End Class
