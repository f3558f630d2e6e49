' Backs the toolbar and field actions of a planning quote screen. Buttons load an existing record
' from a list dialog, mark a record as deadline given, delete it, or open the linked quote and the
' customer technical notes. Database work opens its own SqlConnection against TSACPLNTEK and
' TSACLANTEKFIS in the database named by LantekName. Before changing anything, it refuses records
' that already carry a quote number. Edit handlers raise the shared bekle flag, while surebekle
' keeps the duration grid's total calculation from re-entering itself. Folder browsing keeps the
' request's root folder in btnanaekran.Tag and the current folder in txtyol, and GridControl1
' lists that folder's contents.
Imports DevExpress.XtraBars
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Functions.SqlScripts
Imports ObredexCommon.Obredex.Cls.Siparis
Imports ObredexCommon.Obredex.Cls.Lantek
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.IO
Imports ObredexForms.cls
Imports ObredexOrderForms.Ekranlar
Imports ObredexOrderForms
Imports ObredexCariForms
Imports ObredexCommon.Obredex.Editors
Imports DevExpress.XtraWaitForm
Imports DevExpress.XtraSplashScreen
Imports ObredexCrmForms
Imports System.IO
Imports System.IO.Path
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexOrderForms.Ekranlar.SiparisEkran
Imports ObredexCommon.Obredex.Enums.StokHareket
Imports ObredexOrderForms.Siparisler
Imports ObredexCommon.Obredex.Enums.Siparis
Imports ObredexStokForms

Partial Public Class frm_planlama_teklif
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Opens the list dialog under a wait form. On OK, the RefNo of the first result row is passed
    ''' to Eski_planlama_teklif.
    ''' </summary>
    Private Sub BarButtonItem6_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        Try

            SplashScreenManager.ShowDefaultWaitForm("Lütfen Bekleyiniz", "Yükleniyor ...")

            Dim Frm As New frm_planlama_teklif_list(True) With {.Text = "Planlama Teklif Listesi"}
            If Frm.ShowDialog = DialogResult.OK Then
                Eski_planlama_teklif(Frm.Result(0).RefNo)
            End If
            SplashScreenManager.CloseDefaultWaitForm()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' BarButtonItem3 is the action that writes 'Termin Verildi', so it is disabled while the
    ''' status already reads that text and enabled for any other status. Errors are ignored.
    ''' </summary>
    Private Sub txtdurum_EditValueChanged(sender As Object, e As EventArgs) Handles txtdurum.EditValueChanged
        Try
            If txtdurum.Text = "Termin Verildi" Then
                BarButtonItem3.Enabled = False
            Else
                BarButtonItem3.Enabled = True

            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sets the status to 'Termin Verildi' on both the planning row and its Lantek record, drops a
    ''' marker file for the reference number, then reloads the record. A record with a quote number
    ''' is rejected before anything is written.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            Dim con As New SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            con.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = con
            cmd.Parameters.AddWithValue("@refno", txtrefno.Text.Trim)
            cmd.Parameters.AddWithValue("@lantekid", txtlantekid.Text.Trim)
            cmd.Parameters.AddWithValue("@kulkod", KulKod)
            ' A row comes back only when the record's quote number is non-zero. ISNULL makes a
            ' NULL quote number count as 0, so such records pass the check.
            cmd.CommandText = "select TOP 1 PLNTEKREFNO from " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACPLNTEK WHERE PLNTEKREFNO=@refno and ISNULL(PLNTEKTEKLIFNO,0)<>0"
			Dim dr As SqlDataReader
			dr = cmd.ExecuteReader()
            If dr.Read = True Then
                dr.Close()
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
                Msg.Mesaj("Teklif Oluşturulmuş Değişiklik Yapılamaz ...", True)
                Return
            End If
            dr.Close()
            Dim SqlTransc As SqlTransaction
            ' Both updates run in one transaction, so the planning row and the Lantek record
            ' change status together or not at all.
            SqlTransc = con.BeginTransaction
            cmd.Transaction = SqlTransc
            Try
                ' The update time goes into the SQL as text in the yyyyMMdd HH:mm:ss pattern, and
                ' the user code goes in as a parameter.
                cmd.CommandText = "UPDATE " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACPLNTEK SET PLNTEKDURUM='Termin Verildi',PLNTEKGUNCELLEYEN=@kulkod,PLNTEKGUNCELLEMETAR='" & Now.ToString("yyyyMMdd HH:mm:ss") & "' where PLNTEKREFNO=@refno"
                cmd.ExecuteNonQuery()
                cmd.CommandText = "UPDATE " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACLANTEKFIS SET LANTEKFISDURUM='Termin Verildi'" & vbCrLf &
                                  "where LANTEKFISID=@lantekid"
                cmd.ExecuteNonQuery()
                SqlTransc.Commit()

                If con.State = ConnectionState.Open Then
                    con.Close()
                End If

            Catch ex As Exception
                SqlTransc.Rollback()
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
                ' No marker file and no reload for a deadline that was not given: the error is
                ' shown below.
                Throw
            End Try
            ' The marker folder is relative to the process's current directory and is created on
            ' first use.
            If My.Computer.FileSystem.DirectoryExists(".\sending\planlama") Then
            Else
                My.Computer.FileSystem.CreateDirectory(".\sending\planlama")
            End If
            ' Any earlier file is deleted first. WriteAllText with empty text and append set to
            ' True then leaves a fresh, empty file named after the reference number.
            If My.Computer.FileSystem.FileExists(".\sending\planlama\" & txtrefno.Text.Trim) Then
                My.Computer.FileSystem.DeleteFile(".\sending\planlama\" & txtrefno.Text.Trim)
            End If
            My.Computer.FileSystem.WriteAllText(".\sending\planlama\" & txtrefno.Text.Trim, "", True)

            ' The status is already committed here. A reference number that CInt cannot convert
            ' only shows an error through the outer catch.
            Eski_planlama_teklif(CInt(txtrefno.Text.Trim))
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    Private Sub txtkarttipi_EditValueChanged(sender As Object, e As EventArgs) Handles txtkarttipi.EditValueChanged
        Try
            If txtkarttipi.Text.Trim = "Kayıtlı" Then
                txtkarttipi.ForeColor = Color.Black
            Else
                txtkarttipi.ForeColor = Color.Red
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Deletes the planning record after two guards and a confirmation. The guards reject a record
    ''' that has a quote number and one whose status is 'Termin Bekliyor'. The Lantek record is
    ''' reset only when no other planning row still points at it.
    ''' </summary>
    Private Sub BarButtonItem7_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        Dim con As New SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
        Try
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            con.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = con
            cmd.Parameters.AddWithValue("@refno", txtrefno.Text.Trim)
            cmd.Parameters.AddWithValue("@lantekid", txtlantekid.Text.Trim)
            cmd.CommandText = "select TOP 1 PLNTEKREFNO from " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACPLNTEK WHERE PLNTEKREFNO=@refno and ISNULL(PLNTEKTEKLIFNO,0)<>0"
			Dim dr As SqlDataReader = cmd.ExecuteReader()
            If dr.Read = True Then
                dr.Close()
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
                Msg.Mesaj("Teklif Oluşturulmuş Değişiklik Yapılamaz ...", True)
                Return
            End If
            dr.Close()
            ' The second guard uses the same command and parameters, with only the status
            ' condition changed.
            cmd.CommandText = "select TOP 1 PLNTEKREFNO from " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACPLNTEK WHERE PLNTEKREFNO=@refno and  PLNTEKDURUM='Termin Bekliyor'"
			dr = cmd.ExecuteReader()
            If dr.Read = True Then
                dr.Close()
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
                Msg.Mesaj("Teklif Satış Birimine Gönderilmiş Değişiklik Yapılamaz ...", True)
                Return
            End If
            dr.Close()

            ' Only an OK answer continues. Any other answer closes the connection and leaves
            ' without a transaction.
            If Msg.Sor("Kaydı Silmek İstediğinizden Emin misiniz ...", True) = DialogResult.OK Then
            Else
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
                Exit Sub
            End If

            Dim SqlTransc As SqlTransaction
            SqlTransc = con.BeginTransaction
            cmd.Transaction = SqlTransc
            Try

                cmd.CommandText = "delete from " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACPLNTEK WHERE PLNTEKREFNO=@refno"
                cmd.ExecuteNonQuery()

                ' This query runs inside the transaction, so it already leaves out the row just
                ' deleted. A hit means another planning row still uses the same Lantek id.
                cmd.CommandText = "select TOP 1 PLNTEKLANTEKID from  " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACPLNTEK WHERE PLNTEKLANTEKID=@lantekid"
				dr = cmd.ExecuteReader()
                ' In that case the delete is committed, but the Lantek record's status is left as
                ' it is, because it still belongs to the other row.
                If dr.Read = True Then
                    dr.Close()
                    SqlTransc.Commit()
                    If con.State = ConnectionState.Open Then
                        con.Close()
                    End If
                    Yeni_planlama_teklif()
                    Msg.Mesaj(Msg.Deleted, False)
                    Exit Sub
                End If
                dr.Close()

                ' The last planning row for this Lantek record is gone, so the record goes back to
                ' 'Termin Bekliyor'.
                cmd.CommandText = "UPDATE " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACLANTEKFIS SET LANTEKFISDURUM='Termin Bekliyor'" & vbCrLf &
                                  "where LANTEKFISID=@lantekid"
                cmd.ExecuteNonQuery()

                SqlTransc.Commit()

                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
                Yeni_planlama_teklif()
                Msg.Mesaj(Msg.Deleted, False)
            Catch ex As Exception
                dr.Close()
                SqlTransc.Rollback()
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
                Msg.Hata(ex)
            End Try
        Catch ex As Exception
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem8_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txttalepno_EditValueChanged(sender As Object, e As EventArgs) Handles txttalepno.EditValueChanged
        Try
            ' An empty request number clears the file list, the path box and the stored root
            ' folder.
            If txttalepno.Text.Trim = "" Then

                GridControl1.DataSource = ""
                txtyol.Text = ""
                btnanaekran.Tag = ""
                Exit Sub
            End If
            ' The folder is the customer file root, then the first four characters of the request
            ' number, then the full request number. For example, ABCD123 gives root\ABCD\ABCD123.
            ' A missing folder, or a request number shorter than four characters, throws here, and
            ' the catch empties the list, the path and the home folder.
            Dim cariyol = ObredexCommon.Islemler.Lantek.CustomerFilePath & "\" & txttalepno.Text.Trim.Substring(0, 4) & "\" & txttalepno.Text.Trim
            ' The Tag keeps the root so btnanaekran can come back to it. Setting txtyol also
            ' re-points the file watcher through txtyol_TextChanged.
            GridControl1.DataSource = klasoryukle(cariyol)
            txtyol.Text = cariyol
            btnanaekran.Tag = cariyol
        Catch ex As Exception
            GridControl1.DataSource = "" : txtyol.Text = "" : btnanaekran.Tag = ""
        End Try
    End Sub

    ''' <summary>
    ''' Every cell edit marks the form as changed. The total is recalculated only while surebekle is
    ''' False, because sure_yantoplam's own write to PLNSURETUTAR raises this event again.
    ''' </summary>
    Private Sub GridView4_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView4.CellValueChanged
        Try
            bekle = True
            If surebekle = False Then
                sure_yantoplam(e)
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Sets PLNSURETUTAR on the focused row to time times price, and a blank cell counts as 0. For
    ''' example, 2.5 and 40 give 100, and a blank price gives 0. Non-numeric or missing values make
    ''' the conversion throw, and the total is then left unchanged.
    ''' </summary>
    Sub sure_yantoplam(e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs)
        Try

            Dim sure As Decimal = If(GridView4.GetFocusedRowCellValue("PLNSUREZAMAN").ToString.Trim = "", 0D, CDec(GridView4.GetFocusedRowCellValue("PLNSUREZAMAN").ToString.Trim))
            Dim fiyat As Decimal = If(GridView4.GetFocusedRowCellValue("PLNSUREFIYAT").ToString.Trim = "", 0D, CDec(GridView4.GetFocusedRowCellValue("PLNSUREFIYAT").ToString.Trim))
            ' surebekle stays True only around the write, so the nested CellValueChanged skips the
            ' recalculation.
            surebekle = True
            GridView4.SetFocusedRowCellValue("PLNSURETUTAR", sure * fiyat)
            surebekle = False
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Any edit to these header fields marks the form as changed. Clearing the customer code also
    ''' empties the technical notes grid, whose rows belong to that customer.
    ''' </summary>
    Private Sub txttar_TextChanged(sender As Object, e As EventArgs) Handles txttar.TextChanged, txtzaman.TextChanged, txttalepno.TextChanged, txtkarttipi.TextChanged, txtcarkod.TextChanged, txtlantekid.TextChanged, txtlantekname.TextChanged, txtcarunvan.TextChanged, txtnot.TextChanged
        Try
            bekle = True
            If txtcarkod.Text.Trim = "" Then
                GridControl7.DataSource = ""
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Edits in this grid only mark the form as changed and trigger no calculation.
    ''' </summary>
    Private Sub GridView2_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView2.CellValueChanged
        Try
            bekle = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the quote editor on the linked quote and passes in the planning reference number. A
    ''' quote number that CInt cannot convert is dropped silently.
    ''' </summary>
    Private Sub txtteklifrefno_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtteklifrefno.ButtonClick
        Try
            If txtteklifrefno.Text.Trim = "" Then
                Exit Sub
            End If

            Dim frm As New FrmTeklifDuz(1)
            frm.Eski_teklifduz(CInt(txtteklifrefno.Text.Trim))
            frm.txtplanlamaid.Text = txtrefno.Text.Trim
            frm.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs the same steps as the quote field's button.
    ''' </summary>
    Private Sub BarButtonItem9_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem9.ItemClick
        Try
            If txtteklifrefno.Text.Trim = "" Then
                Exit Sub
            End If
            Dim frm As New FrmTeklifDuz(1)
            frm.Eski_teklifduz(CInt(txtteklifrefno.Text.Trim))
            frm.txtplanlamaid.Text = txtrefno.Text.Trim
            frm.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the technical notes form for the customer with sequence 0. It opens modeless, unlike
    ''' the double-click path.
    ''' </summary>
    Private Sub BarButtonItem10_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem10.ItemClick
        Try
            If txtcarkod.Text.Trim = "" Then
                Exit Sub
            End If
            Dim frm As New FrmMusteriTeknikNot(txtcarkod.Text.Trim, 0, Moduller.Lantek)
            frm.Show()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fills the notes grid with every CARDETAY row for the customer code. This uses the Baglanti
    ''' connection and the SirketName database, not the Lantek one. NOLOCK reads without waiting on
    ''' locks and can see uncommitted rows.
    ''' </summary>
    Private Sub BarButtonItem12_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem12.ItemClick
        Try

            If txtcarkod.Text.Trim = "" Then
                GridControl7.DataSource = ""
            Else

                Dim conn As New SqlConnection(Baglanti.ConnectionString)
                If conn.State = ConnectionState.Open Then
                    conn.Close()
                End If
                conn.Open()
                Dim cmd As New SqlCommand()
                cmd.Connection = conn
                cmd.Parameters.AddWithValue("@carkod", txtcarkod.Text.Trim)
                cmd.CommandText = "select *  from " & ObredexCommon.Islemler.SirketName & "..CARDETAY WITH(NOLOCK) WHERE CARDETKOD=@carkod"

                Dim da As New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                da.Fill(dt)
                GridControl7.DataSource = dt
                If conn.State = ConnectionState.Open Then
                    conn.Close()
                End If
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' A negative focused row handle means no data row is selected, so nothing opens. Otherwise the
    ''' selected note opens modally by its CARDETSIRANO.
    ''' </summary>
    Private Sub GridControl7_DoubleClick(sender As Object, e As EventArgs) Handles GridControl7.DoubleClick


        Try
            If GridView10.FocusedRowHandle < 0 Then
                Exit Sub
            End If
            Dim frm As New FrmMusteriTeknikNot(txtcarkod.Text.Trim, CInt(GridView10.GetFocusedRowCellValue("CARDETSIRANO").ToString), Moduller.Lantek)
            frm.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs the grid double-click handler, so the button and the double-click behave the same.
    ''' </summary>
    Private Sub BarButtonItem11_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem11.ItemClick
        Try
            GridControl7_DoubleClick(sender, e)
        Catch ex As Exception

        End Try
    End Sub


    Private Sub secmakkod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secmakkod.ButtonClick
        Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Points the watcher at the folder now shown. A path that is empty or does not exist makes the
    ''' assignment throw, and the error is ignored.
    ''' </summary>
    Private Sub txtyol_TextChanged(sender As Object, e As EventArgs) Handles txtyol.TextChanged
        Try
            FileSystemWatcher1.Path = txtyol.Text.Trim
            AddHandler FileSystemWatcher1.Created, AddressOf FileSystemWatcher1_Change
            AddHandler FileSystemWatcher1.Deleted, AddressOf FileSystemWatcher1_Change
            AddHandler FileSystemWatcher1.Renamed, AddressOf FileSystemWatcher1_Change
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FileSystemWatcher1_Change(sender As Object, e As FileSystemEventArgs)
        Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Goes back to the request's root folder kept in the Tag. If no root was ever set, ToString on
    ''' Nothing throws and the error is ignored.
    ''' </summary>
    Private Sub btnanaekran_Click(sender As Object, e As EventArgs) Handles btnanaekran.Click
        Try
            GridControl1.DataSource = klasoryukle(btnanaekran.Tag.ToString.Trim)
            txtyol.Text = btnanaekran.Tag.ToString.Trim

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Starting a folder path opens it in the system shell.
    ''' </summary>
    Private Sub txtyol_DoubleClick(sender As Object, e As EventArgs) Handles txtyol.DoubleClick
        Try

            Process.Start(txtyol.Text.Trim)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A row whose extension starts with "." is treated as a file and opened with its default
    ''' program. Any other row is treated as a folder: the list is replaced with that folder's
    ''' contents and the path box follows it. With no row focused, reading the extension throws and
    ''' nothing happens.
    ''' </summary>
    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            Dim Fulname As String = If(GridView1.FocusedRowHandle >= 0, GridView1.GetFocusedRowCellValue("fullname").ToString.Trim, "")
            If GridView1.GetFocusedRowCellValue("uzanti").ToString.Trim.StartsWith(".") Then
                Process.Start(Fulname)
                Exit Sub
            Else
                GridControl1.DataSource = ObredexCommon.Obredex.IO.FileSystem.FolderDatatable(Fulname)
                txtyol.Text = Fulname
            End If

        Catch ex As Exception

        End Try
    End Sub
End Class
