' Loads one summary row per plan reference number and shows them in the grid, where a double-click
' or Enter picks the focused row. The FormDialog flag, set in the constructor, decides what a pick
' does: hand the plan back through Result, or open it in a new frm_planlama_teklif window under
' the MDI form.
Imports System.Data.SqlClient

''' <summary>
''' List of the saved plans (TSACPLNTEK, one row per PLNTEKREFNO). Opened as a dialog, a pick
''' returns OK with the plan in Result(0); otherwise the plan opens in its own window.
''' </summary>
Public Class frm_planlama_teklif_list
    Public Result As New List(Of IResult)
    Dim FormDialog As Boolean
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)

    Public Sub New(ByVal _formDialog As Boolean)
        InitializeComponent()
        FormDialog = _formDialog
    End Sub

    Private Sub frm_planlama_teklif_list_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim lan As String = ObredexCommon.Islemler.Lantek.LantekName
            ' Rows of one plan share PLNTEKREFNO, so grouping with MAX on every other column folds
            ' them into one line per plan, with the newest reference number first.
            Dim da As New SqlDataAdapter("select PLNTEKREFNO,MAX(PLNTEKTAR) PLNTEKTAR,MAX(PLNTEKDURUM) PLNTEKDURUM,MAX(PLNTEKCARKOD) PLNTEKCARKOD,MAX(PLNTEKCARUNVAN) PLNTEKCARUNVAN," & vbCrLf &
                                         "MAX(PLNTEKMUSTALNO) PLNTEKMUSTALNO,MAX(PLNTEKLANTEKNAME) PLNTEKLANTEKNAME,MAX(PLNTEKTEKLIFNO) PLNTEKTEKLIFNO FROM " & lan & "..TSACPLNTEK WITH(NOLOCK)" & vbCrLf &
                                         "GROUP BY PLNTEKREFNO ORDER BY PLNTEKREFNO DESC", ObredexCommon.Islemler.Command.Connection.ConnectionString)
            Dim dt As New DataTable
            da.Fill(dt)
            GridControl1.DataSource = dt
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle means no data row is focused, for example in an empty grid, so
            ' nothing is picked.
            If GridView1.FocusedRowHandle < 0 Then Return
            ' The cell value is converted to Integer implicitly, so a value that is not numeric
            ' throws and is reported by Msg.Hata.
            Dim RefNo As Integer = GridView1.GetFocusedRowCellValue("PLNTEKREFNO")
            If FormDialog Then
                Result.Add(New IResult() With {.RefNo = RefNo})
                DialogResult = DialogResult.OK
            Else
                Dim frm As New frm_planlama_teklif With {.MdiParent = Islemler.MdiForm}
                frm.Show()
                ' Each pick opens a separate window, even for a plan that is already open.
                frm.Eski_planlama_teklif(RefNo)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        ' Enter goes through the double-click handler, so the same focused-row check applies.
        If e.KeyCode = Keys.Enter Then GridControl1_DoubleClick(sender, e)
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Public Class IResult
        Public Property RefNo() As Integer
    End Class
End Class
