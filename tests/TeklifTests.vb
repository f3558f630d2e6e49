Imports System.Globalization
Imports System.Reflection
Imports System.Threading
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCariForms
Imports ObredexCommon.Obredex.Enums
Imports ObredexCrmForms

' Quotations: the quotation list, the plain/process quotation, the set quotation and its
' list, the price-per-kg and cost quotations. The screens are Turkish and read dates and amounts
' the Turkish way, so each test runs in tr-TR as the users' machines do.
Public Class TeklifTests
    Implements IDisposable

    ''' <summary>
    ''' Captured by the field initializer, which runs before the constructor body switches the
    ''' thread to tr-TR, so Dispose can put back the culture the runner had.
    ''' </summary>
    Private ReadOnly eskiKultur As CultureInfo = Thread.CurrentThread.CurrentCulture
    ''' <summary>
    ''' Database prefix put before every quotation table name (TSACTEKFIS, TEKAKT, TAKFIS and so
    ''' on); the SIRKET.. and LANTEK.. tables are written out in full in their queries.
    ''' </summary>
    Private Shared ReadOnly TAL As String = "TALDELOR.."

    Public Sub New()
        ' Each test gets a fresh environment and an OK answer queued, then runs in tr-TR so
        ' "dd.MM.yyyy" dates and comma decimals such as "34,5679" parse and print the way the
        ' asserts expect.
        TestOrtam.Hazirla()
        ' Cevapla picks the DialogResult the screens' questions get; the messages recorded by
        ' TestOrtam.Mesajlar start over with each call, which is why single-message asserts below
        ' follow a fresh Cevapla or the constructor.
        TestOrtam.Cevapla(DialogResult.OK)
        Thread.CurrentThread.CurrentCulture = New CultureInfo("tr-TR")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' OK is queued before closing so a form that asks "close?" (the set quotation does, see
        ' the last set test) really closes instead of staying open for the next test.
        TestOrtam.Cevapla(DialogResult.OK)
        ' The main form is kept, every other open form is closed; ToList copies the set first
        ' because closing a form removes it from OpenForms while the loop would still be reading
        ' it.
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) Not TypeOf x Is FrmAna).ToList
            f.Close()
        Next
        ' Restores the culture captured in eskiKultur, even when the test failed, so later tests
        ' on this thread are not left in tr-TR.
        Thread.CurrentThread.CurrentCulture = eskiKultur
    End Sub

#Region "Yardımcılar"
    ' A designer control (Friend WithEvents) or a private field of a form.
    Private Shared Function Al(Of T)(nesne As Object, ad As String) As T
        ' Public and non-public instance members are both searched, so Friend designer controls
        ' and Private fields are reachable by their name.
        Dim b = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
        ' WithEvents designer controls are properties in VB, so the property lookup comes first.
        Dim p = nesne.GetType().GetProperty(ad, b)
        If p IsNot Nothing Then Return CType(p.GetValue(nesne), T)
        ' Falls back to a field of that name; a name that is neither a property nor a field leaves
        ' GetField returning Nothing and the call throws, which fails the test at the bad name.
        Return CType(nesne.GetType().GetField(ad, b).GetValue(nesne), T)
    End Function

    Private Shared Sub Tikla(frm As Object, ad As String)
        ' Runs the bar item's click the same way a user click does, so its ItemClick handler runs
        ' with its usual arguments.
        Al(Of BarItem)(frm, ad).PerformClick()
    End Sub

    Private Shared Function Teklif(carkod As String, Optional kartTipi As Integer = 1, Optional tip As Integer = 1, Optional unvan As String = "Deneme A.Ş.",
                                   Optional talepTar As Object = Nothing, Optional evrakNo As String = Nothing) As Integer
        ' Inserts one TSACTEKFIS header and returns its new TEKFISREFNO from SCOPE_IDENTITY; the
        ' document number defaults to "TKL-" plus the customer code, which later tests use as the
        ' request number a set quotation must match, and a missing request date is stored as NULL.
        ' The fixed totals are 100 + 20 VAT = 120 in TL at rate 1.
        Return CInt(TestOrtam.Calistir("INSERT INTO " & TAL & "TSACTEKFIS (TEKFISTIP,TEKFISTAR,TEKFISEVRAKNO,TEKFISKARTTIPI,TEKFISCARKOD,TEKFISUNVAN,TEKFISCARYETKILI,
TEKFISTALEPNO,TEKFISTALEPTAR,TEKFISTERMINTAR,TEKFISVADETAR,TEKFISODEMETIPI,TEKFISGECERLILIKSURESI,TEKFISTESLIMATTIPI,TEKFISNOT,TEKFISFIYTIP,
TEKFISDOVKOD,TEKFISDOVKURU,TEKFISTOPTUTAR,TEKFISTOPKDV,TEKFISGENTOPLAM,TEKFISADR)
VALUES (@p0,@p1,@p2,@p3,@p4,@p5,'Ali Veli','TLP-1',@p6,'2025-02-20','2025-03-31','Çek','15 Gün','Fabrika Teslim','not','Firesiz','TL',1,100,20,120,'Bursa')
SELECT SCOPE_IDENTITY()", tip, Now, If(evrakNo, "TKL-" & carkod), kartTipi, carkod, unvan, If(talepTar, DBNull.Value)))
    End Function

    Private Shared Sub Aktivite(refNo As Integer, siraNo As Integer, durum As String, Optional modul As Integer = 101, Optional metin As String = "")
        ' The timestamp is Now plus siraNo minutes, so a higher sequence number is always the
        ' later activity; the list's status column reads the latest one, so step 2 wins over step
        ' 1 in the first test.
        TestOrtam.Calistir("INSERT INTO " & TAL & "TEKAKT (TEKAKTREFNO,TEKAKTMODUL,TEKAKTSIRANO,TEKAKTDURUMU,TEKAKTNOT,TEKAKTEKLEYEN,TEKAKTEKLEMETAR) VALUES (@p0,@p1,@p2,@p3,@p4,'ADMIN',@p5)",
                           refNo, modul, siraNo, durum, metin, Now.AddMinutes(siraNo))
    End Sub

    Private Shared Sub Cari(kod As String, Optional unvan As String = "Deneme A.Ş.", Optional calisiyor As Integer = 1)
        ' Writes a CARKART customer with CARCALFLAG set from calisiyor (1 means working); the
        ' closed-customer check in the set save test flips this flag to 0 afterwards.
        TestOrtam.Calistir("INSERT INTO SIRKET..CARKART (CARKOD,CARUNVAN,CARYETKILI,CARCALFLAG,CARUYARI,CARKARALISTEFLAG) VALUES (@p0,@p1,'Ali Veli',@p2,'',0)", kod, unvan, calisiyor)
    End Sub

    Private Shared Function Liste(Optional dialog As Boolean = False) As FrmListTeklifDuz
        ' True opens the list in pick mode, where Enter fills Result and closes with OK instead of
        ' opening the quotation.
        Dim frm As New FrmListTeklifDuz(dialog)
        ' Shown non-modally so the test keeps running and can drive the form while it stays open.
        frm.Show()
        Return frm
    End Function

    Private Shared Function Odakla(frm As FrmListTeklifDuz, refNo As Integer) As GridView
        Dim gv = Al(Of GridView)(frm, "GridView1")
        ' Satir returns the row handle holding refNo in that column, or a negative value when the
        ' row is not loaded, as the Yenile asserts below rely on.
        Dim h = Satir(gv, "TEKFISREFNO", refNo)
        Assert.True(h >= 0, "teklif listede yok: " & refNo)
        ' Focusing the row is what the list's detail grids and buttons read, so every action on
        ' "the focused quotation" goes through here first.
        gv.FocusedRowHandle = h
        Return gv
    End Function
#End Region

    ' Status from the latest activity, row colours, 1900 dates blank, VAT in TL, Yenile reloads.
    <Fact>
    Public Sub Liste_DurumSonAktivitedenRenkler1900BosYenileYeniKaydiGetirir()
        ' Anahtar gives a code used as this test's customer, so the rows it creates can be found
        ' among rows left by other tests.
        Dim k = Anahtar()
        ' A 1900 request date is the value the list must show blank, as the assert on the
        ' TEKFISTALEPTAR column checks.
        Dim kaz = Teklif(k, talepTar:=New Date(1900, 1, 1))
        Aktivite(kaz, 1, "Oluşturuldu") : Aktivite(kaz, 2, "Kazanıldı")
        Dim kay = Teklif(k, talepTar:=New Date(2024, 3, 5))
        Aktivite(kay, 1, "Kaybedildi")
        ' Only "Oluşturuldu" leads to the status "Hazırlanıyor" with no row colour; bek below has
        ' no activity at all and shows "Bekliyor" in yellow.
        Dim haz = Teklif(k)
        Aktivite(haz, 1, "Oluşturuldu")
        Dim bek = Teklif(k)
        Dim dov = Teklif(k)
        ' Turns dov into a "Fireli" quote in USD at rate 30 with a currency VAT of 2, so the list
        ' has to convert that VAT to TL.
        TestOrtam.Calistir("UPDATE " & TAL & "TSACTEKFIS SET TEKFISFIYTIP='Fireli',TEKFISDOVKOD='USD',TEKFISDOVKURU=30,TEKFISTOPKDV2=2 WHERE TEKFISREFNO=@p0", dov)

        Dim frm = Liste()
        Dim gv = Al(Of GridView)(frm, "GridView1")
        Dim beklenen As New Dictionary(Of Integer, String) From {{kaz, "Kazanıldı"}, {kay, "Kaybedildi"}, {haz, "Hazırlanıyor"}, {bek, "Bekliyor"}}
        ' Color.Empty is the expected colour for "Hazırlanıyor": the row style leaves that row
        ' unpainted.
        Dim renk As New Dictionary(Of Integer, Color) From {{kaz, Color.YellowGreen}, {kay, Color.Salmon}, {haz, Color.Empty}, {bek, Color.Yellow}}
        For Each r In beklenen.Keys
            Dim h = Satir(gv, "TEKFISREFNO", r)
            Assert.Equal(beklenen(r), gv.GetRowCellValue(h, "Durumu").ToString)
            ' A fresh AppearanceObject per row, so a colour set for one row cannot leak into the
            ' next row's assert.
            Dim e As New RowStyleEventArgs(h, New DevExpress.Utils.AppearanceObject())
            ' The RowStyle handler is called directly with these arguments; the colour it sets on
            ' e.Appearance is then read back.
            Cagir(frm, "GridView1_RowStyle", gv, e)
            Assert.Equal(renk(r).ToArgb, e.Appearance.BackColor.ToArgb)
        Next
        Dim talepKolon = gv.Columns.ColumnByFieldName("TEKFISTALEPTAR")
        ' The 1900 date is in the data but shows as an empty cell, while a real date prints as
        ' dd.MM.yyyy in tr-TR.
        Assert.Equal("", gv.GetRowCellDisplayText(Satir(gv, "TEKFISREFNO", kaz), talepKolon))
        Assert.Equal("05.03.2024", gv.GetRowCellDisplayText(Satir(gv, "TEKFISREFNO", kay), talepKolon))
        ' a foreign-currency quote of the other price type shows its VAT in TL, as its totals
        Assert.Equal(60D, CDec(gv.GetRowCellValue(Satir(gv, "TEKFISREFNO", dov), "TEKFISTOPKDV")))

        ' Added after the list loaded, so it must be missing until the reload.
        Dim sonra = Teklif(k)
        Assert.True(Satir(gv, "TEKFISREFNO", sonra) < 0)
        ' BarButtonItem8 is the list's Yenile; after it the new row is found.
        Tikla(frm, "BarButtonItem8")
        Assert.True(Satir(gv, "TEKFISREFNO", sonra) >= 0)
    End Sub

    ' The focused quotation's module-101 activities, then the focused activity's participants.
    <Fact>
    Public Sub TeklifOdaklaninca_AktiviteGecmisiVeKatilimcilarGelir()
        ' One quotation with two module-101 activities, one module-102 activity and participants
        ' on steps 1 and 2.
        Dim r = Teklif(Anahtar())
        Aktivite(r, 1, "Oluşturuldu", metin:="ilk")
        Aktivite(r, 2, "Teklif Verildi", metin:="ikinci")
        ' Module 102 is another module's activity and must not appear in the quotation's history,
        ' so the history shows 2 rows, not 3.
        Aktivite(r, 3, "Görüşüldü", modul:=102)
        For Each u In {"ADMIN", "SATIS1"}
            TestOrtam.Calistir("INSERT INTO " & TAL & "TEKAKTILG (TEKAKTILGREFNO,TEKAKTILGSIRANO,TEKAKTILGMODUL,TEKAKTILGSATKOD) VALUES (@p0,2,'101',@p1)", r, u)
        Next
        ' Step 1 gets a single participant, so the count in GridView4 tells which activity is
        ' focused.
        TestOrtam.Calistir("INSERT INTO " & TAL & "TEKAKTILG (TEKAKTILGREFNO,TEKAKTILGSIRANO,TEKAKTILGMODUL,TEKAKTILGSATKOD) VALUES (@p0,1,'101','ADMIN')", r)

        Dim frm = Liste()
        Odakla(frm, r)
        Dim gv3 = Al(Of GridView)(frm, "GridView3")
        Dim gv4 = Al(Of GridView)(frm, "GridView4")
        ' Rows come in step order, the notes "ilk" then "ikinci" checking that.
        Assert.Equal(2, gv3.DataRowCount)
        Assert.Equal("ilk", gv3.GetRowCellValue(0, "TEKAKTNOT").ToString)
        Assert.Equal("ikinci", gv3.GetRowCellValue(1, "TEKAKTNOT").ToString)
        ' With the first activity focused on load, only its one participant (ADMIN) shows.
        Assert.Equal(1, gv4.DataRowCount)
        gv3.FocusedRowHandle = 1
        ' After focusing step 2, both its participants show; values are trimmed and sorted so
        ' padding and row order do not matter.
        Assert.Equal({"ADMIN", "SATIS1"}, Enumerable.Range(0, gv4.DataRowCount).Select(Function(i) gv4.GetRowCellValue(i, "TEKAKTILGSATKOD").ToString.Trim).OrderBy(Function(x) x).ToArray)
    End Sub

    ' Open the quotation (button, double-click), pick in dialog mode, Escape closes.
    <Fact>
    Public Sub TeklifAcma_PencerededDialogdaVeEscapeIleKapatma()
        Dim k = Anahtar()
        ' A second quotation of the same customer with an older date is in the list too; the
        ' asserts below check that the opened form holds r, not this one.
        TestOrtam.Calistir("UPDATE " & TAL & "TSACTEKFIS SET TEKFISTAR='2020-01-01' WHERE TEKFISREFNO=@p0", Teklif(k))
        ' tip 2 is the process quotation, whose form title is "Prosesli Teklif".
        Dim r = Teklif(k, tip:=2, unvan:="Açılan Ltd.")
        ' One line with process "Lazer", which the opened form's grid must show.
        TestOrtam.Calistir("INSERT INTO " & TAL & "TSACTEKHAR (TEKHARREFNO,TEKHARSTKCINS,TEKHARPROSES,TEKHARMIKTAR,TEKHARFIYAT,TEKHARTUTAR) VALUES (@p0,'Sac','Lazer',2,50,100)", r)

        Dim frm = Liste()
        Odakla(frm, r)
        ' BarButtonItem2 opens the focused quotation in a new FrmTeklifDuz, taken as the last one
        ' in OpenForms.
        Tikla(frm, "BarButtonItem2")
        Dim acilan = Application.OpenForms.OfType(Of FrmTeklifDuz).Last
        Assert.Equal(r.ToString, Al(Of Control)(acilan, "txtrefno").Text)
        Assert.Equal("Açılan Ltd.", Al(Of Control)(acilan, "txtcarunvan").Text)
        Assert.Equal("Prosesli Teklif", acilan.Text)
        Assert.Equal(1, Al(Of GridView)(acilan, "GridView1").DataRowCount)
        Assert.Equal("Lazer", Al(Of GridView)(acilan, "GridView1").GetRowCellValue(0, "TEKHARPROSES").ToString)
        ' Enter in the list opens the focused quotation and leaves the list on it.
        Cagir(Al(Of Control)(frm, "GridControl1").Controls.OfType(Of DataGridView).First, "ProcessDialogKey", Keys.Enter)
        Assert.Equal(r.ToString, Application.OpenForms.OfType(Of FrmTeklifDuz).Last.txtrefno.Text)
        Assert.Equal(r, CInt(Al(Of GridView)(frm, "GridView1").GetFocusedRowCellValue("TEKFISREFNO")))

        ' Pick mode hides the list's toolbar Bar1.
        Dim sec = Liste(True)
        Assert.False(Al(Of Bar)(sec, "Bar1").Visible)
        Odakla(sec, r)
        ' Enter in the grid editor closes the pick with OK and puts one result with the
        ' quotation's ref number and customer code.
        Cagir(sec, "GridControl1_EditorKeyDown", Al(Of Object)(sec, "GridControl1"), New KeyEventArgs(Keys.Enter))
        Assert.Equal(DialogResult.OK, sec.DialogResult)
        Dim sonuc = Al(Of List(Of FrmListTeklifDuz.IResult))(sec, "Result")
        Assert.Equal(r, sonuc.Single.RefNo)
        Assert.Equal(k, sonuc.Single.CarKod)

        ' Escape on the normal list closes it; IsDisposed shows it is gone, not hidden.
        Cagir(frm, "GridControl1_EditorKeyDown", Al(Of Object)(frm, "GridControl1"), New KeyEventArgs(Keys.Escape))
        Assert.True(frm.IsDisposed)
    End Sub

    ' New plain / process quotation for the focused row's customer, or empty with no row.
    <Fact>
    Public Sub YeniDuzVeProsesliTeklif_OdaktakiMusteriIleYaDaBos()
        Dim k = Anahtar()
        ' The title given here is what the new quotation must copy from the customer card.
        Cari(k, "Yeni Teklif Ltd.")
        Dim r = Teklif(k)
        Dim frm = Liste()
        Dim gv = Odakla(frm, r)

        ' BarButtonItem16 makes a new plain quotation ("Düz Teklif") for the focused row's
        ' customer: card type 1 shows as "Kayıtlı", no ref number yet, today's date.
        Tikla(frm, "BarButtonItem16")
        Dim duz = Application.OpenForms.OfType(Of FrmTeklifDuz).Last
        Assert.Equal("Düz Teklif", duz.Text)
        Assert.Equal(k, duz.txtcarkod.Text)
        Assert.Equal("Yeni Teklif Ltd.", duz.txtcarunvan.Text)
        Assert.Equal("Kayıtlı", duz.txtkarttipi.Text)
        Assert.Equal("", duz.txtrefno.Text)
        Assert.Equal(Now.ToString("dd.MM.yyyy"), duz.txttarih.Text)

        ' -1 means no focused row, so the next new quotation starts without a customer.
        gv.FocusedRowHandle = -1
        ' BarButtonItem17 makes a process quotation in another form, empty in customer and lines.
        Tikla(frm, "BarButtonItem17")
        Dim pro = Application.OpenForms.OfType(Of FrmTeklifDuz).Last
        Assert.NotSame(duz, pro)
        Assert.Equal("Prosesli Teklif", pro.Text)
        Assert.Equal("", pro.txtcarkod.Text)
        Assert.Equal(0, Al(Of GridView)(pro, "GridView1").DataRowCount)
    End Sub

    ' FrmTeklifDuz opened as "Teklif Oluştur" does: refused without a customer; two lines saved with a
    ' number, shown by the list after Yenile and reopened whole; an edit saved with F2 updates it.
    <Fact>
    Public Sub TeklifDuz_KaydetListedenGeriAcilirDuzenlemeGunceller()
        Dim k = Anahtar()
        Cari(k, "Kayıt Ltd.")
        ' The same two calls as the create path: Yeni_teklifduz sets up a new quotation and
        ' Carigetir_teklif fills the registered customer k.
        Dim frm As New FrmTeklifDuz(1)
        frm.Yeni_teklifduz(2)
        frm.Carigetir_teklif(k, "Kayıtlı")
        frm.txttalepno.Text = "TLP-" & k
        frm.txtteslimtar.Text = "20.02.2025"
        frm.Show()
        frm.txtodemesekli.Text = "Çek"
        frm.txtnot.Text = "not " & k
        Dim gv = Al(Of GridView)(frm, "GridView1")
        ' Two lines of stock kind, quantity and price, added through the grid as a user would.
        For Each s In {New Object() {"Sac", 2, 50D}, New Object() {"Boru", 3, 10D}}
            gv.AddNewRow()
            gv.SetRowCellValue(gv.FocusedRowHandle, "TEKHARSTKCINS", s(0))
            gv.SetRowCellValue(gv.FocusedRowHandle, "TEKHARMIKTAR", s(1))
            gv.SetRowCellValue(gv.FocusedRowHandle, "TEKHARFIYAT", s(2))
        Next
        ' 2 × 50 + 3 × 10 = 130, plus 20% VAT = 26, gives the 156 general total.
        Assert.Equal(156D, CDec(frm.txtgentoplam.Text))
        ' An empty customer code makes Kaydet refuse with a single message and write nothing.
        frm.txtcarkod.Text = ""
        Tikla(frm, "BarButtonItem1")
        Assert.Equal({"Lütfen Müşteri Seçimi Yapınız ..."}, TestOrtam.Mesajlar)
        frm.txtcarkod.Text = k
        ' The list is opened before the save, so the new quotation only appears after its Yenile.
        Dim lst = Liste()
        Tikla(frm, "BarButtonItem1")
        Assert.Contains("Kayıt İşlemi Başarıyla Tamamlanmıştır ...", TestOrtam.Mesajlar)
        ' A successful save fills txtrefno, and the document number gets the "TEK-" prefix.
        Dim refNo = CInt(frm.txtrefno.Text)
        Assert.StartsWith("TEK-", frm.txtevrakno.Text)

        Tikla(lst, "BarButtonItem8")
        ' The list row carries the same 156 total the form computed.
        Assert.Equal(156D, CDec(Odakla(lst, refNo).GetFocusedRowCellValue("TEKFISGENTOPLAM")))
        Tikla(lst, "BarButtonItem2")
        Dim acilan = Application.OpenForms.OfType(Of FrmTeklifDuz).Last
        ' Every header field of the reopened quotation must match what the saving form showed.
        For Each ad In {"txtevrakno", "txttarih", "txtcarkod", "txtcarunvan", "txtkarttipi", "txtcaryetkili", "txttalepno", "txtteslimtar", "txtodemesekli", "txtdovkod", "txtnot", "txttoplam", "txtgentoplam"}
            Assert.Equal(Al(Of Control)(frm, ad).Text, Al(Of Control)(acilan, ad).Text)
        Next
        Dim agv = Al(Of GridView)(acilan, "GridView1")
        Assert.Equal({"Sac", "Boru"}, Enumerable.Range(0, agv.DataRowCount).Select(Function(i) agv.GetRowCellValue(i, "TEKHARSTKCINS").ToString).ToArray)
        Assert.Equal(30D, CDec(agv.GetRowCellValue(1, "TEKHARTUTAR")))

        Dim dgv = Al(Of Control)(acilan, "GridControl1").Controls.OfType(Of DataGridView).First
        ' A click on the * row from the first line, then Delete: the lines stay.
        agv.FocusedRowHandle = 0
        ' HucreyeTikla clicks the cell in column 1 of the grid's new-row index, the * row.
        HucreyeTikla(dgv, 1, dgv.NewRowIndex)
        Cagir(acilan, "GridControl1_KeyDown", Al(Of Object)(acilan, "GridControl1"), New KeyEventArgs(Keys.Delete))
        ' Delete after that click leaves both lines.
        Assert.Equal(2, agv.DataRowCount)
        agv.FocusedRowHandle = 1
        Cagir(acilan, "GridControl1_KeyDown", Al(Of Object)(acilan, "GridControl1"), New KeyEventArgs(Keys.Delete))
        ' "Sac" becomes 4 × 50 = 200, the only line left.
        agv.SetRowCellValue(0, "TEKHARMIKTAR", 4)
        ' F2 is Kaydet's shortcut; ProcessShortcut returns True when a bar item handled it.
        Assert.True(Al(Of BarManager)(acilan, "BarManager1").ProcessShortcut(Keys.F2))
        ' The ref number stays the same, so the save updated the quotation instead of adding
        ' another.
        Assert.Equal(refNo.ToString, acilan.txtrefno.Text)
        Dim fis = TestOrtam.Tablo("SELECT * FROM " & TAL & "TSACTEKFIS WHERE TEKFISCARKOD=@p0", k)
        ' Still one header for the customer, with the document number given at the first save.
        Assert.Equal(1, fis.Rows.Count)
        Assert.Equal(frm.txtevrakno.Text, fis.Rows(0)("TEKFISEVRAKNO"))
        Assert.Equal(200D, CDec(fis.Rows(0)("TEKFISTOPTUTAR2")))
        Assert.Equal("ADMIN", fis.Rows(0)("TEKFISEKLEYEN"))
        ' The stored lines sum to 200, so the deleted line is gone from TSACTEKHAR as well.
        Assert.Equal(200D, CDec(TestOrtam.Calistir("SELECT SUM(TEKHARTUTAR) FROM " & TAL & "TSACTEKHAR WHERE TEKHARREFNO=@p0", refNo)))
    End Sub

    ' A save with a plan number locks that plan (its Kaydet refuses), and refuses a number that names
    ' no plan or a plan held by another quotation; the plan's "linked quotation" opens the
    ' quotation, and the quotation opened shows its plan.
    <Fact>
    Public Sub TeklifDuz_PlanNumarasiPlaniKilitlerPlandanAcilir()
        Dim k = Anahtar()
        Cari(k)
        ' The next plan number after the highest one (1 on an empty table), so plan + 1 below
        ' surely names no plan.
        Dim plan = CInt(TestOrtam.Calistir("SELECT ISNULL(MAX(PLNTEKREFNO),0)+1 FROM LANTEK..TSACPLNTEK"))
        ' A plan for customer k with state "Oluşturuldu", not yet tied to a quotation.
        TestOrtam.Calistir("INSERT INTO LANTEK..TSACPLNTEK(PLNTEKREFNO,PLNTEKSIRANO,PLNTEKISLEM,PLNTEKDURUM,PLNTEKCARKOD,PLNTEKTAR) VALUES(@p0,1,'LAZER','Oluşturuldu',@p1,@p2)", plan, k, Now)
        Dim frm As New FrmTeklifDuz(2)
        frm.Yeni_teklifduz(2)
        frm.Carigetir_teklif(k, "Kayıtlı")
        frm.txtplanlamaid.Text = plan.ToString
        frm.Show()
        Dim gv = Al(Of GridView)(frm, "GridView1")
        gv.AddNewRow()
        gv.SetRowCellValue(0, "TEKHARPROSES", "Lazer")
        ' A number with no plan makes Kaydet refuse with a single message.
        frm.txtplanlamaid.Text = (plan + 1).ToString
        Tikla(frm, "BarButtonItem1")
        Assert.Equal({"Planlama Kaydı Bulunamadı ..."}, TestOrtam.Mesajlar)
        frm.txtplanlamaid.Text = plan.ToString
        TestOrtam.Cevapla(DialogResult.OK)
        ' The first save with the real plan number; its ref number is kept for the plan side
        ' below.
        Tikla(frm, "BarButtonItem1")
        Dim refNo = CInt(frm.txtrefno.Text)
        TestOrtam.Cevapla(DialogResult.OK)
        ' A second save of the same quotation asks and succeeds again, since the plan is held by
        ' this very quotation.
        Tikla(frm, "BarButtonItem1")
        Assert.Equal({"Ekrandaki Bilgiyi Kayıt Etmek İstediğinizden Emin misiniz ...", "Kayıt İşlemi Başarıyla Tamamlanmıştır ..."}, TestOrtam.Mesajlar)
        ' A second quotation with the same plan is refused, and the customer still has only one
        ' quotation.
        Dim ikinci As New FrmTeklifDuz(2)
        ikinci.Yeni_teklifduz(2)
        ikinci.Carigetir_teklif(k, "Kayıtlı")
        ikinci.txtplanlamaid.Text = plan.ToString
        ikinci.Show()
        TestOrtam.Cevapla(DialogResult.OK)
        Al(Of GridView)(ikinci, "GridView1").AddNewRow()
        Al(Of GridView)(ikinci, "GridView1").SetRowCellValue(0, "TEKHARPROSES", "Büküm")
        Tikla(ikinci, "BarButtonItem1")
        Assert.Equal({"Planlama Başka Bir Teklife Bağlı ..."}, TestOrtam.Mesajlar)
        Assert.Equal(1, CInt(TestOrtam.Calistir("SELECT COUNT(*) FROM " & TAL & "TSACTEKFIS WHERE TEKFISCARKOD=@p0", k)))

        Dim p As New frm_planlama_teklif
        p.Show()
        ' Loads the plan into the planning form; once the quotation exists, its Kaydet refuses any
        ' change.
        p.Eski_planlama_teklif(plan)
        TestOrtam.Cevapla(DialogResult.OK)
        p.BarButtonItem1.PerformClick()
        Assert.Equal({"Teklif Oluşturulmuş Değişiklik Yapılamaz ..."}, TestOrtam.Mesajlar)
        ' Diyalog runs the click that opens a dialog of the named type and passes that dialog to
        ' the checks; BarButtonItem9 opens the plan's linked quotation as a process quotation.
        Assert.NotNull(Diyalog(Of FrmTeklifDuz)(Sub() p.BarButtonItem9.PerformClick(),
                                                Sub(t)
                                                    Assert.Equal(refNo.ToString, t.txtrefno.Text)
                                                    Assert.Equal("Prosesli Teklif", t.Text)
                                                End Sub))
        Dim acilan As New FrmTeklifDuz
        ' Loading the saved quotation by ref number brings back its plan number.
        acilan.Eski_teklifduz(refNo)
        Assert.Equal(plan.ToString, acilan.txtplanlamaid.Text)
        acilan.Dispose()
    End Sub

    ' FrmTeklifDuz's customer lookup: a candidate comes from SATKART; an unknown code or quotation says so.
    <Fact>
    Public Sub TeklifDuz_AdayMusteriSatkarttan_BilinmeyenKodVeTeklifUyarir()
        Dim k = Anahtar()
        ' A candidate customer exists only in SATKART, with title "Aday Ltd." and contact "Ayşe".
        TestOrtam.Calistir("INSERT INTO SIRKET..SATKART (SATKOD,SATUNVAN,SATYETKILI,SATCALFLAG) VALUES (@p0,'Aday Ltd.','Ayşe',1)", k)
        Dim frm As New FrmTeklifDuz(1)
        frm.Yeni_teklifduz(2)
        ' "Kayıtsız" makes the lookup read SATKART, so the candidate's title and contact fill the
        ' form.
        frm.Carigetir_teklif(k, "Kayıtsız")
        Assert.Equal("Aday Ltd.", frm.txtcarunvan.Text)
        Assert.Equal("Ayşe", frm.txtcaryetkili.Text)
        Assert.Equal("Kayıtsız", frm.txtkarttipi.Text)

        ' The same code as "Kayıtlı" is searched in the registered-customer table, where it is
        ' absent: a warning, and the code stays in the box.
        frm.Carigetir_teklif(k, "Kayıtlı")
        Assert.Contains("Seçmiş Olduğunuz Kart Tabloda Kayıtlı Değil", TestOrtam.Mesajlar)
        Assert.Equal(k, frm.txtcarkod.Text)
        ' A ref number with no quotation gives the "not found" message.
        frm.Eski_teklifduz(-5)
        Assert.Contains("Teklif Bulunamadı ...", TestOrtam.Mesajlar)
        frm.Dispose()
    End Sub

    ' Add an activity to the focused quotation and open one by double-click, through FrmAktivite.
    <Fact>
    Public Sub Aktivite_SecimYoksaUyarir_EklenirVeCiftTiklaAcilir()
        Dim r = Teklif(Anahtar())
        Dim frm = Liste()
        Dim gv = Odakla(frm, r)

        gv.FocusedRowHandle = -1
        ' The click handler is called directly with no row focused and warns instead of opening
        ' FrmAktivite.
        Cagir(frm, "BarButtonItem3_ItemClick", Nothing, Nothing)
        Assert.Contains("Lütfen Teklif Seçimi Yapınız ...", TestOrtam.Mesajlar)

        gv = Odakla(frm, r)
        ' FrmAktivite opens for module 101; setting a state and a note and calling Kaydet adds the
        ' first activity, step 1.
        Assert.NotNull(Diyalog(Of FrmAktivite)(Sub() Tikla(frm, "BarButtonItem3"),
                                               Sub(a)
                                                   Assert.Equal(101, a.Modul)
                                                   a.txtdurum.SelectedItem = "Kazanıldı"
                                                   a.txtnot.Text = "sipariş geldi"
                                                   Assert.True(a.Kaydet())
                                               End Sub))
        Dim dt = TestOrtam.Tablo("SELECT TEKAKTSIRANO,TEKAKTDURUMU,TEKAKTEKLEYEN FROM " & TAL & "TEKAKT WHERE TEKAKTREFNO=@p0 AND TEKAKTMODUL=101", r)
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal("Kazanıldı", dt.Rows(0)("TEKAKTDURUMU"))

        ' After Yenile the list's status follows the new "Kazanıldı" activity.
        Tikla(frm, "BarButtonItem8")
        Odakla(frm, r)
        Assert.Equal("Kazanıldı", gv.GetFocusedRowCellValue("Durumu"))
        ' Double-clicking the history grid opens the focused activity (step 1) with its note;
        ' saving changes that same row.
        Assert.NotNull(Diyalog(Of FrmAktivite)(Sub() Cagir(frm, "GridControl3_DoubleClick", Al(Of Object)(frm, "GridControl3"), EventArgs.Empty),
                                               Sub(a)
                                                   Assert.Equal(1, a.SiraNo)
                                                   Assert.Equal("sipariş geldi", a.txtnot.Text)
                                                   a.txtnot.Text = "sipariş onaylandı"
                                                   Assert.True(a.Kaydet())
                                               End Sub))
        Assert.Equal("sipariş onaylandı", TestOrtam.Calistir("SELECT TEKAKTNOT FROM " & TAL & "TEKAKT WHERE TEKAKTREFNO=@p0 AND TEKAKTSIRANO=1", r))
    End Sub

    ' The customer card opens in the Firma module for card type 1, in the Cari module otherwise;
    ' the module alone picks the table, so a registered code under card type 2 is not found.
    <Fact>
    Public Sub MusteriKarti_KartTipineGoreFirmaYaDaCari()
        ' k1 is a registered customer in CARKART, k2 a candidate only in SATKART.
        Dim k1 = Anahtar(), k2 = Anahtar()
        Cari(k1, "Kayıtlı Ltd.")
        TestOrtam.Calistir("INSERT INTO SIRKET..SATKART (SATKOD,SATUNVAN,SATCALFLAG) VALUES (@p0,'Aday Ltd.',1)", k2)
        Dim r1 = Teklif(k1, kartTipi:=1)
        Dim r2 = Teklif(k2, kartTipi:=2)
        ' r3 pairs the registered code k1 with card type 2.
        Dim r3 = Teklif(k1, kartTipi:=2)
        Dim frm = Liste()

        Odakla(frm, r1)
        ' BarButtonItem12 opens the quotation's customer card; type 1 opens it in the Firma module
        ' on the CARKART title.
        Assert.NotNull(Diyalog(Of FrmCariKart)(Sub() Tikla(frm, "BarButtonItem12"),
                                               Sub(c)
                                                   Assert.Equal(Moduller.Firma, c.Modul)
                                                   Assert.Equal("Kayıtlı Ltd.", c.Alan("CARUNVAN").Text)
                                               End Sub))

        Odakla(frm, r2)
        ' Type 2 opens the candidate card in the Cari module with the SATKART title.
        Assert.NotNull(Diyalog(Of FrmCariKart)(Sub() Tikla(frm, "BarButtonItem12"),
                                               Sub(c)
                                                   Assert.Equal(Moduller.Cari, c.Modul)
                                                   Assert.True(c.Aday)
                                                   Assert.Equal("Aday Ltd.", c.Alan("SATUNVAN").Text)
                                               End Sub))

        Odakla(frm, r3)
        TestOrtam.Cevapla(DialogResult.OK)
        ' For r3 the candidate card opens empty, and the missing code is reported.
        Assert.NotNull(Diyalog(Of FrmCariKart)(Sub() Tikla(frm, "BarButtonItem12"),
                                               Sub(c)
                                                   Assert.True(c.Aday)
                                                   Assert.Equal("", c.Alan("SATUNVAN").Text)
                                               End Sub))
        Assert.Contains("Cari Kart Bulunamadı: " & k1, TestOrtam.Mesajlar)
    End Sub

    ' Export the list, the grid tools on GroupControl1, the dock layout under users/.
    <Fact>
    Public Sub DisaAktarma_GridAraclari_DockDuzeniKaydi()
        Dim k = Anahtar()
        Dim r = Teklif(k, unvan:="Aktarılan " & k)
        Dim frm = Liste()
        ' btnDisaVer opens FrmExport titled "Teklif Listesi".
        Tikla(frm, "btnDisaVer")
        Dim ex = Application.OpenForms.OfType(Of ObredexForms.FrmExport).Last
        Assert.Equal("Teklif Listesi", ex.Baslik)
        Dim dosya = Path.Combine(Path.GetTempPath(), "teklif" & k & ".csv")
        ' Aktar writes the list to the file; the row shows card type text, code and title in that
        ' order, separated by semicolons.
        ex.Aktar(dosya)
        Assert.Contains("Kayıtlı Müşteri;" & k & ";Aktarılan " & k, File.ReadAllText(dosya))
        ex.Close()

        Dim gc = Al(Of DevExpress.XtraEditors.GroupControl)(frm, "GroupControl1")
        Dim gv = Al(Of GridView)(frm, "GridView1")
        ' Finds the one header button with the given GroupIndex; Single throws if there is none or
        ' more than one.
        Dim dugme = Function(g As Integer) gc.CustomHeaderButtons.Cast(Of DevExpress.XtraEditors.ButtonPanel.IBaseButton).Single(Function(b) b.Properties.GroupIndex = g)
        Assert.False(gv.OptionsView.ShowGroupPanel)
        ' Button 3 turns the group panel on and, clicked again, off.
        gc.RaiseCustomButtonClick(dugme(3))
        Assert.True(gv.OptionsView.ShowGroupPanel)
        gc.RaiseCustomButtonClick(dugme(3))
        Assert.False(gv.OptionsView.ShowGroupPanel)
        ' Buttons 2 and 1 are clicked only to run their handlers without an error.
        gc.RaiseCustomButtonClick(dugme(2))
        gc.RaiseCustomButtonClick(dugme(1))

        ' The layout file is per user, under users/ in the working directory; deleting it first
        ' makes the assert see a file written by this change.
        Dim duzen = Path.Combine(Environment.CurrentDirectory, "users", "ADMIN_teklif_dockpanel2")
        If File.Exists(duzen) Then File.Delete(duzen)
        Dim panel = Al(Of DevExpress.XtraBars.Docking.DockPanel)(frm, "DockPanel2")
        ' Going to AutoHide and back to Visible makes the form write DockPanel2's layout.
        panel.Visibility = DevExpress.XtraBars.Docking.DockVisibility.AutoHide
        panel.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible
        Assert.Contains("DockPanel2", File.ReadAllText(duzen))
    End Sub

    ' A new set quotation has 51 empty lines, also when made again on the shown screen; line amounts and totals with 20% VAT.
    <Fact>
    Public Sub TakimTeklifi_Yeni51SatirTutarVeKdvliToplam()
        Dim frm As New frm_teklif_takim
        ' Called before and again after Show; the grid still has 51 rows, not 102.
        frm.yeni_takim_teklifi()
        frm.Show()
        frm.yeni_takim_teklifi()
        Dim gv = Al(Of GridView)(frm, "GridView1")
        Assert.Equal(51, gv.DataRowCount)
        Assert.Equal("TL", frm.txtdovtip.Text)
        Assert.Equal(Now.ToString("dd.MM.yyyy"), frm.txttarih.Text)

        ' Each row is focused before its cells are set, as a user edits it.
        gv.FocusedRowHandle = 0
        gv.SetRowCellValue(0, "TAKHARMIKTAR", 3)
        gv.SetRowCellValue(0, "TAKHARFIYAT", 12.5D)
        gv.FocusedRowHandle = 1
        gv.SetRowCellValue(1, "TAKHARMIKTAR", 2)
        gv.SetRowCellValue(1, "TAKHARFIYAT", 100)
        ' 3 × 12.5 = 37.5 and 2 × 100 = 200; total 237.5, 20% VAT 47.5, general total 285.
        Assert.Equal(37.5D, CDec(gv.GetRowCellValue(0, "TAKHARTUTAR")))
        Assert.Equal(200D, CDec(gv.GetRowCellValue(1, "TAKHARTUTAR")))
        Assert.Equal(237.5D, CDec(frm.txttoplam.Text))
        Assert.Equal(47.5D, CDec(frm.txtkdvtop.Text))
        Assert.Equal(285D, CDec(frm.txtgentoplam.Text))
    End Sub

    ' Picking a currency takes its rate from DovizKurlari; TL hides the rate.
    <Fact>
    Public Sub TakimTeklifi_DovizKuruDovizKurlarindan()
        ' Today's USD row, with buying rate 34 and selling rate 34.56789.
        TestOrtam.Calistir("INSERT INTO SIRKET..DOVIZKUR (DOVKURKOD,DOVKURADI,DOVKURTAR,DOVKURALIS,DOVKURSATIS) VALUES ('USD','Dolar',@p0,34,34.56789)", Date.Today)
        Dim frm As New frm_teklif_takim
        frm.yeni_takim_teklifi()
        frm.Show()
        frm.txtdovtip.SelectedItem = "USD"
        ' The selling rate rounded to four decimals, printed with a tr-TR comma: 34.56789 gives
        ' "34,5679".
        Assert.Equal("34,5679", frm.txtdovizkuru.Text)
        Assert.True(frm.txtdovizkuru.Visible)
        frm.txtdovtip.SelectedItem = "TL"
        Assert.False(frm.txtdovizkuru.Visible)
    End Sub

    ' BarButtonItem1 on the list turns the focused plain quotation into a new set quotation.
    <Fact>
    Public Sub TakimTeklifi_DuzTekliftenDonusturme()
        Dim k = Anahtar()
        Dim r = Teklif(k, unvan:="Dönüşen Ltd.")
        ' A NULL due date must reach the set quotation as an empty box.
        TestOrtam.Calistir("UPDATE " & TAL & "TSACTEKFIS SET TEKFISVADETAR=NULL WHERE TEKFISREFNO=@p0", r)
        Dim frm = Liste()
        Odakla(frm, r)
        ' BarButtonItem1 opens frm_teklif_takim from the focused plain quotation: its document
        ' number becomes the request number, its customer, payment, dates and address are copied,
        ' and the grid has its 51 empty rows.
        Assert.NotNull(Diyalog(Of frm_teklif_takim)(Sub() Tikla(frm, "BarButtonItem1"),
                                                    Sub(t)
                                                        Assert.Equal(k, t.txtcarkod.Text)
                                                        Assert.Equal("TKL-" & k, t.txttalepno.Text)
                                                        Assert.Equal("Dönüşen Ltd.", t.txtcarunvan.Text)
                                                        Assert.Equal("Kayıtlı", t.txtkarttipi.Text)
                                                        Assert.Equal("Çek", t.txtodemesekli.Text)
                                                        Assert.Equal("20.02.2025", t.txttermintar.Text)
                                                        Assert.Equal("", t.txtvadetar.Text)
                                                        Assert.Equal("Bursa", t.txtadres.Text)
                                                        Assert.Equal(51, Al(Of GridView)(t, "GridView1").DataRowCount)
                                                    End Sub))
    End Sub

    ' The customer by code with Enter (payment, delivery, address) or by the list button.
    <Fact>
    Public Sub TakimTeklifi_MusteriKoduEnterIleVeListeDugmesiyle()
        Dim k = Anahtar()
        Cari(k, "Enter Ltd.")
        ' Module '2', operation 7: item 2 holds the customer's payment type, item 3 its delivery
        ' type.
        TestOrtam.Calistir("INSERT INTO SIRKET..MUHKONTROL (MUHKONTMODUL,MUHKONTISLEM,MUHKONTITEMNO,MUHKONTKOD,MUHKONTSTR) VALUES ('2',7,2,@p0,'Senet')", k)
        TestOrtam.Calistir("INSERT INTO SIRKET..MUHKONTROL (MUHKONTMODUL,MUHKONTISLEM,MUHKONTITEMNO,MUHKONTKOD,MUHKONTSTR) VALUES ('2',7,3,@p0,'Müşteri Teslim')", k)
        ' The customer's address row, shown as province and district joined by "/".
        TestOrtam.Calistir("INSERT INTO SIRKET..ADRESLER (ADRMODUL,ADRKONU,ADRTIP,ADRKOD1,ADRITEMNO,ADRIL,ADRILCE) VALUES ('2',1,1,@p0,1,'İstanbul','Tuzla')", k)
        Dim frm As New frm_teklif_takim
        frm.yeni_takim_teklifi()
        frm.Show()
        frm.txtcarkod.Text = k
        ' Enter in the code box with a registered code fills title, contact, card type, payment,
        ' delivery and address directly.
        Cagir(frm, "txtcarkod_KeyDown", frm.txtcarkod, New KeyEventArgs(Keys.Enter))
        Assert.Equal("Enter Ltd.", frm.txtcarunvan.Text)
        Assert.Equal("Ali Veli", frm.txtcaryetkili.Text)
        Assert.Equal("Kayıtlı", frm.txtkarttipi.Text)
        Assert.Equal("Senet", frm.txtodemesekli.Text)
        Assert.Equal("Müşteri Teslim", frm.txtteslimatsekli.Text)
        Assert.Equal("İstanbul/Tuzla", frm.txtadres.Text)

        ' A candidate whose code starts with k, so a search for k finds two cards.
        TestOrtam.Calistir("INSERT INTO SIRKET..SATKART (SATKOD,SATUNVAN,SATCALFLAG) VALUES (@p0,'İkinci Ltd.',1)", k & "B")
        ' The box's button opens FrmListCarKart; searching k and picking row 1 takes the
        ' candidate.
        Assert.NotNull(Diyalog(Of FrmListCarKart)(Sub() Cagir(frm, "txtcarkod_ButtonClick", frm.txtcarkod, Nothing),
                                                  Sub(l)
                                                      l.txtAra.Text = k
                                                      l.Listele()
                                                      l.Sec(1)
                                                  End Sub))
        Assert.Equal(k & "B", frm.txtcarkod.Text)
        Assert.Equal("Kayıtsız", frm.txtkarttipi.Text)
        ' The candidate has no payment or address rows, so those boxes are empty and delivery
        ' shows "Fabrika Teslim".
        Assert.Equal({"", "Fabrika Teslim", ""}, {frm.txtodemesekli.Text, frm.txtteslimatsekli.Text, frm.txtadres.Text})

        frm.yeni_takim_teklifi()
        frm.txtcarkod.Text = k
        ' With two cards matching k, Enter now opens the card list instead of filling at once; row
        ' 1 is again the candidate.
        Assert.NotNull(Diyalog(Of FrmListCarKart)(Sub() Cagir(frm, "txtcarkod_KeyDown", frm.txtcarkod, New KeyEventArgs(Keys.Enter)),
                                                  Sub(l) l.Sec(1)))
        Assert.Equal(k & "B", frm.txtcarkod.Text)
        Assert.Equal("İkinci Ltd.", frm.txtcarunvan.Text)
    End Sub

    Private Shared Function DoluTakim(k As String) As frm_teklif_takim
        ' The plain quotation has document number "TKL-" & k, which the request number below
        ' matches.
        Cari(k, "Takım Ltd.")
        Teklif(k)
        Dim frm As New frm_teklif_takim
        frm.yeni_takim_teklifi()
        frm.Show()
        frm.Carigetir_teklif(k, "Kayıtlı")
        frm.txttalepno.Text = "TKL-" & k
        frm.txttermintar.Text = "20.02.2025"
        frm.txtodemesekli.SelectedIndex = 0
        frm.txtvadetar.Text = "31.03.2025"
        Dim gv = Al(Of GridView)(frm, "GridView1")
        gv.FocusedRowHandle = 0
        ' Row 0 is a full line, 2 × 10 = 20; row 1 has only an operation and is saved as a second
        ' line.
        gv.SetRowCellValue(0, "TAKHARTAKIMADI", "Set A")
        gv.SetRowCellValue(0, "TAKHARMIKTAR", 2)
        gv.SetRowCellValue(0, "TAKHARFIYAT", 10)
        gv.SetRowCellValue(1, "TAKHARISLEM", "Kaynak")
        Return frm
    End Function

    ' Save (F2) numbers TAK-nnnnnn, keeps the lock row, writes header and lines; a second save updates.
    <Fact>
    Public Sub TakimTeklifi_KaydetNumaraVerirSonraGunceller()
        Dim k = Anahtar()
        Dim frm = DoluTakim(k)
        frm.txtdovtip.SelectedItem = "USD"
        frm.txtdovizkuru.Text = "34,5679"
        ' The highest saved "TAK-" number, or DBNull when none exists.
        Dim onceki = TestOrtam.Calistir("SELECT MAX(TAKFISEVRAKNO) FROM " & TAL & "TAKFIS WHERE TAKFISEVRAKNO LIKE 'TAK-%'")
        ' The number after it, six digits: "TAK-000123" gives 123 + 1 = "TAK-000124"; with none,
        ' "TAK-000001".
        Dim beklenen = "TAK-" & (If(IsDBNull(onceki), 0, CInt(onceki.ToString.Substring(4))) + 1).ToString("000000")
        Tikla(frm, "BarButtonItem1")
        Assert.Contains("Kayıt İşlemi Başarıyla Tamamlanmıştır ...", TestOrtam.Mesajlar)
        Assert.Equal(beklenen, frm.txtevrakno.Text)
        Dim refNo = CInt(frm.txtrefno.Text)
        Dim fis = TestOrtam.Tablo("SELECT * FROM " & TAL & "TAKFIS WHERE TAKFISREFNO=@p0", refNo).Rows(0)
        Assert.Equal(k, fis("TAKFISCARKOD"))
        Assert.Equal(beklenen, fis("TAKFISEVRAKNO"))
        ' 2 × 10 = 20 before VAT, 24 with 20% VAT.
        Assert.Equal(20D, CDec(fis("TAKFISMALTOP")))
        Assert.Equal(24D, CDec(fis("TAKFISGENTOP")))
        Assert.Equal(New Date(2025, 2, 20), CDate(fis("TAKFISTERMINTAR")))
        Assert.Equal(2, TestOrtam.Tablo("SELECT * FROM " & TAL & "TAKHAR WHERE TAKHARFISREFNO=@p0", refNo).Rows.Count)
        ' At least one LOCKTABLE row of module 107 stays after the save.
        Assert.True(CInt(TestOrtam.Calistir("SELECT COUNT(*) FROM " & TAL & "LOCKTABLE WHERE LOCKMODUL=107")) >= 1)

        frm.Close()
        frm = New frm_teklif_takim
        frm.Show()
        ' A fresh form loads the saved set quotation by ref number and shows the stored rate as
        ' "34,5679".
        frm.eski_takim_teklifi(refNo)
        Assert.Equal("34,5679", frm.txtdovizkuru.Text)
        Dim gv = Al(Of GridView)(frm, "GridView1")
        gv.FocusedRowHandle = 0
        gv.SetRowCellValue(0, "TAKHARMIKTAR", 3)
        ' GridControl1 holds a DataGridView named "Grid"; the name is typed through its editing
        ' control so the edit path of the screen is used.
        Dim g = Al(Of DataGridView)(Al(Of GridControl)(frm, "GridControl1"), "Grid")
        g.CurrentCell = g(g.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.DataPropertyName = "TAKHARTAKIMADI").Index, 0)
        g.BeginEdit(True)
        g.Controls.OfType(Of DevExpress.XtraEditors.TextEdit).Single.Text = "Set AX"
        ' The price is typed into its cell as the screen shows amounts, with the group dots.
        g.CurrentCell = g(g.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.DataPropertyName = "TAKHARFIYAT").Index, 0)
        g.BeginEdit(True)
        ' "41.152,26" in tr-TR is 41152.26; with quantity 3 the line and goods total are 3 ×
        ' 41152.26 = 123456.78.
        g.EditingControl.Text = "41.152,26"
        Tikla(frm, "BarButtonItem1")
        ' Same ref and document number, one header for the customer: the second save updated.
        Assert.Equal(refNo.ToString, frm.txtrefno.Text)
        Assert.Equal(beklenen, frm.txtevrakno.Text)
        Assert.Equal(123456.78D, CDec(TestOrtam.Calistir("SELECT TAKFISMALTOP FROM " & TAL & "TAKFIS WHERE TAKFISREFNO=@p0", refNo)))
        Assert.Equal(34.5679D, CDec(TestOrtam.Calistir("SELECT TAKFISDOVFIYAT FROM " & TAL & "TAKFIS WHERE TAKFISREFNO=@p0", refNo)))
        Dim har = TestOrtam.Tablo("SELECT TAKHARTAKIMADI,TAKHARMIKTAR,TAKHARTUTAR FROM " & TAL & "TAKHAR WHERE TAKHARFISREFNO=@p0 ORDER BY TAKHARREFNO", refNo)
        Assert.Equal(2, har.Rows.Count)
        Assert.Equal(123456.78D, CDec(har.Rows(0)("TAKHARTUTAR")))
        Assert.Equal("Set AX", har.Rows(0)("TAKHARTAKIMADI"))
        Assert.Equal(1, CInt(TestOrtam.Calistir("SELECT COUNT(*) FROM " & TAL & "TAKFIS WHERE TAKFISCARKOD=@p0", k)))
    End Sub

    ' The save's checks stop before writing: no matched quotation, a closed customer, a
    ' quotation of another customer, and "no" to the question.
    <Fact>
    Public Sub TakimTeklifi_KaydetKontrolleriYazmadanDurur()
        Dim k = Anahtar()
        Dim frm = DoluTakim(k)
        ' Counts the customer's set headers; it must stay 0 after every refused save.
        Dim sayi = Function() CInt(TestOrtam.Calistir("SELECT COUNT(*) FROM " & TAL & "TAKFIS WHERE TAKFISCARKOD=@p0", k))

        ' An empty request number is refused as unmatched.
        frm.txttalepno.Text = ""
        Tikla(frm, "BarButtonItem1")
        Assert.Contains("Lütfen Takım Teklifini Prosesli/Düz Teklif İle Eşleştiriniz ...", TestOrtam.Mesajlar)

        Dim baska = Anahtar()
        Teklif(baska)
        ' The request number of another customer's quotation is refused as a customer mismatch.
        frm.txttalepno.Text = "TKL-" & baska
        TestOrtam.Cevapla(DialogResult.OK)
        Tikla(frm, "BarButtonItem1")
        Assert.Contains("Eşleştirmiş Olduğunuz Teklif İle Takım Teklifinde Belirtilen Müşteri Uyumsuz ...", TestOrtam.Mesajlar)

        frm.txttalepno.Text = "TKL-" & k
        ' Cancel to the question "save?" stops the save after asking.
        TestOrtam.Cevapla(DialogResult.Cancel)
        Tikla(frm, "BarButtonItem1")
        Assert.Contains("Ekrandaki Bilgiyi Kayıt Etmek İstediğinizden Emin misiniz ...", TestOrtam.Mesajlar)

        ' Marking the customer closed (CARCALFLAG 0) stops the save with its own message.
        TestOrtam.Calistir("UPDATE SIRKET..CARKART SET CARCALFLAG=0 WHERE CARKOD=@p0", k)
        TestOrtam.Cevapla(DialogResult.OK)
        Tikla(frm, "BarButtonItem1")
        Assert.Contains("Seçmiş Olduğunuz Müşteri Çalışma Durumu Kapalı Olarak İşaretlenmiş ...", TestOrtam.Mesajlar)
        Assert.Equal(0, sayi())
    End Sub

    ' "Teklif Listesi" lists saved set quotations; the pick loads it into the form and closes.
    <Fact>
    Public Sub TakimTeklifListesi_SecilenTeklifFormaYuklenir()
        Dim k = Anahtar()
        ' A set header written straight into TAKFIS, with two 75 lines below; its totals are 150
        ' and 180.
        Dim refNo = CInt(TestOrtam.Calistir("INSERT INTO " & TAL & "TAKFIS (TAKFISTAR,TAKFISEVRAKNO,TAKFISKARTTIPI,TAKFISCARKOD,TAKFISCARUNVAN,TAKFISTEKLIFNO,TAKFISTERMINTAR,
TAKFISODEMETIPI,TAKFISVADETAR,TAKFISTESLIMATSEKLI,TAKFISDOVTURU,TAKFISDOVFIYAT,TAKFISMALTOP,TAKFISKDVTOP,TAKFISGENTOP)
VALUES ('2025-01-10','LST-' + @p1,'Kayıtlı',@p0,'Liste Ltd.','TKL-' + @p0,'2025-02-20','Çek','2025-03-31','Fabrika Teslim','TL',1,150,30,180) SELECT SCOPE_IDENTITY()", k, k.Substring(0, 5)))
        For Each s In {"Set A", "Set B"}
            TestOrtam.Calistir("INSERT INTO " & TAL & "TAKHAR (TAKHARFISREFNO,TAKHARTAKIMADI,TAKHARMIKTAR,TAKHARFIYAT,TAKHARTUTAR) VALUES (@p0,@p1,1,75,75)", refNo, s)
        Next
        Dim frm As New frm_teklif_takim
        frm.yeni_takim_teklifi()
        frm.Show()
        ' BarButtonItem5 opens frm_tekliftakim_list; Enter on the focused row loads that quotation
        ' and closes the list.
        Assert.NotNull(Diyalog(Of frm_tekliftakim_list)(Sub() Tikla(frm, "BarButtonItem5"),
                                                        Sub(l)
                                                            Dim gv = Al(Of GridView)(l, "GridView1")
                                                            gv.FocusedRowHandle = Satir(gv, "TAKFISREFNO", refNo)
                                                            Cagir(l, "GridControl1_KeyDown", Al(Of Object)(l, "GridControl1"), New KeyEventArgs(Keys.Enter))
                                                        End Sub))
        Assert.False(Application.OpenForms.OfType(Of frm_tekliftakim_list).Any)
        Assert.Equal(refNo.ToString, frm.txtrefno.Text)
        Assert.Equal("Liste Ltd.", frm.txtcarunvan.Text)
        Assert.Equal("TKL-" & k, frm.txttalepno.Text)
        Dim gv1 = Al(Of GridView)(frm, "GridView1")
        ' The 2 saved lines come first, then the 51 empty rows: 53 in all.
        Assert.Equal(2 + 51, gv1.DataRowCount)
        Assert.Equal("Set B", gv1.GetRowCellValue(1, "TAKHARTAKIMADI"))
        Assert.Equal(150D, CDec(frm.txttoplam.Text))
        Assert.Equal(180D, CDec(frm.txtgentoplam.Text))
    End Sub

    ' Customer cards (new candidate, new customer, this customer), export of the lines, close with the question.
    <Fact>
    Public Sub TakimTeklifi_MusteriKartlariDisaAktarmaVeKapatmaSorusu()
        Dim k = Anahtar()
        Dim frm = DoluTakim(k)
        ' BarButtonItem12 opens a new candidate card in the Ihracat module, 13 a new card in the
        ' Taldelor module, and 11 this customer's own card.
        Assert.NotNull(Diyalog(Of FrmCariKart)(Sub() Tikla(frm, "BarButtonItem12"),
                                               Sub(c)
                                                   Assert.Equal(Moduller.Ihracat, c.Modul)
                                                   Assert.True(c.Aday)
                                               End Sub))
        Assert.NotNull(Diyalog(Of FrmCariKart)(Sub() Tikla(frm, "BarButtonItem13"),
                                               Sub(c)
                                                   Assert.Equal(Moduller.Taldelor, c.Modul)
                                                   Assert.False(c.Aday)
                                               End Sub))
        Assert.NotNull(Diyalog(Of FrmCariKart)(Sub() Tikla(frm, "BarButtonItem11"),
                                               Sub(c) Assert.Equal("Takım Ltd.", c.Alan("CARUNVAN").Text)))

        Dim gc = Al(Of DevExpress.XtraEditors.GroupControl)(frm, "GroupControl2")
        Dim dosya = Path.Combine(Path.GetTempPath(), "takim" & k & ".csv")
        ' GroupControl2's header button with GroupIndex 4 exports the lines titled "Takım Teklifi
        ' Kalemleri".
        Assert.NotNull(Diyalog(Of ObredexForms.FrmExport)(Sub() gc.RaiseCustomButtonClick(gc.CustomHeaderButtons.Cast(Of DevExpress.XtraEditors.ButtonPanel.IBaseButton).Single(Function(b) b.Properties.GroupIndex = 4)),
                                                          Sub(x)
                                                              Assert.Equal("Takım Teklifi Kalemleri", x.Baslik)
                                                              x.Aktar(dosya)
                                                          End Sub))
        Assert.Contains("Set A", File.ReadAllText(dosya))

        ' Cancel to the close question keeps the form open; OK then closes and disposes it.
        TestOrtam.Cevapla(DialogResult.Cancel)
        frm.Close()
        Assert.False(frm.IsDisposed)
        Assert.Contains("Pencereyi Kapatmak İstediğinizden Emin misiniz ...", TestOrtam.Mesajlar)
        TestOrtam.Cevapla(DialogResult.OK)
        frm.Close()
        Assert.True(frm.IsDisposed)
    End Sub

    ' The price-per-kg and cost quotations open from the start's menu with their controls.
    <Fact>
    Public Sub AgirlikVeMaliyetTeklifi_BaslangictanTumKontrolleriyleAcilir()
        ' The start form's menu opens each screen by its text; the opened one is taken as the last
        ' MDI child.
        Dim ana = CType(Islemler.MdiForm, FrmAna)
        ana.Menuler.Items.Cast(Of ToolStripItem).Single(Function(m) m.Text = "Kg Fiyatlı Teklif").PerformClick()
        Dim agirlik = Assert.IsType(Of frm_teklif_agirlik)(ana.MdiChildren.Last)
        ana.Menuler.Items.Cast(Of ToolStripItem).Single(Function(m) m.Text = "Maliyet Teklifi").PerformClick()
        Dim maliyet = Assert.IsType(Of frm_teklif_maliyet)(ana.MdiChildren.Last)
        For Each f As Form In {agirlik, maliyet}
            Assert.Same(ana, f.MdiParent)
            ' The form's own non-public control properties, its designer controls; more than 20
            ' must exist and none may be Nothing after opening.
            Dim alanlar = f.GetType().GetProperties(BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly).Where(Function(p) GetType(Control).IsAssignableFrom(p.PropertyType)).ToList
            Assert.True(alanlar.Count > 20, f.Name & ": " & alanlar.Count)
            For Each p In alanlar
                Assert.True(p.GetValue(f) IsNot Nothing, f.Name & "." & p.Name)
            Next
            f.Close()
        Next
    End Sub
End Class
