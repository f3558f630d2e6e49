' Lists header records from the TSACLANTEKFIS table, filtered by four text boxes. Focusing a
' header row loads three detail panels: its grouped part lines into GridControl2, its image paths
' into GridControl3, and the customer request folder into GridControl4. Double-clicking a header
' then copies the header, those grouped lines and fresh detail queries into the
' frm_planlama_teklif instance passed to the constructor, and closes this list. The copy reads the
' rows of GridView2, so a header must first be focused so that its lines are loaded. Every query
' shares the single connection Baglan, which each method closes if open and then reopens.
Imports ObredexCommon
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Controls
Imports System.Drawing
Public Class frm_lantek_list
    ''' <summary>
    ''' Errors go through Hata and user notices through Mesaj, both tagged with the application
    ''' name.
    ''' </summary>
    Dim Msg As New Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)
    Public Result As New List(Of Integer)
    ''' <summary>
    ''' One connection is shared by every query in this form. Each method closes it first if it is
    ''' still open, so a query that failed earlier and left it open does not block the next open.
    ''' </summary>
    Dim Baglan As SqlClient.SqlConnection = New SqlClient.SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
    ''' <summary>
    ''' This placeholder instance is replaced in the constructor. The copy methods write into
    ''' whatever form this field holds when they run.
    ''' </summary>
    Dim frm As New frm_planlama_teklif

    ''' <summary>
    ''' The caller passes its own planning form here, so the copied header and lines appear in that
    ''' form rather than in a new one.
    ''' </summary>
    Sub New(_f As frm_planlama_teklif)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        frm = _f
    End Sub

    ''' <summary>
    ''' Also called again by the refresh button (BarButtonItem6), which re-registers the layouts and
    ''' reloads the list each time.
    ''' </summary>
    Private Sub frm_lantek_list_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Layouts are stored under LayoutPath per user code KulKod and are keyed by this
            ' form's name, so each user keeps their own grid and splitter arrangement.
            Dim Layout As New Obredex.Editors.SaveRestore(ObredexCommon.Islemler.LayoutPath, ObredexCommon.Islemler.KulKod)
            Layout.EventObject(GridView1, Me.Name) : Layout.EventObject(GridView2, Me.Name)
            Layout.EventObject(SplitContainerControl1, Me.Name) : Layout.EventObject(SplitContainerControl2, Me.Name)

            GridView1.OptionsView.ShowIndicator = False : GridView2.OptionsView.ShowIndicator = False

            ' The file browser grid highlights the whole row instead of one cell, because a
            ' double-click acts on the row.
            GridView4.OptionsSelection.EnableAppearanceFocusedCell = False
            GridView4.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
            ' The list is loaded after the layout is restored, so the saved column setup is
            ' already in place when the data binds.
            Getir()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs whenever the header grid focus moves. It rebuilds the grouped lines, the image list and
    ''' the folder view for the focused header.
    ''' </summary>
    Private Sub GridView1_FocusedRowObjectChanged(sender As Object, e As FocusedRowObjectChangedEventArgs) Handles GridView1.FocusedRowObjectChanged
        Try
            ' Negative handles cover the case of no focused data row, which only clears the
            ' panels.
            If GridView1.FocusedRowHandle >= 0 Then
                Dim lantekfisid As Integer = GridView1.GetFocusedRowCellValue("LANTEKFISID").ToString.Trim()
                Dim lantek_jobrefno As String = GridView1.GetFocusedRowCellValue("LANTEKFISTALEPNO").ToString.Trim()
                ' The type decides which grouping query runs below and, later, whether sheet sizes
                ' are copied.
                Dim lantek_type As String = GridView1.GetFocusedRowCellValue("LANTEKFISTIP").ToString.Trim()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()

                Dim komut As New SqlClient.SqlCommand
                ' A CommandTimeout of 0 lets the query run with no time limit.
                komut.Connection = Baglan : komut.CommandTimeout = 0
                ' "Normal Teklif" groups by material, thickness, machine and SURE and returns a
                ' blank PrdRefNo. Other types group per part number and sheet size, and they alone
                ' return DIS_Width and DIS_Length, which the copy reads only for those types.
                If lantek_type = "Normal Teklif" Then
                    komut.CommandText = "
                    SELECT '' PrdRefNo,SUM(TOPLAMBRUT) BrutAgirlik,SUM(TOPLAMNET) [NET KG],DIS_MatRef Kalite,DIS_Thickness Kalinlik,WrkRef Makine,SUM(ADET) Quantity,
                    '' TALEPNO,SURE FROM " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACLANTEKPARHAR HAREKET WITH(NOLOCK)  
                    where HAREKET.LANTEKPARHARFISID='" & lantekfisid & "' 
                    group by DIS_MatRef,DIS_Thickness,WrkRef,SURE
                    ORDER BY Kalinlik,Makine"
                Else
                    'padding işlemlerinde SUM(TOPLAMNET) nette kutuk olmasına göre alındı ve ADET alanı pade sayısı oldugu için SUM uyguladım
                    komut.CommandText = "SELECT PrdRefNo,DIS_Width,DIS_Length,SUM(TOPLAMBRUT) BrutAgirlik,SUM(TOPLAMNET) [NET KG],max(DIS_MatRef) Kalite,MAX(DIS_Thickness) Kalinlik,MAX(WrkRef) Makine,SUM(ADET) Quantity,SURE,'' TALEPNO FROM " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACLANTEKPARHAR HAREKET WITH(NOLOCK)  
where HAREKET.LANTEKPARHARFISID='" & lantekfisid & "' 
group by PrdRefNo,DIS_Width,DIS_Length,SURE
ORDER BY Kalinlik,Makine"
                End If
                Dim da As New SqlClient.SqlDataAdapter(komut)
                Dim dt As New DataTable
                da.Fill(dt)
                GridControl2.DataSource = dt

                ' The same command object is reused on the still-open connection. This query has
                ' no parameters, so only the text changes.
                komut.CommandText = "select Image ImagePath,'' as Dosya from " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACLANTEKPARHAR with(nolock) where LANTEKPARHARFISID='" & lantekfisid & "'"

                Dim da2 As New SqlClient.SqlDataAdapter(komut)
                Dim dt2 As New DataTable
                da2.Fill(dt2)
                GridControl3.DataSource = dt2
                Baglan.Close()

                'Proje Dosyası işlemleri
                For i As Integer = 0 To GridView3.DataRowCount - 1
                    ' The loop keeps the last backslash segment of ImagePath as the file name. For
                    ' example, "C:\a\b\part.png" gives "part.png", and an empty path gives "".
                    Dim kalinlik As String = ""
                    Dim MyArray As Array
                    MyArray = GridView3.GetRowCellValue(i, "ImagePath").ToString.Split("\")
                    For Each Item As Object In MyArray
                        kalinlik = Item.ToString.Trim()
                    Next
                    ' The result fills the Dosya column, which the query returns as an empty
                    ' placeholder.
                    GridView3.SetRowCellValue(i, "Dosya", kalinlik.ToString.Trim())
                Next

                ' The folder is CustomerFilePath\first four characters\full request number, so
                ' "ABCD123" gives ...\ABCD\ABCD123. A missing folder (or a request number shorter
                ' than four characters) empties only the file list, its path and home folder.
                Try
                    Dim path As String = ObredexCommon.Islemler.Lantek.CustomerFilePath & "\" & lantek_jobrefno.Trim().Substring(0, 4) & "\" & lantek_jobrefno.Trim
                    GridControl4.DataSource = Islemler.klasoryukle(path)
                    txtyol.Text = path
                    btnanaekran.Tag = path
                Catch
                    GridControl4.DataSource = "" : txtyol.Text = "" : btnanaekran.Tag = ""
                End Try
            Else
                ' With no focused header, all three detail panels are emptied so they never show
                ' data from a previous row.
                GridControl2.DataSource = ""
                GridControl3.DataSource = ""
                GridControl4.DataSource = ""
            End If
        Catch ex As Exception
            ' A failed query clears all three detail grids without a message.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            GridControl2.DataSource = ""
            GridControl3.DataSource = ""
            GridControl4.DataSource = ""
        End Try
    End Sub

    Private Sub GridView2_FocusedRowObjectChanged(sender As Object, e As FocusedRowObjectChangedEventArgs) Handles GridView2.FocusedRowObjectChanged
        Try
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shared by the four filter boxes. The first button shows a glyph while the box has text and a
    ''' delete button while it is empty, and the list is re-queried on every change.
    ''' </summary>
    Private Sub Txtteklifno_TextChanged(sender As Object, e As EventArgs) Handles txtcarunvan.TextChanged, txtdurum.TextChanged, txtteklifno.TextChanged, txtcarkod.TextChanged
        Try
            If DirectCast(sender, DevExpress.XtraEditors.ButtonEdit).Text.Trim() <> "" Then
                DirectCast(sender, DevExpress.XtraEditors.ButtonEdit).Properties.Buttons(0).Kind = ButtonPredefines.Glyph
            Else
                DirectCast(sender, DevExpress.XtraEditors.ButtonEdit).Properties.Buttons(0).Kind = ButtonPredefines.Delete
            End If
            Getir()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Loads the headers that match all four filters at once, newest first by LANTEKFISTAR. Each
    ''' value is wrapped as '%' + value + '%', so an empty box matches any non-null column value.
    ''' Rows with NULL in a filtered column drop out even when the box is empty, because LIKE never
    ''' matches NULL.
    ''' </summary>
    Sub Getir()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim komut As New SqlClient.SqlCommand
            komut.Connection = Baglan : komut.CommandTimeout = 0

            komut.CommandText = "select * from " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACLANTEKFIS WITH(NOLOCK) 
WHERE LANTEKFISDURUM LIKE '%' + @durum + '%' 
AND LANTEKFISCARKOD LIKE '%' + @carkod + '%' 
AND LANTEKFISCARUNVAN LIKE '%' + @carunvan + '%' 
AND LANTEKFISTALEPNO LIKE '%' + @teklifno + '%' 
ORDER BY LANTEKFISTAR DESC"
            ' A typed '*' becomes the SQL wildcard, so "AB*12" searches '%AB%12%'. Appending ""
            ' turns a Nothing result into an empty String, so the parameter always carries a
            ' value.
            komut.Parameters.AddWithValue("@durum", Replace(txtdurum.Text.Trim(), "*", "%") & "")
            komut.Parameters.AddWithValue("@carkod", Replace(txtcarkod.Text.Trim(), "*", "%") & "")
            komut.Parameters.AddWithValue("@carunvan", Replace(txtcarunvan.Text.Trim(), "*", "%") & "")
            komut.Parameters.AddWithValue("@teklifno", Replace(txtteklifno.Text.Trim(), "*", "%") & "")

            Dim da As New SqlClient.SqlDataAdapter(komut)
            Dim dt As New DataTable
            da.Fill(dt)
            GridControl1.DataSource = dt
            ' The connection is closed only after Fill has finished, because the adapter reads
            ' through it.
            Baglan.Close()

        Catch ex As Exception
            ' On failure the connection is released before the error is shown, so the next Getir
            ' call can reopen it.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clearing the text with Delete raises TextChanged, which resets the button glyph and
    ''' refreshes the list.
    ''' </summary>
    Private Sub Txtteklifno_KeyDown(sender As Object, e As KeyEventArgs) Handles txtcarunvan.KeyDown, txtdurum.KeyDown, txtteklifno.KeyDown, txtcarkod.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then DirectCast(sender, DevExpress.XtraEditors.ButtonEdit).Text = ""
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the export dialog on the header grid as it is currently filtered.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            Dim frm As New ObredexForms.FrmExport(GridView1, "Lantek Teklif Listesi")
            frm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The toolbar button runs the same copy as double-clicking the header grid.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            GridControl1_DoubleClick(sender, e) : Exit Sub ' the lines below read columns neither grid has
            If GridView2.DataRowCount = 0 Then Msg.Mesaj("Oluşturulacak Kayıt Bulunamadı ...", True) : Exit Sub
            frm.Yeni_planlama_teklif()
            frm.GridView2.AddNewRow()
            For i As Integer = 0 To GridView2.DataRowCount
                frm.GridView2.AddNewRow()
            Next
            For i As Integer = 0 To GridView2.DataRowCount - 1
                frm.GridView2.SetRowCellValue(i, "PLNTEKISLEM", GridView2.GetRowCellValue(i, "Islem").ToString.Trim())
                frm.GridView2.SetRowCellValue(i, "PLNTEKKALINLIK", GridView2.GetRowCellValue(i, "Kalinlik").ToString.Trim())
                frm.GridView2.SetRowCellValue(i, "PLNTEKKALITE", GridView2.GetRowCellValue(i, "KALITE").ToString.Trim())
                frm.GridView2.SetRowCellValue(i, "PLNTEKMIKTAR", GridView2.GetRowCellValue(i, "Adet").ToString.Trim())
                frm.GridView2.SetRowCellValue(i, "PLNTEKMIKTAR2", GridView2.GetRowCellValue(i, "NET KG").ToString.Trim())
                frm.GridView2.SetRowCellValue(i, "PLNTEKMIKTAR3", GridView2.GetRowCellValue(i, "BrutAgirlik").ToString.Trim())
                Dim sure As String = GridView2.GetRowCellValue(i, "SURE").ToString.Trim()
                frm.GridView2.SetRowCellValue(i, "PLNTEKSURE", GridView2.GetRowCellValue(i, "SURE").ToString.Trim())
            Next

            frm.txtlantekid.Text = GridView1.GetFocusedRowCellValue("refno").ToString.Trim()
            frm.txtlantekname.Text = GridView1.GetFocusedRowCellValue("Lantek Dosya Adı").ToString.Trim()
            frm.txttalepno.Text = GridView1.GetFocusedRowCellValue("TALEPNO").ToString.Trim()
            Try : frm.txtcizimtar.Text = CDate(GridView1.GetFocusedRowCellValue("DUZENLEMETAR").ToString.Trim()).ToString("dd.MM.yyyy HH:mm:ss") : Catch ex As Exception : End Try


            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komut As New SqlClient.SqlCommand
            komut.Connection = Baglan
            komut.CommandText = "select ImagePath,'' as Dosya,Kalinlik,Islem,Matref,Adet from TeklifDetay 
where TeklifNo=@refno"
            komut.Parameters.AddWithValue("@refno", GridView1.GetFocusedRowCellValue("refno").ToString.Trim())
            Dim da2 As New SqlClient.SqlDataAdapter(komut)
            Dim dt2 As New DataTable
            da2.Fill(dt2)
            frm.GridControl3.DataSource = dt2
            Baglan.Close()

            'Proje Dosyası işlemleri
            For i As Integer = 0 To frm.GridView3.DataRowCount - 1
                Dim kalinlik As String = ""
                Dim MyArray As Array
                MyArray = frm.GridView3.GetRowCellValue(i, "ImagePath").ToString.Split("\")
                For Each Item As Object In MyArray
                    kalinlik = Item.ToString.Trim()
                Next
                frm.GridView3.SetRowCellValue(i, "Dosya", kalinlik.ToString.Trim())
            Next

            Try
                If GridView1.GetFocusedRowCellValue("CARKOD").ToString.Trim() <> "" Then
                    frm.carigetir_planlama(GridView1.GetFocusedRowCellValue("CARKOD").ToString.Trim())
                Else
                    frm.txtcarkod.Text = ""
                End If
            Catch ex As Exception
            End Try

            frm.GridView2.FocusedRowHandle = 0
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Closes the list without copying anything into the planning form.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the focused image path with the shell's default program. A missing or empty path is
    ''' ignored without a message.
    ''' </summary>
    Private Sub GridControl3_DoubleClick(sender As Object, e As EventArgs) Handles GridControl3.DoubleClick
        Try
            Process.Start(GridView3.GetFocusedRowCellValue("ImagePath").ToString.Trim())
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Copies the focused header and its grouped lines into the planning form. The inner Catch
    ''' reports any error with Msg.Hata, and anything written to the target before the error stays
    ''' there.
    ''' </summary>
    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            Try
                ' An empty GridView2 means no header was focused or its lines query returned
                ' nothing, so nothing is created.
                If GridView2.DataRowCount = 0 Then Msg.Mesaj("Oluşturulacak Kayıt Bulunamadı ...", True) : Exit Sub
                frm.Yeni_planlama_teklif()

                frm.txtcarkod.Text = GridView1.GetFocusedRowCellValue("LANTEKFISCARKOD").ToString.Trim()
                frm.txtcarunvan.Text = GridView1.GetFocusedRowCellValue("LANTEKFISCARUNVAN").ToString.Trim()
                Dim Lantek_Type As String = GridView1.GetFocusedRowCellValue("LANTEKFISTIP").ToString.Trim()
                frm.GridView2.AddNewRow()
                For i As Integer = 0 To GridView2.DataRowCount
                    frm.GridView2.AddNewRow()
                Next
                ' Row i of GridView2 maps to row i of the target, in this order: Makine to
                ' PLNTEKISLEM, Kalite to PLNTEKKALITE, Quantity to PLNTEKMIKTAR, NET KG to
                ' PLNTEKMIKTAR2 and BrutAgirlik to PLNTEKMIKTAR3.
                For i As Integer = 0 To GridView2.DataRowCount - 1
                    frm.GridView2.SetRowCellValue(i, "PLNTEKISLEM", GridView2.GetRowCellValue(i, "Makine").ToString.Trim())
                    frm.GridView2.SetRowCellValue(i, "PLNTEKKALINLIK", GridView2.GetRowCellValue(i, "Kalinlik").ToString.Trim())
                    frm.GridView2.SetRowCellValue(i, "PLNTEKKALITE", GridView2.GetRowCellValue(i, "Kalite").ToString.Trim())
                    frm.GridView2.SetRowCellValue(i, "PLNTEKMIKTAR", GridView2.GetRowCellValue(i, "Quantity").ToString.Trim())
                    frm.GridView2.SetRowCellValue(i, "PLNTEKMIKTAR2", GridView2.GetRowCellValue(i, "NET KG").ToString.Trim())
                    frm.GridView2.SetRowCellValue(i, "PLNTEKMIKTAR3", GridView2.GetRowCellValue(i, "BrutAgirlik").ToString.Trim())
                    Dim SURE As String = GridView2.GetRowCellValue(i, "SURE").ToString.Trim()
                    ' SURE is parsed with CDate and written as "HH:mm:ss". A value CDate cannot
                    ' parse throws out of the loop, and the copy stops with the error shown.
                    frm.GridView2.SetRowCellValue(i, "PLNTEKSURE", CDate(GridView2.GetRowCellValue(i, "SURE").ToString.Trim()).ToString("HH:mm:ss"))
                    frm.GridView2.SetRowCellValue(i, "PLNTEKPARCANO", GridView2.GetRowCellValue(i, "PrdRefNo").ToString.Trim())

                    ' The "Normal Teklif" query has no DIS_Width or DIS_Length columns, so zeros
                    ' are written for that type instead of reading columns that do not exist.
                    If Lantek_Type = "Normal Teklif" Then
                        frm.GridView2.SetRowCellValue(i, "PLNTEKGENISLIK", 0)
                        frm.GridView2.SetRowCellValue(i, "PLNTEKUZUNLUK", 0)
                    Else
                        frm.GridView2.SetRowCellValue(i, "PLNTEKGENISLIK", GridView2.GetRowCellValue(i, "DIS_Width").ToString.Trim())
                        frm.GridView2.SetRowCellValue(i, "PLNTEKUZUNLUK", GridView2.GetRowCellValue(i, "DIS_Length").ToString.Trim())
                    End If
                Next

                ' The header id, job reference, request number and file name go into the target's
                ' header boxes.
                frm.txtlantekid.Text = GridView1.GetFocusedRowCellValue("LANTEKFISID").ToString.Trim()
                frm.txtlantekname.Text = GridView1.GetFocusedRowCellValue("LANTEKFISJOBREF").ToString.Trim()
                frm.txttalepno.Text = GridView1.GetFocusedRowCellValue("LANTEKFISTALEPNO").ToString.Trim()
                frm.txtDosyaAdi.Text = GridView1.GetFocusedRowCellValue("LANTEKDOSYAADI").ToString.Trim()
                ' A customer code starting with "POT" marks the card as "Kayıtsız". Any other
                ' code, including an empty one, gives "Kayıtlı".
                frm.txtkarttipi.Text = If(frm.txtcarkod.Text.Trim().StartsWith("POT"), "Kayıtsız", "Kayıtlı")
                ' If the date cannot be parsed, the target's drawing date is left as it was and
                ' the copy goes on.
                Try : frm.txtcizimtar.Text = CDate(GridView1.GetFocusedRowCellValue("LANTEKFISEKLEMETAR").ToString.Trim()).ToString("dd.MM.yyyy HH:mm:ss") : Catch ex As Exception : End Try


                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim komut As New SqlClient.SqlCommand
                komut.Connection = Baglan
                ' The @fisid parameter added below stays in the command's Parameters collection,
                ' so the second query at the next CommandText reuses it without adding it again.
                komut.CommandText = "select Image ImagePath,'' as Dosya,DIS_Thickness Kalinlik,DIS_MatRef AS Matref,
WrkRef AS Islem,ADET AS Adet from " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACLANTEKPARHAR 
where LANTEKPARHARFISID=@fisid"
                komut.Parameters.AddWithValue("@fisid", GridView1.GetFocusedRowCellValue("LANTEKFISID").ToString.Trim())
                Dim da2 As New SqlClient.SqlDataAdapter(komut)
                Dim dt2 As New DataTable
                da2.Fill(dt2)
                frm.GridControl3.DataSource = dt2

                ' Totals Quantity as MIKTAR per material, thickness, job and sheet size from
                ' TSACLANTEKHAR, and binds the result to the target's GridControl5.
                komut.CommandText = "SELECT LANTEKHARFISID,Kalite,LANTEKHARTALEPNO,JobRef,Kalınlık,sum(Quantity) as MIKTAR,
Uzunluk,Genişlik FROM " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACLANTEKHAR WITH(NOLOCK)
WHERE LANTEKHARFISID=@fisid
group by Kalite,LANTEKHARTALEPNO,JobRef,Kalınlık,LANTEKHARFISID,Uzunluk,Genişlik"
                Dim da22 As New SqlClient.SqlDataAdapter(komut)
                Dim dt22 As New DataTable
                da22.Fill(dt22)
                frm.GridControl5.DataSource = dt22
                Baglan.Close()

                'Proje Dosyası işlemleri
                For i As Integer = 0 To frm.GridView3.DataRowCount - 1
                    ' The same last-segment file name extraction is run on the target's image
                    ' rows, because their Dosya column also arrives empty.
                    Dim kalinlik As String = ""
                    Dim MyArray As Array
                    MyArray = frm.GridView3.GetRowCellValue(i, "ImagePath").ToString.Split("\")
                    For Each Item As Object In MyArray
                        kalinlik = Item.ToString.Trim()
                    Next
                    frm.GridView3.SetRowCellValue(i, "Dosya", kalinlik.ToString.Trim())
                Next

                Try
                    ' The customer is looked up only when a code exists. A failing lookup is
                    ' swallowed, so the copy still finishes and this list still closes.
                    If GridView1.GetFocusedRowCellValue("LANTEKFISCARKOD").ToString.Trim() <> "" Then
                        frm.carigetir_planlama(GridView1.GetFocusedRowCellValue("LANTEKFISCARKOD").ToString.Trim())
                    Else
                        frm.txtcarkod.Text = ""
                    End If
                Catch ex As Exception
                End Try
                ' Moves the target to its first line, then closes this list. The filled planning
                ' form stays open.
                frm.GridView2.FocusedRowHandle = 0
                Me.Close()
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Colors each header row whose status is "Oluşturuldu". The last BackColor assignment, Salmon,
    ''' is the one that applies.
    ''' </summary>
    Private Sub GridView1_RowStyle(sender As Object, e As RowStyleEventArgs) Handles GridView1.RowStyle
        Try
            If e.RowHandle >= 0 Then
                If GridView1.GetRowCellValue(e.RowHandle, "LANTEKFISDURUM").ToString.Trim() = "Oluşturuldu" Then
                    e.Appearance.BackColor = Color.Blue
                    e.Appearance.BackColor = Color.Salmon
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' The wait form closes even when loading fails, because the Load handler catches its own
    ''' errors.
    ''' </summary>
    Private Sub BarButtonItem6_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        Try
            SplashScreenManager.ShowDefaultWaitForm("Lütfen Bekleyiniz", "Yükleniyor ...")

            frm_lantek_list_Load(sender, e)

            SplashScreenManager.CloseDefaultWaitForm()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' This handler and the three EditValueChanged handlers below each re-run Getir when a filter
    ''' box's value changes.
    ''' </summary>
    Private Sub txtdurum_EditValueChanged(sender As Object, e As EventArgs) Handles txtdurum.EditValueChanged
        Try
            Getir()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtteklifno_EditValueChanged(sender As Object, e As EventArgs) Handles txtteklifno.EditValueChanged
        Try
            Getir()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtcarunvan_EditValueChanged(sender As Object, e As EventArgs) Handles txtcarunvan.EditValueChanged
        Try
            Getir()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtcarkod_EditValueChanged(sender As Object, e As EventArgs) Handles txtcarkod.EditValueChanged
        Try
            Getir()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each click flips the footer of the image grid between shown and hidden.
    ''' </summary>
    Private Sub GroupControl3_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl3.CustomButtonClick
        Try
            If GridView3.OptionsView.ShowFooter = False Then
                GridView3.OptionsView.ShowFooter = True
            Else
                GridView3.OptionsView.ShowFooter = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each click flips the footer of the header grid between shown and hidden.
    ''' </summary>
    Private Sub GroupControl1_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl1.CustomButtonClick
        Try
            If GridView1.OptionsView.ShowFooter = False Then
                GridView1.OptionsView.ShowFooter = True
            Else
                GridView1.OptionsView.ShowFooter = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns the folder view to the request folder that the focus handler saved in Tag. After a
    ''' failed lookup, Tag holds "".
    ''' </summary>
    Private Sub btnanaekran_Click(sender As Object, e As EventArgs) Handles btnanaekran.Click
        Try
            GridControl4.DataSource = Islemler.klasoryukle(btnanaekran.Tag.ToString.Trim())
            txtyol.Text = btnanaekran.Tag.ToString.Trim()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' An uzanti value starting with "." marks a file, such as ".pdf", which is opened with the
    ''' shell. Anything else is treated as a folder, which is listed in place and shown in the path
    ''' box.
    ''' </summary>
    Private Sub GridControl4_DoubleClick(sender As Object, e As EventArgs) Handles GridControl4.DoubleClick
        Try
            ' With no focused row the path is "", and any failure that follows is ignored.
            Dim fullname As String = If(GridView4.FocusedRowHandle >= 0, GridView4.GetFocusedRowCellValue("fullname").ToString.Trim(), "")
            If GridView4.GetFocusedRowCellValue("uzanti").ToString.Trim.StartsWith(".") Then
                Process.Start(fullname)
            Else
                GridControl4.DataSource = Islemler.klasoryukle(fullname)
                txtyol.Text = fullname
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the current path with the shell, so a folder path opens the folder itself.
    ''' </summary>
    Private Sub txtyol_DoubleClick(sender As Object, e As EventArgs) Handles txtyol.DoubleClick
        Try
            Process.Start(txtyol.Text.Trim())
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The same export dialog as BarButtonItem3, with a different title.
    ''' </summary>
    Private Sub BarButtonItem7_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        Try
            Dim frm As New ObredexForms.FrmExport(GridView1, "Proje Teklif Listesi")
            frm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

End Class
