' Stands in for SQL Server: listens on a loopback port and answers SqlClient over TDS, on SQLite.
' Usage: SqlServer <port> <database file> <db folder with *.sql run in name order to create the database>
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Program
    Function Main(args As String()) As Integer
        If args.Length < 3 Then
            Console.Error.WriteLine("usage: SqlServer <port> <database file> <db folder>")
            Return 2
        End If
        Dim file = IO.Path.GetFullPath(args(1))
        If IO.File.Exists(file) Then
            Engine.Open(file)
        Else
            Try
                Engine.Create(file, args(2))
            Catch ex As Exception
                Console.Error.WriteLine("loading " & args(2) & " failed: " & ex.Message)
                Engine.Db.Close()
                Microsoft.Data.Sqlite.SqliteConnection.ClearAllPools()
                IO.File.Delete(file)
                Return 1
            End Try
        End If
        Dim l As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        l.Start()
        Console.WriteLine("listening on 127.0.0.1:" & args(0))
        Do
            Dim c = l.AcceptTcpClient()
            c.NoDelay = True
            Dim t As New Thread(AddressOf New TdsConnection(c).Serve)
            t.IsBackground = True
            t.Start()
        Loop
    End Function
End Module
