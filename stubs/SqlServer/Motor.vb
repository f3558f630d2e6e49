' Stands in for SQL Server's engine: runs translated T-SQL batches on one SQLite store,
' keeps declared column types, identities, variables and transactions.
Imports System.IO
Imports Microsoft.Data.Sqlite

Public Class SonucKumesi
    Public Adlar As New List(Of String)
    Public Tipler As New List(Of Tip)
    Public Satirlar As New List(Of Object())
End Class

' One statement's outcome: a result set and/or a row count, or a transaction change.
Public Class Parca
    Public Kume As SonucKumesi
    Public Adet As Long = -1
    Public Komut As Integer = &HC1
    Public Tran As Integer   ' 0 none, 8 begin, 9 commit, 10 rollback
    Public TranNo As Long
End Class

Public Class Oturum
    Public Id As Integer
    Public Ident As Object
    Public TranNo As Long   ' 0 = no open transaction
End Class

Public Class Motor
    Public Shared Baglanti As SqliteConnection
    Public Shared ReadOnly Kilit As New Object
    Shared ReadOnly Tablolar As New Dictionary(Of String, Dictionary(Of String, String))(StringComparer.OrdinalIgnoreCase)
    Shared ReadOnly Kimlikli As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
    Shared TranSayac As Long = 0
    Shared AcikTran As Integer = 0
    Public Shared Gunluk As Boolean = Environment.GetEnvironmentVariable("SQLSTUB_LOG") = "1"

    Public Shared Sub Ac(dosya As String, klasor As String)
        Baglanti = New SqliteConnection("Data Source=" & dosya)
        Baglanti.Open()
        Fonksiyonlar(Baglanti)
        Yurut("PRAGMA journal_mode=WAL")
        Yurut("PRAGMA synchronous=OFF")
        Yurut("CREATE TABLE IF NOT EXISTS _sqltip(tablo TEXT, kolon TEXT, tip TEXT, kimlik INTEGER, sira INTEGER)")
        Yurut("CREATE TABLE IF NOT EXISTS _uygulanan(dosya TEXT PRIMARY KEY)")
        Yukle()
        If klasor <> "" AndAlso Directory.Exists(klasor) Then
            Dim uygulanan As New HashSet(Of String)
            Using c = Baglanti.CreateCommand
                c.CommandText = "SELECT dosya FROM _uygulanan"
                Using r = c.ExecuteReader
                    While r.Read : uygulanan.Add(r.GetString(0)) : End While
                End Using
            End Using
            For Each f In Directory.GetFiles(klasor, "*.sql").OrderBy(Function(x) Path.GetFileName(x), StringComparer.Ordinal)
                Dim ad = Path.GetFileName(f)
                If uygulanan.Contains(ad) Then Continue For
                SemaUygula(File.ReadAllText(f))
                Using c = Baglanti.CreateCommand
                    c.CommandText = "INSERT INTO _uygulanan VALUES(@d)"
                    c.Parameters.AddWithValue("@d", ad)
                    c.ExecuteNonQuery()
                End Using
                Console.Error.WriteLine("applied " & ad)
            Next
        End If
    End Sub

    Shared Sub Yurut(sql As String)
        Using c = Baglanti.CreateCommand
            c.CommandText = sql
            c.ExecuteNonQuery()
        End Using
    End Sub

    Shared Sub Yukle()
        Tablolar.Clear() : Kimlikli.Clear() : Ceviri.KolonTipi.Clear()
        Using c = Baglanti.CreateCommand
            c.CommandText = "SELECT tablo, kolon, tip, kimlik FROM _sqltip ORDER BY rowid"
            Using r = c.ExecuteReader
                While r.Read
                    Dim t = r.GetString(0), k = r.GetString(1), tp = r.GetString(2)
                    If Not Tablolar.ContainsKey(t) Then Tablolar(t) = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                    Tablolar(t)(k) = tp
                    If r.GetInt64(3) = 1 Then Kimlikli.Add(t)
                    If Not Ceviri.KolonTipi.ContainsKey(k) Then Ceviri.KolonTipi(k) = tp
                End While
            End Using
        End Using
    End Sub

    Shared Sub Fonksiyonlar(b As SqliteConnection)
        b.CreateCollation("TRCI", Function(x As String, y As String) Tip.Karsilastir(x, y))
        b.CreateFunction(Of Object)("sqlconvert", Function(a As Object()) Tip.Donustur(Tip.MetinYaz(a(0)), a(1), If(a.Length > 2, a(2), Nothing)), False)
        b.CreateFunction(Of Object)("sqlcast", Function(a As Object()) Tip.Donustur(Tip.MetinYaz(a(1)), a(0), Nothing), False)
        b.CreateFunction(Of Object)("sqldt", Function(a As Object()) DtNormal(a(0)), False)
        b.CreateFunction(Of Object)("sqlnow", Function(a As Object()) Tip.TarihYaz(DateTime.Now), False)
        b.CreateFunction(Of Object)("sqlyear", Function(a As Object()) Tip.TarihParca("year", a(0)), False)
        b.CreateFunction(Of Object)("sqlmonth", Function(a As Object()) Tip.TarihParca("month", a(0)), False)
        b.CreateFunction(Of Object)("sqlday", Function(a As Object()) Tip.TarihParca("day", a(0)), False)
        b.CreateFunction(Of Object)("sqldateadd", Function(a As Object()) Tip.TarihEkle(Tip.MetinYaz(a(0)), a(1), a(2)), False)
        b.CreateFunction(Of Object)("sqldatediff", Function(a As Object()) Tip.TarihFark(Tip.MetinYaz(a(0)), a(1), a(2)), False)
        b.CreateFunction(Of Object)("sqldatepart", Function(a As Object()) Tip.TarihParca(Tip.MetinYaz(a(0)), a(1)), False)
        b.CreateFunction(Of Object)("sqllen", Function(a As Object()) Tip.Uzunluk(a(0)), False)
        b.CreateFunction(Of Object)("sqlsubstring", Function(a As Object()) Tip.AltMetin(a(0), a(1), a(2)), False)
        b.CreateFunction(Of Object)("sqlleft", Function(a As Object()) If(Tip.Bos(a(0)) OrElse Tip.Bos(a(1)), Nothing, Tip.AltMetin(a(0), 1L, a(1))), False)
        b.CreateFunction(Of Object)("sqlright", Function(a As Object()) Sag(a(0), a(1)), False)
        b.CreateFunction(Of Object)("sqlcharindex", Function(a As Object()) If(Tip.Bos(a(0)) OrElse Tip.Bos(a(1)), Nothing, CObj(CLng(Tip.MetinYaz(a(1)).IndexOf(Tip.MetinYaz(a(0)), StringComparison.OrdinalIgnoreCase) + 1))), False)
        b.CreateFunction(Of Object)("like", Function(a As Object()) Tip.Benzer(a(0), a(1), If(a.Length > 2, a(2), Nothing)), False)
    End Sub

    Shared Function Sag(x As Object, n As Object) As Object
        If Tip.Bos(x) OrElse Tip.Bos(n) Then Return Nothing
        Dim s = Tip.MetinYaz(x), k = CInt(Tip.SayiCoz(n).GetValueOrDefault(0))
        If k <= 0 Then Return ""
        Return If(k >= s.Length, s, s.Substring(s.Length - k))
    End Function

    Shared Function DtNormal(x As Object) As Object
        If Tip.Bos(x) Then Return Nothing
        Dim d = Tip.TarihCoz(x)
        If d Is Nothing Then Return x
        Return Tip.TarihYaz(d.Value)
    End Function

    ' ---------------- schema ----------------

    Public Shared Sub SemaUygula(metin As String)
        Dim yigin = System.Text.RegularExpressions.Regex.Split(metin, "^\s*GO\s*$", System.Text.RegularExpressions.RegexOptions.Multiline Or System.Text.RegularExpressions.RegexOptions.IgnoreCase)
        Dim o As New Oturum
        For Each y In yigin
            If String.IsNullOrWhiteSpace(y) Then Continue For
            For Each c In Ceviri.Cumleler(Ceviri.Parcala(y))
                Dim ilk = c.First(Function(x) x.K <> TK.Bosluk)
                Dim sig = c.Where(Function(x) x.K <> TK.Bosluk).ToList
                If ilk.Kw("CREATE") AndAlso sig.Count > 1 AndAlso sig(1).Kw("TABLE") Then
                    TabloYarat(c)
                Else
                    Calistir(Ceviri.Metin(c), Nothing, o, New List(Of Parca))
                End If
            Next
        Next
        Yukle()
    End Sub

    Shared Sub TabloYarat(c As List(Of Tok))
        Ceviri.Sadelestir(c)
        Dim l = c.Where(Function(x) x.K <> TK.Bosluk).ToList
        Dim ad = l(2).V
        Dim a = 3
        If Not l(a).IsOp("(") Then Throw New SqlHata(102, "Incorrect syntax near '" & l(a).T & "'.")
        Dim args = Ceviri.Argumanlar(l, a)
        Dim tanim As New List(Of String), kisit As New List(Of String), tarihler As New List(Of String)
        Dim kimlikVar = False
        Dim sira = 0
        Using tx = Baglanti.BeginTransaction
            For Each ar In args
                If ar.Count = 0 Then Continue For
                ' Unlike SQL Server, which enforces FOREIGN KEY and CHECK constraints and builds
                ' indexes, this stub drops those table-level clauses; only PRIMARY KEY and UNIQUE
                ' lists are carried over.
                If ar(0).Kw("CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK", "INDEX") Then
                    Dim i = 0
                    If ar(0).Kw("CONSTRAINT") Then i = 2
                    If i < ar.Count AndAlso ar(i).Kw("PRIMARY", "UNIQUE") Then
                        Dim p = ar.FindIndex(i, Function(x) x.IsOp("("))
                        If p > 0 Then
                            Dim kolonlar = String.Join(",", Ceviri.Argumanlar(ar, p).Select(Function(z) z.First(Function(x) x.K = TK.Id OrElse x.K = TK.QId).T))
                            kisit.Add(If(ar(i).Kw("PRIMARY"), "PRIMARY KEY", "UNIQUE") & " (" & kolonlar & ")")
                        End If
                    End If
                    Continue For
                End If
                Dim kolon = ar(0).V
                Dim j = 1
                Dim tipMetin = ar(j).V : j += 1
                If j < ar.Count AndAlso ar(j).IsOp("(") Then
                    Dim k = Ceviri.Kapanis(ar, j)
                    tipMetin &= Ceviri.Metin(ar.GetRange(j, k - j + 1))
                    j = k + 1
                End If
                Dim t = Tip.Coz(tipMetin)
                Dim kimlik = False, bos = True, pk = False, uniq = False
                Dim vars As String = Nothing
                While j < ar.Count
                    Dim x = ar(j)
                    If x.Kw("IDENTITY") Then
                        kimlik = True
                        ' Unlike SQL Server, which honours IDENTITY(seed, increment), this stub
                        ' skips the parenthesised seed and increment, so numbering always follows
                        ' SQLite AUTOINCREMENT and starts at 1 with step 1.
                        If j + 1 < ar.Count AndAlso ar(j + 1).IsOp("(") Then j = Ceviri.Kapanis(ar, j + 1)
                    ElseIf x.Kw("NOT") Then
                        bos = False : j += 1
                    ElseIf x.Kw("PRIMARY") Then
                        pk = True : j += 1
                        If j + 1 < ar.Count AndAlso ar(j + 1).Kw("CLUSTERED", "NONCLUSTERED") Then j += 1
                    ElseIf x.Kw("UNIQUE") Then
                        uniq = True
                    ElseIf x.Kw("CONSTRAINT") Then
                        j += 1
                    ElseIf x.Kw("COLLATE") Then
                        j += 1
                    ElseIf x.Kw("DEFAULT") Then
                        Dim bas = j + 1, son = bas
                        If ar(bas).IsOp("(") Then
                            son = Ceviri.Kapanis(ar, bas)
                        ElseIf ar(bas).IsOp("-") OrElse ar(bas).IsOp("+") Then
                            son = bas + 1
                        ElseIf bas + 1 < ar.Count AndAlso ar(bas + 1).IsOp("(") Then
                            son = Ceviri.Kapanis(ar, bas + 1)
                        End If
                        Dim ifade = ar.GetRange(bas, son - bas + 1)
                        Ceviri.Donustur(ifade, Nothing, Nothing)
                        vars = "(" & Ceviri.Metin(ifade) & ")"
                        j = son
                    End If
                    j += 1
                End While
                Dim d = """" & kolon.Replace("""", """""") & """ "
                If kimlik Then
                    d &= "INTEGER PRIMARY KEY AUTOINCREMENT"
                    kimlikVar = True
                Else
                    d &= t.SqliteTipi
                    If Not bos Then d &= " NOT NULL"
                    If vars IsNot Nothing Then d &= " DEFAULT " & vars
                    If t.Metin Then d &= " COLLATE TRCI"
                    If pk Then d &= " PRIMARY KEY"
                    If uniq Then d &= " UNIQUE"
                End If
                tanim.Add(d)
                If t.Tarih Then tarihler.Add(kolon)
                Using k = Baglanti.CreateCommand
                    k.Transaction = tx
                    k.CommandText = "INSERT INTO _sqltip VALUES(@t,@k,@p,@i,@s)"
                    k.Parameters.AddWithValue("@t", ad)
                    k.Parameters.AddWithValue("@k", kolon)
                    k.Parameters.AddWithValue("@p", tipMetin.ToLowerInvariant)
                    k.Parameters.AddWithValue("@i", If(kimlik, 1, 0))
                    k.Parameters.AddWithValue("@s", sira)
                    k.ExecuteNonQuery()
                End Using
                sira += 1
            Next
            ' When a column is IDENTITY it becomes the SQLite primary key, so any table-level
            ' PRIMARY KEY is removed; unlike SQL Server, a key declared on other columns is then
            ' neither kept nor enforced.
            If kimlikVar Then kisit.RemoveAll(Function(x) x.StartsWith("PRIMARY"))
            tanim.AddRange(kisit)
            Dim q = """" & ad & """"
            Using k = Baglanti.CreateCommand
                k.Transaction = tx
                k.CommandText = "CREATE TABLE " & q & " (" & String.Join(", ", tanim) & ")"
                k.ExecuteNonQuery()
                If tarihler.Count > 0 Then
                    ' dates are kept as 'yyyy-MM-dd HH:mm:ss.fff' text, whatever form the T-SQL gave them in
                    Dim set1 = String.Join(", ", tarihler.Select(Function(z) """" & z & """=sqldt(""" & z & """)"))
                    Dim kol = String.Join(", ", tarihler.Select(Function(z) """" & z & """"))
                    k.CommandText = "CREATE TRIGGER """ & ad & "_dt_i"" AFTER INSERT ON " & q & " BEGIN UPDATE " & q & " SET " & set1 & " WHERE rowid=new.rowid; END"
                    k.ExecuteNonQuery()
                    k.CommandText = "CREATE TRIGGER """ & ad & "_dt_u"" AFTER UPDATE OF " & kol & " ON " & q & " BEGIN UPDATE " & q & " SET " & set1 & " WHERE rowid=new.rowid; END"
                    k.ExecuteNonQuery()
                End If
            End Using
            tx.Commit()
        End Using
    End Sub

    ' ---------------- batches ----------------

    Public Shared Function KolonTipiBul(tablo As String, kolon As String) As String
        Dim t As Dictionary(Of String, String) = Nothing
        If tablo IsNot Nothing AndAlso Tablolar.TryGetValue(tablo, t) Then
            Dim s As String = Nothing
            If t.TryGetValue(kolon, s) Then Return s
        End If
        Return Nothing
    End Function

    ' Runs a batch; appends each statement's outcome. Throws SqlHata at the first error.
    Public Shared Sub Calistir(metin As String, prm As Dictionary(Of String, Object), o As Oturum, sonuc As List(Of Parca))
        If Gunluk Then Console.Error.WriteLine("[" & o.Id & "] " & metin.Replace(vbCrLf, " ").Replace(vbLf, " "))
        Dim degerler As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        If prm IsNot Nothing Then
            For Each kv In prm : degerler(kv.Key) = kv.Value : Next
        End If
        Dim tipler As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each c In Ceviri.Cumleler(Ceviri.Parcala(metin))
            Dim sig = c.Where(Function(x) x.K <> TK.Bosluk).ToList
            Dim ilk = sig(0)
            If ilk.Kw("USE") Then
                ' every database name shares the one store
            ElseIf ilk.Kw("DECLARE") Then
                Bildir(sig, degerler, tipler, o)
            ElseIf ilk.Kw("SET") Then
                If sig.Count > 2 AndAlso sig(1).K = TK.Var AndAlso sig(2).IsOp("=") Then
                    Dim ad = sig(1).V
                    Dim v = Deger(sig.GetRange(3, sig.Count - 3), degerler, tipler, o)
                    Dim tp As String = Nothing
                    If tipler.TryGetValue(ad, tp) Then v = Tip.Donustur(tp, v, Nothing)
                    degerler(ad) = v
                End If
                ' SET NOCOUNT / ANSI options etc.: nothing to do
            ElseIf ilk.Kw("BEGIN") AndAlso sig.Count > 1 AndAlso sig(1).Kw("TRAN", "TRANSACTION") Then
                Dim p As New Parca With {.Tran = 8}
                TranBasla(o) : p.TranNo = o.TranNo
                sonuc.Add(p)
            ElseIf ilk.Kw("COMMIT", "ROLLBACK") Then
                Dim p As New Parca With {.TranNo = o.TranNo, .Tran = If(ilk.Kw("COMMIT"), 9, 10)}
                ' This stub raises 3902 for both COMMIT and ROLLBACK without a transaction, while
                ' SQL Server uses 3903 for the ROLLBACK case.
                If o.TranNo = 0 Then Throw New SqlHata(3902, "The " & ilk.V.ToUpperInvariant & " TRANSACTION request has no corresponding BEGIN TRANSACTION.")
                TranBitir(o, ilk.Kw("COMMIT"))
                sonuc.Add(p)
            ElseIf ilk.Kw("SELECT") AndAlso sig.Count > 2 AndAlso sig(1).K = TK.Var AndAlso sig(2).IsOp("=") Then
                Atama(c, degerler, tipler, o)
            Else
                sonuc.Add(Cumle(c, degerler, tipler, o))
            End If
        Next
    End Sub

    Shared Sub Bildir(sig As List(Of Tok), degerler As Dictionary(Of String, Object), tipler As Dictionary(Of String, String), o As Oturum)
        Dim i = 1
        While i < sig.Count
            If sig(i).K <> TK.Var Then i += 1 : Continue While
            Dim ad = sig(i).V
            i += 1
            If i < sig.Count AndAlso sig(i).Kw("AS") Then i += 1
            Dim tp = ""
            While i < sig.Count AndAlso Not sig(i).IsOp(",") AndAlso Not sig(i).IsOp("=")
                If sig(i).IsOp("(") Then
                    Dim k = Ceviri.Kapanis(sig, i)
                    tp &= Ceviri.Metin(sig.GetRange(i, k - i + 1)) : i = k + 1
                Else
                    tp &= sig(i).T : i += 1
                End If
            End While
            tipler(ad) = tp
            degerler(ad) = Nothing
            If i < sig.Count AndAlso sig(i).IsOp("=") Then
                Dim bas = i + 1, d = 0
                i = bas
                While i < sig.Count
                    If sig(i).IsOp("(") Then d += 1
                    If sig(i).IsOp(")") Then d -= 1
                    If d = 0 AndAlso sig(i).IsOp(",") Then Exit While
                    i += 1
                End While
                degerler(ad) = Tip.Donustur(tp, Deger(sig.GetRange(bas, i - bas), degerler, tipler, o), Nothing)
            End If
            i += 1
        End While
    End Sub

    ' Value of a T-SQL expression.
    Shared Function Deger(ifade As List(Of Tok), degerler As Dictionary(Of String, Object), tipler As Dictionary(Of String, String), o As Oturum) As Object
        Dim l As New List(Of Tok) From {New Tok(TK.Id, "SELECT"), New Tok(TK.Bosluk, " ")}
        For Each t In ifade
            ' a space only between two word-like tokens, so NAME..table stays whole
            If l.Count > 0 AndAlso t.K <> TK.Op AndAlso l(l.Count - 1).K <> TK.Op AndAlso l(l.Count - 1).K <> TK.Bosluk Then l.Add(New Tok(TK.Bosluk, " "))
            l.Add(t)
        Next
        Dim p = Cumle(l, degerler, tipler, o)
        If p.Kume Is Nothing OrElse p.Kume.Satirlar.Count = 0 Then Return Nothing
        Return p.Kume.Satirlar(0)(0)
    End Function

    ' SELECT @a = x, @b = y FROM ...
    Shared Sub Atama(c As List(Of Tok), degerler As Dictionary(Of String, Object), tipler As Dictionary(Of String, String), o As Oturum)
        Dim l = c.Where(Function(x) x.K <> TK.Bosluk).ToList
        Dim hedefler As New List(Of String)
        Dim yeni As New List(Of Tok) From {l(0), New Tok(TK.Bosluk, " ")}
        Dim i = 1, d = 0
        Dim basta = True
        While i < l.Count
            Dim t = l(i)
            If basta AndAlso d = 0 AndAlso t.K = TK.Var AndAlso i + 1 < l.Count AndAlso l(i + 1).IsOp("=") Then
                hedefler.Add(t.V) : i += 2 : basta = False : Continue While
            End If
            If t.IsOp("(") Then d += 1
            If t.IsOp(")") Then d -= 1
            If d = 0 AndAlso t.IsOp(",") Then basta = True
            If t.K <> TK.Op AndAlso yeni(yeni.Count - 1).K <> TK.Op AndAlso yeni(yeni.Count - 1).K <> TK.Bosluk Then yeni.Add(New Tok(TK.Bosluk, " "))
            yeni.Add(t)
            i += 1
        End While
        Dim p = Cumle(yeni, degerler, tipler, o)
        If p.Kume IsNot Nothing AndAlso p.Kume.Satirlar.Count > 0 Then
            Dim r = p.Kume.Satirlar(p.Kume.Satirlar.Count - 1)
            For k = 0 To hedefler.Count - 1
                Dim v = r(k), tp As String = Nothing
                If tipler.TryGetValue(hedefler(k), tp) Then v = Tip.Donustur(tp, v, Nothing)
                degerler(hedefler(k)) = v
            Next
        End If
    End Sub

    Shared Function SqliteDegeri(v As Object) As Object
        If Tip.Bos(v) Then Return DBNull.Value
        Select Case True
            Case TypeOf v Is DateTime : Return Tip.TarihYaz(CDate(v))
            Case TypeOf v Is Boolean : Return If(CBool(v), 1L, 0L)
            Case TypeOf v Is Decimal : Return CDbl(v)
            Case TypeOf v Is Single : Return CDbl(v)
            Case TypeOf v Is Guid : Return v.ToString
            Case TypeOf v Is DateTimeOffset : Return Tip.TarihYaz(CType(v, DateTimeOffset).DateTime)
            Case TypeOf v Is TimeSpan : Return Tip.TarihYaz(Tip.Taban.Add(CType(v, TimeSpan)))
        End Select
        Return v
    End Function

    ' Runs one statement (tokens) on SQLite.
    Shared Function Cumle(c As List(Of Tok), degerler As Dictionary(Of String, Object), tipler As Dictionary(Of String, String), o As Oturum) As Parca
        Dim l = New List(Of Tok)(c)
        Ceviri.Sadelestir(l)
        Dim ipucu = Ceviri.Ipuclari(l, tipler)
        Ceviri.Donustur(l, tipler, degerler)
        Dim sig = l.Where(Function(x) x.K <> TK.Bosluk).ToList
        Dim p As New Parca
        Dim ilk = sig(0)
        If ilk.Kw("INSERT") Then p.Komut = &HC3
        If ilk.Kw("UPDATE") Then p.Komut = &HC5
        If ilk.Kw("DELETE") Then p.Komut = &HC4
        If ilk.Kw("CREATE", "DROP", "ALTER") Then p.Komut = &HC6
        Dim sql = Ceviri.Metin(l)
        Using cmd = Baglanti.CreateCommand
            cmd.CommandText = sql
            For Each ad In sig.Where(Function(x) x.K = TK.Var).Select(Function(x) x.V).Distinct(StringComparer.OrdinalIgnoreCase)
                Dim v As Object = Nothing
                If ad.Equals("@__ident", StringComparison.OrdinalIgnoreCase) Then
                    v = o.Ident
                ElseIf ad.Equals("@__TRANCOUNT", StringComparison.OrdinalIgnoreCase) Then
                    ' @@TRANCOUNT only ever reads 0 or 1 here, because a nested BEGIN TRAN is
                    ' ignored in TranBasla; SQL Server raises the count for each nesting level.
                    v = If(o.TranNo <> 0, 1L, 0L)
                ElseIf ad.Equals("@__ROWCOUNT", StringComparison.OrdinalIgnoreCase) Then
                    ' @@ROWCOUNT is always 0 in this stub, whereas SQL Server returns the number
                    ' of rows touched by the previous statement.
                    v = 0L
                Else
                    degerler.TryGetValue(ad, v)
                End If
                cmd.Parameters.AddWithValue(ad, SqliteDegeri(v))
            Next
            Try
                Using r = cmd.ExecuteReader
                    If r.FieldCount > 0 Then
                        p.Kume = Kume(r, ipucu)
                        p.Adet = p.Kume.Satirlar.Count
                    Else
                        p.Adet = Math.Max(0, r.RecordsAffected)
                    End If
                End Using
            Catch ex As SqliteException
                Throw Hata(ex, sql)
            Catch ex As SqlHata
                Throw
            Catch ex As Exception When ex.InnerException IsNot Nothing AndAlso TypeOf ex.InnerException Is SqlHata
                Throw ex.InnerException
            End Try
        End Using
        If p.Komut = &HC3 AndAlso p.Adet > 0 Then
            Dim i = sig.FindIndex(Function(x) x.Kw("INTO"))
            Dim tablo = If(i >= 0 AndAlso i + 1 < sig.Count, sig(i + 1).V, sig(1).V)
            If Kimlikli.Contains(tablo) Then
                Using k = Baglanti.CreateCommand
                    k.CommandText = "SELECT last_insert_rowid()"
                    o.Ident = CDec(CLng(k.ExecuteScalar()))
                End Using
            End If
        End If
        If p.Komut = &HC6 Then Yukle()
        Return p
    End Function

    Shared Function Hata(ex As SqliteException, sql As String) As SqlHata
        Dim m = ex.Message
        Console.Error.WriteLine("SQL error: " & m & vbLf & "  in: " & sql.Replace(vbCrLf, " ").Replace(vbLf, " "))
        Dim x = System.Text.RegularExpressions.Regex.Match(m, "no such table: ([^\s']+)")
        If x.Success Then Return New SqlHata(208, "Invalid object name '" & x.Groups(1).Value & "'.")
        x = System.Text.RegularExpressions.Regex.Match(m, "no such column: ([^\s']+)")
        If x.Success Then Return New SqlHata(207, "Invalid column name '" & x.Groups(1).Value & "'.")
        If m.Contains("UNIQUE constraint failed") Then Return New SqlHata(2627, "Violation of PRIMARY KEY constraint. Cannot insert duplicate key. " & m)
        If m.Contains("NOT NULL constraint failed") Then Return New SqlHata(515, "Cannot insert the value NULL into column. " & m)
        If m.Contains("syntax error") Then Return New SqlHata(102, "Incorrect syntax. " & m)
        Return New SqlHata(50000, m)
    End Function

    Shared Function Kume(r As SqliteDataReader, ipucu As List(Of String)) As SonucKumesi
        Dim k As New SonucKumesi
        Dim n = r.FieldCount
        Dim taban(n - 1) As String
        Try
            Dim sema = r.GetSchemaTable
            For i = 0 To n - 1
                Dim row = sema.Rows(i)
                Dim bt = If(TypeOf row("BaseTableName") Is DBNull, Nothing, CStr(row("BaseTableName")))
                Dim bc = If(TypeOf row("BaseColumnName") Is DBNull, Nothing, CStr(row("BaseColumnName")))
                If bt IsNot Nothing AndAlso bc IsNot Nothing Then taban(i) = KolonTipiBul(bt, bc)
            Next
        Catch
        End Try
        ' hints line up with columns; a '*' item stands for the columns it brings
        Dim ip(n - 1) As String
        If ipucu IsNot Nothing Then
            Dim y = ipucu.IndexOf("*")
            If y < 0 Then
                For i = 0 To Math.Min(n, ipucu.Count) - 1 : ip(i) = ipucu(i) : Next
            Else
                For i = 0 To Math.Min(y, n) - 1 : ip(i) = ipucu(i) : Next
                Dim sonra = ipucu.Count - y - 1
                For i = 0 To sonra - 1
                    Dim ci = n - sonra + i
                    If ci >= 0 AndAlso ci < n AndAlso ipucu(y + 1 + i) <> "*" Then ip(ci) = ipucu(y + 1 + i)
                Next
            End If
        End If
        For i = 0 To n - 1
            Dim ad = r.GetName(i)
            If ip(i) IsNot Nothing AndAlso ip(i).StartsWith("!") Then
                ad = ""
                ip(i) = If(ip(i).Length > 1, ip(i).Substring(1), Nothing)
            End If
            k.Adlar.Add(ad)
        Next
        While r.Read
            Dim satir(n - 1) As Object
            For i = 0 To n - 1
                satir(i) = If(r.IsDBNull(i), Nothing, r.GetValue(i))
            Next
            k.Satirlar.Add(satir)
        End While
        For i = 0 To n - 1
            Dim tp = If(taban(i), ip(i))
            If tp Is Nothing Then tp = DegerdenTip(k.Satirlar, i)
            k.Tipler.Add(Tip.Coz(tp))
        Next
        Return k
    End Function

    Shared Function DegerdenTip(satirlar As List(Of Object()), i As Integer) As String
        Dim tam = False, ond = False, met = False, ik = False, buyuk = False
        For Each s In satirlar
            Dim v = s(i)
            If v Is Nothing Then Continue For
            If TypeOf v Is Long Then
                tam = True
                If CLng(v) > Integer.MaxValue OrElse CLng(v) < Integer.MinValue Then buyuk = True
            ElseIf TypeOf v Is Double Then
                ond = True
            ElseIf TypeOf v Is Byte() Then
                ik = True
            Else
                met = True
            End If
        Next
        If met Then Return "nvarchar(4000)"
        If ik Then Return "varbinary(max)"
        If ond Then Return "float"
        If tam Then Return If(buyuk, "bigint", "int")
        Return "nvarchar(4000)"
    End Function

    ' ---------------- transactions ----------------

    Public Shared Sub TranBasla(o As Oturum)
        ' A second BEGIN TRAN in the same session is ignored, so the first COMMIT or ROLLBACK ends
        ' the whole transaction; in SQL Server an inner COMMIT only lowers @@TRANCOUNT.
        If o.TranNo <> 0 Then Return
        ' All sessions share one SQLite connection, so there is one outer BEGIN and each session
        ' gets only a savepoint. One session's uncommitted writes are visible to the others, and
        ' nothing is committed until the last open transaction ends, unlike SQL Server, where each
        ' session has its own transaction.
        If AcikTran = 0 Then Yurut("BEGIN")
        TranSayac += 1
        o.TranNo = TranSayac
        Yurut("SAVEPOINT t" & o.TranNo)
        AcikTran += 1
    End Sub

    Public Shared Sub TranBitir(o As Oturum, commit As Boolean)
        If o.TranNo = 0 Then Return
        Try
            ' SQLite's ROLLBACK TO also undoes and cancels every savepoint opened after this one,
            ' so rolling back here discards the work of sessions that began later. Their RELEASE
            ' then fails and is only logged by the catch below.
            If Not commit Then Yurut("ROLLBACK TO t" & o.TranNo)
            Yurut("RELEASE t" & o.TranNo)
        Catch ex As Exception
            Console.Error.WriteLine("transaction end: " & ex.Message)
        End Try
        o.TranNo = 0
        AcikTran -= 1
        If AcikTran <= 0 Then
            AcikTran = 0
            Try
                Yurut("COMMIT")
            Catch
            End Try
        End If
    End Sub
End Class
