' Loads a planning quotation into the form, either an existing one by reference number or a blank
' one. It fills the part grid, the per-machine time grid, the customer detail grid and the linked
' quotation detail grid from database names chosen at run time. Both loads follow the same order:
' part rows first, then the machine type lookup and per-machine rows, then the header boxes. Both
' end by appending eleven blank part rows and clearing the bekle flag, which printing checks for
' unsaved edits. The customer lookup tries the registered card table, then a second card table,
' then a picker, and the remaining handlers export the part grid, print by reference number and
' copy a deadline into part rows.
Imports System.Data.SqlClient
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon
Imports ObredexCommon.Obredex.Enums
Imports DevExpress.XtraBars
Imports ObredexForms
Imports ObredexCariForms

Partial Public Class frm_planlama_teklif
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Degiskenler"

#End Region

    ''' <summary>
    ''' Loads the record whose reference is refno. One Komut is reused for every query, so its text,
    ''' connection and parameter list carry over from step to step; parameters are only added, never
    ''' cleared. An error outside the inner handlers is shown through Msg.Hata, and Cnn is disposed
    ''' in Finally.
    ''' </summary>
    Public Sub Eski_planlama_teklif(ByVal refno As Integer)
        Dim Cnn As New SqlConnection(Baglanti.ConnectionString)
        Try
            If Cnn.State = ConnectionState.Open Then Cnn.Close()
            Cnn.Open()
            Dim Komut As New SqlCommand
            Dim Tablo As New DataTable, Adaptor As SqlDataAdapter
            Dim Tablo2 As DataTable, Adaptor2 As SqlDataAdapter
            Dim Tablo3 As DataTable, Adaptor3 As SqlDataAdapter

            Komut.Connection = Cnn
            ' Part rows of the record in PLNTEKSIRANO order. The first row also supplies every
            ' header box below, so an empty result makes Rows(0) raise at the customer detail
            ' step; the outer handler then reports it and nothing after that step is loaded.
            Komut.CommandText = "select  PLNTEKPARCANO,PLNTEKREFNO,PLNTEKTAR,PLNTEKDURUM,PLNTEKCARKOD,PLNTEKCARUNVAN,PLNTEKLANTEKNAME," & vbCrLf &
                                "PLNTEKLANTEKID,PLNTEKNOT,PLNTEKSIRANO,PLNTEKMARKA,PLNTEKISLEM,PLNTEKKALINLIK,PLNTEKKALITE,PLNTEKMIKTAR,PLNTEKMIKTAR2," & vbCrLf &
                                "PLNTEKMIKTAR3,PLNTEKTERMINTAR,PLNTEKSURE,PLNTEKEKLEYEN,PLNTEKGUNCELLEYEN,PLNTEKEKLEMETAR,PLNTEKGUNCELLEMETAR,PLNTEKDOSYAADI,PLNTEKGENISLIK,PLNTEKUZUNLUK," & vbCrLf &
                                "PLNTEKKARTTIPI,PLNTEKTEKLIFNO,PLNTEKMUSTALNO,PLNTEKCIZIMTAR FROM " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACPLNTEK " & vbCrLf &
                                "WHERE PLNTEKREFNO='" & refno & "' order by PLNTEKSIRANO asc"
            Adaptor = New SqlDataAdapter(Komut)
            Adaptor.Fill(Tablo)
            GridControl2.DataSource = Tablo

            ' The main connection is closed here. The queries that follow run on Cnn1, which is
            ' never opened by hand because SqlDataAdapter.Fill opens a closed connection itself
            ' and closes it again afterwards.
            If Cnn.State = ConnectionState.Open Then Cnn.Close()
            Dim Cnn1 As SqlConnection
            Dim Adaptor1 As SqlDataAdapter
            Dim Tablo1 As DataTable
            Try
                ' Cnn1 reuses the main connection string, so it reaches the same server.
                Cnn1 = New SqlConnection(Cnn.ConnectionString)
                If Cnn1.State = ConnectionState.Open Then Cnn1.Close()
                Komut.Connection = Cnn1
                ' Machine type list for the secmaktip lookup, keyed by MAKTIPID and showing
                ' MAKTIPACIKLAMA. A failure here is ignored and leaves the lookup as it was.
                Komut.CommandText = "SELECT * FROM " & ObredexCommon.Islemler.SirketName & "..MAKTIP order by MAKTIPID ASC"
                Adaptor1 = New SqlDataAdapter(Komut)
                Tablo1 = New DataTable
                Adaptor1.Fill(Tablo1)
                secmaktip.DataSource = Tablo1
                secmaktip.ValueMember = "MAKTIPID"
                secmaktip.DisplayMember = "MAKTIPACIKLAMA"
                If Cnn1.State = ConnectionState.Open Then Cnn1.Close()
            Catch ex As Exception
            End Try

            ' One row per machine type, with MAKTIPID returned under the name MAKTIPACIKLAMA. The
            ' saved time, price, amount and machine code for this refno and machine come from
            ' correlated subqueries, with 0 or an empty string when none is stored. The start date
            ' is formatted with style 121 and cut to 16 characters (date, hours and minutes), and
            ' a year of 1900 is shown as an empty string.
            Komut.CommandText = "SELECT  MAKTIPID AS MAKTIPACIKLAMA," & vbCrLf &
                                "ISNULL((SELECT PLNSUREZAMAN FROM " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACPLNSURE with(nolock) WHERE PLNSUREREFNO='" & refno & "' AND PLNSURETEZGAH=MAKTIPID),0) PLNSUREZAMAN," & vbCrLf &
                                "ISNULL((SELECT PLNSUREFIYAT FROM " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACPLNSURE with(nolock) WHERE PLNSUREREFNO='" & refno & "' AND PLNSURETEZGAH=MAKTIPID),0) PLNSUREFIYAT," & vbCrLf &
                                "ISNULL((SELECT PLNSURETUTAR FROM " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACPLNSURE with(nolock) WHERE PLNSUREREFNO='" & refno & "' AND PLNSURETEZGAH=MAKTIPID),0) PLNSURETUTAR," & vbCrLf &
                                "ISNULL((SELECT PLNMAKKOD FROM " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACPLNSURE with(nolock) WHERE PLNSUREREFNO='" & refno & "' AND PLNSURETEZGAH=MAKTIPID),'') PLNMAKKOD," & vbCrLf &
                                "CASE WHEN YEAR(CONVERT(VARCHAR(16),(SELECT PLNSUREBASLANGIC FROM " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACPLNSURE with(nolock) WHERE PLNSUREREFNO='" & refno & "' AND PLNSURETEZGAH=MAKTIPID),121))=1900 THEN '' " & vbCrLf &
                                "ELSE CONVERT(VARCHAR(16),(SELECT PLNSUREBASLANGIC FROM " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACPLNSURE with(nolock) WHERE PLNSUREREFNO='" & refno & "' AND PLNSURETEZGAH=MAKTIPID),121) END  AS  PLNSUREBASLANGIC" & vbCrLf &
                                "FROM " & ObredexCommon.Islemler.SirketName & "..MAKTIP with(nolock) "
            Adaptor1 = New SqlDataAdapter(Komut)
            Tablo1 = New DataTable
            Adaptor1.Fill(Tablo1)
            GridControl4.DataSource = Tablo1

            ' Customer detail rows for the first part row's customer code. This parameter stays in
            ' Komut.Parameters for the later queries.
            Komut.CommandText = "select * from " & ObredexCommon.Islemler.SirketName & "..CARDETAY WITH(NOLOCK) WHERE CARDETKOD=@CARDETKOD  ORDER BY CARDETSIRANO"
            Komut.Parameters.AddWithValue("@CARDETKOD", Tablo.Rows(0).Item("PLNTEKCARKOD").ToString.Trim)
            Adaptor2 = New SqlDataAdapter(Komut)
            Tablo2 = New DataTable
            Adaptor2.Fill(Tablo2)
            GridControl7.DataSource = Tablo2

            txtrefno.Text = Tablo.Rows(0).Item("PLNTEKREFNO").ToString.Trim
            txtdurum.Text = Tablo.Rows(0).Item("PLNTEKDURUM").ToString.Trim
            txtolusturan.Text = Tablo.Rows(0).Item("PLNTEKEKLEYEN").ToString.Trim
            ' If the creation date does not parse, that box keeps its earlier text. The update box
            ' is emptied first, so it stays empty when its date fails. If the second date fails,
            ' only the first one is set.
            txtguncellemetar.Text = ""
            Try
                txtolusturmatar.Text = CDate(Tablo.Rows(0).Item("PLNTEKEKLEMETAR").ToString.Trim).ToString("dd.MM.yyyy HH:mm:ss")
                txtguncellemetar.Text = CDate(Tablo.Rows(0).Item("PLNTEKGUNCELLEMETAR").ToString.Trim).ToString("dd.MM.yyyy HH:mm:ss")
            Catch ex As Exception
            End Try
            txtguncelleyen.Text = Tablo.Rows(0).Item("PLNTEKGUNCELLEYEN").ToString.Trim()
            txtnot.Text = Tablo.Rows(0).Item("PLNTEKNOT").ToString.Trim
            txtlantekname.Text = Tablo.Rows(0).Item("PLNTEKLANTEKNAME").ToString.Trim
            txtDosyaAdi.Text = Tablo.Rows(0).Item("PLNTEKDOSYAADI").ToString.Trim
            txtlantekid.Text = Tablo.Rows(0).Item("PLNTEKLANTEKID").ToString.Trim
            txtcarkod.Text = Tablo.Rows(0).Item("PLNTEKCARKOD").ToString.Trim
            txtcarunvan.Text = Tablo.Rows(0).Item("PLNTEKCARUNVAN").ToString.Trim
            ' The record date is left empty when it is blank or its year is 1900; otherwise it is
            ' parsed with CDate, and a non-empty value that does not parse raises and goes to the
            ' outer handler.
            txttar.EditValue = If(Tablo.Rows(0).Item("PLNTEKTAR").ToString.Trim <> "", If(CDate(Tablo.Rows(0).Item("PLNTEKTAR").ToString).Year = 1900, "", CDate(Tablo.Rows(0).Item("PLNTEKTAR").ToString)), "")
            txtkarttipi.Text = Tablo.Rows(0).Item("PLNTEKKARTTIPI").ToString.Trim

            txtteklifrefno.Text = Tablo.Rows(0).Item("PLNTEKTEKLIFNO").ToString.Trim
            txttalepno.Text = Tablo.Rows(0).Item("PLNTEKMUSTALNO").ToString.Trim

            Try
                ' Sums Quantity for each distinct quality, request number, job reference,
                ' thickness, length and width under the record's PLNTEKLANTEKID. The command still
                ' carries @CARDETKOD, which this text does not reference. On any error the grid
                ' gets an empty string as its data source.
                Komut.CommandText = "SELECT LANTEKHARFISID,Kalite,LANTEKHARTALEPNO,JobRef,Kalınlık,sum(Quantity) as MIKTAR,Uzunluk,Genişlik FROM " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACLANTEKHAR " & vbCrLf &
                                    "WITH(NOLOCK)" & vbCrLf &
                                    "WHERE LANTEKHARFISID=@LANTEKHARFISID" & vbCrLf &
                                    "group by Kalite,LANTEKHARTALEPNO,JobRef,Kalınlık,LANTEKHARFISID,Uzunluk,Genişlik"
                Komut.Parameters.AddWithValue("@LANTEKHARFISID", Tablo.Rows(0).Item("PLNTEKLANTEKID").ToString.Trim)
                Adaptor3 = New SqlDataAdapter(Komut)
                Tablo3 = New DataTable
                Adaptor3.Fill(Tablo3)
                GridControl5.DataSource = Tablo3
            Catch ex As Exception
                GridControl5.DataSource = ""
            End Try
            Try
                ' The drawing date box is emptied when the stored value is missing or does not
                ' parse as a date.
                txtcizimtar.Text = CDate(Tablo.Rows(0).Item("PLNTEKCIZIMTAR").ToString.Trim).ToString("dd.MM.yyyy HH:mm:ss")
            Catch
                txtcizimtar.Text = ""
            End Try


            Try
                ' An id that is empty or "0" means there are no linked quotation details, so the
                ' grid is cleared instead of queried.
                If Tablo.Rows(0).Item("PLNTEKLANTEKID").ToString.Trim = "" Or Tablo.Rows(0).Item("PLNTEKLANTEKID").ToString.Trim = "0" Then
                    GridControl3.DataSource = ""
                Else
                    ' The form-level lantek connection is opened just for this query and closed
                    ' after the fill.
                    If lantek.State = ConnectionState.Open Then lantek.Close()
                    lantek.Open()
                    Komut.Connection = lantek
                    ' Dosya is selected as an empty column so the loop below can fill it with the
                    ' file name taken from ImagePath.
                    Komut.CommandText = "select ImagePath,'' as Dosya,Kalinlik,Islem,Matref,Adet from " & vbCrLf &
                                        "TeklifDetay where TeklifNo=@TeklifNo"
                    ' By now Komut.Parameters also holds @CARDETKOD and @LANTEKHARFISID, which are
                    ' sent along with @TeklifNo.
                    Komut.Parameters.AddWithValue("@TeklifNo", Tablo.Rows(0).Item("PLNTEKLANTEKID").ToString.Trim)
                    Dim tablo123 As New DataTable
                    Dim adaptor123 As New SqlDataAdapter(Komut)
                    adaptor123.Fill(tablo123)

                    GridControl3.DataSource = tablo123
                    If lantek.State = ConnectionState.Open Then lantek.Close()

                    ' Keeps the last backslash-separated segment of each ImagePath, because each
                    ' pass of the inner loop overwrites strinsek. For example, C:\parts\p1.dxf
                    ' gives p1.dxf, and a value with no backslash is copied whole.
                    For k1 As Integer = 0 To GridView3.DataRowCount - 1
                        Dim strinsek As String = ""
                        Dim deger() As String = GridView3.GetRowCellValue(k1, "ImagePath").ToString.Split("\")
                        For Each deger2 In deger

                            strinsek = deger2.ToString.Trim
                        Next
                        GridView3.SetRowCellValue(k1, "Dosya", strinsek.ToString.Trim)
                    Next
                End If
            Catch ex As Exception
            End Try
            ' Appends eleven empty part rows (0 to 10 inclusive) for new entries, then focuses the
            ' first row.
            For i = 0 To 10
                GridView2.AddNewRow()
            Next
            GridView2.FocusedRowHandle = 0

            ' bekle is cleared after loading, so printing does not ask about unsaved changes until
            ' the flag is set again.
            bekle = False
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            Cnn.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Prepares the form for a new record. Every grid is rebound or cleared, the header boxes are
    ''' emptied and the date is set to today. Errors are shown through Msg.Hata.
    ''' </summary>
    Public Sub Yeni_planlama_teklif()
        Try
            GridControl5.DataSource = ""
            Dim Cnn As New SqlConnection(Baglanti.ConnectionString)

            If Cnn.State = ConnectionState.Open Then Cnn.Close()
            Cnn.Open()
            Dim Komut As New SqlCommand
            Dim Tablo As New DataTable, Adaptor As SqlDataAdapter

            Komut.Connection = Cnn
            ' The -5000 filter binds the part grid to this column list for entry. Unlike the
            ' existing-record load, the list has no file name, request number or drawing date
            ' column.
            Komut.CommandText = "select  PLNTEKPARCANO,PLNTEKREFNO,PLNTEKTAR,PLNTEKDURUM,PLNTEKCARKOD,PLNTEKCARUNVAN,PLNTEKLANTEKNAME," & vbCrLf &
                                "PLNTEKLANTEKID,PLNTEKNOT,PLNTEKSIRANO,PLNTEKMARKA,PLNTEKISLEM,PLNTEKKALINLIK,PLNTEKKALITE,PLNTEKMIKTAR,PLNTEKMIKTAR2," & vbCrLf &
                                "PLNTEKMIKTAR3,PLNTEKTERMINTAR,PLNTEKSURE,PLNTEKEKLEYEN,PLNTEKGUNCELLEYEN,PLNTEKEKLEMETAR,PLNTEKGUNCELLEMETAR,PLNTEKKARTTIPI,PLNTEKTEKLIFNO,PLNTEKGENISLIK,PLNTEKUZUNLUK" & vbCrLf &
                                "FROM " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACPLNTEK WHERE PLNTEKREFNO=-5000"

            Adaptor = New SqlDataAdapter(Komut)
            Adaptor.Fill(Tablo)
            GridControl2.DataSource = Tablo

            Dim Cnn1 As SqlConnection
            Dim Adaptor1 As SqlDataAdapter
            Dim Tablo1 As DataTable
            Try
                Cnn1 = New SqlConnection(Cnn.ConnectionString)
                If Cnn1.State = ConnectionState.Open Then Cnn1.Close()
                Komut.Connection = Cnn1
                Komut.CommandText = "SELECT * FROM " & ObredexCommon.Islemler.SirketName & "..MAKTIP order by MAKTIPID ASC"
                Adaptor1 = New SqlDataAdapter(Komut)
                Tablo1 = New DataTable
                Adaptor1.Fill(Tablo1)
                secmaktip.DataSource = Tablo1
                secmaktip.ValueMember = "MAKTIPID"
                secmaktip.DisplayMember = "MAKTIPACIKLAMA"
                If Cnn1.State = ConnectionState.Open Then Cnn1.Close()
            Catch ex As Exception
            End Try

            ' Every machine type gets a row with zero time, price and amount and an empty machine
            ' code. In SQL Server an empty string cast to datetime falls in year 1900, so the CASE
            ' yields a NULL start date while keeping the column typed as datetime.
            Komut.CommandText = "SELECT  MAKTIPID as MAKTIPACIKLAMA,CAST(0 AS NUMERIC(18,2)) PLNSUREZAMAN," & vbCrLf &
                                "CAST(0 AS NUMERIC(18,2)) PLNSUREFIYAT," & vbCrLf &
                                "CAST(0 AS NUMERIC(18,2)) PLNSURETUTAR," & vbCrLf &
                                "cast('' as varchar(40)) PLNMAKKOD,case when year(cast('' as datetime))=1900 then NULL else cast('' as datetime) end  PLNSUREBASLANGIC" & vbCrLf &
                                "FROM " & ObredexCommon.Islemler.SirketName & "..MAKTIP WITH(NOLOCK) ORDER BY MAKTIPID"
            Tablo1 = New DataTable
            Adaptor1 = New SqlDataAdapter(Komut)
            Adaptor1.Fill(Tablo1)
            GridControl4.DataSource = Tablo1

            ' The main connection is only needed up to this point; the rest of the method just
            ' resets controls.
            If Cnn.State = ConnectionState.Open Then Cnn.Close()

            txtrefno.Text = ""
            txtdurum.Text = ""
            txtolusturan.Text = ""
            txtolusturmatar.Text = ""
            txtguncellemetar.Text = ""
            txtguncelleyen.Text = ""
            txtnot.Text = ""
            txtlantekname.Text = ""
            txtDosyaAdi.Text = ""
            txtlantekid.Text = ""
            txtcarkod.Text = ""
            txtcarunvan.Text = ""

            txtteklifrefno.Text = ""

            txtzaman.EditValue = Nothing
            txtcizimtar.Text = ""

            txttalepno.Text = ""

            GridControl7.DataSource = ""

            ' The date box gets today's date as dd.MM.yyyy text.
            txttar.EditValue = Now.ToString("dd.MM.yyyy")
            GridControl3.DataSource = ""
            ' Invalidate makes the picture box repaint without its old image.
            PictureBox1.Image = Nothing
            PictureBox1.Invalidate()
            txtkarttipi.Text = ""

            For i = 0 To 10
                GridView2.AddNewRow()
            Next
            GridView2.FocusedRowHandle = 0

            bekle = False
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills code, title and card type for carkod. A match in CARKART is marked Kayıtlı and loads
    ''' its detail rows, and a match in SATKART is marked Kayıtsız with the detail grid cleared.
    ''' With neither match, the title and type are emptied and a card picker opens. A Nothing code
    ''' is queried as an empty string.
    ''' </summary>
    Public Sub carigetir_planlama(ByVal carkod As String)
        Try
            Dim Cnn As New SqlConnection(Baglanti.ConnectionString)
            If Cnn.State = ConnectionState.Open Then Cnn.Close()
            Cnn.Open()
            Dim Cmd As New SqlCommand
            Cmd.Connection = Cnn
            Cmd.CommandText = "select top 1 CARKOD,CARUNVAN from " & ObredexCommon.Islemler.SirketName & "..CARKART WITH(NOLOCK)" & vbCrLf &
                              "WHERE CARKOD=@carkod"
            Cmd.Parameters.AddWithValue("@carkod", If(carkod, ""))
            Dim Reader As SqlDataReader = Cmd.ExecuteReader
            If Reader.Read Then

                txtcarkod.Text = Reader.Item("CARKOD").ToString.Trim
                txtcarunvan.Text = Reader.Item("CARUNVAN").ToString.Trim

                txtkarttipi.Text = "Kayıtlı"
                ' The reader must be closed before the same connection runs another command. The
                ' detail query reuses the @carkod parameter already on Cmd.
                Reader.Close()
                Cmd.CommandText = "select * from " & ObredexCommon.Islemler.SirketName & "..CARDETAY WITH(NOLOCK) " & vbCrLf &
                                  "WHERE CARDETKOD=@carkod ORDER BY CARDETSIRANO"
                Dim Adaptor As New SqlDataAdapter(Cmd)
                Dim Tablo As New DataTable
                Adaptor.Fill(Tablo)
                GridControl7.DataSource = Tablo
            Else
                Reader.Close()
                GridControl7.DataSource = ""
                Cmd.CommandText = "select top 1 SATKOD,SATUNVAN from " & ObredexCommon.Islemler.SirketName & "..SATKART WITH(NOLOCK)" & vbCrLf &
                                  "WHERE SATKOD=@carkod"
                ' Same @carkod value, now looked up in SATKART.
                Reader = Cmd.ExecuteReader
                If Reader.Read Then
                    txtcarkod.Text = Reader.Item("SATKOD").ToString.Trim
                    txtcarunvan.Text = Reader.Item("SATUNVAN").ToString.Trim
                    txtkarttipi.Text = "Kayıtsız"
                    ' In this branch the reader is closed by the Reader.Close after the If block.
                    If Cnn.State = ConnectionState.Open Then Cnn.Close()
                Else
                    Reader.Close()
                    If Cnn.State = ConnectionState.Open Then Cnn.Close()
                    txtcarunvan.Text = "" : txtkarttipi.Text = ""
                    ' The picker opens with carkod as its search text; it is only created when
                    ' neither table has the code.
                    Dim kart As New FrmListCarKart(True)
                    kart.txtAra.Text = carkod.Trim
                    If kart.ShowDialog = DialogResult.OK Then
                        ' The lookup runs again with the picked code. Cancelling leaves the title
                        ' and the card type empty.
                        carigetir_planlama(kart.Result(0).CarKod)
                    End If
                End If
            End If
            ' Closes the reader in every branch; where it was already closed, the extra call has
            ' no effect.
            Reader.Close()
            If Cnn.State = ConnectionState.Open Then Cnn.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

#Region "EXPORT EXCEL"

    Private Sub GroupControl1_CustomButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) _
        Handles GroupControl1.CustomButtonClick
        Try
            ' Exports the part rows grid under the given title. Errors are shown.
            Dim frm As New FrmExport(GridView2, "Planlama Teklifi")
            frm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Printing needs a reference number in the box. While bekle is set, the user must confirm with
    ''' OK to print data that is not saved. The design list is then opened for the planning
    ''' quotation module and this reference.
    ''' </summary>
    Private Sub btnYazdir_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnYazdir.ItemClick
        If txtrefno.Text = "" Then
            Msg.Mesaj("Yazdırılacak Kayıt Bulunamadı ...", True)
            Exit Sub
        End If
        If bekle Then
            If Msg.Sor("Ekrandaki Bilgi Kayıt Edilmemiş" & vbCrLf &
                    "Yinede Devam Etmek İster Misiniz ...", True) = DialogResult.OK Then
            Else
                Exit Sub
            End If
        End If
        Dim dizayn As New FrmListDizaynTip(Design.Moduller.PLANLAMATLF, txtrefno.Text.Trim, "", 0)
        dizayn.ShowDialog()
    End Sub

    ''' <summary>
    ''' Button 0 has no action; button 1 copies the deadline into the part rows.
    ''' </summary>
    Private Sub txtzaman_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtzaman.ButtonClick
        Try
            If e.Button.Index = 0 Then
            ElseIf e.Button.Index = 1 Then
                Degistir(sender)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' After an OK confirmation, copies the sender's value into one grid column of every part row
    ''' whose PLNTEKISLEM is not empty. Only txtzaman is matched, and it sets PLNTEKTERMINTAR from
    ''' its text; an empty value stops with a message before the question. Errors here are swallowed
    ''' without a message.
    ''' </summary>
    Sub Degistir(sender As Object)
        Try
            Dim dgr As String = ""
            Dim txt As String = ""
            Dim fld As String = ""
            Select Case sender.name
                Case txtzaman.Name
                    If txtzaman.EditValue Is Nothing Then
                        Msg.Mesaj("Lütfen Termin Tarihi Girişi Sağlayınız ...", True)
                        Exit Sub
                    End If
                    txt = txtzaman.Text.Trim
                    dgr = "Termin Tarihi"
                    fld = "PLNTEKTERMINTAR"
            End Select
            If Msg.Sor("Tüm " & dgr & " Değiştirmek İstediğinizden Emin misiniz ...", True) = DialogResult.OK Then
                For i = 0 To GridView2.DataRowCount - 1
                    Dim islem = GridView2.GetRowCellValue(i, "PLNTEKISLEM").ToString.Trim
                    ' Example: with PLNTEKISLEM values "X", "" and "Y", rows 0 and 2 get the new
                    ' deadline and row 1 keeps its old value.
                    If islem <> "" Then GridView2.SetRowCellValue(i, fld, txt)
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
