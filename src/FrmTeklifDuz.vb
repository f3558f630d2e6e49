Imports System.Data.SqlClient

''' <summary>
''' Plain (1) or process (2) quotation: header from TSACTEKFIS, lines from TSACTEKHAR (TEKHARREFNO
''' joins TEKFISREFNO, as in the list's print query). Opened by the quotation list, the customer
''' request and the planning screen; nothing saves from it.
''' </summary>
Partial Public Class FrmTeklifDuz
    Inherits DevExpress.XtraEditors.XtraForm

    Dim Baglanti As New SqlConnection
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)
    Dim TeklifTipi As Integer = 1

    Sub New()
        Me.New(1)
    End Sub

    ''' <summary>
    ''' tip 1 opens a plain quotation, 2 a process quotation (its lines show the process column).
    ''' </summary>
    Sub New(ByVal tip As Integer)
        InitializeComponent()
        Baglanti.ConnectionString = ObredexCommon.Islemler.Command.Connection.ConnectionString
        TipAyarla(tip)
    End Sub

    Private Sub TipAyarla(ByVal tip As Integer)
        TeklifTipi = If(tip = 2, 2, 1)
        Me.Text = If(TeklifTipi = 1, "Düz Teklif", "Prosesli Teklif")
        GridColumn2.Visible = (TeklifTipi = 2)
    End Sub

    ''' <summary>
    ''' A new empty quotation of the form's type: no customer, today's date, TL, empty lines.
    ''' Callers pass 2; the form keeps no other state for a new quotation.
    ''' </summary>
    Public Sub Yeni_teklifduz(ByVal kaynak As Integer)
        Try
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Baglanti.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglanti
            cmd.CommandText = "select top 1 * from " & ObredexCommon.Islemler.Taldelor.TaldelorName & "..TSACTEKHAR WHERE 1=0"
            Dim dt As New DataTable
            Dim adapter As New SqlDataAdapter(cmd)
            adapter.Fill(dt)
            GridControl1.DataSource = dt
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()

            txtrefno.Text = ""
            txtevrakno.Text = ""
            txttarih.Text = Now.ToString("dd.MM.yyyy")
            txttalepno.Text = ""
            txtcarkod.Text = ""
            txtcarunvan.Text = ""
            txtcaryetkili.Text = ""
            txtkarttipi.Text = ""
            txtteslimtar.Text = ""
            txtodemesekli.Text = ""
            txtvadetar.Text = ""
            txtgecerlilik.Text = ""
            txtteslimatsekli.Text = ""
            txtdovkod.Text = "TL"
            txtdovkuru.Text = "1"
            txtnot.Text = ""
            txttoplam.Text = "0,00"
            txtkdvtop.Text = "0,00"
            txtgentoplam.Text = "0,00"
        Catch ex As Exception
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads a saved quotation's header and lines by TEKFISREFNO; the window takes the saved type.
    ''' </summary>
    Public Sub Eski_teklifduz(ByVal refno As Integer)
        Try
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Baglanti.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglanti
            cmd.Parameters.AddWithValue("@refno", refno)
            cmd.CommandText = "select * from " & ObredexCommon.Islemler.Taldelor.TaldelorName & "..TSACTEKFIS WITH(NOLOCK) WHERE TEKFISREFNO=@refno"
            Dim fis As New DataTable
            Dim adapter As New SqlDataAdapter(cmd)
            adapter.Fill(fis)
            If fis.Rows.Count = 0 Then
                If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                Msg.Mesaj("Teklif Bulunamadı ...", True)
                Exit Sub
            End If
            Dim r As DataRow = fis.Rows(0)
            TipAyarla(If(r("TEKFISTIP").ToString.Trim = "2", 2, 1))
            txtrefno.Text = r("TEKFISREFNO").ToString.Trim
            txtevrakno.Text = r("TEKFISEVRAKNO").ToString.Trim
            txttarih.Text = Tarih(r("TEKFISTAR"))
            txttalepno.Text = r("TEKFISTALEPNO").ToString.Trim
            txtcarkod.Text = r("TEKFISCARKOD").ToString.Trim
            txtcarunvan.Text = r("TEKFISUNVAN").ToString.Trim
            txtcaryetkili.Text = r("TEKFISCARYETKILI").ToString.Trim
            txtkarttipi.Text = If(r("TEKFISKARTTIPI").ToString.Trim = "1", "Kayıtlı", "Kayıtsız")
            txtteslimtar.Text = Tarih(r("TEKFISTERMINTAR"))
            txtodemesekli.Text = r("TEKFISODEMETIPI").ToString.Trim
            txtvadetar.Text = Tarih(r("TEKFISVADETAR"))
            txtgecerlilik.Text = r("TEKFISGECERLILIKSURESI").ToString.Trim
            txtteslimatsekli.Text = r("TEKFISTESLIMATTIPI").ToString.Trim
            txtdovkod.Text = r("TEKFISDOVKOD").ToString.Trim
            txtdovkuru.Text = r("TEKFISDOVKURU").ToString.Trim
            txtnot.Text = r("TEKFISNOT").ToString.Trim
            ' Same choice of totals as the list: "Firesiz" prices use the first set, others the second.
            Dim ek As String = If(r("TEKFISFIYTIP").ToString.Trim = "Firesiz", "", "2")
            txttoplam.Text = Tutar(r("TEKFISTOPTUTAR" & ek))
            txtkdvtop.Text = Tutar(r("TEKFISTOPKDV" & ek))
            txtgentoplam.Text = Tutar(r("TEKFISGENTOPLAM" & ek))

            cmd.CommandText = "select * from " & ObredexCommon.Islemler.Taldelor.TaldelorName & "..TSACTEKHAR WITH(NOLOCK) WHERE TEKHARREFNO=@refno"
            Dim har As New DataTable
            adapter.Fill(har)
            GridControl1.DataSource = har
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
        Catch ex As Exception
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Puts the customer's code, title and contact on the quotation: "Kayıtlı" from CARKART, any
    ''' other type from SATKART.
    ''' </summary>
    Public Sub Carigetir_teklif(ByVal carkod As String, ByVal tipi As String)
        Try
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Baglanti.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglanti
            cmd.Parameters.AddWithValue("@carkod", carkod)
            If tipi = "Kayıtlı" Then
                cmd.CommandText = "select top 1 CARKOD,CARUNVAN,CARYETKILI from CARKART WITH(NOLOCK) WHERE CARKOD=@carkod"
            Else
                cmd.CommandText = "select top 1 SATKOD AS CARKOD,SATUNVAN AS CARUNVAN,SATYETKILI AS CARYETKILI from SATKART WITH(NOLOCK) WHERE SATKOD=@carkod"
            End If
            Dim dr As SqlDataReader = cmd.ExecuteReader
            If dr.Read() Then
                txtcarkod.Text = dr("CARKOD").ToString.Trim
                txtcarunvan.Text = dr("CARUNVAN").ToString.Trim
                txtcaryetkili.Text = dr("CARYETKILI").ToString.Trim
                txtkarttipi.Text = If(tipi = "Kayıtlı", "Kayıtlı", "Kayıtsız")
                dr.Close()
            Else
                dr.Close()
                Msg.Mesaj("Seçmiş Olduğunuz Kart Tabloda Kayıtlı Değil", True)
            End If
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
        Catch ex As Exception
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    ' A missing date or the 1900 placeholder shows blank, as in the list.
    Private Function Tarih(ByVal v As Object) As String
        If IsDBNull(v) OrElse v Is Nothing OrElse v.ToString.Trim = "" Then Return ""
        Dim d As Date = CDate(v)
        Return If(d.Year = 1900, "", d.ToString("dd.MM.yyyy"))
    End Function

    Private Function Tutar(ByVal v As Object) As String
        If IsDBNull(v) OrElse v.ToString.Trim = "" Then Return "0,00"
        Return CDec(v).ToString("n2")
    End Function

End Class
