' Stands in for SQL Server's type system: declared types, conversions (CAST/CONVERT styles),
' date arithmetic and string functions, as SQLite functions the translated T-SQL calls.
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' Parses declared SQL Server type names into name, length, precision and scale. It also supplies
''' the conversions, date arithmetic, LIKE and string helpers that act as SQL Server built-ins.
''' Values pass as Long, Double, String, Byte() or DateTime, and dates are returned as text. Failed
''' conversions throw SqlHata with SQL Server's error number.
''' </summary>
Public Class Tip
    Public Ad As String = "nvarchar"   ' lower-case base name
    Public Uzun As Integer = 4000      ' characters or bytes; -1 = max
    Public P As Integer = 18
    Public S As Integer = 0

    Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

    Public Shared Function Coz(s As String) As Tip
        Dim t As New Tip
        If String.IsNullOrWhiteSpace(s) Then Return t
        s = s.Trim.Trim(""""c).ToLowerInvariant
        Dim m = Regex.Match(s, "^\s*([a-z_0-9 ]+?)\s*(\(\s*([a-z0-9]+)\s*(,\s*([0-9]+)\s*)?\))?\s*$")
        If Not m.Success Then Return t
        t.Ad = m.Groups(1).Value.Trim
        If t.Ad = "character varying" Then t.Ad = "varchar"
        If t.Ad = "integer" Then t.Ad = "int"
        If t.Ad = "double precision" Then t.Ad = "float"
        If t.Ad = "dec" Then t.Ad = "decimal"
        Dim a = m.Groups(3).Value
        Select Case t.Ad
            Case "decimal", "numeric"
                t.P = If(a = "", 18, CInt(a))
                t.S = If(m.Groups(5).Value = "", 0, CInt(m.Groups(5).Value))
            Case "money" : t.P = 19 : t.S = 4
            Case "smallmoney" : t.P = 10 : t.S = 4
            Case "char", "varchar", "nchar", "nvarchar", "binary", "varbinary"
                ' A missing length becomes 30 here in every context; SQL Server uses 30 only in
                ' CAST and CONVERT and 1 in declarations.
                t.Uzun = If(a = "", If(t.Ad.StartsWith("var") OrElse t.Ad.StartsWith("nvar"), 30, 1), If(a = "max", -1, CInt(a)))
            Case "text", "ntext", "image", "xml" : t.Uzun = -1
        End Select
        Return t
    End Function

    Public Shared Function MetinTipi(s As String) As Boolean
        If String.IsNullOrEmpty(s) Then Return False
        Dim a = Coz(s).Ad
        Return a = "char" OrElse a = "varchar" OrElse a = "nchar" OrElse a = "nvarchar" OrElse a = "text" OrElse a = "ntext" OrElse a = "sysname" OrElse a = "xml" OrElse a = "uniqueidentifier"
    End Function

    Public ReadOnly Property Metin As Boolean
        Get
            Return MetinTipi(Ad)
        End Get
    End Property
    Public ReadOnly Property Tarih As Boolean
        Get
            Return Ad = "datetime" OrElse Ad = "smalldatetime" OrElse Ad = "date" OrElse Ad = "datetime2" OrElse Ad = "time" OrElse Ad = "datetimeoffset"
        End Get
    End Property
    Public ReadOnly Property Ondalik As Boolean
        Get
            Return Ad = "decimal" OrElse Ad = "numeric" OrElse Ad = "money" OrElse Ad = "smallmoney"
        End Get
    End Property
    Public ReadOnly Property Tamsayi As Boolean
        Get
            Return Ad = "int" OrElse Ad = "bigint" OrElse Ad = "smallint" OrElse Ad = "tinyint"
        End Get
    End Property
    Public ReadOnly Property Ikili As Boolean
        Get
            Return Ad = "binary" OrElse Ad = "varbinary" OrElse Ad = "image" OrElse Ad = "timestamp" OrElse Ad = "rowversion"
        End Get
    End Property

    ' SQLite column type for a declared SQL Server type (affinity only; the real type is kept aside).
    Public Function SqliteTipi() As String
        If Tamsayi OrElse Ad = "bit" Then Return "INTEGER"
        If Ondalik Then Return "NUMERIC"
        If Ad = "float" OrElse Ad = "real" Then Return "REAL"
        If Ikili Then Return "BLOB"
        Return "TEXT"
    End Function

    ' ---------------- values ----------------

    Public Shared Function Bos(o As Object) As Boolean
        Return o Is Nothing OrElse TypeOf o Is DBNull
    End Function

    Shared ReadOnly Bicimler As String() = {
        "yyyy-MM-dd HH:mm:ss.fff", "yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm", "yyyy-MM-dd",
        "yyyy-MM-ddTHH:mm:ss.FFFFFFF", "yyyy-MM-ddTHH:mm:ss", "yyyyMMdd", "yyyyMMdd HH:mm", "yyyyMMdd HH:mm:ss", "yyyyMMdd HH:mm:ss.FFF",
        "dd.MM.yyyy", "dd.MM.yyyy HH:mm", "dd.MM.yyyy HH:mm:ss", "d.M.yyyy", "d.M.yyyy HH:mm:ss", "d.M.yyyy H:mm:ss",
        "yyyy.MM.dd", "yyyy.MM.dd HH:mm:ss", "dd/MM/yyyy", "dd/MM/yyyy HH:mm:ss", "yyyy/MM/dd", "yyyy/MM/dd HH:mm:ss",
        "HH:mm:ss", "HH:mm", "HH:mm:ss.FFF", "HH:mm:ss:FFF", "dd-MM-yyyy", "MMM d yyyy h:mmtt", "MMM  d yyyy h:mmtt"}

    Public Shared ReadOnly Taban As New DateTime(1900, 1, 1)

    Public Shared Function TarihCoz(o As Object) As DateTime?
        If Bos(o) Then Return Nothing
        If TypeOf o Is DateTime Then Return CDate(o)
        If TypeOf o Is Long OrElse TypeOf o Is Integer Then Return Taban.AddDays(CDbl(o))
        If TypeOf o Is Double Then Return Taban.AddDays(CDbl(o))
        Dim s = o.ToString.Trim
        If s = "" Then Return Taban
        Dim d As DateTime
        If DateTime.TryParseExact(s, Bicimler, Inv, DateTimeStyles.AllowWhiteSpaces Or DateTimeStyles.NoCurrentDateDefault, d) Then
            If d.Year = 1 AndAlso d.Month = 1 AndAlso d.Day = 1 Then d = Taban.Add(d.TimeOfDay)
            Return d
        End If
        If DateTime.TryParse(s, Inv, DateTimeStyles.AllowWhiteSpaces, d) Then Return d
        Return Nothing
    End Function

    Public Shared Function TarihYaz(d As DateTime) As String
        Return d.ToString("yyyy-MM-dd HH:mm:ss.fff", Inv)
    End Function

    Public Shared Function SayiCoz(o As Object) As Double?
        If Bos(o) Then Return Nothing
        Select Case True
            Case TypeOf o Is Long, TypeOf o Is Integer, TypeOf o Is Double, TypeOf o Is Decimal, TypeOf o Is Single, TypeOf o Is Short, TypeOf o Is Byte
                Return CDbl(o)
            Case TypeOf o Is Boolean : Return If(CBool(o), 1, 0)
            Case TypeOf o Is DateTime : Return (CDate(o) - Taban).TotalDays
        End Select
        Dim s = o.ToString.Trim
        If s = "" Then Return 0
        Dim d As Double
        If Double.TryParse(s, NumberStyles.Float, Inv, d) Then Return d
        Return Nothing
    End Function

    Public Shared Function MetinYaz(o As Object) As String
        If Bos(o) Then Return Nothing
        If TypeOf o Is Double Then
            Dim d = CDbl(o)
            If d = Math.Floor(d) AndAlso Math.Abs(d) < 1.0E+15 Then Return CLng(d).ToString(Inv)
            Return d.ToString("0.###############", Inv)
        End If
        If TypeOf o Is Byte() Then Return Encoding.UTF8.GetString(CType(o, Byte()))
        If TypeOf o Is DateTime Then Return TarihYaz(CDate(o))
        Return Convert.ToString(o, Inv)
    End Function

    ' CONVERT(type, x, style) / CAST(x AS type): result as a SQLite value (Long, Double, String, Byte(), Nothing).
    Public Shared Function Donustur(tipAd As String, x As Object, stil As Object) As Object
        If Bos(x) Then Return Nothing
        Dim t = Coz(tipAd)
        If t.Tarih Then
            Dim d = TarihCoz(x)
            If d Is Nothing Then Throw New SqlHata(241, "Conversion failed when converting date and/or time from character string.")
            If t.Ad = "date" Then Return TarihYaz(d.Value.Date)
            Return TarihYaz(d.Value)
        End If
        If t.Tamsayi OrElse t.Ad = "bit" Then
            Dim n = SayiCoz(x)
            If n Is Nothing Then Throw New SqlHata(245, "Conversion failed when converting the varchar value '" & MetinYaz(x) & "' to data type " & t.Ad & ".")
            If t.Ad = "bit" Then Return If(n.Value <> 0, 1L, 0L)
            ' Truncates without a range check and accepts strings like '1.7', which SQL Server
            ' rejects with error 245.
            Return CLng(Math.Truncate(n.Value))
        End If
        If t.Ondalik Then
            ' An empty string becomes 0 here and precision is never checked; SQL Server raises
            ' error 8114 or an overflow.
            Dim n = SayiCoz(x)
            If n Is Nothing Then Throw New SqlHata(8114, "Error converting data type varchar to numeric.")
            Return Math.Round(n.Value, t.S, MidpointRounding.AwayFromZero)
        End If
        If t.Ad = "float" OrElse t.Ad = "real" Then
            Dim n = SayiCoz(x)
            If n Is Nothing Then Throw New SqlHata(8114, "Error converting data type varchar to float.")
            Return n.Value
        End If
        If t.Ikili Then
            If TypeOf x Is Byte() Then Return x
            Return Encoding.UTF8.GetBytes(MetinYaz(x))
        End If
        ' to a string
        Dim s As String
        Dim st = If(Bos(stil), -1, CInt(SayiCoz(stil).GetValueOrDefault(-1)))
        If st >= 0 AndAlso TypeOf x Is String Then
            Dim d = TarihCoz(x)
            s = If(d Is Nothing, CStr(x), TarihBicim(d.Value, st))
        ElseIf TypeOf x Is DateTime Then
            s = TarihBicim(CDate(x), If(st < 0, 121, st))
        Else
            s = MetinYaz(x)
        End If
        Dim uz = t.Uzun
        If uz > 0 AndAlso s.Length > uz Then s = s.Substring(0, uz)
        If (t.Ad = "char" OrElse t.Ad = "nchar") AndAlso uz > 0 AndAlso s.Length < uz Then s = s.PadRight(uz)
        Return s
    End Function

    Public Shared Function TarihBicim(d As DateTime, stil As Integer) As String
        Select Case stil
            Case 104 : Return d.ToString("dd.MM.yyyy", Inv)
            Case 4 : Return d.ToString("dd.MM.yy", Inv)
            Case 103 : Return d.ToString("dd/MM/yyyy", Inv)
            Case 3 : Return d.ToString("dd/MM/yy", Inv)
            Case 101 : Return d.ToString("MM/dd/yyyy", Inv)
            Case 102 : Return d.ToString("yyyy.MM.dd", Inv)
            Case 105 : Return d.ToString("dd-MM-yyyy", Inv)
            Case 108, 8 : Return d.ToString("HH:mm:ss", Inv)
            Case 114, 14 : Return d.ToString("HH:mm:ss:fff", Inv)
            Case 112 : Return d.ToString("yyyyMMdd", Inv)
            Case 120, 20 : Return d.ToString("yyyy-MM-dd HH:mm:ss", Inv)
            Case 121, 21 : Return d.ToString("yyyy-MM-dd HH:mm:ss.fff", Inv)
            Case 23 : Return d.ToString("yyyy-MM-dd", Inv)
            Case 126, 127 : Return d.ToString("yyyy-MM-ddTHH:mm:ss.fff", Inv)
            ' Other and invalid styles fall back to this form, without SQL Server's space-padding
            ' of day and hour in style 100; SQL Server rejects an invalid style.
            Case Else : Return d.ToString("MMM d yyyy h:mmtt", Inv)
        End Select
    End Function

    Public Shared Function TarihEkle(parca As String, n As Object, x As Object) As Object
        Dim d = TarihCoz(x)
        Dim k = SayiCoz(n)
        If d Is Nothing OrElse k Is Nothing Then Return Nothing
        Dim i = CLng(Math.Truncate(k.Value))
        Dim v = d.Value
        Select Case parca.ToLowerInvariant
            Case "year", "yy", "yyyy" : v = v.AddYears(CInt(i))
            Case "quarter", "qq", "q" : v = v.AddMonths(CInt(i * 3))
            Case "month", "mm", "m" : v = v.AddMonths(CInt(i))
            Case "day", "dd", "d", "dayofyear", "dy", "y", "weekday", "dw", "w" : v = v.AddDays(i)
            Case "week", "wk", "ww" : v = v.AddDays(i * 7)
            Case "hour", "hh" : v = v.AddHours(i)
            Case "minute", "mi", "n" : v = v.AddMinutes(i)
            Case "second", "ss", "s" : v = v.AddSeconds(i)
            Case "millisecond", "ms" : v = v.AddMilliseconds(i)
        End Select
        Return TarihYaz(v)
    End Function

    Public Shared Function TarihFark(parca As String, a As Object, b As Object) As Object
        Dim x = TarihCoz(a), y = TarihCoz(b)
        If x Is Nothing OrElse y Is Nothing Then Return Nothing
        Dim p = x.Value, q = y.Value
        Select Case parca.ToLowerInvariant
            Case "year", "yy", "yyyy" : Return CLng(q.Year - p.Year)
            Case "month", "mm", "m" : Return CLng((q.Year - p.Year) * 12 + q.Month - p.Month)
            Case "day", "dd", "d" : Return CLng((q.Date - p.Date).TotalDays)
            ' These count whole elapsed units, and parts like week fall back to milliseconds; SQL
            ' Server's DATEDIFF counts boundaries crossed.
            Case "hour", "hh" : Return CLng(Math.Floor((q - p).TotalHours))
            Case "minute", "mi", "n" : Return CLng(Math.Floor((q - p).TotalMinutes))
            Case "second", "ss", "s" : Return CLng(Math.Floor((q - p).TotalSeconds))
            Case Else : Return CLng((q - p).TotalMilliseconds)
        End Select
    End Function

    Public Shared Function TarihParca(parca As String, a As Object) As Object
        Dim x = TarihCoz(a)
        If x Is Nothing Then Return Nothing
        Dim d = x.Value
        Select Case parca.ToLowerInvariant
            Case "year", "yy", "yyyy" : Return CLng(d.Year)
            Case "month", "mm", "m" : Return CLng(d.Month)
            Case "day", "dd", "d" : Return CLng(d.Day)
            Case "hour", "hh" : Return CLng(d.Hour)
            Case "minute", "mi", "n" : Return CLng(d.Minute)
            Case "second", "ss", "s" : Return CLng(d.Second)
            Case "weekday", "dw" : Return CLng(d.DayOfWeek) + 1
            Case "dayofyear", "dy", "y" : Return CLng(d.DayOfYear)
            Case Else : Return CLng(d.Millisecond)
        End Select
    End Function

    Shared ReadOnly Desenler As New Dictionary(Of String, Regex)

    ' SQL Server LIKE: % _ [abc] [^a-z], case-insensitive.
    Public Shared Function Benzer(desen As Object, deger As Object, Optional kacis As Object = Nothing) As Object
        If Bos(desen) OrElse Bos(deger) Then Return Nothing
        Dim p = Katla(MetinYaz(desen))
        Dim k = If(Bos(kacis), "", MetinYaz(kacis))
        Dim anahtar = p & ChrW(0) & k
        Dim r As Regex = Nothing
        SyncLock Desenler
            If Not Desenler.TryGetValue(anahtar, r) Then
                Dim sb As New StringBuilder("^")
                Dim i = 0
                While i < p.Length
                    Dim c = p(i)
                    If k <> "" AndAlso c = k(0) AndAlso i + 1 < p.Length Then
                        sb.Append(Regex.Escape(p(i + 1).ToString)) : i += 2 : Continue While
                    End If
                    Select Case c
                        Case "%"c : sb.Append(".*")
                        Case "_"c : sb.Append(".")
                        Case "["c
                            Dim j = p.IndexOf("]"c, i + 1)
                            If j < 0 Then
                                sb.Append("\[")
                            Else
                                Dim ic = p.Substring(i + 1, j - i - 1)
                                Dim neg = ic.StartsWith("^")
                                If neg Then ic = ic.Substring(1)
                                sb.Append("[").Append(If(neg, "^", "")).Append(ic.Replace("\", "\\").Replace("[", "\[")).Append("]")
                                i = j
                            End If
                        Case Else : sb.Append(Regex.Escape(c.ToString))
                    End Select
                    i += 1
                End While
                sb.Append("$")
                r = New Regex(sb.ToString, RegexOptions.IgnoreCase Or RegexOptions.Singleline Or RegexOptions.CultureInvariant)
                Desenler(anahtar) = r
            End If
        End SyncLock
        Return If(r.IsMatch(Katla(MetinYaz(deger))), 1L, 0L)
    End Function

    Public Shared Function Uzunluk(x As Object) As Object
        If Bos(x) Then Return Nothing
        Return CLng(MetinYaz(x).TrimEnd(" "c).Length)
    End Function

    Public Shared Function AltMetin(x As Object, bas As Object, uz As Object) As Object
        If Bos(x) OrElse Bos(bas) OrElse Bos(uz) Then Return Nothing
        Dim s = MetinYaz(x)
        Dim b = CLng(SayiCoz(bas).GetValueOrDefault(1)), n = CLng(SayiCoz(uz).GetValueOrDefault(0))
        Dim son = b + n   ' exclusive, 1-based
        If b < 1 Then b = 1
        If son > s.Length + 1 Then son = s.Length + 1
        ' A negative length gives "" here; SQL Server raises an invalid length error.
        If son <= b Then Return ""
        Return s.Substring(CInt(b - 1), CInt(son - b))
    End Function

    Public Shared Function Karsilastir(a As String, b As String) As Integer
        Return String.CompareOrdinal(Katla(a.TrimEnd(" "c)), Katla(b.TrimEnd(" "c)))
    End Function

    ' Case folding for a Turkish case-insensitive collation: I, i, ı and İ compare equal.
    Public Shared Function Katla(s As String) As String
        ' SQL Server's Turkish collations keep i/İ and ı/I as separate case pairs rather than
        ' folding all four together.
        Return s.Replace("ı"c, "i"c).Replace("İ"c, "i"c).ToLowerInvariant
    End Function
End Class

Public Class SqlHata
    Inherits Exception
    Public Numara As Integer
    Public Sub New(numara As Integer, mesaj As String)
        MyBase.New(mesaj)
        Me.Numara = numara
    End Sub
End Class
