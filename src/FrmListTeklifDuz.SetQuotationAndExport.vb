' Toolbar and grid handlers for a quotation list form. Two buttons open the set-quotation dialog:
' one blank, and one first converted from the focused row's reference number. Another button opens
' an export window over GridView1. A display-text handler blanks placeholder dates. Most handlers
' report failures through Msg.Hata.
Imports ObredexCariForms
Imports ObredexCommon.MyLib
Imports ObredexCrmForms
Imports ObredexStokForms
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraBars

Partial Public Class FrmListTeklifDuz
    Inherits DevExpress.XtraEditors.XtraForm


    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            ' The dialog is prepared as a new set quotation before any conversion is applied to
            ' it.
            Dim frm As New frm_teklif_takim
            frm.yeni_takim_teklifi()
            ' The focused row's TEKFISREFNO is read as text, trimmed and converted with CInt, so "
            ' 1024 " becomes 1024. With no focused row this throws: the error is shown, no dialog opens.
            frm.takim_donustur(CInt(GridView1.GetFocusedRowCellValue("TEKFISREFNO").ToString().Trim()))

            ' It is shown modally, so the handler waits here until the dialog closes.
            frm.ShowDialog()
            Exit Sub

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    Private Sub BarButtonItem18_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem18.ItemClick
        Try
            Dim frm As New frm_teklif_takim
            frm.yeni_takim_teklifi()

            frm.ShowDialog()
            Exit Sub

        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem19_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem19.ItemClick
        Try
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridView1_CustomColumnDisplayText(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridView1.CustomColumnDisplayText
        Try
            If e.Column.FieldName = "TEKFISTALEPTAR" Then
                ' A 1900 year is treated as no date. For example, 01.01.1900 displays as empty, as
                ' does Nothing. A DBNull value makes CDate throw, and the empty Catch then leaves
                ' the grid's default text.
                e.DisplayText = If(e.Value IsNot Nothing, If(CDate(e.Value).Year = 1900, "", e.Value), "")
            End If
            If e.Column.FieldName = "TEKFISTERMINTAR" Then
                e.DisplayText = If(e.Value IsNot Nothing, If(CDate(e.Value).Year = 1900, "", e.Value), "")
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDisaVer.ItemClick
        Try
            ' GridView1 is passed along with the title text. Show is modeless, so this list stays
            ' usable while the export window is open.
            Dim frm As New ObredexForms.FrmExport(Me.GridView1, "Teklif Listesi")
            frm.Show()
            Exit Sub
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Pairs an integer reference number with a code string.
    ''' </summary>
    Public Class IResult
        Public Property RefNo() As Integer
        Public Property CarKod() As String
    End Class

End Class
