' Stands in for Microsoft SQL Server: a small server the program's own SqlClient talks TDS to,
' keeping the data in SQLite. Usage: SqlServer <port> <store.db> <db-folder>
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Program
    Function Main(args As String()) As Integer
        Dim port = If(args.Length > 0, CInt(args(0)), 14330)
        Dim dosya = If(args.Length > 1, args(1), "store.db")
        Dim klasor = If(args.Length > 2, args(2), "")
        Try
            Dim yer = IO.Path.GetDirectoryName(IO.Path.GetFullPath(dosya))
            If yer <> "" Then IO.Directory.CreateDirectory(yer)
            Motor.Ac(dosya, klasor)
        Catch ex As Exception
            Console.Error.WriteLine("store: " & ex.ToString)
            Return 1
        End Try
        Dim dinle As New TcpListener(IPAddress.Loopback, port)
        dinle.Start()
        Console.WriteLine("listening on 127.0.0.1:" & port)
        Do
            Dim t = dinle.AcceptTcpClient
            t.NoDelay = True
            Dim i As New Istemci(t)
            Dim th As New Thread(AddressOf i.Calis) With {.IsBackground = True}
            th.Start()
        Loop
    End Function
End Module
