' Shared helper of this stand-in for the maker's libraries (no counterpart of its own): the plain
' window layout of its dialogs, and a card (one row of a table shown in text boxes and check boxes)
' that loads by key and saves with INSERT or UPDATE.
Namespace ObredexVeri

    Friend Module Ui
        ''' <summary>Sets up the form: a two-column field table filling it and a button row at the bottom.</summary>
        Friend Function Duzen(frm As Form, baslik As String, genislik As Integer, yukseklik As Integer) As TableLayoutPanel
            frm.Text = baslik
            frm.StartPosition = FormStartPosition.CenterScreen
            frm.ClientSize = New Size(genislik, yukseklik)
            Dim alt As New FlowLayoutPanel With {.Name = "pnlButonlar", .Dock = DockStyle.Bottom, .Height = 36, .FlowDirection = FlowDirection.RightToLeft}
            Dim tablo As New TableLayoutPanel With {.Name = "pnlAlanlar", .Dock = DockStyle.Fill, .ColumnCount = 2, .AutoScroll = True, .Padding = New Padding(6)}
            tablo.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 130))
            tablo.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
            frm.Controls.Add(tablo)
            frm.Controls.Add(alt)
            Return tablo
        End Function

        Friend Function Buton(frm As Form, ad As String, metin As String) As Button
            Dim b As New Button With {.Name = ad, .Text = metin, .Width = 100, .Height = 26}
            frm.Controls("pnlButonlar").Controls.Add(b)
            Return b
        End Function

        ''' <summary>Adds a caption and its control as the table's next row.</summary>
        Friend Function Satir(Of T As Control)(tablo As TableLayoutPanel, baslik As String, kontrol As T, Optional yukseklik As Integer = 0) As T
            Dim r = tablo.RowCount
            tablo.RowCount = r + 1
            tablo.RowStyles.Add(If(yukseklik > 0, New RowStyle(SizeType.Absolute, yukseklik), New RowStyle(SizeType.AutoSize)))
            tablo.Controls.Add(New Label With {.Text = baslik, .AutoSize = True, .Anchor = AnchorStyles.Left}, 0, r)
            kontrol.Dock = DockStyle.Fill
            tablo.Controls.Add(kontrol, 1, r)
            Return kontrol
        End Function
    End Module

    ''' <summary>One row of a table on a form: a text box per column, a check box per *FLAG column.</summary>
    Friend Class Kart
        Public Tablo As String = ""
        Public Anahtar As String = ""
        Public ReadOnly Kutular As New Dictionary(Of String, Control)
        Public Yeni As Boolean = True
        Public EskiKod As String = ""
        Private ReadOnly Yer As TableLayoutPanel

        Public Sub New(yer As TableLayoutPanel)
            Me.Yer = yer
        End Sub

        ''' <summary>alanlar: column, caption, column, caption, ... ; the first column is the key.</summary>
        Public Sub Kur(tablo As String, ParamArray alanlar() As String)
            Me.Tablo = tablo
            Anahtar = alanlar(0)
            Yer.Controls.Clear() : Yer.RowStyles.Clear() : Yer.RowCount = 0
            Kutular.Clear()
            For i = 0 To alanlar.Length - 2 Step 2
                Dim kolon = alanlar(i)
                Dim k As Control
                If kolon.EndsWith("FLAG") Then
                    k = New CheckBox With {.Name = "chk" & kolon}
                Else
                    k = New TextBox With {.Name = "txt" & kolon}
                End If
                Satir(Yer, alanlar(i + 1), k)
                Kutular(kolon) = k
            Next
            Temizle()
        End Sub

        Public Sub Temizle()
            For Each k In Kutular
                If TypeOf k.Value Is CheckBox Then
                    ' A new card is open for work (a closed card's flag is 0).
                    CType(k.Value, CheckBox).Checked = k.Key.EndsWith("CALFLAG")
                Else
                    k.Value.Text = ""
                End If
            Next
            Yeni = True
            EskiKod = ""
        End Sub

        Public Function Deger(kolon As String) As Object
            Dim k = Kutular(kolon)
            If TypeOf k Is CheckBox Then Return CType(k, CheckBox).Checked
            Return k.Text.Trim
        End Function

        Public Sub Ata(kolon As String, deger As Object)
            Dim k = Kutular(kolon)
            If TypeOf k Is CheckBox Then
                CType(k, CheckBox).Checked = Not IsDBNull(deger) AndAlso deger IsNot Nothing AndAlso deger.ToString.Trim <> "" AndAlso
                    deger.ToString.Trim <> "0" AndAlso deger.ToString.Trim.ToLower <> "false"
            Else
                k.Text = If(IsDBNull(deger) OrElse deger Is Nothing, "", deger.ToString.Trim)
            End If
        End Sub

        ''' <summary>Loads the row whose key is kod; False (and the card left empty) when there is none.</summary>
        Public Function Oku(kod As String) As Boolean
            Temizle()
            Dim dt = Vt.Tablo("SELECT * FROM " & Tablo & " WHERE " & Anahtar & "=@kod", "@kod", kod)
            If dt.Rows.Count = 0 Then Return False
            For Each k In Kutular.Keys.ToList
                If dt.Columns.Contains(k) Then Ata(k, dt.Rows(0)(k))
            Next
            Yeni = False
            EskiKod = kod
            Return True
        End Function

        ''' <summary>Saves the card: INSERT for a new one (its key must be free), UPDATE for a loaded one.</summary>
        Public Function Kaydet(Optional ekler As Dictionary(Of String, Object) = Nothing) As Boolean
            Dim kod = Deger(Anahtar).ToString
            If kod = "" Then
                Vt.Msg.Mesaj("Kod Boş Olamaz ...", True)
                Return False
            End If
            Dim d As New Dictionary(Of String, Object)
            For Each k In Kutular.Keys
                d(k) = Deger(k)
            Next
            If Yeni OrElse kod <> EskiKod Then
                If Vt.Tablo("SELECT " & Anahtar & " FROM " & Tablo & " WHERE " & Anahtar & "=@kod", "@kod", kod).Rows.Count > 0 Then
                    Vt.Msg.Mesaj("Bu Kod Başka Bir Kayıtta Kullanılıyor ...", True)
                    Return False
                End If
            End If
            If Yeni Then
                If ekler IsNot Nothing Then
                    For Each e In ekler
                        d(e.Key) = e.Value
                    Next
                End If
                Vt.Yaz(Tablo, d)
            Else
                Vt.Yaz(Tablo, d, New Dictionary(Of String, Object) From {{Anahtar, EskiKod}})
            End If
            Yeni = False
            EskiKod = kod
            Return True
        End Function
    End Class

End Namespace
