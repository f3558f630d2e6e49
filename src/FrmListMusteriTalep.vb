''' <summary>
''' List of saved customer requests. A double-click (or Enter) on a row hands its request number
''' to the form that opened the list: "müşteritalep" shows it in FrmMusteriTalep, "lantekteklif"
''' loads it into FrmLantekTeklif.
''' </summary>
Public Class FrmListMusteriTalep
    ''' <summary>
    ''' Sec casts Frm to FrmMusteriTalep or FrmLantekTeklif according to Mode, so an opener of
    ''' another type throws at the cast and Sec only reports the error.
    ''' </summary>
    Dim Frm As Form
    ''' <summary>
    ''' Mode is compared against two exact strings; any other value skips the handoff but still
    ''' closes the list with OK.
    ''' </summary>
    Dim Mode As String

    Sub New(ByVal _frm As Form, ByVal _mode As String)
        InitializeComponent()
        Frm = _frm
        Mode = _mode
    End Sub

    Private Sub FrmListMusteriTalep_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Using Baglan As New SqlClient.SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
                ' Newest requests come first.
                Dim da As New SqlClient.SqlDataAdapter("SELECT MUSTALNO,MUSTALTARIH,MUSTALCARKOD,MUSTALCARUNVAN,MUSTALYETKILI,MUSTALTIPI,MUSTALEKLEYEN FROM " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACMUSTALEP WITH(NOLOCK) ORDER BY MUSTALTARIH DESC", Baglan)
                Dim dt As New DataTable
                da.Fill(dt)
                GridControl1.DataSource = dt
            End Using
        Catch ex As Exception
            Islemler.Msg.Hata(ex)
        End Try
    End Sub

    Private Sub Sec()
        Try
            ' A negative handle means a group row or no row, and neither holds a request number.
            If GridView1.FocusedRowHandle < 0 Then Exit Sub
            Dim TalepNo As String = GridView1.GetFocusedRowCellValue("MUSTALNO").ToString.Trim
            If Mode = "müşteritalep" Then
                CType(Frm, FrmMusteriTalep).Eski_mustalep(TalepNo)
            ElseIf Mode = "lantekteklif" Then
                CType(Frm, FrmLantekTeklif).talepgetir(TalepNo)
            End If
            ' This runs only after the handoff succeeds; if the handoff throws, the list stays
            ' open.
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Catch ex As Exception
            Islemler.Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Sec()
    End Sub

    Private Sub GridControl1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        If e.KeyCode = Keys.Enter Then Sec()
    End Sub
End Class
