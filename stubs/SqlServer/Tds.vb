' Stands in for SQL Server's network side: TDS 7.4 over TCP on loopback, without encryption:
' pre-login, login, SQL batches, RPC sp_executesql, transaction manager requests, results and errors.
Imports System.IO
Imports System.Net.Sockets
Imports System.Numerics
Imports System.Text

''' <summary>
''' Answers the program's SqlClient over TDS as SQL Server would. Each connection's thread reads
''' whole messages and dispatches pre-login, login, batches, sp_executesql calls and transaction
''' requests. It runs the SQL through Motor under Motor.Kilit and writes the reply tokens back in
''' packets. Okuyucu decodes parameter values and Yazici encodes results and errors. One Oturum
''' holds each connection's state, and an open transaction is ended with Motor.TranBitir(o, False)
''' when the connection closes.
''' </summary>
Public Class Istemci
    ReadOnly ag As NetworkStream
    ReadOnly tcp As TcpClient
    ReadOnly o As New Oturum
    Dim paketBoyu As Integer = 4096
    Dim veritabani As String = "master"
    Shared sayac As Integer = 50
    ' Turkish_CI_AS
    Shared ReadOnly Harmanlama As Byte() = {&H1F, &H4, &HD0, &H0, &H0}

    Public Sub New(t As TcpClient)
        tcp = t
        ag = t.GetStream
        o.Id = Threading.Interlocked.Increment(sayac)
    End Sub

    Public Sub Calis()
        Try
            Do
                Dim tip As Byte = 0, durum As Byte = 0
                Dim veri = Oku(tip, durum)
                If veri Is Nothing Then Exit Do
                ' On a reset-connection flag only an open transaction is ended; SQL Server also
                ' resets the session's settings and temporary objects.
                If (durum And &H8) <> 0 OrElse (durum And &H10) <> 0 Then
                    ' reset connection: a pooled connection is handed out again
                    If o.TranNo <> 0 Then
                        SyncLock Motor.Kilit : Motor.TranBitir(o, False) : End SyncLock
                    End If
                End If
                Select Case tip
                    Case &H12 : OnGiris()
                    Case &H10 : Giris(veri)
                    Case &H1 : Toplu(veri)
                    Case &H3 : Rpc(veri)
                    Case &HE : Islem(veri)
                    Case &H6
                        Dim w As New Yazici
                        w.Done(&HFD, &H20, 0, 0)
                        Gonder(w)
                    Case Else
                        Dim w As New Yazici
                        w.Hata(50000, "Unsupported request.")
                        w.Done(&HFD, &H2, 0, 0)
                        Gonder(w)
                End Select
            Loop
        Catch ex As IOException
        Catch ex As Exception
            Console.Error.WriteLine("connection " & o.Id & ": " & ex.ToString)
        Finally
            If o.TranNo <> 0 Then
                SyncLock Motor.Kilit : Motor.TranBitir(o, False) : End SyncLock
            End If
            tcp.Close()
        End Try
    End Sub

    Function TamOku(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Dim i = 0
        While i < n
            Dim k = ag.Read(b, i, n - i)
            If k <= 0 Then Return Nothing
            i += k
        End While
        Return b
    End Function

    ' Reads one message (all packets up to end-of-message).
    Function Oku(ByRef tip As Byte, ByRef durum As Byte) As Byte()
        Dim ms As New MemoryStream
        Do
            Dim h = TamOku(8)
            If h Is Nothing Then Return Nothing
            tip = h(0)
            Dim st = h(1)
            durum = durum Or st
            Dim uz = (CInt(h(2)) << 8) Or h(3)
            Dim g = TamOku(uz - 8)
            If g Is Nothing Then Return Nothing
            ms.Write(g, 0, g.Length)
            If (st And 1) <> 0 Then Exit Do
        Loop
        Return ms.ToArray
    End Function

    Sub Gonder(w As Yazici, Optional tip As Byte = 4)
        Dim veri = w.Bayt
        Dim yuk = paketBoyu - 8
        Dim i = 0, no As Byte = 1
        Do
            Dim n = Math.Min(yuk, veri.Length - i)
            Dim son = (i + n >= veri.Length)
            Dim h(7) As Byte
            h(0) = tip : h(1) = If(son, CByte(1), CByte(0))
            h(2) = CByte(((n + 8) >> 8) And &HFF) : h(3) = CByte((n + 8) And &HFF)
            ' Only the low byte of the session id is sent, so ids above 255 wrap; SQL Server sends
            ' the full two-byte id.
            h(4) = 0 : h(5) = CByte(o.Id And &HFF) : h(6) = no : h(7) = 0
            ag.Write(h, 0, 8)
            ag.Write(veri, i, n)
            i += n : no = CByte((no + 1) Mod 256)
            If son Then Exit Do
        Loop
        ag.Flush()
    End Sub

    ''' <summary>
    ''' The client's pre-login payload is never read and this reply is fixed, with encryption not
    ''' supported; SQL Server answers according to the options the client sent.
    ''' </summary>
    Sub OnGiris()
        ' VERSION, ENCRYPTION = NOT_SUP, INSTOPT, MARS off
        Dim w As New Yazici
        Dim secenek = {New Byte() {0, 6}, New Byte() {1, 1}, New Byte() {2, 1}, New Byte() {4, 1}}
        Dim ofs = secenek.Length * 5 + 1
        For Each s In secenek
            w.B(s(0)) : w.B(CByte(ofs >> 8)) : w.B(CByte(ofs And &HFF)) : w.B(0) : w.B(s(1))
            ofs += s(1)
        Next
        w.B(&HFF)
        w.Bs({15, 0, 7, &HD0, 0, 0})
        w.B(2) : w.B(0) : w.B(0)
        Gonder(w)
    End Sub

    ''' <summary>
    ''' Credentials are not checked and the database is not looked up, so every login succeeds; SQL
    ''' Server rejects a bad login with error 18456 and refuses an unknown database.
    ''' </summary>
    Sub Giris(v As Byte())
        paketBoyu = BitConverter.ToInt32(v, 8)
        If paketBoyu < 512 OrElse paketBoyu > 32767 Then paketBoyu = 4096
        Dim dbOfs = BitConverter.ToUInt16(v, 68), dbUz = BitConverter.ToUInt16(v, 70)
        If dbUz > 0 Then veritabani = Encoding.Unicode.GetString(v, dbOfs, dbUz * 2)
        Dim w As New Yazici
        w.EnvMetin(1, veritabani, "master")
        ' collation
        w.B(&HE3) : w.U16(CUShort(1 + 1 + 5 + 1)) : w.B(7) : w.B(5) : w.Bs(Harmanlama) : w.B(0)
        ' LOGINACK
        Dim ad = "Microsoft SQL Server"
        w.B(&HAD) : w.U16(CUShort(1 + 4 + 1 + ad.Length * 2 + 4))
        w.B(1) : w.Bs({&H74, 0, 0, 4}) : w.BVarchar(ad) : w.Bs({15, 0, 7, &HD0})
        w.EnvMetin(4, paketBoyu.ToString, paketBoyu.ToString)
        w.Done(&HFD, 0, 0, 0)
        Gonder(w)
    End Sub

    ' ALL_HEADERS: skipped
    Shared Function BaslikAtla(v As Byte()) As Integer
        If v.Length < 4 Then Return 0
        Dim uz = BitConverter.ToInt32(v, 0)
        If uz < 4 OrElse uz > v.Length Then Return 0
        Return uz
    End Function

    Sub Toplu(v As Byte())
        Dim i = BaslikAtla(v)
        Dim metin = Encoding.Unicode.GetString(v, i, v.Length - i)
        Yanitla(metin, Nothing, False)
    End Sub

    Sub Yanitla(metin As String, prm As Dictionary(Of String, Object), rpc As Boolean)
        Dim parcalar As New List(Of Parca)
        Dim hata As SqlHata = Nothing
        SyncLock Motor.Kilit
            Try
                Motor.Calistir(metin, prm, o, parcalar)
            Catch ex As SqlHata
                hata = ex
                Console.Error.WriteLine("error " & ex.Numara & ": " & ex.Message & vbLf & "  batch: " & metin.Replace(vbCrLf, " ").Replace(vbLf, " "))
            Catch ex As Exception
                hata = New SqlHata(50000, ex.Message)
                Console.Error.WriteLine("error: " & ex.ToString & vbLf & "  batch: " & metin.Replace(vbCrLf, " ").Replace(vbLf, " "))
            End Try
        End SyncLock
        Dim w As New Yazici
        Dim doneTip As Byte = If(rpc, CByte(&HFF), CByte(&HFD))
        For k = 0 To parcalar.Count - 1
            Dim p = parcalar(k)
            If p.Tran = 8 Then
                w.EnvTran(8, p.TranNo, 0)
            ElseIf p.Tran <> 0 Then
                w.EnvTran(p.Tran, 0, p.TranNo)
            End If
            If p.Kume IsNot Nothing Then w.Kume(p.Kume, Harmanlama)
            Dim sonMu = (k = parcalar.Count - 1) AndAlso hata Is Nothing AndAlso Not rpc
            Dim st = If(sonMu, 0, 1) Or If(p.Adet >= 0 AndAlso p.Tran = 0, &H10, 0)
            w.Done(doneTip, CUShort(st), CUShort(p.Komut), If(p.Adet < 0, 0, p.Adet))
        Next
        If hata IsNot Nothing Then
            w.Hata(hata.Numara, hata.Message)
            If rpc Then
                w.B(&H79) : w.I32(1)
                w.Done(&HFE, &H2, &HE0, 0)
            Else
                w.Done(&HFD, &H2, 0, 0)
            End If
        ElseIf rpc Then
            w.B(&H79) : w.I32(0)
            w.Done(&HFE, 0, &HE0, 0)
        ElseIf parcalar.Count = 0 Then
            w.Done(&HFD, 0, 0, 0)
        End If
        Gonder(w)
    End Sub

    Sub Rpc(v As Byte())
        Dim r As New Okuyucu(v, BaslikAtla(v))
        Dim adUz = r.U16
        Dim ad As String
        If adUz = &HFFFF Then
            ad = "#" & r.U16
        Else
            ad = r.Metin(adUz)
        End If
        r.U16() ' option flags
        Dim prm As New List(Of KeyValuePair(Of String, Object))
        While r.Kalan > 0
            Dim b = r.Bak
            If b = &H80 OrElse b = &HFF OrElse b = &HFE Then Exit While
            Dim pAd = r.Metin(r.U8)
            r.U8() ' status
            prm.Add(New KeyValuePair(Of String, Object)(pAd, r.TipliDeger))
        End While
        ' Only sp_executesql runs, by name or as procedure id 10, and its declaration-list
        ' parameter is ignored. Status flags are skipped, so no output parameters come back,
        ' unlike SQL Server.
        If ad = "#10" OrElse ad.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
            Dim metin = CStr(prm(0).Value)
            Dim d As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
            For i = 2 To prm.Count - 1
                Dim n = prm(i).Key
                If Not n.StartsWith("@") Then n = "@" & n
                d(n) = prm(i).Value
            Next
            Yanitla(metin, d, True)
        Else
            Dim w As New Yazici
            w.Hata(2812, "Could not find stored procedure '" & ad & "'.")
            w.Done(&HFE, &H2, &HE0, 0)
            Gonder(w)
        End If
    End Sub

    ' Transaction manager request: begin / commit / rollback.
    Sub Islem(v As Byte())
        Dim i = BaslikAtla(v)
        Dim istek = BitConverter.ToUInt16(v, i)
        Dim w As New Yazici
        SyncLock Motor.Kilit
            Select Case istek
                Case 5
                    If o.TranNo = 0 Then Motor.TranBasla(o)
                    w.EnvTran(8, o.TranNo, 0)
                Case 7, 8
                    Dim eski = o.TranNo
                    Motor.TranBitir(o, istek = 7)
                    w.EnvTran(If(istek = 7, 9, 10), 0, eski)
                    ' fBeginXact: start a new one at once
                    Dim r As New Okuyucu(v, i + 2)
                    If r.Kalan > 0 Then
                        ' The transaction name is skipped, so a rollback always ends the whole
                        ' transaction, where SQL Server would roll back to a named savepoint.
                        Dim nl = r.U8 : r.Atla(nl * 2)
                        If r.Kalan > 0 AndAlso (r.U8 And 1) <> 0 Then
                            Motor.TranBasla(o)
                            w.EnvTran(8, o.TranNo, 0)
                        End If
                    End If
                ' A save request only gets a DONE here; SQL Server sets a savepoint.
                Case 9
                Case Else
                    w.Hata(50000, "Distributed transactions are not supported.")
                    w.Done(&HFD, &H2, 0, 0)
                    Gonder(w)
                    Return
            End Select
        End SyncLock
        w.Done(&HFD, 0, 0, 0)
        Gonder(w)
    End Sub
End Class

Public Class Okuyucu
    ReadOnly v As Byte()
    Dim i As Integer
    Public Sub New(v As Byte(), bas As Integer)
        Me.v = v : i = bas
    End Sub
    Public ReadOnly Property Kalan As Integer
        Get
            Return v.Length - i
        End Get
    End Property
    Public Function Bak() As Byte
        Return v(i)
    End Function
    Public Sub Atla(n As Integer)
        i += n
    End Sub
    Public Function U8() As Byte
        i += 1 : Return v(i - 1)
    End Function
    Public Function U16() As Integer
        i += 2 : Return BitConverter.ToUInt16(v, i - 2)
    End Function
    Public Function I32() As Integer
        i += 4 : Return BitConverter.ToInt32(v, i - 4)
    End Function
    Public Function Bs(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Array.Copy(v, i, b, 0, n) : i += n
        Return b
    End Function
    Public Function Metin(karakter As Integer) As String
        Dim s = Encoding.Unicode.GetString(v, i, karakter * 2)
        i += karakter * 2
        Return s
    End Function

    Function Kodlama(harm As Byte()) As Encoding
        Try
            Dim lcid = harm(0) Or (CInt(harm(1)) << 8) Or ((CInt(harm(2)) And &HF) << 16)
            Dim cp = 1252
            Select Case lcid And &HFFFF
                Case &H41F : cp = 1254
                Case &H419 : cp = 1251
                Case &H405, &H415, &H40E : cp = 1250
            End Select
            Return CodePagesEncodingProvider.Instance.GetEncoding(cp)
        Catch
            Return Encoding.Latin1
        End Try
    End Function

    Function Plp() As Byte()
        Dim toplam = BitConverter.ToUInt64(v, i) : i += 8
        If toplam = &HFFFFFFFFFFFFFFFFUL Then Return Nothing
        Dim ms As New MemoryStream
        Do
            Dim n = I32()
            If n = 0 Then Exit Do
            ms.Write(v, i, n) : i += n
        Loop
        Return ms.ToArray
    End Function

    ' TYPE_INFO followed by the value (RPC parameter).
    Public Function TipliDeger() As Object
        Dim t = U8()
        Select Case t
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24 ' INTN BITN FLTN MONEYN DATETIMN GUID
                U8()
                Dim n = U8()
                If n = 0 Then Return Nothing
                Dim b = Bs(n)
                Select Case t
                    Case &H26
                        Select Case n
                            Case 1 : Return CLng(b(0))
                            Case 2 : Return CLng(BitConverter.ToInt16(b, 0))
                            Case 4 : Return CLng(BitConverter.ToInt32(b, 0))
                            Case Else : Return BitConverter.ToInt64(b, 0)
                        End Select
                    Case &H68 : Return b(0) <> 0
                    Case &H6D : Return If(n = 4, CDbl(BitConverter.ToSingle(b, 0)), BitConverter.ToDouble(b, 0))
                    Case &H6E
                        If n = 4 Then Return BitConverter.ToInt32(b, 0) / 10000D
                        Dim hi = CLng(BitConverter.ToInt32(b, 0)), lo = CLng(BitConverter.ToUInt32(b, 4))
                        Return ((hi << 32) Or lo) / 10000D
                    Case &H6F
                        If n = 4 Then Return Tip.Taban.AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2))
                        Return DatetimeCoz(b)
                    Case Else : Return New Guid(b)
                End Select
            Case &H30, &H32, &H34, &H38, &H7F, &H3B, &H3E, &H3D, &H3A, &H3C, &H7A ' fixed-length types
                Select Case t
                    Case &H30 : Return CLng(U8())
                    Case &H32 : Return U8() <> 0
                    Case &H34 : Return CLng(BitConverter.ToInt16(Bs(2), 0))
                    Case &H38 : Return CLng(I32())
                    Case &H7F : Return BitConverter.ToInt64(Bs(8), 0)
                    Case &H3B : Return CDbl(BitConverter.ToSingle(Bs(4), 0))
                    Case &H3E : Return BitConverter.ToDouble(Bs(8), 0)
                    Case &H3D : Return DatetimeCoz(Bs(8))
                    ' Smalldatetime, money and smallmoney values are consumed but returned as
                    ' Nothing, so they arrive as NULL.
                    Case Else : Bs(If(t = &H3C, 8, 4)) : Return Nothing
                End Select
            Case &H6A, &H6C ' DECIMALN NUMERICN
                U8()
                U8() ' precision
                Dim olcek = U8()
                Dim n = U8()
                If n = 0 Then Return Nothing
                Dim isaret = U8()
                Dim m = New BigInteger(Bs(n - 1).Concat({CByte(0)}).ToArray)
                Dim d = CDec(m) / CDec(Math.Pow(10, olcek))
                Return If(isaret = 0, -d, d)
            Case &H2A, &H29, &H2B ' DATETIME2N TIMEN DATETIMEOFFSETN
                Dim olcek = U8()
                Dim n = U8()
                If n = 0 Then Return Nothing
                Dim b = Bs(n)
                Dim tb = If(olcek <= 2, 3, If(olcek <= 4, 4, 5))
                Dim zaman As Long = 0
                For k = tb - 1 To 0 Step -1 : zaman = (zaman << 8) Or b(k) : Next
                Dim tiks = zaman * CLng(Math.Pow(10, 7 - olcek))
                If t = &H29 Then Return Tip.Taban.AddTicks(tiks)
                ' The offset bytes are never read, so a datetimeoffset loses its offset.
                Dim gun = b(tb) Or (CInt(b(tb + 1)) << 8) Or (CInt(b(tb + 2)) << 16)
                Return New DateTime(1, 1, 1).AddDays(gun).AddTicks(tiks)
            Case &H28 ' DATEN
                Dim n = U8()
                If n = 0 Then Return Nothing
                Dim b = Bs(3)
                Return New DateTime(1, 1, 1).AddDays(b(0) Or (CInt(b(1)) << 8) Or (CInt(b(2)) << 16))
            Case &HE7, &HA7, &HAF, &HEF ' NVARCHAR VARCHAR CHAR NCHAR
                Dim maks = U16()
                Dim harm = Bs(5)
                Dim b As Byte()
                If maks = &HFFFF Then
                    b = Plp()
                Else
                    Dim n = U16()
                    If n = &HFFFF Then Return Nothing
                    b = Bs(n)
                End If
                If b Is Nothing Then Return Nothing
                Return If(t = &HE7 OrElse t = &HEF, Encoding.Unicode.GetString(b), Kodlama(harm).GetString(b))
            Case &HA5, &HAD ' VARBINARY BINARY
                Dim maks = U16()
                If maks = &HFFFF Then Return Plp()
                Dim n = U16()
                If n = &HFFFF Then Return Nothing
                Return Bs(n)
            Case &H63, &H23, &H22 ' NTEXT TEXT IMAGE
                I32()
                Dim harm As Byte() = Nothing
                If t <> &H22 Then harm = Bs(5)
                Dim n = I32()
                If n = -1 Then Return Nothing
                Dim b = Bs(n)
                If t = &H63 Then Return Encoding.Unicode.GetString(b)
                If t = &H23 Then Return Kodlama(harm).GetString(b)
                Return b
        End Select
        Throw New SqlHata(50000, "Unsupported parameter type 0x" & t.ToString("X2"))
    End Function

    Shared Function DatetimeCoz(b As Byte()) As DateTime
        Dim gun = BitConverter.ToInt32(b, 0), tik = BitConverter.ToUInt32(b, 4)
        Return Tip.Taban.AddDays(gun).AddMilliseconds(Math.Round(tik * 10 / 3.0))
    End Function
End Class

Public Class Yazici
    ReadOnly ms As New MemoryStream
    Public ReadOnly Property Bayt As Byte()
        Get
            Return ms.ToArray
        End Get
    End Property
    Public Sub B(x As Byte)
        ms.WriteByte(x)
    End Sub
    Public Sub Bs(x As Byte())
        ms.Write(x, 0, x.Length)
    End Sub
    Public Sub U16(x As UShort)
        Bs(BitConverter.GetBytes(x))
    End Sub
    Public Sub I32(x As Integer)
        Bs(BitConverter.GetBytes(x))
    End Sub
    Public Sub I64(x As Long)
        Bs(BitConverter.GetBytes(x))
    End Sub
    Public Sub BVarchar(s As String)
        B(CByte(s.Length)) : Bs(Encoding.Unicode.GetBytes(s))
    End Sub
    Public Sub UsVarchar(s As String)
        U16(CUShort(s.Length)) : Bs(Encoding.Unicode.GetBytes(s))
    End Sub

    Public Sub Done(tip As Byte, durum As UShort, komut As UShort, adet As Long)
        B(tip) : U16(durum) : U16(komut) : I64(adet)
    End Sub

    Public Sub EnvMetin(tip As Byte, yeni As String, eski As String)
        B(&HE3) : U16(CUShort(1 + 1 + yeni.Length * 2 + 1 + eski.Length * 2))
        B(tip) : BVarchar(yeni) : BVarchar(eski)
    End Sub

    Public Sub EnvTran(tip As Integer, yeni As Long, eski As Long)
        Dim uz = 1 + 1 + If(yeni <> 0, 8, 0) + 1 + If(eski <> 0, 8, 0)
        B(&HE3) : U16(CUShort(uz)) : B(CByte(tip))
        If yeni <> 0 Then B(8) : I64(yeni) Else B(0)
        If eski <> 0 Then B(8) : I64(eski) Else B(0)
    End Sub

    Public Sub Hata(numara As Integer, mesaj As String)
        If mesaj.Length > 4000 Then mesaj = mesaj.Substring(0, 4000)
        Dim sunucu = "DRAMEVIA"
        B(&HAA)
        U16(CUShort(4 + 1 + 1 + 2 + mesaj.Length * 2 + 1 + sunucu.Length * 2 + 1 + 4))
        I32(numara) : B(1) : B(16) : UsVarchar(mesaj) : BVarchar(sunucu) : B(0) : I32(1)
    End Sub

    ' Wire form of a column: what SQL Server sends for its declared type.
    Enum TelTur
        IntN
        BitN
        FltN
        DecN
        DtN
        NVar
        NVarMax
        VarBin
        VarBinMax
    End Enum

    Shared Function TelTipi(t As Tip, sutun As IEnumerable(Of Object())) As TelTur
        If t.Tamsayi Then Return TelTur.IntN
        If t.Ad = "bit" Then Return TelTur.BitN
        If t.Ad = "float" OrElse t.Ad = "real" Then Return TelTur.FltN
        If t.Ondalik Then Return TelTur.DecN
        If t.Tarih Then Return TelTur.DtN
        If t.Ikili Then Return If(t.Uzun = -1 OrElse t.Uzun > 8000, TelTur.VarBinMax, TelTur.VarBin)
        Return TelTur.NVar
    End Function

    Public Sub Kume(k As SonucKumesi, harm As Byte())
        Dim n = k.Adlar.Count
        Dim tt(n - 1) As TelTur
        For i = 0 To n - 1
            tt(i) = TelTipi(k.Tipler(i), Nothing)
            If tt(i) = TelTur.NVar Then
                Dim uzun = k.Tipler(i).Uzun = -1
                If Not uzun Then
                    For Each s In k.Satirlar
                        If s(i) IsNot Nothing AndAlso Tip.MetinYaz(s(i)).Length > 4000 Then uzun = True : Exit For
                    Next
                End If
                If uzun Then tt(i) = TelTur.NVarMax
            ElseIf tt(i) = TelTur.VarBin Then
                For Each s In k.Satirlar
                    If TypeOf s(i) Is Byte() AndAlso CType(s(i), Byte()).Length > 8000 Then tt(i) = TelTur.VarBinMax : Exit For
                Next
            End If
        Next
        ' COLMETADATA
        B(&H81) : U16(CUShort(n))
        For i = 0 To n - 1
            Dim t = k.Tipler(i)
            ' Every column is flagged nullable with user type 0, whatever its declaration.
            I32(0) : U16(&H9)
            ' Date, datetime2, time and datetimeoffset are all sent as datetime, money as decimal,
            ' and char, varchar, xml and uniqueidentifier as nvarchar. SQL Server sends each
            ' column's own type.
            Select Case tt(i)
                Case TelTur.IntN : B(&H26) : B(CByte(IntBoyu(t)))
                Case TelTur.BitN : B(&H68) : B(1)
                Case TelTur.FltN : B(&H6D) : B(CByte(If(t.Ad = "real", 4, 8)))
                Case TelTur.DecN : B(&H6A) : B(17) : B(CByte(Math.Min(38, Math.Max(1, t.P)))) : B(CByte(t.S))
                Case TelTur.DtN : B(&H6F) : B(8)
                Case TelTur.NVar : B(&HE7) : U16(8000) : Bs(harm)
                Case TelTur.NVarMax : B(&HE7) : U16(&HFFFF) : Bs(harm)
                Case TelTur.VarBin : B(&HA5) : U16(8000)
                Case TelTur.VarBinMax : B(&HA5) : U16(&HFFFF)
            End Select
            BVarchar(k.Adlar(i))
        Next
        For Each s In k.Satirlar
            B(&HD1)
            For i = 0 To n - 1
                Deger(tt(i), k.Tipler(i), s(i))
            Next
        Next
    End Sub

    Shared Function IntBoyu(t As Tip) As Integer
        Select Case t.Ad
            Case "tinyint" : Return 1
            Case "smallint" : Return 2
            Case "bigint" : Return 8
            Case Else : Return 4
        End Select
    End Function

    Sub Deger(tur As TelTur, t As Tip, v As Object)
        Select Case tur
            Case TelTur.IntN
                Dim d = Tip.SayiCoz(v)
                Dim boy = IntBoyu(t)
                If d Is Nothing Then B(0) : Return
                Dim x = CLng(Math.Truncate(d.Value))
                B(CByte(boy))
                Select Case boy
                    Case 1 : B(CByte(x And &HFF))
                    Case 2 : U16(CUShort(x And &HFFFF))
                    Case 4 : I32(CInt(Math.Max(Math.Min(x, Integer.MaxValue), Integer.MinValue)))
                    Case Else : I64(x)
                End Select
            Case TelTur.BitN
                If Tip.Bos(v) Then B(0) : Return
                Dim d = Tip.SayiCoz(v)
                Dim x = If(d Is Nothing, Tip.MetinYaz(v).Equals("true", StringComparison.OrdinalIgnoreCase), d.Value <> 0)
                B(1) : B(If(x, CByte(1), CByte(0)))
            Case TelTur.FltN
                Dim d = Tip.SayiCoz(v)
                If d Is Nothing Then B(0) : Return
                If t.Ad = "real" Then
                    B(4) : Bs(BitConverter.GetBytes(CSng(d.Value)))
                Else
                    B(8) : Bs(BitConverter.GetBytes(d.Value))
                End If
            Case TelTur.DecN
                Dim dd As Decimal
                If Tip.Bos(v) Then B(0) : Return
                If TypeOf v Is String Then
                    If Not Decimal.TryParse(CStr(v).Trim, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, dd) Then
                        If CStr(v).Trim <> "" Then B(0) : Return
                        dd = 0
                    End If
                ElseIf TypeOf v Is Double Then
                    dd = CDec(Math.Round(CDbl(v), Math.Min(t.S, 15)))
                Else
                    Dim sd = Tip.SayiCoz(v)
                    If sd Is Nothing Then B(0) : Return
                    dd = CDec(sd.Value)
                End If
                dd = Math.Round(dd, t.S, MidpointRounding.AwayFromZero)
                Dim m = New BigInteger(dd * CDec(Math.Pow(10, t.S)))
                Dim isaret As Byte = 1
                If m.Sign < 0 Then isaret = 0 : m = -m
                Dim mb = m.ToByteArray
                Dim bb(15) As Byte
                Array.Copy(mb, bb, Math.Min(16, mb.Length))
                B(17) : B(isaret) : Bs(bb)
            Case TelTur.DtN
                Dim d = Tip.TarihCoz(v)
                If d Is Nothing Then B(0) : Return
                Dim x = d.Value
                Dim gun = CInt((x.Date - Tip.Taban).TotalDays)
                Dim tik = CLng(Math.Round(x.TimeOfDay.TotalMilliseconds * 0.3))
                If tik >= 25920000 Then tik -= 25920000 : gun += 1
                B(8) : I32(gun) : I32(CInt(tik))
            Case TelTur.NVar
                If Tip.Bos(v) Then U16(&HFFFF) : Return
                Dim bb = Encoding.Unicode.GetBytes(MetinDegeri(t, v))
                U16(CUShort(bb.Length)) : Bs(bb)
            Case TelTur.NVarMax
                If Tip.Bos(v) Then I64(-1) : Return
                Plp(Encoding.Unicode.GetBytes(MetinDegeri(t, v)))
            Case TelTur.VarBin
                If Tip.Bos(v) Then U16(&HFFFF) : Return
                Dim bb = If(TypeOf v Is Byte(), CType(v, Byte()), Encoding.UTF8.GetBytes(Tip.MetinYaz(v)))
                U16(CUShort(bb.Length)) : Bs(bb)
            Case TelTur.VarBinMax
                If Tip.Bos(v) Then I64(-1) : Return
                Plp(If(TypeOf v Is Byte(), CType(v, Byte()), Encoding.UTF8.GetBytes(Tip.MetinYaz(v))))
        End Select
    End Sub

    Shared Function MetinDegeri(t As Tip, v As Object) As String
        Dim s = Tip.MetinYaz(v)
        If (t.Ad = "char" OrElse t.Ad = "nchar") AndAlso t.Uzun > 0 AndAlso s.Length < t.Uzun Then s = s.PadRight(t.Uzun)
        Return s
    End Function

    Sub Plp(b As Byte())
        I64(b.Length)
        If b.Length > 0 Then I32(b.Length) : Bs(b)
        I32(0)
    End Sub
End Class
