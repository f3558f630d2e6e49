' Saves a planning record and loads recipe data into its grids. Order lines in GridView1 get a
' recipe code in SIPHAROZKOD. ReceteBul fills it when a product has exactly one active recipe, and
' editing the column fills it by hand. ReceteDetay then expands the chosen recipes into material
' lines for GridView2 and machine-duration rows for GridView4, scaled by each line's order
' quantities. Saving validates GridView4, then in one transaction inserts a header (or clears the
' detail rows of an existing one) and writes the material and duration rows from the grids. The
' shared flag RecDetayBekle keeps ReceteDetay from running while codes are set by code or while it
' is already running, and each method closes and reopens the shared connection Baglan.
Imports ObredexCommon.Islemler
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Public Class FrmPlanlamaNestingEmri
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' WithEvents lets the Handles clauses below attach to these views and the dock panel.
    ''' </summary>
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DockPanel4 As DevExpress.XtraBars.Docking.DockPanel

    ''' <summary>
    ''' Holds one order line's recipe code and its three quantities; ReceteDetay collects one per
    ''' line and runs the detail queries only after every line has passed its check.
    ''' </summary>
    Public Class RecModel
        Public Property RecKod As String
        Public Property RecMiktar As Decimal
        Public Property RecMiktar2 As Decimal
        Public Property RecMiktar3 As Decimal
    End Class
    ''' <summary>
    ''' Validates the duration grid, asks for confirmation, then writes the header, material and
    ''' duration rows in one transaction on Baglan; any failure inside the transaction rolls all of
    ''' it back.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            ' Moving focus off every row makes the grid post an edit still in progress before the
            ' loop reads the cell values.
            GridView4.FocusedRowHandle = -1
            For i = 0 To GridView4.DataRowCount - 1
                ' An empty duration counts as 0; any other text is converted to Decimal, so a
                ' non-numeric entry throws and ends in the outer Catch.
                Dim Sure As Decimal = If(GridView4.GetRowCellValue(i, "NSTSURSURE").ToString.Trim = "", 0, GridView4.GetRowCellValue(i, "NSTSURSURE").ToString.Trim)
                Dim BitTar As String = GridView4.GetRowCellValue(i, "NSTSURBITIS").ToString.Trim

                ' A row with an end date but no duration stops the save here, and a row without an
                ' end date stops it below, whatever its duration.
                If Sure = 0 Then
                    If BitTar <> "" Then
                        Msg.Mesaj("Lütfen Süre Girişi Yapınız ...", True)
                        GridView4.FocusedRowHandle = i
                        Exit Sub
                    End If
                End If

                If BitTar = "" Then
                    Msg.Mesaj("Lütfen Tarih Girişi Yapınız ...", True)
                    GridView4.FocusedRowHandle = i
                    Exit Sub
                Else
                    ' Both dates are formatted as fixed-width yyyyMMdd, so comparing the strings
                    ' orders them by year, then month, then day; an end date before today blocks
                    ' the save, while today itself passes.
                    If Date.Now.ToString("yyyyMMdd") > CType(BitTar, Date).ToString("yyyyMMdd") Then
                        Msg.Mesaj("Belirtmiş Olduğunuz Bitiş Tarihi Bugünden Küçük Olamaz ...", True)
                        Exit Sub
                    End If
                End If
            Next

            ' Only OK continues; any other answer leaves before the database is touched.
            If Msg.Sor("Ekrandaki Bilgiyi Kayıt Etmek İstediğinizden Emin misiniz ...", False) = Windows.Forms.DialogResult.OK Then

            Else
                Exit Sub
            End If
            ' DataRowCount counts only rows that pass the view's filter, so clearing the filter
            ' lets the insert loop below write every material row.
            GridView2.ClearColumnsFilter()
            ' Baglan is shared by the form's methods; it is closed if left open and reopened so
            ' the transaction starts on a newly opened connection.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim sqlComm As New SqlCommand
            sqlComm.Connection = Baglan
            ' An empty reference box means nothing has been saved yet, which gives RefNo 0 and the
            ' insert path; non-numeric text throws on conversion.
            Dim RefNo As Integer = If(txtRefNo.Text.Trim = "", 0, txtRefNo.Text.Trim)
            Dim Tran As SqlTransaction = Baglan.BeginTransaction
            sqlComm.Transaction = Tran
            Try
                If RefNo = 0 Then
                    sqlComm.Parameters.Clear()
                    sqlComm.Parameters.AddWithValue("@TalepNo", txtTalepNo.Text.Trim())
                    sqlComm.Parameters.AddWithValue("@CarKod", txtCarKod.Text.Trim)
                    sqlComm.Parameters.AddWithValue("@CarUnvan", txtCarUnvan.Text.Trim)
                    sqlComm.Parameters.AddWithValue("@KulKod", KulKod & "")
                    ' The header goes to NSTFIS in the Lantek.LantekName database with NSTFLAG 1,
                    ' and the due date and timestamps are written as text. SCOPE_IDENTITY returns
                    ' the new identity, which ExecuteScalar hands back as the RefNo that every
                    ' detail row below uses.
                    sqlComm.CommandText = "INSERT INTO " & Lantek.LantekName & "..NSTFIS([NSTFLAG]," & vbCrLf &
                        "[NSTTALEPNO],[NSTSIPFISREFNO],[NSTTERMINTAR],[NSTCARKOD],[NSTCARUNVAN]," & vbCrLf &
                    "NSTEKLEMETAR,NSTEKLEYEN,NSTGUNCELLEMETAR,NSTGUNCELLEYEN,NSTFISTIP)" & vbCrLf &
                        "VALUES('" & 1 & "',@TalepNo" &
                        ",'" & SipFisRefNo & "','" & CType(txtTerminTar.EditValue, Date).ToString("yyyyMMdd") & "'," & vbCrLf &
                        "@CarKod,@CarUnvan," & vbCrLf &
                        "'" & Date.Now.ToString("yyyyMMdd HH:mm") & "',@KulKod," & vbCrLf &
                        "'" & Date.Now.ToString("yyyyMMdd HH:mm") & "',@KulKod,'" & FisTip & "')" & vbCrLf &
                        "select SCOPE_IDENTITY()"
                    RefNo = sqlComm.ExecuteScalar
                    sqlComm.Parameters.Clear()
                    sqlComm.Parameters.AddWithValue("@TalepNo", If(TalepNo, ""))
                    sqlComm.Parameters.AddWithValue("@KulKod", KulKod & "")
                    sqlComm.Parameters.AddWithValue("@KulAdi", KulAdi & "")
                    sqlComm.Parameters.AddWithValue("@Aciklama", "Üretim Planlaması " & KulAdi & "Tarafından Yapıldı.")
                    ' A history entry for the request number is written in the same transaction,
                    ' so it is rolled back together with the header if a later step fails.
                    sqlComm.CommandText = "INSERT INTO " & Lantek.LantekName & "..TSACMUSTALHAR(MUSTALHARNO,MUSTALHARDURUM,MUSTALHARTAR," & vbCrLf &
                    "MUSTALHARKULKOD,MUSTALHARKULADI,MUSTALHARACIKLAMA)" & vbCrLf &
                    "VALUES(@TalepNo,'Üretim Planlaması Yapıldı','" & Date.Now.ToString("yyyyMMdd HH:mm:ss") & "'," & vbCrLf &
                    "@KulKod,@KulAdi,@Aciklama)"
                    sqlComm.ExecuteNonQuery()
                Else
                    ' For an existing reference the header row is left as it is; its material and
                    ' duration rows are deleted so the loops below re-create them from the grids,
                    ' making each save a full replace of the detail rows.
                    sqlComm.CommandText = "DELETE FROM " & SirketName & "..NSTHAR WHERE NSTHARFISID='" & RefNo & "'"
                    sqlComm.ExecuteNonQuery()
                    sqlComm.CommandText = "DELETE FROM " & SirketName & "..NSTSURE WHERE NSTSURFISID='" & RefNo & "'"
                    sqlComm.ExecuteNonQuery()
                End If

                ' Only when FisTip is 5 are the recipe codes chosen in GridView1 written back to
                ' the order lines, matched by order reference and line sequence number. This table
                ' name has no database prefix, so it resolves in the connection's current
                ' database.
                If FisTip = 5 Then
                    For i = 0 To GridView1.DataRowCount - 1
                        Dim ReceteKod As String = GridView1.GetRowCellValue(i, "SIPHAROZKOD").ToString()
                        sqlComm.Parameters.Clear()
                        sqlComm.Parameters.AddWithValue("@ReceteKod", ReceteKod)
                        sqlComm.Parameters.AddWithValue("@SiraNo", GridView1.GetRowCellValue(i, "SIPHARSIRANO").ToString.Trim)
                        sqlComm.CommandText = "UPDATE SIPHAR SET SIPHAROZELKOD=@ReceteKod" & vbCrLf &
                            "WHERE SIPHARREFNO='" & SipFisRefNo & "' AND SIPHARSIRANO=@SiraNo"

                        sqlComm.ExecuteNonQuery()
                    Next
                End If

                ' One NSTHAR row is written per material line, all tied to RefNo.
                For i = 0 To GridView2.DataRowCount - 1
                    sqlComm.Parameters.Clear()
                    sqlComm.Parameters.AddWithValue("@TalepNo", If(TalepNo, ""))
                    sqlComm.Parameters.AddWithValue("@StkKod", GridView2.GetRowCellValue(i, "NSTHARSTKKOD").ToString())
                    sqlComm.Parameters.AddWithValue("@StkCins", GridView2.GetRowCellValue(i, "NSTHARSTKCINS").ToString())
                    sqlComm.Parameters.AddWithValue("@StkBrm", GridView2.GetRowCellValue(i, "NSTHARSTKBRM").ToString())
                    sqlComm.Parameters.AddWithValue("@StkGrp", GridView2.GetRowCellValue(i, "NSTHARSTKGRP").ToString())
                    sqlComm.Parameters.AddWithValue("@Operasyon", GridView2.GetRowCellValue(i, "NSTHAROPERASYON").ToString())
                    sqlComm.Parameters.AddWithValue("@Kalite", GridView2.GetRowCellValue(i, "NSTHARKALITE").ToString())
                    sqlComm.Parameters.AddWithValue("@RecKod", GridView2.GetRowCellValue(i, "NSTHARRECKOD").ToString.Trim)
                    ' Quantities and dimensions are converted to Decimal and any comma becomes a
                    ' dot, so a value shown as 12,5 under a comma-decimal culture is sent as
                    ' '12.5'. An empty cell fails conversion and rolls the whole save back.
                    sqlComm.CommandText = "INSERT INTO " & SirketName & "..NSTHAR(NSTHARFISID," & vbCrLf &
                                                "NSTHARTALEPNO,[NSTHARSTKKOD],NSTHARSTKCINS,NSTHARSTKBRM," & vbCrLf &
                                                "NSTHARSTKGRP,NSTHARMIKTAR,NSTHARMIKTAR2,NSTHARMIKTAR3," & vbCrLf &
                                                "NSTHAREN,NSTHARBOY,NSTHARKALINLIK,NSTHAROPERASYON,NSTHARKALITE,NSTHARRECKOD)" & vbCrLf &
                                                "VALUES('" & RefNo & "',@TalepNo,@StkKod," & vbCrLf &
                                                "@StkCins," & vbCrLf &
                                                "@StkBrm," & vbCrLf &
                                                "@StkGrp," & vbCrLf &
                                                "'" & CType(GridView2.GetRowCellValue(i, "NSTHARMIKTAR").ToString(), Decimal).ToString.Replace(",", ".") & "'," & vbCrLf &
                                                "'" & CType(GridView2.GetRowCellValue(i, "NSTHARMIKTAR2").ToString(), Decimal).ToString.Replace(",", ".") & "'," & vbCrLf &
                                                "'" & CType(GridView2.GetRowCellValue(i, "NSTHARMIKTAR3").ToString(), Decimal).ToString.Replace(",", ".") & "'," & vbCrLf &
                                                 "'" & CType(GridView2.GetRowCellValue(i, "NSTHAREN").ToString(), Decimal).ToString.Replace(",", ".") & "'," & vbCrLf &
                                                  "'" & CType(GridView2.GetRowCellValue(i, "NSTHARBOY").ToString(), Decimal).ToString.Replace(",", ".") & "'," & vbCrLf &
                                "'" & CType(GridView2.GetRowCellValue(i, "NSTHARKALINLIK").ToString(), Decimal).ToString.Replace(",", ".") & "'," & vbCrLf &
                                                 "@Operasyon," & vbCrLf &
                                                 "@Kalite," & vbCrLf &
                                                "@RecKod)"
                    sqlComm.ExecuteNonQuery()
                Next
                ' A date whose year is 1900 is treated as no date, the same rule the GridView4
                ' display handler uses; real dates are reduced to yyyyMMdd text.
                For i As Integer = 0 To GridView4.DataRowCount - 1
                    Dim NstTezgah As String = GridView4.GetRowCellValue(i, "NSTSURTEZGAH").ToString()
                    Dim NstSure As String = GridView4.GetRowCellValue(i, "NSTSURSURE").ToString()
                    Dim NstBas As String = GridView4.GetRowCellValue(i, "NSTSURBASLANGIC").ToString()
                    Dim NstBit As String = GridView4.GetRowCellValue(i, "NSTSURBITIS").ToString()
                    ' An empty duration becomes "0" so the insert test below skips the row.
                    If NstSure = "" Then NstSure = "0"
                    If NstBas <> "" Then
                        If CType(NstBas, Date).Year = 1900 Then
                            NstBas = ""
                        Else
                            NstBas = CType(NstBas, Date).ToString("yyyyMMdd")
                        End If
                    End If
                    If NstBit <> "" Then
                        If CType(NstBit, Date).Year = 1900 Then
                            NstBit = ""
                        Else
                            NstBit = CType(NstBit, Date).ToString("yyyyMMdd")
                        End If
                    End If
                    ' Rows whose duration text is "0" or that lack an end date are dropped without
                    ' a message; a missing start date is still written, as an empty string.
                    If NstSure <> "0" And NstBit <> "" Then
                        sqlComm.Parameters.Clear()
                        sqlComm.Parameters.AddWithValue("@Tezgah", NstTezgah)
                        ' The duration is sent as text with any decimal comma turned into a dot.
                        sqlComm.Parameters.AddWithValue("@Sure", NstSure.Replace(",", "."))
                        sqlComm.CommandText = "INSERT INTO " & SirketName & "..NSTSURE(NSTSURFISID,NSTSURTEZGAH," & vbCrLf &
                                                "NSTSURSURE,NSTSURBASLANGIC,NSTSURBITIS)" & vbCrLf &
                                     "VALUES('" & RefNo & "',@Tezgah,@Sure,'" & NstBas & "','" & NstBit & "')"
                        sqlComm.ExecuteNonQuery()
                    End If
                Next
                Tran.Commit()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                ' Showing the new RefNo makes the next save take the update path instead of
                ' inserting a second header.
                txtRefNo.Text = RefNo.ToString
                Msg.Mesaj("Kayıt İşlemi Başarıyla Tamamlandı ...", False)
            Catch ex As Exception
                Try
                    ' The rollback has its own Try so that a rollback which itself fails does not
                    ' replace the original error shown next.
                    Tran.Rollback()
                Catch

                End Try
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Hata(ex)
            End Try

        Catch ex As Exception
            ' Catches failures before the transaction starts, such as a bad duration or date
            ' during validation or the connection failing to open.
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub DockPanel4_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs) Handles DockPanel4.CustomButtonClick
        Try
            ' Passes the material-line view and the dock panel's caption to the export form.
            Dim Frm As New ObredexForms.FrmExport(GridView2, DockPanel4.Text)
            Frm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub secRecKod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secRecKod.ButtonClick

        Try
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Fills recipe codes on order lines automatically and, if every line matched, loads the recipe
    ''' details for all lines at once.
    ''' </summary>
    Sub ReceteBul()
        Try
            Dim HataListe As New List(Of String)
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Comm As New SqlCommand
            Comm.Connection = Baglan
            For i = 0 To GridView1.DataRowCount - 1
                Dim SipHarStkKod As String = GridView1.GetRowCellValue(i, "SIPHARSTKKOD").ToString().Trim

                Comm.Parameters.Clear()
                Comm.Parameters.AddWithValue("@StkKod", SipHarStkKod)
                ' Only active recipe cards (URTRECCALFLAG=1) count. The code is filled in only
                ' when exactly one exists, so products with none or with several go to HataListe
                ' for a manual choice.
                Comm.CommandText = "SELECT COUNT(*) AS SAY FROM " & SirketName & "..URTRECKART WITH(NOLOCK) WHERE URTRECMAMKOD=@StkKod AND URTRECCALFLAG=1"
                Dim Say As Integer = Comm.ExecuteScalar
                If Say = 1 Then
                    Comm.CommandText = "SELECT URTRECKOD FROM " & SirketName & "..URTRECKART WITH(NOLOCK) WHERE URTRECMAMKOD=@StkKod AND URTRECCALFLAG=1"
                    Dim RecKod As String = Comm.ExecuteScalar.ToString.Trim
                    If RecKod <> "" Then
                        ' SetRowCellValue raises CellValueChanged, whose handler calls
                        ' ReceteDetay; setting the flag makes that call return at once, so details
                        ' are loaded a single time after the loop instead of once per line.
                        RecDetayBekle = True
                        GridView1.SetRowCellValue(i, "SIPHAROZKOD", RecKod)
                        RecDetayBekle = False
                    End If
                Else
                    HataListe.Add(SipHarStkKod)
                End If

            Next
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            ' If any product is unmatched, no details are loaded; codes already filled for other
            ' lines stay in the grid, and a dialog lists the unmatched product codes.
            If HataListe.Count > 0 Then
                Dim Frm As New DevExpress.XtraEditors.XtraForm
                Dim Lbl As New LabelControl
                Lbl.Text = "Listedeki Ürün/Ürünlerin Reçete Kartı Bulunamadı veya Birden Fazla Reçeteye Sahip." & vbCrLf & "Lütfen Ürünlerin Reçete Kartlarını Seçiniz ..."
                Lbl.Dock = DockStyle.Top
                Lbl.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
                Lbl.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                Dim liste As New ListBoxControl
                liste.DataSource = HataListe
                liste.Dock = DockStyle.Fill
                Frm.Controls.Add(Lbl)
                Frm.Controls.Add(liste)
                ' Docking follows z-order: bringing the list to the front makes it dock last, so
                ' it fills the space left under the top-docked label.
                liste.BringToFront()
                Frm.StartPosition = FormStartPosition.CenterScreen
                Frm.MaximizeBox = False
                Frm.MinimizeBox = False
                Frm.Text = "Ürün - Reçete Eşleştirilemedi"
                Frm.ShowDialog()
            Else
                ' Every line matched, so details load for all lines in one pass.
                ReceteDetay()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the GridView2 and GridView4 data from the recipe codes of all order lines; either
    ''' every line yields rows or both grids are emptied.
    ''' </summary>
    Sub ReceteDetay()
        Try
            ' Re-entry guard: returns while ReceteBul is filling codes or while an earlier call is
            ' still running; each exit path below resets it.
            If RecDetayBekle = True Then Exit Sub
            RecDetayBekle = True
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Comm As New SqlCommand
            Comm.Connection = Baglan
            Dim ReceteListesi As New List(Of RecModel)
            Dim Hata As Boolean = False

            For i = 0 To GridView1.DataRowCount - 1
                Dim SipHarStkKod As String = GridView1.GetRowCellValue(i, "SIPHARSTKKOD").ToString().Trim
                Dim SipHarOzelKod As String = GridView1.GetRowCellValue(i, "SIPHAROZKOD").ToString().Trim
                ' Quantities are converted from cell text to Decimal; an empty cell throws, and
                ' the Catch below resets the guard and shows the error.
                Dim Miktar1 As Decimal = GridView1.GetRowCellValue(i, "SIPHARMIKTAR").ToString.Trim
                Dim Miktar2 As Decimal = GridView1.GetRowCellValue(i, "SIPHARMIKTAR2").ToString.Trim
                Dim Miktar3 As Decimal = GridView1.GetRowCellValue(i, "SIPHARMIKTAR3").ToString.Trim

                If SipHarOzelKod <> "" Then
                    Comm.Parameters.Clear()
                    Comm.Parameters.AddWithValue("@StkKod", SipHarStkKod)
                    Comm.Parameters.AddWithValue("@OzelKod", SipHarOzelKod)
                    ' The chosen code must be an active recipe card of this line's product; a code
                    ' that belongs to another product counts as missing.
                    Comm.CommandText = "select * from " & SirketName & "..URTRECKART WHERE URTRECMAMKOD=@StkKod AND URTRECKOD=@OzelKod AND URTRECCALFLAG=1"
                    Dim rdrRec As SqlDataReader = Comm.ExecuteReader
                    If rdrRec.Read = True Then
                        rdrRec.Close()
                        ReceteListesi.Add(New RecModel With {.RecKod = SipHarOzelKod, .RecMiktar = Miktar1, .RecMiktar2 = Miktar2, .RecMiktar3 = Miktar3})
                    Else
                        rdrRec.Close()
                        ' The loop keeps going after a bad line, so focus ends on the last line
                        ' that has no valid recipe.
                        GridView1.FocusedRowHandle = i
                        Hata = True
                    End If
                Else
                    GridView1.FocusedRowHandle = i
                    Hata = True
                End If
            Next
            ' A single line without a valid recipe empties both detail grids, so no partial set of
            ' rows is left to be saved.
            If Hata = True Then


                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                GridControl2.DataSource = ""
                GridControl4.DataSource = ""
                RecDetayBekle = False
                Exit Sub
            End If
            'şimdi reçetelerin detaylarını çekiyoruz
            Dim RecDetay As New DataTable
            ' One adapter and one command serve every recipe. Fill appends to the existing table,
            ' so RecDetay and SureDt collect the rows of all recipes in list order. When two order
            ' lines share a recipe, its rows appear twice, each scaled by its own line's
            ' quantities.
            Dim Da As New SqlDataAdapter
            Dim SureDt As New DataTable
            For Each rm As RecModel In ReceteListesi
                Dim RecKod As String = rm.RecKod.ToString()
                Dim RecMiktar As String = rm.RecMiktar.ToString().Replace(",", ".")
                Dim RecMiktar2 As String = rm.RecMiktar2.ToString().Replace(",", ".")
                Dim RecMiktar3 As String = rm.RecMiktar3.ToString().Replace(",", ".")
                Comm.Parameters.Clear()
                Comm.Parameters.AddWithValue("@RecKod", RecKod)
                ' Each recipe quantity is multiplied by the order line's quantity, passed as a
                ' quoted literal with a dot decimal: a recipe quantity of 2 and an order quantity
                ' of 10 give an NSTHARMIKTAR of 20. The aliases match the NSTHAR column names that
                ' the save handler reads from GridView2.
                Comm.CommandText = "select [URTRECKOD] NSTHARRECKOD," & vbCrLf & "[URTRECSTKKOD] AS NSTHARSTKKOD," & vbCrLf & "[URTRECSTKCINS] NSTHARSTKCINS," & vbCrLf &
                                    "[URTRECSTKBRM] NSTHARSTKBRM," & vbCrLf & "[URTRECSTKGRUP] NSTHARSTKGRP," & vbCrLf &
                                    "[URTRECMIKTAR]*'" & RecMiktar & "' NSTHARMIKTAR," & vbCrLf & "[URTRECMIKTAR2]*'" & RecMiktar2 & "' NSTHARMIKTAR2," & vbCrLf & "[URTRECMIKTAR3]*'" & RecMiktar3 & "' NSTHARMIKTAR3," & vbCrLf &
                                    "[URTRECEN] NSTHAREN," & vbCrLf & "[URTRECBOY] NSTHARBOY,[URTRECKALINLIK] NSTHARKALINLIK," & vbCrLf &
                                    "[URTRECKALITE] NSTHARKALITE," & vbCrLf & "[URTRECOPR] NSTHAROPERASYON" &
                                    " from " & SirketName & "..URTRECDETAY WITH(NOLOCK) WHERE URTRECKOD=@RecKod"
                Da.SelectCommand = Comm
                Da.Fill(RecDetay)
                ' Da.SelectCommand is this same Comm object, so changing its text changes what the
                ' next Fill runs, with @RecKod still bound; the aliases give the NSTSUR names used
                ' by validation and save.
                Comm.CommandText = "select URTRECSURTEZGAH NSTSURTEZGAH," & vbCrLf &
                                    "URTRECSURSURE NSTSURSURE," &
                                    "URTRECSURBASLANGIC NSTSURBASLANGIC," &
                                    "URTRECSURBITIS NSTSURBITIS" &
                                    " from " & SirketName & "..URTRECSURE WITH(NOLOCK)  " & vbCrLf &
                                    "WHERE URTRECSURRECKOD=@RecKod"
                Da.Fill(SureDt)

            Next
            GridControl2.DataSource = RecDetay
            GridControl4.DataSource = SureDt
            If Baglan.State = ConnectionState.Open Then Baglan.Close()

            RecDetayBekle = False
        Catch ex As Exception
            ' Resetting the guard on error lets later edits trigger a reload again.
            RecDetayBekle = False
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)

        End Try
    End Sub

    Private Sub GridView1_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        Try
            ' Only a change to the recipe code column reloads; picking a recipe by hand rebuilds
            ' both detail grids for all lines.
            If e.Column.FieldName = "SIPHAROZKOD" Then
                ReceteDetay()
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Handles GridView4; start and end dates that are null or fall in year 1900 are shown blank,
    ''' matching the save, which stores such dates as empty.
    ''' </summary>
    Private Sub GridView1_CustomColumnDisplayText(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridView4.CustomColumnDisplayText
        Try
            If e.Column.FieldName = "NSTSURBITIS" Or e.Column.FieldName = "NSTSURBASLANGIC" Then
                e.DisplayText = If(IsDBNull(e.Value) = True Or e.Value Is Nothing, "", If(CType(e.Value, Date).Year = 1900, "", e.Value))
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub secStkKart_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secStkKart.ButtonClick
        Try
            ' The splash stays up while the stock card form loads and is closed after that dialog
            ' returns.
            SplashScreenManager.ShowSkinSplashScreen("Lütfen Bekleyiniz ...", "Yükleniyor")
            Dim Frm As New ObredexStokForms.FrmStkKart
            ' Opens the stock card of the focused order line's product.
            Frm.Eski_stok(GridView1.GetFocusedRowCellValue("SIPHARSTKKOD").ToString.Trim)
            Frm.ShowDialog()
            SplashScreenManager.CloseForm()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try
            Dim Frm As New ObredexOrderForms.FrmSiparis
            ' Opens the order whose reference is the one stored in the header as NSTSIPFISREFNO.
            Frm.Eski(SipFisRefNo)
            Frm.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            ' Opens the customer card for the header's customer code in the lantekPlan module.
            Dim Frm As New ObredexCariForms.FrmCariKart(ObredexCommon.Obredex.Enums.Moduller.lantekPlan)
            Frm.Eski_carkart(txtCarKod.Text.Trim)
            Frm.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmPlanlamaNestingEmri_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
