''' <summary>
''' Tests the program's startup pieces. klasoryukle turns a folder into a table with folders first,
''' at size zero, and files sized in kilobytes. SplitWords splits a word on an inner SM. The main
''' MDI window's menu items open screens. The menu test needs TestOrtam.Hazirla to build the main
''' window, and TestOrtam.Cevapla to answer message boxes, which are then recorded in Mesajlar.
''' </summary>
Public Class BaslangicTests
    <Fact>
    Public Sub KlasorYukle_OnceKlasorlerSifirBoyutla_SonraDosyalarKbIle()
        Dim yol = Path.Combine(Path.GetTempPath(), "klasoryukle" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Path.Combine(yol, "alt"))
        ' The file holds 1536 zero bytes, which is exactly 1.5 KB (1536 / 1024), the decimal the
        ' boyut column must hold.
        File.WriteAllBytes(Path.Combine(yol, "a.txt"), New Byte(1535) {})
        Dim dt = Islemler.klasoryukle(yol)
        Assert.Equal(2, dt.Rows.Count)
        Assert.Equal("alt", dt.Rows(0)("name"))
        Assert.Equal(0D, dt.Rows(0)("boyut"))
        Assert.Equal("", dt.Rows(0)("uzanti"))
        Assert.Equal("a.txt", dt.Rows(1)("name"))
        Assert.Equal(1.5D, dt.Rows(1)("boyut"))
        Assert.Equal(".txt", dt.Rows(1)("uzanti"))
        Assert.NotNull(dt.Rows(1)("resim"))
    End Sub

    <Fact>
    Public Sub KlasorYukle_OlmayanKlasordeHataVerir()
        ' A fresh random name under the temp folder is never created. ThrowsAny accepts
        ' IOException or any subtype, such as DirectoryNotFoundException.
        Assert.ThrowsAny(Of IOException)(Function() Islemler.klasoryukle(Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString("N"))))
    End Sub

    <Fact>
    Public Sub SplitWords_KelimeIcindekiSMdenBoler()
        ' SM between letters splits the word. SM at the start, as in SMA, leaves the word whole.
        Assert.Equal(New String() {"A", "B"}, Islemler.SplitWords("ASMMB"))
        Assert.Equal(New String() {"SMA"}, Islemler.SplitWords("SMA"))
    End Sub

    <Fact>
    Public Sub Baslangic_AnaPencereHerEkranIcinMenuSunar()
        TestOrtam.Hazirla()
        Dim ana = CType(Islemler.MdiForm, FrmAna)
        Assert.True(ana.IsMdiContainer)
        Dim basliklar = ana.Menuler.Items.Cast(Of ToolStripItem).Select(Function(m) m.Text).ToList
        Assert.Equal(9, basliklar.Count)
        ' Menu items are addressed by index, so reordering the menu breaks these checks.
        ana.Menuler.Items(6).PerformClick()
        Assert.IsType(Of FrmLantekMakine)(ana.MdiChildren.Last)
        ana.MdiChildren.Last.Close()
        ' the set quotation opens as a new one
        ana.Menuler.Items(1).PerformClick()
        Assert.Equal(51, CType(ana.MdiChildren.Last, frm_teklif_takim).GridView1.DataRowCount)
        ana.MdiChildren.Last.Close()
        ' an order that doesn't exist, and one of type 3 whose request has no project quotation,
        ' say so, and nothing opens
        Dim sip = CInt(TestOrtam.Calistir("INSERT INTO SIRKET..SIPFIS(SIPFISTAR,SIPFISTIPI,SIPFISTERMINTAR,SIPFISACIKLAMA1) VALUES(@p0,3,@p0,@p1)" & vbCrLf & "SELECT SCOPE_IDENTITY()", Today, "NQ" & TestOrtam.Anahtar()))
        TestOrtam.Calistir("INSERT INTO SIRKET..SIPHAR(SIPHARREFNO,SIPHARSIRANO,SIPHARSTKKOD,SIPHARMIKTAR) VALUES(@p0,1,'X',1)", sip)
        TestOrtam.Cevapla(DialogResult.OK)
        Dim sayi = ana.MdiChildren.Length
        For Each siparis In {({"987654321", "Sipariş Bulunamadı ..."}), ({sip.ToString, "Proje Teklifi Oluşturulmamış ..."})}
            Dim no = siparis(0)
            TestOrtam.Diyalog(Of Form)(Sub() ana.Menuler.Items(8).PerformClick(),
                                       Sub(d)
                                           ' The order dialog must hold exactly one TextBox.
                                           ' Single throws if it holds none or several.
                                           d.Controls.OfType(Of TextBox).Single.Text = no
                                           d.AcceptButton.PerformClick()
                                       End Sub)
            Assert.Contains(siparis(1), TestOrtam.Mesajlar)
            Assert.Equal(sayi, ana.MdiChildren.Length)
        Next
    End Sub
End Class
