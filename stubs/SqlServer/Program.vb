' Stand-in for Microsoft SQL Server, which can't be had here. It listens on 127.0.0.1:1433 and speaks
' the part of TDS 7.x that Mono's System.Data.SqlClient uses (PRELOGIN without encryption, LOGIN7, RPC
' calls of stored procedures). Each call of "Proc" or "Db..Proc" runs the PostgreSQL function "Proc" in
' schema public or "Db" (parameters by name, sent untyped so that the function's declaration decides
' their types) and streams its result back. It holds no data and no procedure logic: that is db/'s.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Numerics
Imports System.Text
Imports System.Threading
Imports System.Globalization
Imports Npgsql
Imports NpgsqlTypes

''' <summary>
''' Each accepted connection is served on its own background thread, which reads one TDS message at
''' a time and builds the whole reply in memory before sending it back in 4096-byte packets. Only
''' RPC messages reach PostgreSQL, through a connection opened from the shared data source for each
''' procedure call.
''' </summary>
Module Program
    Const PacketSize As Integer = 4096
    ' Korean_Wansung_CI_AS: the client encodes VarChar/Char parameters in its code page (949).
    ReadOnly Collation As Byte() = {&H12, &H4, &HD0, 0, 0}
    ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    ReadOnly Day0 As New DateTime(1900, 1, 1)
    Dim Ansi As Encoding
    Dim Pg As NpgsqlDataSource

    Sub Main()
        Encoding.RegisterProvider(CodePagesEncodingProvider.Instance)
        Ansi = Encoding.GetEncoding(949)
        Dim conn = Environment.GetEnvironmentVariable("PG_CONN")
        If String.IsNullOrEmpty(conn) Then conn = "Host=127.0.0.1;Port=54329;Database=raldelin;Username=postgres"
        Pg = NpgsqlDataSource.Create(conn)
        Dim listener As New TcpListener(IPAddress.Loopback, 1433)
        listener.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:1433")
        Do
            Dim client = listener.AcceptTcpClient()
            Dim t As New Thread(Sub() Serve(client)) With {.IsBackground = True}
            t.Start()
        Loop
    End Sub

    Sub Serve(client As TcpClient)
        Try
            Using client
                Dim s = client.GetStream()
                Do
                    Dim type As Byte
                    Dim msg = ReadMessage(s, type)
                    If msg Is Nothing Then Exit Do
                    Dim o As New BinaryWriter(New MemoryStream(), Encoding.Unicode)
                    Select Case type
                        Case &H12 : PreLogin(o)
                        ' Any LOGIN7 is accepted without reading its user name or password, and
                        ' the database is always reported as master; SQL Server checks the
                        ' credentials and refuses a failed login.
                        Case &H10 : Login(o)
                        Case &H3
                            Try
                                Rpc(msg, o)
                            Catch ex As Exception When TypeOf ex IsNot IOException
                                ErrorToken(o, ex.Message, "") : Done(o, &HFE, 2, 0, 0)
                            End Try
                        Case &H6 : Done(o, &HFD, &H20, 0, 0)             ' attention: acknowledge
                        ' A SQL batch is only logged and answered with an empty DONE, so no
                        ' statement sent as text ever runs, unlike SQL Server, which executes the
                        ' batch.
                        Case Else                                         ' SQL batch etc.: nothing to do
                            If type = 1 Then Console.WriteLine("SQL batch ignored: " & Encoding.Unicode.GetString(msg))
                            Done(o, &HFD, 0, 0, 0)
                    End Select
                    Send(s, CType(o.BaseStream, MemoryStream).ToArray())
                Loop
            End Using
        Catch ex As IOException
        Catch ex As Exception
            Console.WriteLine(ex)
        End Try
    End Sub

    ' ---- packets ----
    Function ReadMessage(s As Stream, ByRef type As Byte) As Byte()
        Dim body As New MemoryStream()
        Dim head(7) As Byte
        Do
            If Not Fill(s, head) Then Return Nothing
            type = head(0)
            Dim data(head(2) * 256 + head(3) - 9) As Byte
            If Not Fill(s, data) Then Return Nothing
            body.Write(data, 0, data.Length)
        Loop Until (head(1) And 1) = 1
        Return body.ToArray()
    End Function

    Function Fill(s As Stream, buf As Byte()) As Boolean
        Dim n = 0
        While n < buf.Length
            Dim k = s.Read(buf, n, buf.Length - n)
            If k <= 0 Then Return False
            n += k
        End While
        Return True
    End Function

    Sub Send(s As Stream, data As Byte())
        Dim pos = 0, id As Byte = 1
        Do
            Dim n = Math.Min(PacketSize - 8, data.Length - pos)
            Dim last = pos + n >= data.Length
            Dim head As Byte() = {4, If(last, 1, 0), CByte((n + 8) >> 8), CByte((n + 8) And 255), 0, 0, id, 0}
            s.Write(head, 0, 8)
            s.Write(data, pos, n)
            pos += n : id = CByte((id + 1) And 255)
            If last Then Exit Do
        Loop
        s.Flush()
    End Sub

    ' ---- login ----
    Sub PreLogin(o As BinaryWriter)
        ' VERSION, ENCRYPTION (ENCRYPT_NOT_SUP), INSTOPT, THREADID, MARS; offsets and lengths big-endian
        o.Write(New Byte() {0, 0, 26, 0, 6, 1, 0, 32, 0, 1, 2, 0, 33, 0, 1, 3, 0, 34, 0, 0, 4, 0, 34, 0, 1, &HFF,
                            15, 0, 7, &HD0, 0, 0, 2, 0, 0})
    End Sub

    Sub Login(o As BinaryWriter)
        EnvChange(o, 1, BVarChar("master"), BVarChar("master"))
        EnvChange(o, 7, New Byte() {5}.Concat(Collation).ToArray(), New Byte() {0})
        EnvChange(o, 4, BVarChar(PacketSize.ToString()), BVarChar(PacketSize.ToString()))
        Dim name = BVarChar("Microsoft SQL Server")
        o.Write(CByte(&HAD)) : o.Write(CUShort(1 + 4 + name.Length + 4))
        o.Write(CByte(1)) : o.Write(New Byte() {&H74, 0, 0, 4}) : o.Write(name) : o.Write(New Byte() {15, 0, 7, &HD0})
        Done(o, &HFD, 0, 0, 0)
    End Sub

    Sub EnvChange(o As BinaryWriter, type As Byte, newValue As Byte(), oldValue As Byte())
        o.Write(CByte(&HE3)) : o.Write(CUShort(1 + newValue.Length + oldValue.Length))
        o.Write(type) : o.Write(newValue) : o.Write(oldValue)
    End Sub

    Function BVarChar(s As String) As Byte()
        Return {CByte(s.Length)}.Concat(Encoding.Unicode.GetBytes(s)).ToArray()
    End Function

    Sub Done(o As BinaryWriter, token As Byte, status As Integer, curCmd As Integer, count As Long)
        o.Write(token) : o.Write(CUShort(status)) : o.Write(CUShort(curCmd)) : o.Write(count)
    End Sub

    ' ---- RPC request: ALL_HEADERS, then one or more (name, option flags, parameters) ----
    Sub Rpc(msg As Byte(), o As BinaryWriter)
        Dim r As New BinaryReader(New MemoryStream(msg), Encoding.Unicode)
        r.BaseStream.Position = r.ReadInt32()
        While r.BaseStream.Position < msg.Length
            Dim n = r.ReadUInt16()
            ' A procedure sent by number rather than by name, as the built-in ones such as
            ' sp_executesql are, becomes a call of a function named "#" and that number here,
            ' where SQL Server runs its own built-in procedure.
            Dim proc = If(n = &HFFFF, "#" & r.ReadUInt16(), New String(r.ReadChars(n)))
            r.ReadUInt16()
            Dim names As New List(Of String), values As New List(Of String)
            While r.BaseStream.Position < msg.Length
                Dim b = r.ReadByte()
                If b = &HFF OrElse b = &HFE Then Exit While       ' next RPC in the batch
                names.Add(New String(r.ReadChars(b)).TrimStart("@"c))
                ' The status flags are skipped, so an output parameter is passed in like any other
                ' and no value ever comes back for it, whereas SQL Server returns output
                ' parameters after the call.
                r.ReadByte()                                       ' status flags
                values.Add(ReadValue(r))
            End While
            Dim ok = CallFunction(proc, names, values, o)
            Done(o, &HFE, If(ok, 0, 2) Or If(r.BaseStream.Position < msg.Length, 1, 0), 0, 0)
        End While
    End Sub

    ' A parameter's TYPE_INFO and value, as the text PostgreSQL reads for its declared type (Nothing = NULL).
    Function ReadValue(r As BinaryReader) As String
        Dim t = r.ReadByte(), data As Byte()
        Select Case t
            Case &H30, &H32 : data = r.ReadBytes(1)                ' INT1, BIT
            Case &H34 : data = r.ReadBytes(2)                      ' INT2
            Case &H38, &H3B, &H7A, &H3A : data = r.ReadBytes(4)    ' INT4, FLT4, MONEY4, DATETIM4
            Case &H7F, &H3E, &H3C, &H3D : data = r.ReadBytes(8)    ' INT8, FLT8, MONEY, DATETIME
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24                ' INTN, BITN, FLTN, MONEYN, DATETIMN, GUID
                r.ReadByte() : data = r.ReadBytes(r.ReadByte())
                If data.Length = 0 Then Return Nothing
            Case &H6A, &H6C                                        ' DECIMALN, NUMERICN
                r.ReadByte() : r.ReadByte()
                Dim scale = r.ReadByte()
                data = r.ReadBytes(r.ReadByte())
                If data.Length = 0 Then Return Nothing
                Dim digits = New BigInteger(data.Skip(1).Concat({CByte(0)}).ToArray()).ToString().PadLeft(scale + 1, "0"c)
                If scale > 0 Then digits = digits.Insert(digits.Length - scale, ".")
                Return If(data(0) = 0, "-", "") & digits
            Case &HA7, &HAF, &HE7, &HEF, &HA5, &HAD                ' (N)VARCHAR, (N)CHAR, VARBINARY, BINARY
                Dim max = r.ReadUInt16()
                If t <> &HA5 AndAlso t <> &HAD Then r.ReadBytes(5)  ' collation
                If max = &HFFFF Then
                    data = ReadPlp(r)
                Else
                    Dim n = r.ReadUInt16()
                    data = If(n = &HFFFF, Nothing, r.ReadBytes(n))
                End If
                If data Is Nothing Then Return Nothing
            Case &H23, &H63, &H22                                  ' TEXT, NTEXT, IMAGE
                r.ReadInt32()
                If t <> &H22 Then r.ReadBytes(5)
                Dim n = r.ReadInt32()
                If n = -1 Then Return Nothing
                data = r.ReadBytes(n)
            Case Else
                ' Types not listed above, such as DATE, TIME, DATETIME2, DATETIMEOFFSET or XML,
                ' fail the whole call here with this error, while SQL Server accepts them as
                ' parameters.
                Throw New NotSupportedException("TDS type 0x" & t.ToString("X2"))
        End Select
        Select Case t
            Case &H30 : Return data(0).ToString()
            Case &H32, &H68 : Return If(data(0) <> 0, "1", "0")            ' reads as boolean, integer or text
            Case &H34, &H38, &H7F, &H26
                Dim v As Long = If(data.Length = 1, data(0), If(data.Length = 2, BitConverter.ToInt16(data, 0), If(data.Length = 4, BitConverter.ToInt32(data, 0), BitConverter.ToInt64(data, 0))))
                Return v.ToString()
            Case &H3B, &H3E, &H6D
                Return If(data.Length = 4, BitConverter.ToSingle(data, 0).ToString("R", Inv), BitConverter.ToDouble(data, 0).ToString("R", Inv))
            Case &H3C, &H7A, &H6E
                Dim v As Long = If(data.Length = 4, BitConverter.ToInt32(data, 0), (CLng(BitConverter.ToInt32(data, 0)) << 32) Or BitConverter.ToUInt32(data, 4))
                Return (v / 10000D).ToString(Inv)
            Case &H3D, &H3A, &H6F
                Dim d = If(data.Length = 4, Day0.AddDays(BitConverter.ToUInt16(data, 0)).AddMinutes(BitConverter.ToUInt16(data, 2)),
                                            Day0.AddDays(BitConverter.ToInt32(data, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(data, 4) * 10 / 3.0)))
                Return d.ToString("yyyy-MM-dd HH:mm:ss.fff", Inv)
            Case &H24 : Return New Guid(data).ToString()
            Case &HA7, &HAF, &H23 : Return Ansi.GetString(data)
            Case &HE7, &HEF, &H63 : Return Encoding.Unicode.GetString(data)
            Case Else : Return "\x" & Convert.ToHexString(data)
        End Select
    End Function

    Function ReadPlp(r As BinaryReader) As Byte()
        If r.ReadUInt64() = ULong.MaxValue Then Return Nothing
        Dim m As New MemoryStream()
        Do
            Dim n = r.ReadInt32()
            If n = 0 Then Return m.ToArray()
            m.Write(r.ReadBytes(n), 0, n)
        Loop
    End Function

    ' ---- running the function and streaming its result ----
    Function Quote(s As String) As String
        Return """" & s.Trim("["c, "]"c).Replace("""", """""") & """"
    End Function

    Function CallFunction(proc As String, names As List(Of String), values As List(Of String), o As BinaryWriter) As Boolean
        Dim parts = proc.Split("."c)
        Dim schema = If(parts.Length >= 3, parts(0), "public")
        Dim sql = "SELECT * FROM " & Quote(schema) & "." & Quote(parts.Last()) & "(" &
                  String.Join(", ", names.Select(Function(n, i) Quote(n) & " => $" & (i + 1))) & ")"
        Console.WriteLine(proc)
        Dim cols As New List(Of Column), rows As New List(Of Object())
        Try
            Using cn = Pg.OpenConnection(), cmd As New NpgsqlCommand(sql, cn)
                For Each v In values
                    cmd.Parameters.Add(New NpgsqlParameter With {.NpgsqlDbType = NpgsqlDbType.Unknown, .Value = If(v, CObj(DBNull.Value))})
                Next
                Using rd = cmd.ExecuteReader()
                    If rd.FieldCount = 1 AndAlso rd.GetDataTypeName(0) = "void" Then Return True
                    For i = 0 To rd.FieldCount - 1
                        Dim type = rd.GetFieldType(i)
                        cols.Add(New Column With {.Name = rd.GetName(i), .Type = If(type Is GetType(DateOnly), GetType(DateTime), type), .PgType = rd.GetDataTypeName(i)})
                    Next
                    While rd.Read()
                        Dim row(rd.FieldCount - 1) As Object
                        rd.GetValues(row)
                        rows.Add(row)
                    End While
                End Using
            End Using
        Catch ex As Exception
            Dim text = If(TryCast(ex, PostgresException)?.MessageText, ex.Message)
            Console.WriteLine("  error: " & text)
            ErrorToken(o, text, proc)
            Return False
        End Try
        WriteResult(o, cols, rows)
        Return True
    End Function

    Sub ErrorToken(o As BinaryWriter, text As String, proc As String)
        If text.Length > 4000 Then text = text.Substring(0, 4000)
        Dim server = BVarChar("localhost"), procName = BVarChar(Left(proc, 128))
        o.Write(CByte(&HAA)) : o.Write(CUShort(4 + 1 + 1 + 2 + text.Length * 2 + server.Length + procName.Length + 4))
        o.Write(50000) : o.Write(CByte(1)) : o.Write(CByte(16))
        o.Write(CUShort(text.Length)) : o.Write(Encoding.Unicode.GetBytes(text))
        o.Write(server) : o.Write(procName) : o.Write(1)
    End Sub

    Class Column
        Public Name As String, Type As Type, PgType As String, Scale As Integer, Plp As Boolean
    End Class

    Sub WriteResult(o As BinaryWriter, cols As List(Of Column), rows As List(Of Object()))
        o.Write(CByte(&H81)) : o.Write(CUShort(cols.Count))
        For i = 0 To cols.Count - 1
            Dim c = cols(i), k = i
            o.Write(0) : o.Write(CUShort(1))                       ' user type, flags: nullable
            Select Case c.Type
                Case GetType(Short) : o.Write(New Byte() {&H26, 2})
                Case GetType(Integer) : o.Write(New Byte() {&H26, 4})
                Case GetType(Long) : o.Write(New Byte() {&H26, 8})
                Case GetType(Boolean) : o.Write(New Byte() {&H68, 1})
                Case GetType(Single) : o.Write(New Byte() {&H6D, 4})
                Case GetType(Double) : o.Write(New Byte() {&H6D, 8})
                Case GetType(DateTime) : o.Write(New Byte() {&H6F, 8})
                Case GetType(Decimal)
                    If c.PgType = "money" Then
                        o.Write(New Byte() {&H6E, 8})
                    Else
                        c.Scale = rows.Select(Function(row) If(TypeOf row(k) Is Decimal, (Decimal.GetBits(row(k))(3) >> 16) And 255, 0)).DefaultIfEmpty(0).Max()
                        o.Write(New Byte() {&H6A, 17, 38, CByte(c.Scale)})
                    End If
                Case GetType(Byte())
                    c.Plp = rows.Any(Function(row) TypeOf row(k) Is Byte() AndAlso CType(row(k), Byte()).Length > 8000)
                    o.Write(CByte(&HA5)) : o.Write(CUShort(If(c.Plp, &HFFFF, 8000)))
                Case Else
                    c.Type = GetType(String)
                    c.Plp = rows.Any(Function(row) Convert.ToString(row(k), Inv).Length > 4000)
                    o.Write(CByte(&HE7)) : o.Write(CUShort(If(c.Plp, &HFFFF, 8000))) : o.Write(Collation)
            End Select
            o.Write(BVarChar(c.Name))
        Next
        For Each row In rows
            o.Write(CByte(&HD1))
            For i = 0 To cols.Count - 1
                WriteValue(o, cols(i), If(TypeOf row(i) Is DBNull, Nothing, row(i)))
            Next
        Next
        Done(o, &HFF, &H11, 0, rows.Count)                        ' DONEINPROC: more, count
        ' The return status is always 0 and is written only after a result set, so a function
        ' returning void gets none; SQL Server sends the procedure's own RETURN value after each
        ' procedure call.
        o.Write(CByte(&H79)) : o.Write(0)                         ' RETURNSTATUS 0
    End Sub

    Sub WriteValue(o As BinaryWriter, c As Column, v As Object)
        Select Case c.Type
            Case GetType(Byte()), GetType(String)
                Dim data As Byte() = If(v Is Nothing, Nothing, If(TypeOf v Is Byte(), v, Encoding.Unicode.GetBytes(Convert.ToString(v, Inv))))
                If c.Plp Then
                    If data Is Nothing Then o.Write(ULong.MaxValue) : Return
                    o.Write(CULng(data.Length))
                    If data.Length > 0 Then o.Write(data.Length) : o.Write(data)
                    o.Write(0)
                ElseIf data Is Nothing Then
                    o.Write(CUShort(&HFFFF))
                Else
                    o.Write(CUShort(data.Length)) : o.Write(data)
                End If
            Case Else
                If v Is Nothing Then o.Write(CByte(0)) : Return
                Select Case c.Type
                    Case GetType(Short) : o.Write(CByte(2)) : o.Write(CShort(v))
                    Case GetType(Integer) : o.Write(CByte(4)) : o.Write(CInt(v))
                    Case GetType(Long) : o.Write(CByte(8)) : o.Write(CLng(v))
                    Case GetType(Boolean) : o.Write(CByte(1)) : o.Write(CBool(v))
                    Case GetType(Single) : o.Write(CByte(4)) : o.Write(CSng(v))
                    Case GetType(Double) : o.Write(CByte(8)) : o.Write(CDbl(v))
                    Case GetType(DateTime)
                        Dim d As DateTime = If(TypeOf v Is DateOnly, CType(v, DateOnly).ToDateTime(TimeOnly.MinValue), v)
                        If d.Kind = DateTimeKind.Utc Then d = d.ToLocalTime()
                        o.Write(CByte(8)) : o.Write((d.Date - Day0).Days)
                        o.Write(CUInt(Math.Min(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3), 25919999)))
                    Case Else
                        Dim d As Decimal = v
                        If c.PgType = "money" Then
                            Dim m = CLng(d * 10000D)
                            o.Write(CByte(8)) : o.Write(CInt(m >> 32)) : o.Write(CUInt(m And &HFFFFFFFFL))
                        Else
                            Dim bits = Decimal.GetBits(d)
                            Dim mag = New BigInteger(BitConverter.GetBytes(bits(0)).Concat(BitConverter.GetBytes(bits(1))).Concat(BitConverter.GetBytes(bits(2))).Concat({CByte(0)}).ToArray())
                            mag *= BigInteger.Pow(10, c.Scale - ((bits(3) >> 16) And 255))
                            Dim bytes = mag.ToByteArray()
                            ReDim Preserve bytes(15)
                            o.Write(CByte(17)) : o.Write(CByte(If(d < 0, 0, 1))) : o.Write(bytes)
                        End If
                End Select
        End Select
    End Sub
End Module
