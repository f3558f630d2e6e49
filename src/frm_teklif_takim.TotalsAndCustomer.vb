' Computes line amounts and totals for a set quotation on the grid, and fills in its customer part
' from the database. Editing a quantity or price cell goes through yan_topla to the row amount and
' then to ALTTOPLA, which sums every row into the three total boxes. A typed customer code is
' resolved on Enter, directly when exactly one card matches and through a list dialog otherwise,
' and both paths end in Carigetir_teklif. All database work shares the form's Baglanti connection:
' each method closes it if open, reopens it and closes it again, so no reader is left open between
' calls. The toolbar handlers open list and card forms, start a new quotation and confirm closing.
Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraWaitForm
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon.Obredex
Imports DevExpress.XtraPivotGrid
Imports System.IO
Imports DevExpress.Utils.Drawing
Imports ObredexCariForms
Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors
Imports ObredexCrmForms
Imports ObredexOrderForms
Partial Public Class frm_teklif_takim
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Recomputes the focused row's amount as quantity times price, then refreshes the totals. For
    ''' example, quantity 3 and price 12.50 give 37.50. kolon_bekle is held True during the update
    ''' and reset to False both on success and in the catch.
    ''' </summary>
    Sub yan_topla(e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs)
        Try
            Dim fname = e.Column.FieldName
            kolon_bekle = True
            Dim mik, fiy As Decimal
            ' An empty quantity or price counts as zero. Text that CDec cannot parse throws, so
            ' neither the amount nor the totals change and only kolon_bekle is cleared.
            mik = If(GridView1.GetFocusedRowCellValue("TAKHARMIKTAR").ToString.Trim = "", 0, CDec(GridView1.GetFocusedRowCellValue("TAKHARMIKTAR").ToString.Trim))
            fiy = If(GridView1.GetFocusedRowCellValue("TAKHARFIYAT").ToString.Trim = "", 0, CDec(GridView1.GetFocusedRowCellValue("TAKHARFIYAT").ToString.Trim))
            GridView1.SetFocusedRowCellValue("TAKHARTUTAR", fiy * mik)

            ALTTOPLA()
            kolon_bekle = False
        Catch ex As Exception
            kolon_bekle = False
        End Try
    End Sub
    ''' <summary>
    ''' Sums the amount column over the grid's data rows and adds a fixed 20 percent on top. A
    ''' subtotal of 150 shows 30 in the tax box and 180 in the grand total. The boxes are written
    ''' only after the loop, so a failure in any row leaves all three unchanged, since the catch is
    ''' empty.
    ''' </summary>
    Sub ALTTOPLA()
        Try
            Dim alttop As Decimal
            alttop = 0
            For k = 0 To GridView1.DataRowCount - 1
                ' Rows with an empty amount add nothing to the subtotal.
                Dim agc2 As Decimal = If(GridView1.GetRowCellValue(k, "TAKHARTUTAR").ToString.Trim = "", 0, CDec(GridView1.GetRowCellValue(k, "TAKHARTUTAR").ToString.Trim))
                alttop = alttop + agc2
            Next
            ' The Decimal values are converted to text implicitly, so they are formatted with the
            ' current culture.
            txttoplam.Text = alttop
            txtkdvtop.Text = alttop * 20 / 100
            txtgentoplam.Text = alttop + (alttop * 20 / 100)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtcarkod_KeyDown(sender As Object, e As KeyEventArgs) Handles txtcarkod.KeyDown
        Try
            ' This check runs on every key press, not only Enter, so an empty box always resets
            ' the customer fields and sets the card type back to "Kayıtlı".
            If txtcarkod.Text.Trim = "" Then
                txtcarunvan.Text = ""
                txtcaryetkili.Text = ""
                txtkarttipi.Text = "Kayıtlı"
                txtadres.Text = ""
                Exit Sub
            End If
            Dim carsayi As Integer = 0
            Dim carkartkod As String = ""
            Dim carkartkodtipi As String = ""
            ' Only Enter starts a lookup; other keys in a filled box do nothing.
            If e.KeyCode = Keys.Enter Then
                If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                Baglanti.Open()
                Dim takcmd As New SqlCommand
                takcmd.Connection = Baglanti
                takcmd.Parameters.AddWithValue("@ara", txtcarkod.Text.Trim)
                ' Counts matches across both card tables together. The typed text may appear
                ' anywhere in the code joined with the title, so "ABC" matches a card whose code
                ' or title contains it.
                takcmd.CommandText = "select COUNT(*) AS SAY from (
select CARKOD,CARUNVAN,'Kayıtlı' as 'Tipi' from CARKART
UNION ALL 
SELECT SATKOD,SATUNVAN,'Kayıtsız' FROM SATKART)a
where (CARKOD + CARUNVAN) LIKE '%' + @ara + '%'"
                Dim takrd As SqlDataReader = takcmd.ExecuteReader
                If takrd.Read() Then
                    carsayi = takrd.Item("SAY").ToString.Trim
                Else
                    carsayi = 0
                End If
                takrd.Close()
                ' Exactly one match is loaded directly. Zero or several matches open the list
                ' dialog, seeded with the typed text, so the user can pick one.
                If carsayi = 1 Then
                    ' Reuses the same command and @ara parameter. The ordering fixes which row TOP
                    ' 1 returns, although the count above already guarantees a single match.
                    takcmd.CommandText = "select top 1 * from (
select CARKOD,CARUNVAN,'Kayıtlı' as 'Tipi' from CARKART
UNION ALL 
SELECT SATKOD,SATUNVAN,'Kayıtsız' FROM SATKART)a
where (CARKOD + CARUNVAN) LIKE '%' + @ara + '%'
order by a.CARKOD,a.[Tipi]"
                    Dim cardr As SqlDataReader = takcmd.ExecuteReader
                    If cardr.Read() Then
                        carkartkod = cardr.Item("CARKOD").ToString.Trim
                        carkartkodtipi = cardr.Item("Tipi").ToString.Trim
                        cardr.Close()
                        ' The connection is closed first because Carigetir_teklif closes and
                        ' reopens it itself.
                        If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                        Carigetir_teklif(carkartkod, carkartkodtipi)
                    End If
                Else
                    If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                    Dim carliste As New FrmListCarKart(True)
                    carliste.txtAra.Text = txtcarkod.Text.Trim
                    If carliste.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        ' Only the first selected entry of the dialog result is used.
                        Carigetir_teklif(carliste.Result.Item(0).CarKod, carliste.Result.Item(0).Tipi)
                    End If
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Public Sub Carigetir_teklif(carkod As String, tipi As String)
        Try
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Baglanti.Open()
            Dim takcmd As New SqlCommand
            takcmd.Connection = Baglanti
            ' A timeout of 0 lets the query run without a time limit.
            takcmd.CommandTimeout = 0
            takcmd.Parameters.AddWithValue("@carkod", carkod)
            If tipi = "Kayıtlı" Then
                takcmd.CommandText = "select top 1 * from CARKART WITH(NOLOCK) WHERE CARKOD=@carkod"
            Else
                takcmd.CommandText = "select top 1 SATUYARI AS CARUYARI,SATKARALISTEFLAG AS CARKARALISTEFLAG,SATKOD AS CARKOD,SATUNVAN AS CARUNVAN,SATYETKILI AS CARYETKILI from SATKART WITH(NOLOCK) WHERE SATKOD=@carkod"
            End If
            Dim cardr As SqlDataReader = takcmd.ExecuteReader
            If cardr.Read() Then
                'UYARI VERME BURAYA
                If cardr.Item("CARUYARI").ToString.Trim <> "" Then
                    Msg.Mesaj(cardr.Item("CARUYARI").ToString.Trim, False)
                End If
                If cardr.Item("CARKARALISTEFLAG").ToString.Trim = "1" Then
                    Msg.Mesaj("Dikkat Seçmiş Olduğunuz Kart Kara Liste Olarak İşaretlenmiş", True)
                End If
                txtcarkod.Text = cardr.Item("CARKOD").ToString.Trim
                txtcarunvan.Text = cardr.Item("CARUNVAN").ToString.Trim
                txtcaryetkili.Text = cardr.Item("CARYETKILI").ToString.Trim
                txtkarttipi.Text = tipi
                ' The reader must be closed before the same command runs its next query on this
                ' connection.
                cardr.Close()
                ' Module 2 is used for "Kayıtlı" cards and 43 for all others, here and in the
                ' address lookup. A customer without payment, delivery or address leaves these
                ' boxes as a new quotation has them.
                takcmd.CommandText = "SELECT TOP  1 MUHKONTSTR FROM MUHKONTROL WHERE MUHKONTISLEM=7 AND MUHKONTITEMNO=2 AND MUHKONTMODUL='" & If(tipi = "Kayıtlı", 2, 43) & "' AND MUHKONTKOD=@carkod"
                cardr = takcmd.ExecuteReader
                ' The payment box is cleared to no selection before the lookup. The delivery box
                ' below is reset to its first item instead, so a card without a delivery entry
                ' shows that first option.
                txtodemesekli.SelectedIndex = -1
                If cardr.Read() Then
                    txtodemesekli.Text = cardr.Item("MUHKONTSTR").ToString.Trim
                End If
                cardr.Close()
                takcmd.CommandText = "Select TOP  1 MUHKONTSTR FROM MUHKONTROL WHERE MUHKONTISLEM=7 And MUHKONTITEMNO=3 And MUHKONTMODUL='" & If(tipi = "Kayıtlı", 2, 43) & "' AND MUHKONTKOD=@carkod"
                cardr = takcmd.ExecuteReader
                txtteslimatsekli.SelectedIndex = 0
                If cardr.Read() Then
                    txtteslimatsekli.Text = cardr.Item("MUHKONTSTR").ToString.Trim
                End If
                cardr.Close()
                'PRM ADRES CAGIRIR      
                takcmd.CommandText = "select TOP 1 ADRIL,ADRILCE from ADRESLER WHERE ADRMODUL='" & If(tipi = "Kayıtlı", 2, 43) & "' AND ADRTIP=1 AND ADRKOD1=@carkod AND ADRITEMNO=1"
                cardr = takcmd.ExecuteReader
                txtadres.Text = ""
                If cardr.Read() Then
                    ' Joins the two address values with a slash only when both are non-empty. "A"
                    ' and "B" give "A/B", while "A" with an empty second value gives just "A". The
                    ' parts themselves are not trimmed.
                    txtadres.Text = cardr.Item("ADRIL").ToString.ToString & If(cardr.Item("ADRIL").ToString.Trim = "" Or cardr.Item("ADRILCE").ToString.Trim = "", "", "/") & cardr.Item("ADRILCE").ToString.ToString
                End If
                cardr.Close()
                If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Else
                ' When no card is found, the reader is closed and a warning is shown, and the
                ' boxes keep their previous values.
                cardr.Close()
                Msg.Mesaj("Seçmiş Olduğunuz Kart Tabloda Kayıtlı Değil", True)
            End If
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
        Catch ex As Exception
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Msg.Mesaj(ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the card list with no search text and loads the chosen card the same way the Enter
    ''' path does. Errors are ignored silently.
    ''' </summary>
    Private Sub txtcarkod_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtcarkod.ButtonClick
        Try
            Dim carliste As New FrmListCarKart(True)
            If carliste.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Carigetir_teklif(carliste.Result.Item(0).CarKod, carliste.Result.Item(0).Tipi)
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            ' Any answer other than OK leaves the current quotation untouched.
            If Msg.Sor("Yeni Takım Teklif Oluşturmak İstediğinizden Emin misiniz ...", False) = Windows.Forms.DialogResult.OK Then
            Else
                Exit Sub
            End If
            yeni_takim_teklifi()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Try
            ' Shown modally; this form stays blocked until the list closes.
            Dim takliste As New frm_tekliftakim_list(Me, "takimteklifi")
            takliste.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub BarButtonItem6_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        Try
            ' Closing here still goes through the FormClosing confirmation below.
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub frm_teklif_takim_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Asks on every close. A refusal cancels the close. If the question itself throws,
            ' e.Cancel stays False and the form closes.
            If Msg.Sor(Msg.AskClose, True) = Windows.Forms.DialogResult.OK Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Loads a stored quote header by refno into the form; the lines are not loaded here. An empty
    ''' due or delivery date stays empty.
    ''' </summary>
    Sub takim_donustur(refno As Integer)
        Try
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Baglanti.Open()
            Dim tklcmd As New SqlCommand
            tklcmd.Connection = Baglanti
            ' The ref number is placed inside quotes in the SQL text, so the server compares it
            ' against TEKFISREFNO as a string literal.
            tklcmd.CommandText = "select * from " & ObredexCommon.Islemler.Taldelor.TaldelorName & "..TSACTEKFIS WHERE TEKFISREFNO='" & refno & "'"
            Dim tklrd As SqlDataReader = tklcmd.ExecuteReader
            If tklrd.Read Then
                txtcarkod.Text = tklrd.Item("TEKFISCARKOD").ToString.Trim
                txttalepno.Text = tklrd.Item("TEKFISEVRAKNO").ToString.Trim
                ' The transaction date must be present and parseable. Otherwise CDate throws, the
                ' catch reports the error, and the boxes filled before it keep their new values.
                txttarih.Text = CDate(tklrd.Item("TEKFISTAR").ToString.Trim).ToString("dd.MM.yyyy")
                txtvadetar.Text = If(IsDBNull(tklrd.Item("TEKFISVADETAR")), "", CDate(tklrd.Item("TEKFISVADETAR").ToString.Trim).ToString("dd.MM.yyyy"))
                ' SelectedItem is set to the stored text; the combo shows it only if that text is
                ' one of its items.
                txtodemesekli.SelectedItem = tklrd.Item("TEKFISODEMETIPI").ToString.Trim
                txttermintar.Text = If(IsDBNull(tklrd.Item("TEKFISTERMINTAR")), "", CDate(tklrd.Item("TEKFISTERMINTAR").ToString.Trim).ToString("dd.MM.yyyy"))
                txtgecerliliksuresi.Text = tklrd.Item("TEKFISGECERLILIKSURESI").ToString.Trim
                txtteslimatsekli.SelectedItem = tklrd.Item("TEKFISTESLIMATTIPI").ToString.Trim
                txtcarunvan.Text = tklrd.Item("TEKFISUNVAN").ToString.Trim
                txtcaryetkili.Text = tklrd.Item("TEKFISCARYETKILI").ToString.Trim
                txtadres.Text = tklrd.Item("TEKFISADR").ToString.Trim
                ' A stored "1" means "Kayıtlı"; any other value, including empty, means
                ' "Kayıtsız".
                txtkarttipi.Text = If(tklrd.Item("TEKFISKARTTIPI").ToString.Trim = "1", "Kayıtlı", "Kayıtsız")
                txtnot.Text = tklrd.Item("TEKFISNOT").ToString.Trim
                tklrd.Close()
            Else
                tklrd.Close()
            End If
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
        Catch ex As Exception
            Msg.Hata(ex)
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
        End Try
    End Sub
    Private Sub txttalepno_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txttalepno.ButtonClick
        Try
            ' The wait form covers only the construction of the list form. It is closed before
            ' ShowDialog so it does not sit over the dialog.
            SplashScreenManager.ShowDefaultWaitForm("Lütfen Bekleyiniz", "Yükleniyor ...")
            Dim taklisteac As New FrmListTeklifDuz(False)
            SplashScreenManager.CloseDefaultWaitForm()
            taklisteac.ShowDialog()
        Catch ex As Exception
            Try
                ' Closing is wrapped in its own Try because the wait form may already be closed
                ' when the error happens.
                SplashScreenManager.CloseDefaultWaitForm()
            Catch x As Exception

            End Try
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the set quotation named by txtrefno, joining its header with its lines in row order.
    ''' It renames the columns to the TEKFIS and TEKHAR names, then loads the user's stored document
    ''' into a temporary file. The connection is closed on both success and error.
    ''' </summary>
    Private Sub BarButtonItem7_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        Try
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Baglanti.Open()
            Dim takcmd As New SqlCommand
            takcmd.Connection = Baglanti
            takcmd.Parameters.AddWithValue("@refno", txtrefno.Text.Trim)
            takcmd.CommandText = "select TAKFISTAR AS TEKFISTAR,TAKFISEVRAKNO AS TEKFISEVRAKNO,TAKFISCARUNVAN TEKFISUNVAN,TAKFISCARYETKILI TEKFISCARYETKILI,TAKFISODEMETIPI AS TEKFISODEMETIPI,
TAKFISADRES AS TEKFISADR,TAKFISVADETAR AS TEKFISVADETAR,TAKFISGECERLILIK AS TEKFISGECERLILIKSURESI,TAKFISTESLIMATSEKLI AS TEKFISTESLIMATTIPI,TAKFISTERMINTAR AS TEKFISTERMINTAR,
TAKFISMALTOP AS TEKFISTOPTUTAR,TAKFISKDVTOP AS TEKFISTOPKDV,TAKFISGENTOP AS TEKFISGENTOPLAM,
TAKHARTUTAR AS TEKHARTUTAR,TAKHARFIYAT AS TEKHARFIYAT,TAKHARTAKIMADI AS TEKHARSTKCINS,TAKHARISLEM AS TEKHARISLEM,TAKHARMIKTAR AS TEKHARMIKTAR,
TAKHARTERMINTAR AS TEKHARTERMINTAR,TAKHARDOVTURU AS TEKHARDOVTIP from " & ObredexCommon.Islemler.Taldelor.TaldelorName & "..TAKHAR INNER JOIN " & ObredexCommon.Islemler.Taldelor.TaldelorName & "..TAKFIS ON TAKHARFISREFNO=TAKFISREFNO WHERE TAKFISREFNO=@refno ORDER BY
 TAKHARREFNO ASC"
            Dim takadp As New SqlDataAdapter(takcmd)
            Dim takdts As New DataTable
            takadp.Fill(takdts)
            Dim bosluksay As Integer = 0
            ' Counts how many rows are missing to reach 12. Nine rows give 3, and 12 or more give
            ' 0.
            If takdts.Rows.Count > 12 Then

            Else
                bosluksay = 12 - takdts.Rows.Count
            End If

            ' The totals, delivery, dates and payment type are taken from the first row only.
            ' Empty totals become zero.
            Dim toplamtutar As Decimal = If(takdts.Rows(0).Item("TEKFISTOPTUTAR").ToString.Trim = "", 0, takdts.Rows(0).Item("TEKFISTOPTUTAR"))
            Dim toplamkdv As Decimal = If(takdts.Rows(0).Item("TEKFISTOPKDV").ToString.Trim = "", 0, takdts.Rows(0).Item("TEKFISTOPKDV"))
            Dim toplamgentutari As Decimal = If(takdts.Rows(0).Item("TEKFISGENTOPLAM").ToString.Trim = "", 0, takdts.Rows(0).Item("TEKFISGENTOPLAM"))
            Dim teslimattipi As String = takdts.Rows(0).Item("TEKFISTESLIMATTIPI").ToString.Trim
            Dim vadetarih As String = takdts.Rows(0).Item("TEKFISVADETAR").ToString
            Dim terminttarih As String = takdts.Rows(0).Item("TEKFISTERMINTAR").ToString
            Dim odemetipi As String = takdts.Rows(0).Item("TEKFISODEMETIPI").ToString.Trim
            takcmd.CommandText = "select top " & bosluksay & "  
 TEKFISTAR AS TAKFISTAR ,TEKFISEVRAKNO AS TAKFISEVRAKNO , TEKFISUNVAN AS TAKFISCARUNVAN,TEKFISCARYETKILI AS TAKFISCARYETKILI,TEKFISODEMETIPI AS TAKFISODEMETIPI,
TEKFISADR AS TAKFISADRES,TEKFISVADETAR AS TAKFISVADETAR,TEKFISGECERLILIKSURESI AS TAKFISGECERLILIK,TEKFISTESLIMATTIPI AS TAKFISTESLIMATSEKLI,TEKFISTERMINTAR AS TAKFISTERMINTAR,
TEKFISTOPTUTAR AS TAKFISMALTOP,TEKFISTOPKDV AS TAKFISKDVTOP,TEKFISGENTOPLAM AS TAKFISGENTOP,
TEKHARTUTAR AS TAKHARTUTAR,TEKHARFIYAT AS TAKHARFIYAT ,TEKHARSTKCINS AS TAKHARTAKIMADI,TEKHARSTKCINS AS TAKHARISLEM,TEKHARMIKTAR AS TAKHARMIKTAR,
TEKHARTERMINTAR AS TAKHARTERMINTAR,TEKHARDOVTIP AS TAKHARDOVTURU from " & ObredexCommon.Islemler.Taldelor.TaldelorName & "..TSACTEKHAR2 A 
INNER JOIN " & ObredexCommon.Islemler.Taldelor.TaldelorName & "..TSACTEKFIS2 B ON A.TEKHARREFNO=B.TEKFISREFNO WHERE B.TEKFISREFNO=1"
            Dim seladp As New SqlDataAdapter(takcmd)
            seladp.Fill(takdts)
            ' The command still carries @refno. @kulkod is added next to it for the document
            ' query.
            takcmd.Parameters.AddWithValue("@kulkod", ObredexCommon.Islemler.KulKod)
            takcmd.CommandText = "select DOKDOSYA from " & ObredexCommon.Islemler.Taldelor.TaldelorName & "..DOKUMAN WHERE DOKKOD1=@kulkod AND DOKMODUL=99"
            Dim dokrd As SqlDataReader = takcmd.ExecuteReader
            Dim imgtemp As String = ""
            If dokrd.Read() Then
                ' The document column is read as raw bytes before the reader is closed.
                Dim dosyaVerisi As Byte() = CType(dokrd("DOKDOSYA"), Byte())
                dokrd.Close()
                ' The file name is the temp file path with the user code appended, so the bytes go
                ' to a new file next to the empty one that GetTempFileName creates.
                imgtemp = Path.GetTempFileName & ObredexCommon.Islemler.KulKod
                Dim fi As New FileInfo(imgtemp)
                Using fs As FileStream = fi.OpenWrite()
                    fs.Write(dosyaVerisi, 0, dosyaVerisi.Length)
                End Using
            Else
                dokrd.Close()
            End If
            'gecici dosyaya yazıyor
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
        Catch ex As Exception
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Opens an empty card form in the Ihracat module for entering a new card.
    ''' </summary>
    Private Sub BarButtonItem12_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem12.ItemClick
        Try
            ' YEN KARTLARI KAYIT ACIYOR 
            Dim car As New FrmCariKart(Obredex.Enums.Moduller.Ihracat, FrmCariKart.PotType.Normal)
            car.Yeni_carkart()
            car.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Opens an empty card form in the Taldelor module for entering a new card.
    ''' </summary>
    Private Sub BarButtonItem13_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem13.ItemClick
        Try
            ' YEN KARTLARI KAYIT ACIYOR 
            Dim car As New FrmCariKart(Obredex.Enums.Moduller.Taldelor, FrmCariKart.PotType.Normal)
            car.Yeni_carkart()
            car.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the card whose code is in txtcarkod for editing. Any error is ignored silently.
    ''' </summary>
    Private Sub BarButtonItem11_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem11.ItemClick
        Try
            ' An empty card type is treated as "Kayıtlı" and opens the Taldelor card; any other
            ' type opens the Ihracat card.
            If txtkarttipi.Text.Trim = "Kayıtlı" Or txtkarttipi.Text.Trim = "" Then
                Dim car As New FrmCariKart(Obredex.Enums.Moduller.Taldelor, FrmCariKart.PotType.Normal)
                car.Eski_carkart(txtcarkod.Text.Trim)
                car.ShowDialog()
            Else
                Dim car As New FrmCariKart(Obredex.Enums.Moduller.Ihracat, FrmCariKart.PotType.Normal)
                car.Eski_carkart(txtcarkod.Text.Trim)
                car.ShowDialog()
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
