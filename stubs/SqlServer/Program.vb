' Stand-in for Microsoft SQL Server: listens on 127.0.0.1 at the port given on the command line and serves
' each client connection (System.Data.SqlClient, TDS 7.4 without encryption) on its own thread, handing
' every request to MariaDB.   mono SqlServer.exe --port 14330 --mysql "Server=...;Database=...;User ID=...;Password=..."
' [--backup <the folder sp_BackupDatabase writes to>]
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Public Module Program
    Public Function Main(args As String()) As Integer
        Dim port As Integer = 14330
        Dim mysql As String = ""
        For i = 0 To args.Length - 2
            If args(i) = "--port" Then port = CInt(args(i + 1))
            If args(i) = "--mysql" Then mysql = args(i + 1)
            If args(i) = "--backup" Then TdsSession.BackupFolder = args(i + 1)
        Next
        If mysql = "" Then
            Console.Error.WriteLine("usage: SqlServer.exe --port <port> --mysql ""<MySqlConnector connection string>""")
            Return 2
        End If
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" & port)
        Do
            Dim client = listener.AcceptTcpClient()
            Dim session As New TdsSession(client, mysql)
            Dim t As New Thread(AddressOf session.Run)
            t.IsBackground = True
            t.Start()
        Loop
    End Function
End Module
