' Stand-in for Microsoft SQL Server: reads the values a SQL Server client sends (TDS 7.4 TYPE_INFO and data)
' and writes the tokens it reads back (COLMETADATA, ROW, DONE, ERROR, ENVCHANGE, LOGINACK, RETURNSTATUS).
Imports System.IO
Imports System.Numerics

''' <summary>Reads one request's bytes (little-endian, UCS-2 strings).</summary>
Public Class TdsReader
    Public ReadOnly Data As Byte()
    Public Pos As Integer

    Public Sub New(data As Byte())
        Me.Data = data
    End Sub

    Public ReadOnly Property AtEnd As Boolean
        Get
            Return Pos >= Data.Length
        End Get
    End Property

    Public Function U8() As Byte
        Pos += 1
        Return Data(Pos - 1)
    End Function

    Public Function U16() As Integer
        Pos += 2
        Return BitConverter.ToUInt16(Data, Pos - 2)
    End Function

    Public Function I32() As Integer
        Pos += 4
        Return BitConverter.ToInt32(Data, Pos - 4)
    End Function

    Public Function I64() As Long
        Pos += 8
        Return BitConverter.ToInt64(Data, Pos - 8)
    End Function

    Public Function Bytes(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Array.Copy(Data, Pos, b, 0, n)
        Pos += n
        Return b
    End Function

    Public Function Chars(n As Integer) As String
        Pos += n * 2
        Return Encoding.Unicode.GetString(Data, Pos - n * 2, n * 2)
    End Function

    Public Function BVarchar() As String
        Return Chars(U8())
    End Function

    ''' <summary>Skips ALL_HEADERS, which starts every SQL batch, RPC and transaction request.</summary>
    Public Sub SkipAllHeaders()
        If Data.Length >= 4 Then Pos += BitConverter.ToInt32(Data, 0)
    End Sub

    ''' <summary>A partially length-prefixed value (the MAX types): total length, then chunks.</summary>
    Private Function Plp() As Byte()
        If I64() = -1 Then Return Nothing
        Dim ms As New MemoryStream
        Do
            Dim n = I32()
            If n = 0 Then Exit Do
            ms.Write(Data, Pos, n)
            Pos += n
        Loop
        Return ms.ToArray()
    End Function

    ''' <summary>Little-endian unsigned integer of n bytes.</summary>
    Private Function UInt(n As Integer) As Long
        Dim v As Long = 0
        For i = n - 1 To 0 Step -1
            v = (v << 8) Or Data(Pos + i)
        Next
        Pos += n
        Return v
    End Function

    ''' <summary>One parameter value: TYPE_INFO then the data. NULL comes back as DBNull.</summary>
    Public Function TypedValue() As Object
        Dim t = U8()
        Select Case t
            Case &H26, &H68, &H6D, &H6F, &H6E, &H24  ' INTN, BITN, FLTN, DATETIMN, MONEYN, GUID
                U8()
                Dim len = U8()
                If len = 0 Then Return DBNull.Value
                Select Case t
                    Case &H26
                        Select Case len
                            Case 1 : Return CInt(U8())
                            Case 2 : Return CInt(BitConverter.ToInt16(Bytes(2), 0))
                            Case 4 : Return I32()
                            Case Else : Return I64()
                        End Select
                    Case &H68 : Return U8() <> 0
                    Case &H6D : Return If(len = 4, CDbl(BitConverter.ToSingle(Bytes(4), 0)), BitConverter.ToDouble(Bytes(8), 0))
                    Case &H6F
                        If len = 4 Then Return New DateTime(1900, 1, 1).AddDays(U16()).AddMinutes(U16())
                        Dim days = I32()
                        Dim ticks = UInt(4)
                        Return New DateTime(1900, 1, 1).AddDays(days).AddTicks((ticks * 100000L + 1) \ 3)
                    Case &H6E
                        If len = 4 Then Return CDec(I32()) / 10000D
                        Dim hi As Long = I32()
                        Return CDec((hi << 32) Or UInt(4)) / 10000D
                    Case Else : Return New Guid(Bytes(16)).ToString()
                End Select
            Case &H6A, &H6C  ' DECIMALN, NUMERICN
                U8()
                U8()
                Dim scale = U8()
                Dim len = U8()
                If len = 0 Then Return DBNull.Value
                Dim positive = U8() = 1
                Dim m(15) As Byte
                Array.Copy(Bytes(len - 1), m, len - 1)
                Dim v As New BigInteger(m.Concat({CByte(0)}).ToArray())
                Dim d = CType(v, Decimal) / CDec(Math.Pow(10, Math.Min(scale, 28)))
                Return If(positive, d, -d)
            Case &H28  ' DATEN
                If U8() = 0 Then Return DBNull.Value
                Return New DateTime(1, 1, 1).AddDays(UInt(3))
            Case &H29, &H2A, &H2B  ' TIMEN, DATETIME2N, DATETIMEOFFSETN
                Dim scale = U8()
                Dim len = U8()
                If len = 0 Then Return DBNull.Value
                Dim timeLen = If(scale <= 2, 3, If(scale <= 4, 4, 5))
                Dim time = TimeSpan.FromTicks(UInt(timeLen) * CLng(Math.Pow(10, 7 - scale)))
                If t = &H29 Then Return time
                Dim dt = New DateTime(1, 1, 1).AddDays(UInt(3)).Add(time)
                If t = &H2B Then dt = dt.AddMinutes(BitConverter.ToInt16(Bytes(2), 0))
                Return dt
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD  ' NVARCHAR, NCHAR, VARCHAR, CHAR, VARBINARY, BINARY
                Dim maxLen = U16()
                If t <> &HA5 AndAlso t <> &HAD Then Bytes(5)  ' collation
                Dim raw As Byte()
                If maxLen = &HFFFF Then
                    raw = Plp()
                Else
                    Dim len = U16()
                    raw = If(len = &HFFFF, Nothing, Bytes(len))
                End If
                If raw Is Nothing Then Return DBNull.Value
                Select Case t
                    Case &HE7, &HEF : Return Encoding.Unicode.GetString(raw)
                    Case &HA7, &HAF : Return Encoding.GetEncoding(1252).GetString(raw)
                    Case Else : Return raw
                End Select
            Case Else
                Throw New NotSupportedException("The SQL Server stand-in does not read parameters of TDS type 0x" & t.ToString("X2") & ".")
        End Select
    End Function
End Class

''' <summary>A column as the stand-in sends it: SQL Server type chosen from the MariaDB column.</summary>
Public Enum SqlColType
    Int
    BigInt
    Bit
    [Decimal]
    Float
    DateTime
    Time
    NVarChar
    VarBinary
End Enum

''' <summary>Collects the token stream of one response.</summary>
Public Class TdsWriter
    Public ReadOnly Buffer As New MemoryStream
    Private ReadOnly w As New BinaryWriter(Buffer)
    ''' <summary>SQL_Latin1_General_CP1_CI_AS.</summary>
    Public Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Public Const TokDone As Byte = &HFD, TokDoneProc As Byte = &HFE, TokDoneInProc As Byte = &HFF
    Public Const DoneMore As Integer = &H1, DoneError As Integer = &H2, DoneCount As Integer = &H10, DoneAttn As Integer = &H20
    Public Const CmdSelect As Integer = &HC1, CmdInsert As Integer = &HC3

    Private Sub BVarchar(s As String)
        w.Write(CByte(s.Length))
        w.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    Private Sub Token(type As Byte, body As Byte())
        w.Write(type)
        w.Write(CUShort(body.Length))
        w.Write(body)
    End Sub

    Private Shared Function Body(fill As Action(Of BinaryWriter)) As Byte()
        Dim ms As New MemoryStream
        fill(New BinaryWriter(ms))
        Return ms.ToArray()
    End Function

    Private Shared Sub BVarchar(bw As BinaryWriter, s As String)
        bw.Write(CByte(s.Length))
        bw.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    Public Sub EnvChange(type As Byte, newValue As String, oldValue As String)
        Token(&HE3, Body(Sub(bw)
                             bw.Write(type)
                             BVarchar(bw, newValue)
                             BVarchar(bw, oldValue)
                         End Sub))
    End Sub

    Public Sub EnvChange(type As Byte, newValue As Byte(), oldValue As Byte())
        Token(&HE3, Body(Sub(bw)
                             bw.Write(type)
                             bw.Write(CByte(newValue.Length))
                             bw.Write(newValue)
                             bw.Write(CByte(oldValue.Length))
                             bw.Write(oldValue)
                         End Sub))
    End Sub

    Public Sub LoginAck()
        Token(&HAD, Body(Sub(bw)
                             bw.Write(CByte(1))
                             bw.Write(New Byte() {&H74, 0, 0, 4})  ' TDS 7.4
                             BVarchar(bw, "Microsoft SQL Server")
                             bw.Write(New Byte() {16, 0, 16, 0})
                         End Sub))
    End Sub

    Public Sub [Error](number As Integer, message As String, Optional procName As String = "")
        If message.Length > 4000 Then message = message.Substring(0, 4000)
        Token(&HAA, Body(Sub(bw)
                             bw.Write(number)
                             bw.Write(CByte(1))   ' state
                             bw.Write(CByte(16))  ' class: an error the client raises as SqlException
                             bw.Write(CUShort(message.Length))
                             bw.Write(Encoding.Unicode.GetBytes(message))
                             BVarchar(bw, "NORRENOR")
                             BVarchar(bw, procName)
                             bw.Write(1)
                         End Sub))
    End Sub

    Public Sub Done(type As Byte, status As Integer, curCmd As Integer, rowCount As Long)
        w.Write(type)
        w.Write(CUShort(status))
        w.Write(CUShort(curCmd))
        w.Write(rowCount)
    End Sub

    Public Sub ReturnStatus(value As Integer)
        w.Write(CByte(&H79))
        w.Write(value)
    End Sub

    Public Sub ColMetadata(names As String(), types As SqlColType(), scales As Integer())
        w.Write(CByte(&H81))
        w.Write(CUShort(names.Length))
        For i = 0 To names.Length - 1
            w.Write(0)               ' user type
            w.Write(CUShort(&H1))    ' flags: nullable
            Select Case types(i)
                Case SqlColType.Int : w.Write(New Byte() {&H26, 4})
                Case SqlColType.BigInt : w.Write(New Byte() {&H26, 8})
                Case SqlColType.Bit : w.Write(New Byte() {&H68, 1})
                Case SqlColType.Decimal : w.Write(New Byte() {&H6A, 17, 38, CByte(scales(i))})
                Case SqlColType.Float : w.Write(New Byte() {&H6D, 8})
                Case SqlColType.DateTime : w.Write(New Byte() {&H6F, 8})
                Case SqlColType.Time : w.Write(New Byte() {&H29, 7})
                Case SqlColType.NVarChar
                    w.Write(New Byte() {&HE7, &HFF, &HFF})  ' nvarchar(max)
                    w.Write(Collation)
                Case SqlColType.VarBinary : w.Write(New Byte() {&HA5, &HFF, &HFF})
            End Select
            Dim name = If(names(i).Length > 128, names(i).Substring(0, 128), names(i))
            BVarchar(name)
        Next
    End Sub

    Public Sub Row(values As Object(), types As SqlColType(), scales As Integer())
        w.Write(CByte(&HD1))
        For i = 0 To values.Length - 1
            Dim v = values(i)
            Dim isNull = v Is Nothing OrElse TypeOf v Is DBNull
            Select Case types(i)
                Case SqlColType.Int, SqlColType.BigInt, SqlColType.Bit, SqlColType.Float, SqlColType.DateTime, SqlColType.Time, SqlColType.Decimal
                    If isNull Then
                        w.Write(CByte(0))
                        Continue For
                    End If
            End Select
            Select Case types(i)
                Case SqlColType.Int
                    w.Write(CByte(4))
                    w.Write(Convert.ToInt32(v))
                Case SqlColType.BigInt
                    w.Write(CByte(8))
                    w.Write(Convert.ToInt64(v))
                Case SqlColType.Bit
                    w.Write(CByte(1))
                    w.Write(CByte(If(Convert.ToBoolean(v), 1, 0)))
                Case SqlColType.Float
                    w.Write(CByte(8))
                    w.Write(Convert.ToDouble(v))
                Case SqlColType.DateTime
                    Dim dt = Convert.ToDateTime(v)
                    If dt < New DateTime(1753, 1, 1) Then   ' before datetime's range (MariaDB's zero date): NULL
                        w.Write(CByte(0))
                        Continue For
                    End If
                    Dim days = CInt((dt.Date - New DateTime(1900, 1, 1)).TotalDays)
                    Dim ticks = CLng(Math.Round(dt.TimeOfDay.Ticks * 3 / 100000.0))
                    If ticks >= 25920000L Then
                        days += 1
                        ticks = 0
                    End If
                    w.Write(CByte(8))
                    w.Write(days)
                    w.Write(CUInt(ticks))
                Case SqlColType.Time
                    Dim ts = CType(v, TimeSpan)
                    Dim ticks = ((ts.Ticks Mod TimeSpan.TicksPerDay) + TimeSpan.TicksPerDay) Mod TimeSpan.TicksPerDay
                    w.Write(CByte(5))
                    w.Write(BitConverter.GetBytes(ticks), 0, 5)
                Case SqlColType.Decimal
                    WriteDecimal(Convert.ToDecimal(v), scales(i))
                Case SqlColType.NVarChar
                    Plp(If(isNull, Nothing, Encoding.Unicode.GetBytes(If(TypeOf v Is DateTime, CDate(v).ToString("yyyy-MM-dd HH:mm:ss"), Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)))))
                Case SqlColType.VarBinary
                    Plp(If(isNull, Nothing, CType(v, Byte())))
            End Select
        Next
    End Sub

    Private Sub WriteDecimal(d As Decimal, scale As Integer)
        Dim bits = Decimal.GetBits(d)
        Dim m = (New BigInteger(bits(2) And &HFFFFFFFFL) << 64) + (New BigInteger(bits(1) And &HFFFFFFFFL) << 32) + New BigInteger(bits(0) And &HFFFFFFFFL)
        Dim e = (bits(3) >> 16) And &HFF
        If scale >= e Then m *= BigInteger.Pow(10, scale - e) Else m = BigInteger.Divide(m + BigInteger.Pow(10, e - scale) / 2, BigInteger.Pow(10, e - scale))
        Dim raw = m.ToByteArray()
        Dim mag(15) As Byte
        Array.Copy(raw, mag, Math.Min(16, raw.Length))
        w.Write(CByte(17))
        w.Write(CByte(If(d < 0, 0, 1)))
        w.Write(mag)
    End Sub

    Private Sub Plp(raw As Byte())
        If raw Is Nothing Then
            w.Write(-1L)
            Return
        End If
        w.Write(CLng(raw.Length))
        If raw.Length > 0 Then
            w.Write(raw.Length)
            w.Write(raw)
        End If
        w.Write(0)
    End Sub
End Class
