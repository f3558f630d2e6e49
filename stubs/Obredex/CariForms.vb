' Stand-in for the maker's library ObredexCariForms: the customer list (FrmListCarKart, over CARKART
' and SATKART), the customer card (FrmCariKart: CARKART, or SATKART for a candidate, and its e-mail in
' ADRESLER) and the customer's technical notes (FrmMusteriTeknikNot, CARDETAY). Written from the callers.
Imports ObredexCommon
Imports ObredexCommon.Obredex.Enums
Imports ObredexVeri

Namespace ObredexCariForms

    ''' <summary>A picked row of FrmListCarKart.</summary>
    Public Class CarKartSecim
        Public CarKod As String
        Public CarUnvan As String
        Public Tipi As String
    End Class

    ''' <summary>
    ''' Lists registered (CARKART, "Kayıtlı") and candidate (SATKART, "Kayıtsız") customers whose
    ''' code or title holds txtAra's text; a pick closes with OK and the row in Result(0).
    ''' </summary>
    Public Class FrmListCarKart
        Inherits Form
        Public WithEvents txtAra As New TextBox With {.Name = "txtAra"}
        Public WithEvents Liste As New DataGridView With {.Name = "Liste", .ReadOnly = True, .AllowUserToAddRows = False,
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
        Public WithEvents btnTamam As Button
        Public Result As New List(Of CarKartSecim)

        Public Sub New(secim As Object)
            Dim t = Duzen(Me, "Cari Kart Listesi", 560, 420)
            Satir(t, "Ara", txtAra)
            t.RowCount += 1
            t.RowStyles.Add(New RowStyle(SizeType.Percent, 100))
            t.Controls.Add(Liste, 0, t.RowCount - 1)
            t.SetColumnSpan(Liste, 2)
            Liste.Dock = DockStyle.Fill
            btnTamam = Buton(Me, "btnTamam", "Tamam")
            AddHandler Buton(Me, "btnIptal", "Vazgeç").Click, Sub() Me.DialogResult = DialogResult.Cancel
            AcceptButton = btnTamam
        End Sub

        Private Sub FrmListCarKart_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            Listele()
        End Sub

        Private Sub txtAra_TextChanged(sender As Object, e As EventArgs) Handles txtAra.TextChanged
            If IsHandleCreated Then Listele()
        End Sub

        ''' <summary>Fills the list with the customers matching txtAra.</summary>
        Public Sub Listele()
            Try
                Liste.DataSource = Vt.Tablo("SELECT * FROM (" &
                    "SELECT CARKOD,CARUNVAN,'Kayıtlı' AS Tipi FROM " & Islemler.SirketName & "..CARKART" &
                    " UNION ALL SELECT SATKOD,SATUNVAN,'Kayıtsız' FROM " & Islemler.SirketName & "..SATKART) a" &
                    " WHERE (ISNULL(CARKOD,'') + ISNULL(CARUNVAN,'')) LIKE '%' + @ara + '%' ORDER BY CARKOD,Tipi", "@ara", txtAra.Text.Trim)
            Catch ex As Exception
                Vt.Msg.Hata(ex)
            End Try
        End Sub

        ''' <summary>Takes the current row (or the given one) as the pick and closes with OK.</summary>
        Public Sub Sec(Optional satir As Integer = -1)
            If satir < 0 AndAlso Liste.CurrentRow IsNot Nothing Then satir = Liste.CurrentRow.Index
            Dim dt = TryCast(Liste.DataSource, DataTable)
            If dt Is Nothing OrElse satir < 0 OrElse satir >= dt.Rows.Count Then Exit Sub
            Result.Clear()
            Result.Add(New CarKartSecim With {.CarKod = dt.Rows(satir)("CARKOD").ToString.Trim,
                .CarUnvan = dt.Rows(satir)("CARUNVAN").ToString.Trim, .Tipi = dt.Rows(satir)("Tipi").ToString})
            DialogResult = DialogResult.OK
        End Sub

        Private Sub btnTamam_Click(sender As Object, e As EventArgs) Handles btnTamam.Click
            Sec()
        End Sub

        Private Sub Liste_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Liste.CellDoubleClick
            If e.RowIndex >= 0 Then Sec(e.RowIndex)
        End Sub
    End Class

    ''' <summary>
    ''' The customer card. The Cari, Satis and Ihracat modules keep candidates (SATKART), the others
    ''' registered customers (CARKART).
    ''' </summary>
    Public Class FrmCariKart
        Inherits Form
        Public Enum PotType
            None
            Normal
        End Enum

        Public ReadOnly Modul As Moduller
        Public ReadOnly Pot As PotType
        Public txtEposta As New TextBox With {.Name = "txtEposta"}
        Public WithEvents btnKaydet As Button
        Private ReadOnly Alanlar As TableLayoutPanel
        Private ReadOnly Kart As Kart

        Public Sub New(modul As Moduller, Optional pot As PotType = PotType.None)
            Me.Modul = modul
            Me.Pot = pot
            Alanlar = Duzen(Me, "Cari Kart", 480, 300)
            Kart = New Kart(Alanlar)
            btnKaydet = Buton(Me, "btnKaydet", "Kaydet")
            AddHandler Buton(Me, "btnKapat", "Kapat").Click, Sub() Close()
            Kur()
        End Sub

        ''' <summary>True when the card shows a candidate (SATKART).</summary>
        Public ReadOnly Property Aday As Boolean
            Get
                Return Kart.Tablo.EndsWith("SATKART")
            End Get
        End Property

        ''' <summary>The card's text box or check box for a column (CARKOD, SATUNVAN, ...).</summary>
        Public ReadOnly Property Alan(kolon As String) As Control
            Get
                Return Kart.Kutular(kolon)
            End Get
        End Property

        ' The module alone picks the table.
        Private Sub Kur()
            Dim aday = {Moduller.Cari, Moduller.Satis, Moduller.Ihracat}.Contains(Modul)
            Dim p = If(aday, "SAT", "CAR")
            Dim alan As New List(Of String) From {p & "KOD", "Kodu", p & "UNVAN", "Ünvanı", p & "YETKILI", "Yetkili", p & "UYARI", "Uyarı",
                p & "CALFLAG", "Çalışma Açık", p & "KARALISTEFLAG", "Kara Liste"}
            If aday Then alan.AddRange({"SATOZELKARTNO", "Cari Kart Kodu"})
            Kart.Kur(Islemler.SirketName & If(aday, "..SATKART", "..CARKART"), alan.ToArray)
            Satir(Alanlar, "E-Posta", txtEposta)
            txtEposta.Text = ""
            Text = If(aday, "Cari Kart (Kayıtsız)", "Cari Kart")
        End Sub

        ''' <summary>Opens an empty card for a new customer.</summary>
        Public Sub Yeni_carkart()
            Kur()
        End Sub

        ''' <summary>Shows the customer with this code from the module's table.</summary>
        Public Sub Eski_carkart(kod As String)
            Kur()
            If Not Kart.Oku(kod) Then
                Vt.Msg.Mesaj("Cari Kart Bulunamadı: " & kod, True)
                Exit Sub
            End If
            Dim dt = Vt.Tablo("SELECT ADREMAIL1 FROM " & Islemler.SirketName & "..ADRESLER WHERE ADRMODUL=@m AND ADRKONU=1 AND ADRTIP=1 AND ADRKOD1=@kod AND ADRITEMNO=1",
                              "@m", AdresModul, "@kod", kod)
            If dt.Rows.Count > 0 Then txtEposta.Text = dt.Rows(0)(0).ToString.Trim
        End Sub

        ''' <summary>The address module src reads a card's e-mail under: 2 registered, 43 candidate.</summary>
        Private ReadOnly Property AdresModul As String
            Get
                Return If(Aday, "43", "2")
            End Get
        End Property

        ''' <summary>Saves the card and its e-mail address; False when nothing was saved.</summary>
        Public Function Kaydet() As Boolean
            Try
                If Not Kart.Kaydet() Then Return False
                Dim kod = Kart.EskiKod
                Dim adr = Islemler.SirketName & "..ADRESLER"
                Vt.Calistir("DELETE FROM " & adr & " WHERE ADRMODUL=@m AND ADRKONU=1 AND ADRTIP=1 AND ADRKOD1=@kod AND ADRITEMNO=1", "@m", AdresModul, "@kod", kod)
                If txtEposta.Text.Trim <> "" Then
                    Vt.Yaz(adr, New Dictionary(Of String, Object) From {{"ADRMODUL", AdresModul}, {"ADRKONU", 1}, {"ADRTIP", 1},
                        {"ADRKOD1", kod}, {"ADRITEMNO", 1}, {"ADREMAIL1", txtEposta.Text.Trim}})
                End If
                Vt.Msg.Mesaj(Vt.Msg.Saved, False)
                Return True
            Catch ex As Exception
                Vt.Msg.Hata(ex)
                Return False
            End Try
        End Function

        Private Sub btnKaydet_Click(sender As Object, e As EventArgs) Handles btnKaydet.Click
            Kaydet()
        End Sub
    End Class

    ''' <summary>
    ''' A customer's technical note in CARDETAY: siraNo 0 adds a new note (next CARDETSIRANO for the
    ''' customer), another number opens that note for editing.
    ''' </summary>
    Public Class FrmMusteriTeknikNot
        Inherits Form
        Public txtbolum As New ComboBox With {.Name = "txtbolum", .DropDownStyle = ComboBoxStyle.DropDownList}
        Public txtnot As New TextBox With {.Name = "txtnot", .Multiline = True, .ScrollBars = ScrollBars.Vertical}
        Public WithEvents btnKaydet As Button
        Public ReadOnly CarKod As String
        Public SiraNo As Integer
        Public ReadOnly Modul As Moduller

        Public Sub New(carKod As String, siraNo As Integer, modul As Moduller)
            Me.CarKod = carKod
            Me.SiraNo = siraNo
            Me.Modul = modul
            Dim t = Duzen(Me, "Müşteri Teknik Notu - " & carKod, 460, 300)
            txtbolum.Items.AddRange({"Genel", "Proje", "Satış", "Üretim", "Sevkiyat", "Muhasebe"})
            Satir(t, "Bölüm", txtbolum)
            Satir(t, "Not", txtnot, 200)
            btnKaydet = Buton(Me, "btnKaydet", "Kaydet")
            AddHandler Buton(Me, "btnKapat", "Kapat").Click, Sub() Close()
            If siraNo <> 0 Then
                Dim dt = Vt.Tablo("SELECT * FROM " & Islemler.SirketName & "..CARDETAY WHERE CARDETKOD=@kod AND CARDETSIRANO=@sira", "@kod", carKod, "@sira", siraNo)
                If dt.Rows.Count > 0 Then
                    Dim bolum = dt.Rows(0)("CARDETBOLUM").ToString.Trim
                    If bolum <> "" AndAlso Not txtbolum.Items.Contains(bolum) Then txtbolum.Items.Add(bolum)
                    txtbolum.SelectedItem = If(bolum = "", Nothing, bolum)
                    txtnot.Text = dt.Rows(0)("CARDETNOT").ToString
                End If
            Else
                txtbolum.SelectedItem = "Genel"
            End If
        End Sub

        ''' <summary>Adds or updates the note; False when nothing was saved.</summary>
        Public Function Kaydet() As Boolean
            Try
                If txtnot.Text.Trim = "" Then
                    Vt.Msg.Mesaj("Not Boş Olamaz ...", True)
                    Return False
                End If
                Dim tablo = Islemler.SirketName & "..CARDETAY"
                Dim d As New Dictionary(Of String, Object) From {{"CARDETBOLUM", If(txtbolum.SelectedItem, "").ToString}, {"CARDETNOT", txtnot.Text}}
                If SiraNo = 0 Then
                    Dim m = Vt.Tablo("SELECT MAX(CARDETSIRANO) FROM " & tablo & " WHERE CARDETKOD=@kod", "@kod", CarKod)
                    SiraNo = If(m.Rows.Count = 0 OrElse IsDBNull(m.Rows(0)(0)), 0, CInt(m.Rows(0)(0))) + 1
                    d("CARDETKOD") = CarKod
                    d("CARDETSIRANO") = SiraNo
                    d("CARDETEKLEYEN") = Islemler.KulKod
                    d("CARDETEKLEMETAR") = Now
                    Vt.Yaz(tablo, d)
                Else
                    Vt.Yaz(tablo, d, New Dictionary(Of String, Object) From {{"CARDETKOD", CarKod}, {"CARDETSIRANO", SiraNo}})
                End If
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
