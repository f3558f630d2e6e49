' Backs the offer form's file browser, technical notes, request links and record loading. The file
' browser lists the folder named in txtyol in GridControl1 through Islemler.klasoryukle, and its
' buttons and drag-and-drop create, rename, delete, open and copy entries there. Setting txtyol
' also points FileSystemWatcher1 at that folder, whose events reload the grid. eski_projeteklif
' fills the header fields and the line, part and note grids from the shared Baglan connection,
' then sets txtyol to the request folder and stores it in btnanaekran.Tag. txtid being non-empty
' is what enables the record-specific buttons.
Imports ObredexCommon.Obredex
Imports ObredexCommon.Islemler
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.TextEdit
Imports DevExpress.XtraEditors.LookUpEdit
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon

Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.BandedGrid.Helpers
Imports System.IO
Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraPrinting
Imports ObredexCommon
Imports ObredexForms
Imports ObredexCariForms

Partial Public Class FrmLantekTeklif
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Reloads the listing for whatever path txtyol holds; any exception, such as a missing folder,
    ''' is discarded and the grid keeps its old rows.
    ''' </summary>
    Private Sub BarButtonItem6_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnrefresh.ItemClick
        Try

            GridControl1.DataSource = Islemler.klasoryukle(txtyol.Text)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' One handler serves nine buttons and branches on e.Item.Name, so a button added to the
    ''' Handles list does nothing unless its name gets a case below.
    ''' </summary>
    Private Sub BarButtonItem12_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnnewfolder.ItemClick, btnrename.ItemClick, btnopen.ItemClick, btndelete.ItemClick, btndocx.ItemClick, btndoc.ItemClick, btnxlsx.ItemClick, btnxls.ItemClick, btntxt.ItemClick
        Try
            ' The If operator evaluates only the chosen branch, so the cell is never read when no
            ' data row is focused (negative handle) and the name falls back to an empty string.
            Dim seciliadi As String = If(GridView1.FocusedRowHandle >= 0, GridView1.GetFocusedRowCellValue("fullname").ToString().Trim, "")
            Dim seciliuzanti As String = If(GridView1.FocusedRowHandle >= 0, GridView1.GetFocusedRowCellValue("uzanti").ToString().Trim, "")
            ' With no selection this describes the txtyol folder instead; it is used only for the
            ' name and extension shown and kept on rename.
            Dim seciliinfo As New System.IO.FileInfo(If(seciliadi = "", txtyol.Text.Trim, seciliadi))
            Select Case e.Item.Name.ToString
                Case "btnnewfolder"
                    Dim newdir As String = XtraInputBox.Show("Lütfen Yeni Klasör Adını Giriniz ...", "OBREDEX Tech ERP", "Yeni Klasör")
                    If newdir <> "" Then
                        ' The new folder goes under txtyol, not under the selected row; if it
                        ' already exists this call leaves it as it is.
                        My.Computer.FileSystem.CreateDirectory(txtyol.Text + "\" + newdir)
                    End If
                Case "btntxt"
                    Dim docname As String = XtraInputBox.Show("Lütfen Metin Belgesi Adını Giriniz ...", "OBREDEX Tech ERP", "Yeni Metin Belgesi")
                    If docname <> "" Then
                        ' File.Create returns an open stream, and Dispose releases it so the
                        ' associated program can open the file next; a name that already exists is
                        ' truncated to an empty file.
                        File.Create(txtyol.Text.Trim + "\" + docname + ".txt").Dispose()
                        Process.Start(txtyol.Text.Trim + "\" + docname + ".txt")

                    End If
                Case "btndoc"
                    Dim docname As String = XtraInputBox.Show("Lütfen Word Belgesi Adını Giriniz ...", "OBREDEX Tech ERP", "Yeni Word Belgesi")
                    If docname <> "" Then
                        File.Create(txtyol.Text.Trim + "\" + docname + ".doc").Dispose()
                        Process.Start(txtyol.Text.Trim + "\" + docname + ".doc")

                    End If
                Case "btndocx"
                    Dim docname As String = XtraInputBox.Show("Lütfen Word Belgesi Adını Giriniz ...", "OBREDEX Tech ERP", "Yeni Word Belgesi")
                    If docname <> "" Then
                        File.Create(txtyol.Text.Trim + "\" + docname + ".docx").Dispose()
                        Process.Start(txtyol.Text.Trim + "\" + docname + ".docx")

                    End If
                Case "btnxls"
                    Dim docname As String = XtraInputBox.Show("Lütfen Excel Çalışma Kitabı Adını Giriniz ...", "OBREDEX Tech ERP", "Yeni Excel Çalışma Kitabı")
                    If docname <> "" Then
                        File.Create(txtyol.Text.Trim + "\" + docname + ".xls").Dispose()
                        Process.Start(txtyol.Text.Trim + "\" + docname + ".xls")
                    End If
                Case "btnxlsx"
                    Dim docname As String = XtraInputBox.Show("Lütfen Excel Çalışma Kitabı Adını Giriniz ...", "OBREDEX Tech ERP", "Yeni Excel Çalışma Kitabı")
                    If docname <> "" Then
                        File.Create(txtyol.Text.Trim + "\" + docname + ".xlsx").Dispose()
                        Process.Start(txtyol.Text.Trim + "\" + docname + ".xlsx")
                    End If
                Case Else
                    ' The row's uzanti column alone decides the branch: an empty extension is
                    ' handled as a folder, anything else as a file, and each is checked on disk
                    ' before acting.
                    If seciliuzanti = "" Then
                        If My.Computer.FileSystem.DirectoryExists(seciliadi) Then
                            Select Case e.Item.Name

                                Case "btndelete"
                                    ' AllDialogs shows the shell confirmation and progress; if the
                                    ' user cancels, the resulting exception reaches the outer
                                    ' catch and is shown by Msg.Hata.
                                    My.Computer.FileSystem.DeleteDirectory(seciliadi, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
                                Case "btnrename"
                                    Dim newdir As String = XtraInputBox.Show("Lütfen Klasör Adını Giriniz ...", "OBREDEX Tech ERP", seciliinfo.Name.ToString.Trim)
                                    If newdir <> "" Then
                                        ' RenameDirectory takes a bare new name, not a path, so a
                                        ' name with path separators is rejected and reported by
                                        ' the outer catch.
                                        My.Computer.FileSystem.RenameDirectory(seciliadi, newdir)
                                    End If
                                Case "btnopen"
                                    ' The folder is listed and becomes the txtyol path.
                                    GridControl1.DataSource = Islemler.klasoryukle(seciliadi)
                                    ' Setting txtyol also runs txtyol_TextChanged, which repoints
                                    ' the watcher at the opened folder.
                                    txtyol.Text = seciliadi
                            End Select
                        Else
                            Msg.Mesaj("Klasör Bulunamadı ...", True)
                        End If
                    Else
                        If My.Computer.FileSystem.FileExists(seciliadi) Then
                            Select Case e.Item.Name
                                Case "btndelete"
                                    My.Computer.FileSystem.DeleteFile(seciliadi, FileIO.UIOption.AllDialogs, FileIO.RecycleOption.SendToRecycleBin)
                                Case "btnrename"
                                    ' The prompt shows the name without its extension, and the
                                    ' original extension is appended back on rename: "plan.dxf"
                                    ' prompts "plan", and typing "plan2" gives "plan2.dxf".
                                    Dim newdir As String = XtraInputBox.Show("Lütfen Dosya Adını Giriniz ...", "OBREDEX Tech ERP", Replace(seciliinfo.Name.ToString.Trim, seciliinfo.Extension, ""))
                                    If newdir <> "" Then
                                        My.Computer.FileSystem.RenameFile(seciliadi, newdir + seciliinfo.Extension)
                                    End If
                                Case "btnopen"
                                    ' Process.Start on a document path opens it with the program
                                    ' associated with its extension.
                                    Process.Start(seciliadi)
                            End Select
                        Else
                            Msg.Mesaj("Dosya Bulunamadı ...", True)
                        End If
                    End If
            End Select

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtyol_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtyol.TextChanged
        Try
            ' The folder is created when absent because assigning a directory that does not exist
            ' to FileSystemWatcher.Path throws.
            If My.Computer.FileSystem.DirectoryExists(txtyol.Text.Trim) Then

            Else
                My.Computer.FileSystem.CreateDirectory(txtyol.Text.Trim)
            End If
            FileSystemWatcher1.Path = txtyol.Text.Trim.Replace("\", Path.DirectorySeparatorChar)
            ' Created, Deleted and Renamed all lead to a full reload of the current folder, so
            ' changes made here or by other programs appear without pressing refresh.
            AddHandler FileSystemWatcher1.Created, AddressOf FileSystemWatcher1_Change
            AddHandler FileSystemWatcher1.Deleted, AddressOf FileSystemWatcher1_Change
            AddHandler FileSystemWatcher1.Renamed, AddressOf FileSystemWatcher1_Change
        Catch ex As Exception

        End Try

    End Sub
    Private Sub FileSystemWatcher1_Change(ByVal sender As Object, ByVal e As FileSystemEventArgs)
        Try

            ' Reads txtyol at the moment of the event rather than the path in the event arguments,
            ' so the grid always shows the folder currently entered.
            GridControl1.DataSource = Islemler.klasoryukle(txtyol.Text.Trim)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtid_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtid.TextChanged
        Try
            ' A non-empty id means a saved offer is loaded (eski_projeteklif sets it), and only
            ' then are the needs list, refresh, delete, record info and print buttons usable.
            If txtid.Text.Trim <> "" Then
                btnsacihtiyaclist.Enabled = True
                btnyenile.Enabled = True
                btnsil.Enabled = True
                btnkayitbil.Enabled = True
                btnYazdir.Enabled = True

            Else
                btnYazdir.Enabled = False
                btnsacihtiyaclist.Enabled = False
                btnyenile.Enabled = False
                btnsil.Enabled = False
                btnkayitbil.Enabled = False
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub BarButtonItem23_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem23.ItemClick
        Try
            ' Opens the note form with number 0, whereas the grid double-click passes the row's
            ' CARDETSIRANO; the customer code comes from txtcarkod.
            Dim frmyeninot As New FrmMusteriTeknikNot(txtcarkod.Text.Trim, 0, Obredex.Enums.Moduller.LantekProje)
            frmyeninot.txtbolum.SelectedItem = "Proje"
            frmyeninot.txtnot.Focus()
            frmyeninot.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem24_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem24.ItemClick
        Try
            ' Reuses the double-click logic, so this button acts on GridView3's focused row and
            ' does nothing when no row is focused.
            GridControl3_DoubleClick(sender, e)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem25_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem25.ItemClick
        Try
            Dim frmexp As New FrmExport(GridView3, "Teknik Notlar")
            frmexp.ShowDialog()
        Catch ex As Exception
            Islemler.Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem26_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem26.ItemClick
        Try


            ' The shared connection is closed first if open, so Open never fails on an already
            ' open connection left by another handler.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim FisKom As New SqlCommand
            FisKom.Connection = Baglan
            ' The table name is prefixed with the database from Lantek.LantekName; the customer
            ' code is passed as a parameter and the result replaces GridControl3's rows.
            FisKom.CommandText = "Select * from " & ObredexCommon.Islemler.Lantek.LantekName & "..CARDETAY With(NOLOCK) WHERE CARDETKOD=@carkod"
            FisKom.Parameters.AddWithValue("@carkod", txtcarkod.Text.Trim)
            Dim fdahd As New SqlDataAdapter(FisKom)
            Dim ftable As New DataTable()
            fdahd.Fill(ftable)
            GridControl3.DataSource = ftable

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub GridControl3_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl3.DoubleClick
        Try
            If GridView3.FocusedRowHandle >= 0 Then

                ' CInt fails on an empty or NULL CARDETSIRANO; that exception is swallowed and no
                ' form opens.
                Dim frmnot As New FrmMusteriTeknikNot(txtcarkod.Text.Trim, CInt(GridView3.GetFocusedRowCellValue("CARDETSIRANO")), Obredex.Enums.Moduller.LantekProje)
                frmnot.ShowDialog()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView3_DataSourceChanged(sender As Object, e As EventArgs) Handles GridView3.DataSourceChanged
        Try
            ' Hides the note badge when no rows are bound and otherwise shows the row count on it.
            If GridView3.DataRowCount = 0 Then
                Badge1.Visible = False
            Else
                Badge1.Properties.Text = CStr(GridView3.DataRowCount)
                Badge1.Properties.PaintStyle = CType(1, DevExpress.Utils.VisualEffects.BadgePaintStyle)
                Badge1.Visible = True
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btntalep_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btntalep.ItemClick
        Try
            Dim frmnew As New FrmMusteriTalep()
            ' Hands the current request number to the request form before it is shown.
            frmnew.Eski_mustalep(txttalepno.Text.Trim)
            frmnew.ShowDialog()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub txttalepno_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txttalepno.ButtonClick
        Try
            ' The list form receives this form and the "lantekteklif" key.
            Dim frmnew As New FrmListMusteriTalep(Me, "lantekteklif")
            frmnew.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Try
            Dim frmnew As New FrmMusteriTalep()
            frmnew.yeni_talep()
            frmnew.ShowDialog()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            Dim frmopen As New FrmLantekTeklifListesi(Me, "")
            frmopen.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Loads a saved offer by id: header fields first, then lines into GridControl2, parts into
    ''' GridControl4 and the pivot, customer notes into GridControl3, and finally the request's
    ''' folder.
    ''' </summary>
    Public Sub eski_projeteklif(ByVal id As Integer)
        Try

            ' All queries here run one after another on the same shared connection, which is
            ' closed on every exit path.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim FisKom As New SqlCommand
            FisKom.Connection = Baglan
            FisKom.CommandText = "SELECT * FROM " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACLANTEKFIS WITH(NOLOCK) WHERE LANTEKFISID='" & id & "'"
            Dim reader As SqlDataReader
            reader = FisKom.ExecuteReader
            ' If no header row matches, the form keeps its current contents and only the reader
            ' and connection are closed.
            If reader.Read Then
                txtid.Text = id.ToString.Trim
                ' CDate converts the date text with the current culture; a NULL date reads as an
                ' empty string and throws, sending control to the catch.
                txttar.EditValue = CDate(reader("LANTEKFISTAR").ToString.Trim)
                txttalepno.Text = reader("LANTEKFISTALEPNO").ToString.Trim
                txtcarkod.Text = reader("LANTEKFISCARKOD").ToString.Trim
                txtcarunvan.Text = reader("LANTEKFISCARUNVAN").ToString.Trim
                txtsatkod.EditValue = reader("LANTEKFISSATKOD").ToString.Trim
                txtjobref.Text = reader("LANTEKFISJOBREF").ToString.Trim

                txtisinadi.Text = reader("LANTEKFISISADI").ToString.Trim
                txtDosyaAdi.Text = reader("LANTEKDOSYAADI").ToString.Trim
                txtTeklifTipi.Text = reader("LANTEKFISTIP").ToString.Trim

                ' A NULL flag gives an empty string, which CBool rejects, so the remaining grids
                ' and the folder would not load.
                CheckEdit1.Checked = CBool(reader("LANTEKFISISKARTAFLAG").ToString.Trim)
                ' The reader must be closed before the same connection can run the next query.
                reader.Close()
                FisKom.CommandText = "SELECT * FROM " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACLANTEKHAR WITH(NOLOCK) WHERE LANTEKHARFISID='" & id & "'"
                Dim temp As New SqlDataAdapter(FisKom)
                Dim datat As New DataTable()
                temp.Fill(datat)
                GridControl2.DataSource = datat

                FisKom.CommandText = "select * from " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACLANTEKPARHAR WITH(NOLOCK) WHERE LANTEKPARHARFISID='" & id & "' ORDER BY LANTEKPARHARID"
                Dim tempn As New SqlDataAdapter(FisKom)
                Dim datan As New DataTable()
                tempn.Fill(datan)
                GridControl4.DataSource = datan
                ' The grid and the pivot are bound to the same DataTable, so both show the same
                ' part rows.
                PivotGridControl1.DataSource = datan

                FisKom.CommandText = "Select * from " & ObredexCommon.Islemler.Lantek.LantekName & "..CARDETAY With(NOLOCK)  WHERE CARDETKOD=@carkod"
                ' This is the first parameter added to FisKom; the earlier queries carry the id
                ' inside the SQL text.
                FisKom.Parameters.AddWithValue("@carkod", txtcarkod.Text.Trim)
                Dim temd As New SqlDataAdapter(FisKom)
                Dim datad As New DataTable()
                temd.Fill(datad)
                GridControl3.DataSource = datad
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                ' The folder is CustomerFilePath, then the first four characters of the request
                ' number, then the full number: "ABCD0123" gives CustomerFilePath\ABCD\ABCD0123. A
                ' number shorter than four characters throws and is reported through Msg.Hata.
                Dim klasyol As String = ObredexCommon.Islemler.Lantek.CustomerFilePath & "\" & txttalepno.Text.Trim.Substring(0, 4) & "\" & txttalepno.Text.Trim
                txtyol.Text = klasyol
                GridControl1.DataSource = Islemler.klasoryukle(klasyol)
                ' The folder is kept in the tag so btnanaekran can return to it after browsing
                ' into subfolders.
                btnanaekran.Tag = klasyol
            Else
                reader.Close()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
            End If
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnkayitbil_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnkayitbil.ItemClick
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim FisKom As New SqlCommand
            FisKom.Connection = Baglan
            FisKom.CommandText = "select * from " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACLANTEKFIS WITH(NOLOCK) WHERE LANTEKFISID=@id"
            FisKom.Parameters.AddWithValue("@id", txtid.Text.Trim)
            Dim reader As SqlDataReader
            reader = FisKom.ExecuteReader
            If reader.Read Then
                ' The id is read before the reader is closed, because a closed reader can no
                ' longer be read.
                Dim frmnew As New FrmKayitBilgi(Obredex.Enums.Moduller.LantekTeklif, reader("LANTEKFISID"), "")
                reader.Close()
                frmnew.ShowDialog()


            Else
                reader.Close()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
            End If
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnsacihtiyaclist_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnsacihtiyaclist.ItemClick
        Try
            ' The list form is opened for the current offer id.
            Dim frmyeniihtiyac As New FrmListLantekIhtiyac(txtid.Text.Trim)
            frmyeniihtiyac.ShowDialog()
        Catch
        End Try

    End Sub

    Private Sub txtyol_DoubleClick(sender As Object, e As EventArgs) Handles txtyol.DoubleClick
        Try
            ' Opening the path string lets the shell show the folder in Explorer.
            Process.Start(txtyol.Text.Trim)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnanaekran_Click(sender As Object, e As EventArgs) Handles btnanaekran.Click
        Try
            ' Back to the request's folder kept in the tag; an empty tag lists nothing.
            GridControl1.DataSource = Islemler.klasoryukle(btnanaekran.Tag.ToString.Trim())
            ' Before any offer is loaded the tag is Nothing, so ToString throws, the catch
            ' discards it and the path stays unchanged.
            txtyol.Text = btnanaekran.Tag.ToString.Trim()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BarButtonItem7_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridControl1_DragEnter(sender As Object, e As Windows.Forms.DragEventArgs) Handles GridControl1.DragEnter
        ' The drop is allowed only when KeyState is exactly 1, the left mouse button with no
        ' modifier keys. With Ctrl, Shift or Alt held, nothing is copied.
        If e.KeyState.ToString.Trim = 1 Then e.Effect = DragDropEffects.Copy
    End Sub

    ''' <summary>
    ''' Handles drops on GridControl1 and copies each dropped item into the folder shown in txtyol.
    ''' </summary>
    Private Sub txtyol_DragDrop(sender As Object, e As Windows.Forms.DragEventArgs) Handles GridControl1.DragDrop
        Try
            ' Files are copied on the drop, once, and only when the entry allowed it.
            If e.Effect = DragDropEffects.Copy Then
                Try

                    ' FileDrop data is an array of the full paths of the dropped files and
                    ' folders.
                    Dim filesName() As String = e.Data.GetData(DataFormats.FileDrop)

                    Dim srcFile As String
                    For Each srcFile In filesName
                        ' Each item has its own Try, so a failing item is reported and the loop
                        ' goes on with the rest.
                        Try
                            Dim srcinfo As New System.IO.FileInfo(srcFile)
                            ' An item with no extension is copied as a directory tree and any
                            ' other item as a single file, both keeping their names.
                            If srcinfo.Extension = "" Then
                                My.Computer.FileSystem.CopyDirectory(srcinfo.FullName.ToString.Trim(), txtyol.Text.Trim + "\" & srcinfo.Name.ToString.Trim)
                            Else
                                ' CopyFile does not overwrite by default, so a name already
                                ' present in the target folder fails for that item only.
                                My.Computer.FileSystem.CopyFile(srcinfo.FullName.ToString.Trim(), txtyol.Text.Trim + "\" & srcinfo.Name.ToString.Trim)
                            End If

                        Catch ex As Exception
                            Msg.Hata(ex)
                        End Try

                    Next
                    ' The saved message appears once after the loop, even if some items reported
                    ' errors.
                    Msg.Mesaj(Msg.Saved, False)
                Catch ex As Exception

                End Try
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Keeps the badge in step when the row count changes without a new data source; it updates
    ''' only visibility and text and leaves the paint style as DataSourceChanged set it.
    ''' </summary>
    Private Sub GridView3_RowCountChanged(sender As Object, e As EventArgs) Handles GridView3.RowCountChanged
        Try
            If GridView3.DataRowCount = 0 Then
                Badge1.Visible = False


            Else
                Badge1.Visible = True
                Badge1.Properties.Text = GridView3.DataRowCount.ToString.Trim
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
