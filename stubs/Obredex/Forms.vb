' Stand-in for the maker's library ObredexForms: FrmExport (writes a grid view's shown columns and
' rows, or a pivot grid's summary as shown, to a file the user names), FrmListDizaynTip (the print design list;
' the report renderer is not rebuilt, so it shows which module and record it was asked to print) and
' FrmKayitBilgi (a record's information). Written from the callers.
Imports System.IO
Imports System.Text
Imports ObredexCommon.Obredex.Enums
Imports ObredexVeri

Namespace ObredexForms

    Public Class FrmExport
        Inherits Form
        Public txtDosya As New TextBox With {.Name = "txtDosya"}
        Public txtTur As New ComboBox With {.Name = "txtTur", .DropDownStyle = ComboBoxStyle.DropDownList}
        Public WithEvents btnAktar As Button
        Public WithEvents btnSec As Button
        Private ReadOnly Kaynak As Object
        Public ReadOnly Baslik As String

        Public Sub New(kaynak As Object, baslik As String)
            Me.Kaynak = kaynak
            Me.Baslik = baslik
            Dim t = Duzen(Me, "Dışa Aktar - " & baslik, 480, 130)
            txtTur.Items.AddRange({"CSV (;)", "Metin (Sekme)", "HTML"})
            txtTur.SelectedIndex = 0
            Satir(t, "Dosya Türü", txtTur)
            Satir(t, "Dosya", txtDosya)
            txtDosya.Text = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), baslik & ".csv")
            btnAktar = Buton(Me, "btnAktar", "Aktar")
            btnSec = Buton(Me, "btnSec", "Dosya Seç ...")
            AddHandler Buton(Me, "btnKapat", "Kapat").Click, Sub() Close()
            AddHandler txtTur.SelectedIndexChanged, Sub() txtDosya.Text = Path.ChangeExtension(txtDosya.Text, Uzanti)
        End Sub

        Private ReadOnly Property Uzanti As String
            Get
                Return {".csv", ".txt", ".html"}(Math.Max(txtTur.SelectedIndex, 0))
            End Get
        End Property

        Private Sub btnSec_Click(sender As Object, e As EventArgs) Handles btnSec.Click
            Using d As New SaveFileDialog With {.FileName = Path.GetFileName(txtDosya.Text), .Filter = "*" & Uzanti & "|*" & Uzanti}
                If d.ShowDialog(Me) = DialogResult.OK Then txtDosya.Text = d.FileName
            End Using
        End Sub

        Private Sub btnAktar_Click(sender As Object, e As EventArgs) Handles btnAktar.Click
            Try
                If txtDosya.Text.Trim = "" Then
                    Vt.Msg.Mesaj("Lütfen Dosya Adı Giriniz ...", True)
                    Exit Sub
                End If
                Aktar(txtDosya.Text.Trim)
                Vt.Msg.Mesaj("Dosya Oluşturuldu: " & txtDosya.Text.Trim, False)
                DialogResult = DialogResult.OK
                Close()
            Catch ex As Exception
                Vt.Msg.Hata(ex)
            End Try
        End Sub

        ''' <summary>The captions and the rows' texts as shown (grid view, or a pivot grid's summary grid), else the data source's.</summary>
        Public Function Tablo() As List(Of String())
            Dim sonuc As New List(Of String())
            Dim k = Kaynak
            If k.GetType().GetProperty("DataRowCount") IsNot Nothing Then
                Dim kolonlar As New List(Of Object)
                For Each c In k.Columns
                    If CBool(c.Visible) Then kolonlar.Add(c)
                Next
                kolonlar = kolonlar.OrderBy(Function(c) CInt(c.VisibleIndex)).ToList
                sonuc.Add(kolonlar.Select(Function(c) If(CStr(c.Caption) <> "", CStr(c.Caption), CStr(c.FieldName))).ToArray)
                For i = 0 To CInt(k.DataRowCount) - 1
                    Dim satir As New List(Of String)
                    For Each c In kolonlar
                        satir.Add(CStr(k.GetRowCellDisplayText(i, c)))
                    Next
                    sonuc.Add(satir.ToArray)
                Next
            ElseIf TypeOf k Is Control AndAlso CType(k, Control).Controls.OfType(Of DataGridView).Any Then
                ' A pivot grid shows its summary in a grid of its own: write that as shown.
                Dim g = CType(k, Control).Controls.OfType(Of DataGridView).First
                Dim kolonlar = g.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList
                sonuc.Add(kolonlar.Select(Function(c) c.HeaderText).ToArray)
                For Each r As DataGridViewRow In g.Rows
                    If r.IsNewRow Then Continue For
                    sonuc.Add(kolonlar.Select(Function(c) If(r.Cells(c.Index).FormattedValue, "").ToString).ToArray)
                Next
            Else
                Dim dt As DataTable = Nothing
                Dim ds As Object = k.DataSource
                If TypeOf ds Is DataTable Then dt = ds
                If TypeOf ds Is DataView Then dt = CType(ds, DataView).ToTable
                If dt Is Nothing Then Return sonuc
                sonuc.Add(dt.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).ToArray)
                For Each r As DataRow In dt.Rows
                    sonuc.Add(r.ItemArray.Select(Function(v) If(IsDBNull(v), "", v.ToString)).ToArray)
                Next
            End If
            Return sonuc
        End Function

        ''' <summary>Writes the table to dosya in the chosen type (by its extension when it has one).</summary>
        Public Sub Aktar(dosya As String)
            Dim uz = Path.GetExtension(dosya).ToLower
            Dim sb As New StringBuilder
            Dim satirlar = Tablo()
            If uz = ".html" OrElse uz = ".htm" Then
                sb.AppendLine("<html><head><meta charset=""utf-8""><title>" & Net.WebUtility.HtmlEncode(Baslik) & "</title></head><body><table border=""1"">")
                For Each s In satirlar
                    sb.AppendLine("<tr>" & String.Concat(s.Select(Function(x) "<td>" & Net.WebUtility.HtmlEncode(x) & "</td>")) & "</tr>")
                Next
                sb.AppendLine("</table></body></html>")
            Else
                Dim ayrac = If(uz = ".txt", vbTab, ";")
                For Each s In satirlar
                    sb.AppendLine(String.Join(ayrac, s.Select(Function(x) If(x.Contains(ayrac) OrElse x.Contains("""") OrElse x.Contains(vbLf),
                        """" & x.Replace("""", """""") & """", x))))
                Next
            End If
            Dim klasor = Path.GetDirectoryName(Path.GetFullPath(dosya))
            Directory.CreateDirectory(klasor)
            File.WriteAllText(dosya, sb.ToString, New UTF8Encoding(True))
        End Sub
    End Class

    Public Class FrmListDizaynTip
        Inherits Form
        Public ReadOnly Modul As Design.Moduller
        Public ReadOnly KayitNo As String
        Public lblBilgi As New Label With {.Name = "lblBilgi", .AutoSize = False, .Height = 60}

        Public Sub New(modul As Design.Moduller, kayitNo As Object, filtre1 As String, filtre2 As Object)
            Me.Modul = modul
            Me.KayitNo = If(kayitNo, "").ToString
            Dim t = Duzen(Me, "Yazdır", 380, 110)
            lblBilgi.Text = "Modül: " & modul.ToString & vbCrLf & "Kayıt No: " & Me.KayitNo & vbCrLf & "(Rapor tasarımcısı bu kurulumda yok.)"
            Satir(t, "Yazdırılacak", lblBilgi, 64)
            AddHandler Buton(Me, "btnKapat", "Kapat").Click, Sub() Close()
        End Sub
    End Class

    Public Class FrmKayitBilgi
        Inherits Form
        Public ReadOnly Modul As Moduller
        Public ReadOnly KayitNo As Integer

        Public Sub New(modul As Moduller, kayitNo As Integer, bilgi As String)
            Me.Modul = modul
            Me.KayitNo = kayitNo
            Dim t = Duzen(Me, "Kayıt Bilgisi", 360, 120)
            Satir(t, "Modül", New Label With {.Text = modul.ToString, .AutoSize = True})
            Satir(t, "Kayıt No", New Label With {.Text = kayitNo.ToString, .AutoSize = True})
            Satir(t, "Bilgi", New Label With {.Text = If(bilgi, ""), .AutoSize = True})
            AddHandler Buton(Me, "btnKapat", "Kapat").Click, Sub() Close()
        End Sub
    End Class

End Namespace
