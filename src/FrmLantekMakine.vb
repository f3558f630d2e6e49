' Shows the rows of MMNN_OOPP_00000100 from the Lantek connection in a grid and fills in each
' row's MAKTIP from the company database's TSACMAKTIPTAN table. Rows are matched where WrkRef
' equals MAKADI. Liste runs on load. A double-click returns the chosen WrkRef through Result and
' closes the form with OK. The save button rewrites the whole TSACMAKTIPTAN table from the grid's
' rows inside one transaction.
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Islemler
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns

Public Class FrmLantekMakine
    Private Msg As New Messages(ApplicationName)
    ''' <summary>
    ''' Holds the WrkRef values picked by double-click, and callers read it after an OK result.
    ''' Nothing here clears it, so each pick is appended to what is already there.
    ''' </summary>
    Public Result As New List(Of String)

    Private Sub FrmLantekMakine_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            GridView1.OptionsView.ShowColumnHeaders = False

            Liste()
        Catch ex As Exception
        End Try
    End Sub

    Sub Liste()
        Try
            Dim conn_ As New SqlClient.SqlConnection(Lantek.LantekCommand.ConnectionString)
            If conn_.State = ConnectionState.Open Then conn_.Close()
            conn_.Open()

            Dim Command_ As New SqlClient.SqlCommand
            Command_.Connection = conn_
            ' The query adds an empty MAKTIP column so every grid row has a cell for the type that
            ' is filled in below and saved later.
            Command_.CommandText = "select *,'' as MAKTIP from MMNN_OOPP_00000100 WITH(NOLOCK)"

            Dim adp As New SqlClient.SqlDataAdapter(Command_)
            Dim dt_ As New DataTable
            adp.Fill(dt_)
            GridControl1.DataSource = dt_
            If conn_.State = ConnectionState.Open Then conn_.Close()

            Dim conn As New SqlClient.SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
            If conn.State = ConnectionState.Open Then conn.Close()
            conn.Open()

            Dim Command As New SqlClient.SqlCommand
            Command.Connection = conn
            Command.CommandText = "SELECT * FROM " + SirketName + "..TSACMAKTIPTAN WITH(NOLOCK)"

            Dim adp2 As New SqlClient.SqlDataAdapter(Command)
            Dim dt2 As New DataTable
            adp2.Fill(dt2)
            If conn.State = ConnectionState.Open Then conn.Close()

            ' For each mapping row, the loop scans the grid and writes MAKTIP into the first row
            ' whose WrkRef equals MAKADI. For example, a mapping with MAKADI "L1" fills only the
            ' first "L1" row. A mapping with no matching row is not shown, and the next save drops
            ' it from the table.
            For i = 0 To dt2.Rows.Count - 1
                Dim MakAdi As String = dt2(i)("MAKADI")
                Dim MakTip As String = dt2(i)("MAKTIP")

                For s = 0 To GridView1.DataRowCount - 1
                    If GridView1.GetRowCellValue(s, "WrkRef") = MakAdi Then
                        GridView1.SetRowCellValue(s, "MAKTIP", MakTip)
                        Exit For
                    End If
                Next
            Next

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle means no data row is focused, so nothing is returned and the
            ' dialog stays open.
            If GridView1.FocusedRowHandle < 0 Then
                Exit Sub
            End If

            Result.Add(GridView1.GetFocusedRowCellValue("WrkRef").ToString.Trim)
            DialogResult = DialogResult.OK
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnKaydet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydet.ItemClick
        Dim conn As SqlClient.SqlConnection = Nothing
        Try
            ' Clearing the find filter makes DataRowCount include rows hidden by a search.
            ' Otherwise the delete below would remove their mappings and they would not be
            ' reinserted.
            GridView1.ClearFindFilter()
            GridView1.FocusedRowHandle = -1

            conn = New SqlClient.SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
            If conn.State = ConnectionState.Open Then conn.Close()
            conn.Open()

            Dim Command As New SqlClient.SqlCommand
            Command.Connection = conn

            ' The connection is already open at this point. If the user cancels, Finally still
            ' disposes it.
            If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then

            Else
                Exit Sub
            End If

            Dim Tran As SqlClient.SqlTransaction = conn.BeginTransaction()
            Command.Transaction = Tran

            ' Deleting first and then inserting every grid row leaves the table matching the grid
            ' exactly. If any insert throws, Commit is skipped and the changes are not committed.
            Command.CommandText = "DELETE FROM " + SirketName + "..TSACMAKTIPTAN"
            Command.ExecuteNonQuery()

            For i = 0 To GridView1.DataRowCount - 1
                Command.CommandText = "INSERT INTO " + SirketName + "..TSACMAKTIPTAN (MAKADI,MAKTIP) VALUES(@MAKADI,@MAKTIP)"
                Command.Parameters.Clear()
                Command.Parameters.AddWithValue("@MAKADI", GridView1.GetRowCellValue(i, "WrkRef").ToString.Trim)
                ' Concatenating with "" turns a DBNull type into an empty string, so rows without
                ' a type are still saved.
                Command.Parameters.AddWithValue("@MAKTIP", CStr("" & GridView1.GetRowCellValue(i, "MAKTIP")))
                Command.ExecuteNonQuery()
            Next

            Tran.Commit()

            Msg.Mesaj(Msg.Saved, False)
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            If conn IsNot Nothing Then conn.Dispose()
        End Try
    End Sub

    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Close()
        Catch ex As Exception
        End Try
    End Sub
End Class
