' Shared helper of this stand-in for the maker's libraries (no counterpart of its own): the connection
' from ObredexCommon.Islemler, a table's column types, and parameterised INSERT / UPDATE.
Namespace ObredexVeri
    Friend Module Vt
        Friend Function Baglanti() As SqlConnection
            Return New SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
        End Function

        ' The SQL on the connection, with its parameters given as name, value, name, value, ...
        Private Function Komut(sql As String, cnn As SqlConnection, p() As Object) As SqlCommand
            Dim cmd As New SqlCommand(sql, cnn)
            For i = 0 To p.Length - 2 Step 2
                cmd.Parameters.AddWithValue(CStr(p(i)), If(p(i + 1), DBNull.Value))
            Next
            Return cmd
        End Function

        Friend Function Tablo(sql As String, ParamArray p() As Object) As DataTable
            Using cnn = Baglanti()
                Dim dt As New DataTable
                Call New SqlDataAdapter(Komut(sql, cnn, p)).Fill(dt)
                Return dt
            End Using
        End Function

        ''' <summary>The table's columns (no rows), so values can be given the column's type.</summary>
        Friend Function Sema(tablo As String) As DataTable
            Return Vt.Tablo("SELECT * FROM " & tablo & " WHERE 1=0")
        End Function

        ''' <summary>A typed value for the column: empty text is '' for text columns, NULL otherwise.</summary>
        Friend Function Cevir(sema As DataTable, kolon As String, deger As Object) As Object
            If deger Is Nothing OrElse IsDBNull(deger) Then deger = ""
            Dim tip As Type = If(sema IsNot Nothing AndAlso sema.Columns.Contains(kolon), sema.Columns(kolon).DataType, GetType(String))
            If tip Is GetType(String) Then Return deger.ToString
            If TypeOf deger Is String AndAlso deger.ToString.Trim = "" Then Return DBNull.Value
            If tip Is GetType(Boolean) Then Return CBool(deger)
            If tip Is GetType(Date) Then Return CDate(deger)
            If TypeOf deger Is Boolean Then deger = If(CBool(deger), 1, 0)
            Return System.Convert.ChangeType(deger, tip)
        End Function

        ''' <summary>INSERT (where Is Nothing) or UPDATE ... WHERE the given columns, all values as parameters.</summary>
        Friend Function Yaz(tablo As String, degerler As Dictionary(Of String, Object), Optional kosul As Dictionary(Of String, Object) = Nothing) As Integer
            Dim s = Sema(tablo)
            Dim cmd As New SqlCommand
            Dim i = 0
            Dim adlar As New List(Of String), parlar As New List(Of String)
            For Each k In degerler
                i += 1
                adlar.Add(k.Key) : parlar.Add("@p" & i)
                cmd.Parameters.AddWithValue("@p" & i, Cevir(s, k.Key, k.Value))
            Next
            If kosul Is Nothing Then
                cmd.CommandText = "INSERT INTO " & tablo & " (" & String.Join(",", adlar) & ") VALUES (" & String.Join(",", parlar) & ")"
            Else
                Dim setler = adlar.Select(Function(a, j) a & "=" & parlar(j))
                Dim wh As New List(Of String)
                For Each k In kosul
                    i += 1
                    wh.Add(k.Key & "=@p" & i)
                    cmd.Parameters.AddWithValue("@p" & i, Cevir(s, k.Key, k.Value))
                Next
                cmd.CommandText = "UPDATE " & tablo & " SET " & String.Join(",", setler) & " WHERE " & String.Join(" AND ", wh)
            End If
            Using cnn = Baglanti()
                cnn.Open()
                cmd.Connection = cnn
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Friend Function Calistir(sql As String, ParamArray p() As Object) As Integer
            Using cnn = Baglanti()
                cnn.Open()
                Return Komut(sql, cnn, p).ExecuteNonQuery()
            End Using
        End Function

        Friend Function Msg() As ObredexCommon.Obredex.Editors.Messages
            Return New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)
        End Function
    End Module
End Namespace
