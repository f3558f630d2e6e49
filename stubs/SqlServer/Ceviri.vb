' Stands in for SQL Server's T-SQL parser: turns the T-SQL that DrameVia and its stand-ins send
' into SQLite SQL, only as far as that T-SQL needs (rule-based, on tokens).
Imports System.Text

Public Enum TK
    Bosluk
    Str
    Id
    QId
    Num
    Var
    Op
End Enum

Public Class Tok
    Public K As TK
    Public T As String   ' text written out
    Public V As String   ' name (Id, QId, Var) or content (Str)
    Public Sub New(k As TK, t As String, Optional v As String = Nothing)
        Me.K = k : Me.T = t : Me.V = If(v, t)
    End Sub
    Public Function Kw(ParamArray ad() As String) As Boolean
        If K <> TK.Id Then Return False
        For Each a In ad
            If String.Equals(V, a, StringComparison.OrdinalIgnoreCase) Then Return True
        Next
        Return False
    End Function
    Public Function IsOp(s As String) As Boolean
        Return K = TK.Op AndAlso T = s
    End Function
    Public Overrides Function ToString() As String
        Return T
    End Function
End Class

Public Class Ceviri
    ' Column types known from the schema: column name (upper) -> SQL Server type.
    Public Shared KolonTipi As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

    Public Shared Function Parcala(s As String) As List(Of Tok)
        Dim l As New List(Of Tok)
        Dim i = 0, n = s.Length
        While i < n
            Dim c = s(i)
            If Char.IsWhiteSpace(c) Then
                Dim j = i
                While j < n AndAlso Char.IsWhiteSpace(s(j)) : j += 1 : End While
                l.Add(New Tok(TK.Bosluk, " ")) : i = j
            ElseIf c = "-"c AndAlso i + 1 < n AndAlso s(i + 1) = "-"c Then
                While i < n AndAlso s(i) <> vbLf : i += 1 : End While
                l.Add(New Tok(TK.Bosluk, " "))
            ElseIf c = "/"c AndAlso i + 1 < n AndAlso s(i + 1) = "*"c Then
                Dim j = s.IndexOf("*/", i + 2)
                i = If(j < 0, n, j + 2)
                l.Add(New Tok(TK.Bosluk, " "))
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < n AndAlso s(i + 1) = "'"c) Then
                If c <> "'"c Then i += 1
                Dim sb As New StringBuilder, j = i + 1
                While j < n
                    If s(j) = "'"c Then
                        If j + 1 < n AndAlso s(j + 1) = "'"c Then sb.Append("'"c) : j += 2 : Continue While
                        Exit While
                    End If
                    sb.Append(s(j)) : j += 1
                End While
                l.Add(New Tok(TK.Str, "'" & sb.ToString.Replace("'", "''") & "'", sb.ToString)) : i = j + 1
            ElseIf c = "["c OrElse c = """"c Then
                Dim kapa = If(c = "["c, "]"c, """"c)
                Dim sb As New StringBuilder, j = i + 1
                While j < n
                    If s(j) = kapa Then
                        If j + 1 < n AndAlso s(j + 1) = kapa Then sb.Append(kapa) : j += 2 : Continue While
                        Exit While
                    End If
                    sb.Append(s(j)) : j += 1
                End While
                Dim ad = sb.ToString
                l.Add(New Tok(TK.QId, """" & ad.Replace("""", """""") & """", ad)) : i = j + 1
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(s(i + 1)) AndAlso (l.Count = 0 OrElse Not (l(l.Count - 1).K = TK.Id OrElse l(l.Count - 1).K = TK.QId))) Then
                Dim j = i
                While j < n AndAlso (Char.IsDigit(s(j)) OrElse s(j) = "."c) : j += 1 : End While
                If j < n AndAlso (s(j) = "e"c OrElse s(j) = "E"c) AndAlso j + 1 < n AndAlso (Char.IsDigit(s(j + 1)) OrElse ((s(j + 1) = "+"c OrElse s(j + 1) = "-"c) AndAlso j + 2 < n AndAlso Char.IsDigit(s(j + 2)))) Then
                    j += 2
                    While j < n AndAlso Char.IsDigit(s(j)) : j += 1 : End While
                End If
                l.Add(New Tok(TK.Num, s.Substring(i, j - i))) : i = j
            ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "#"c OrElse c = "@"c Then
                Dim j = i + 1
                While j < n AndAlso (Char.IsLetterOrDigit(s(j)) OrElse s(j) = "_"c OrElse s(j) = "$"c OrElse s(j) = "#"c OrElse s(j) = "@"c) : j += 1 : End While
                Dim w = s.Substring(i, j - i)
                l.Add(New Tok(If(c = "@"c, TK.Var, TK.Id), w)) : i = j
            Else
                Dim iki = If(i + 1 < n, s.Substring(i, 2), "")
                If iki = "<>" OrElse iki = "!=" OrElse iki = ">=" OrElse iki = "<=" OrElse iki = "||" OrElse iki = "!<" OrElse iki = "!>" Then
                    l.Add(New Tok(TK.Op, iki)) : i += 2
                Else
                    l.Add(New Tok(TK.Op, c.ToString)) : i += 1
                End If
            End If
        End While
        Return l
    End Function

    ' Splits a batch into statements: at ';' and at a keyword that starts a new statement.
    Public Shared Function Cumleler(l As List(Of Tok)) As List(Of List(Of Tok))
        Dim r As New List(Of List(Of Tok))
        Dim cur As New List(Of Tok)
        Dim ilk As String = Nothing, values = False, setGoruldu = False, derin = 0
        Dim onceki As Tok = Nothing
        For Each t In l
            Dim yeni = False
            If t.K = TK.Op AndAlso t.T = "(" Then derin += 1
            If t.K = TK.Op AndAlso t.T = ")" Then derin -= 1
            If derin = 0 AndAlso t.IsOp(";") Then
                If cur.Count > 0 Then r.Add(cur)
                cur = New List(Of Tok) : ilk = Nothing : onceki = Nothing : Continue For
            End If
            If derin = 0 AndAlso t.K = TK.Id AndAlso ilk IsNot Nothing Then
                Dim u = t.V.ToUpperInvariant
                Select Case u
                    Case "SELECT"
                        yeni = Not (onceki IsNot Nothing AndAlso onceki.Kw("UNION", "ALL", "EXCEPT", "INTERSECT")) AndAlso
                               Not (ilk = "INSERT" AndAlso Not values) AndAlso Not (onceki IsNot Nothing AndAlso onceki.IsOp("(")) AndAlso
                               Not (ilk = "DECLARE" AndAlso onceki IsNot Nothing AndAlso onceki.IsOp("="))
                    Case "SET"
                        If ilk = "UPDATE" AndAlso Not setGoruldu Then setGoruldu = True Else yeni = True
                    Case "INSERT", "DELETE", "DECLARE", "USE", "IF", "BEGIN", "COMMIT", "ROLLBACK", "EXEC", "EXECUTE", "TRUNCATE", "PRINT", "UPDATE", "CREATE", "DROP", "ALTER", "RETURN"
                        yeni = Not (u = "UPDATE" AndAlso onceki IsNot Nothing AndAlso onceki.Kw("FOR")) AndAlso
                               Not (ilk = "BEGIN" AndAlso onceki IsNot Nothing AndAlso onceki.Kw("BEGIN") = False AndAlso False)
                    Case "VALUES"
                        values = True
                End Select
            End If
            If yeni Then
                r.Add(cur) : cur = New List(Of Tok) : ilk = Nothing
            End If
            If ilk Is Nothing AndAlso t.K <> TK.Bosluk Then
                ilk = If(t.K = TK.Id, t.V.ToUpperInvariant, "?") : values = False : setGoruldu = (ilk = "SET")
            End If
            cur.Add(t)
            If t.K <> TK.Bosluk Then onceki = t
        Next
        If cur.Exists(Function(x) x.K <> TK.Bosluk) Then r.Add(cur)
        Return r.Where(Function(c) c.Exists(Function(x) x.K <> TK.Bosluk)).ToList
    End Function

    Shared Function Sonraki(l As List(Of Tok), i As Integer) As Integer
        i += 1
        While i < l.Count AndAlso l(i).K = TK.Bosluk : i += 1 : End While
        Return i
    End Function

    Shared Function Onceki(l As List(Of Tok), i As Integer) As Integer
        i -= 1
        While i >= 0 AndAlso l(i).K = TK.Bosluk : i -= 1 : End While
        Return i
    End Function

    ' Index of the ')' matching the '(' at i.
    Public Shared Function Kapanis(l As List(Of Tok), i As Integer) As Integer
        Dim d = 0
        For j = i To l.Count - 1
            If l(j).IsOp("(") Then d += 1
            If l(j).IsOp(")") Then
                d -= 1
                If d = 0 Then Return j
            End If
        Next
        Return l.Count - 1
    End Function

    Shared Function Acilis(l As List(Of Tok), i As Integer) As Integer
        Dim d = 0
        For j = i To 0 Step -1
            If l(j).IsOp(")") Then d += 1
            If l(j).IsOp("(") Then
                d -= 1
                If d = 0 Then Return j
            End If
        Next
        Return 0
    End Function

    Shared Function Metin(l As IEnumerable(Of Tok)) As String
        Dim sb As New StringBuilder
        For Each t In l : sb.Append(t.T) : Next
        Return sb.ToString
    End Function

    ' Steps that keep T-SQL meaning: database prefixes, table hints, TOP.
    Public Shared Sub Sadelestir(l As List(Of Tok))
        Dim i = 0
        While i < l.Count
            Dim t = l(i)
            ' NAME..table, NAME.dbo.table, dbo.table
            If (t.K = TK.Id OrElse t.K = TK.QId) AndAlso i + 2 < l.Count AndAlso l(i + 1).IsOp(".") Then
                If l(i + 2).IsOp(".") AndAlso i + 3 < l.Count AndAlso (l(i + 3).K = TK.Id OrElse l(i + 3).K = TK.QId) Then
                    l.RemoveRange(i, 3) : Continue While
                End If
                If i + 4 < l.Count AndAlso (l(i + 2).K = TK.Id OrElse l(i + 2).K = TK.QId) AndAlso String.Equals(l(i + 2).V, "dbo", StringComparison.OrdinalIgnoreCase) AndAlso l(i + 3).IsOp(".") Then
                    l.RemoveRange(i, 4) : Continue While
                End If
                If String.Equals(t.V, "dbo", StringComparison.OrdinalIgnoreCase) AndAlso (i = 0 OrElse Not l(i - 1).IsOp(".")) Then
                    l.RemoveRange(i, 2) : Continue While
                End If
            End If
            ' WITH(NOLOCK)
            If t.Kw("WITH") Then
                Dim a = Sonraki(l, i)
                If a < l.Count AndAlso l(a).IsOp("(") Then
                    Dim b = Sonraki(l, a)
                    If b < l.Count AndAlso l(b).Kw("NOLOCK", "READUNCOMMITTED", "ROWLOCK", "UPDLOCK", "HOLDLOCK", "READPAST", "TABLOCK", "TABLOCKX", "XLOCK", "NOWAIT", "PAGLOCK") Then
                        Dim k = Kapanis(l, a)
                        l.RemoveRange(i, k - i + 1)
                        l.Insert(i, New Tok(TK.Bosluk, " "))
                        Continue While
                    End If
                End If
            End If
            ' TOP n  ->  LIMIT n at the end of that SELECT
            If t.Kw("TOP") Then
                Dim p = Onceki(l, i)
                If p >= 0 AndAlso l(p).Kw("SELECT", "DISTINCT") Then
                    Dim a = Sonraki(l, i)
                    Dim sayi As List(Of Tok)
                    Dim son As Integer
                    If l(a).IsOp("(") Then
                        son = Kapanis(l, a)
                        sayi = l.GetRange(a, son - a + 1)
                    Else
                        son = a
                        sayi = New List(Of Tok) From {l(a)}
                    End If
                    l.RemoveRange(i, son - i + 1)
                    l.Insert(i, New Tok(TK.Bosluk, " "))
                    ' end of this select: a ')' closing its level, or the end
                    Dim d = 0, j = i
                    While j < l.Count
                        If l(j).IsOp("(") Then d += 1
                        If l(j).IsOp(")") Then
                            If d = 0 Then Exit While
                            d -= 1
                        End If
                        j += 1
                    End While
                    Dim ek As New List(Of Tok) From {New Tok(TK.Bosluk, " "), New Tok(TK.Id, "LIMIT"), New Tok(TK.Bosluk, " ")}
                    ek.AddRange(sayi)
                    ek.Add(New Tok(TK.Bosluk, " "))
                    l.InsertRange(j, ek)
                    Continue While
                End If
            End If
            i += 1
        End While
    End Sub

    Shared ReadOnly MetinFonk As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "SUBSTRING", "LEFT", "RIGHT", "LTRIM", "RTRIM", "UPPER", "LOWER", "REPLACE", "STR", "RTRIM", "TRIM", "REPLICATE", "CONCAT", "sqlleft", "sqlright", "substr"}

    ' Is the operand ending at (or starting at) index i string-typed?
    Shared Function MetinMi(l As List(Of Tok), i As Integer, solda As Boolean, degiskenler As IDictionary(Of String, String), parametreler As IDictionary(Of String, Object)) As Boolean
        If i < 0 OrElse i >= l.Count Then Return False
        Dim t = l(i)
        Select Case t.K
            Case TK.Str : Return True
            Case TK.Num : Return False
            Case TK.Var
                Dim tp0 As String = Nothing
                If degiskenler IsNot Nothing AndAlso degiskenler.TryGetValue(t.V, tp0) Then Return Tip.MetinTipi(tp0)
                Dim v As Object = Nothing
                If parametreler IsNot Nothing AndAlso parametreler.TryGetValue(t.V, v) Then Return TypeOf v Is String
                Return False
            Case TK.Id, TK.QId
                If solda OrElse t.K = TK.QId Then
                    Dim tp1 As String = Nothing
                    If KolonTipi.TryGetValue(t.V, tp1) Then Return Tip.MetinTipi(tp1)
                    Return False
                End If
                ' right operand starting with a name: function call or column (maybe alias.column)
                Dim a = Sonraki(l, i)
                If a < l.Count AndAlso l(a).IsOp("(") Then Return FonkMetinMi(l, i, a)
                If a < l.Count AndAlso l(a).IsOp(".") Then Return MetinMi(l, Sonraki(l, a), True, degiskenler, parametreler)
                Dim tp As String = Nothing
                If KolonTipi.TryGetValue(t.V, tp) Then Return Tip.MetinTipi(tp)
                Return False
            Case TK.Op
                If solda AndAlso t.T = ")" Then
                    Dim a = Acilis(l, i)
                    Dim f = Onceki(l, a)
                    If f >= 0 AndAlso l(f).K = TK.Id AndAlso Not l(f).Kw("IN", "AND", "OR", "NOT", "WHEN", "THEN", "ELSE", "SELECT", "WHERE", "ON") Then Return FonkMetinMi(l, f, a)
                    Return IcMetinMi(l, a, i, degiskenler, parametreler)
                End If
                If Not solda AndAlso t.T = "(" Then Return IcMetinMi(l, i, Kapanis(l, i), degiskenler, parametreler)
        End Select
        Return False
    End Function

    Shared Function IcMetinMi(l As List(Of Tok), a As Integer, b As Integer, dg As IDictionary(Of String, String), pr As IDictionary(Of String, Object)) As Boolean
        ' a parenthesised group: a string if its first operand is
        Dim s = Sonraki(l, a)
        If s >= b Then Return False
        If l(s).Kw("SELECT") Then s = Sonraki(l, s)
        Return MetinMi(l, s, False, dg, pr)
    End Function

    Shared Function FonkMetinMi(l As List(Of Tok), f As Integer, a As Integer) As Boolean
        Dim ad = l(f).V
        If MetinFonk.Contains(ad) Then Return True
        If ad.Equals("CAST", StringComparison.OrdinalIgnoreCase) OrElse ad.Equals("CONVERT", StringComparison.OrdinalIgnoreCase) Then
            Dim k = Kapanis(l, a)
            Dim tp As String
            If ad.Equals("CAST", StringComparison.OrdinalIgnoreCase) Then
                tp = CastTipi(l, a, k)
            Else
                tp = ""
                Dim j = Sonraki(l, a)
                If j < l.Count Then tp = l(j).V
            End If
            Return Tip.MetinTipi(tp)
        End If
        If ad.Equals("ISNULL", StringComparison.OrdinalIgnoreCase) OrElse ad.Equals("ifnull", StringComparison.OrdinalIgnoreCase) OrElse ad.Equals("COALESCE", StringComparison.OrdinalIgnoreCase) Then
            Return MetinMi(l, Sonraki(l, a), False, Nothing, Nothing)
        End If
        Return False
    End Function

    Shared Function CastTipi(l As List(Of Tok), a As Integer, k As Integer) As String
        Dim d = 0, asI = -1
        For j = a + 1 To k - 1
            If l(j).IsOp("(") Then d += 1
            If l(j).IsOp(")") Then d -= 1
            If d = 0 AndAlso l(j).Kw("AS") Then asI = j
        Next
        If asI < 0 Then Return ""
        Return Metin(l.GetRange(asI + 1, k - asI - 1).Where(Function(x) x.K <> TK.Bosluk)).Trim
    End Function

    ' Rewrites functions and operators into SQLite (custom functions are made by Motor).
    Public Shared Sub Donustur(l As List(Of Tok), degiskenler As IDictionary(Of String, String), parametreler As IDictionary(Of String, Object))
        ' '+' between strings -> '||' (decided before names change)
        For i = 0 To l.Count - 1
            ' Whether + joins strings is guessed from its operands: if either side looks
            ' string-typed, it becomes ||. So '1' + 1 gives '11' here, whereas SQL Server converts
            ' by type precedence and adds, giving 2.
            If l(i).IsOp("+") Then
                Dim a = Onceki(l, i), b = Sonraki(l, i)
                If a >= 0 AndAlso Not (l(a).K = TK.Op AndAlso l(a).T <> ")") Then
                    If MetinMi(l, a, True, degiskenler, parametreler) OrElse MetinMi(l, b, False, degiskenler, parametreler) Then l(i) = New Tok(TK.Op, "||")
                End If
            End If
        Next
        Dim i2 = 0
        While i2 < l.Count
            Dim t = l(i2)
            If t.K = TK.Id Then
                Dim a = Sonraki(l, i2)
                Dim cagri = a < l.Count AndAlso l(a).IsOp("(")
                Dim u = t.V.ToUpperInvariant
                If cagri Then
                    Select Case u
                        Case "ISNULL" : l(i2) = New Tok(TK.Id, "ifnull")
                        Case "LEN" : l(i2) = New Tok(TK.Id, "sqllen")
                        Case "SUBSTRING" : l(i2) = New Tok(TK.Id, "sqlsubstring")
                        Case "YEAR", "MONTH", "DAY" : l(i2) = New Tok(TK.Id, "sql" & u.ToLowerInvariant)
                        Case "GETDATE" : l(i2) = New Tok(TK.Id, "sqlnow")
                        Case "LEFT", "RIGHT" : l(i2) = New Tok(TK.Id, "sql" & u.ToLowerInvariant)
                        Case "CHARINDEX" : l(i2) = New Tok(TK.Id, "sqlcharindex")
                        ' @@IDENTITY, SCOPE_IDENTITY() and IDENT_CURRENT('t') all become the same
                        ' @__ident, and the table argument is dropped. In SQL Server they differ
                        ' in scope: @@IDENTITY also sees triggers, and IDENT_CURRENT sees any
                        ' session.
                        Case "SCOPE_IDENTITY", "IDENT_CURRENT"
                            Dim k = Kapanis(l, a)
                            l.RemoveRange(i2, k - i2 + 1)
                            l.Insert(i2, New Tok(TK.Var, "@__ident"))
                        Case "DATEADD", "DATEDIFF", "DATEPART"
                            l(i2) = New Tok(TK.Id, "sql" & u.ToLowerInvariant)
                            Dim p = Sonraki(l, a)
                            l(p) = New Tok(TK.Str, "'" & l(p).V.ToLowerInvariant & "'", l(p).V)
                        Case "CONVERT"
                            Dim k = Kapanis(l, a)
                            Dim d = 0, virgul = -1
                            For j = a + 1 To k - 1
                                If l(j).IsOp("(") Then d += 1
                                If l(j).IsOp(")") Then d -= 1
                                If d = 0 AndAlso l(j).IsOp(",") Then virgul = j : Exit For
                            Next
                            If virgul > 0 Then
                                Dim tp = Metin(l.GetRange(a + 1, virgul - a - 1).Where(Function(x) x.K <> TK.Bosluk)).Trim.Trim(""""c)
                                l.RemoveRange(a + 1, virgul - a - 1)
                                l.Insert(a + 1, New Tok(TK.Str, "'" & tp & "'", tp))
                                l(i2) = New Tok(TK.Id, "sqlconvert")
                            End If
                        Case "CAST"
                            Dim k = Kapanis(l, a)
                            Dim d = 0, asI = -1
                            For j = a + 1 To k - 1
                                If l(j).IsOp("(") Then d += 1
                                If l(j).IsOp(")") Then d -= 1
                                If d = 0 AndAlso l(j).Kw("AS") Then asI = j
                            Next
                            If asI > 0 Then
                                Dim tp = Metin(l.GetRange(asI + 1, k - asI - 1).Where(Function(x) x.K <> TK.Bosluk)).Trim.Trim(""""c)
                                l.RemoveRange(asI, k - asI)
                                l.InsertRange(asI, {New Tok(TK.Op, ","), New Tok(TK.Str, "'" & tp & "'", tp)})
                                l(i2) = New Tok(TK.Id, "sqlcast")
                            End If
                    End Select
                End If
            ElseIf t.K = TK.Var AndAlso t.V.Equals("@@IDENTITY", StringComparison.OrdinalIgnoreCase) Then
                l(i2) = New Tok(TK.Var, "@__ident")
            ElseIf t.K = TK.Var AndAlso t.V.StartsWith("@@") Then
                l(i2) = New Tok(TK.Var, "@__" & t.V.Substring(2))
            End If
            i2 += 1
        End While
    End Sub

    ' ---- result column type hints, from the first SELECT's list ----

    ' Splits the select list of the first top-level SELECT into items; Nothing if there is none.
    Public Shared Function SecimListesi(l As List(Of Tok)) As List(Of List(Of Tok))
        Dim d = 0, bas = -1
        For i = 0 To l.Count - 1
            If l(i).IsOp("(") Then d += 1
            If l(i).IsOp(")") Then d -= 1
            If d = 0 AndAlso l(i).Kw("SELECT") Then bas = i + 1 : Exit For
        Next
        If bas < 0 Then Return Nothing
        Dim r As New List(Of List(Of Tok)), cur As New List(Of Tok)
        d = 0
        For i = bas To l.Count - 1
            Dim t = l(i)
            If t.IsOp("(") Then d += 1
            If t.IsOp(")") Then d -= 1
            If d = 0 AndAlso (t.Kw("FROM", "WHERE", "UNION", "ORDER", "GROUP", "INTO", "LIMIT", "HAVING")) Then Exit For
            If d = 0 AndAlso t.IsOp(",") Then r.Add(cur) : cur = New List(Of Tok) : Continue For
            If d = 0 AndAlso t.Kw("DISTINCT", "ALL") AndAlso r.Count = 0 AndAlso Not cur.Exists(Function(x) x.K <> TK.Bosluk) Then Continue For
            If t.K <> TK.Bosluk Then cur.Add(t)
        Next
        If cur.Count > 0 Then r.Add(cur)
        Return r
    End Function

    ' Removes a trailing alias from a select item (no whitespace tokens in it).
    Public Shared Function TakmaAdsiz(it As List(Of Tok)) As List(Of Tok)
        Dim n = it.Count
        If n >= 3 AndAlso it(n - 2).Kw("AS") Then Return it.GetRange(0, n - 2)
        If n >= 2 Then
            Dim s = it(n - 1), p = it(n - 2)
            If (s.K = TK.Id OrElse s.K = TK.QId OrElse s.K = TK.Str) AndAlso Not s.Kw("END") AndAlso
               (p.K <> TK.Op OrElse p.T = ")") AndAlso Not p.Kw("CASE", "WHEN", "THEN", "ELSE", "AND", "OR", "NOT") Then Return it.GetRange(0, n - 1)
            If s.Kw("END") = False AndAlso (s.K = TK.Id OrElse s.K = TK.QId) AndAlso p.Kw("END") Then Return it.GetRange(0, n - 1)
        End If
        Return it
    End Function

    ' SQL Server type of an expression (tokens without whitespace), or Nothing.
    Public Shared Function IfadeTipi(e As List(Of Tok), dg As IDictionary(Of String, String)) As String
        If e.Count = 0 Then Return Nothing
        Dim t = e(0)
        If e.Count = 1 Then
            Select Case t.K
                ' A string constant is always varchar here, while SQL Server types an N'...'
                ' constant as nvarchar.
                Case TK.Str : Return "varchar(" & Math.Max(1, t.V.Length) & ")"
                ' SQL Server types 1.50 as numeric(3,2), with the digit count as precision, and
                ' treats an integer constant above the int range as numeric. Here 1.50 gives
                ' numeric(18,2), and any literal of ten or more digits, such as 1000000000, gives
                ' bigint. 1e5 has no dot and gives int, where SQL Server gives float.
                Case TK.Num : Return If(t.T.Contains("."), "numeric(18," & (t.T.Length - t.T.IndexOf("."c) - 1) & ")", If(t.T.Length > 9, "bigint", "int"))
                Case TK.Id, TK.QId
                    Dim tp As String = Nothing
                    If KolonTipi.TryGetValue(t.V, tp) Then Return tp
                    Return Nothing
                Case TK.Var
                    Dim tp As String = Nothing
                    If t.V = "@__ident" Then Return "numeric(38,0)"
                    If dg IsNot Nothing AndAlso dg.TryGetValue(t.V, tp) Then Return tp
                    Return Nothing
            End Select
        End If
        If e.Count = 3 AndAlso e(1).IsOp(".") AndAlso (e(2).K = TK.Id OrElse e(2).K = TK.QId) Then Return IfadeTipi(New List(Of Tok) From {e(2)}, dg)
        If e.Count = 2 AndAlso e(0).IsOp("-") Then Return IfadeTipi(New List(Of Tok) From {e(1)}, dg)
        ' a whole group or a function call
        If t.IsOp("(") AndAlso Kapanis(e, 0) = e.Count - 1 Then
            Dim ic = e.GetRange(1, e.Count - 2)
            If ic.Count > 0 AndAlso ic(0).Kw("SELECT") Then
                Dim li = SecimListesi(ic)
                If li IsNot Nothing AndAlso li.Count > 0 Then Return IfadeTipi(TakmaAdsiz(li(0)), dg)
                Return Nothing
            End If
            Return IfadeTipi(ic, dg)
        End If
        If t.K = TK.Id AndAlso e.Count >= 3 AndAlso e(1).IsOp("(") AndAlso Kapanis(e, 1) = e.Count - 1 Then
            Dim ad = t.V.ToUpperInvariant
            Dim args = Argumanlar(e, 1)
            Select Case ad
                ' A CAST or CONVERT to varchar or nvarchar with no length gives the bare type name
                ' here, while SQL Server gives it length 30.
                Case "CAST" : Return CastTipi(e, 1, e.Count - 1)
                Case "CONVERT" : Return Metin(args(0)).Trim(""""c)
                Case "COUNT" : Return "int"
                Case "YEAR", "MONTH", "DAY", "LEN", "DATEDIFF", "DATEPART", "CHARINDEX" : Return "int"
                ' DATEADD always gives datetime here. In SQL Server it keeps the type of its date
                ' argument, so adding to a date column gives date.
                Case "GETDATE", "DATEADD" : Return "datetime"
                Case "SCOPE_IDENTITY", "IDENT_CURRENT" : Return "numeric(38,0)"
                Case "SUM", "MAX", "MIN", "ISNULL", "ABS", "ROUND", "COALESCE", "FLOOR", "CEILING"
                    Dim tp = IfadeTipi(args(0), dg)
                    If ad = "SUM" AndAlso tp IsNot Nothing Then
                        Dim b = Tip.Coz(tp)
                        If b.Ad = "tinyint" OrElse b.Ad = "smallint" OrElse b.Ad = "bit" Then Return "int"
                        If b.Ad = "decimal" OrElse b.Ad = "numeric" Then Return "decimal(38," & b.S & ")"
                    End If
                    ' For ISNULL and COALESCE, the first argument with a known type decides here,
                    ' while SQL Server types COALESCE by its highest-precedence argument.
                    If tp Is Nothing AndAlso args.Count > 1 AndAlso ad <> "SUM" Then tp = IfadeTipi(args(1), dg)
                    Return tp
                Case "AVG"
                    Dim tp = IfadeTipi(args(0), dg)
                    ' AVG of decimal always gives scale 6 here, while SQL Server keeps a larger
                    ' scale from the argument.
                    If tp IsNot Nothing AndAlso (tp.StartsWith("decimal") OrElse tp.StartsWith("numeric")) Then Return "decimal(38,6)"
                    If tp IsNot Nothing AndAlso Tip.Coz(tp).Ad.EndsWith("int") Then Return "int"
                    Return If(tp Is Nothing, Nothing, "float")
                ' These string functions always give nvarchar(4000) here. SQL Server derives the
                ' length from the argument and gives varchar for non-Unicode input.
                Case "SUBSTRING", "LEFT", "RIGHT", "LTRIM", "RTRIM", "UPPER", "LOWER", "REPLACE" : Return "nvarchar(4000)"
            End Select
            Return Nothing
        End If
        ' The first THEN or ELSE branch with a known type decides here, skipping a branch that is
        ' only ''. SQL Server gives a CASE the highest-precedence type among all its branches.
        If t.Kw("CASE") Then
            ' first THEN branch that tells its type, else the ELSE branch
            Dim d = 0
            For i = 1 To e.Count - 1
                If e(i).IsOp("(") Then d += 1
                If e(i).IsOp(")") Then d -= 1
                If e(i).Kw("CASE") Then d += 1
                If e(i).Kw("END") Then d -= 1
                If d = 0 AndAlso e(i).Kw("THEN", "ELSE") Then
                    Dim j = i + 1, d2 = 0
                    While j < e.Count
                        If e(j).IsOp("(") OrElse e(j).Kw("CASE") Then d2 += 1
                        If e(j).IsOp(")") OrElse (e(j).Kw("END") AndAlso d2 > 0) Then d2 -= 1 : j += 1 : Continue While
                        If d2 = 0 AndAlso e(j).Kw("WHEN", "ELSE", "END") Then Exit While
                        j += 1
                    End While
                    Dim tp = IfadeTipi(e.GetRange(i + 1, j - i - 1), dg)
                    If tp IsNot Nothing AndAlso Not (e(i + 1).K = TK.Str AndAlso e(i + 1).V = "" AndAlso j = i + 2) Then Return tp
                End If
            Next
            Return Nothing
        End If
        ' arithmetic over columns
        Dim flt = False, dec = False, sc = 0, hepsi = True, str = False
        For Each x In e
            If x.K = TK.Id OrElse x.K = TK.QId Then
                Dim tp As String = Nothing
                If KolonTipi.TryGetValue(x.V, tp) Then
                    Dim b = Tip.Coz(tp)
                    If b.Ad = "float" OrElse b.Ad = "real" Then flt = True
                    If b.Ad = "decimal" OrElse b.Ad = "numeric" OrElse b.Ad = "money" Then dec = True : sc = Math.Max(sc, b.S)
                    If Tip.MetinTipi(tp) Then str = True
                End If
            ElseIf x.K = TK.Str Then
                str = True
            ElseIf x.K = TK.Num AndAlso x.T.Contains(".") Then
                dec = True : sc = Math.Max(sc, x.T.Length - x.T.IndexOf("."c) - 1)
            End If
            If x.IsOp("||") Then Return "nvarchar(4000)"
        Next
        If flt Then Return "float"
        If dec Then Return "decimal(38," & Math.Min(sc + 6, 12) & ")"
        Return Nothing
    End Function

    Public Shared Function Argumanlar(e As List(Of Tok), a As Integer) As List(Of List(Of Tok))
        Dim r As New List(Of List(Of Tok)), cur As New List(Of Tok)
        Dim k = Kapanis(e, a), d = 0
        For i = a + 1 To k - 1
            If e(i).IsOp("(") Then d += 1
            If e(i).IsOp(")") Then d -= 1
            If d = 0 AndAlso e(i).IsOp(",") Then r.Add(cur) : cur = New List(Of Tok) : Continue For
            cur.Add(e(i))
        Next
        r.Add(cur)
        Return r
    End Function

    ' Type hints for each result column: list per select item, with "*" items as Nothing marker.
    Public Shared Function Ipuclari(l As List(Of Tok), dg As IDictionary(Of String, String)) As List(Of String)
        Dim li = SecimListesi(l)
        If li Is Nothing Then Return Nothing
        Dim r As New List(Of String)
        For Each it In li
            If it.Count > 0 AndAlso it(it.Count - 1).IsOp("*") Then
                r.Add("*")
            ElseIf TakmaAdsiz(it).Count = it.Count AndAlso Not (it.Count = 1 AndAlso (it(0).K = TK.Id OrElse it(0).K = TK.QId)) AndAlso
                   Not (it.Count = 3 AndAlso it(1).IsOp(".")) Then
                ' an expression without a name: SQL Server gives the column no name
                Dim tp As String = Nothing
                Try
                    tp = IfadeTipi(it, dg)
                Catch
                End Try
                r.Add("!" & tp)
            Else
                Dim tp As String = Nothing
                Try
                    tp = IfadeTipi(TakmaAdsiz(it), dg)
                Catch
                End Try
                r.Add(tp)
            End If
        Next
        Return r
    End Function
End Class
