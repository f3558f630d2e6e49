Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports ObredexCommon
Imports ObredexCommon.CrystalRapor
Imports ObredexCommon.Islemler
Imports DevExpress.Spreadsheet
Imports ObredexCommon.XlsIslem
Imports ObredexCommon.Obredex
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraReports.UI
Imports DevExpress.Utils.WaitDialogForm
Imports DevExpress.LookAndFeel
Imports ObredexCommon.Obredex.User
Imports DevExpress.XtraEditors.Controls
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Data.ODataLinq.Helpers
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraBars
Imports ObredexCommon.Obredex.Editors

Partial Public Class frm_teklif_takim
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            GridView1.CloseEditor()
            If txttarih.Text = "" Then txttarih.Text = Now.ToString("dd.MM.yyyy")
            If txttalepno.Text = "" Then
                Msg.Mesaj("Lütfen Takım Teklifini Prosesli/Düz Teklif İle Eşleştiriniz ...", True)
                txttalepno.Focus() : Exit Sub
            End If

            If txttermintar.Text = "" Then
                Msg.Mesaj("Lütfen Termin Tarihi Belirtiniz ...", True)
                txttermintar.Focus() : Exit Sub
            End If
            If txtodemesekli.SelectedIndex = -1 Then
                Msg.Mesaj("Lütfen Ödeme Şeklini Belirtiniz ...", True)
                txtodemesekli.Focus() : Exit Sub
            End If
            If txtvadetar.Text.Trim() = "" Then
                Msg.Mesaj("Lütfen Ödeme Tarihini Giriniz ...", True)
                txtvadetar.Focus() : Exit Sub
            End If
            If txtcarkod.Text.Trim() = "" Then
                Msg.Mesaj("Lütfen Müşteri Seçimi Yapınız ...", True)
                Exit Sub
            End If
            Dim SQL As SqlClient.SqlCommand
            ' The shared connection is closed and reopened so each step starts from a known open
            ' state.
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Baglanti.Open()
            SQL = New SqlClient.SqlCommand
            SQL.Connection = Baglanti

            Dim svSQL As SqlClient.SqlCommand
            Dim svDR As SqlClient.SqlDataReader

            ' "Kayıtlı" cards are read from CARKART and all others from SATKART. The alias keeps
            ' one column name so the same reader code works for both.
            If txtkarttipi.Text = "Kayıtlı" Then
                SQL.CommandText = "select CARCALFLAG from CARKART WHERE CARKOD=@CARKOD"
            Else
                SQL.CommandText = "select SATCALFLAG AS CARCALFLAG from SATKART WHERE SATKOD=@CARKOD"
            End If
            SQL.Parameters.AddWithValue("@CARKOD", txtcarkod.Text.Trim())

            svDR = SQL.ExecuteReader()
            If svDR.Read Then
                ' A CARCALFLAG of "0" blocks saving for this customer.
                If svDR("CARCALFLAG").ToString.Trim() = "0" Then
                    Msg.Mesaj("Seçmiş Olduğunuz Müşteri Çalışma Durumu Kapalı Olarak İşaretlenmiş ...", True)
                    If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                    Exit Sub
                End If
                svDR.Close()
            Else
                svDR.Close()
                If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                Msg.Mesaj("Seçmiş Olduğunuz Müşteri Kartı Tabloda Kayıtlı Değil ...", True)
                Exit Sub
            End If
            If txttalepno.Text.Trim() <> "" Then
                If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                Baglanti.Open()
                svSQL = New SqlClient.SqlCommand
                svSQL.Connection = Baglanti
                ' Only the first matching earlier quotation is checked, and its customer code must
                ' equal the one on this screen.
                svSQL.CommandText = "select TOP 1 TEKFISDURUM,TEKFISCARKOD from " & ObredexCommon.Islemler.Taldelor.TaldelorName & "..TSACTEKFIS WHERE TEKFISEVRAKNO=@EVRAKNO"
                svSQL.Parameters.AddWithValue("@EVRAKNO", txttalepno.Text.Trim())
                svDR = svSQL.ExecuteReader()
                If svDR.Read Then
                    If svDR("TEKFISCARKOD").ToString.Trim() <> txtcarkod.Text.Trim() Then
                        svDR.Close()
                        If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                        Msg.Mesaj("Eşleştirmiş Olduğunuz Teklif İle Takım Teklifinde Belirtilen Müşteri Uyumsuz ...", True)
                        Exit Sub
                    End If
                    svDR.Close()
                Else
                    svDR.Close()
                    If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                    Msg.Mesaj("Eşleştirmiş Olduğunuz Teklif Tabloda Bulunamadı ...", True)
                    Exit Sub
                End If
                If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            End If
            Dim KALEMSAY As Integer = 0
            For x As Integer = 0 To GridView1.DataRowCount - 1
                Dim VTAKIMADI As String = GridView1.GetRowCellValue(x, "TAKHARTAKIMADI").ToString().Trim()
                Dim VTAKHARISLEM As String = GridView1.GetRowCellValue(x, "TAKHARISLEM").ToString().Trim()
                ' Rows with neither a set name nor an operation are skipped. The insert loop uses
                ' the same rule, so this count matches the number of line rows written.
                If VTAKIMADI = "" And VTAKHARISLEM = "" Then
                    Continue For
                End If
                KALEMSAY += 1
            Next

            If KALEMSAY = 0 Then
                Msg.Mesaj("Kayıt Edilecek Kalem Bilgisi Bulunamadı ...", True)
                Exit Sub
            End If

            ' Confirmation comes after every check and before the transaction opens, so cancelling
            ' writes nothing.
            If Msg.Sor("Ekrandaki Bilgiyi Kayıt Etmek İstediğinizden Emin misiniz ...", False) = Windows.Forms.DialogResult.OK Then

            Else
                Exit Sub
            End If

            ' Dates are parsed with the current culture and stored as yyyyMMdd text. The default
            ' date written earlier uses dd.MM.yyyy.
            Dim VTAKFISTAR As String = CDate(If(txttarih.Text.Trim() = "", Now, txttarih.Text.Trim())).ToString("yyyyMMdd")
            Dim VTAKVADETAR As String = CDate(txtvadetar.Text.Trim()).ToString("yyyyMMdd")
            Dim VTAKTERMINTAR As String = CDate(txttermintar.Text.Trim()).ToString("yyyyMMdd")

            Dim VTAKFISEVRAKNO As String = ""
            If txtevrakno.Text.Trim() <> "" Then
                VTAKFISEVRAKNO = txtevrakno.Text.Trim()
            End If

            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Baglanti.Open()
            SQL = New SqlClient.SqlCommand
            SQL.Connection = Baglanti
            Dim trn As SqlClient.SqlTransaction
            trn = Baglanti.BeginTransaction()
            SQL.Transaction = trn
            Dim VTAKFISREFNO As String = txtrefno.Text
            Try
                ' These LOCKTABLE statements run inside the transaction, so the rows the DELETE
                ' touches stay locked until commit or rollback. Another save running the same
                ' DELETE waits for this one to finish before it can number a document.
                SQL.CommandText = "select * from " & ObredexCommon.Islemler.Taldelor.TaldelorName & "..LOCKTABLE WHERE LOCKMODUL=107"
                SQL.ExecuteNonQuery()
                SQL.CommandText = "DELETE FROM " & ObredexCommon.Islemler.Taldelor.TaldelorName & "..LOCKTABLE WHERE LOCKMODUL=107"
                SQL.ExecuteNonQuery()
                ' A document number is generated only when the screen has none, so an update keeps
                ' its existing number.
                If VTAKFISEVRAKNO = "" Then
                    ' Numbering takes the highest TAKFISEVRAKNO with the 'TAK-' prefix, strips the
                    ' prefix, adds one and left-pads the number to six digits. For example, a
                    ' highest value of 'TAK-000041' gives 'TAK-000042', and an empty table gives
                    ' 'TAK-000001' through the ISNULL default of 0. Because MAX compares strings,
                    ' the padding keeps text order equal to numeric order up to 999999.
                    SQL.CommandText = "DECLARE @KULKOD VARCHAR(40),@EVRNO AS INT
SET @KULKOD='TAK'   + '-'
SET  @EVRNO=(select  CAST(ISNULL(SUBSTRING(MAX(TAKFISEVRAKNO),LEN(@KULKOD)+1,LEN(MAX(TAKFISEVRAKNO))),0) AS INT)+1 
froM " & ObredexCommon.Islemler.Taldelor.TaldelorName & "..TAKFIS WHERE TAKFISEVRAKNO LIKE @KULKOD + '%')
SELECT CASE WHEN LEN(@EVRNO)=1 THEN	
@KULKOD +  '00000' + CAST(@EVRNO AS varchar(10))
WHEN LEN(@EVRNO)=2 THEN	
@KULKOD +  '0000' + CAST(@EVRNO AS varchar(10))
WHEN LEN(@EVRNO)=3 THEN	
@KULKOD +  '000' + CAST(@EVRNO AS varchar(10))
WHEN LEN(@EVRNO)=4 THEN	
@KULKOD +  '00' + CAST(@EVRNO AS varchar(10))
WHEN LEN(@EVRNO)=5 THEN	
@KULKOD +  '0' + CAST(@EVRNO AS varchar(10))
ELSE
@KULKOD + CAST(@EVRNO AS varchar(10))
END as EVRNO"
                    VTAKFISEVRAKNO = SQL.ExecuteScalar.ToString().Trim()
                End If
                SQL.Parameters.Clear()
                SQL.Parameters.AddWithValue("@TAR", VTAKFISTAR)
                SQL.Parameters.AddWithValue("@EVRAKNO", VTAKFISEVRAKNO)
                SQL.Parameters.AddWithValue("@KARTTIPI", txtkarttipi.Text.Trim())
                SQL.Parameters.AddWithValue("@CARKOD", txtcarkod.Text.Trim())
                SQL.Parameters.AddWithValue("@CARUNVAN", txtcarunvan.Text.Trim())
                SQL.Parameters.AddWithValue("@CARYETKILI", txtcaryetkili.Text.Trim())
                SQL.Parameters.AddWithValue("@ADRES", txtadres.Text.Trim())
                SQL.Parameters.AddWithValue("@TEKLIFNO", txttalepno.Text.Trim())
                SQL.Parameters.AddWithValue("@TERMINTAR", VTAKTERMINTAR)
                SQL.Parameters.AddWithValue("@ODEMETIPI", txtodemesekli.SelectedItem.Trim())
                SQL.Parameters.AddWithValue("@VADETAR", VTAKVADETAR)
                SQL.Parameters.AddWithValue("@GECERLILIK", txtgecerliliksuresi.Text.Trim())
                SQL.Parameters.AddWithValue("@TESLIMATSEKLI", txtteslimatsekli.SelectedItem.Trim())
                SQL.Parameters.AddWithValue("@MALTOP", CDec(txttoplam.Text))
                SQL.Parameters.AddWithValue("@KDVTOP", CDec(txtkdvtop.Text))
                SQL.Parameters.AddWithValue("@GENTOP", CDec(txtgentoplam.Text))
                SQL.Parameters.AddWithValue("@DOVTURU", txtdovtip.SelectedItem.ToString().Trim())
                ' An empty exchange rate is stored as 1.
                SQL.Parameters.AddWithValue("@DOVFIYAT", If(txtdovizkuru.Text = "", 1, CDec(txtdovizkuru.Text.Trim())))
                SQL.Parameters.AddWithValue("@GUNCELLEYEN", ObredexCommon.Islemler.KulKod)
                SQL.Parameters.AddWithValue("@FISNOT", txtnot.Text.Trim())
                ' An empty or "0" reference means a new header. Any other value updates the header
                ' with that TAKFISREFNO.
                If txtrefno.Text.Trim() = "" Or txtrefno.Text.Trim() = "0" Then
                    SQL.CommandText = "INSERT INTO " & ObredexCommon.Islemler.Taldelor.TaldelorName & "..TAKFIS(
 /*1-*/ TAKFISTAR, TAKFISEVRAKNO, TAKFISKARTTIPI,
 /*2-*/ TAKFISCARKOD, TAKFISCARUNVAN, TAKFISCARYETKILI, 
 /*3-*/ TAKFISADRES, TAKFISTEKLIFNO, TAKFISTERMINTAR,
 /*4-*/ TAKFISODEMETIPI, TAKFISVADETAR, TAKFISGECERLILIK, 
 /*5-*/ TAKFISTESLIMATSEKLI, TAKFISMALTOP, TAKFISKDVTOP,
 /*6-*/ TAKFISGENTOP, TAKFISDOVTURU, TAKFISDOVFIYAT,
 /*7-*/ TAKFISDURUM, TAKFISEKLEYEN, TAKFISGUNCELLEYEN, 
 /*8-*/ TAKFISEKLEMETAR, TAKFISGUNCELLEMETAR, TAKFISNOT)
VALUES(
 /*1-*/@TAR,@EVRAKNO,@KARTTIPI,
 /*2-*/@CARKOD,@CARUNVAN,@CARYETKILI,
 /*3-*/@ADRES,@TEKLIFNO,@TERMINTAR,
 /*4-*/@ODEMETIPI,@VADETAR,@GECERLILIK,
 /*5-*/@TESLIMATSEKLI,@MALTOP,@KDVTOP,
 /*6-*/@GENTOP,@DOVTURU,@DOVFIYAT,
 /*7-*/'',@EKLEYEN,@GUNCELLEYEN,
 /*8-*/@EKLEMETAR,@GUNCELLEMETAR,@FISNOT)
select SCOPE_IDENTITY() as no"
                    SQL.Parameters.AddWithValue("@EKLEYEN", ObredexCommon.Islemler.KulKod)
                    SQL.Parameters.AddWithValue("@EKLEMETAR", Now.ToString("yyyyMMdd HH:mm:ss"))
                    SQL.Parameters.AddWithValue("@GUNCELLEMETAR", Now.ToString("yyyyMMdd HH:mm:ss"))
                    ' The new identity is stored in txtrefno for two reasons. The line inserts
                    ' below use it as TAKHARFISREFNO, and a later save of the same screen takes
                    ' the update branch.
                    txtrefno.Text = SQL.ExecuteScalar
                Else
                    ' When a header already exists, all of its line rows are deleted and then
                    ' rebuilt from the grid, so the grid must hold the full set of lines. A
                    ' failure later in the transaction brings the old lines back.
                    SQL.Parameters.AddWithValue("@REFNO", txtrefno.Text.Trim())
                    SQL.CommandText = "DELETE FROM " & ObredexCommon.Islemler.Taldelor.TaldelorName & "..TAKHAR WHERE TAKHARFISREFNO=@REFNO"
                    SQL.ExecuteScalar()
                    ' The update stamps only the date, while the insert also stores the time.
                    SQL.Parameters.AddWithValue("@GUNCELLEMETAR", Now.ToString("yyyyMMdd"))
                    SQL.CommandText = "UPDATE " & ObredexCommon.Islemler.Taldelor.TaldelorName & "..TAKFIS SET 
TAKFISTAR=@TAR, TAKFISEVRAKNO=@EVRAKNO, TAKFISKARTTIPI=@KARTTIPI,
TAKFISCARKOD=@CARKOD, TAKFISCARUNVAN=@CARUNVAN, TAKFISCARYETKILI=@CARYETKILI, 
TAKFISADRES=@ADRES, TAKFISTEKLIFNO=@TEKLIFNO, TAKFISTERMINTAR=@TERMINTAR,
TAKFISODEMETIPI=@ODEMETIPI, TAKFISVADETAR=@VADETAR, TAKFISGECERLILIK=@GECERLILIK,
TAKFISTESLIMATSEKLI=@TESLIMATSEKLI, TAKFISMALTOP=@MALTOP, TAKFISKDVTOP=@KDVTOP,
TAKFISGENTOP=@GENTOP, TAKFISDOVTURU=@DOVTURU, TAKFISDOVFIYAT=@DOVFIYAT,
TAKFISDURUM='',TAKFISGUNCELLEYEN=@GUNCELLEYEN, TAKFISGUNCELLEMETAR=@GUNCELLEMETAR, TAKFISNOT=@FISNOT
WHERE TAKFISREFNO=@REFNO"
                    SQL.ExecuteNonQuery()
                End If
                For x As Integer = 0 To GridView1.DataRowCount - 1
                    Dim VTAKIMADI As String = GridView1.GetRowCellValue(x, "TAKHARTAKIMADI").ToString().Trim()
                    Dim VTAKHARISLEM As String = GridView1.GetRowCellValue(x, "TAKHARISLEM").ToString().Trim()
                    ' An empty cell counts as 0. Any other text is converted to Decimal with the
                    ' current culture, and text that cannot be converted raises an error that
                    ' rolls back the whole save.
                    Dim VTAKHARMIKTAR As Decimal = If(GridView1.GetRowCellValue(x, "TAKHARMIKTAR").ToString().Trim() = "", 0, GridView1.GetRowCellValue(x, "TAKHARMIKTAR").ToString().Trim())
                    Dim VTAKHARFIYAT As Decimal = If(GridView1.GetRowCellValue(x, "TAKHARFIYAT").ToString().Trim() = "", 0, GridView1.GetRowCellValue(x, "TAKHARFIYAT").ToString().Trim())
                    Dim VTAKHARTUTAR As Decimal = If(GridView1.GetRowCellValue(x, "TAKHARTUTAR").ToString().Trim() = "", 0, GridView1.GetRowCellValue(x, "TAKHARTUTAR").ToString().Trim())
                    ' A line with no due date gets today's date.
                    Dim VTAKHARTERMINTAR As String = If(GridView1.GetRowCellValue(x, "TAKHARTERMINTAR").ToString().Trim() = "", Now, CDate(GridView1.GetRowCellValue(x, "TAKHARTERMINTAR").ToString().Trim())).ToString("yyyyMMdd")

                    ' Values are read before this test, so a skipped row still has its quantity,
                    ' price, amount and date cells converted.
                    If VTAKIMADI = "" And VTAKHARISLEM = "" Then
                        Continue For
                    End If
                    ' The header parameters share names with the line parameters, so the
                    ' collection is cleared before each row.
                    SQL.Parameters.Clear()
                    SQL.CommandText = "INSERT INTO " & ObredexCommon.Islemler.Taldelor.TaldelorName & "..TAKHAR(
TAKHARFISREFNO, TAKHARTAR, TAKHAREVRAKNO, TAKHARCARKOD, TAKHARCARUNVAN, TAKHARKARTTIPI, TAKHARTAKIMADI, TAKHARISLEM, TAKHARMIKTAR, TAKHARFIYAT, TAKHARTUTAR, TAKHARTERMINTAR, TAKHARDOVTURU, TAKHARDOVFIYAT
)
VALUES(@REFNO,@TAR,@EVRAKNO,@CARKOD,@CARUNVAN,@KARTTIPI,
@TAKIMADI,@ISLEM,@MIKTAR,@FIYAT,@TUTAR,@TERMINTAR,@DOVTURU,@DOVFIYAT)"
                    SQL.Parameters.AddWithValue("@REFNO", txtrefno.Text.Trim())
                    SQL.Parameters.AddWithValue("@TAR", VTAKFISTAR)
                    SQL.Parameters.AddWithValue("@EVRAKNO", VTAKFISEVRAKNO)
                    SQL.Parameters.AddWithValue("@CARKOD", txtcarkod.Text.Trim())
                    SQL.Parameters.AddWithValue("@CARUNVAN", txtcarunvan.Text.Trim())
                    SQL.Parameters.AddWithValue("@KARTTIPI", txtkarttipi.Text.Trim())
                    SQL.Parameters.AddWithValue("@TAKIMADI", VTAKIMADI)
                    SQL.Parameters.AddWithValue("@ISLEM", VTAKHARISLEM)
                    SQL.Parameters.AddWithValue("@MIKTAR", VTAKHARMIKTAR)
                    SQL.Parameters.AddWithValue("@FIYAT", VTAKHARFIYAT)
                    SQL.Parameters.AddWithValue("@TUTAR", VTAKHARTUTAR)
                    SQL.Parameters.AddWithValue("@TERMINTAR", VTAKHARTERMINTAR)
                    SQL.Parameters.AddWithValue("@DOVTURU", txtdovtip.SelectedItem.ToString().Trim())
                    SQL.Parameters.AddWithValue("@DOVFIYAT", If(txtdovizkuru.Text = "", 1, CDec(txtdovizkuru.Text.Trim())))
                    SQL.ExecuteNonQuery()
                Next x

                ' The lock row is put back before commit so the next save finds it again. A
                ' rollback restores it as well.
                SQL.CommandText = "INSERT INTO " & ObredexCommon.Islemler.Taldelor.TaldelorName & "..LOCKTABLE(LOCKMODUL) VALUES(107)"
                SQL.ExecuteNonQuery()
                ' The number is written back to the screen so that a later save reuses it and does
                ' not generate a new one.
                txtevrakno.Text = VTAKFISEVRAKNO.ToString.Trim()
                trn.Commit()
                If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                Msg.Mesaj("Kayıt İşlemi Başarıyla Tamamlanmıştır ...", False)
            Catch ex As Exception
                Try
                    ' An error from the rollback itself is ignored so that the original error is
                    ' the one reported.
                    trn.Rollback()
                Catch ex2 As Exception
                End Try
                ' A header inserted by this save was rolled back, so its number leaves the screen
                ' and the next save inserts it again.
                txtrefno.Text = VTAKFISREFNO
                If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                Msg.Hata(ex)
            End Try
        Catch ex As Exception
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridView1_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        Try
            ' kolon_bekle set to True stops line recalculation while cells are being changed.
            If kolon_bekle = False Then
                ' Errors from the recalculation are swallowed so that a failure never interrupts
                ' grid editing.
                Call yan_topla(e)
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
