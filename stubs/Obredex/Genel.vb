' Stand-in for the maker's library ObredexCommon: ObredexCommon.Obredex.Enums (module numbers and
' print design modules), Obredex.Convert, Obredex.Data.DataFill, Obredex.IO.FileSystem (a folder's
' listing) and Obredex.Views.DovizKurlari (the day's exchange rates from DOVIZKUR). Written from the callers.
Imports System.IO

Namespace ObredexCommon.Obredex.Enums
    Public Enum Moduller
        Firma = 1
        Cari = 2
        Satis = 3
        Gelir = 4
        Ihracat = 5
        Taldelor = 6
        Lantek = 7
        LantekProje = 8
        LantekTeklif = 9
        LantekPlan = 10
    End Enum
End Namespace

Namespace ObredexCommon.Obredex.Enums.Design
    Public Enum Moduller
        FrmLantekTeklif = 1
        PLANLAMATLF = 2
    End Enum
End Namespace

Namespace ObredexCommon.Obredex
    ''' <summary>A file that imports ObredexCommon.Obredex reaches Convert.ToSingle through this.</summary>
    Public Class Convert
        Public Shared Function ToSingle(value As Object) As Single
            Return System.Convert.ToSingle(value)
        End Function
    End Class
End Namespace

Namespace ObredexCommon.Obredex.Data
    Public Class DataFill
    End Class
End Namespace

Namespace ObredexCommon.Obredex.IO
    Public Class FileSystem
        ''' <summary>The blank 16 x 16 placeholder that the program's own listing shows for a folder or file.</summary>
        Private Shared ReadOnly Resim As Image = New Bitmap(16, 16)
        ''' <summary>
        ''' The subfolders (size 0, no extension) and then the files (size in KB) of path, in the
        ''' columns that Islemler.klasoryukle gives, so the same grid shows both.
        ''' </summary>
        Public Shared Function FolderDatatable(path As String) As DataTable
            Dim dt As New DataTable
            dt.Columns.Add("name", GetType(String))
            dt.Columns.Add("boyut", GetType(Decimal))
            dt.Columns.Add("tarih", GetType(Date))
            dt.Columns.Add("uzanti", GetType(String))
            dt.Columns.Add("resim", GetType(Image))
            dt.Columns.Add("fullname", GetType(String))
            dt.Columns.Add("fullname2", GetType(String))
            For Each d In New DirectoryInfo(path).GetDirectories()
                dt.Rows.Add(d.Name, 0D, d.CreationTime, "", Resim, d.FullName, d.LastWriteTime.ToString)
            Next
            For Each f In New DirectoryInfo(path).GetFiles()
                dt.Rows.Add(f.Name, CDec(f.Length / 1024), f.CreationTime, f.Extension, Resim, f.FullName, f.LastWriteTime.ToString)
            Next
            Return dt
        End Function
    End Class
End Namespace

Namespace ObredexCommon.Obredex.Views
    Public Class DovizKurlari
        ''' <summary>
        ''' For each currency, its latest rate dated up to today: columns DOVKURID, DOVKURKOD (1),
        ''' DOVKURADI, DOVKURTAR, DOVKURALIS, DOVKURSATIS (5).
        ''' </summary>
        Public ReadOnly Property List As DataTable
            Get
                Dim dt As New DataTable
                Using cnn As New SqlConnection(Islemler.Command.Connection.ConnectionString)
                    Dim cmd As New SqlCommand("SELECT DOVKURID,DOVKURKOD,DOVKURADI,DOVKURTAR,DOVKURALIS,DOVKURSATIS FROM " &
                                              Islemler.SirketName & "..DOVIZKUR ORDER BY DOVKURTAR DESC,DOVKURID DESC", cnn)
                    Call New SqlDataAdapter(cmd).Fill(dt)
                End Using
                Dim sonuc As DataTable = dt.Clone()
                Dim gorulen As New List(Of String)
                For Each r As DataRow In dt.Rows
                    Dim kod As String = r("DOVKURKOD").ToString.Trim
                    If IsDBNull(r("DOVKURTAR")) OrElse CDate(r("DOVKURTAR")) >= Date.Today.AddDays(1) OrElse gorulen.Contains(kod) Then Continue For
                    gorulen.Add(kod)
                    sonuc.ImportRow(r)
                Next
                Return sonuc
            End Get
        End Property
    End Class
End Namespace
