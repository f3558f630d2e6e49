Imports System.Data.SqlClient

''' <summary>
''' Plain (1) or process (2) quotation: header from TSACTEKFIS, lines from TSACTEKHAR (TEKHARREFNO
''' joins TEKFISREFNO, as in the list's print query). Opened by the quotation list, the customer
''' request and the planning screen; Kaydet (F2) saves it as frm_teklif_takim saves its own.
''' </summary>
Partial Public Class FrmTeklifDuz
    Inherits DevExpress.XtraEditors.XtraForm

    Dim Baglanti As New SqlConnection
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)
    Dim TeklifTipi As Integer = 1
    Private kolon_bekle As Boolean = False

    Sub New()
        Me.New(1)
    End Sub

    ''' <summary>
    ''' tip 1 opens a plain quotation, 2 a process quotation (its lines show the process column).
    ''' </summary>
    Sub New(ByVal tip As Integer)
        InitializeComponent()
        Baglanti.ConnectionString = ObredexCommon.Islemler.Command.Connection.ConnectionString
        ' The type is set before any data is loaded; Eski_teklifduz calls TipAyarla again with the
        ' saved header's type, so a loaded quotation overrides the type given here.
        TipAyarla(tip)
    End Sub

    Private Sub TipAyarla(ByVal tip As Integer)
        ' Any value other than 2 (0, 3, negative) becomes 1, so TeklifTipi only ever holds 1 or 2;
        ' for example tip = 5 opens a plain quotation, and the save writes this value to
        ' TEKFISTIP.
        TeklifTipi = If(tip = 2, 2, 1)
        Me.Text = If(TeklifTipi = 1, "Düz Teklif", "Prosesli Teklif")
        GridColumn2.Visible = (TeklifTipi = 2)
    End Sub

    ''' <summary>
    ''' A new empty quotation of the form's type: no customer, today's date, TL, empty lines.
    ''' Callers pass 2; the form keeps no other state for a new quotation.
    ''' </summary>
    Public Sub Yeni_teklifduz(ByVal kaynak As Integer)
        Try
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Baglanti.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglanti
            ' WHERE 1=0 returns no rows but TSACTEKHAR's columns, so the grid gets an empty table
            ' with the field names the save and ALTTOPLA read (TEKHARSTKCINS, TEKHARTUTAR and so
            ' on).
            cmd.CommandText = "select top 1 * from " & ObredexCommon.Islemler.Taldelor.TaldelorName & "..TSACTEKHAR WHERE 1=0"
            Dim dt As New DataTable
            Dim adapter As New SqlDataAdapter(cmd)
            adapter.Fill(dt)
            GridControl1.DataSource = dt
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()

            ' An empty txtrefno makes Val give 0 at save time, so the save inserts rather than
            ' updates; an empty txtevrakno makes it draw a new TEK- number.
            txtrefno.Text = ""
            txtevrakno.Text = ""
            txttarih.Text = Now.ToString("dd.MM.yyyy")
            txttalepno.Text = ""
            txtcarkod.Text = ""
            txtcarunvan.Text = ""
            txtcaryetkili.Text = ""
            txtkarttipi.Text = ""
            txtteslimtar.Text = ""
            txtodemesekli.Text = ""
            txtvadetar.Text = ""
            txtgecerlilik.Text = ""
            txtteslimatsekli.Text = ""
            ' TL and rate 1 are also the values the save falls back to when these boxes are left
            ' blank.
            txtdovkod.Text = "TL"
            txtdovkuru.Text = "1"
            txtnot.Text = ""
            txtplanlamaid.Text = ""
            txttoplam.Text = "0,00"
            txtkdvtop.Text = "0,00"
            txtgentoplam.Text = "0,00"
        Catch ex As Exception
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads a saved quotation's header and lines by TEKFISREFNO; the window takes the saved type.
    ''' </summary>
    Public Sub Eski_teklifduz(ByVal refno As Integer)
        Try
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Baglanti.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglanti
            ' The @refno parameter is added once and serves all three queries run on this cmd
            ' below.
            cmd.Parameters.AddWithValue("@refno", refno)
            cmd.CommandText = "select * from " & ObredexCommon.Islemler.Taldelor.TaldelorName & "..TSACTEKFIS WITH(NOLOCK) WHERE TEKFISREFNO=@refno"
            Dim fis As New DataTable
            Dim adapter As New SqlDataAdapter(cmd)
            adapter.Fill(fis)
            ' With no header row the form's fields and grid are left as they were before the call.
            If fis.Rows.Count = 0 Then
                If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                Msg.Mesaj("Teklif Bulunamadı ...", True)
                Exit Sub
            End If
            Dim r As DataRow = fis.Rows(0)
            ' TEKFISTIP "2" gives a process form; any other value, null included, gives a plain
            ' one.
            TipAyarla(If(r("TEKFISTIP").ToString.Trim = "2", 2, 1))
            txtrefno.Text = r("TEKFISREFNO").ToString.Trim
            txtevrakno.Text = r("TEKFISEVRAKNO").ToString.Trim
            txttarih.Text = Tarih(r("TEKFISTAR"))
            txttalepno.Text = r("TEKFISTALEPNO").ToString.Trim
            txtcarkod.Text = r("TEKFISCARKOD").ToString.Trim
            txtcarunvan.Text = r("TEKFISUNVAN").ToString.Trim
            txtcaryetkili.Text = r("TEKFISCARYETKILI").ToString.Trim
            ' Only 1 shows as Kayıtlı; the save maps Kayıtlı back to 1 and anything else to 2, so
            ' any other stored value is saved as 2.
            txtkarttipi.Text = If(r("TEKFISKARTTIPI").ToString.Trim = "1", "Kayıtlı", "Kayıtsız")
            txtteslimtar.Text = Tarih(r("TEKFISTERMINTAR"))
            txtodemesekli.Text = r("TEKFISODEMETIPI").ToString.Trim
            txtvadetar.Text = Tarih(r("TEKFISVADETAR"))
            txtgecerlilik.Text = r("TEKFISGECERLILIKSURESI").ToString.Trim
            txtteslimatsekli.Text = r("TEKFISTESLIMATTIPI").ToString.Trim
            txtdovkod.Text = r("TEKFISDOVKOD").ToString.Trim
            txtdovkuru.Text = r("TEKFISDOVKURU").ToString.Trim
            txtnot.Text = r("TEKFISNOT").ToString.Trim
            ' Same choice of totals as the list: "Firesiz" prices use the first set, others the second.
            Dim ek As String = If(r("TEKFISFIYTIP").ToString.Trim = "Firesiz", "", "2")
            txttoplam.Text = Tutar(r("TEKFISTOPTUTAR" & ek))
            txtkdvtop.Text = Tutar(r("TEKFISTOPKDV" & ek))
            txtgentoplam.Text = Tutar(r("TEKFISGENTOPLAM" & ek))

            ' The adapter still wraps cmd, so changing CommandText reuses the same adapter,
            ' connection and @refno for the lines.
            cmd.CommandText = "select * from " & ObredexCommon.Islemler.Taldelor.TaldelorName & "..TSACTEKHAR WITH(NOLOCK) WHERE TEKHARREFNO=@refno"
            Dim har As New DataTable
            adapter.Fill(har)
            GridControl1.DataSource = har
            ' The plan that holds this quotation (frm_planlama_teklif's PLNTEKTEKLIFNO).
            cmd.CommandText = "select TOP 1 PLNTEKREFNO from " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACPLNTEK WITH(NOLOCK) WHERE PLNTEKTEKLIFNO=@refno"
            ' With no plan row ExecuteScalar gives Nothing, which Convert.ToString turns into an
            ' empty string, so the box stays blank and the save skips every plan step.
            txtplanlamaid.Text = Convert.ToString(cmd.ExecuteScalar)
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
        Catch ex As Exception
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Puts the customer's code, title and contact on the quotation: "Kayıtlı" from CARKART, any
    ''' other type from SATKART.
    ''' </summary>
    Public Sub Carigetir_teklif(ByVal carkod As String, ByVal tipi As String)
        Try
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Baglanti.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglanti
            cmd.Parameters.AddWithValue("@carkod", carkod)
            ' Only the exact text Kayıtlı reads CARKART; any other tipi, empty included, reads
            ' SATKART, whose columns are aliased to the CARKART names so one reading block serves
            ' both.
            If tipi = "Kayıtlı" Then
                cmd.CommandText = "select top 1 CARKOD,CARUNVAN,CARYETKILI from CARKART WITH(NOLOCK) WHERE CARKOD=@carkod"
            Else
                cmd.CommandText = "select top 1 SATKOD AS CARKOD,SATUNVAN AS CARUNVAN,SATYETKILI AS CARYETKILI from SATKART WITH(NOLOCK) WHERE SATKOD=@carkod"
            End If
            Dim dr As SqlDataReader = cmd.ExecuteReader
            If dr.Read() Then
                txtcarkod.Text = dr("CARKOD").ToString.Trim
                txtcarunvan.Text = dr("CARUNVAN").ToString.Trim
                txtcaryetkili.Text = dr("CARYETKILI").ToString.Trim
                ' The card type is normalised to the two strings Eski_teklifduz shows and the save
                ' maps to 1 or 2.
                txtkarttipi.Text = If(tipi = "Kayıtlı", "Kayıtlı", "Kayıtsız")
                dr.Close()
            Else
                dr.Close()
                ' When no card matches, the customer fields already on the form are left
                ' unchanged.
                Msg.Mesaj("Seçmiş Olduğunuz Kart Tabloda Kayıtlı Değil", True)
            End If
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
        Catch ex As Exception
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the header into TSACTEKFIS and the lines with a stock name or process into TSACTEKHAR,
    ''' in one transaction. A new quotation gets the next TEK-nnnnnn number (the LOCKTABLE row of
    ''' module 101 serializes numbering, as 107 does for set quotations); an opened one keeps its
    ''' number, its header is updated and its lines replaced. A plan number in txtplanlamaid gets
    ''' the quotation's TEKFISREFNO in PLNTEKTEKLIFNO, which locks that plan; a number that names no
    ''' plan, or a plan that holds another quotation, is refused before anything is written.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            ' CloseEditor commits the value still in the active cell editor, so the row scan and
            ' ALTTOPLA see it.
            GridView1.CloseEditor()
            If txtcarkod.Text.Trim() = "" Then
                Msg.Mesaj("Lütfen Müşteri Seçimi Yapınız ...", True)
                Exit Sub
            End If
            Dim satirlar As New List(Of Integer)
            ' A row is kept when its stock name and process, joined and trimmed, are not empty;
            ' rows holding only quantity or price are not saved. The kept row indexes drive the
            ' insert loop.
            For x As Integer = 0 To GridView1.DataRowCount - 1
                If (Convert.ToString(GridView1.GetRowCellValue(x, "TEKHARSTKCINS")) & Convert.ToString(GridView1.GetRowCellValue(x, "TEKHARPROSES"))).Trim() <> "" Then satirlar.Add(x)
            Next
            If satirlar.Count = 0 Then
                Msg.Mesaj("Kayıt Edilecek Kalem Bilgisi Bulunamadı ...", True)
                Exit Sub
            End If
            ' Val of an empty or non-numeric text gives 0, which marks the quotation as new.
            Dim refno As Integer = CInt(Val(txtrefno.Text.Trim()))
            ' A blank or 0 plan number skips both this check and the plan update inside the
            ' transaction.
            If Val(txtplanlamaid.Text.Trim()) <> 0 Then
                ' The plan must exist and hold no quotation but this one.
                If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                Baglanti.Open()
                Dim plncmd As New SqlCommand("select PLNTEKTEKLIFNO from " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACPLNTEK WITH(NOLOCK) WHERE PLNTEKREFNO=@PLANNO", Baglanti)
                plncmd.Parameters.AddWithValue("@PLANNO", CInt(Val(txtplanlamaid.Text.Trim())))
                Dim plnrd As SqlDataReader = plncmd.ExecuteReader
                Dim planvar As Boolean = plnrd.Read()
                ' A plan whose PLNTEKTEKLIFNO is null or empty reads as 0, meaning it holds no
                ' quotation.
                Dim plnteklif As Integer = If(planvar, CInt(Val(Convert.ToString(plnrd(0)))), 0)
                plnrd.Close()
                Baglanti.Close()
                If Not planvar Then
                    Msg.Mesaj("Planlama Kaydı Bulunamadı ...", True)
                    Exit Sub
                End If
                ' Example: a plan holding 57 lets quotation 57 be saved again but refuses
                ' quotation 60 or a new one (refno 0); a plan holding 0 accepts any.
                If plnteklif <> 0 AndAlso plnteklif <> refno Then
                    Msg.Mesaj("Planlama Başka Bir Teklife Bağlı ...", True)
                    Exit Sub
                End If
            End If
            ' The question comes after every check, so answering no writes nothing.
            If Msg.Sor("Ekrandaki Bilgiyi Kayıt Etmek İstediğinizden Emin misiniz ...", False) <> Windows.Forms.DialogResult.OK Then Exit Sub
            ' Totals are recomputed from the grid so the stored sums match the lines at save time.
            ALTTOPLA()
            Dim tal As String = ObredexCommon.Islemler.Taldelor.TaldelorName
            Dim evrakno As String = txtevrakno.Text.Trim()
            Dim dovkod As String = If(txtdovkod.Text.Trim() = "", "TL", txtdovkod.Text.Trim())
            ' A rate CDec cannot read throws here, before the transaction, and ends in the outer
            ' Catch.
            Dim dovkuru As Decimal = If(txtdovkuru.Text.Trim() = "", 1D, CDec(txtdovkuru.Text.Trim()))
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Baglanti.Open()
            Dim SQL As New SqlCommand
            SQL.Connection = Baglanti
            ' Every write below runs on this one transaction, so a failure undoes the numbering,
            ' header, lines and plan link together.
            Dim trn As SqlTransaction = Baglanti.BeginTransaction()
            SQL.Transaction = trn
            Try
                ' The module-101 lock row is deleted first and inserted again just before commit,
                ' inside the same transaction, so this change stays pending while the number is
                ' read and written.
                SQL.CommandText = "DELETE FROM " & tal & "..LOCKTABLE WHERE LOCKMODUL=101"
                SQL.ExecuteNonQuery()
                If evrakno = "" Then
                    ' TEK- and the highest number so far plus one, six digits, as the set quotation's TAK- numbers.
                    SQL.CommandText = "SELECT MAX(TEKFISEVRAKNO) FROM " & tal & "..TSACTEKFIS WHERE TEKFISEVRAKNO LIKE 'TEK-%'"
                    ' Mid from position 5 drops "TEK-": MAX TEK-000041 gives 41, plus one,
                    ' TEK-000042. With no TEK- rows MAX is null, Convert.ToString gives an empty
                    ' string, Val 0, so the first number is TEK-000001.
                    evrakno = "TEK-" & (CInt(Val(Mid(Convert.ToString(SQL.ExecuteScalar), 5))) + 1).ToString("000000")
                End If
                ' Header parameters are added once and shared by whichever of INSERT or UPDATE
                ' runs below.
                SQL.Parameters.AddWithValue("@TIP", TeklifTipi)
                ' An empty date saves the current time; text CDate cannot read throws and the
                ' transaction is rolled back.
                SQL.Parameters.AddWithValue("@TAR", If(txttarih.Text.Trim() = "", Now, CDate(txttarih.Text.Trim())))
                SQL.Parameters.AddWithValue("@EVRAKNO", evrakno)
                SQL.Parameters.AddWithValue("@KARTTIPI", If(txtkarttipi.Text.Trim() = "Kayıtlı", 1, 2))
                SQL.Parameters.AddWithValue("@CARKOD", txtcarkod.Text.Trim())
                SQL.Parameters.AddWithValue("@UNVAN", txtcarunvan.Text.Trim())
                SQL.Parameters.AddWithValue("@CARYETKILI", txtcaryetkili.Text.Trim())
                SQL.Parameters.AddWithValue("@TALEPNO", txttalepno.Text.Trim())
                SQL.Parameters.AddWithValue("@TERMINTAR", TarihYaz(txtteslimtar.Text))
                SQL.Parameters.AddWithValue("@VADETAR", TarihYaz(txtvadetar.Text))
                SQL.Parameters.AddWithValue("@ODEMETIPI", txtodemesekli.Text.Trim())
                SQL.Parameters.AddWithValue("@GECERLILIK", txtgecerlilik.Text.Trim())
                SQL.Parameters.AddWithValue("@TESLIMATTIPI", txtteslimatsekli.Text.Trim())
                SQL.Parameters.AddWithValue("@DOVKOD", dovkod)
                SQL.Parameters.AddWithValue("@DOVKURU", dovkuru)
                SQL.Parameters.AddWithValue("@FISNOT", txtnot.Text.Trim())
                ' Both total sets get the same sums, so the list and the form show them whatever
                ' TEKFISFIYTIP says.
                SQL.Parameters.AddWithValue("@TOPTUTAR", CDec(txttoplam.Text))
                SQL.Parameters.AddWithValue("@TOPKDV", CDec(txtkdvtop.Text))
                SQL.Parameters.AddWithValue("@GENTOPLAM", CDec(txtgentoplam.Text))
                ' The same user and time fill EKLEYEN/EKLEMETAR on insert and
                ' GUNCELLEYEN/GUNCELLEMETAR on update.
                SQL.Parameters.AddWithValue("@KULLANICI", ObredexCommon.Islemler.KulKod)
                SQL.Parameters.AddWithValue("@SIMDI", Now)
                If refno = 0 Then
                    SQL.CommandText = "INSERT INTO " & tal & "..TSACTEKFIS(TEKFISTIP,TEKFISTAR,TEKFISEVRAKNO,TEKFISKARTTIPI,TEKFISCARKOD,TEKFISUNVAN,TEKFISCARYETKILI,
TEKFISTALEPNO,TEKFISTERMINTAR,TEKFISVADETAR,TEKFISODEMETIPI,TEKFISGECERLILIKSURESI,TEKFISTESLIMATTIPI,TEKFISDOVKOD,TEKFISDOVKURU,TEKFISNOT,
TEKFISTOPTUTAR,TEKFISTOPKDV,TEKFISGENTOPLAM,TEKFISTOPTUTAR2,TEKFISTOPKDV2,TEKFISGENTOPLAM2,TEKFISEKLEYEN,TEKFISEKLEMETAR)
VALUES(@TIP,@TAR,@EVRAKNO,@KARTTIPI,@CARKOD,@UNVAN,@CARYETKILI,
@TALEPNO,@TERMINTAR,@VADETAR,@ODEMETIPI,@GECERLILIK,@TESLIMATTIPI,@DOVKOD,@DOVKURU,@FISNOT,
@TOPTUTAR,@TOPKDV,@GENTOPLAM,@TOPTUTAR,@TOPKDV,@GENTOPLAM,@KULLANICI,@SIMDI)
select SCOPE_IDENTITY() as no"
                    ' SCOPE_IDENTITY returns the identity made by this insert; it becomes refno
                    ' for the lines and the plan link.
                    refno = CInt(SQL.ExecuteScalar)
                Else
                    ' @REFNO is added only in this branch because the insert branch gets it from
                    ' the line loop.
                    SQL.Parameters.AddWithValue("@REFNO", refno)
                    ' Updating the header and deleting all its lines run as one batch, and only
                    ' the kept rows are written again below, so rows removed from the grid
                    ' disappear from the table.
                    SQL.CommandText = "UPDATE " & tal & "..TSACTEKFIS SET TEKFISTIP=@TIP,TEKFISTAR=@TAR,TEKFISEVRAKNO=@EVRAKNO,TEKFISKARTTIPI=@KARTTIPI,TEKFISCARKOD=@CARKOD,TEKFISUNVAN=@UNVAN,TEKFISCARYETKILI=@CARYETKILI,
TEKFISTALEPNO=@TALEPNO,TEKFISTERMINTAR=@TERMINTAR,TEKFISVADETAR=@VADETAR,TEKFISODEMETIPI=@ODEMETIPI,TEKFISGECERLILIKSURESI=@GECERLILIK,TEKFISTESLIMATTIPI=@TESLIMATTIPI,
TEKFISDOVKOD=@DOVKOD,TEKFISDOVKURU=@DOVKURU,TEKFISNOT=@FISNOT,TEKFISTOPTUTAR=@TOPTUTAR,TEKFISTOPKDV=@TOPKDV,TEKFISGENTOPLAM=@GENTOPLAM,
TEKFISTOPTUTAR2=@TOPTUTAR,TEKFISTOPKDV2=@TOPKDV,TEKFISGENTOPLAM2=@GENTOPLAM,TEKFISGUNCELLEYEN=@KULLANICI,TEKFISGUNCELLEMETAR=@SIMDI
WHERE TEKFISREFNO=@REFNO
DELETE FROM " & tal & "..TSACTEKHAR WHERE TEKHARREFNO=@REFNO"
                    SQL.ExecuteNonQuery()
                End If
                For s As Integer = 0 To satirlar.Count - 1
                    Dim x As Integer = satirlar(s)
                    ' Clearing drops the header parameters, so each line command carries only its
                    ' own values.
                    SQL.Parameters.Clear()
                    SQL.Parameters.AddWithValue("@REFNO", refno)
                    ' SIRANO counts kept rows, not grid rows: grid rows 0, 2 and 3 kept are saved
                    ' as 1, 2 and 3.
                    SQL.Parameters.AddWithValue("@SIRANO", s + 1)
                    For Each alan In {"TEKHARSTKCINS", "TEKHARPROSES", "TEKHARMIKTAR", "TEKHARBRM", "TEKHARFIYAT", "TEKHARTUTAR", "TEKHARTERMINTAR", "TEKHARACIKLAMA"}
                        Dim v As Object = GridView1.GetRowCellValue(x, alan)
                        ' Empty or missing cells are stored as NULL, not as empty text or zero.
                        SQL.Parameters.AddWithValue("@" & alan, If(v Is Nothing OrElse v.ToString.Trim() = "", DBNull.Value, v))
                    Next
                    ' A line without a currency takes the quotation's.
                    Dim dovtip As String = Convert.ToString(GridView1.GetRowCellValue(x, "TEKHARDOVTIP")).Trim()
                    SQL.Parameters.AddWithValue("@TEKHARDOVTIP", If(dovtip = "", dovkod, dovtip))
                    SQL.CommandText = "INSERT INTO " & tal & "..TSACTEKHAR(TEKHARREFNO,TEKHARSIRANO,TEKHARSTKCINS,TEKHARPROSES,TEKHARMIKTAR,TEKHARBRM,TEKHARFIYAT,TEKHARTUTAR,TEKHARTERMINTAR,TEKHARACIKLAMA,TEKHARDOVTIP)
VALUES(@REFNO,@SIRANO,@TEKHARSTKCINS,@TEKHARPROSES,@TEKHARMIKTAR,@TEKHARBRM,@TEKHARFIYAT,@TEKHARTUTAR,@TEKHARTERMINTAR,@TEKHARACIKLAMA,@TEKHARDOVTIP)"
                    SQL.ExecuteNonQuery()
                Next
                If Val(txtplanlamaid.Text.Trim()) <> 0 Then
                    SQL.Parameters.Clear()
                    SQL.Parameters.AddWithValue("@REFNO", refno)
                    SQL.Parameters.AddWithValue("@PLANNO", CInt(Val(txtplanlamaid.Text.Trim())))
                    ' By now refno is set for new quotations too, and the plan was checked before
                    ' the transaction began.
                    SQL.CommandText = "UPDATE " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACPLNTEK SET PLNTEKTEKLIFNO=@REFNO WHERE PLNTEKREFNO=@PLANNO"
                    SQL.ExecuteNonQuery()
                End If
                SQL.CommandText = "INSERT INTO " & tal & "..LOCKTABLE(LOCKMODUL) VALUES(101)"
                SQL.ExecuteNonQuery()
                trn.Commit()
            Catch ex As Exception
                Try
                    ' A failing rollback is ignored so that Throw passes on the exception that
                    ' caused it.
                    trn.Rollback()
                Catch ex2 As Exception
                End Try
                ' The outer Catch closes the connection and shows the error; txtrefno and
                ' txtevrakno keep their old values, so a retry behaves like the failed attempt.
                Throw
            End Try
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            ' Written only after commit, so the next save updates this quotation instead of
            ' inserting another one.
            txtrefno.Text = refno.ToString()
            txtevrakno.Text = evrakno
            Msg.Mesaj("Kayıt İşlemi Başarıyla Tamamlanmıştır ...", False)
        Catch ex As Exception
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' A changed quantity or price sets the line's amount to quantity × price, then the totals.
    ''' </summary>
    Private Sub GridView1_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        ' SetRowCellValue below raises this event again; the flag makes that nested call return at
        ' once.
        If kolon_bekle Then Exit Sub
        Try
            kolon_bekle = True
            ' Example: quantity 3 and price 12,50 give an amount of 37,50; edits to other columns
            ' only recompute the totals.
            If e.Column.FieldName = "TEKHARMIKTAR" Or e.Column.FieldName = "TEKHARFIYAT" Then
                GridView1.SetRowCellValue(e.RowHandle, "TEKHARTUTAR", Sayi(GridView1.GetRowCellValue(e.RowHandle, "TEKHARMIKTAR")) * Sayi(GridView1.GetRowCellValue(e.RowHandle, "TEKHARFIYAT")))
            End If
            ALTTOPLA()
        Catch ex As Exception
        End Try
        ' The flag is reset after the Try, so even a swallowed error leaves the next edit free to
        ' run.
        kolon_bekle = False
    End Sub

    ' Delete removes the focused line (the save writes the lines left).
    Private Sub GridControl1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        ' Rows that are not data rows, such as the new-item row, have negative handles and are
        ' left alone.
        If e.KeyCode = Keys.Delete AndAlso GridView1.FocusedRowHandle >= 0 Then
            GridView1.DeleteRow(GridView1.FocusedRowHandle)
            ALTTOPLA()
        End If
    End Sub

    ''' <summary>
    ''' Sums the line amounts with a fixed 20% VAT, as frm_teklif_takim's ALTTOPLA.
    ''' </summary>
    Sub ALTTOPLA()
        Dim alttop As Decimal = 0
        ' Every data row's amount is summed, whether or not the save will keep that row.
        For k = 0 To GridView1.DataRowCount - 1
            alttop += Sayi(GridView1.GetRowCellValue(k, "TEKHARTUTAR"))
        Next
        txttoplam.Text = Tutar(alttop)
        ' Example: lines summing to 1.000 give VAT 200 and a grand total of 1.200; the Decimal
        ' arithmetic keeps these exact.
        txtkdvtop.Text = Tutar(alttop * 20 / 100)
        txtgentoplam.Text = Tutar(alttop + alttop * 20 / 100)
    End Sub

    Private Function Sayi(ByVal v As Object) As Decimal
        ' Nothing, DBNull and blank give 0; any other value goes through CDec, so non-numeric text
        ' throws to the caller.
        Return If(v Is Nothing OrElse IsDBNull(v) OrElse v.ToString.Trim = "", 0D, CDec(v))
    End Function

    ' A typed date (dd.MM.yyyy), DBNull when empty.
    Private Function TarihYaz(ByVal t As String) As Object
        ' CDate reads the text with the current culture; a date it cannot parse throws.
        Return If(t.Trim = "", DBNull.Value, CDate(t.Trim))
    End Function

    ' A missing date or the 1900 placeholder shows blank, as in the list.
    Private Function Tarih(ByVal v As Object) As String
        If IsDBNull(v) OrElse v Is Nothing OrElse v.ToString.Trim = "" Then Return ""
        ' Any value CDate cannot read throws to the caller.
        Dim d As Date = CDate(v)
        Return If(d.Year = 1900, "", d.ToString("dd.MM.yyyy"))
    End Function

    Private Function Tutar(ByVal v As Object) As String
        If IsDBNull(v) OrElse v.ToString.Trim = "" Then Return "0,00"
        ' The n2 format uses the current culture's separators and always shows two decimals.
        Return CDec(v).ToString("n2")
    End Function

End Class
