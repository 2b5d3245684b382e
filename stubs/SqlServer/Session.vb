' Stand-in for Microsoft SQL Server (part): one client connection speaking TDS 7.4 (MS-TDS), served by
' one PostgreSQL connection. Handled messages: PRELOGIN (answered ENCRYPT_NOT_SUP, so no TLS), LOGIN7
' (any login), SQL batch, RPC sp_executesql, transaction manager begin/commit/rollback, attention, and the
' RESETCONNECTION bit of pooled connections. Parameters go to PostgreSQL untyped (as text), so it types
' them by context; a '' parameter that PostgreSQL types as a date becomes 1900-01-01, as SQL Server reads it.
Imports System.Globalization
Imports System.IO
Imports System.Net.Sockets
Imports System.Numerics
Imports System.Runtime.InteropServices
Imports System.Text
Imports Npgsql
Imports NpgsqlTypes

Class Session
    Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    Shared ReadOnly Collation As Byte() = {9, 4, &HD0, 0, &H34}  ' SQL_Latin1_General_CP1_CI_AS
    Shared ReadOnly None As Byte() = {}
    ReadOnly client As TcpClient, net As NetworkStream, pg As NpgsqlConnection
    ReadOnly buf As New MemoryStream()
    ReadOnly w As New BinaryWriter(buf)  ' the response being built
    Dim packetSize As Integer = 4096, txId As Long, inTx As Boolean

    Sub New(c As TcpClient, pgConn As String)
        client = c : c.NoDelay = True : net = c.GetStream() : pg = New NpgsqlConnection(pgConn)
    End Sub

    Sub Run()
        Try
            pg.Open()
            Do
                ' A message is one or more packets: 8-byte header (type, status, big-endian length, ...).
                Dim h = ReadExact(8), type = h(0), status = h(1), msg As New MemoryStream()
                Do
                    msg.Write(ReadExact(h(2) * 256 + h(3) - 8))
                    If (h(1) And 1) <> 0 Then Exit Do
                    h = ReadExact(8)
                Loop
                Dim r As New BinaryReader(msg, Encoding.Unicode)
                msg.Position = 0
                If (status And &H18) <> 0 Then
                    ' RESETCONNECTION (8) rolls back an open transaction; RESETCONNECTIONSKIPTRAN (&H10) keeps it.
                    If (status And 8) <> 0 AndAlso inTx Then inTx = False : Exec("ROLLBACK")
                    Env(18, 0, None, 0, None)
                End If
                Try
                    Select Case type
                        Case &H12 : PreLogin()
                        Case &H10 : Login(msg.ToArray())
                        Case 1 : SkipHeaders(r) : Execute(New String(r.ReadChars(CInt(msg.Length - msg.Position) \ 2)), Nothing, False)
                        Case 3 : Rpc(r)
                        Case &HE : Transaction(r)
                        Case 6 : Done(&HFD, &H20, 0, 0)  ' attention: acknowledged
                    End Select
                Catch ex As Exception When TypeOf ex IsNot IOException  ' e.g. an unsupported parameter type
                    ErrorToken(Message(ex)) : Done(&HFD, 2, 0, 0)
                End Try
                Send()
            Loop
        Catch ex As IOException
        Catch ex As Exception
            Console.Error.WriteLine(ex)
        Finally
            Try
                If inTx Then Exec("ROLLBACK")
            Catch
            End Try
            pg.Dispose() : client.Dispose()
        End Try
    End Sub

    Function ReadExact(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        net.ReadExactly(b)
        Return b
    End Function

    ''' <summary>Sends the built response as packets of type 4 (tabular result), the last one with EOM.</summary>
    Sub Send()
        w.Flush()
        Dim data = buf.ToArray(), pos = 0, id = 1
        buf.SetLength(0)
        Do
            Dim n = Math.Min(packetSize - 8, data.Length - pos), last = pos + n >= data.Length
            Dim packet(n + 7) As Byte
            packet(0) = 4 : packet(1) = If(last, 1, 0) : packet(2) = (n + 8) >> 8 : packet(3) = (n + 8) And 255 : packet(6) = id And 255
            Array.Copy(data, pos, packet, 8, n)
            net.Write(packet)
            pos += n : id += 1
            If last Then Exit Do
        Loop
    End Sub

    Sub PreLogin()
        ' Options VERSION (6 bytes at 21), ENCRYPTION (at 27: 2 = ENCRYPT_NOT_SUP), INSTOPT, MARS; then the data.
        w.Write(New Byte() {0, 0, 21, 0, 6, 1, 0, 27, 0, 1, 2, 0, 28, 0, 1, 4, 0, 29, 0, 1, &HFF,
                            12, 0, 7, &HD0, 0, 0, 2, 0, 0})
    End Sub

    Sub Login(m As Byte())
        packetSize = BitConverter.ToInt32(m, 8)
        If packetSize < 512 OrElse packetSize > 32767 Then packetSize = 4096
        Dim db = Encoding.Unicode.GetString(m, BitConverter.ToUInt16(m, 68), BitConverter.ToUInt16(m, 70) * 2)
        Dim prog = "Microsoft SQL Server"
        ' LOGINACK: interface T-SQL, TDS 7.4, program name and version 12.0.2000.
        w.Write(CByte(&HAD)) : w.Write(CUShort(10 + prog.Length * 2)) : w.Write(New Byte() {1, &H74, 0, 0, 4})
        BVarChar(prog) : w.Write(New Byte() {12, 0, 7, &HD0})
        Env(1, db.Length, Encoding.Unicode.GetBytes(db), 6, Encoding.Unicode.GetBytes("master"))
        Env(7, 5, Collation, 0, None)
        Dim size = Encoding.Unicode.GetBytes(packetSize.ToString())
        Env(4, size.Length \ 2, size, size.Length \ 2, size)
        Done(&HFD, 0, 0, 0)
    End Sub

    Sub SkipHeaders(r As BinaryReader)
        Dim total = r.ReadUInt32()  ' ALL_HEADERS (transaction descriptor etc.), its length included
        r.BaseStream.Position += total - 4
    End Sub

    Sub Rpc(r As BinaryReader)
        SkipHeaders(r)
        Dim len = r.ReadUInt16()
        Dim proc = If(len = &HFFFF, r.ReadUInt16().ToString(), New String(r.ReadChars(len)))
        r.ReadUInt16()  ' option flags
        Dim stmt As String = Nothing, k = 0
        Dim ps As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        While r.BaseStream.Position < r.BaseStream.Length
            Dim name = New String(r.ReadChars(r.ReadByte()))
            r.ReadByte()  ' status flags
            Dim v = ReadValue(r)
            If k = 0 Then stmt = v Else If k > 1 Then ps(name.TrimStart("@"c)) = v
            k += 1
        End While
        If proc = "10" OrElse proc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
            Execute(stmt, ps, True)
        Else
            ErrorToken("Only sp_executesql is supported, not " & proc) : Done(&HFE, 2, 0, 0)
        End If
    End Sub

    ''' <summary>Reads one RPC parameter (TYPE_INFO and value) as invariant text; Nothing for NULL.</summary>
    Function ReadValue(r As BinaryReader) As String
        Dim t = r.ReadByte(), scale = 0, len As Integer
        Select Case t
            Case &H30, &H32 : len = 1                                  ' tinyint, bit
            Case &H34 : len = 2                                        ' smallint
            Case &H38, &H3B : len = 4                                  ' int, real
            Case &H7F, &H3E, &H3D : len = 8                            ' bigint, float, datetime
            Case &H26, &H68, &H6D, &H6F : r.ReadByte() : len = r.ReadByte()   ' intn, bitn, floatn, datetimen
            Case &H6A, &H6C : r.ReadBytes(2) : scale = r.ReadByte() : len = r.ReadByte()  ' decimal, numeric
            Case &H28 : len = r.ReadByte()                             ' date
            Case &H2A : scale = r.ReadByte() : len = r.ReadByte()      ' datetime2
            Case &HE7, &HEF, &HA7, &HAF                                ' nvarchar, nchar, varchar, char
                Dim max = r.ReadUInt16()
                r.ReadBytes(5)  ' collation
                Dim b As Byte()
                If max = &HFFFF Then b = ReadPlp(r) Else len = r.ReadUInt16() : b = If(len = &HFFFF, Nothing, r.ReadBytes(len))
                Return If(b Is Nothing, Nothing, If(t >= &HE7, Encoding.Unicode, Encoding.Latin1).GetString(b))
            Case &H63, &H23                                            ' ntext, text
                r.ReadInt32() : r.ReadBytes(5) : len = r.ReadInt32()
                Return If(len < 0, Nothing, If(t = &H63, Encoding.Unicode, Encoding.Latin1).GetString(r.ReadBytes(len)))
            Case Else : Throw New NotSupportedException($"RPC parameter type 0x{t:X2}")
        End Select
        If len = 0 Then Return Nothing
        Dim d = r.ReadBytes(len), day0 As New Date(1900, 1, 1)
        Select Case t
            Case &H32, &H68 : Return d(0).ToString()
            Case &H3B, &H3E, &H6D : Return If(len = 4, BitConverter.ToSingle(d).ToString("R", Inv), BitConverter.ToDouble(d).ToString("R", Inv))
            Case &H3D, &H6F
                Dim dt = If(len = 4, day0.AddDays(BitConverter.ToUInt16(d, 0)).AddMinutes(BitConverter.ToUInt16(d, 2)),
                    day0.AddDays(BitConverter.ToInt32(d, 0)).AddTicks(CLng(BitConverter.ToUInt32(d, 4) * 100000.0 / 3)))
                Return dt.ToString("yyyy-MM-dd HH:mm:ss.fff", Inv)
            Case &H6A, &H6C
                Dim s = New BigInteger(d.AsSpan(1), True).ToString().PadLeft(scale + 1, "0"c)
                Return If(d(0) = 0, "-", "") & If(scale = 0, s, s.Insert(s.Length - scale, "."))
            Case &H28 : Return Date.MinValue.AddDays(CInt(New BigInteger(d, True))).ToString("yyyy-MM-dd", Inv)
            Case &H2A
                Dim ticks = CLng(New BigInteger(d.AsSpan(0, len - 3), True) * BigInteger.Pow(10, 7 - scale))
                Return Date.MinValue.AddDays(CInt(New BigInteger(d.AsSpan(len - 3), True))).AddTicks(ticks).ToString("yyyy-MM-dd HH:mm:ss.FFFFFFF", Inv)
            Case Else : Return New BigInteger(d, len = 1).ToString()  ' integers
        End Select
    End Function

    Function ReadPlp(r As BinaryReader) As Byte()
        If r.ReadUInt64() = ULong.MaxValue Then Return Nothing
        Dim all As New MemoryStream()
        Do
            Dim n = r.ReadInt32()
            If n = 0 Then Return all.ToArray()
            all.Write(r.ReadBytes(n))
        Loop
    End Function

    Sub Transaction(r As BinaryReader)
        SkipHeaders(r)
        Dim req = r.ReadUInt16()
        Try
            ' The isolation level and transaction name that follow the request type are ignored.
            ' Any other request, such as a savepoint, is answered with a plain DONE and does
            ' nothing, whereas SQL Server acts on it.
            If req = 5 Then  ' TM_BEGIN_XACT
                Exec("BEGIN") : inTx = True : txId += 1
                Env(8, 8, BitConverter.GetBytes(txId), 0, None)
            ElseIf req = 7 OrElse req = 8 Then  ' TM_COMMIT_XACT, TM_ROLLBACK_XACT
                inTx = False
                Exec(If(req = 7, "COMMIT", "ROLLBACK"))
                Env(If(req = 7, 9, 10), 0, None, 8, BitConverter.GetBytes(txId))
            End If
            Done(&HFD, 0, 0, 0)
        Catch ex As Exception
            ErrorToken(Message(ex)) : Done(&HFD, 2, 0, 0)
        End Try
    End Sub

    ''' <summary>Runs a batch (or sp_executesql's statement) statement by statement.</summary>
    Sub Execute(sql As String, params As Dictionary(Of String, String), rpc As Boolean)
        params = If(params, New Dictionary(Of String, String))
        Dim tok = If(rpc, &HFF, &HFD)  ' DONEINPROC inside a procedure call, DONE in a batch
        Try
            For Each stmt In TSql.ToPg(sql)
                Dim used As New List(Of String)
                Dim text = TSql.Positional(stmt, params, used)
                Dim vals = used.Select(Function(n) params(n)).ToList()
                If vals.Contains("") Then BlankDates(text, vals)
                Using cmd As New NpgsqlCommand(text, pg)
                    For Each v In vals
                        cmd.Parameters.Add(New NpgsqlParameter With {.NpgsqlDbType = NpgsqlDbType.Unknown, .Value = If(CObj(v), DBNull.Value)})
                    Next
                    Using rd = cmd.ExecuteReader()
                        If rd.FieldCount > 0 Then
                            Done(tok, &H11, &HC1, Rows(rd, sql))  ' MORE | COUNT, SELECT
                        ElseIf rd.RecordsAffected >= 0 Then
                            Done(tok, &H11, 0, rd.RecordsAffected)
                        Else
                            Done(tok, 1, 0, 0)
                        End If
                    End Using
                End Using
            Next
            If rpc Then
                w.Write(CByte(&H79)) : w.Write(0)  ' RETURNSTATUS 0
                Done(&HFE, 0, 0, 0)
            Else
                Done(&HFD, 0, 0, 0)
            End If
        Catch ex As Exception
            ErrorToken(Message(ex)) : Done(If(rpc, &HFE, &HFD), 2, 0, 0)
        End Try
    End Sub

    ''' <summary>SQL Server reads '' as 1900-01-01: learn the parameter types PostgreSQL infers and bridge that.</summary>
    Sub BlankDates(text As String, vals As List(Of String))
        Exec("PREPARE ixva_blank AS " & text)
        Dim types As String()
        Using c As New NpgsqlCommand("SELECT parameter_types::text[] FROM pg_prepared_statements WHERE name = 'ixva_blank'", pg)
            types = CType(c.ExecuteScalar(), String())
        End Using
        Exec("DEALLOCATE ixva_blank")
        For i = 0 To vals.Count - 1
            If vals(i) IsNot Nothing AndAlso vals(i).Length = 0 AndAlso (types(i) = "date" OrElse types(i).StartsWith("timestamp")) Then vals(i) = "1900-01-01"
        Next
    End Sub

    ''' <summary>Writes COLMETADATA and the ROW tokens of a result; returns the row count.</summary>
    Function Rows(rd As NpgsqlDataReader, sql As String) As Long
        Dim n = rd.FieldCount, data As New List(Of Object())
        While rd.Read()
            Dim row(n - 1) As Object
            rd.GetValues(row)
            data.Add(row)
        End While
        Dim kind(n - 1) As Char, size(n - 1) As Integer, scale(n - 1) As Integer
        w.Write(CByte(&H81)) : w.Write(CUShort(n))
        For i = 0 To n - 1
            Dim t = rd.GetFieldType(i), col = i
            Dim vals = data.Select(Function(x) x(col)).Where(Function(v) Not IsDBNull(v)).ToList()
            ' Every column is flagged nullable whatever PostgreSQL reports, while SQL Server sends
            ' each column's declared nullability.
            w.Write(0) : w.Write(CUShort(1))  ' user type, flags: nullable
            If t Is GetType(Short) OrElse t Is GetType(Integer) OrElse t Is GetType(Long) Then
                kind(i) = "i"c : size(i) = Marshal.SizeOf(t) : w.Write(New Byte() {&H26, size(i)})
            ElseIf t Is GetType(Decimal) Then
                ' Precision 38; the scale is the largest among the values, so none loses digits.
                kind(i) = "d"c : scale(i) = vals.Select(Function(v) Decimal.GetBits(CDec(v))(3) >> 16 And 255).DefaultIfEmpty(0).Max()
                ' An empty result gives scale 0, while SQL Server reports the column's declared
                ' precision and scale whatever the rows hold.
                w.Write(New Byte() {&H6A, 17, 38, scale(i)})
            ElseIf t Is GetType(Double) OrElse t Is GetType(Single) Then
                kind(i) = "f"c : size(i) = Marshal.SizeOf(t) : w.Write(New Byte() {&H6D, size(i)})
            ElseIf t Is GetType(Boolean) Then
                kind(i) = "b"c : w.Write(New Byte() {&H68, 1})
            ElseIf t Is GetType(Date) OrElse t Is GetType(DateOnly) Then
                ' Dates and timestamps always travel as 8-byte datetime, rounded to 1/300 of a
                ' second. A client sees datetime even where SQL Server would send date or
                ' datetime2.
                kind(i) = "t"c : w.Write(New Byte() {&H6F, 8})
            Else
                ' nvarchar(4000), or nvarchar(max) when a value is longer
                Dim isLong = vals.Any(Function(v) Convert.ToString(v, Inv).Length > 4000)
                ' Every other type, varchar columns included, goes out as nvarchar text of its
                ' invariant string form, while SQL Server sends the column's own type.
                kind(i) = If(isLong, "p"c, "s"c) : w.Write(CByte(&HE7)) : w.Write(CUShort(If(isLong, &HFFFF, 8000))) : w.Write(Collation)
            End If
            BVarChar(TSql.ColName(rd.GetName(i), sql))
        Next
        For Each row In data
            w.Write(CByte(&HD1))
            For i = 0 To n - 1
                WriteValue(kind(i), size(i), scale(i), row(i))
            Next
        Next
        Return data.Count
    End Function

    Sub WriteValue(kind As Char, size As Integer, scale As Integer, v As Object)
        If IsDBNull(v) Then
            If kind = "s"c Then w.Write(UShort.MaxValue) Else If kind = "p"c Then w.Write(ULong.MaxValue) Else w.Write(CByte(0))
            Return
        End If
        Select Case kind
            Case "i"c
                w.Write(CByte(size))
                If size = 2 Then w.Write(CShort(v)) Else If size = 4 Then w.Write(CInt(v)) Else w.Write(CLng(v))
            Case "f"c
                w.Write(CByte(size))
                If size = 4 Then w.Write(CSng(v)) Else w.Write(CDbl(v))
            Case "b"c : w.Write(New Byte() {1, If(CBool(v), 1, 0)})
            Case "t"c
                ' days since 1900-01-01 and three-hundredths of a second since midnight
                Dim d = If(TypeOf v Is DateOnly, CType(v, DateOnly).ToDateTime(TimeOnly.MinValue), CDate(v))
                Dim days = (d.Date - New Date(1900, 1, 1)).Days
                Dim frac = CInt(Math.Round(d.TimeOfDay.Ticks * 3 / 100000.0))
                If frac >= 25920000 Then days += 1 : frac = 0
                w.Write(CByte(8)) : w.Write(days) : w.Write(frac)
            Case "d"c
                Dim x = CDec(v), m(15) As Byte
                Dim mag = BigInteger.Parse(Math.Abs(x).ToString("F" & scale, Inv).Replace(".", "")).ToByteArray()
                Array.Copy(mag, m, Math.Min(mag.Length, 16))
                w.Write(New Byte() {17, If(x < 0, 0, 1)}) : w.Write(m)
            Case Else
                Dim b = Encoding.Unicode.GetBytes(Convert.ToString(v, Inv))
                If kind = "s"c Then w.Write(CUShort(b.Length)) : w.Write(b) : Return
                w.Write(CULng(b.Length))  ' PLP: total length, one chunk, terminator
                If b.Length > 0 Then w.Write(b.Length) : w.Write(b)
                w.Write(0)
        End Select
    End Sub

    Sub Exec(sql As String)
        Using c As New NpgsqlCommand(sql, pg)
            c.ExecuteNonQuery()
        End Using
    End Sub

    Shared Function Message(ex As Exception) As String
        Dim m = If(TryCast(ex, PostgresException)?.MessageText, ex.Message)
        Return If(m.Length > 4000, m.Substring(0, 4000), m)
    End Function

    Sub BVarChar(s As String)
        w.Write(CByte(s.Length)) : w.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    ''' <summary>ENVCHANGE: new and old values, each a length (characters or bytes) and its bytes.</summary>
    Sub Env(type As Byte, newLen As Integer, newVal As Byte(), oldLen As Integer, oldVal As Byte())
        w.Write(CByte(&HE3)) : w.Write(CUShort(3 + newVal.Length + oldVal.Length))
        w.Write(type) : w.Write(CByte(newLen)) : w.Write(newVal) : w.Write(CByte(oldLen)) : w.Write(oldVal)
    End Sub

    Sub Done(token As Integer, status As Integer, curCmd As Integer, count As Long)
        w.Write(CByte(token)) : w.Write(CUShort(status)) : w.Write(CUShort(curCmd)) : w.Write(count)
    End Sub

    ''' <summary>ERROR token: number 50000, state 1, class 16 (a SqlException for the caller).</summary>
    Sub ErrorToken(msg As String)
        Dim server = "IXVA"
        w.Write(CByte(&HAA)) : w.Write(CUShort(14 + 2 * (msg.Length + server.Length)))
        ' Number, state and class are the same for every failure. A client therefore cannot tell
        ' errors apart by SqlException.Number, as it can with SQL Server, which gives each kind of
        ' error its own number.
        w.Write(50000) : w.Write(CByte(1)) : w.Write(CByte(16))
        w.Write(CUShort(msg.Length)) : w.Write(Encoding.Unicode.GetBytes(msg))
        BVarChar(server) : BVarChar("") : w.Write(1)
    End Sub
End Class
