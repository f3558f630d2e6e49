' Stand-in for the maker's library ObredexCommon: ObredexCommon.Obredex.Editors (Messages, the
' message boxes of every screen, through DevExpress's XtraMessageBox; SaveRestore, which keeps a grid
' view's columns or a splitter's position per user in a file under LayoutPath). Written from the callers.
Imports System.IO
Imports DevExpress.XtraEditors

Namespace ObredexCommon.Obredex.Editors

    Public Class Messages
        Private ReadOnly Baslik As String
        Public ReadOnly AskSave As String = "Ekrandaki Bilgiyi Kayıt Etmek İstediğinizden Emin misiniz ..."
        Public ReadOnly AskDelete As String = "Kaydı Silmek İstediğinizden Emin misiniz ..."
        Public ReadOnly AskClose As String = "Pencereyi Kapatmak İstediğinizden Emin misiniz ..."
        Public ReadOnly Saved As String = "Kayıt Edildi ..."
        Public ReadOnly Deleted As String = "Kayıt Silindi ..."

        Public Sub New(appName As String)
            Baslik = If(appName, "")
        End Sub

        ''' <summary>Shows the text; isError picks the error icon, otherwise information.</summary>
        Public Sub Mesaj(text As String, Optional isError As Boolean = False)
            XtraMessageBox.Show(text, Baslik, MessageBoxButtons.OK, If(isError, MessageBoxIcon.Error, MessageBoxIcon.Information))
        End Sub

        Public Sub Hata(ex As Exception)
            XtraMessageBox.Show(ex.Message, Baslik, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub

        ''' <summary>Asks the question with OK and Cancel; uyari picks the warning icon.</summary>
        Public Function Sor(text As String, Optional uyari As Boolean = False) As DialogResult
            Return XtraMessageBox.Show(text, Baslik, MessageBoxButtons.OKCancel, If(uyari, MessageBoxIcon.Warning, MessageBoxIcon.Question))
        End Function
    End Class

    ''' <summary>
    ''' EventObject(view or splitter, formName) restores the object's saved layout at once and saves
    ''' it again when its form closes, to LayoutPath\userCode_formName_objectName.xml.
    ''' </summary>
    Public Class SaveRestore
        Private ReadOnly Klasor As String
        Private ReadOnly Kullanici As String

        Public Sub New(path As String, userCode As String)
            Klasor = If(path, "")
            Kullanici = If(userCode, "")
        End Sub

        Public Sub EventObject(obj As Object, formName As String)
            Dim dosya As String = Path.Combine(Klasor, Kullanici & "_" & formName & "_" & CStr(obj.Name) & ".xml")
            Dim kontrol As Control = If(TypeOf obj Is Control, CType(obj, Control), CType(obj.GridControl, Control))
            If File.Exists(dosya) Then Yukle(obj, dosya)
            Dim frm As Form = kontrol.FindForm()
            If frm IsNot Nothing Then AddHandler frm.FormClosed, Sub() Kaydet(obj, dosya)
        End Sub

        Private Shared Function Splitter(obj As Object) As Boolean
            Return obj.GetType().GetProperty("SplitterPosition") IsNot Nothing
        End Function

        Private Sub Kaydet(obj As Object, dosya As String)
            Try
                Dim dt As New DataTable("Layout")
                dt.Columns.Add("FieldName", GetType(String))
                dt.Columns.Add("VisibleIndex", GetType(Integer))
                dt.Columns.Add("Width", GetType(Integer))
                If Splitter(obj) Then
                    dt.Rows.Add("SplitterPosition", CInt(obj.SplitterPosition), 0)
                Else
                    For Each c In obj.Columns
                        dt.Rows.Add(CStr(c.FieldName), If(CBool(c.Visible), CInt(c.VisibleIndex), -1), CInt(c.Width))
                    Next
                End If
                Directory.CreateDirectory(Path.GetDirectoryName(Path.GetFullPath(dosya)))
                dt.WriteXml(dosya, XmlWriteMode.WriteSchema)
            Catch ex As Exception
            End Try
        End Sub

        Private Sub Yukle(obj As Object, dosya As String)
            Try
                Dim dt As New DataTable
                dt.ReadXml(dosya)
                If Splitter(obj) Then
                    For Each r As DataRow In dt.Rows
                        If r("FieldName") = "SplitterPosition" Then obj.SplitterPosition = CInt(r("VisibleIndex"))
                    Next
                    Exit Sub
                End If
                For Each r As DataRow In dt.Select("", "VisibleIndex")
                    For Each c In obj.Columns
                        If CStr(c.FieldName) <> r("FieldName").ToString Then Continue For
                        c.Width = CInt(r("Width"))
                        If CInt(r("VisibleIndex")) < 0 Then
                            c.Visible = False
                        Else
                            c.Visible = True
                            c.VisibleIndex = CInt(r("VisibleIndex"))
                        End If
                    Next
                Next
            Catch ex As Exception
            End Try
        End Sub
    End Class

End Namespace
