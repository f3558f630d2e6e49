' Handles deleting, exporting and printing the current Lantek offer record, plus two small form
' behaviours. Delete runs in one transaction on the shared Baglan connection. It removes the
' header, line and part rows for the id in txtid, and any still-pending request row for
' txttalepno. It then closes the form. Print needs a saved id and asks for confirmation when bekle
' marks unsaved changes.
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex
Imports ObredexCommon
Imports DevExpress.Utils.Frames
Imports ObredexForms._CmpItems
Imports DevExpress.XtraBars.Docking
Imports ObredexCariForms
Imports ObredexForms


Partial Public Class FrmLantekTeklif
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm



    Private Sub btnsil_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnsil.ItemClick
        Try


            ' Only an OK answer goes on. Any other answer leaves before the connection is touched.
            If Islemler.Msg.Sor(Islemler.Msg.AskDelete, True) = DialogResult.OK Then

            Else
                Exit Sub
            End If


            ' A connection left open by earlier work is closed first, so the Open below does not
            ' throw.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()


            Baglan.Open()
            Dim komut As New SqlClient.SqlCommand
            komut.Connection = Baglan

            ' The text is converted implicitly to Integer. An empty or non-numeric id throws here,
            ' and the outer Catch closes the connection and shows the error.
            Dim LANTEKFISID As Integer = txtid.Text.Trim()

            Dim tr As SqlTransaction
            tr = Baglan.BeginTransaction
            komut.Transaction = tr

            Try
                ' Three statements run as one batch sharing a single parameter. The same offer id
                ' keys the header table and both detail tables.
                komut.CommandText = "delete from " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACLANTEKFIS WHERE LANTEKFISID=@LANTEKFISID
delete from " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACLANTEKHAR WHERE LANTEKHARFISID=@LANTEKFISID
DELETE FROM " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACLANTEKPARHAR WHERE LANTEKPARHARFISID=@LANTEKFISID"
                komut.Parameters.Clear()
                komut.Parameters.AddWithValue("@LANTEKFISID", CStr(LANTEKFISID))
                komut.ExecuteNonQuery()

                ' Only request rows still in the 'Talep Termin Bekliyor' state are removed,
                ' matched by the request number on screen.
                komut.CommandText = "DELETE FROM " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACMUSTALHAR WHERE MUSTALHARNO=@MUSTALHARNO AND MUSTALHARDURUM='Talep Termin Bekliyor'"
                komut.Parameters.Clear()
                komut.Parameters.AddWithValue("@MUSTALHARNO", txttalepno.Text.Trim)
                komut.ExecuteNonQuery()

                ' Commit comes only after both commands succeed. A failure in either one rolls
                ' back both.
                tr.Commit()
                Islemler.Msg.Mesaj(Islemler.Msg.Deleted, False)

                Me.Close()

            Catch ex As Exception
                Try
                    ' A failed rollback is ignored, so the user sees the original error rather
                    ' than the rollback error.
                    tr.Rollback()
                Catch ex2 As Exception

                End Try
                If Baglan.State = ConnectionState.Open Then Baglan.Close()

                Islemler.Msg.Hata(ex)
                Exit Sub
            End Try


        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Islemler.Msg.Hata(ex)
        End Try
    End Sub

    Private Sub DışaVerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DışaVerToolStripMenuItem.Click

        Try
            ' Opens the export dialog for the pivot grid, titled "Özet".
            Dim Frm As FrmExport = New FrmExport(PivotGridControl1, "Özet")
            Frm.ShowDialog()
        Catch ex As Exception
            Islemler.Msg.Hata(ex)
        End Try

    End Sub

    Private Sub BarButtonItem5_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnYazdir.ItemClick
        Try


            If txtid.Text.ToString = "" Then
                Islemler.Msg.Mesaj("Yazdırılacak Kayıt Bulunamadı ...", True)
                Exit Sub
            End If

            If bekle Then
                If Islemler.Msg.Sor("Ekrandaki Bilgi Kayıt Edilmemiş" & vbCrLf & "Yinede Devam Etmek İster Misiniz ...", True) = DialogResult.OK Then

                Else
                    Exit Sub
                End If

            End If

            ' The print design list is keyed by this form's module and the record id.
            Dim Liste As FrmListDizaynTip = New FrmListDizaynTip(Enums.Design.Moduller.FrmLantekTeklif, txtid.EditValue.ToString, "", "")
            Liste.ShowDialog()
        Catch ex As Exception
            Islemler.Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtcarkod_TextChanged(sender As Object, e As EventArgs) Handles txtcarkod.TextChanged

        Try
            ' Whitespace-only codes count as empty. Errors in this toggle are silently ignored.
            If txtcarkod.Text.Trim = "" Then
                btnCarKart.Enabled = False
            Else
                btnCarKart.Enabled = True
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub FrmLantekTeklif_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The salesperson lookup shows KULADI but stores KULKOD as its value.
            txtsatkod.Properties.DataSource = ObredexCommon.Islemler.DtKullanicilar
            txtsatkod.Properties.ValueMember = "KULKOD"
            txtsatkod.Properties.DisplayMember = "KULADI"


        Catch ex As Exception
            Islemler.Msg.Hata(ex)
        End Try
    End Sub
End Class
