' Stands in for SQL Server. Parts 008, 007, 002 and 005 reach their database through
' System.Data.SqlClient; this program listens for TDS on 127.0.0.1 and hands each request to
' PostgreSQL through Npgsql, where the workQ database (callatro.workQ/db) lives: stored
' procedures are PostgreSQL functions of the same name.
'   mono SqlServer.exe [--port 14330] [--postgres "Host=127.0.0.1;Port=55433;Username=postgres"]
' The login's Initial Catalog names the PostgreSQL database; user and password are not checked.
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Public Module Program
    Public Sub Main(args As String())
        Dim port As Integer = 14330
        Dim pg As String = "Host=127.0.0.1;Port=55433;Username=postgres"
        For i As Integer = 0 To args.Length - 2
            If args(i) = "--port" Then port = CInt(args(i + 1))
            If args(i) = "--postgres" Then pg = args(i + 1)
        Next
        Dim catalogs As New Dictionary(Of String, PgCatalog)(StringComparer.OrdinalIgnoreCase)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Server.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReuseAddress, True)
        listener.Start()
        Console.WriteLine("SqlServer stand-in listening on 127.0.0.1:" & port)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            client.NoDelay = True
            Dim session As New TdsSession(client, pg, catalogs)
            Dim t As New Thread(AddressOf session.Run) With {.IsBackground = True}
            t.Start()
        Loop
    End Sub
End Module
