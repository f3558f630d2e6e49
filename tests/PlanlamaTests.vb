Imports ObredexCariForms

' Planning screens: frm_planlama_teklif, frm_planlama_teklif_list, frm_lantek_list, FrmPlanlamaNestingEmri.
Public Class PlanlamaTests
    ''' <summary>
    ''' Lan and Sir are three-part name prefixes (database, default schema, then the table), so one
    ''' connection can reach tables in both the LANTEK and SIRKET databases that Hazirla signs in
    ''' with.
    ''' </summary>
    Const Lan As String = "LANTEK.."
    Const Sir As String = "SIRKET.."

    ''' <summary>
    ''' Every test that needs the plan form starts here: sign in once, answer message boxes with OK
    ''' (Cevapla also empties Mesajlar, so each test starts with no recorded messages), then show
    ''' the form with a fresh plan.
    ''' </summary>
    Private Shared Function YeniPlan() As frm_planlama_teklif
        TestOrtam.Hazirla()
        TestOrtam.Cevapla(DialogResult.OK)
        ' The machine-time grid has one row per MAKTIP row, and several tests set values on its
        ' row 0, so an empty MAKTIP table gets one 'LAZER' row before the form loads.
        If CInt(TestOrtam.Calistir("SELECT COUNT(*) FROM " & Sir & "MAKTIP")) = 0 Then TestOrtam.Calistir("INSERT INTO " & Sir & "MAKTIP(MAKTIPACIKLAMA) VALUES('LAZER')")
        Dim f As New frm_planlama_teklif
        f.Show()
        f.Yeni_planlama_teklif()
        Return f
    End Function

    ' A Lantek record with two parts, their drawings and one sheet need; returns its LANTEKFISID.
    Private Shared Function LantekKaydi(talepNo As String, carKod As String, tip As String, Optional parcali As Boolean = True) As Integer
        ' The request folder is CustomerFilePath\first four characters\full request number; for a
        ' request "TLAB12CD34EF" that is ...\TLAB\TLAB12CD34EF. Callers pass a two-letter prefix
        ' plus a ten-character key, so Substring(0, 4) always has enough characters.
        Directory.CreateDirectory(Path.Combine(ObredexCommon.Islemler.Lantek.CustomerFilePath, talepNo.Substring(0, 4), talepNo))
        ' @p0 (Now) fills both the record date and the added date, and @p1 builds the job
        ' reference as 'JOB-' plus the request number. SCOPE_IDENTITY in the same batch returns
        ' the new identity, which ExecuteScalar hands back as a decimal, hence CInt. The status
        ' starts as 'Termin Bekliyor', the value that deleting the plan restores later.
        Dim id = CInt(TestOrtam.Calistir("INSERT INTO " & Lan & "TSACLANTEKFIS(LANTEKFISTAR,LANTEKFISTALEPNO,LANTEKFISCARKOD,LANTEKFISCARUNVAN,LANTEKFISDURUM,LANTEKFISJOBREF,LANTEKDOSYAADI,LANTEKFISTIP,LANTEKFISEKLEMETAR)" &
                                         " VALUES(@p0,@p1,@p2,'Lantek Ünvan','Termin Bekliyor','JOB-' + @p1,'dosya.lbr',@p3,@p0)" & vbCrLf & "SELECT SCOPE_IDENTITY()", Now, talepNo, carKod, tip))
        ' With parcali False the record has no parts and no sheet need; it serves the
        ' nothing-to-copy case and plans whose parts don't matter.
        If parcali Then
            ' Each array holds the part number, material, thickness, quantity, net, gross, time,
            ' width and length. The two parts differ in both material and thickness (S235/5 and
            ' S355/8), which is why grouping gives two rows, and PRC-A's length of 200 is the
            ' PLNTEKUZUNLUK expected after copying.
            For Each p In {New Object() {"PRC-A", "S235", 5.0, 2, 10.5, 12.0, "00:10:00", 100.0, 200.0}, New Object() {"PRC-B", "S355", 8.0, 3, 20.0, 22.0, "00:20:00", 300.0, 400.0}}
                ' p(0) fills both PrdRefNo and PrdRef, and the drawing path is built as
                ' 'C:\cizim\' plus the part number plus '.png', so the lists show the file names
                ' PRC-A.png and PRC-B.png.
                TestOrtam.Calistir("INSERT INTO " & Lan & "TSACLANTEKPARHAR(LANTEKPARHARFISID,PrdRefNo,PrdRef,DIS_MatRef,DIS_Thickness,ADET,TOPLAMNET,TOPLAMBRUT,SURE,WrkRef,DIS_Width,DIS_Length,Image)" &
                                   " VALUES(@p0,@p1,@p1,@p2,@p3,@p4,@p5,@p6,@p7,'LAZER',@p8,@p9,'C:\cizim\' + @p1 + '.png')", id, p(0), p(1), p(2), p(3), p(4), p(5), p(6), p(7), p(8))
            Next
            ' This is the single sheet-need row that the copied plan and the type 3 order each
            ' show as one row in GridView5.
            TestOrtam.Calistir("INSERT INTO " & Lan & "TSACLANTEKHAR(LANTEKHARFISID,LANTEKHARTALEPNO,Kalite,JobRef,[Kalınlık],Quantity,Uzunluk,[Genişlik],SWeight) VALUES(@p0,@p1,'S235','JOB',5,2,3000,1500,176)", id, talepNo)
        End If
        Return id
    End Function

    ''' <summary>
    ''' Reads one field from every data row as text. Convert.ToString turns DBNull and Nothing into
    ''' "", so blank cells compare equal to "".
    ''' </summary>
    Private Shared Function Satirlar(v As DevExpress.XtraGrid.Views.Grid.GridView, alan As String) As String()
        Return Enumerable.Range(0, v.DataRowCount).Select(Function(i) Convert.ToString(v.GetRowCellValue(i, alan))).ToArray
    End Function

    ' A new plan (asked first while unsaved) has blank lines and one zero-time row per machine type.
    <Fact>
    Public Sub YeniPlan_BosSatirlarVeSifirSureliMakineTipleri()
        Dim f = YeniPlan()
        ' The machine type is added after the form has loaded, so the count check below holds only
        ' if starting a new plan reads MAKTIP again.
        TestOrtam.Calistir("INSERT INTO " & Sir & "MAKTIP(MAKTIPACIKLAMA) VALUES(@p0)", "MAK" & Anahtar())
        ' Editing the note marks the plan as unsaved, and that unsaved state is what makes the
        ' new-plan button ask first.
        f.txtnot.Text = "değişti"
        Assert.True(f.bekle)
        ' With "no" as the answer the question is asked once and the edited note survives; the OK
        ' answer that follows lets the reset happen.
        TestOrtam.Cevapla(DialogResult.Cancel)
        f.BarButtonItem4.PerformClick()
        Assert.Single(TestOrtam.Mesajlar)
        Assert.Equal("değişti", f.txtnot.Text)
        TestOrtam.Cevapla(DialogResult.OK)
        f.BarButtonItem4.PerformClick()
        Assert.Equal("", f.txtnot.Text)
        Assert.False(f.bekle)
        ' A reset plan starts with eleven empty lines, none of which has an operation.
        Assert.Equal(11, f.GridView2.DataRowCount)
        Assert.All(Satirlar(f.GridView2, "PLNTEKISLEM"), Sub(s) Assert.Equal("", s))
        Assert.Equal(CInt(TestOrtam.Calistir("SELECT COUNT(*) FROM " & Sir & "MAKTIP")), f.GridView4.DataRowCount)
        ' The time cells hold zero rather than blank, since CDec would fail on "".
        Assert.All(Satirlar(f.GridView4, "PLNSUREZAMAN"), Sub(s) Assert.Equal(0D, CDec(s)))
        f.Close()
    End Sub

    ' The Lantek list filters, shows parts/drawings/folder, and a double-click copies it into the plan.
    <Fact>
    Public Sub LantekListesi_SuzerVeCiftTiklamaPlanaKopyalar()
        ' The request number and customer code share one unique key, so the pattern "T*" plus the
        ' key matches only this test's record.
        Dim k = Anahtar(), talep = "TL" & k, car = "C" & k
        ' A CARKART row makes the customer count as "Kayıtlı" and supplies the title that the
        ' copied plan must show.
        TestOrtam.Calistir("INSERT INTO " & Sir & "CARKART(CARKOD,CARUNVAN) VALUES(@p0,'Kayıtlı Müşteri')", car)
        Dim id = LantekKaydi(talep, car, "Proje Teklifi")
        Dim f = YeniPlan()
        Dim l As New frm_lantek_list(f)
        l.Show()
        l.txtteklifno.Text = "T*" & k   ' "*" is a wildcard
        Assert.Equal(1, l.GridView1.DataRowCount)
        l.GridView1.FocusedRowHandle = 0
        ' Setting FocusedRowHandle alone isn't relied on: the focus handler is called directly, as
        ' its event would call it, to fill the parts, drawings and folder path.
        Cagir(l, "GridView1_FocusedRowObjectChanged", l.GridView1, Nothing)
        Assert.Equal(2, l.GridView2.DataRowCount)
        ' The drawing names are sorted first because the order in which the grid lists them is not
        ' fixed.
        Assert.Equal({"PRC-A.png", "PRC-B.png"}, Satirlar(l.GridView3, "Dosya").OrderBy(Function(s) s).ToArray)
        Assert.EndsWith(talep, l.txtyol.Text)
        ' a missing request folder empties only the file list and its path
        Directory.Delete(Path.Combine(ObredexCommon.Islemler.Lantek.CustomerFilePath, talep.Substring(0, 4), talep))
        ' LantekKaydi created this folder empty, so the non-recursive delete succeeds; refocusing
        ' then reads the same record again with its folder gone.
        Cagir(l, "GridView1_FocusedRowObjectChanged", l.GridView1, Nothing)
        Assert.Equal("", l.txtyol.Text)
        Assert.Equal(2, l.GridView2.DataRowCount)
        ' The double-click copies the focused record into the plan form passed to the list's
        ' constructor, then hides the list.
        Cagir(l, "GridControl1_DoubleClick", l.GridControl1, EventArgs.Empty)
        Assert.False(l.Visible)
        Assert.Equal(id.ToString, f.txtlantekid.Text)
        Assert.Equal(talep, f.txttalepno.Text)
        Assert.Equal("Kayıtlı", f.txtkarttipi.Text)
        Assert.Equal("Kayıtlı Müşteri", f.txtcarunvan.Text)
        ' The plan keeps its blank lines as well, so the parts are checked with Contains and
        ' located by index instead of by position.
        Dim parcalar = Satirlar(f.GridView2, "PLNTEKPARCANO").ToList
        Assert.Contains("PRC-A", parcalar)
        Assert.Contains("PRC-B", parcalar)
        Dim a = parcalar.IndexOf("PRC-A")
        ' Time and length come from PRC-A's SURE ("00:10:00") and DIS_Length (200).
        Assert.Equal("00:10:00", f.GridView2.GetRowCellValue(a, "PLNTEKSURE").ToString)
        Assert.Equal(200.0, CDbl(f.GridView2.GetRowCellValue(a, "PLNTEKUZUNLUK")))
        ' The two drawings become two rows, and the one TSACLANTEKHAR row becomes one sheet-need
        ' row.
        Assert.Equal(2, f.GridView3.DataRowCount)
        Assert.Equal(1, f.GridView5.DataRowCount)
        f.Close()
    End Sub

    ' "Normal Teklif" parts are grouped, Delete clears a filter box, and no parts means nothing to copy.
    <Fact>
    Public Sub LantekListesi_NormalTeklifGruplanir_ParcasizKayitKopyalanmaz()
        Dim k = Anahtar()
        ' The first record is a "Normal Teklif" with parts; the second, a "Proje Teklifi" without
        ' parts, serves the failed copy.
        LantekKaydi("TN" & k, "", "Normal Teklif")
        LantekKaydi("TB" & k, "", "Proje Teklifi", parcali:=False)
        Dim f = YeniPlan()
        ' A marker note that must survive the refused copy, showing the plan was left untouched.
        f.txtnot.Text = "eski"
        Dim l As New frm_lantek_list(f)
        l.Show()
        l.txtteklifno.Text = "TN" & k
        l.GridView1.FocusedRowHandle = 0
        Cagir(l, "GridView1_FocusedRowObjectChanged", l.GridView1, Nothing)
        Assert.Equal(2, l.GridView2.DataRowCount)        ' one per material/thickness
        ' A grouped row stands for a material and thickness, not for a single part, so it carries
        ' no part number.
        Assert.Equal("", l.GridView2.GetRowCellValue(0, "PrdRefNo").ToString)
        ' The filter box treats Delete as "clear".
        l.txtteklifno.SendKey(New KeyEventArgs(Keys.Delete))
        Assert.Equal("", l.txtteklifno.Text)
        ' An empty filter lists every record in the database, so only a lower bound is checked: at
        ' least this test's two records.
        Assert.True(l.GridView1.DataRowCount >= 2)
        l.txtteklifno.Text = "TB" & k
        Cagir(l, "GridView1_FocusedRowObjectChanged", l.GridView1, Nothing)
        TestOrtam.Cevapla(DialogResult.OK)
        ' The record has no part rows, so the copy is refused with a message and nothing reaches
        ' the plan.
        Cagir(l, "GridControl1_DoubleClick", l.GridControl1, EventArgs.Empty)
        Assert.Contains("Oluşturulacak Kayıt Bulunamadı ...", TestOrtam.Mesajlar)
        Assert.Equal("eski", f.txtnot.Text)
        l.Close() : f.Close()
    End Sub

    ' The list's other "create" button copies the focused record like the double-click.
    <Fact>
    Public Sub LantekListesi_TeklifFisiOlusturButonuKopyalar()
        Dim k = Anahtar(), talep = "TK" & k
        Dim id = LantekKaydi(talep, "", "Proje Teklifi")
        Dim f = YeniPlan()
        Dim l As New frm_lantek_list(f)
        l.Show()
        l.txtteklifno.Text = talep
        Cagir(l, "GridView1_FocusedRowObjectChanged", l.GridView1, Nothing)
        ' BarButtonItem1 on the list copies into the plan through the same path as the
        ' double-click.
        l.BarButtonItem1.PerformClick()
        Assert.Equal(id.ToString, f.txtlantekid.Text)
        Assert.Contains("PRC-B", Satirlar(f.GridView2, "PLNTEKPARCANO"))
        ' a part without a time stops the copy, and the error is shown
        TestOrtam.Calistir("UPDATE " & Lan & "TSACLANTEKPARHAR SET SURE=NULL WHERE LANTEKPARHARFISID=@p0", LantekKaydi("TU" & k, "", "Proje Teklifi"))
        ' A second list instance is opened on the same plan form for the record without times.
        Dim m As New frm_lantek_list(f)
        m.Show()
        m.txtteklifno.Text = "TU" & k
        Cagir(m, "GridView1_FocusedRowObjectChanged", m.GridView1, Nothing)
        TestOrtam.Cevapla(DialogResult.OK)
        m.BarButtonItem1.PerformClick()
        ' Only the one error message appears; no success or other message follows.
        Assert.Single(TestOrtam.Mesajlar)
        m.Close() : f.Close()
    End Sub

    ' Save (new handler), then open through frm_planlama_teklif_list.
    <Fact>
    Public Sub Kaydet_ListedenAcilincaHerSeyGeriGelir()
        Dim k = Anahtar(), talep = "TS" & k, car = "C" & k
        TestOrtam.Calistir("INSERT INTO " & Sir & "CARKART(CARKOD,CARUNVAN) VALUES(@p0,'Kaydet Müşteri')", car)
        ' One customer note, which should come back as the single row of GridView10 once the plan
        ' is reopened.
        TestOrtam.Calistir("INSERT INTO " & Sir & "CARDETAY(CARDETKOD,CARDETSIRANO,CARDETBOLUM,CARDETNOT) VALUES(@p0,1,'Üretim','not 1')", car)
        Dim id = LantekKaydi(talep, car, "Proje Teklifi")
        ' TeklifNo is the record's id, and this one row becomes the drawing "x.png" that the
        ' reopened plan shows.
        TestOrtam.Calistir("INSERT INTO " & Lan & "TeklifDetay(TeklifNo,ImagePath,Kalinlik,Islem,Matref,Adet) VALUES(@p0,'C:\cizim\x.png',5,'LAZER','S235',2)", id)
        Dim klasor = Path.Combine(ObredexCommon.Islemler.Lantek.CustomerFilePath, talep.Substring(0, 4), talep)
        Directory.CreateDirectory(klasor)
        ' A file in the request folder, which the reopened plan's folder list must show by name.
        File.WriteAllText(Path.Combine(klasor, "talep.txt"), "x")
        Dim f = YeniPlan()
        Dim l As New frm_lantek_list(f)
        l.Show()
        l.txtteklifno.Text = talep
        Cagir(l, "GridView1_FocusedRowObjectChanged", l.GridView1, Nothing)
        Cagir(l, "GridControl1_DoubleClick", l.GridControl1, EventArgs.Empty)
        f.txtnot.Text = "plan notu"
        f.GridView4.FocusedRowHandle = 0
        ' Time 2.5 at price 40 gives an amount of 2.5 × 40 = 100, which is checked after
        ' reopening.
        f.GridView4.SetRowCellValue(0, "PLNSUREZAMAN", 2.5D)
        f.GridView4.SetRowCellValue(0, "PLNSUREFIYAT", 40D)
        ' Machine-type rows are found by name after reopening, since their order on the reloaded
        ' form isn't assumed.
        Dim tezgah = f.GridView4.GetRowCellValue(0, "MAKTIPACIKLAMA")
        ' the number the new plan takes was a deleted plan's, whose machine times stayed behind
        TestOrtam.Calistir("INSERT INTO " & Lan & "TSACPLNSURE(PLNSUREREFNO,PLNSURETEZGAH,PLNSUREZAMAN) SELECT ISNULL(MAX(PLNTEKREFNO),0)+1,'ESKI',9 FROM " & Lan & "TSACPLNTEK")
        TestOrtam.Cevapla(DialogResult.OK)
        f.BarButtonItem1.PerformClick()
        Assert.Contains("Kayıt İşlemi Başarıyla Tamamlandı ...", TestOrtam.Mesajlar.ToArray)
        ' The number under which the plan was saved is read from the form and used for every check
        ' that follows.
        Dim refno = CInt(f.txtrefno.Text)
        Assert.False(f.bekle)
        Assert.Equal(1, CInt(TestOrtam.Calistir("SELECT COUNT(*) FROM " & Lan & "TSACPLNSURE WHERE PLNSUREREFNO=@p0", refno)))
        Assert.Equal(0, CInt(TestOrtam.Calistir("SELECT COUNT(*) FROM " & Lan & "TSACPLNTEK WHERE PLNTEKREFNO=@p0 AND PLNTEKTEKLIFNO IS NOT NULL", refno)))
        ' Two lines are stored, one per copied part; the blank lines are not saved.
        Assert.Equal(2, CInt(TestOrtam.Calistir("SELECT COUNT(*) FROM " & Lan & "TSACPLNTEK WHERE PLNTEKREFNO=@p0", refno)))
        ' Saving a plan on a record moves the record's status to "Oluşturuldu".
        Assert.Equal("Oluşturuldu", TestOrtam.Calistir("SELECT LANTEKFISDURUM FROM " & Lan & "TSACLANTEKFIS WHERE LANTEKFISID=@p0", id))
        f.Close()

        Dim liste As New frm_planlama_teklif_list(True)
        liste.Show()
        ' The saved plan is located among all listed plans by its number, and its row handle is
        ' then focused.
        Dim h = Array.IndexOf(Satirlar(liste.GridView1, "PLNTEKREFNO"), refno.ToString)
        Assert.True(h >= 0)
        liste.GridView1.FocusedRowHandle = h
        Cagir(liste, "GridControl1_DoubleClick", liste.GridControl1, EventArgs.Empty)
        Assert.Equal(DialogResult.OK, liste.DialogResult)
        ' Double-clicking closes the list with OK and leaves the chosen plan's number in
        ' Result(0).
        Assert.Equal(refno, liste.Result(0).RefNo)

        ' A separate form g is used, so everything checked below has to come back from the
        ' database.
        Dim g = YeniPlan()
        g.Eski_planlama_teklif(liste.Result(0).RefNo)
        Assert.Equal(refno.ToString, g.txtrefno.Text)
        Assert.Equal("Oluşturuldu", g.txtdurum.Text)
        Assert.Equal("plan notu", g.txtnot.Text)
        Assert.Equal(car, g.txtcarkod.Text)
        Assert.Equal(talep, g.txttalepno.Text)
        ' The plan has no quotation, so the quotation reference stays blank.
        Assert.Equal("", g.txtteklifrefno.Text)
        Assert.Equal({"PRC-A", "PRC-B"}, Satirlar(g.GridView2, "PLNTEKPARCANO").Where(Function(s) s <> "").OrderBy(Function(s) s).ToArray)
        Dim r = Array.IndexOf(Satirlar(g.GridView4, "MAKTIPACIKLAMA"), tezgah.ToString)
        ' The stored time and price must give back the amount 2.5 × 40 = 100.
        Assert.Equal(100D, CDec(g.GridView4.GetRowCellValue(r, "PLNSURETUTAR")))
        Assert.Equal(1, g.GridView3.DataRowCount)
        Assert.Equal("x.png", g.GridView3.GetRowCellValue(0, "Dosya"))
        Assert.Equal(1, g.GridView10.DataRowCount)
        Assert.Equal(1, g.GridView5.DataRowCount)
        Assert.Contains("talep.txt", Satirlar(g.GridView1, "name"))
        ' saving again replaces the rows instead of adding
        g.BarButtonItem1.PerformClick()
        ' After the second save, the line count (2) and time-row count (1) are the same as after
        ' the first.
        Assert.Equal(2, CInt(TestOrtam.Calistir("SELECT COUNT(*) FROM " & Lan & "TSACPLNTEK WHERE PLNTEKREFNO=@p0", refno)))
        Assert.Equal(1, CInt(TestOrtam.Calistir("SELECT COUNT(*) FROM " & Lan & "TSACPLNSURE WHERE PLNSUREREFNO=@p0", refno)))
        ' a plan never updated, opened next, shows no update date
        Assert.NotEqual("", g.txtguncellemetar.Text)
        ' PlanKaydi writes a plan without an update date on the same record; loading it must clear
        ' the date that the previous plan left in the field.
        g.Eski_planlama_teklif(PlanKaydi(id, "Oluşturuldu", 0))
        Assert.Equal("", g.txtguncellemetar.Text)
        g.Close()
    End Sub

    ' Error path: a plan without lines is not saved.
    <Fact>
    Public Sub Kaydet_SatirsizPlanKaydedilmez()
        Dim f = YeniPlan()
        ' The row count is taken before the save attempt, so the check below proves nothing was
        ' written.
        Dim once = CInt(TestOrtam.Calistir("SELECT COUNT(*) FROM " & Lan & "TSACPLNTEK"))
        ' The new plan's lines have no operation, which counts as having nothing to save.
        f.BarButtonItem1.PerformClick()
        Assert.Contains("Kayıt Edilecek Satır Bulunamadı ...", TestOrtam.Mesajlar.ToArray)
        Assert.Equal(once, CInt(TestOrtam.Calistir("SELECT COUNT(*) FROM " & Lan & "TSACPLNTEK")))
        Assert.Equal("", f.txtrefno.Text)
        f.Close()
    End Sub

    ' Customer by code: CARKART (Kayıtlı), SATKART (Kayıtsız), else the customer list.
    <Fact>
    Public Sub MusteriKodu_KayitliKayitsizVeListe()
        Dim k = Anahtar()
        ' "CK" plus the key exists only in CARKART, with one note, and "SK" plus the key only in
        ' SATKART.
        TestOrtam.Calistir("INSERT INTO " & Sir & "CARKART(CARKOD,CARUNVAN) VALUES(@p0,'Kayıtlı A')", "CK" & k)
        TestOrtam.Calistir("INSERT INTO " & Sir & "CARDETAY(CARDETKOD,CARDETSIRANO,CARDETBOLUM,CARDETNOT) VALUES(@p0,1,'Satış','n')", "CK" & k)
        TestOrtam.Calistir("INSERT INTO " & Sir & "SATKART(SATKOD,SATUNVAN) VALUES(@p0,'Aday B')", "SK" & k)
        Dim f = YeniPlan()
        f.txtcarkod.Text = "CK" & k
        ' Enter in the code box looks the code up.
        f.txtcarkod.SendKey(New KeyEventArgs(Keys.Enter))
        Assert.Equal("Kayıtlı A", f.txtcarunvan.Text)
        Assert.Equal("Kayıtlı", f.txtkarttipi.Text)
        f.txtcarkod.Text = "SK" & k
        ' The editor's first button performs the same lookup as Enter.
        f.txtcarkod.PerformClick(f.txtcarkod.Properties.Buttons(0))
        Assert.Equal("Aday B", f.txtcarunvan.Text)
        Assert.Equal("Kayıtsız", f.txtkarttipi.Text)
        Dim aranan As String = Nothing
        f.txtcarkod.Text = "YOK" & k
        ' An unknown code opens FrmListCarKart modally. The timer in Diyalog reaches it inside
        ' that modal loop, records the prefilled search text, adds a choice and sets DialogResult
        ' to OK, which closes the modal form, so Diyalog doesn't close it again.
        Diyalog(Of FrmListCarKart)(Sub() f.txtcarkod.SendKey(New KeyEventArgs(Keys.Enter)),
                                   Sub(liste)
                                       aranan = liste.txtAra.Text
                                       liste.Result.Add(New CarKartSecim With {.CarKod = "CK" & k})
                                       liste.DialogResult = DialogResult.OK
                                   End Sub)
        ' The list opened already searching for the code that was typed.
        Assert.Equal("YOK" & k, aranan)
        Assert.Equal("CK" & k, f.txtcarkod.Text)
        Assert.Equal("Kayıtlı", f.txtkarttipi.Text)
        ' Choosing a code through the list also loads that customer's notes.
        Assert.Equal(1, f.GridView10.DataRowCount)    ' the notes follow the code
        ' an unknown code whose list is cancelled empties the title and the card type
        f.txtcarkod.Text = "YOK" & k
        ' With no handler given, Diyalog closes the list while its DialogResult is still None;
        ' closing a modal form that way gives Cancel.
        Diyalog(Of FrmListCarKart)(Sub() f.txtcarkod.SendKey(New KeyEventArgs(Keys.Enter)))
        Assert.Equal("", f.txtcarunvan.Text & f.txtkarttipi.Text)
        f.txtcarkod.Text = ""
        ' Clearing the code also clears the notes grid.
        Assert.Equal(0, f.GridView10.DataRowCount)
        f.Close()
    End Sub

    ' Amount = time x price; Degistir dates lines with an operation; Ctrl+Insert/Delete/*.
    <Fact>
    Public Sub SureTutari_TerminDegistir_VeSatirTuslari()
        Dim f = YeniPlan()
        f.GridView4.FocusedRowHandle = 0
        f.GridView4.SetRowCellValue(0, "PLNSUREZAMAN", 2.5D)
        f.GridView4.SetRowCellValue(0, "PLNSUREFIYAT", 40D)
        ' The amount is derived on the row: 2.5 × 40 = 100.
        Assert.Equal(100D, CDec(f.GridView4.GetRowCellValue(0, "PLNSURETUTAR")))
        f.GridView2.SetRowCellValue(0, "PLNTEKISLEM", "LAZER")
        ' Only row 0 gets an operation, so only that row is to receive a deadline.
        f.GridView2.SetRowCellValue(0, "PLNTEKKALITE", "S235")
        ' no date: told, nothing changes
        f.txtzaman.PerformClick(f.txtzaman.Properties.Buttons(1))
        ' The date box is still empty at this point.
        Assert.Contains("Lütfen Termin Tarihi Girişi Sağlayınız ...", TestOrtam.Mesajlar.ToArray)
        f.txtzaman.EditValue = New Date(2031, 3, 15)
        TestOrtam.Cevapla(DialogResult.OK)
        ' Button 1 of the date box copies the date to the lines.
        f.txtzaman.PerformClick(f.txtzaman.Properties.Buttons(1))
        Assert.Equal(New Date(2031, 3, 15), CDate(f.GridView2.GetRowCellValue(0, "PLNTEKTERMINTAR")).Date)
        ' Row 1 has no operation, so its deadline stays DBNull.
        Assert.True(IsDBNull(f.GridView2.GetRowCellValue(1, "PLNTEKTERMINTAR")))
        Dim n = f.GridView2.DataRowCount
        Cagir(f, "GridControl2_EditorKeyDown", f.GridControl2, New KeyEventArgs(Keys.Insert Or Keys.Control))
        ' Ctrl+Insert adds one line.
        Assert.Equal(n + 1, f.GridView2.DataRowCount)
        f.GridView2.FocusedRowHandle = 1
        f.GridView2.FocusedColumn = f.GridColumn4
        ' Ctrl+* copies the focused column's value from the row above, so row 1 gets row 0's S235;
        ' the check reads PLNTEKKALITE, the field this column shows.
        Cagir(f, "GridControl2_EditorKeyDown", f.GridControl2, New KeyEventArgs(Keys.Multiply Or Keys.Control))
        Assert.Equal("S235", f.GridView2.GetRowCellValue(1, "PLNTEKKALITE").ToString)
        ' the first row has none above it: its cell keeps its value
        f.GridView2.FocusedRowHandle = 0
        ' Row 0 has no row above it, so nothing is copied.
        Cagir(f, "GridControl2_EditorKeyDown", f.GridControl2, New KeyEventArgs(Keys.Multiply Or Keys.Control))
        Assert.Equal("S235", f.GridView2.GetRowCellValue(0, "PLNTEKKALITE").ToString)
        Cagir(f, "GridControl2_EditorKeyDown", f.GridControl2, New KeyEventArgs(Keys.Delete Or Keys.Control))
        Assert.Equal(n, f.GridView2.DataRowCount)
        ' Ctrl+Delete removed row 0, so the old row 1 moved up; it reads S235 because of the
        ' earlier copy.
        Assert.Equal("S235", f.GridView2.GetRowCellValue(0, "PLNTEKKALITE").ToString)
        f.Close()
    End Sub

    ' A saved plan of one line on a Lantek record, put in directly.
    Private Shared Function PlanKaydi(lantekId As Integer, durum As String, teklifNo As Integer) As Integer
        ' The next plan number is the highest PLNTEKREFNO plus one, or 1 when the table is empty.
        Dim refno = CInt(TestOrtam.Calistir("SELECT ISNULL(MAX(PLNTEKREFNO),0)+1 FROM " & Lan & "TSACPLNTEK"))
        ' The single line is fixed to 'LAZER' with an empty customer code. durum drives the status
        ' locks; teklifNo 77 in the lock test marks a plan with a quotation, and the other callers
        ' pass 0.
        TestOrtam.Calistir("INSERT INTO " & Lan & "TSACPLNTEK(PLNTEKREFNO,PLNTEKSIRANO,PLNTEKISLEM,PLNTEKDURUM,PLNTEKLANTEKID,PLNTEKTEKLIFNO,PLNTEKCARKOD,PLNTEKTAR) VALUES(@p0,1,'LAZER',@p1,@p2,@p3,'',@p4)", refno, durum, lantekId, teklifNo, Now)
        Return refno
    End Function

    ' Give the deadline (status on plan and Lantek record, in one transaction) and delete.
    <Fact>
    Public Sub TerminVer_VeSil()
        ' Parts don't matter here, so the record gets none.
        Dim id = LantekKaydi("TT" & Anahtar(), "", "Proje Teklifi", False)
        Dim refno = PlanKaydi(id, "Oluşturuldu", 0)
        Dim f = YeniPlan()
        ' a plan never saved has no deadline to give: its error is shown
        f.BarButtonItem3.PerformClick()
        ' The new, unsaved plan gets exactly one message: the error.
        Assert.Single(TestOrtam.Mesajlar)
        f.Eski_planlama_teklif(refno)
        f.BarButtonItem3.PerformClick()
        ' The plan's line and its record both carry the new status.
        Assert.Equal("Termin Verildi", TestOrtam.Calistir("SELECT PLNTEKDURUM FROM " & Lan & "TSACPLNTEK WHERE PLNTEKREFNO=@p0", refno))
        Assert.Equal("Termin Verildi", TestOrtam.Calistir("SELECT LANTEKFISDURUM FROM " & Lan & "TSACLANTEKFIS WHERE LANTEKFISID=@p0", id))
        Assert.Equal("Termin Verildi", f.txtdurum.Text)
        ' Once the deadline is given, the button is disabled.
        Assert.False(f.BarButtonItem3.Enabled)
        ' a save after it leaves the Lantek record as it is
        f.BarButtonItem1.PerformClick()
        ' The save keeps the record at "Termin Verildi" instead of moving it back to
        ' "Oluşturuldu".
        Assert.Equal("Termin Verildi", TestOrtam.Calistir("SELECT LANTEKFISDURUM FROM " & Lan & "TSACLANTEKFIS WHERE LANTEKFISID=@p0", id))
        ' delete, answered "no" first
        TestOrtam.Cevapla(DialogResult.Cancel)
        f.BarButtonItem7.PerformClick()
        ' With "no" as the answer, the line is still there.
        Assert.Equal(1, CInt(TestOrtam.Calistir("SELECT COUNT(*) FROM " & Lan & "TSACPLNTEK WHERE PLNTEKREFNO=@p0", refno)))
        TestOrtam.Cevapla(DialogResult.OK)
        f.BarButtonItem7.PerformClick()
        Assert.Contains("Kayıt Silindi ...", TestOrtam.Mesajlar.ToArray)
        Assert.Equal(0, CInt(TestOrtam.Calistir("SELECT COUNT(*) FROM " & Lan & "TSACPLNTEK WHERE PLNTEKREFNO=@p0", refno)))
        ' No other plan uses the record, so deleting the plan returns the record to its starting
        ' status.
        Assert.Equal("Termin Bekliyor", TestOrtam.Calistir("SELECT LANTEKFISDURUM FROM " & Lan & "TSACLANTEKFIS WHERE LANTEKFISID=@p0", id))
        Assert.Equal("", f.txtrefno.Text)
        ' After the delete the form is empty, and its delete button is disabled.
        Assert.False(f.BarButtonItem7.Enabled)
        f.Close()
    End Sub

    ' Lock checks: a plan with a quotation can't be changed, one sent to sales can't be
    ' deleted, and a Lantek record still used by another plan keeps its status.
    <Fact>
    Public Sub TerminVeSil_KilitKontrolleri()
        Dim id = LantekKaydi("TK" & Anahtar(), "", "Proje Teklifi", False)
        ' The record is set to "Oluşturuldu" so the last check can show that the delete kept it.
        TestOrtam.Calistir("UPDATE " & Lan & "TSACLANTEKFIS SET LANTEKFISDURUM='Oluşturuldu' WHERE LANTEKFISID=@p0", id)
        ' A nonzero quotation number locks the plan.
        Dim teklifli = PlanKaydi(id, "Oluşturuldu", 77)
        Dim f = YeniPlan()
        f.Eski_planlama_teklif(teklifli)
        ' Giving a deadline is refused, and the plan's status is left as it was.
        f.BarButtonItem3.PerformClick()
        Assert.Contains("Teklif Oluşturulmuş Değişiklik Yapılamaz ...", TestOrtam.Mesajlar.ToArray)
        Assert.Equal("Oluşturuldu", TestOrtam.Calistir("SELECT PLNTEKDURUM FROM " & Lan & "TSACPLNTEK WHERE PLNTEKREFNO=@p0", teklifli))
        TestOrtam.Cevapla(DialogResult.OK)
        f.BarButtonItem7.PerformClick()
        f.BarButtonItem1.PerformClick()
        ' Cevapla cleared the earlier message, so the delete and the save each add exactly one
        ' copy of the same refusal.
        Assert.Equal({"Teklif Oluşturulmuş Değişiklik Yapılamaz ...", "Teklif Oluşturulmuş Değişiklik Yapılamaz ..."}, TestOrtam.Mesajlar.ToArray)
        Assert.Equal(1, CInt(TestOrtam.Calistir("SELECT COUNT(*) FROM " & Lan & "TSACPLNTEK WHERE PLNTEKREFNO=@p0", teklifli)))

        Dim satista = PlanKaydi(id, "Termin Bekliyor", 0)
        f.Eski_planlama_teklif(satista)
        TestOrtam.Cevapla(DialogResult.OK)
        f.BarButtonItem7.PerformClick()
        ' A plan still at "Termin Bekliyor" can't be deleted; Cevapla emptied the list just
        ' before, so this is the only message.
        Assert.Equal({"Teklif Satış Birimine Gönderilmiş Değişiklik Yapılamaz ..."}, TestOrtam.Mesajlar.ToArray)

        Dim ikinci = PlanKaydi(id, "Oluşturuldu", 0)
        f.Eski_planlama_teklif(ikinci)
        f.BarButtonItem7.PerformClick()
        Assert.Equal(0, CInt(TestOrtam.Calistir("SELECT COUNT(*) FROM " & Lan & "TSACPLNTEK WHERE PLNTEKREFNO=@p0", ikinci)))
        ' This plan is deleted, but two other plans still point at the record, so its status is
        ' not rolled back.
        Assert.Equal("Oluşturuldu", TestOrtam.Calistir("SELECT LANTEKFISDURUM FROM " & Lan & "TSACLANTEKFIS WHERE LANTEKFISID=@p0", id))
        f.Close()
    End Sub

    ' Notes, linked quotation, drawing preview, folder browsing, print and export.
    <Fact>
    Public Sub NotlarTeklifCizimKlasorYazdirVeAktar()
        Dim k = Anahtar(), car = "CN" & k
        TestOrtam.Calistir("INSERT INTO " & Sir & "CARKART(CARKOD,CARUNVAN) VALUES(@p0,'Notlu')", car)
        ' Note number 4 is the number the opened note form must report.
        TestOrtam.Calistir("INSERT INTO " & Sir & "CARDETAY(CARDETKOD,CARDETSIRANO,CARDETBOLUM,CARDETNOT) VALUES(@p0,4,'Kalite','dikkat')", car)
        Dim f = YeniPlan()
        ' notes
        f.txtcarkod.Text = car
        ' BarButtonItem12 loads the notes for the code that was typed.
        f.BarButtonItem12.PerformClick()
        Assert.Equal(1, f.GridView10.DataRowCount)
        f.BarButtonItem10.PerformClick()
        ' The new-note form is not modal: it is already open once the click returns, and it starts
        ' with number 0.
        Dim yeniNot = Application.OpenForms.OfType(Of FrmMusteriTeknikNot).Single
        Assert.Equal(0, yeniNot.SiraNo)
        yeniNot.Close()
        Dim acilan As Integer = -1
        ' Opening the focused note shows its form modally, so the timer in Diyalog reads its
        ' number.
        Diyalog(Of FrmMusteriTeknikNot)(Sub() f.BarButtonItem11.PerformClick(),
                                        Sub(n)
                                            acilan = n.SiraNo
                                            n.Close()
                                        End Sub)
        Assert.Equal(4, acilan)
        ' drawing preview
        Dim png = Path.Combine(TestOrtam.Klasor, "cizim" & k & ".png")
        ' A real 4×4 PNG is written, so the preview has a file it can load.
        Using b As New Bitmap(4, 4) : b.Save(png, Imaging.ImageFormat.Png) : End Using
        Dim cizim As New DataTable
        cizim.Columns.Add("ImagePath") : cizim.Columns.Add("Dosya")
        cizim.Rows.Add(png, "x.png")
        ' The drawing grid gets a table holding just the two columns the preview reads, pointing
        ' at that file.
        f.GridControl3.DataSource = cizim
        f.GridView3.FocusedRowHandle = 0
        Cagir(f, "GridView3_FocusedRowObjectChanged", f.GridView3, Nothing)
        Assert.NotNull(f.PictureBox1.Image)
        ' request folder: root, into a subfolder, back home
        Dim talep = "FK" & k
        ' The request root holds only the subfolder "alt", which holds ic.txt.
        Dim kok = Path.Combine(ObredexCommon.Islemler.Lantek.CustomerFilePath, talep.Substring(0, 4), talep)
        Directory.CreateDirectory(Path.Combine(kok, "alt"))
        File.WriteAllText(Path.Combine(kok, "alt", "ic.txt"), "x")
        ' Setting the request number alone lists its folder.
        f.txttalepno.Text = talep
        Assert.Equal({"alt"}, Satirlar(f.GridView1, "name"))
        f.GridView1.FocusedRowHandle = 0
        ' Double-clicking a folder row opens that folder.
        Cagir(f, "GridControl1_DoubleClick", f.GridControl1, EventArgs.Empty)
        Assert.Equal({"ic.txt"}, Satirlar(f.GridView1, "name"))
        ' The home button returns to the request root.
        Cagir(f, "btnanaekran_Click", f.btnanaekran, EventArgs.Empty)
        Assert.EndsWith(talep, f.txtyol.Text)
        Assert.Equal({"alt"}, Satirlar(f.GridView1, "name"))
        ' another request whose folder is missing: list, path and home folder are emptied
        f.txttalepno.Text = "FY" & k
        Assert.Equal(0, f.GridView1.DataRowCount)
        ' The path box and the Tag of the home button, which holds the home folder as text, are
        ' both expected to be "".
        Assert.Equal("", f.txtyol.Text & f.btnanaekran.Tag.ToString)
        ' linked quotation
        Dim planNo As String = Nothing
        f.txtrefno.Text = "55"
        f.txtteklifrefno.Text = "123"
        ' The linked-quotation form receives the plan number, and the timer in Diyalog reads it
        ' back.
        Diyalog(Of FrmTeklifDuz)(Sub() f.BarButtonItem9.PerformClick(),
                                 Sub(t)
                                     planNo = t.txtplanlamaid.Text
                                     t.Close()
                                 End Sub)
        Assert.Equal("55", planNo)
        ' print: nothing saved, then unsaved work asks, then the design list for this plan
        f.txtrefno.Text = ""
        TestOrtam.Cevapla(DialogResult.Cancel)
        f.btnYazdir.PerformClick()
        ' With no plan number, nothing is printed and only this message appears.
        Assert.Equal({"Yazdırılacak Kayıt Bulunamadı ..."}, TestOrtam.Mesajlar.ToArray)
        f.txtrefno.Text = "55"
        f.bekle = True
        TestOrtam.Cevapla(DialogResult.Cancel)
        f.btnYazdir.PerformClick()
        ' Unsaved work asks first; answering "no" stops before the design list.
        Assert.Single(TestOrtam.Mesajlar)
        Dim yazilan As String = Nothing
        f.bekle = False
        ' Once saved, printing opens the design list modally with the plan number as its record
        ' number.
        Diyalog(Of ObredexForms.FrmListDizaynTip)(Sub() f.btnYazdir.PerformClick(),
                                                  Sub(d)
                                                      yazilan = d.KayitNo
                                                      d.Close()
                                                  End Sub)
        Assert.Equal("55", yazilan)
        ' export
        Dim aktar As Boolean = False
        ' The group's first header button opens the export form modally; setting the flag proves
        ' it opened.
        Diyalog(Of ObredexForms.FrmExport)(Sub() f.GroupControl1.RaiseCustomButtonClick(f.GroupControl1.CustomHeaderButtons(0)),
                                           Sub(x)
                                               aktar = True
                                               x.Close()
                                           End Sub)
        Assert.True(aktar)
        f.Close()
    End Sub

    ' Close: Kapat asks while unsaved, stays open on "no".
    <Fact>
    Public Sub Kapat_KayitsizIseSorar()
        Dim f = YeniPlan()
        f.txtnot.Text = "x"
        TestOrtam.Cevapla(DialogResult.Cancel)
        f.BarButtonItem5.PerformClick()
        ' With "no" as the answer, the form stays open.
        Assert.True(f.Visible)
        TestOrtam.Cevapla(DialogResult.OK)
        f.BarButtonItem5.PerformClick()
        ' With OK, the form is closed: either disposed or no longer visible.
        Assert.True(f.IsDisposed OrElse Not f.Visible)
    End Sub

    ' Order of another type: each line's recipe, its lines and times; save writes NSTFIS,
    ' NSTHAR, NSTSURE, the request line and the recipe code back to SIPHAR.
    <Fact>
    Public Sub NestingEmri_ReceteliSiparisKaydedilir()
        TestOrtam.Hazirla()
        Dim k = Anahtar(), stk = "P" & k, rec = "R" & k, talep = "NR" & k
        ' Order type 5 (any type other than 3) takes its recipes. SIPFISACIKLAMA1 holds the
        ' request number that the form shows, and SCOPE_IDENTITY returns the new order's id.
        Dim sip = CInt(TestOrtam.Calistir("INSERT INTO " & Sir & "SIPFIS(SIPFISTAR,SIPFISEVRAKNO1,SIPFISTIPI,SIPFISCARKOD,SIPFISCARUNVAN,SIPFISTERMINTAR,SIPFISACIKLAMA1) VALUES(@p0,'EV1',5,'C1','Sipariş Müşteri',@p1,@p2)" & vbCrLf & "SELECT SCOPE_IDENTITY()", Today, Today.AddDays(10), talep))
        ' One order line for stock stk, quantity 2.
        TestOrtam.Calistir("INSERT INTO " & Sir & "SIPHAR(SIPHARREFNO,SIPHARSIRANO,SIPHARSTKKOD,SIPHARMIKTAR,SIPHARMIKTAR2,SIPHARMIKTAR3) VALUES(@p0,1,@p1,2,0,0)", sip, stk)
        ' The recipe for stk; its code is what the order line shows and what the save writes back.
        TestOrtam.Calistir("INSERT INTO " & Sir & "URTRECKART(URTRECKOD,URTRECMAMKOD,URTRECCALFLAG) VALUES(@p0,@p1,1)", rec, stk)
        ' One ingredient at 3 per unit. The operations 'LAZER+BUKUM' are split at "+" into two
        ' operation rows.
        TestOrtam.Calistir("INSERT INTO " & Sir & "URTRECDETAY(URTRECKOD,URTRECSTKKOD,URTRECMIKTAR,URTRECMIKTAR2,URTRECMIKTAR3,URTRECEN,URTRECBOY,URTRECKALINLIK,URTRECOPR) VALUES(@p0,'HAM1',3,0,0,100,200,5,'LAZER+BUKUM')", rec)
        ' One time row for machine 1, with an end date in the future so the save is allowed.
        TestOrtam.Calistir("INSERT INTO " & Sir & "URTRECSURE(URTRECSURRECKOD,URTRECSURTEZGAH,URTRECSURSURE,URTRECSURBITIS) VALUES(@p0,1,30,@p1)", rec, Today.AddDays(5))
        TestOrtam.Cevapla(DialogResult.OK)
        Dim f As New FrmPlanlamaNestingEmri(sip)
        f.Show()
        Assert.Equal("Sipariş Müşteri", f.txtCarUnvan.Text)
        Assert.Equal(talep, f.txtTalepNo.Text)
        Assert.Equal(rec, f.GridView1.GetRowCellValue(0, "SIPHAROZKOD").ToString)
        Assert.Equal(1, f.GridView2.DataRowCount)
        ' The line quantity is the order quantity times the recipe quantity: 2 × 3 = 6.
        Assert.Equal(6.0, CDbl(f.GridView2.GetRowCellValue(0, "NSTHARMIKTAR")))
        Assert.Equal(1, f.GridView4.DataRowCount)
        Assert.Equal({"LAZER", "BUKUM"}, Satirlar(f.GridView3, "OPRKOD"))
        f.BarButtonItem1.PerformClick()
        Assert.Contains("Kayıt İşlemi Başarıyla Tamamlandı ...", TestOrtam.Mesajlar.ToArray)
        Dim nst = CInt(f.txtRefNo.Text)
        ' The order entry is tied to the order through NSTSIPFISREFNO.
        Assert.Equal(sip, CInt(TestOrtam.Calistir("SELECT NSTSIPFISREFNO FROM " & Sir & "NSTFIS WHERE NSTFISID=@p0", nst)))
        Assert.Equal(1, CInt(TestOrtam.Calistir("SELECT COUNT(*) FROM " & Sir & "NSTHAR WHERE NSTHARFISID=@p0", nst)))
        Assert.Equal(1, CInt(TestOrtam.Calistir("SELECT COUNT(*) FROM " & Sir & "NSTSURE WHERE NSTSURFISID=@p0", nst)))
        ' The save also writes a request line keyed by the request number.
        Assert.Equal(1, CInt(TestOrtam.Calistir("SELECT COUNT(*) FROM " & Lan & "TSACMUSTALHAR WHERE MUSTALHARNO=@p0", talep)))
        ' The order line gets the recipe code in SIPHAROZELKOD.
        Assert.Equal(rec, TestOrtam.Calistir("SELECT SIPHAROZELKOD FROM " & Sir & "SIPHAR WHERE SIPHARREFNO=@p0", sip))
        ' saving again replaces the lines; a duration below one half is still a duration
        f.GridView4.SetRowCellValue(0, "NSTSURSURE", 0.4D)
        ' The second save must replace the lines instead of adding to them.
        f.BarButtonItem1.PerformClick()
        Assert.Equal(1, CInt(TestOrtam.Calistir("SELECT COUNT(*) FROM " & Sir & "NSTHAR WHERE NSTHARFISID=@p0", nst)))
        ' 0.4 is stored as it is, not rounded to zero.
        Assert.Equal(0.4D, CDec(TestOrtam.Calistir("SELECT NSTSURSURE FROM " & Sir & "NSTSURE WHERE NSTSURFISID=@p0", nst)))
        ' closing asks; "no" keeps it open
        TestOrtam.Cevapla(DialogResult.Cancel)
        f.BarButtonItem2.PerformClick()
        ' With "no" as the answer, the form stays open.
        Assert.True(f.Visible)
        TestOrtam.Cevapla(DialogResult.OK)
        f.Close()
    End Sub

    ' Order type 3: the Lantek parts, sheet needs and planned times of its request; an end
    ' date before today stops the save, one typed into the cell (its editor still open) is saved;
    ' a row without an end date stops the save.
    <Fact>
    Public Sub NestingEmri_Tip3LantekParcalari_GecmisBitisKaydedilmez()
        TestOrtam.Hazirla()
        Dim k = Anahtar(), talep = "N3" & k
        Dim id = LantekKaydi(talep, "", "Proje Teklifi")
        ' The plan's status is "Termin Verildi"; the next line links it to the request through
        ' PLNTEKMUSTALNO.
        Dim refno = PlanKaydi(id, "Termin Verildi", 0)
        TestOrtam.Calistir("UPDATE " & Lan & "TSACPLNTEK SET PLNTEKMUSTALNO=@p0 WHERE PLNTEKREFNO=@p1", talep, refno)
        ' Its only time row ended three days ago, which will block the first save.
        TestOrtam.Calistir("INSERT INTO " & Lan & "TSACPLNSURE(PLNSUREREFNO,PLNSURETEZGAH,PLNSUREZAMAN,PLNSUREBITIS) VALUES(@p0,1,45,@p1)", refno, Today.AddDays(-3))
        ' An order of type 3 whose SIPFISACIKLAMA1 equals the request number, so the form reads
        ' the plan's parts, sheet need and times; @p0 fills both the order date and its deadline.
        Dim sip = CInt(TestOrtam.Calistir("INSERT INTO " & Sir & "SIPFIS(SIPFISTAR,SIPFISTIPI,SIPFISTERMINTAR,SIPFISACIKLAMA1) VALUES(@p0,3,@p0,@p1)" & vbCrLf & "SELECT SCOPE_IDENTITY()", Today, talep))
        TestOrtam.Calistir("INSERT INTO " & Sir & "SIPHAR(SIPHARREFNO,SIPHARSIRANO,SIPHARSTKKOD,SIPHARMIKTAR) VALUES(@p0,1,'X',1)", sip)
        TestOrtam.Cevapla(DialogResult.OK)
        Dim f As New FrmPlanlamaNestingEmri(sip)
        f.Show()
        ' The two parts become lines whose stock codes are the part numbers.
        Assert.Equal({"PRC-A", "PRC-B"}, Satirlar(f.GridView2, "NSTHARSTKKOD"))
        Assert.Equal(1, f.GridView5.DataRowCount)
        Assert.Equal(1, f.GridView4.DataRowCount)
        Dim once = CInt(TestOrtam.Calistir("SELECT COUNT(*) FROM " & Sir & "NSTFIS"))
        f.BarButtonItem1.PerformClick()
        Assert.Equal({"Belirtmiş Olduğunuz Bitiş Tarihi Bugünden Küçük Olamaz ..."}, TestOrtam.Mesajlar.ToArray)
        ' The refused save wrote no NSTFIS row.
        Assert.Equal(once, CInt(TestOrtam.Calistir("SELECT COUNT(*) FROM " & Sir & "NSTFIS")))
        ' GridControl4 hosts a DataGridView; the end-date column is the one whose Tag is
        ' GridColumn3.
        Dim dgv = f.GridControl4.Controls.OfType(Of DataGridView).First
        dgv.CurrentCell = dgv.Rows(0).Cells(dgv.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.Tag Is f.GridColumn3).Index)
        ' BeginEdit opens the date editor inside the cell.
        dgv.BeginEdit(True)
        Dim ed = dgv.Controls.OfType(Of DevExpress.XtraEditors.DateEdit).Single
        ' The date is typed into the editor's inner text box as dd.MM.yyyy and is never committed,
        ' so the save has to read it from the open editor.
        ed.Controls.OfType(Of TextBox).Single.Text = Today.AddDays(2).ToString("dd.MM.yyyy")
        TestOrtam.Cevapla(DialogResult.OK)
        f.BarButtonItem1.PerformClick()
        Assert.Contains("Kayıt İşlemi Başarıyla Tamamlandı ...", TestOrtam.Mesajlar.ToArray)
        ' The saved end date is the date that was typed.
        Assert.Equal(Today.AddDays(2), CDate(TestOrtam.Calistir("SELECT NSTSURBITIS FROM " & Sir & "NSTSURE WHERE NSTSURFISID=@p0", CInt(f.txtRefNo.Text))))
        ' Clearing the end date in the grid sets up the last refusal.
        f.GridView4.SetRowCellValue(0, "NSTSURBITIS", DBNull.Value)
        TestOrtam.Cevapla(DialogResult.OK)
        f.BarButtonItem1.PerformClick()
        Assert.Equal({"Lütfen Tarih Girişi Yapınız ..."}, TestOrtam.Mesajlar.ToArray)
        ' The refused save left the earlier time row in place.
        Assert.Equal(1, CInt(TestOrtam.Calistir("SELECT COUNT(*) FROM " & Sir & "NSTSURE WHERE NSTSURFISID=@p0", CInt(f.txtRefNo.Text))))
        f.Close()
    End Sub
End Class
