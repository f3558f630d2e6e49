Imports System.Reflection

' Lantek screens: FrmLantekMenu, FrmLantekTeklif, FrmLantekTeklifListesi,
' FrmListLantekIhtiyac, FrmLantekMakine and Islemler.MakinaAcikGetir. The Lantek host is not
' rebuilt: each test puts its nests, parts and operations into Lantek's tables as the host would.
Public Class LantekTests

    ' Raises a control's event as the user's action would (OnKeyDown, OnDoubleClick, OnDragEnter...).
    Private Shared Sub Olay(c As Object, ad As String, e As EventArgs)
        ' Finds the On... method whose single parameter is exactly the argument's runtime type,
        ' public or not, so a KeyEventArgs picks OnKeyDown(KeyEventArgs). If no such overload
        ' exists, GetMethod gives Nothing and the Invoke call fails.
        c.GetType.GetMethod(ad, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Public, Nothing, {e.GetType}, Nothing).Invoke(c, {e})
    End Sub

    Private Shared Sub Bekle(kosul As Func(Of Boolean))
        ' Pumps the message loop every 20 ms until the condition holds or 10 seconds pass. A
        ' timeout returns silently, so callers assert the same condition again afterwards.
        Dim son = Now.AddSeconds(10)
        While Not kosul() AndAlso Now < son
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    Private Shared Function Adlar(v As DevExpress.XtraGrid.Views.Grid.GridView) As List(Of String)
        ' Reads the name cell of each data row in the grid's display order, so assertions see the
        ' grid's own sort (folders before files).
        Return Enumerable.Range(0, v.DataRowCount).Select(Function(i) v.GetRowCellValue(i, "name").ToString).ToList
    End Function

    ' A nest of job `job` as Lantek writes it, with one part (MnORef m, product p) placed on it.
    Private Shared Sub NestYaz(nst As String, job As String, m As String, p As String)
        ' SCOPE_IDENTITY returns the new nest row's key. The next insert uses it as RecordID, so
        ' the nest's CNC path (FFName) is tied to that row. The expected values in the menu test,
        ' such as SWeight 20 and HURDA 4.0, depend on the numbers written here.
        Dim rec = TestOrtam.Calistir("INSERT INTO LANTEK..DIS_NEST_NEST_00000100 (NstRef,JobRef,NCategory,Quantity,WrkRef,OprRef,MatRef,SThickness,SProfit,SProfitS,SXMax,SYMax,CNC,NOrder,ShtRef,SLength,SWidth,SWeight,SUWeight,ETime,MState,SMSQuant) " &
            "VALUES (@p0,@p1,1,2,'LAZER1','KES','ST37',3,80,20,900,450,'N.cnc',1,'SHT1',1000,500,10,9,3600,2,1); SELECT SCOPE_IDENTITY()", nst, job)
        TestOrtam.Calistir("INSERT INTO LANTEK..SYST_OWND_00000100 (RecordID,TblRef,DocDsc,FFName) VALUES (@p0,'DIS_NEST_NEST_00000100','CNC',@p1)", CInt(rec), "C:\cnc\" & nst & ".cnc")
        ' Adds the part's order (quantity 4, same work centre, operation, material and thickness
        ' as the nest), its link row to the nest and its product data. The menu test expects these
        ' to appear as the quotation's part line.
        TestOrtam.Calistir("INSERT INTO LANTEK..MMNN_MMOO_00000300 (MnORef,PrdRef,PrdRefDst,DIS_JobRef,RQ,DIS_NQ,WrkRef,OprRef,DIS_MatRef,DIS_Thickness,IOrder,Quantity,MState,DIS_Is2DSOp,IsOutsourcing) " &
            "VALUES (@p0,@p1,@p1,@p2,4,4,'LAZER1','KES','ST37',3,1,4,2,1,0)", m, p, job)
        TestOrtam.Calistir("INSERT INTO LANTEK..DIS_NEST_NEST_00000500 (NstRef,MnORef,Quantity) VALUES (@p0,@p1,4)", nst, m)
        TestOrtam.Calistir("INSERT INTO LANTEK..MMNN_MMOO_00000100 (MnORef,MState) VALUES (@p0,2)", m)
        TestOrtam.Calistir("INSERT INTO LANTEK..MMNN_PPOO_00000200 (PrdRef,OTime) VALUES (@p0,30)", p)
        ' The image path is built from the product reference, so each part gets its own.
        TestOrtam.Calistir("INSERT INTO LANTEK..PPRR_PPRR_00000100 (PrdRef,Weight,DIS_CreationM,DIS_Length,DIS_Width,DIS_CutPerim,DIS_RectArea,DIS_ExtArea,Image,DIS_Area,DIS_ExtWeight,DIS_RectWeight) " &
            "VALUES (@p0,2.5,'CAD',100,50,300,5000,4000,@p1,3900,2.4,2.6)", p, "C:\img\" & p & ".png")
    End Sub

    ' Two nests of a new job in the menu; the first is ticked and the names typed. Returns the quotation.
    Private Shared Function MenudenTeklif(k As String, Optional tikla As Boolean = True) As FrmLantekTeklif
        ' Both nests belong to job J+k, but only N1 is ticked. The quotation must therefore show
        ' N1 and its part P1 alone, which proves that unticked nests are left out.
        NestYaz("N1" & k, "J" & k, "M1" & k, "P1" & k)
        NestYaz("N2" & k, "J" & k, "M2" & k, "P2" & k)
        Dim menu As New FrmLantekMenu
        menu.Show()
        ' The row to tick is found by its NstRef value rather than assumed at a fixed index,
        ' because the table can also hold other nests.
        If tikla Then HucreyeTikla(menu.GridControl2.Controls.OfType(Of DataGridView).First, 0, Satir(menu.GridView2, "NstRef", "N1" & k))
        menu.TextEdit1.Text = "İş " & k
        menu.txtDosyaAdi.Text = "Dosya " & k
        ' Open MDI children are captured before the click, so the new quotation is the one
        ' FrmLantekTeklif not in this list. Single throws if the button opened none or more than
        ' one.
        Dim once = Islemler.MdiForm.MdiChildren.ToList
        menu.btnTeklif.PerformClick()
        Dim teklif = Islemler.MdiForm.MdiChildren.OfType(Of FrmLantekTeklif).Single(Function(f) Not once.Contains(f))
        ' Only the menu is closed. The quotation stays open and the caller must Close it.
        menu.Close()
        Return teklif
    End Function

    ' A customer request with its customer's technical notes.
    Private Shared Function TalepYaz(k As String, notlar As Integer) As String
        Dim no = "TL" & k
        ' The request is recorded as added by ADMIN, which is why the tests expect txtsatkod to
        ' read ADMIN.
        TestOrtam.Calistir("INSERT INTO LANTEK..TSACMUSTALEP (MUSTALNO,MUSTALTARIH,MUSTALCARKOD,MUSTALCARUNVAN,MUSTALEKLEYEN) VALUES (@p0,GETDATE(),@p1,@p2,'ADMIN')", no, "C" & k, "Müşteri " & k)
        For i = 1 To notlar
            ' Notes go under customer code C+k in section Proje, numbered 1 to notlar. GridView3
            ' and the badge count these rows.
            TestOrtam.Calistir("INSERT INTO SIRKET..CARDETAY (CARDETKOD,CARDETSIRANO,CARDETBOLUM,CARDETNOT) VALUES (@p0,@p1,'Proje',@p2)", "C" & k, i, "Not " & i)
        Next
        Return no
    End Function

    Private Shared Function Klasor(no As String) As String
        ' Example: request TLab12 gives CustomerFilePath\TLab\TLab12. A number shorter than four
        ' characters makes Substring throw ArgumentOutOfRangeException.
        Return ObredexCommon.Islemler.Lantek.CustomerFilePath & "\" & no.Substring(0, 4) & "\" & no
    End Function

    Private Shared Sub Enter(teklif As FrmLantekTeklif, no As String)
        teklif.txttalepno.Text = no
        ' Imitates typing the number and pressing Enter by raising KeyDown with Keys.Enter on the
        ' text box itself.
        Olay(teklif.txttalepno, "OnKeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    ' A saved Lantek quotation: header, two nest lines (same sheet), one of another sheet, two parts.
    Private Shared Function TeklifYaz(k As String, no As String) As Integer
        ' The header uses type Normal Teklif and LANTEKFISISKARTAFLAG 1. The form reads the flag
        ' back as CheckEdit1 ticked when the id is opened.
        Dim id = CInt(TestOrtam.Calistir("INSERT INTO LANTEK..TSACLANTEKFIS (LANTEKFISTAR,LANTEKFISTALEPNO,LANTEKFISCARKOD,LANTEKFISCARUNVAN,LANTEKFISSATKOD,LANTEKFISDURUM,LANTEKFISJOBREF,LANTEKFISISADI,LANTEKDOSYAADI,LANTEKFISTIP,LANTEKFISISKARTAFLAG) " &
            "VALUES ('2024-03-05',@p0,@p1,@p2,'ADMIN','Teklif','J'+@p3,'İş '+@p3,'Dosya '+@p3,'Normal Teklif',1); SELECT SCOPE_IDENTITY()", no, "C" & k, "Müşteri " & k, k))
        ' Writes three nest lines. N1 and N2 are ST37 3 mm 1000x500 with quantities 2 and 1 and
        ' weights 20 and 10. N3 is DKP 2 mm. The sheet-need test therefore expects two rows, with
        ' ST37 summed to Quantity 3 (2+1) and SWeight 30 (20+10).
        For Each h In {({"N1", "ST37", 3, 2, 20.0}), ({"N2", "ST37", 3, 1, 10.0}), ({"N3", "DKP", 2, 5, 7.5})}
            TestOrtam.Calistir("INSERT INTO LANTEK..TSACLANTEKHAR (LANTEKHARFISID,JobRef,NstRef,Quantity,Makine,Kalite,[Kalınlık],Uzunluk,[Genişlik],SWeight,HURDA,ISKARTA) VALUES (@p0,@p1,@p2,@p3,'LAZER1',@p4,@p5,1000,500,@p6,1,0)",
                               id, "J" & k, h(0) & k, h(3), h(1), h(2), h(4))
        Next
        ' Both part lines sit on N1, each with 4 pieces, net 10, gross 12.5 and time 120. The
        ' summary export expects them summed to 8, 20,00, 25,00 and 240.
        For Each p In {"P1", "P2"}
            TestOrtam.Calistir("INSERT INTO LANTEK..TSACLANTEKPARHAR (LANTEKPARHARFISID,DIS_JobRef,NstRef,PrdRef,WrkRef,DIS_MatRef,DIS_Thickness,TOPLAMBRUT,TOPLAMNET,TOPLAMSURE,ADET) VALUES (@p0,@p1,@p2,@p3,'LAZER1','ST37',3,12.5,10,120,4)",
                               id, "J" & k, "N1" & k, p & k)
        Next
        Return id
    End Function

    ' Ticked nests become a quotation with their parts, the summary, JobRef and the names.
    <Fact>
    Public Sub Menu_IsaretliNestlerTeklifOlur()
        ' OK answers every message box so none blocks. Mesajlar then holds each message that was
        ' shown.
        TestOrtam.Cevapla(DialogResult.OK)
        Dim k = Anahtar()
        Dim teklif = MenudenTeklif(k)
        ' An empty message list means the menu built the quotation from the ticked nest without
        ' complaint.
        Assert.Empty(TestOrtam.Mesajlar)
        Assert.Equal(1, teklif.GridView2.DataRowCount)
        Assert.Equal("N1" & k, teklif.GridView2.GetRowCellValue(0, "NstRef"))
        Assert.Equal(20.0, CDbl(teklif.GridView2.GetRowCellValue(0, "SWeight")), 6)
        Assert.Equal(4.0, CDbl(teklif.GridView2.GetRowCellValue(0, "HURDA")), 6)
        Assert.Equal(0D, CDec(teklif.GridView2.GetRowCellValue(0, "ISKARTA")))
        ' ISKARTA2 holds the reject weight 3.8 even while ISKARTA is 0. It is the amount the
        ' checkbox moves in the IskartaEkle test.
        Assert.Equal(3.8D, CDec(teklif.GridView2.GetRowCellValue(0, "ISKARTA2")))
        Assert.Equal("C:\cnc\N1" & k & ".cnc", teklif.GridView2.GetRowCellValue(0, "FFName"))
        Assert.Equal(1, teklif.GridView4.DataRowCount)
        Assert.Equal("P1" & k, teklif.GridView4.GetRowCellValue(0, "PrdRef"))
        Assert.Equal(10.0, CDbl(teklif.GridView4.GetRowCellValue(0, "TOPLAMNET")), 6)
        Assert.Equal(12.5, CDbl(teklif.GridView4.GetRowCellValue(0, "TOPLAMBRUT")), 6)
        Assert.Equal("00:02:00", teklif.GridView4.GetRowCellValue(0, "SURE").ToString.Trim)
        ' The pivot and the part grid share one DataSource object, so the summary is built from
        ' the same table as the part lines.
        Assert.Same(teklif.GridControl4.DataSource, teklif.PivotGridControl1.DataSource)
        Assert.Equal("J" & k, teklif.txtjobref.Text)
        Assert.Equal("İş " & k, teklif.txtisinadi.Text)
        Assert.Equal("Dosya " & k, teklif.txtDosyaAdi.Text)
        teklif.Close()
    End Sub

    ' With no nest ticked the error is reported and the quotation stays empty.
    <Fact>
    Public Sub Menu_NestIsaretlenmedenHataBildirilir()
        TestOrtam.Cevapla(DialogResult.OK)
        ' Even with nothing ticked, the button opens a quotation form. Single checks that exactly
        ' one message was shown.
        Dim teklif = MenudenTeklif(Anahtar(), tikla:=False)
        Assert.Single(TestOrtam.Mesajlar)
        Assert.Equal(0, teklif.GridView2.DataRowCount)
        Assert.Equal("", teklif.txtjobref.Text)
        teklif.Close()
    End Sub

    ' "Iskarta Ekle" moves the reject weight between HURDA and ISKARTA and back.
    <Fact>
    Public Sub IskartaEkle_HurdaIleIskartaArasindaTasir()
        TestOrtam.Cevapla(DialogResult.OK)
        Dim teklif = MenudenTeklif(Anahtar())
        Dim v = teklif.GridView2
        ' Ticking moves 3.8 from HURDA to ISKARTA, so HURDA goes from 4.0 to 0.2. Unticking puts
        ' it back. The sum stays 4.0 in both states.
        teklif.CheckEdit1.Checked = True
        Assert.Equal(0.2, CDbl(v.GetRowCellValue(0, "HURDA")), 6)
        Assert.Equal(3.8D, CDec(v.GetRowCellValue(0, "ISKARTA")))
        teklif.CheckEdit1.Checked = False
        Assert.Equal(4.0, CDbl(v.GetRowCellValue(0, "HURDA")), 6)
        Assert.Equal(0D, CDec(v.GetRowCellValue(0, "ISKARTA")))
        teklif.Close()
    End Sub

    ' A request number with Enter fills the customer, notes and the request folder (made when
    ' missing, folders listed first); an unknown number clears them; clearing disables the request button.
    <Fact>
    Public Sub TalepNo_EnterIleMusteriNotlarVeKlasorGelir()
        TestOrtam.Cevapla(DialogResult.OK)
        Dim k = Anahtar()
        Dim no = TalepYaz(k, 2)
        ' Id 0 opens an empty quotation rather than a saved one.
        Dim teklif As New FrmLantekTeklif(0)
        Enter(teklif, no)
        Assert.Equal("C" & k, teklif.txtcarkod.Text)
        Assert.Equal("Müşteri " & k, teklif.txtcarunvan.Text)
        Assert.Equal("ADMIN", teklif.txtsatkod.EditValue)
        Assert.Equal(2, teklif.GridView3.DataRowCount)
        Assert.True(teklif.btntalep.Enabled)
        Assert.Equal(Klasor(no), teklif.txtyol.Text)
        ' The request's folder did not exist before; Enter created it.
        Assert.True(Directory.Exists(Klasor(no)))
        File.WriteAllText(Klasor(no) & "\a.txt", "x")
        Directory.CreateDirectory(Klasor(no) & "\z")
        ' A file and a folder are added after the first load, and a second Enter relists them. z
        ' comes before a.txt although it sorts later by name, because folders are listed first.
        Enter(teklif, no)
        Assert.Equal({"z", "a.txt"}, Adlar(teklif.GridView1))

        ' An unknown number clears the customer, notes, badge, path and file grid rather than
        ' keeping the previous request's data.
        Enter(teklif, "XX" & k)
        Assert.Equal("", teklif.txtcarkod.Text)
        Assert.Equal(0, teklif.GridView3.DataRowCount)
        Assert.False(teklif.Badge1.Visible)
        Assert.Equal("", teklif.txtyol.Text)
        Assert.Equal(0, teklif.GridView1.DataRowCount)

        Enter(teklif, no)
        ' Emptying the text box, with no Enter, is enough to clear the fields and disable
        ' btntalep.
        teklif.txttalepno.Text = ""
        Assert.Equal("", teklif.txtcarunvan.Text)
        Assert.False(teklif.btntalep.Enabled)
        Assert.Equal(0, teklif.GridView3.DataRowCount)
        Assert.Equal(0, teklif.GridView1.DataRowCount)
        teklif.Close()
    End Sub

    ' The request number's button opens the request list.
    <Fact>
    Public Sub TalepNo_ButonuTalepListesiniAcar()
        TestOrtam.Hazirla()
        Dim teklif As New FrmLantekTeklif(0)
        ' Diyalog runs the action and returns the first form of the given type that it opened, or
        ' Nothing when none opened (the Yazdir test relies on that).
        Dim liste = Diyalog(Of FrmListMusteriTalep)(Sub() teklif.txttalepno.PerformClick(teklif.txttalepno.Properties.Buttons(0)))
        Assert.NotNull(liste)
        teklif.Close()
    End Sub

    ' A saved quotation opens through New FrmLantekTeklif(id) with all its parts.
    <Fact>
    Public Sub EskiTeklif_IdIleAcilir()
        TestOrtam.Cevapla(DialogResult.OK)
        Dim k = Anahtar()
        Dim no = TalepYaz(k, 1)
        Dim id = TeklifYaz(k, no)
        ' The saved id is passed to the constructor, and everything below is checked without
        ' calling Show.
        Dim teklif As New FrmLantekTeklif(id)
        Assert.Empty(TestOrtam.Mesajlar)
        Assert.Equal(id.ToString, teklif.txtid.Text)
        Assert.Equal(New Date(2024, 3, 5), CDate(teklif.txttar.EditValue))
        Assert.Equal(no, teklif.txttalepno.Text)
        Assert.Equal("C" & k, teklif.txtcarkod.Text)
        Assert.Equal("Müşteri " & k, teklif.txtcarunvan.Text)
        Assert.Equal("ADMIN", teklif.txtsatkod.EditValue)
        Assert.Equal("J" & k, teklif.txtjobref.Text)
        Assert.Equal("İş " & k, teklif.txtisinadi.Text)
        Assert.Equal("Dosya " & k, teklif.txtDosyaAdi.Text)
        Assert.Equal("Normal Teklif", teklif.txtTeklifTipi.Text)
        Assert.True(teklif.CheckEdit1.Checked)
        Assert.Equal(3, teklif.GridView2.DataRowCount)
        Assert.Equal(2, teklif.GridView4.DataRowCount)
        ' The pivot gets its own table with the same two part rows.
        Assert.Equal(2, CType(teklif.PivotGridControl1.DataSource, DataTable).Rows.Count)
        Assert.Equal(1, teklif.GridView3.DataRowCount)
        Assert.Equal(Klasor(no), teklif.txtyol.Text)
        Assert.True(Directory.Exists(Klasor(no)))
        ' The delete, print and sheet-need buttons follow txtid: enabled while it holds an id,
        ' disabled once it is emptied.
        Assert.True(teklif.btnsil.Enabled AndAlso teklif.btnYazdir.Enabled AndAlso teklif.btnsacihtiyaclist.Enabled)
        ' FrmKayitBilgi receives the quotation id as KayitNo.
        Assert.Equal(id, Diyalog(Of ObredexForms.FrmKayitBilgi)(Sub() teklif.btnkayitbil.PerformClick()).KayitNo)
        teklif.txtid.Text = ""
        Assert.False(teklif.btnsil.Enabled OrElse teklif.btnYazdir.Enabled OrElse teklif.btnsacihtiyaclist.Enabled)
        teklif.Close()
    End Sub

    ' "Teklif Listesi" lists the saved quotations; a pick loads one and closes the list.
    <Fact>
    Public Sub TeklifListesi_SecilenTeklifYuklenir()
        TestOrtam.Cevapla(DialogResult.OK)
        Dim k = Anahtar()
        Dim id = TeklifYaz(k, TalepYaz(k, 0))
        Dim teklif As New FrmLantekTeklif(0)
        Assert.False(teklif.btnsil.Enabled)
        Dim kapandi = False
        ' The list is driven inside the dialog callback. The saved row is focused by LANTEKFISID,
        ' and btnSec loads it into the calling quotation.
        Diyalog(Of FrmLantekTeklifListesi)(Sub() teklif.BarButtonItem2.PerformClick(),
                                           Sub(l)
                                               AddHandler l.FormClosing, Sub() kapandi = True
                                               l.GridView1.FocusedRowHandle = Satir(l.GridView1, "LANTEKFISID", id)
                                               l.btnSec.PerformClick()
                                           End Sub)
        ' FormClosing fired, so picking a row closes the list by itself.
        Assert.True(kapandi)
        Assert.Equal(id.ToString, teklif.txtid.Text)
        Assert.Equal(3, teklif.GridView2.DataRowCount)
        Assert.True(teklif.btnsil.Enabled)
        teklif.Close()
    End Sub

    ' The folder menu, the home button and files dropped on the grid.
    <Fact>
    Public Sub KlasorMenusu_DosyaVeKlasorIslemleri()
        TestOrtam.Cevapla(DialogResult.OK)
        Dim k = Anahtar()
        Dim no = TalepYaz(k, 0)
        Dim teklif As New FrmLantekTeklif(0)
        teklif.Show()
        Enter(teklif, no)
        Dim kok = Klasor(no)
        ' A right click on the file grid shows the folder menu.
        Dim menu = False
        AddHandler teklif.PopupMenu1.Popup, Sub() menu = True
        ' A right-button MouseUp on the file grid is what raises PopupMenu1's Popup event.
        Olay(teklif.GridControl1, "OnMouseUp", New MouseEventArgs(MouseButtons.Right, 1, 10, 10, 0))
        Assert.True(menu)
        teklif.PopupMenu1.HidePopup()
        Dim cevap = ""
        ' TestCevap replaces the input box with a function that returns the current cevap, so each
        ' step sets cevap before its click. The Finally block resets it to Nothing so later tests
        ' do not get this answer.
        DevExpress.XtraEditors.XtraInputBox.TestCevap = Function(s) cevap
        Try
            cevap = "Alt"
            teklif.btnnewfolder.PerformClick()
            Assert.True(Directory.Exists(kok & "\Alt"))
            ' Each new-document button takes the one answer Belge and adds its own extension,
            ' giving Belge.txt through Belge.xlsx.
            For Each b In {teklif.btntxt, teklif.btndoc, teklif.btndocx, teklif.btnxls, teklif.btnxlsx}
                cevap = "Belge"
                b.PerformClick()
            Next
            For Each uz In {".txt", ".doc", ".docx", ".xls", ".xlsx"}
                Assert.True(File.Exists(kok & "\Belge" & uz), uz)
            Next
            teklif.btnrefresh.PerformClick()
            ' The names are put in ordinal order so this check does not depend on the grid's sort.
            ' The next line checks the sort itself, with the folder Alt first.
            Assert.Equal({"Alt", "Belge.doc", "Belge.docx", "Belge.txt", "Belge.xls", "Belge.xlsx"}, Adlar(teklif.GridView1).OrderBy(Function(s) s, StringComparer.Ordinal))
            Assert.Equal("Alt", Adlar(teklif.GridView1)(0))

            ' Rename: a file keeps its extension.
            teklif.GridView1.FocusedRowHandle = Satir(teklif.GridView1, "name", "Belge.txt")
            ' The answer Not has no extension. The file keeps .txt, so the result is Not.txt.
            cevap = "Not"
            teklif.btnrename.PerformClick()
            Assert.True(File.Exists(kok & "\Not.txt"))
            ' Refreshing after the rename lets the focus lookup find rows by their current names.
            teklif.btnrefresh.PerformClick()
            teklif.GridView1.FocusedRowHandle = Satir(teklif.GridView1, "name", "Belge.doc")
            teklif.btndelete.PerformClick()
            Assert.False(File.Exists(kok & "\Belge.doc"))
            teklif.GridView1.FocusedRowHandle = Satir(teklif.GridView1, "name", "Alt")
            ' A folder takes the answer as it is, so Alt becomes Alt2.
            cevap = "Alt2"
            teklif.btnrename.PerformClick()
            Assert.True(Directory.Exists(kok & "\Alt2"))

            ' Open browses into a folder; the home button goes back to the request's folder.
            teklif.btnrefresh.PerformClick()
            File.WriteAllText(kok & "\Alt2\ic.txt", "x")
            teklif.GridView1.FocusedRowHandle = Satir(teklif.GridView1, "name", "Alt2")
            ' Opening a folder browses into it: the grid now lists only its contents.
            teklif.btnopen.PerformClick()
            Assert.Equal({"ic.txt"}, Adlar(teklif.GridView1))
            ' The home button is raised through OnClick. It returns to the request's root folder,
            ' where Alt2 is listed again.
            Olay(teklif.btnanaekran, "OnClick", EventArgs.Empty)
            Assert.Equal(kok, teklif.txtyol.Text)
            Assert.Contains("Alt2", Adlar(teklif.GridView1))
            teklif.GridView1.FocusedRowHandle = Satir(teklif.GridView1, "name", "Alt2")
            teklif.btndelete.PerformClick()
            Assert.False(Directory.Exists(kok & "\Alt2"))
            ' Open on a file runs its program: here the file is a script, run as it is.
            File.WriteAllText(kok & "\ac.sh", "#!/bin/sh" & vbLf & "touch ""$0.acildi""" & vbLf)
            Process.Start("chmod", "+x " & Klasor(no).Replace("\", "/") & "/ac.sh").WaitForExit()
            teklif.btnrefresh.PerformClick()
            teklif.GridView1.FocusedRowHandle = Satir(teklif.GridView1, "name", "ac.sh")
            teklif.btnopen.PerformClick()
            ' The started process runs on its own, so the test waits up to 10 seconds for its
            ' marker file.
            Bekle(Function() File.Exists(kok & "\ac.sh.acildi"))
            Assert.True(File.Exists(kok & "\ac.sh.acildi"))

            ' Dropped files are copied in on the drop, not on entering; the watcher reloads the
            ' grid when the folder changes.
            Dim kaynak = Path.Combine(Path.GetTempPath(), "lan" & k & ".txt")
            File.WriteAllText(kaynak, "kaynak")
            ' One DragEventArgs carries a FileDrop with the source path and allows Copy. It is
            ' reused for both enter and drop.
            Dim surukle As New DragEventArgs(New DataObject(DataFormats.FileDrop, New String() {kaynak}), 1, 0, 0, DragDropEffects.Copy, DragDropEffects.None)
            Olay(teklif.GridControl1, "OnDragEnter", surukle)
            ' Entering alone must not copy the file.
            Assert.False(File.Exists(kok & "\lan" & k & ".txt"))
            Olay(teklif.GridControl1, "OnDragDrop", surukle)
            Assert.Equal("kaynak", File.ReadAllText(kok & "\lan" & k & ".txt"))
            ' The grid is reloaded by the folder watcher after the copy, not by the drop itself,
            ' so the test pumps messages until the name appears.
            Bekle(Function() Adlar(teklif.GridView1).Contains("lan" & k & ".txt"))
            Assert.Contains("lan" & k & ".txt", Adlar(teklif.GridView1))
        Finally
            DevExpress.XtraEditors.XtraInputBox.TestCevap = Nothing
        End Try
        teklif.Close()
    End Sub

    ' A file with no extension goes down the folder branch and is reported as not found.
    <Fact>
    Public Sub KlasorMenusu_UzantisizDosyaKlasorSayilir()
        TestOrtam.Cevapla(DialogResult.OK)
        Dim k = Anahtar()
        Dim no = TalepYaz(k, 0)
        Dim teklif As New FrmLantekTeklif(0)
        Enter(teklif, no)
        ' BENIOKU has no extension, so deleting it goes down the folder path. The file itself is
        ' untouched afterwards, and the only message is the not-found one.
        File.WriteAllText(Klasor(no) & "\BENIOKU", "x")
        teklif.btnrefresh.PerformClick()
        teklif.GridView1.FocusedRowHandle = Satir(teklif.GridView1, "name", "BENIOKU")
        teklif.btndelete.PerformClick()
        Assert.Equal({"Klasör Bulunamadı ..."}, TestOrtam.Mesajlar)
        Assert.True(File.Exists(Klasor(no) & "\BENIOKU"))
        teklif.Close()
    End Sub

    ' Technical notes: Yenile, Yeni, Düzenle, Dışa Ver and the badge.
    <Fact>
    Public Sub TeknikNotlar_YenileYeniDuzenleDisaVer()
        TestOrtam.Cevapla(DialogResult.OK)
        Dim k = Anahtar()
        Dim no = TalepYaz(k, 1)
        Dim teklif As New FrmLantekTeklif(0)
        Enter(teklif, no)
        ' One note gives a visible badge whose text is 1.
        Assert.True(teklif.Badge1.Visible)
        Assert.Equal("1", teklif.Badge1.Properties.Text)

        ' BarButtonItem23 opens a new-note form preset to section Proje. After saving,
        ' BarButtonItem26 reloads the notes, giving 2 rows and badge 2.
        Diyalog(Of ObredexCariForms.FrmMusteriTeknikNot)(Sub() teklif.BarButtonItem23.PerformClick(),
                                                          Sub(f)
                                                              Assert.Equal("Proje", f.txtbolum.SelectedItem)
                                                              f.txtnot.Text = "Yeni not"
                                                              f.btnKaydet.PerformClick()
                                                          End Sub)
        teklif.BarButtonItem26.PerformClick()
        Assert.Equal(2, teklif.GridView3.DataRowCount)
        Assert.Equal("2", teklif.Badge1.Properties.Text)

        ' Note 1 is focused by CARDETSIRANO, so BarButtonItem24 edits that row. The form's SiraNo
        ' and the database text confirm which note was changed.
        teklif.GridView3.FocusedRowHandle = Satir(teklif.GridView3, "CARDETSIRANO", 1)
        Dim duzen = Diyalog(Of ObredexCariForms.FrmMusteriTeknikNot)(Sub() teklif.BarButtonItem24.PerformClick(),
                                                                      Sub(f)
                                                                          f.txtnot.Text = "Düzeltildi"
                                                                          f.btnKaydet.PerformClick()
                                                                      End Sub)
        Assert.Equal(1, duzen.SiraNo)
        Assert.Equal("Düzeltildi", TestOrtam.Calistir("SELECT CARDETNOT FROM SIRKET..CARDETAY WHERE CARDETKOD=@p0 AND CARDETSIRANO=1", "C" & k))

        Dim dosya = Path.Combine(TestOrtam.Klasor, "notlar" & k & ".csv")
        ' BarButtonItem25 writes the notes to the file typed into FrmExport, and the new note must
        ' appear in it.
        Diyalog(Of ObredexForms.FrmExport)(Sub() teklif.BarButtonItem25.PerformClick(),
                                           Sub(f)
                                               f.txtDosya.Text = dosya
                                               f.btnAktar.PerformClick()
                                           End Sub)
        Assert.Contains("Yeni not", File.ReadAllText(dosya))

        ' Clearing the request number hides the badge.
        teklif.txttalepno.Text = ""
        Assert.False(teklif.Badge1.Visible)
        teklif.Close()
    End Sub

    ' "Sil" asks, then deletes the quotation and the request's waiting line in one transaction.
    <Fact>
    Public Sub Sil_SorupTeklifiVeBekleyenTalepSatiriniSiler()
        Dim k = Anahtar()
        Dim no = TalepYaz(k, 0)
        Dim id = TeklifYaz(k, no)
        ' Adds two request lines. Sil must remove the Talep Termin Bekliyor one and leave the
        ' Teklif Verildi one.
        TestOrtam.Calistir("INSERT INTO LANTEK..TSACMUSTALHAR (MUSTALHARNO,MUSTALHARDURUM) VALUES (@p0,'Talep Termin Bekliyor'); INSERT INTO LANTEK..TSACMUSTALHAR (MUSTALHARNO,MUSTALHARDURUM) VALUES (@p0,'Teklif Verildi')", no)
        ' Counts the header plus the quotation's nest and part lines: 1+3+2 = 6 before deleting, 0
        ' after.
        Dim say = Function() CInt(TestOrtam.Calistir("SELECT (SELECT COUNT(*) FROM LANTEK..TSACLANTEKFIS WHERE LANTEKFISID=@p0)+(SELECT COUNT(*) FROM LANTEK..TSACLANTEKHAR WHERE LANTEKHARFISID=@p0)+(SELECT COUNT(*) FROM LANTEK..TSACLANTEKPARHAR WHERE LANTEKPARHARFISID=@p0)", id))
        Dim teklif As New FrmLantekTeklif(id)
        teklif.Show()

        ' Cancel at the confirmation leaves all 6 rows in place and the form open.
        TestOrtam.Cevapla(DialogResult.Cancel)
        teklif.btnsil.PerformClick()
        Assert.Equal({"Kaydı Silmek İstediğinizden Emin misiniz ..."}, TestOrtam.Mesajlar)
        Assert.Equal(6, say())
        Assert.False(teklif.IsDisposed)

        TestOrtam.Cevapla(DialogResult.OK)
        ' OK deletes the rows and the request's waiting line, then disposes the form.
        teklif.btnsil.PerformClick()
        Assert.Equal(0, say())
        Assert.Equal("Teklif Verildi", TestOrtam.Calistir("SELECT MUSTALHARDURUM FROM LANTEK..TSACMUSTALHAR WHERE MUSTALHARNO=@p0", no))
        Assert.Equal(1, CInt(TestOrtam.Calistir("SELECT COUNT(*) FROM LANTEK..TSACMUSTALHAR WHERE MUSTALHARNO=@p0", no)))
        Assert.True(teklif.IsDisposed)
    End Sub

    ' Kaydet: a quotation from the menu is saved (header 'Termin Bekliyor', its nest and part lines and
    ' the request's waiting line), opens the same by id, and a second Kaydet updates it.
    <Fact>
    Public Sub Kaydet_MenudenTeklifKaydedilirAcilirGuncellenir()
        TestOrtam.Cevapla(DialogResult.OK)
        Dim k = Anahtar()
        Dim no = TalepYaz(k, 0)
        Dim teklif = MenudenTeklif(k)
        Enter(teklif, no)
        teklif.CheckEdit1.Checked = True
        ' BarButtonItem1 saves. With a request entered and the menu's one nest, it writes the new
        ' id to txtid.
        teklif.BarButtonItem1.PerformClick()
        Assert.Equal({"Kayıt Edildi ..."}, TestOrtam.Mesajlar)
        Dim id = CInt(teklif.txtid.Text)
        Assert.True(teklif.btnsil.Enabled)
        ' Counts the rows of table t whose column a equals the saved id.
        Dim say = Function(t As String, a As String) CInt(TestOrtam.Calistir("SELECT COUNT(*) FROM LANTEK.." & t & " WHERE " & a & "=@p0", id))
        Assert.Equal("Termin Bekliyor", TestOrtam.Calistir("SELECT LANTEKFISDURUM FROM LANTEK..TSACLANTEKFIS WHERE LANTEKFISID=@p0", id))
        ' The nest line also carries the request number.
        Assert.Equal(no, TestOrtam.Calistir("SELECT LANTEKHARTALEPNO FROM LANTEK..TSACLANTEKHAR WHERE LANTEKHARFISID=@p0", id))
        Assert.Equal(1, say("TSACLANTEKPARHAR", "LANTEKPARHARFISID"))
        ' The save also adds the request's waiting line in TSACMUSTALHAR.
        Assert.Equal("Talep Termin Bekliyor", TestOrtam.Calistir("SELECT MUSTALHARDURUM FROM LANTEK..TSACMUSTALHAR WHERE MUSTALHARNO=@p0", no))

        Dim acik As New FrmLantekTeklif(id)
        ' Each header field is found by name anywhere in the control tree. After reopening by id,
        ' its text must match the form that saved it.
        For Each c In {"txttalepno", "txtcarkod", "txtcarunvan", "txtsatkod", "txtjobref", "txtisinadi", "txtDosyaAdi"}
            Assert.Equal(CType(teklif.Controls.Find(c, True)(0), Control).Text, CType(acik.Controls.Find(c, True)(0), Control).Text)
        Next
        Assert.True(acik.CheckEdit1.Checked)
        For Each v In {({teklif.GridView2, acik.GridView2}), ({teklif.GridView4, acik.GridView4})}
            Assert.Equal(1, v(1).DataRowCount)
            For Each c As DevExpress.XtraGrid.Columns.GridColumn In v(0).Columns
                ' The field name is part of the compared text, so a failure shows which column
                ' differs.
                Assert.Equal(c.FieldName & "=" & v(0).GetRowCellValue(0, c.FieldName).ToString, c.FieldName & "=" & v(1).GetRowCellValue(0, c.FieldName).ToString)
            Next
        Next
        teklif.Close()

        ' The second save updates: the reject goes back into HURDA, the job's name changes.
        acik.CheckEdit1.Checked = False
        acik.txtisinadi.Text = "Yeni " & k
        acik.BarButtonItem1.PerformClick()
        Assert.Equal(id.ToString, acik.txtid.Text)
        ' There is still one header for the request, so the second save updated the row instead of
        ' inserting a new one. Line and waiting-line counts staying at 1 show that nothing was
        ' duplicated.
        Assert.Equal(1, CInt(TestOrtam.Calistir("SELECT COUNT(*) FROM LANTEK..TSACLANTEKFIS WHERE LANTEKFISTALEPNO=@p0", no)))
        Assert.Equal("Yeni " & k, TestOrtam.Calistir("SELECT LANTEKFISISADI FROM LANTEK..TSACLANTEKFIS WHERE LANTEKFISID=@p0", id))
        Assert.Equal(4.0, CDbl(TestOrtam.Calistir("SELECT HURDA FROM LANTEK..TSACLANTEKHAR WHERE LANTEKHARFISID=@p0", id)), 6)
        Assert.Equal(1, say("TSACLANTEKHAR", "LANTEKHARFISID"))
        Assert.Equal(1, say("TSACLANTEKPARHAR", "LANTEKPARHARFISID"))
        Assert.Equal(1, CInt(TestOrtam.Calistir("SELECT COUNT(*) FROM LANTEK..TSACMUSTALHAR WHERE MUSTALHARNO=@p0", no)))
        acik.Close()
    End Sub

    ' Kaydet: without a request, or without nest lines, nothing is saved and it is said why.
    <Fact>
    Public Sub Kaydet_TalepVeyaNestYoksaKaydetmez()
        TestOrtam.Cevapla(DialogResult.OK)
        Dim k = Anahtar()
        Dim teklif = MenudenTeklif(k)
        ' The menu quotation has lines but no request. The save is refused, and txtid stays empty.
        teklif.BarButtonItem1.PerformClick()
        Assert.Equal({"Talep Seçilmemiş ..."}, TestOrtam.Mesajlar)
        Assert.Equal("", teklif.txtid.Text)
        Dim bos As New FrmLantekTeklif(0)
        ' An empty form with a request but no nest lines gets the lines message, which is the last
        ' one recorded.
        Enter(bos, TalepYaz(k, 0))
        bos.BarButtonItem1.PerformClick()
        Assert.Equal("Kayıt Edilecek Kalem Bilgisi Bulunamadı ...", TestOrtam.Mesajlar.Last)
        ' Neither attempt left a header, whether looked up by request number or by JobRef.
        Assert.Equal(0, CInt(TestOrtam.Calistir("SELECT COUNT(*) FROM LANTEK..TSACLANTEKFIS WHERE LANTEKFISTALEPNO=@p0 OR LANTEKFISJOBREF=@p1", "TL" & k, "J" & k)))
        teklif.Close()
        bos.Close()
    End Sub

    ' "Yazdır" opens the print designs for the loaded quotation, or says there is none.
    <Fact>
    Public Sub Yazdir_YukluTeklifIcinDizaynListesiAcar()
        TestOrtam.Cevapla(DialogResult.OK)
        Dim k = Anahtar()
        Dim id = TeklifYaz(k, TalepYaz(k, 0))
        Dim teklif As New FrmLantekTeklif(id)
        ' The design list receives the quotation id as KayitNo and the FrmLantekTeklif module.
        Dim liste = Diyalog(Of ObredexForms.FrmListDizaynTip)(Sub() teklif.btnYazdir.PerformClick())
        Assert.Equal(id.ToString, liste.KayitNo)
        Assert.Equal(ObredexCommon.Obredex.Enums.Design.Moduller.FrmLantekTeklif, liste.Modul)

        teklif.txtid.Text = ""
        ' With txtid empty the print button is disabled. Its click handler is therefore invoked by
        ' reflection with a Nothing event argument, and only the message appears, with no design
        ' list.
        Dim yok = Diyalog(Of ObredexForms.FrmListDizaynTip)(Sub() GetType(FrmLantekTeklif).GetMethod("BarButtonItem5_ItemClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(teklif, {teklif.btnYazdir, Nothing}))
        Assert.Null(yok)
        Assert.Equal({"Yazdırılacak Kayıt Bulunamadı ..."}, TestOrtam.Mesajlar)
        teklif.Close()
    End Sub

    ' The pivot's "Excel'e Ver" exports the summary; "Sac İhtiyacı" sums the sheets needed.
    <Fact>
    Public Sub OzetDisaVer_VeSacIhtiyaci()
        TestOrtam.Cevapla(DialogResult.OK)
        Dim k = Anahtar()
        Dim id = TeklifYaz(k, TalepYaz(k, 0))
        Dim teklif As New FrmLantekTeklif(id)
        teklif.Show()
        ' Selects the summary tab before its menu item is clicked.
        teklif.XtraTabControl1.SelectedTabPage = teklif.XtraTabPage6
        Dim dosya = Path.Combine(TestOrtam.Klasor, "ozet" & k & ".csv")
        Diyalog(Of ObredexForms.FrmExport)(Sub() teklif.DışaVerToolStripMenuItem.PerformClick(),
                                           Sub(f)
                                               f.txtDosya.Text = dosya
                                               f.btnAktar.PerformClick()
                                           End Sub)
        ' The first data row sums the two ST37 3 mm parts: time 120+120 = 240, quantity 4+4 = 8,
        ' net 10+10 = 20,00 and gross 12.5+12.5 = 25,00. The expected commas tie this check to a
        ' culture with a comma decimal separator.
        Assert.StartsWith("Kalite;İşlem;Kalınlık;Toplam Süre;Miktar;Net;Brüt" & Environment.NewLine & "ST37;LAZER1;3;240;8;20,00;25,00", File.ReadAllText(dosya))

        Dim ihtiyac As DataTable = Nothing
        ' The need list's table is captured inside the callback, while the dialog is still open.
        Diyalog(Of FrmListLantekIhtiyac)(Sub() teklif.btnsacihtiyaclist.PerformClick(),
                                         Sub(f) ihtiyac = CType(f.GridControl1.DataSource, DataTable))
        Assert.Equal(2, ihtiyac.Rows.Count)
        ' ST37 rows N1 and N2 share 3 mm and 1000x500, so they merge into Quantity 3 and SWeight
        ' 30. DKP stays a separate row.
        Dim st37 = ihtiyac.Select("Kalite='ST37'")(0)
        Assert.Equal(3.0, CDbl(st37("Kalınlık")), 6)
        Assert.Equal(1000.0, CDbl(st37("Uzunluk")), 6)
        Assert.Equal(500.0, CDbl(st37("Genişlik")), 6)
        Assert.Equal(3, CInt(st37("Quantity")))
        Assert.Equal(30.0, CDbl(st37("SWeight")), 6)
        teklif.Close()
    End Sub

    ' "Talep Fişini Görüntüle" shows the request; "Yeni Talep" opens a new one.
    <Fact>
    Public Sub Talep_GoruntuleVeYeniTalep()
        TestOrtam.Cevapla(DialogResult.OK)
        Dim k = Anahtar()
        Dim no = TalepYaz(k, 0)
        Dim teklif As New FrmLantekTeklif(0)
        Enter(teklif, no)
        Dim goster As String = Nothing
        ' btntalep opens the loaded request with its number and customer. BarButtonItem4 opens an
        ' empty one with no customer.
        Diyalog(Of FrmMusteriTalep)(Sub() teklif.btntalep.PerformClick(), Sub(f) goster = f.txttalepno.Text & "|" & f.txtcarkod.Text)
        Assert.Equal(no & "|C" & k, goster)
        Dim yeni As String = Nothing
        Diyalog(Of FrmMusteriTalep)(Sub() teklif.BarButtonItem4.PerformClick(), Sub(f) yeni = f.txtcarkod.Text)
        Assert.Equal("", yeni)
        teklif.Close()
    End Sub

    ' Lantek's operations with their saved machine types; Kaydet replaces the table after
    ' the question; a double-click returns the operation; Kapat closes.
    <Fact>
    Public Sub LantekMakine_TipleriListelerKaydederSecer()
        Dim k = Anahtar()
        ' Two work centres have operation KES. W1 has a saved type and W2 has none, while YOK has
        ' a saved type but no operation.
        TestOrtam.Calistir("INSERT INTO LANTEK..MMNN_OOPP_00000100 (WrkRef,OprRef) VALUES (@p0,'KES'); INSERT INTO LANTEK..MMNN_OOPP_00000100 (WrkRef,OprRef) VALUES (@p1,'KES')", "W1" & k, "W2" & k)
        TestOrtam.Calistir("INSERT INTO SIRKET..TSACMAKTIPTAN (MAKADI,MAKTIP) VALUES (@p0,'Lazer'); INSERT INTO SIRKET..TSACMAKTIPTAN (MAKADI,MAKTIP) VALUES (@p1,'Eski')", "W1" & k, "YOK" & k)
        Dim frm As New FrmLantekMakine
        frm.Show()
        Dim w1 = Satir(frm.GridView1, "WrkRef", "W1" & k)
        Dim w2 = Satir(frm.GridView1, "WrkRef", "W2" & k)
        Assert.Equal("Lazer", frm.GridView1.GetRowCellValue(w1, "MAKTIP"))
        ' A work centre without a saved type shows an empty string, not Nothing.
        Assert.Equal("", frm.GridView1.GetRowCellValue(w2, "MAKTIP"))
        frm.GridView1.SetRowCellValue(w2, "MAKTIP", "Plazma")
        Dim tip = Function(m As String) TestOrtam.Calistir("SELECT MAKTIP FROM SIRKET..TSACMAKTIPTAN WHERE MAKADI=@p0", m)

        ' Cancel at the question leaves the table untouched: W2 has no row and YOK keeps Eski.
        TestOrtam.Cevapla(DialogResult.Cancel)
        frm.btnKaydet.PerformClick()
        Assert.Null(tip("W2" & k))
        Assert.Equal("Eski", tip("YOK" & k))

        TestOrtam.Cevapla(DialogResult.OK)
        frm.btnKaydet.PerformClick()
        ' The first recorded message is the question, whose text is not checked, followed by the
        ' save message.
        Assert.Equal({TestOrtam.Mesajlar(0), "Kayıt Edildi ..."}, TestOrtam.Mesajlar)
        Assert.Equal("Lazer", tip("W1" & k))
        Assert.Equal("Plazma", tip("W2" & k))
        ' Saving replaces the whole table with the grid's rows, so YOK, which is absent from the
        ' grid, is gone.
        Assert.Null(tip("YOK" & k))
        frm.btnKapat.PerformClick()
        Assert.True(frm.IsDisposed)

        Dim secim As New FrmLantekMakine
        ' ShowDialog blocks, so the row is chosen in Diyalog's callback. Double-clicking the
        ' focused row sets DialogResult to OK and Result to its WrkRef.
        Diyalog(Of FrmLantekMakine)(Sub() secim.ShowDialog(),
                                    Sub(f)
                                        f.GridView1.FocusedRowHandle = Satir(f.GridView1, "WrkRef", "W2" & k)
                                        Olay(f.GridControl1, "OnDoubleClick", EventArgs.Empty)
                                    End Sub)
        Assert.Equal(DialogResult.OK, secim.DialogResult)
        Assert.Equal({"W2" & k}, secim.Result)
    End Sub

    ' MakinaAcikGetir gives the saved type, or the name itself when there is none.
    <Fact>
    Public Sub MakinaAcikGetir_KayitliTipVeyaAdinKendisi()
        TestOrtam.Hazirla()
        Dim k = Anahtar()
        ' A has a non-empty type, B an empty one and C no row. The empty type falls back to the
        ' name, just as the missing row does.
        TestOrtam.Calistir("INSERT INTO SIRKET..TSACMAKTIPTAN (MAKADI,MAKTIP) VALUES (@p0,'Lazer Kesim'); INSERT INTO SIRKET..TSACMAKTIPTAN (MAKADI,MAKTIP) VALUES (@p1,'')", "A" & k, "B" & k)
        ' The types are read once per run; start from a fresh read as the program does.
        CType(GetType(FrmAna).Assembly.GetType("DrameVia.Islemler").GetField("dtmakadi", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), DataTable).Clear()
        Assert.Equal("Lazer Kesim", Islemler.MakinaAcikGetir("A" & k))
        Assert.Equal("B" & k, Islemler.MakinaAcikGetir("B" & k))
        Assert.Equal("C" & k, Islemler.MakinaAcikGetir("C" & k))
    End Sub
End Class
