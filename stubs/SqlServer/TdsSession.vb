' Stand-in for Microsoft SQL Server: one client connection. Answers PRELOGIN (no encryption) and LOGIN7,
' then runs each request on this connection's own MariaDB connection: RPC (a stored procedure of the same
' name, parameters matched by name), SQL batch (passed through), transaction manager (begin/commit/rollback).
' SQL Server's backup and restore procedures (sp_BackupDatabase, sp_RestoreDatabase) dump the database to a file
' with mariadb-dump and load it again with the mariadb client.
Imports System.Collections.Concurrent
Imports System.IO
Imports System.Net.Sockets
Imports System.Text.RegularExpressions

Public Class TdsSession
    Private ReadOnly client As TcpClient
    Private ReadOnly stream As NetworkStream
    Private ReadOnly mysqlConnString As String
    Private db As MySqlConnection
    Private packetSize As Integer = 4096
    Private transactionId As Long = 0
    Private inTransaction As Boolean = False

    ''' <summary>Where sp_BackupDatabase writes its files: the command line's --backup, else the folder the program's
    ''' BackupLoc setting names.</summary>
    Public Shared BackupFolder As String = "/tmp/NorreNor/Backup"

    ''' <summary>Each procedure's parameter names in order, by database and lower-case name.</summary>
    Private Shared ReadOnly procParams As New ConcurrentDictionary(Of String, String())

    Public Sub New(client As TcpClient, mysqlConnString As String)
        Me.client = client
        Me.stream = client.GetStream()
        Me.mysqlConnString = mysqlConnString
    End Sub

    Public Sub Run()
        Try
            Do
                Dim type As Byte, status As Byte
                Dim data = ReadMessage(type, status)
                If data Is Nothing Then Exit Do
                If (status And &H18) <> 0 AndAlso inTransaction Then Execute("ROLLBACK") : inTransaction = False ' RESETCONNECTION
                Dim resp As New TdsWriter
                Select Case type
                    Case 18 : SendPreLoginReply()
                        Continue Do
                    Case 16
                        If Not Login(data, resp) Then
                            Send(resp)
                            Exit Do
                        End If
                    Case 1 : SqlBatch(New TdsReader(data), resp)
                    Case 3 : Rpc(New TdsReader(data), resp)
                    Case 14 : TransactionRequest(New TdsReader(data), resp)
                    Case 6 : resp.Done(TdsWriter.TokDone, TdsWriter.DoneAttn, 0, 0)
                    Case Else
                        resp.Error(50000, "The SQL Server stand-in does not handle TDS packet type " & type & ".")
                        resp.Done(TdsWriter.TokDone, TdsWriter.DoneError, 0, 0)
                End Select
                Send(resp)
            Loop
        Catch ex As IOException
        Catch ex As Exception
            Console.Error.WriteLine(ex)
        Finally
            If db IsNot Nothing Then db.Dispose()
            client.Close()
        End Try
    End Sub

    ' ---- packets ------------------------------------------------------------------------------

    Private Function ReadFull(buf As Byte(), count As Integer) As Boolean
        Dim got = 0
        While got < count
            Dim n = stream.Read(buf, got, count - got)
            If n <= 0 Then Return False
            got += n
        End While
        Return True
    End Function

    ''' <summary>One whole message: its packets' payloads up to the end-of-message status bit.</summary>
    Private Function ReadMessage(ByRef type As Byte, ByRef status As Byte) As Byte()
        Dim ms As New MemoryStream
        Dim header(7) As Byte
        Dim first = True
        Do
            If Not ReadFull(header, 8) Then Return Nothing
            type = header(0)
            If first Then status = header(1)
            first = False
            Dim body(header(2) * 256 + header(3) - 9) As Byte
            If Not ReadFull(body, body.Length) Then Return Nothing
            ms.Write(body, 0, body.Length)
            If (header(1) And 1) <> 0 Then Return ms.ToArray()
        Loop
    End Function

    Private Sub SendPacket(type As Byte, payload As Byte())
        Dim max = packetSize - 8
        Dim offset = 0, id = 1
        Do
            Dim n = Math.Min(max, payload.Length - offset)
            Dim last = offset + n >= payload.Length
            Dim len = n + 8
            Dim header As Byte() = {type, CByte(If(last, 1, 0)), CByte(len >> 8), CByte(len And &HFF), 0, 0, CByte(id And &HFF), 0}
            stream.Write(header, 0, 8)
            stream.Write(payload, offset, n)
            offset += n
            id += 1
            If last Then Exit Do
        Loop
    End Sub

    Private Sub Send(resp As TdsWriter)
        SendPacket(4, resp.Buffer.ToArray())
    End Sub

    ' ---- login --------------------------------------------------------------------------------

    Private Sub SendPreLoginReply()
        ' Options VERSION, ENCRYPTION (NOT_SUP: no TLS at all), INSTOPT, MARS; then their data.
        Dim opts As Byte() = {0, 0, 21, 0, 6, 1, 0, 27, 0, 1, 2, 0, 28, 0, 1, 4, 0, 29, 0, 1, &HFF,
                              16, 0, 16, 0, 0, 0, 2, 0, 0}
        SendPacket(4, opts)
    End Sub

    Private Function Login(data As Byte(), resp As TdsWriter) As Boolean
        Dim r As New TdsReader(data)
        Dim requested = BitConverter.ToInt32(data, 8)
        If requested >= 512 AndAlso requested <= 32767 Then packetSize = requested
        r.Pos = BitConverter.ToUInt16(data, 68)
        Dim database = r.Chars(BitConverter.ToUInt16(data, 70))
        Dim csb As New MySqlConnectionStringBuilder(mysqlConnString)
        If database <> "" Then csb.Database = database
        csb.ConvertZeroDateTime = True
        Try
            db = New MySqlConnection(csb.ConnectionString)
            db.Open()
        Catch ex As Exception
            resp.Error(18456, "Login failed: " & ex.Message)
            resp.Done(TdsWriter.TokDone, TdsWriter.DoneError, 0, 0)
            Return False
        End Try
        resp.EnvChange(1, csb.Database, "master")
        resp.EnvChange(7, TdsWriter.Collation, New Byte() {})
        resp.EnvChange(2, "us_english", "")
        resp.LoginAck()
        resp.EnvChange(4, packetSize.ToString(), "4096")
        resp.Done(TdsWriter.TokDone, 0, 0, 0)
        Return True
    End Function

    ' ---- requests -----------------------------------------------------------------------------

    Private Sub Execute(sql As String)
        Using cmd As New MySqlCommand(sql, db)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Sub TransactionRequest(r As TdsReader, resp As TdsWriter)
        r.SkipAllHeaders()
        Dim request = r.U16()
        Try
            Dim current = BitConverter.GetBytes(transactionId)
            Select Case request
                Case 5  ' begin
                    Execute("START TRANSACTION")
                    BeginTransaction(resp)
                Case 7, 8  ' commit, rollback
                    Execute(If(request = 7, "COMMIT", "ROLLBACK"))
                    inTransaction = False
                    resp.EnvChange(CByte(If(request = 7, 9, 10)), New Byte() {}, current)
                    r.BVarchar()
                    If Not r.AtEnd AndAlso (r.U8() And 1) <> 0 Then  ' and begin a new one
                        Execute("START TRANSACTION")
                        BeginTransaction(resp)
                    End If
            End Select
            resp.Done(TdsWriter.TokDone, 0, 0, 0)
        Catch ex As MySqlException
            SendError(resp, ex, TdsWriter.TokDone, "")
        End Try
    End Sub

    Private Sub BeginTransaction(resp As TdsWriter)
        transactionId += 1
        inTransaction = True
        resp.EnvChange(8, BitConverter.GetBytes(transactionId), New Byte() {})
    End Sub

    Private Sub SqlBatch(r As TdsReader, resp As TdsWriter)
        r.SkipAllHeaders()
        Dim sql = r.Chars((r.Data.Length - r.Pos) \ 2)
        Try
            Using cmd As New MySqlCommand(TranslateSql(sql), db)
                SendResults(cmd, resp, False)
            End Using
            resp.Done(TdsWriter.TokDone, 0, 0, 0)
        Catch ex As Exception
            SendError(resp, ex, TdsWriter.TokDone, "")
        End Try
    End Sub

    Private Sub Rpc(r As TdsReader, resp As TdsWriter)
        r.SkipAllHeaders()
        Do While Not r.AtEnd
            Dim nameLen = r.U16()
            Dim name As String
            If nameLen = &HFFFF Then
                Dim procId = r.U16()
                name = If(procId = 10, "sp_executesql", "sp_procid_" & procId)
            Else
                name = r.Chars(nameLen)
            End If
            r.U16()  ' option flags
            Dim names As New List(Of String), values As New List(Of Object)
            Dim failure As Exception = Nothing
            Do While Not r.AtEnd AndAlso r.Data(r.Pos) <> &H80 AndAlso r.Data(r.Pos) <> &HFF AndAlso r.Data(r.Pos) <> &HFE
                names.Add(r.BVarchar().TrimStart("@"c))
                r.U8()  ' status flags
                Try
                    values.Add(r.TypedValue())
                Catch ex As NotSupportedException
                    failure = ex
                    r.Pos = r.Data.Length
                End Try
            Loop
            If Not r.AtEnd Then r.U8()  ' batch separator
            Try
                If failure IsNot Nothing Then Throw failure
                If Not BackupOrRestore(name, names, values) Then
                    Using cmd = RpcCommand(name, names, values)
                        SendResults(cmd, resp, True)
                    End Using
                End If
                resp.ReturnStatus(0)
                resp.Done(TdsWriter.TokDoneProc, If(r.AtEnd, 0, TdsWriter.DoneMore), 0, 0)
            Catch ex As Exception
                SendError(resp, ex, TdsWriter.TokDoneProc, name)
            End Try
        Loop
    End Sub

    ''' <summary>The MariaDB command for an RPC: sp_executesql runs its statement with its parameters;
    ''' any other name CALLs the procedure of that name, parameters matched by name (missing: NULL).</summary>
    Private Function RpcCommand(name As String, names As List(Of String), values As List(Of Object)) As MySqlCommand
        Dim cmd As New MySqlCommand With {.Connection = db}
        If name.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
            cmd.CommandText = TranslateSql(CStr(values(0)))
            For i = 2 To values.Count - 1
                cmd.Parameters.AddWithValue("@" & names(i), values(i))
            Next
            Return cmd
        End If
        Dim proc = name.Split("."c).Last().Trim("["c, "]"c)
        Dim params = GetProcParams(proc)
        Dim args As New List(Of String)
        For i = 0 To params.Length - 1
            Dim k = names.FindIndex(Function(n) n.Equals(params(i), StringComparison.OrdinalIgnoreCase))
            cmd.Parameters.AddWithValue("@p" & i, If(k >= 0, values(k), DBNull.Value))
            args.Add("@p" & i)
        Next
        cmd.CommandText = "CALL `" & proc & "`(" & String.Join(", ", args) & ")"
        Return cmd
    End Function

    ''' <summary>sp_BackupDatabase(@databaseName, @backupType): the database dumped into BackupFolder as
    ''' database_type_yyyyMMdd_HHmmss_fff.bak; sp_RestoreDatabase(@databaseName, @SourceBkup_File, @SourceBkup_Folder):
    ''' that file loaded into the database. False for any other procedure.</summary>
    Private Function BackupOrRestore(name As String, names As List(Of String), values As List(Of Object)) As Boolean
        Dim proc = name.Split("."c).Last().Trim("["c, "]"c).ToLowerInvariant()
        If proc <> "sp_backupdatabase" AndAlso proc <> "sp_restoredatabase" Then Return False
        Dim arg = Function(n As String) As String
                      Dim k = names.FindIndex(Function(x) x.Equals(n, StringComparison.OrdinalIgnoreCase))
                      Return If(k < 0 OrElse TypeOf values(k) Is DBNull, "", CStr(values(k)))
                  End Function
        Dim csb As New MySqlConnectionStringBuilder(mysqlConnString)
        Dim database = If(arg("databaseName") = "", db.Database, arg("databaseName"))
        Dim backup = proc = "sp_backupdatabase"
        Dim file = If(backup, Path.Combine(BackupFolder, $"{database}_{arg("backupType")}_{Date.Now:yyyyMMdd_HHmmss_fff}.bak"),
                      Path.Combine(arg("SourceBkup_Folder"), arg("SourceBkup_File")))
        If Not backup AndAlso Not IO.File.Exists(file) Then Throw New StandInException(3201, $"Cannot open backup device '{file}'.")
        ' The tables only: the views and procedures are the schema's (and their definer is not this login).
        Dim tables As New List(Of String)
        If backup Then
            Directory.CreateDirectory(BackupFolder)
            Using cmd As New MySqlCommand("SELECT TABLE_NAME FROM information_schema.TABLES WHERE TABLE_SCHEMA = @db AND TABLE_TYPE = 'BASE TABLE'", db)
                cmd.Parameters.AddWithValue("@db", database)
                Using rd = cmd.ExecuteReader()
                    While rd.Read()
                        tables.Add($"""{rd.GetString(0)}""")
                    End While
                End Using
            End Using
        End If
        Dim psi As New ProcessStartInfo(If(backup, "mariadb-dump", "mariadb"),
            $"{If(backup, "--single-transaction ", "")}-h{csb.Server} -P{csb.Port} -u{csb.UserID} ""--password={csb.Password}"" ""{database}"" {String.Join(" ", tables)}") With {
            .UseShellExecute = False, .RedirectStandardInput = Not backup, .RedirectStandardOutput = backup, .RedirectStandardError = True}
        Using p = Process.Start(psi)
            Dim errors = p.StandardError.ReadToEndAsync()
            Using fs = If(backup, IO.File.Create(file), IO.File.OpenRead(file))
                If backup Then p.StandardOutput.BaseStream.CopyTo(fs) Else fs.CopyTo(p.StandardInput.BaseStream)
            End Using
            If Not backup Then p.StandardInput.Close()
            p.WaitForExit()
            If p.ExitCode <> 0 Then Throw New StandInException(3013, $"{proc} terminated abnormally: {errors.Result}")
        End Using
        Return True
    End Function

    Private Function GetProcParams(proc As String) As String()
        Dim key = db.Database.ToLowerInvariant() & "." & proc.ToLowerInvariant()
        Dim result As String() = Nothing
        If procParams.TryGetValue(key, result) Then Return result
        Dim found = False
        Dim list As New List(Of String)
        Using cmd As New MySqlCommand("SELECT p.PARAMETER_NAME FROM information_schema.ROUTINES r " &
                "LEFT JOIN information_schema.PARAMETERS p ON p.SPECIFIC_SCHEMA = r.ROUTINE_SCHEMA AND p.SPECIFIC_NAME = r.SPECIFIC_NAME AND p.ROUTINE_TYPE = 'PROCEDURE' " &
                "WHERE r.ROUTINE_SCHEMA = DATABASE() AND r.ROUTINE_TYPE = 'PROCEDURE' AND r.ROUTINE_NAME = @name ORDER BY p.ORDINAL_POSITION", db)
            cmd.Parameters.AddWithValue("@name", proc)
            Using rd = cmd.ExecuteReader()
                While rd.Read()
                    found = True
                    If Not rd.IsDBNull(0) Then list.Add(rd.GetString(0))
                End While
            End Using
        End Using
        If Not found Then Throw New StandInException(2812, "Could not find stored procedure '" & proc & "'.")
        result = list.ToArray()
        procParams(key) = result
        Return result
    End Function

    ''' <summary>Sends every result set the command gives, then the row count of its other statements.</summary>
    Private Sub SendResults(cmd As MySqlCommand, resp As TdsWriter, inProc As Boolean)
        Dim doneType = If(inProc, TdsWriter.TokDoneInProc, TdsWriter.TokDone)
        Using rd = cmd.ExecuteReader()
            Do
                If rd.FieldCount > 0 Then
                    Dim n = rd.FieldCount
                    Dim names(n - 1) As String, types(n - 1) As SqlColType, scales(n - 1) As Integer
                    Dim schema = rd.GetColumnSchema()
                    For i = 0 To n - 1
                        names(i) = rd.GetName(i)
                        types(i) = ColumnType(rd.GetFieldType(i), rd.GetDataTypeName(i), schema(i).ColumnSize)
                        If types(i) = SqlColType.Decimal Then scales(i) = Math.Min(38, If(schema(i).NumericScale, 0))
                    Next
                    resp.ColMetadata(names, types, scales)
                    Dim rows = 0L
                    Dim values(n - 1) As Object
                    While rd.Read()
                        rd.GetValues(values)
                        resp.Row(values, types, scales)
                        rows += 1
                    End While
                    resp.Done(doneType, TdsWriter.DoneMore Or TdsWriter.DoneCount, TdsWriter.CmdSelect, rows)
                End If
            Loop While rd.NextResult()
            If rd.RecordsAffected > 0 Then resp.Done(doneType, TdsWriter.DoneMore Or TdsWriter.DoneCount, TdsWriter.CmdInsert, rd.RecordsAffected)
        End Using
    End Sub

    Private Shared Function ColumnType(t As Type, dbType As String, size As Integer?) As SqlColType
        If t Is GetType(Boolean) OrElse (dbType = "BIT" AndAlso size.GetValueOrDefault(1) = 1) Then Return SqlColType.Bit
        If t Is GetType(SByte) OrElse t Is GetType(Byte) OrElse t Is GetType(Short) OrElse t Is GetType(UShort) OrElse t Is GetType(Integer) Then Return SqlColType.Int
        If t Is GetType(UInteger) OrElse t Is GetType(Long) OrElse t Is GetType(ULong) Then Return SqlColType.BigInt
        If t Is GetType(Decimal) Then Return SqlColType.Decimal
        If t Is GetType(Single) OrElse t Is GetType(Double) Then Return SqlColType.Float
        If t Is GetType(DateTime) OrElse t Is GetType(DateTimeOffset) Then Return SqlColType.DateTime
        If t Is GetType(TimeSpan) Then Return SqlColType.Time
        If t Is GetType(Byte()) Then Return SqlColType.VarBinary
        Return SqlColType.NVarChar
    End Function

    Private Sub SendError(resp As TdsWriter, ex As Exception, doneType As Byte, procName As String)
        Dim number = 50000
        If TypeOf ex Is MySqlException Then number = CType(ex, MySqlException).Number
        If TypeOf ex Is StandInException Then number = CType(ex, StandInException).Number
        If TypeOf ex Is MySqlException OrElse TypeOf ex Is StandInException Then
            Console.WriteLine("error " & number & If(procName = "", "", " in " & procName) & ": " & ex.Message)
        Else
            Console.Error.WriteLine(ex)
        End If
        resp.Error(number, ex.Message, procName)
        resp.Done(doneType, TdsWriter.DoneError, 0, 0)
    End Sub

    ''' <summary>SQL Server's syntax that MariaDB lacks: TOP n, dbo. prefixes, [brackets], GETDATE(), DATEDIFF(unit, a, b).</summary>
    Public Shared Function TranslateSql(sql As String) As String
        sql = Regex.Replace(sql, "\[dbo\]\.|\bdbo\.", "", RegexOptions.IgnoreCase)
        sql = Regex.Replace(sql, "\[([^\]\r\n]*)\]", "`$1`")
        sql = Regex.Replace(sql, "\bgetdate\s*\(\s*\)", "NOW()", RegexOptions.IgnoreCase)
        sql = Regex.Replace(sql, "\bDATEDIFF\s*\(\s*(SECOND|MINUTE|HOUR|DAY|WEEK|MONTH|YEAR)\s*,", "TIMESTAMPDIFF($1,", RegexOptions.IgnoreCase)
        Dim top = Regex.Match(sql, "^(\s*SELECT\s+(?:DISTINCT\s+)?)TOP\s*\(?\s*(\d+)\s*\)?", RegexOptions.IgnoreCase)
        If top.Success Then
            sql = top.Groups(1).Value & sql.Substring(top.Length)
            sql = sql.TrimEnd().TrimEnd(";"c) & " LIMIT " & top.Groups(2).Value
        End If
        Return sql
    End Function
End Class

''' <summary>An error the stand-in itself raises, with SQL Server's number for it.</summary>
Public Class StandInException
    Inherits Exception
    Public ReadOnly Number As Integer
    Public Sub New(number As Integer, message As String)
        MyBase.New(message)
        Me.Number = number
    End Sub
End Class
