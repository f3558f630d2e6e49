Imports ObredexCommon.Obredex.Enums

' Customer requests: FrmMusteriTalep, FrmListMusteriTalep and the request mail.
Public Class TalepTests

    ' Opens "Müşteri Talebi" from the main window's menu and presses Yeni, as a user does.
    Private Function Ac() As FrmMusteriTalep
        ' Prepares the test environment and supplies an OK answer before the menu click, in case
        ' opening the window raises a question.
        TestOrtam.Hazirla()
        TestOrtam.Cevapla(DialogResult.OK)
        Dim ana = CType(Islemler.MdiForm, FrmAna)
        ' The menu item is found by its visible caption, so renaming the "Müşteri Talebi" entry
        ' breaks every test here. First throws if no item carries that text.
        ana.Menuler.Items.Cast(Of ToolStripItem).First(Function(m) m.Text = "Müşteri Talebi").PerformClick()
        ' The newest MDI child is taken as the opened request form. The cast fails if the click
        ' left some other form last in MdiChildren.
        Dim frm = CType(ana.MdiChildren.Last, FrmMusteriTalep)
        frm.BarButtonItem2.PerformClick()
        Return frm
    End Function

    ' A registered customer (CARKART) with its e-mail in ADRESLER; the code is unique per call.
    Private Function Cari(Optional calflag As Integer = 1, Optional uyari As String = "", Optional onek As String = "TAL") As String
        ' The code is onek plus the first ten hex digits of a new GUID in upper case. For example,
        ' "TAL" and "0A1B2C3D4E" give the 13-character code "TAL0A1B2C3D4E". A shared prefix lets
        ' one test create several codes that a single search text matches.
        Dim kod = onek & Guid.NewGuid.ToString("N").Substring(0, 10).ToUpperInvariant
        ' CARCALFLAG takes calflag, which is 1 by default and 0 for a customer marked as closed.
        ' CARUYARI takes uyari, the warning text the form shows when this customer is picked.
        TestOrtam.Calistir("INSERT INTO CARKART(CARKOD,CARUNVAN,CARYETKILI,CARCALFLAG,CARUYARI) VALUES(@p0,@p1,@p2,@p3,@p4)", kod, "Ünvan " & kod, "Ayşe Yılmaz", calflag, uyari)
        ' This file pairs ADRMODUL '2' with CARKART codes and '43' with SATKART codes. The mail
        ' address is the lower-cased code at ornek.com, and later assertions rebuild it the same
        ' way.
        TestOrtam.Calistir("INSERT INTO ADRESLER(ADRMODUL,ADRKONU,ADRTIP,ADRKOD1,ADRITEMNO,ADREMAIL1) VALUES('2',1,1,@p0,1,@p1)", kod, kod.ToLowerInvariant & "@ornek.com")
        Return kod
    End Function

    ''' <summary>
    ''' Types the code into the customer box and passes an Enter KeyEventArgs to the form's
    ''' txtcarkod_KeyDown handler. That handler is where the form looks the code up, then fills the
    ''' customer fields, opens the card list or shows a warning.
    ''' </summary>
    Private Sub Enter(frm As FrmMusteriTalep, kod As String)
        frm.txtcarkod.Text = kod
        Cagir(frm, "txtcarkod_KeyDown", frm.txtcarkod, New KeyEventArgs(Keys.Enter))
    End Sub

    ' A new request for a fresh customer, saved with Kaydet; gives back the customer code.
    Private Function Kaydedilmis(frm As FrmMusteriTalep, Optional tipi As Integer = 0) As String
        ' A fresh customer per call means the saved request can be found by MUSTALCARKOD alone,
        ' without rows from other tests getting in the way.
        Dim kod = Cari()
        Enter(frm, kod)
        frm.txttipi.SelectedIndex = tipi
        frm.txtnot.Text = "Not " & kod
        ' OK is supplied before Kaydet so any question during the save is answered. The note "Not
        ' " plus the code lets tests find the matching activity row.
        TestOrtam.Cevapla(DialogResult.OK)
        frm.BarButtonItem1.PerformClick()
        Return kod
    End Function

    ''' <summary>
    ''' Focuses the grid row whose MUSTALNO equals talepNo, then runs the grid's double-click
    ''' handler, which hands the picked request back to the form that opened the list.
    ''' </summary>
    Private Shared Sub ListedenSec(l As FrmListMusteriTalep, talepNo As String)
        For i = 0 To l.GridView1.DataRowCount - 1
            ' The loop has no early exit, so with several matching rows the last one is focused.
            ' With no match, focus stays wherever the grid put it.
            If l.GridView1.GetRowCellValue(i, "MUSTALNO").ToString = talepNo Then l.GridView1.FocusedRowHandle = i
        Next
        Cagir(l, "GridControl1_DoubleClick", l.GridControl1, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Full round trip: save a request, clear the form, reopen the request from the list and
    ''' compare every field, then check both answers to the delete question.
    ''' </summary>
    <Fact>
    Public Sub Yeni_Kaydet_SonraTalepListesindenTumAlanlarlaGeriAcilir()
        Dim frm = Ac()
        Dim kod = Cari()
        Enter(frm, kod)
        frm.txttipi.SelectedIndex = 0
        frm.txttaleptipi.SelectedIndex = 0
        frm.txtnot.Text = "Not " & kod
        frm.chkshop.Checked = True
        frm.txtsaat.Text = "10:20:30"
        TestOrtam.Cevapla(DialogResult.OK)
        frm.BarButtonItem1.PerformClick()
        ' Contains rather than Equal, since only the presence of the save message is checked here.
        Assert.Contains("Kayıt Edildi ...", TestOrtam.Mesajlar)

        ' One row is expected because the customer code was created for this test alone.
        Dim dt = TestOrtam.Tablo("SELECT * FROM LANTEK..TSACMUSTALEP WHERE MUSTALCARKOD=@p0", kod)
        Assert.Equal(1, dt.Rows.Count)
        Dim talepNo = dt.Rows(0)("MUSTALNO").ToString
        ' The first four characters of MUSTALNO must equal the current year.
        Assert.Equal(Date.Now.Year.ToString, talepNo.Substring(0, 4))
        Assert.Equal("ADMIN", dt.Rows(0)("MUSTALEKLEYEN"))
        ' The caption shows MUSTALREFNO, the record number, which is a different column from the
        ' MUSTALNO request number.
        Assert.Equal("Kayıt No :" & dt.Rows(0)("MUSTALREFNO").ToString, frm.txtkayitno.Caption)
        ' The note is kept as an activity row in TALDELOR..TEKAKT with TEKAKTMODUL 102, keyed by
        ' the form's txtaktkod and txtaktsirano. CInt throws if either box is empty after saving.
        Dim akt = TestOrtam.Tablo("SELECT TEKAKTNOT FROM TALDELOR..TEKAKT WHERE TEKAKTREFNO=@p0 AND TEKAKTSIRANO=@p1 AND TEKAKTMODUL=102", CInt(frm.txtaktkod.Text), CInt(frm.txtaktsirano.Text))
        Assert.Equal("Not " & kod, akt.Rows(0)("TEKAKTNOT"))

        ' The date is read before Yeni resets the form, so the reloaded value can be compared with
        ' it.
        Dim tarih = frm.txttarih.Text
        frm.BarButtonItem2.PerformClick()
        ' A second request for another customer is saved here so the delete below can be shown to
        ' remove only the first one.
        Dim diger = Kaydedilmis(frm)
        frm.BarButtonItem2.PerformClick()
        ' The customer box is empty after Yeni, so the values asserted below must come from the
        ' reload and not from leftover text.
        Assert.Equal("", frm.txtcarkod.Text)
        Assert.NotNull(Diyalog(Of FrmListMusteriTalep)(Sub() frm.BarButtonItem5.PerformClick(),
                                                       Sub(l) ListedenSec(l, talepNo)))
        Assert.Equal(talepNo, frm.txttalepno.Text)
        Assert.Equal(tarih, frm.txttarih.Text)
        Assert.Equal("10:20:30", frm.txtsaat.Text)
        Assert.Equal(kod, frm.txtcarkod.Text)
        Assert.Equal("Ünvan " & kod, frm.txtcarunvan.Text)
        Assert.Equal("Ayşe Yılmaz", frm.txtcaryetkili.Text)
        ' "Kayıtlı" is shown for a CARKART customer; SATKART codes show "Kayıtsız" in the tests
        ' below.
        Assert.Equal("Kayıtlı", frm.txtkarttipi.Text)
        Assert.Equal(kod.ToLowerInvariant & "@ornek.com", frm.txteposta.Text)
        ' Index 0 of txttipi shows as "Düz", and index 0 of txttaleptipi shows as "Telefon
        ' Görüşmesi".
        Assert.Equal("Düz", frm.txttipi.Text)
        Assert.Equal("Telefon Görüşmesi", frm.txttaleptipi.Text)
        Assert.Equal("Not " & kod, frm.txtnot.Text)
        Assert.True(frm.chkshop.Checked)
        Assert.False(frm.chkkumlama.Checked)
        Assert.Equal("ADMIN", frm.txtekleyen.EditValue)

        ' İptal: Cancel keeps the request; OK deletes it and its note, and only those, and leaves a new request.
        Dim refNo = dt.Rows(0)("MUSTALREFNO")
        ' These keys are read before deleting, because the form clears its boxes once the request
        ' is gone.
        Dim aktKod = CInt(frm.txtaktkod.Text), aktSiraNo = CInt(frm.txtaktsirano.Text)
        TestOrtam.Cevapla(DialogResult.Cancel)
        frm.BarButtonItem3.PerformClick()
        ' The exact match means the messages are only the question, with no deletion notice, so a
        ' Cancel answer leaves the row in place.
        Assert.Equal({"Kaydı Silmek İstediğinizden Emin misiniz ..."}, TestOrtam.Mesajlar)
        Assert.Equal(1, CInt(TestOrtam.Calistir("SELECT COUNT(*) FROM LANTEK..TSACMUSTALEP WHERE MUSTALREFNO=@p0", refNo)))
        Assert.Equal(talepNo, frm.txttalepno.Text)
        TestOrtam.Cevapla(DialogResult.OK)
        frm.BarButtonItem3.PerformClick()
        Assert.Equal({"Kaydı Silmek İstediğinizden Emin misiniz ...", "Kayıt Silindi ..."}, TestOrtam.Mesajlar)
        Assert.Equal(0, CInt(TestOrtam.Calistir("SELECT COUNT(*) FROM LANTEK..TSACMUSTALEP WHERE MUSTALREFNO=@p0", refNo)))
        Assert.Equal(0, CInt(TestOrtam.Calistir("SELECT COUNT(*) FROM TALDELOR..TEKAKT WHERE TEKAKTREFNO=@p0 AND TEKAKTSIRANO=@p1 AND TEKAKTMODUL=102", aktKod, aktSiraNo)))
        ' This check shows the delete was scoped to one request: the other customer's row and its
        ' note both survive. Here MUSTALREFNO itself is used as TEKAKTREFNO.
        Dim kalan = TestOrtam.Tablo("SELECT MUSTALREFNO FROM LANTEK..TSACMUSTALEP WHERE MUSTALCARKOD=@p0", diger)
        Assert.Equal(1, kalan.Rows.Count)
        Assert.Equal("Not " & diger, TestOrtam.Calistir("SELECT TEKAKTNOT FROM TALDELOR..TEKAKT WHERE TEKAKTREFNO=@p0 AND TEKAKTMODUL=102", kalan.Rows(0)(0)))
        ' After deletion the form holds an empty new request.
        Assert.Equal("", frm.txtrefno.Text)
        Assert.Equal("", frm.txtcarkod.Text)
        ' A request never saved has nothing to delete: no question.
        TestOrtam.Cevapla(DialogResult.OK)
        ' The form now shows an unsaved request, so the delete click raises no question and
        ' Mesajlar stays empty.
        frm.BarButtonItem3.PerformClick()
        Assert.Empty(TestOrtam.Mesajlar)
        frm.Close()
    End Sub

    ''' <summary>
    ''' Saving an already saved request updates that same row instead of inserting another. It fills
    ''' MUSTALGUNCELLEYEN and rewrites the one activity note.
    ''' </summary>
    <Fact>
    Public Sub Kaydet_KayitliTalebiGuncellerVeAktiviteNotunuDegistirir()
        Dim frm = Ac()
        Dim kod = Kaydedilmis(frm)
        frm.txtnot.Text = "Yeni not"
        frm.chkkumlama.Checked = True
        frm.BarButtonItem1.PerformClick()
        Dim dt = TestOrtam.Tablo("SELECT * FROM LANTEK..TSACMUSTALEP WHERE MUSTALCARKOD=@p0", kod)
        ' A count of one proves the second Kaydet did not add a row.
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal("Yeni not", dt.Rows(0)("MUSTALNOT"))
        Assert.True(CBool(dt.Rows(0)("MUSTALKUMLAMA")))
        Assert.Equal("ADMIN", dt.Rows(0)("MUSTALGUNCELLEYEN"))
        Dim akt = TestOrtam.Tablo("SELECT TEKAKTNOT FROM TALDELOR..TEKAKT WHERE TEKAKTREFNO=@p0 AND TEKAKTMODUL=102", dt.Rows(0)("MUSTALREFNO"))
        ' Still a single TEKAKT row for this request, so the note was overwritten, not added.
        Assert.Equal(1, akt.Rows.Count)
        Assert.Equal("Yeni not", akt.Rows(0)("TEKAKTNOT"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Kaydet_MusteriYokkenReddedilir()
        Dim frm = Ac()
        ' Counting the whole table before and after the click shows that the refused save inserted
        ' nothing.
        Dim adet = CInt(TestOrtam.Calistir("SELECT COUNT(*) FROM LANTEK..TSACMUSTALEP"))
        TestOrtam.Cevapla(DialogResult.OK)
        frm.BarButtonItem1.PerformClick()
        Assert.Equal({"Müşteri Seçilmemiş ..."}, TestOrtam.Mesajlar)
        Assert.Equal(adet, CInt(TestOrtam.Calistir("SELECT COUNT(*) FROM LANTEK..TSACMUSTALEP")))
        frm.Close()
    End Sub

    <Fact>
    Public Sub EskiTalep_BilinmeyenNumaraBosYeniTalepVerir()
        Dim frm = Ac()
        Enter(frm, Cari())
        ' A number that no request has (YOK plus 32 hex digits) gives an empty new request. The
        ' customer entered just before is cleared as well.
        frm.Eski_mustalep("YOK" & Guid.NewGuid.ToString("N"))
        Assert.Equal("", frm.txtcarkod.Text)
        Assert.Equal("", frm.txtrefno.Text)
        ' An unsaved request shows record number 0 in the caption.
        Assert.Equal("Kayıt No :0", frm.txtkayitno.Caption)
        frm.Close()
    End Sub

    <Fact>
    Public Sub Cari_EnterTekEslesmeAlanlariDoldurur_KayitsizKartDa()
        Dim frm = Ac()
        Dim kod = Cari()
        Enter(frm, kod)
        Assert.Equal("Ünvan " & kod, frm.txtcarunvan.Text)
        Assert.Equal("Ayşe Yılmaz", frm.txtcaryetkili.Text)
        Assert.Equal("Kayıtlı", frm.txtkarttipi.Text)
        Assert.Equal(kod.ToLowerInvariant & "@ornek.com", frm.txteposta.Text)

        ' A SATKART candidate with an empty SATOZELKARTNO is looked up like a customer. Its mail
        ' comes from an ADRESLER row with ADRMODUL '43'.
        Dim sat = "TSA" & Guid.NewGuid.ToString("N").Substring(0, 10).ToUpperInvariant
        TestOrtam.Calistir("INSERT INTO SATKART(SATKOD,SATUNVAN,SATYETKILI,SATCALFLAG,SATOZELKARTNO) VALUES(@p0,@p1,'Can Er',1,'')", sat, "Aday " & sat)
        TestOrtam.Calistir("INSERT INTO ADRESLER(ADRMODUL,ADRKONU,ADRTIP,ADRKOD1,ADRITEMNO,ADREMAIL1) VALUES('43',1,1,@p0,1,'aday@ornek.com')", sat)
        Enter(frm, sat)
        Assert.Equal("Aday " & sat, frm.txtcarunvan.Text)
        Assert.Equal("Can Er", frm.txtcaryetkili.Text)
        Assert.Equal("Kayıtsız", frm.txtkarttipi.Text)
        Assert.Equal("aday@ornek.com", frm.txteposta.Text)

        ' A CARKART code with no ADRESLER row must leave the e-mail box empty rather than keep the
        ' previous card's address.
        Dim adressiz = "TAL" & Anahtar()
        TestOrtam.Calistir("INSERT INTO CARKART(CARKOD,CARUNVAN,CARCALFLAG) VALUES(@p0,'Adressiz',1)", adressiz)
        Enter(frm, adressiz)
        Assert.Equal("", frm.txteposta.Text)

        ' a special card with a lower code is left out of the count, and so of the lookup
        Dim k = Anahtar()
        ' Typing k alone matches both "TZ" & k and "TA" & k. The SATKART code would sort first,
        ' but it carries SATOZELKARTNO 'OZ'. Only the CARKART code is loaded, and it arrives
        ' without a list opening.
        TestOrtam.Calistir("INSERT INTO CARKART(CARKOD,CARUNVAN,CARCALFLAG) VALUES(@p0,'Zeta',1)", "TZ" & k)
        TestOrtam.Calistir("INSERT INTO SATKART(SATKOD,SATUNVAN,SATCALFLAG,SATOZELKARTNO) VALUES(@p0,'Özel',1,'OZ')", "TA" & k)
        Enter(frm, k)
        Assert.Equal("TZ" & k, frm.txtcarkod.Text)
        frm.Close()
    End Sub

    ''' <summary>
    ''' Several matches open FrmListCarKart searched by the typed text, and the row picked there
    ''' fills the request form.
    ''' </summary>
    <Fact>
    Public Sub Cari_EnterBirdenCokEslesmedeListeAcilirSecilenGelir()
        Dim frm = Ac()
        ' Both Cari codes and the SATKART code below start with this nine-character prefix, so
        ' entering the prefix matches all three.
        Dim onek = "TLC" & Guid.NewGuid.ToString("N").Substring(0, 6).ToUpperInvariant
        Dim kod1 = Cari(onek:=onek), kod2 = Cari(onek:=onek)
        ' A candidate whose code sorts first.
        TestOrtam.Calistir("INSERT INTO SATKART(SATKOD,SATUNVAN,SATCALFLAG,SATOZELKARTNO) VALUES(@p0,'Aday',1,'')", onek & "0")
        ' ara captures the list's search text inside the handler, so it can be checked after the
        ' dialog closes.
        Dim ara As String = Nothing
        Assert.NotNull(Diyalog(Of ObredexCariForms.FrmListCarKart)(Sub() Enter(frm, onek),
                                                                   Sub(l)
                                                                       ara = l.txtAra.Text
                                                                       ' Sec(0) picks the first row. onek & "0" is ten
                                                                       ' characters, and every Cari code is onek plus ten
                                                                       ' hex digits. So it is either a strict prefix or
                                                                       ' smaller at the tenth character, since "0" is the
                                                                       ' lowest hex digit. Either way it sorts ahead of
                                                                       ' both.
                                                                       l.Sec(0)
                                                                   End Sub))
        Assert.Equal(onek, ara)
        Assert.Equal(onek & "0", frm.txtcarkod.Text)
        Assert.Equal("Aday", frm.txtcarunvan.Text)
        Assert.Equal("Kayıtsız", frm.txtkarttipi.Text)

        ' A code matching nothing still opens the list, with the typed text as the search, instead
        ' of leaving the form silently unchanged.
        Dim yok = "YOK" & Guid.NewGuid.ToString("N")
        Assert.NotNull(Diyalog(Of ObredexCariForms.FrmListCarKart)(Sub() Enter(frm, yok),
                                                                   Sub(l) ara = l.txtAra.Text))
        Assert.Equal(yok, ara)
        frm.Close()
    End Sub

    <Fact>
    Public Sub Cari_ButonlarListeyiAcar()
        Dim frm = Ac()
        Dim aday = "ARA" & Anahtar()
        TestOrtam.Calistir("INSERT INTO SATKART(SATKOD,SATUNVAN,SATCALFLAG,SATOZELKARTNO) VALUES(@p0,'Aday',1,'')", aday)
        frm.txtcarkod.Text = aday
        ' The button on each of the three boxes opens the same list searched by the code in
        ' txtcarkod. After each pick the box holds aday again, so every pass searches the same
        ' text.
        For Each kutu In {frm.txtcarkod, frm.txtcarunvan, frm.txtcaryetkili}
            Dim ara As String = Nothing
            Assert.NotNull(Diyalog(Of ObredexCariForms.FrmListCarKart)(Sub() kutu.PerformClick(kutu.Properties.Buttons(0)),
                                                                       Sub(l)
                                                                           ara = l.txtAra.Text
                                                                           l.Sec(0)
                                                                       End Sub))
            Assert.Equal(aday, ara)
            Assert.Equal(aday, frm.txtcarkod.Text)
            Assert.Equal("Kayıtsız", frm.txtkarttipi.Text)
        Next
        frm.Close()
    End Sub

    <Fact>
    Public Sub Cari_CalismasiKapaliReddedilir_UyariGosterilipYuklenir()
        Dim frm = Ac()
        Dim kapali = Cari(calflag:=0)
        ' A valid customer is loaded first, so the assertion below shows that the closed one
        ' clears fields that were already filled.
        Enter(frm, Cari())
        TestOrtam.Cevapla(DialogResult.OK)
        Enter(frm, kapali)
        Assert.Equal({"Seçmiş Olduğunuz Müşteri Çalışma Durumu Kapalı Olarak İşaretlenmiş ..."}, TestOrtam.Mesajlar)
        ' All four boxes are empty, including those the earlier customer had filled.
        Assert.Equal({"", "", "", ""}, {frm.txtcarkod.Text, frm.txtcarunvan.Text, frm.txtcaryetkili.Text, frm.txteposta.Text})

        Dim uyarili = Cari(uyari:="Vadesi geçmiş borç var")
        TestOrtam.Cevapla(DialogResult.OK)
        Enter(frm, uyarili)
        ' The CARUYARI text is shown as the only message, and the customer still loads.
        Assert.Equal({"Vadesi geçmiş borç var"}, TestOrtam.Mesajlar)
        Assert.Equal("Ünvan " & uyarili, frm.txtcarunvan.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub TalepSekli_VarsayilanNotuYalnizBosVeyaVarsayilankenYazar_ProsesliTeklifButonunuGosterir()
        Dim frm = Ac()
        frm.txttaleptipi.SelectedIndex = 0
        ' Choosing a request kind writes its default note into an empty box. Switching from one
        ' default to another replaces it.
        Assert.Equal("SİPARİŞ TELEFONDAN ALINDI ÇALIŞMA YAPILIYOR.", frm.txtnot.Text)
        frm.txttaleptipi.SelectedIndex = 1
        Assert.Equal("SİPARİŞ MAİL OLARAK ALINDI ÇALIŞMA YAPILIYOR.", frm.txtnot.Text)
        frm.txtnot.Text = "Müşteri aradı"
        frm.txttaleptipi.SelectedIndex = 0
        ' Text typed by the user is kept when the request kind changes.
        Assert.Equal("Müşteri aradı", frm.txtnot.Text)

        frm.txttipi.SelectedIndex = 1
        ' With txttipi at index 1, the BarButtonItem6 offer button is visible.
        Assert.Equal(DevExpress.XtraBars.BarItemVisibility.Always, frm.BarButtonItem6.Visibility)
        frm.Close()
    End Sub

    <Fact>
    Public Sub TeklifOlustur_KayitliTaleptenTeklifAcar_KayitsizkenReddeder()
        Dim frm = Ac()
        Dim kod = Kaydedilmis(frm, tipi:=0)
        frm.BarButtonItem6.PerformClick()
        ' The offer window is the newest FrmTeklifDuz child. For a tipi 0 request it carries the
        ' customer and request number, and takes the request date as its delivery date.
        Dim teklif = Islemler.MdiForm.MdiChildren.OfType(Of FrmTeklifDuz).Last
        Assert.Equal("Düz Teklif", teklif.Text)
        Assert.Equal(kod, teklif.txtcarkod.Text)
        Assert.Equal(frm.txttalepno.Text, teklif.txttalepno.Text)
        Assert.Equal(frm.txttarih.Text, teklif.txtteslimtar.Text)
        teklif.Close()

        ' The type is switched to 1 and saved again, so the same request now opens a "Prosesli
        ' Teklif" with an empty delivery date.
        frm.txttipi.SelectedIndex = 1
        frm.BarButtonItem1.PerformClick()
        frm.BarButtonItem6.PerformClick()
        teklif = Islemler.MdiForm.MdiChildren.OfType(Of FrmTeklifDuz).Last
        Assert.Equal("Prosesli Teklif", teklif.Text)
        Assert.Equal(frm.txttalepno.Text, teklif.txttalepno.Text)
        Assert.Equal("", teklif.txtteslimtar.Text)
        teklif.Close()

        frm.txtnot.Text = "değişti"
        ' The number of open offer windows is counted before the click. An equal count afterwards
        ' shows the unsaved edit blocked a new offer.
        Dim acik = Islemler.MdiForm.MdiChildren.OfType(Of FrmTeklifDuz).Count
        TestOrtam.Cevapla(DialogResult.OK)
        frm.BarButtonItem6.PerformClick()
        Assert.Equal({"Ekrandaki Bilgi Kayıt Edilmemiş ..."}, TestOrtam.Mesajlar)
        Assert.Equal(acik, Islemler.MdiForm.MdiChildren.OfType(Of FrmTeklifDuz).Count)
        frm.Close()
    End Sub

    <Fact>
    Public Sub MailGonder_ImzaliMailSunucuyaUlasir_KayitsizVeImzasizReddedilir()
        ' KulInfo is shared by every test. It is replaced only inside Try and put back in Finally,
        ' so a failed assertion cannot leak this mail user.
        Dim eski = ObredexCommon.Islemler.KulInfo
        ' Received messages are read from the "new" folder under the directory named by
        ' DRAMEVIA_MAILDIR. Path.Combine throws if the variable is unset.
        Dim klasor = Path.Combine(Environment.GetEnvironmentVariable("DRAMEVIA_MAILDIR"), "new")
        Dim imza = Path.Combine(TestOrtam.Klasor, "imza.png")
        ' A 20 by 10 PNG serves as the signature file. The mail is later expected to carry an
        ' image/jpeg part.
        Using b As New Bitmap(20, 10)
            b.Save(imza, Imaging.ImageFormat.Png)
        End Using
        Try
            ' The host and port are copied from the original user, so the mail reaches the same
            ' server. Only the sender and the signature differ.
            ObredexCommon.Islemler.KulInfo = New ObredexCommon.KullaniciBilgi With {.KULMAIL = "satis@drameviatest.local", .KULMAILADI = "Satış", .KULMAILHOST = eski.KULMAILHOST, .KULMAILPORT = eski.KULMAILPORT, .KULMAILIMZA = imza}
            Dim frm = Ac()
            Dim kod = Kaydedilmis(frm)
            TestOrtam.Cevapla(DialogResult.OK)
            frm.BarButtonItem7.PerformClick()
            Assert.Equal({"E-Posta Göndermek İstediğinizden Emin misiniz ...", "Mail Başarıyla Gönderildi ..."}, TestOrtam.Mesajlar)
            ' Quoted-printable soft breaks ("=" at a line end) are removed so wrapped text can be
            ' searched whole. Single requires exactly one message addressed to this customer's
            ' mail.
            Dim posta = Directory.GetFiles(klasor).Select(Function(f) File.ReadAllText(f).Replace("=" & vbCrLf, "").Replace("=" & vbLf, "")).
                Single(Function(m) m.Contains("X-RcptTo: " & kod.ToLowerInvariant & "@ornek.com"))
            Assert.Contains("Subject: Talep Hk.", posta)
            Assert.Contains(frm.txttalepno.Text & " talep numaras", posta)
            Assert.Contains("cid:ThePictureID", posta)
            ' The body refers to the image as cid:ThePictureID and the part carries a matching
            ' Content-ID. The header name is compared ignoring case.
            Assert.Contains("content-ID: <ThePictureID>", posta, StringComparison.OrdinalIgnoreCase)
            Assert.Contains("image/jpeg", posta)

            ' The file count is taken before the refused attempts and compared at the end, to show
            ' that neither of them sent mail.
            Dim adet = Directory.GetFiles(klasor).Length
            frm.txtnot.Text = "değişti"
            TestOrtam.Cevapla(DialogResult.OK)
            frm.BarButtonItem7.PerformClick()
            Assert.Equal({"Ekrandaki Bilgi Kayıt Edilmemiş ..."}, TestOrtam.Mesajlar)

            ' Saving first makes the next refusal come from the missing signature and not from
            ' unsaved changes.
            frm.BarButtonItem1.PerformClick()
            ObredexCommon.Islemler.KulInfo.KULMAILIMZA = ""
            TestOrtam.Cevapla(DialogResult.OK)
            frm.BarButtonItem7.PerformClick()
            ' The question is asked before the signature is checked, so both messages appear in
            ' this order.
            Assert.Equal({"E-Posta Göndermek İstediğinizden Emin misiniz ...", "İmza Dosyası Seçilmemiş ..."}, TestOrtam.Mesajlar)
            Assert.Equal(adet, Directory.GetFiles(klasor).Length)
            frm.Close()
        Finally
            ObredexCommon.Islemler.KulInfo = eski
        End Try
    End Sub

    <Fact>
    Public Sub MusteriKartlari_YeniVeSeciliMusteriCariKartlaAcilir()
        Dim frm = Ac()
        Dim modul As Moduller, kartKod As String = Nothing
        ' BarButtonItem10 opens an empty card in the Gelir module, with no CARKOD.
        Assert.NotNull(Diyalog(Of ObredexCariForms.FrmCariKart)(Sub() frm.BarButtonItem10.PerformClick(),
                                                                Sub(k)
                                                                    modul = k.Modul
                                                                    kartKod = k.Alan("CARKOD").Text
                                                                End Sub))
        Assert.Equal(Moduller.Gelir, modul)
        Assert.Equal("", kartKod)
        ' SimpleButton2's OnClick, reached by name through Cagir, and BarButtonItem9 both open a
        ' card in the Satis module.
        For Each tikla As Action In {Sub() Cagir(frm.SimpleButton2, "OnClick", EventArgs.Empty), Sub() frm.BarButtonItem9.PerformClick()}
            Assert.NotNull(Diyalog(Of ObredexCariForms.FrmCariKart)(tikla, Sub(k) modul = k.Modul))
            Assert.Equal(Moduller.Satis, modul)
        Next

        Dim kod = Cari()
        Enter(frm, kod)
        ' BarButtonItem11 opens the on-screen customer's own card: a CARKART code gives Gelir with
        ' CARKOD, and a SATKART code gives Satis with SATKOD.
        Assert.NotNull(Diyalog(Of ObredexCariForms.FrmCariKart)(Sub() frm.BarButtonItem11.PerformClick(),
                                                                Sub(k)
                                                                    modul = k.Modul
                                                                    kartKod = k.Alan("CARKOD").Text
                                                                End Sub))
        Assert.Equal(Moduller.Gelir, modul)
        Assert.Equal(kod, kartKod)

        Dim sat = "TSA" & Guid.NewGuid.ToString("N").Substring(0, 10).ToUpperInvariant
        TestOrtam.Calistir("INSERT INTO SATKART(SATKOD,SATUNVAN,SATCALFLAG,SATOZELKARTNO) VALUES(@p0,'Aday',1,'')", sat)
        Enter(frm, sat)
        Assert.NotNull(Diyalog(Of ObredexCariForms.FrmCariKart)(Sub() frm.BarButtonItem11.PerformClick(),
                                                                Sub(k)
                                                                    modul = k.Modul
                                                                    kartKod = k.Alan("SATKOD").Text
                                                                End Sub))
        Assert.Equal(Moduller.Satis, modul)
        Assert.Equal(sat, kartKod)
        frm.Close()
    End Sub

    <Fact>
    Public Sub Kapat_PencereyiKapatir_KaydedilmemisseSorar()
        Dim frm = Ac()
        frm.txtnot.Text = "değişti"
        ' The event args are built by hand so their Cancel flag can be read after OnFormClosing
        ' returns.
        Dim kapanis As New FormClosingEventArgs(CloseReason.UserClosing, False)
        TestOrtam.Cevapla(DialogResult.Cancel)
        Cagir(frm, "OnFormClosing", kapanis)
        ' Answering Cancel to the unsaved-changes question cancels the closing, and the window
        ' stays open.
        Assert.True(kapanis.Cancel)
        TestOrtam.Cevapla(DialogResult.OK)
        ' BarButtonItem4 with an OK answer disposes the window and removes it from the main
        ' window's MDI children.
        frm.BarButtonItem4.PerformClick()
        Assert.True(frm.IsDisposed)
        Assert.DoesNotContain(frm, Islemler.MdiForm.MdiChildren)
    End Sub

    ' FrmLantekTeklif's request button: the list loads the pick through talepgetir.
    <Fact>
    Public Sub TalepListesi_LantekTeklifModundaTalebiYukler()
        Dim frm = Ac()
        Dim kod = Kaydedilmis(frm)
        Dim talepNo = frm.txttalepno.Text
        frm.Close()
        ' FrmLantekTeklif is created directly, not through the menu, and is disposed explicitly at
        ' the end.
        Dim lt As New FrmLantekTeklif(0)
        Assert.NotNull(Diyalog(Of FrmListMusteriTalep)(Sub() lt.txttalepno.PerformClick(lt.txttalepno.Properties.Buttons(0)),
                                                       Sub(l) ListedenSec(l, talepNo)))
        ' The picked request reaches the offer form through its talep number and customer code.
        Assert.Equal(talepNo, lt.txttalepno.Text)
        Assert.Equal(kod, lt.txtcarkod.Text)
        lt.Dispose()
    End Sub
End Class
