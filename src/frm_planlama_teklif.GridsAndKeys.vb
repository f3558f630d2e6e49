' Wires the toolbar buttons, grid events and keyboard shortcuts of a quote-planning form. It opens
' a list dialog behind a wait form, shows the focused row's image file in a picture box and opens
' that file on double-click. Before a new record is started it asks for confirmation while the
' public bekle flag is True. The detail grid gets Ctrl shortcuts to add, delete and copy a value
' down from the row above. On load, five grid views and the splitter are registered with a
' per-user layout save/restore helper.
Imports DevExpress.Utils
Imports ObredexCariForms.Cari.Islemler
Imports ObredexCariForms.Cari.Listeler
Imports ObredexCariForms.Olculer.Islemler
Imports ObredexCommon
Imports ObredexCrmForms
Imports ObredexForms
Imports ObredexStokForms.Stoklar.Islemler
Imports ObredexStokForms.Stoklar.Listeler
Imports ObredexCommon.Islemler.Lantek
Imports ObredexCommon.Obredex.Editors
Imports System.Data.SqlClient
Imports System.IO
Imports System.Runtime.InteropServices
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Serializing.Helpers
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.TextEditController
Imports DevExpress.XtraScheduler.Commands
Imports ObredexOrderForms

Partial Public Class frm_planlama_teklif
    Inherits DevExpress.XtraEditors.XtraForm

    Public bekle As Boolean = False
    Dim Baglanti As New SqlClient.SqlConnection
    ''' <summary>
    ''' Built at field initialisation, before the constructor body runs, from the Lantek command's
    ''' connection string.
    ''' </summary>
    Public lantek As New SqlConnection(ObredexCommon.Islemler.Lantek.LantekCommand.ConnectionString)
    Dim Msg As New Messages(ObredexCommon.Islemler.ApplicationName)
    Dim surebekle As Boolean = False
    Public Sub New()
        InitializeComponent()

        ' Only the connection string is copied from the shared command connection; the connection
        ' is not opened here.
        Baglanti.ConnectionString = ObredexCommon.Islemler.Command.Connection.ConnectionString
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowDefaultWaitForm("Lütfen Bekleyiniz", "Yükleniyor ...")
            ' The dialog receives this form, and the Using block disposes it once the modal call
            ' returns.
            Using frmx As New frm_lantek_list(Me)
                frmx.ShowDialog()
            End Using
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseDefaultWaitForm()

        Catch ex As Exception
            ' Closing sits in its own Try because the wait form may not be open if the failure
            ' came first; a closing error is dropped so the original exception still reaches
            ' Msg.Hata.
            Try
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseDefaultWaitForm()
            Catch ex1 As Exception
            End Try
            Msg.Hata(ex)
        End Try

    End Sub
    Private Sub GridView3_FocusedRowObjectChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowObjectChangedEventArgs) Handles GridView3.FocusedRowObjectChanged
        Try
            ' A negative handle is not a data row, so the picture is cleared instead.
            If GridView3.FocusedRowHandle >= 0 Then

                ' An empty cell or unreadable path throws and lands in the Catch, which blanks the
                ' picture.
                PictureBox1.Load(GridView3.GetFocusedRowCellValue("ImagePath").ToString.Trim)

            Else

                PictureBox1.Image = Nothing
            End If
        Catch ex As Exception
            PictureBox1.Image = Nothing
            PictureBox1.Invalidate()
        End Try
    End Sub

    Private Sub GridControl3_DoubleClick(sender As Object, e As EventArgs) Handles GridControl3.DoubleClick
        Try

            ' The trimmed path is opened through the shell's default handler, and any failure is
            ' ignored.
            Process.Start(GridView3.GetFocusedRowCellValue("ImagePath").ToString.Trim)

        Catch ex As Exception

        End Try

    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Try
            ' Only an OK answer falls through to Yeni_planlama_teklif; any other answer leaves the
            ' screen as it is.
            If bekle = True Then
                If Msg.Sor("Ekrandaki Bilgi Kayıt Edilmemiş." & vbCrLf & _
"Yinede Yeni Teklif Kaydı Açmak İstediğinizden Emin misiniz ...", False) = Windows.Forms.DialogResult.OK Then



                Else
                    Exit Sub
                End If

            End If
            Yeni_planlama_teklif()

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Handling the editor's KeyDown as well lets the shortcuts work while a cell is being edited.
    ''' </summary>
    Private Sub GridControl2_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl2.EditorKeyDown, GridControl2.KeyDown
        Try
            If e.KeyCode = Keys.Insert AndAlso e.Control Then
                GridView2.AddNewRow()
            End If
            If e.KeyCode = Keys.Delete AndAlso e.Control Then
                GridView2.DeleteRow(GridView2.FocusedRowHandle)
            End If
            ' Ctrl+numpad * copies the cell above into the focused cell, e.g. focused handle 3
            ' takes the value of handle 2. It is skipped for PLNTEKSURE and for handle 0 or below,
            ' where no row exists above.
            If e.KeyCode = Keys.Multiply AndAlso e.Control Then
                If GridView2.FocusedColumn.FieldName = "PLNTEKSURE" Then Exit Sub
                If GridView2.FocusedRowHandle <= 0 Then Exit Sub
                GridView2.SetFocusedRowCellValue(GridView2.FocusedColumn, GridView2.GetRowCellValue(GridView2.FocusedRowHandle - 1, GridView2.FocusedColumn))
            End If

        Catch ex As Exception

        End Try

    End Sub
    Private Sub frm_planlama_teklif_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Layouts are stored per layout path and user code, and each control is keyed by the
            ' form's Name.
            Dim sl As New SaveRestore(ObredexCommon.Islemler.LayoutPath, ObredexCommon.Islemler.KulKod)
            sl.EventObject(GridView1, Name)
            sl.EventObject(GridView2, Name)
            sl.EventObject(GridView3, Name)
            sl.EventObject(GridView4, Name)
            sl.EventObject(GridView5, Name)
            sl.EventObject(SplitContainerControl1, Name)

        Catch ex As Exception

        End Try


    End Sub
    Private Sub GridView2_CustomDrawRowIndicator(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridView2.CustomDrawRowIndicator, GridView4.CustomDrawRowIndicator
        Try
            ' Only data rows are numbered, one-based, so handle 0 shows "1"; group and new-item
            ' rows keep their default indicator.
            If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
                e.Info.DisplayText = (e.RowHandle + 1).ToString()
                Dim _Use As Boolean = False
                e.Appearance.TextOptions.HAlignment = HorzAlignment.Near
            End If
        Catch ex As Exception

        End Try


    End Sub


End Class
