Imports System.Configuration
Imports System.Data.SqlClient

' Forms share one sign-in and one database: the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Signs the test user in as the start does, on the test replacement server (tests/App.config),
' and puts rows into the database or reads them back.
Public Module TestOrtam
    Public ReadOnly Klasor As String = Path.Combine(Path.GetTempPath(), "drameviatest")
    Private hazir As Boolean

    Public Sub Hazirla()
        If hazir Then Exit Sub
        Dim ayar = ConfigurationManager.AppSettings
        Directory.CreateDirectory(Path.Combine(Klasor, "layout"))
        Directory.CreateDirectory(Path.Combine(Klasor, "musteri"))
        ObredexCommon.Islemler.Giris(ayar("ConnectionString"), "SIRKET", "TALDELOR", "LANTEK", "ADMIN", Path.Combine(Klasor, "layout"), Path.Combine(Klasor, "musteri"), "127.0.0.1", CInt(ayar("MailPort")))
        Islemler.MdiForm = New FrmAna
        hazir = True
    End Sub

    Private Function Komut(sql As String, p() As Object) As SqlCommand
        Hazirla()
        Dim cmd As New SqlCommand(sql, New SqlConnection(ConfigurationManager.AppSettings("ConnectionString")))
        For i = 0 To p.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, If(p(i), DBNull.Value))
        Next
        Return cmd
    End Function

    Public Function Calistir(sql As String, ParamArray p() As Object) As Object
        Using cmd = Komut(sql, p)
            cmd.Connection.Open()
            Try
                Return cmd.ExecuteScalar()
            Finally
                cmd.Connection.Close()
            End Try
        End Using
    End Function

    Public Function Tablo(sql As String, ParamArray p() As Object) As DataTable
        Dim dt As New DataTable
        Using cmd = Komut(sql, p)
            Call New SqlDataAdapter(cmd).Fill(dt)
        End Using
        Return dt
    End Function

    ' Answers every message box with the given answer and keeps the texts shown.
    Public ReadOnly Mesajlar As New List(Of String)
    Public Sub Cevapla(cevap As DialogResult)
        Mesajlar.Clear()
        DevExpress.XtraEditors.XtraMessageBox.TestCevap = Function(metin)
                                                              Mesajlar.Add(metin)
                                                              Return cevap
                                                          End Function
    End Sub

    ' A key unique to the calling test.
    Public Function Anahtar() As String
        Return Guid.NewGuid.ToString("N").Substring(0, 10).ToUpperInvariant
    End Function

    ' Calls a form's private handler as its event would.
    Public Sub Cagir(nesne As Object, ad As String, ParamArray a() As Object)
        nesne.GetType().GetMethod(ad, System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public).Invoke(nesne, a)
    End Sub

    ' A left click in the middle of a cell of a grid's display, as the mouse gives it.
    Public Sub HucreyeTikla(dgv As DataGridView, sutun As Integer, satir As Integer)
        Dim r = dgv.GetCellDisplayRectangle(sutun, satir, False)
        Dim m As New MouseEventArgs(MouseButtons.Left, 1, r.X + r.Width \ 2, r.Y + r.Height \ 2, 0)
        For Each ad In {"OnMouseDown", "OnMouseClick", "OnMouseUp"}
            Cagir(dgv, ad, m)
        Next
    End Sub

    ' Handle of the row whose cell alan equals deger (trimmed); InvalidRowHandle when there is none.
    Public Function Satir(gv As DevExpress.XtraGrid.Views.Grid.GridView, alan As String, deger As Object) As Integer
        For h = 0 To gv.DataRowCount - 1
            If gv.GetRowCellValue(h, alan).ToString.Trim = deger.ToString.Trim Then Return h
        Next
        Return DevExpress.XtraGrid.GridControl.InvalidRowHandle
    End Function

    ' Runs islem; the form of type T it shows modally is handed to isle (from a timer inside the modal
    ' loop) and then closed. Gives back that form, Nothing when none showed; an exception in isle is
    ' thrown again once islem returns.
    Public Function Diyalog(Of T As Form)(islem As Action, Optional isle As Action(Of T) = Nothing) As T
        Dim bulunan As T = Nothing
        Dim hata As Exception = Nothing
        Dim zaman As New Timer With {.Interval = 50}
        AddHandler zaman.Tick, Sub()
                                   Dim f = Application.OpenForms.OfType(Of T).LastOrDefault(Function(x) x.Visible)
                                   If f Is Nothing Then Exit Sub
                                   zaman.Stop()
                                   bulunan = f
                                   Try
                                       If isle IsNot Nothing Then isle(f)
                                   Catch ex As Exception
                                       hata = ex
                                   End Try
                                   If Not f.IsDisposed AndAlso f.Visible AndAlso f.DialogResult = DialogResult.None Then f.Close()
                               End Sub
        zaman.Start()
        Try
            islem()
        Finally
            zaman.Stop()
            zaman.Dispose()
        End Try
        If hata IsNot Nothing Then System.Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(hata).Throw()
        Return bulunan
    End Function
End Module
