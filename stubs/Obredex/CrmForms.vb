' Stand-in for the maker's library ObredexCrmForms: FrmAktivite, a quotation's activity in TEKAKT
' (status, loss reason from TEKIPTLND, note, who added it and when) and its related users in TEKAKTILG.
' Written from the callers (FrmListTeklifDuz reads these rows back).
Imports ObredexCommon
Imports ObredexVeri

Namespace ObredexCrmForms

    Public Class FrmAktivite
        Inherits Form
        Public txtdurum As New ComboBox With {.Name = "txtdurum", .DropDownStyle = ComboBoxStyle.DropDownList}
        Public txtneden As New ComboBox With {.Name = "txtneden", .DropDownStyle = ComboBoxStyle.DropDownList}
        Public txtnot As New TextBox With {.Name = "txtnot", .Multiline = True, .ScrollBars = ScrollBars.Vertical}
        Public lstilgili As New CheckedListBox With {.Name = "lstilgili", .CheckOnClick = True}
        Public WithEvents btnKaydet As Button
        Public RefNo As String
        Public SiraNo As Integer = 0
        Public ReadOnly Modul As Integer
        Private ReadOnly Kullanicilar As New List(Of String)

        Public Sub New(refNo As Object, metin As String, modul As Integer, Optional goster As Boolean = True)
            Me.RefNo = If(refNo, "").ToString.Trim
            Me.Modul = modul
            Dim t = Duzen(Me, "Aktivite - " & Me.RefNo, 480, 420)
            txtdurum.Items.AddRange({"Oluşturuldu", "Teklif Verildi", "Görüşüldü", "Kazanıldı", "Kaybedildi"})
            Satir(t, "Durumu", txtdurum)
            Satir(t, "Kaybetme Nedeni", txtneden)
            Satir(t, "Not", txtnot, 140)
            Satir(t, "İlgili Kullanıcılar", lstilgili, 120)
            btnKaydet = Buton(Me, "btnKaydet", "Kaydet")
            AddHandler Buton(Me, "btnKapat", "Kapat").Click, Sub() Close()
            txtneden.DisplayMember = "TEKIPTLNDBASLIK"
            txtneden.ValueMember = "TEKIPTLNDID"
            Try
                txtneden.DataSource = Vt.Tablo("SELECT TEKIPTLNDID,TEKIPTLNDBASLIK FROM " & Islemler.SirketName & "..TEKIPTLND ORDER BY TEKIPTLNDBASLIK")
            Catch ex As Exception
            End Try
            For Each r As DataRow In Islemler.DtKullanicilar.Rows
                Kullanicilar.Add(r("KULKOD").ToString.Trim)
                lstilgili.Items.Add(r("KULADI").ToString.Trim)
            Next
            AddHandler txtdurum.SelectedIndexChanged, Sub() txtneden.Enabled = (txtdurum.Text = "Kaybedildi")
            txtnot.Text = If(metin, "")
        End Sub

        ''' <summary>Opens an empty activity; it gets the next TEKAKTSIRANO of the quotation when saved.</summary>
        Public Sub Yeni_teklifduz_activite()
            SiraNo = 0
            txtdurum.SelectedItem = "Teklif Verildi"
            txtneden.SelectedIndex = -1
            For i = 0 To lstilgili.Items.Count - 1
                lstilgili.SetItemChecked(i, False)
            Next
        End Sub

        ''' <summary>Shows the activity refNo / siraNo for editing.</summary>
        Public Sub Eski_teklifduz_activite(refNo As String, siraNo As Object, metin As String)
            Me.RefNo = refNo.Trim
            Me.SiraNo = CInt(siraNo)
            Dim tal = Islemler.Taldelor.TaldelorName
            Dim dt = Vt.Tablo("SELECT * FROM " & tal & "..TEKAKT WHERE TEKAKTREFNO=@ref AND TEKAKTSIRANO=@sira AND TEKAKTMODUL=@modul",
                              "@ref", Me.RefNo, "@sira", Me.SiraNo, "@modul", Modul)
            If dt.Rows.Count = 0 Then
                Vt.Msg.Mesaj("Aktivite Bulunamadı ...", True)
                Exit Sub
            End If
            Dim r = dt.Rows(0)
            Dim durum = r("TEKAKTDURUMU").ToString.Trim
            If durum <> "" AndAlso Not txtdurum.Items.Contains(durum) Then txtdurum.Items.Add(durum)
            txtdurum.SelectedItem = If(durum = "", Nothing, durum)
            txtneden.SelectedIndex = -1
            If Not IsDBNull(r("TEKAKTNEDEN")) AndAlso CInt(r("TEKAKTNEDEN")) > 0 Then txtneden.SelectedValue = r("TEKAKTNEDEN")
            txtnot.Text = If(metin <> "", metin, r("TEKAKTNOT").ToString)
            Dim ilg = Vt.Tablo("SELECT TEKAKTILGSATKOD FROM " & tal & "..TEKAKTILG WHERE TEKAKTILGREFNO=@ref AND TEKAKTILGSIRANO=@sira AND TEKAKTILGMODUL=@modul",
                               "@ref", Me.RefNo, "@sira", Me.SiraNo, "@modul", Modul)
            For i = 0 To Kullanicilar.Count - 1
                lstilgili.SetItemChecked(i, ilg.Select().Any(Function(x) x(0).ToString.Trim = Kullanicilar(i)))
            Next
        End Sub

        ''' <summary>Adds or updates the activity and its related users; False when nothing was saved.</summary>
        Public Function Kaydet() As Boolean
            Try
                If txtdurum.SelectedIndex < 0 Then
                    Vt.Msg.Mesaj("Lütfen Durum Seçiniz ...", True)
                    Return False
                End If
                Dim tal = Islemler.Taldelor.TaldelorName
                Dim neden As Object = 0
                If txtdurum.Text = "Kaybedildi" AndAlso txtneden.SelectedValue IsNot Nothing Then neden = txtneden.SelectedValue
                Dim d As New Dictionary(Of String, Object) From {{"TEKAKTDURUMU", txtdurum.Text}, {"TEKAKTNEDEN", neden}, {"TEKAKTNOT", txtnot.Text}}
                If SiraNo = 0 Then
                    Dim m = Vt.Tablo("SELECT MAX(TEKAKTSIRANO) FROM " & tal & "..TEKAKT WHERE TEKAKTREFNO=@ref AND TEKAKTMODUL=@modul", "@ref", RefNo, "@modul", Modul)
                    SiraNo = If(m.Rows.Count = 0 OrElse IsDBNull(m.Rows(0)(0)), 0, CInt(m.Rows(0)(0))) + 1
                    d("TEKAKTREFNO") = RefNo
                    d("TEKAKTSIRANO") = SiraNo
                    d("TEKAKTMODUL") = Modul
                    d("TEKAKTEKLEYEN") = Islemler.KulKod
                    d("TEKAKTEKLEMETAR") = Now
                    Vt.Yaz(tal & "..TEKAKT", d)
                Else
                    d("TEKAKTGUNCELLEYEN") = Islemler.KulKod
                    d("TEKAKTGUNCELLEMETAR") = Now
                    Vt.Yaz(tal & "..TEKAKT", d, New Dictionary(Of String, Object) From {{"TEKAKTREFNO", RefNo}, {"TEKAKTSIRANO", SiraNo}, {"TEKAKTMODUL", Modul}})
                End If
                Vt.Calistir("DELETE FROM " & tal & "..TEKAKTILG WHERE TEKAKTILGREFNO=@ref AND TEKAKTILGSIRANO=@sira AND TEKAKTILGMODUL=@modul",
                            "@ref", RefNo, "@sira", SiraNo, "@modul", Modul)
                For Each i As Integer In lstilgili.CheckedIndices
                    Vt.Yaz(tal & "..TEKAKTILG", New Dictionary(Of String, Object) From {{"TEKAKTILGREFNO", RefNo}, {"TEKAKTILGSIRANO", SiraNo},
                        {"TEKAKTILGMODUL", Modul}, {"TEKAKTILGSATKOD", Kullanicilar(i)}})
                Next
                Vt.Msg.Mesaj(Vt.Msg.Saved, False)
                Return True
            Catch ex As Exception
                Vt.Msg.Hata(ex)
                Return False
            End Try
        End Function

        Private Sub btnKaydet_Click(sender As Object, e As EventArgs) Handles btnKaydet.Click
            If Kaydet() Then
                DialogResult = DialogResult.OK
                Close()
            End If
        End Sub
    End Class

End Namespace
