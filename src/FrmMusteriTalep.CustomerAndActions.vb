' Handles the customer part of the request form and its toolbar actions. A code typed into
' txtcarkod is matched against CARKART cards and against SATKART cards with an empty
' SATOZELKARTNO. A single hit loads directly through MUSTERITALEP_CARIGETIR; otherwise a list
' dialog lets the user pick, and the field buttons use the same loader. Edits in the tracked
' fields set the shared Bekle flag, which blocks e-mailing and proposal creation and makes closing
' ask first. Other actions open card forms, list requests, delete the current request together
' with its activity row, and copy dropped files into the folder in txtyol.
Imports System.IO
Imports System.Linq.Expressions
Imports System.Security.Cryptography
Imports DevExpress.XtraBars
Imports DevExpress.XtraSplashScreen
Imports ObredexCommon
Imports ObredexCariForms
Imports ObredexForms
Imports ObredexStokForms
Imports Islemler
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Partial Public Class FrmMusteriTalep
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Enterla cariyi bulabilmek için
    ''' </summary>
    Private Sub txtcarkod_KeyDown(sender As Object, e As KeyEventArgs) Handles txtcarkod.KeyDown
        Try
            ' An empty code resets name and contact and sets the card type to the "Kayıtlı"
            ' default. This happens before the key check, so any key press in an empty field does
            ' it, not only Enter.
            If txtcarkod.Text.Trim = "" Then
                txtcarunvan.Text = ""
                txtcaryetkili.Text = ""
                txtkarttipi.Text = "Kayıtlı"
                Exit Sub
            End If
            Dim Say As Integer = 0
            Dim CarKod As String = ""
            Dim KartTipi As String = ""
            If e.KeyCode = Keys.Enter Then
                If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                Baglanti.Open()
                Dim Komut As New SqlClient.SqlCommand
                Komut.Connection = Baglanti
                Komut.Parameters.AddWithValue("@ARA", txtcarkod.Text.Trim)
                ' The count runs over the union and matches @ARA anywhere in code joined to name.
                ' For example, "ABC" matches code "X1" with name "ABC LTD", because the tested
                ' text is "X1ABC LTD".
                Komut.CommandText = "select COUNT(*) AS SAY from (
select CARKOD,CARUNVAN,'Kayıtlı' as 'Tipi' from CARKART
UNION ALL 
SELECT SATKOD,SATUNVAN,'Kayıtsız' FROM SATKART WHERE SATOZELKARTNO='')a
where (CARKOD + CARUNVAN) LIKE '%' + @ARA + '%'"
                Dim dr As SqlClient.SqlDataReader = Komut.ExecuteReader
                If dr.Read = True Then
                    ' Say is an Integer, so the count's text is converted implicitly. When no row
                    ' is read, Say stays 0.
                    Say = dr.Item("SAY").ToString.Trim
                Else
                    Say = 0
                End If
                dr.Close()

                ' Only exactly one match loads directly. Zero or several matches both open the
                ' list dialog, prefilled with the typed text.
                If Say = 1 Then
                    ' This lookup keeps the count's SATOZELKARTNO filter, so it loads the card that
                    ' was counted.
                    Komut.CommandText = "select top 1 * from (
select CARKOD,CARUNVAN,'Kayıtlı' as 'Tipi' from CARKART
UNION ALL 
SELECT SATKOD,SATUNVAN,'Kayıtsız' FROM SATKART WHERE SATOZELKARTNO='')a
where (CARKOD + CARUNVAN) LIKE '%' + @ARA + '%'
order by a.CARKOD,a.[Tipi]"
                    Dim dr2 As SqlClient.SqlDataReader = Komut.ExecuteReader
                    If dr2.Read = True Then
                        CarKod = dr2.Item("CARKOD").ToString.Trim
                        KartTipi = dr2.Item("Tipi").ToString.Trim
                        dr2.Close()
                        ' The connection is closed before calling the loader, which closes and
                        ' reopens it itself.
                        If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                        MUSTERITALEP_CARIGETIR(CarKod, KartTipi)
                    End If
                Else
                    If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                    Dim CarListe As New ObredexCariForms.FrmListCarKart(1)
                    CarListe.txtAra.Text = txtcarkod.Text.Trim
                    If CarListe.ShowDialog() = DialogResult.OK Then
                        ' The first selected result supplies both the code and the card type that
                        ' the loader needs.
                        MUSTERITALEP_CARIGETIR(CarListe.Result(0).CarKod, CarListe.Result(0).Tipi)
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Public Sub MUSTERITALEP_CARIGETIR(CARKOD As String, KARTTIPI As String)
        Try
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Baglanti.Open()
            Dim Komut As New SqlClient.SqlCommand
            Komut.Connection = Baglanti
            ' If(CARKOD, "") turns a Nothing code into an empty string, so the parameter always
            ' has a value.
            Komut.Parameters.AddWithValue("@CARKOD", If(CARKOD, ""))
            ' "Kayıtlı" or an empty type reads CARKART. Any other type reads SATKART with its
            ' columns aliased to the CARKART names, so the field reads below serve both tables.
            If KARTTIPI = "Kayıtlı" Or KARTTIPI = "" Then
                Komut.CommandText = "SELECT TOP 1 * FROM CARKART WITH(NOLOCK) WHERE CARKOD=@CARKOD"
            Else
                Komut.CommandText = "SELECT TOP 1 SATCALFLAG AS CARCALFLAG,SATUYARI AS CARUYARI,SATKOD AS CARKOD,SATUNVAN AS CARUNVAN,SATYETKILI AS CARYETKILI FROM 
SATKART WITH(NOLOCK) WHERE SATKOD=@CARKOD"
            End If
            Dim dr As SqlClient.SqlDataReader = Komut.ExecuteReader
            If dr.Read = True Then
                ' A flag of "0" stops loading and clears the customer from the form.
                If dr.Item("CARCALFLAG").ToString.Trim = "0" Then
                    dr.Close()
                    txtcarkod.Text = "" : txtcarunvan.Text = "" : txtcaryetkili.Text = "" : txteposta.Text = ""
                    If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                    Islemler.Msg.Mesaj("Seçmiş Olduğunuz Müşteri Çalışma Durumu Kapalı Olarak İşaretlenmiş ...", True)
                    Exit Sub
                End If
                ' A non-empty warning text on the card is shown before the fields are filled. It
                ' does not stop the load.
                If dr.Item("CARUYARI").ToString.Trim <> "" Then Islemler.Msg.Mesaj(dr.Item("CARUYARI").ToString.Trim, False)
                txtcarkod.Text = dr.Item("CARKOD").ToString.Trim
                txtcarunvan.Text = dr.Item("CARUNVAN").ToString.Trim
                txtcaryetkili.Text = dr.Item("CARYETKILI").ToString.Trim
                ' txtkarttipi keeps the passed type. That type later decides which card form
                ' BarButtonItem11 opens and in which module.
                txtkarttipi.Text = KARTTIPI
                dr.Close()
                ' The e-mail comes from address item 1 of the card. ADRMODUL is written into the
                ' SQL text from the card type: 2 for "Kayıtlı" and 43 otherwise. The code stays a
                ' parameter, reusing the @CARKOD already on the command.
                Komut.CommandText = "select top 1 ADREMAIL1 FROM ADRESLER WITH(NOLOCK)
WHERE ADRMODUL='" & CStr(If(KARTTIPI = "Kayıtlı", 2, 43)) & "' 
AND ADRKONU=1 AND ADRTIP=1 AND ADRKOD1=@CARKOD AND ADRITEMNO=1"
                dr = Komut.ExecuteReader
                ' If no address is found, the e-mail field is left empty.
                If dr.Read = True Then
                    txteposta.Text = dr.Item("ADREMAIL1").ToString.Trim
                    dr.Close()
                Else
                    txteposta.Text = ""
                    dr.Close()
                End If
            Else
                ' When no card is found, code, name and contact are cleared, but e-mail and card
                ' type keep their previous values.
                txtcarkod.Text = ""
                txtcarunvan.Text = ""
                txtcaryetkili.Text = ""
                dr.Close()
            End If
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
        Catch ex As Exception
            Islemler.Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves the buttons of the code, name and contact fields. It always searches with
    ''' the code text, whichever field's button was pressed.
    ''' </summary>
    Private Sub txtcarkod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtcaryetkili.ButtonClick, txtcarunvan.ButtonClick, txtcarkod.ButtonClick
        Try
            Dim Carmode As New FrmListCarKart(1)
            Carmode.txtAra.Text = txtcarkod.Text.Trim()
            If Carmode.ShowDialog() = DialogResult.OK Then
                MUSTERITALEP_CARIGETIR(Carmode.Result(0).CarKod, Carmode.Result(0).Tipi)
            End If
        Catch ex As Exception

        End Try
    End Sub

    'TEKLİF TALEPLERİNİ LİSTELİYOR!!
    Private Sub BarButtonItem5_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Try
            Dim Liste As New FrmListMusteriTalep(Me, "müşteritalep")
            Liste.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txttaleptipi_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txttaleptipi.SelectedIndexChanged
        Try
            ' The note is replaced only when it is empty or still holds one of the two preset
            ' texts, so a note the user typed survives a change of request type. Index 0 sets the
            ' phone text, index 1 the mail text, and other indexes leave the note as it is.
            If txtnot.Text.Trim = "" Or txtnot.Text.Trim = "SİPARİŞ TELEFONDAN ALINDI ÇALIŞMA YAPILIYOR." Or txtnot.Text = "SİPARİŞ MAİL OLARAK ALINDI ÇALIŞMA YAPILIYOR." Then
                If txttaleptipi.SelectedIndex = 0 Then
                    txtnot.Text = "SİPARİŞ TELEFONDAN ALINDI ÇALIŞMA YAPILIYOR."
                ElseIf txttaleptipi.SelectedIndex = 1 Then
                    txtnot.Text = "SİPARİŞ MAİL OLARAK ALINDI ÇALIŞMA YAPILIYOR."
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    'MÜŞTERİYE E-POSTA YOLLIYOR
    Private Sub BarButtonItem7_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        Try
            ' Bekle being set means there are unsaved edits, so sending is refused until they are
            ' saved.
            If Bekle Then
                Islemler.Msg.Mesaj("Ekrandaki Bilgi Kayıt Edilmemiş ...", True)
                Exit Sub
            End If
            ' Mail is offered only with a non-empty reference number and an address. If either is
            ' missing, the click does nothing and shows no message.
            If txtrefno.Text.Trim() <> "" And txteposta.Text.Trim() <> "" Then
                If Islemler.Msg.Sor("E-Posta Göndermek İstediğinizden Emin misiniz ...", False) = DialogResult.OK Then
                    ' Date and time texts are parsed with CDate and reformatted as dd.MM.yyyy and
                    ' HH:mm:ss. Text that cannot be parsed throws, and the empty catch ends the
                    ' action without a message.
                    musteri_talep_mail(txttalepno.Text.Trim(), txteposta.Text.Trim(), CDate(txttarih.Text.Trim()).ToString("dd.MM.yyyy"), CDate(txtsaat.Text.Trim()).ToString("HH:mm:ss"))
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try
            ' This button and BarButtonItem9 both open a blank card form in the Satis module;
            ' BarButtonItem10 opens one in the Gelir module.
            Dim Emir As New FrmCariKart(Obredex.Enums.Moduller.Satis, FrmCariKart.PotType.Normal)
            Emir.Yeni_carkart()
            Emir.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem9_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem9.ItemClick
        Try
            Dim Emir As New FrmCariKart(Obredex.Enums.Moduller.Satis, FrmCariKart.PotType.Normal)
            Emir.Yeni_carkart()
            Emir.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem10_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem10.ItemClick
        Try
            Dim Emir As New FrmCariKart(Obredex.Enums.Moduller.Gelir, FrmCariKart.PotType.Normal)
            Emir.Yeni_carkart()
            Emir.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem11_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem11.ItemClick
        Try
            ' Opening a card needs both a code and a card type. "Kayıtlı" cards open in the Gelir
            ' module and other cards in Satis, each loaded by code through Eski_carkart.
            If txtcarkod.Text.Trim <> "" And txtkarttipi.Text.Trim <> "" Then
                SplashScreenManager.ShowDefaultWaitForm("Lütfen Bekleyiniz", "Yükleniyor ...")
                If txtkarttipi.Text.Trim = "Kayıtlı" Then
                    Dim Emir2 As New FrmCariKart(Obredex.Enums.Moduller.Gelir, FrmCariKart.PotType.Normal)
                    Emir2.Eski_carkart(txtcarkod.Text.Trim)
                    ' The wait form covers only the loading and is closed before the modal dialog
                    ' opens.
                    SplashScreenManager.CloseDefaultWaitForm()
                    Emir2.ShowDialog()
                Else
                    Dim Emir2 As New FrmCariKart(Obredex.Enums.Moduller.Satis, FrmCariKart.PotType.Normal)
                    Emir2.Eski_carkart(txtcarkod.Text.Trim)
                    SplashScreenManager.CloseDefaultWaitForm()
                    Emir2.ShowDialog()
                End If
            End If
        Catch ex As Exception
            Try
                ' Closing is wrapped again because the wait form may already be closed when the
                ' error comes from the dialog, and a second failure must not escape.
                SplashScreenManager.CloseDefaultWaitForm()
            Catch ex1 As Exception

            End Try
        End Try
    End Sub


    'PROSESALI İSE ŞUAN YENİ PROSES EKRANINI AÇIYOR
    Private Sub BarButtonItem6_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        Try
            ' New proposals are created only from a request with no unsaved edits.
            If Bekle Then
                Islemler.Msg.Mesaj("Ekrandaki Bilgi Kayıt Edilmemiş ...", True)
                Exit Sub
            End If
            ' "Düz" opens FrmTeklifDuz(1) and copies the request date into its delivery date.
            ' "Prosesli" opens FrmTeklifDuz(2) without a date. "Maliyet" does nothing. Both opened
            ' forms start a new proposal, load this customer and carry the request number, shown
            ' as MDI children of MdiForm.
            If txttipi.SelectedItem.ToString = "Düz" Then
                Dim IstGir As New FrmTeklifDuz(1)
                IstGir.Yeni_teklifduz(2)
                IstGir.Carigetir_teklif(txtcarkod.Text.Trim, txtkarttipi.Text.Trim)
                IstGir.txttalepno.Text = txttalepno.Text.Trim
                IstGir.txtteslimtar.Text = txttarih.Text
                IstGir.MdiParent = MdiForm
                IstGir.Show()
            ElseIf txttipi.SelectedItem.ToString = "Prosesli" Then
                Dim IstGir As New FrmTeklifDuz(2)
                IstGir.Yeni_teklifduz(2)
                IstGir.Carigetir_teklif(txtcarkod.Text.Trim, txtkarttipi.Text.Trim)
                IstGir.txttalepno.Text = txttalepno.Text.Trim
                IstGir.MdiParent = MdiForm
                IstGir.Show()
            ElseIf txttipi.SelectedItem.ToString = "Maliyet" Then

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txt_TextChanged(sender As Object, e As EventArgs) Handles txtcaryetkili.TextChanged, txtcarunvan.TextChanged, txtsaat.TextChanged, txtcarkod.TextChanged, txttarih.TextChanged, txtnot.TextChanged, txttalepno.TextChanged, txttaleptipi.TextChanged, txttipi.TextChanged
        Try
            ' The customer fields are in this list, so loading a customer through
            ' MUSTERITALEP_CARIGETIR also marks the form as unsaved. Changes to txteposta,
            ' txtrefno and txtkarttipi do not set the flag.
            Bekle = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frm_musteri_talep_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' The prompt appears only while Bekle is set. OK lets the form close; any other answer
            ' cancels closing.
            If Bekle Then
                If Islemler.Msg.Sor("Ekrandaki Bilgi Kayıt Edilmemiş" & vbCrLf & "Yinede Pencereyi Kapatmak İstermisiniz ..", True) = DialogResult.OK Then
                    e.Cancel = False
                Else
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtyol_DragEnter(sender As Object, e As DragEventArgs)
        Try
            ' Copying runs only when the key state text equals 1, which is the left mouse button
            ' with no modifier keys.
            If e.KeyState.ToString.Trim = 1 Then
                Try
                    For Each filelist As String In e.Data.GetData(DataFormats.FileDrop)
                        Try
                            Dim selectedfile As New FileInfo(filelist)
                            ' Each dropped path is copied under its own name into the folder named
                            ' in txtyol. A path with no extension is copied as a directory.
                            If selectedfile.Extension = "" Then
                                My.Computer.FileSystem.CopyDirectory(selectedfile.FullName.ToString.Trim, txtyol.Text.Trim & "\" & selectedfile.Name.ToString.Trim)
                            Else
                                My.Computer.FileSystem.CopyFile(selectedfile.FullName.ToString.Trim, txtyol.Text.Trim & "\" & selectedfile.Name.ToString.Trim)
                            End If
                        Catch ex As Exception
                            ' An error on one item, such as an existing target, is shown and the
                            ' loop goes on. The saved message still appears after the loop.
                            Msg.Hata(ex)
                        End Try
                    Next
                    Msg.Mesaj(Msg.Saved, False)
                Catch ex As Exception

                End Try
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            ' There is nothing to delete while the reference number is empty or "0".
            If txtrefno.Text.Trim = "" Or txtrefno.Text.Trim = "0" Then
                Exit Sub
            End If
            If Islemler.Msg.Sor(Msg.AskDelete, False) = DialogResult.OK Then
                ' The request's row and the note that its save keeps as an activity go together.
                If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                Baglanti.Open()
                Dim Komut As New SqlClient.SqlCommand
                Komut.Connection = Baglanti
                ' Both DELETE statements run as one batch under one transaction, in the databases
                ' named by LantekName and TaldelorName. Val followed by CInt turns non-numeric
                ' text into 0.
                Komut.Transaction = Baglanti.BeginTransaction
                Komut.Parameters.AddWithValue("@REFNO", CInt(Val(txtrefno.Text)))
                Komut.Parameters.AddWithValue("@AKTKOD", CInt(Val(txtaktkod.Text)))
                Komut.Parameters.AddWithValue("@MODUL", AktModul)
                Komut.Parameters.AddWithValue("@SIRANO", CInt(Val(txtaktsirano.Text)))
                Komut.CommandText = "DELETE FROM " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACMUSTALEP WHERE MUSTALREFNO=@REFNO
DELETE FROM " & ObredexCommon.Islemler.Taldelor.TaldelorName & "..TEKAKT WHERE TEKAKTREFNO=@AKTKOD AND TEKAKTMODUL=@MODUL AND TEKAKTSIRANO=@SIRANO"
                Komut.ExecuteNonQuery()
                Komut.Transaction.Commit()
                Baglanti.Close()
                ' yeni_talep resets the form only after the commit has succeeded.
                yeni_talep()
                Islemler.Msg.Mesaj(Islemler.Msg.Deleted, False)
            End If
        Catch ex As Exception
            ' Closing the connection while a transaction is still open rolls it back, so a failed
            ' batch leaves both rows in place.
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Islemler.Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridView1_PopupMenuShowing(sender As Object, e As PopupMenuShowingEventArgs)
        Try
            ' The context menu is shown at the click point for every hit. The file buttons are
            ' visible only on an empty grid area, which is also where the grid's own menu is
            ' suppressed through e.Allow.
            ContextMenuStrip1.Show(GridControl1.PointToScreen(e.Point))
            If e.HitInfo.HitTest = GridHitTest.EmptyRow Then ' Gridin boş yerine tıklandığında
                e.Allow = False
                btndelete.Visible = True
                btnopen.Visible = True
                btnrename.Visible = True
                btncopy.Visible = True
                btnpaste.Visible = True
            Else
                btndelete.Visible = False
                btnopen.Visible = False
                btnrename.Visible = False
                btncopy.Visible = False
                btnpaste.Visible = False
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
