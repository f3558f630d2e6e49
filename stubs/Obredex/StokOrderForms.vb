' Stand-in for the maker's libraries ObredexStokForms (FrmStkKart: a stock card in STKKART) and
' ObredexOrderForms (FrmSiparis: an order's header SIPFIS and its lines SIPHAR). Written from the callers.
Imports ObredexCommon
Imports ObredexVeri

Namespace ObredexStokForms

    Public Class FrmStkKart
        Inherits Form
        Public WithEvents btnKaydet As Button
        Private ReadOnly Kart As Kart

        Public Sub New()
            Dim t = Duzen(Me, "Stok Kartı", 420, 160)
            Kart = New Kart(t)
            Kart.Kur(Islemler.SirketName & "..STKKART", "STKKOD", "Stok Kodu", "STKCINS", "Cinsi", "STKBRM", "Birimi")
            btnKaydet = Buton(Me, "btnKaydet", "Kaydet")
            AddHandler Buton(Me, "btnKapat", "Kapat").Click, Sub() Close()
        End Sub

        Public ReadOnly Property Alan(kolon As String) As Control
            Get
                Return Kart.Kutular(kolon)
            End Get
        End Property

        ''' <summary>Shows the stock card with this code.</summary>
        Public Sub Eski_stok(kod As String)
            If Not Kart.Oku(kod) Then
                Kart.Ata("STKKOD", kod)
                Vt.Msg.Mesaj("Stok Kartı Bulunamadı: " & kod, True)
            End If
        End Sub

        Public Function Kaydet() As Boolean
            Try
                If Not Kart.Kaydet() Then Return False
                Vt.Msg.Mesaj(Vt.Msg.Saved, False)
                Return True
            Catch ex As Exception
                Vt.Msg.Hata(ex)
                Return False
            End Try
        End Function

        Private Sub btnKaydet_Click(sender As Object, e As EventArgs) Handles btnKaydet.Click
            Kaydet()
        End Sub
    End Class

End Namespace

Namespace ObredexOrderForms

    Public Class FrmSiparis
        Inherits Form
        Public Baslik As New DataTable
        Public Satirlar As New DataGridView With {.Name = "Satirlar", .ReadOnly = True, .AllowUserToAddRows = False,
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells}
        Private ReadOnly Alanlar As TableLayoutPanel
        Private ReadOnly Kutular As New Dictionary(Of String, TextBox)

        Public Sub New()
            Alanlar = Duzen(Me, "Sipariş", 720, 480)
            For Each a In {"SIPFISREFNO|Ref No", "SIPFISTAR|Tarih", "SIPFISEVRAKNO1|Evrak No", "SIPFISCARKOD|Cari Kodu",
                           "SIPFISCARUNVAN|Ünvanı", "SIPFISTERMINTAR|Termin", "SIPFISACIKLAMA1|Açıklama"}
                Dim p = a.Split("|"c)
                Kutular(p(0)) = Satir(Alanlar, p(1), New TextBox With {.Name = "txt" & p(0), .ReadOnly = True})
            Next
            Alanlar.RowCount += 1
            Alanlar.RowStyles.Add(New RowStyle(SizeType.Percent, 100))
            Alanlar.Controls.Add(Satirlar, 0, Alanlar.RowCount - 1)
            Alanlar.SetColumnSpan(Satirlar, 2)
            Satirlar.Dock = DockStyle.Fill
            AddHandler Buton(Me, "btnKapat", "Kapat").Click, Sub() Close()
        End Sub

        Public ReadOnly Property Alan(kolon As String) As TextBox
            Get
                Return Kutular(kolon)
            End Get
        End Property

        ''' <summary>Shows the order refNo: its header fields and its lines in SIPHARSIRANO order.</summary>
        Public Sub Eski(refNo As Object)
            Baslik = Vt.Tablo("SELECT * FROM " & Islemler.SirketName & "..SIPFIS WHERE SIPFISREFNO=@ref", "@ref", refNo)
            If Baslik.Rows.Count = 0 Then
                Vt.Msg.Mesaj("Sipariş Bulunamadı: " & refNo.ToString, True)
                Exit Sub
            End If
            Text = "Sipariş - " & refNo.ToString
            For Each k In Kutular
                If Baslik.Columns.Contains(k.Key) Then k.Value.Text = Baslik.Rows(0)(k.Key).ToString.Trim
            Next
            Satirlar.DataSource = Vt.Tablo("SELECT * FROM " & Islemler.SirketName & "..SIPHAR WHERE SIPHARREFNO=@ref ORDER BY SIPHARSIRANO", "@ref", refNo)
        End Sub
    End Class

End Namespace
