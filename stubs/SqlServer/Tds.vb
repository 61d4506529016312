' Stand-in for SQL Server, used only on this machine: the TDS side. One Session per client
' connection speaks as much TDS 7.4 as Mono's System.Data.SqlClient needs (PRELOGIN without
' encryption, LOGIN7, SQL batches, RPC sp_executesql, ATTENTION) and runs every statement on its
' own MariaDB connection.

''' <summary>Little-endian token writer for one response message.</summary>
Friend Class TdsWriter
    Private ReadOnly ms As New MemoryStream()
    Private ReadOnly w As New BinaryWriter(ms)

    Sub B(x As Integer)
        w.Write(CByte(x))
    End Sub
    Sub U16(x As Integer)
        w.Write(CUShort(x))
    End Sub
    Sub I32(x As Integer)
        w.Write(x)
    End Sub
    Sub I64(x As Long)
        w.Write(x)
    End Sub
    Sub Bytes(x As Byte())
        w.Write(x)
    End Sub
    Sub BVarChar(s As String)
        B(s.Length)
        Bytes(Encoding.Unicode.GetBytes(s))
    End Sub
    Sub UsVarChar(s As String)
        U16(s.Length)
        Bytes(Encoding.Unicode.GetBytes(s))
    End Sub
    ''' <summary>A token whose body is preceded by its USHORT length.</summary>
    Sub Token(tok As Integer, body As TdsWriter)
        Dim b = body.ToArray()
        Me.B(tok)
        U16(b.Length)
        Bytes(b)
    End Sub
    ''' <summary>Partially length-prefixed value: total length, one chunk, terminator.</summary>
    Sub Plp(x As Byte())
        I64(x.Length)
        If x.Length > 0 Then
            I32(x.Length)
            Bytes(x)
        End If
        I32(0)
    End Sub
    Function ToArray() As Byte()
        w.Flush()
        Return ms.ToArray()
    End Function
End Class

Friend Class Session

    Private Const TokDone As Integer = &HFD, TokDoneProc As Integer = &HFE, TokDoneInProc As Integer = &HFF
    Private Const DoneMore As Integer = 1, DoneError As Integer = 2, DoneCount As Integer = &H10, DoneAttn As Integer = &H20
    Private Const CmdSelect As Integer = &HC1
    ' SQL_Latin1_General_CP1_CI_AS
    Private Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Private Shared ReadOnly Epoch As New DateTime(1900, 1, 1)

    Private ReadOnly client As TcpClient
    Private ReadOnly net As NetworkStream
    Private packetId As Integer
    Private conn As MySqlConnection
    Private user As String = "", password As String = ""

    Sub New(c As TcpClient)
        client = c
        net = c.GetStream()
    End Sub

    Sub Run()
        Try
            Do
                Dim msg = ReadMessage()
                If msg Is Nothing Then Exit Do
                Dim type = msg.Item1, r = New BinaryReader(New MemoryStream(msg.Item2))
                Select Case type
                    Case 18 : PreLogin()
                    Case 16 : If Not Login(r) Then Exit Do
                    Case 1 : Batch(r)
                    Case 3 : Rpc(r)
                    ' An ATTENTION cancels nothing here, because each request runs to completion
                    ' before the next message is read, so the reply is only a DONE with the
                    ' attention bit; SQL Server stops the running request instead.
                    Case 6
                        Dim w As New TdsWriter()
                        Done(w, TokDone, DoneAttn, 0, 0)
                        Send(w)
                    Case Else
                        Dim w As New TdsWriter()
                        ErrorToken(w, 50000, 16, "TDS message type " & type & " is not supported here.")
                        Done(w, TokDone, DoneError, 0, 0)
                        Send(w)
                End Select
            Loop
        Catch ex As IOException
        Catch ex As Exception
            Console.Error.WriteLine(ex.ToString())
        Finally
            conn?.Dispose()
            client.Dispose()
        End Try
    End Sub

#Region "Packets"

    ''' <summary>One whole message (packets up to end-of-message); Nothing when the client has gone.</summary>
    Private Function ReadMessage() As Tuple(Of Integer, Byte())
        Dim data As New MemoryStream()
        Dim type As Integer
        Do
            Dim h = ReadExact(8)
            If h Is Nothing Then Return Nothing
            type = h(0)
            ' Status bit 1 ends the message; RESETCONNECTION (8, 16) needs nothing here.
            Dim len = h(2) * 256 + h(3)
            Dim body = ReadExact(len - 8)
            If body Is Nothing Then Return Nothing
            data.Write(body, 0, body.Length)
            If (h(1) And 1) = 1 Then Exit Do
        Loop
        Return Tuple.Create(type, data.ToArray())
    End Function

    Private Function ReadExact(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Dim got = 0
        While got < n
            Dim k = net.Read(b, got, n - got)
            If k = 0 Then Return Nothing
            got += k
        End While
        Return b
    End Function

    ''' <summary>Sends a response as tabular-result packets of at most 4096 bytes.</summary>
    Private Sub Send(w As TdsWriter)
        Dim data = w.ToArray()
        Dim pos = 0
        Do
            Dim n = Math.Min(4088, data.Length - pos)
            Dim last = pos + n >= data.Length
            packetId = (packetId + 1) Mod 256
            Dim h As Byte() = {4, CByte(If(last, 1, 0)), CByte((n + 8) >> 8), CByte((n + 8) And 255), 0, 0, CByte(packetId), 0}
            net.Write(h, 0, 8)
            net.Write(data, pos, n)
            pos += n
            If last Then Exit Do
        Loop
    End Sub

#End Region

#Region "Login"

    ''' <summary>
    ''' The client's PRELOGIN options are never read, and the reply always reports encryption as not
    ''' supported, whereas SQL Server answers according to what the client asked for.
    ''' </summary>
    Private Sub PreLogin()
        ' VERSION and ENCRYPTION (2 = not supported), then the option terminator.
        Dim w As New TdsWriter()
        w.Bytes({0, 0, 11, 0, 6, 1, 0, 17, 0, 1, &HFF})
        w.Bytes({16, 0, 7, &HD0, 0, 0})
        w.B(2)
        Send(w)
    End Sub

    Private Function Login(r As BinaryReader) As Boolean
        Dim all = DirectCast(r.BaseStream, MemoryStream).ToArray()
        Dim packetSize = BitConverter.ToInt32(all, 8)
        Dim str = Function(at As Integer) Encoding.Unicode.GetString(all, BitConverter.ToUInt16(all, at), 2 * BitConverter.ToUInt16(all, at + 2))
        user = str(40)
        Dim database = str(68)
        ' The password is stored with each byte's nibbles swapped and then XORed with A5.
        Dim pw = all.Skip(BitConverter.ToUInt16(all, 44)).Take(2 * BitConverter.ToUInt16(all, 46)).
            Select(Function(b) CByte((((b Xor &HA5) And &HF) << 4) Or ((b Xor &HA5) >> 4))).ToArray()
        password = Encoding.Unicode.GetString(pw)

        Dim w As New TdsWriter()
        Try
            conn = Program.OpenMariaDb(user, password, database)
        Catch ex As Exception
            ErrorToken(w, 18456, 14, "Login failed for user '" & user & "'. " & ex.Message)
            Done(w, TokDone, DoneError, 0, 0)
            Send(w)
            Return False
        End Try

        Dim env As New TdsWriter()
        env.B(1) : env.BVarChar(database) : env.BVarChar("master")
        w.Token(&HE3, env)
        env = New TdsWriter()
        env.B(7) : env.B(5) : env.Bytes(Collation) : env.B(0)
        w.Token(&HE3, env)
        Dim ack As New TdsWriter()
        ack.B(1) : ack.Bytes({&H74, 0, 0, 4}) : ack.BVarChar("Microsoft SQL Server") : ack.Bytes({16, 0, 7, &HD0})
        w.Token(&HAD, ack)
        env = New TdsWriter()
        ' The new packet size is always reported as 4096 whatever the client requested, and Send
        ' keeps to that size; SQL Server normally grants the size the client asks for.
        env.B(4) : env.BVarChar(packetSize.ToString()) : env.BVarChar("4096")
        w.Token(&HE3, env)
        Done(w, TokDone, 0, 0, 0)
        Send(w)
        Return True
    End Function

#End Region

#Region "Requests"

    Private Sub Batch(r As BinaryReader)
        r.BaseStream.Position = r.ReadInt32()   ' ALL_HEADERS
        Dim sql = Encoding.Unicode.GetString(r.ReadBytes(CInt(r.BaseStream.Length - r.BaseStream.Position)))
        Dim w As New TdsWriter()
        Execute(sql, New List(Of MySqlParameter)(), w, TokDone)
        Send(w)
    End Sub

    ''' <summary>RPC sp_executesql: @stmt, @params (ignored), then the values by name.</summary>
    Private Sub Rpc(r As BinaryReader)
        r.BaseStream.Position = r.ReadInt32()   ' ALL_HEADERS
        Dim nameLen = r.ReadUInt16()
        Dim name = If(nameLen = &HFFFF, If(r.ReadUInt16() = 10, "sp_executesql", "?"), Encoding.Unicode.GetString(r.ReadBytes(2 * nameLen)))
        r.ReadUInt16()   ' option flags
        Dim values As New List(Of MySqlParameter)()
        Dim w As New TdsWriter()
        Try
            While r.BaseStream.Position < r.BaseStream.Length
                Dim pname = Encoding.Unicode.GetString(r.ReadBytes(2 * r.ReadByte()))
                If pname.Length > 0 AndAlso Not pname.StartsWith("@") Then pname = "@" & pname
                ' Parameter status flags are skipped, so output parameters are never returned,
                ' unlike SQL Server, which sends their values back after the call.
                r.ReadByte()   ' status flags
                values.Add(New MySqlParameter(pname, ReadValue(r)))
            End While
        Catch ex As NotSupportedException
            ErrorToken(w, 50000, 16, ex.Message)
            Done(w, TokDoneProc, DoneError, 0, 0)
            Send(w)
            Return
        End Try

        ' Only sp_executesql is run, and its @params declaration is never checked against the
        ' values; SQL Server executes any stored procedure and validates those declarations.
        If Not name.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) OrElse values.Count = 0 Then
            ErrorToken(w, 2812, 16, "Could not find stored procedure '" & name & "'.")
            Done(w, TokDoneProc, DoneError, 0, 0)
        Else
            Execute(CStr(values(0).Value), values.Skip(2).ToList(), w, TokDoneInProc)
            w.B(&H79) : w.I32(0)   ' RETURNSTATUS
            Done(w, TokDoneProc, 0, 0, 0)
        End If
        Send(w)
    End Sub

    ''' <summary>
    ''' Runs one request and writes its result sets, then a DONE (token given) carrying the rows
    ''' affected, or an ERROR token and a DONE with the error flag.
    ''' </summary>
    Private Sub Execute(sql As String, values As List(Of MySqlParameter), w As TdsWriter, doneToken As Integer)
        Try
            Dim affected = Program.RunSql(conn, user, password, sql, values,
                                          Sub(reader)
                                              Dim rows = WriteResult(reader, w)
                                              Done(w, doneToken, DoneMore Or DoneCount, CmdSelect, rows)
                                          End Sub)
            Done(w, doneToken, If(affected >= 0, DoneCount, 0), 0, Math.Max(affected, 0))
        Catch ex As Exception
            ErrorToken(w, If(TypeOf ex Is MySqlException, DirectCast(ex, MySqlException).Number, 50000), 16, ex.Message)
            Done(w, doneToken, DoneError, 0, 0)
        End Try
    End Sub

    ''' <summary>Reads one parameter's TYPE_INFO and value.</summary>
    Private Shared Function ReadValue(r As BinaryReader) As Object
        Dim type = r.ReadByte()
        Select Case type
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD   ' nvarchar, nchar, varchar, char, varbinary, binary
                Dim maxLen = r.ReadUInt16()
                If type <> &HA5 AndAlso type <> &HAD Then r.ReadBytes(5)   ' collation
                Dim data As Byte()
                If maxLen = &HFFFF Then
                    If r.ReadUInt64() = ULong.MaxValue Then Return DBNull.Value
                    Dim ms As New MemoryStream()
                    Do
                        Dim chunk = r.ReadInt32()
                        If chunk = 0 Then Exit Do
                        ms.Write(r.ReadBytes(chunk))
                    Loop
                    data = ms.ToArray()
                Else
                    Dim len = r.ReadUInt16()
                    If len = &HFFFF Then Return DBNull.Value
                    data = r.ReadBytes(len)
                End If
                Select Case type
                    Case &HE7, &HEF : Return Encoding.Unicode.GetString(data)
                    Case &HA7, &HAF : Return Encoding.Latin1.GetString(data)
                    Case Else : Return data
                End Select
            Case &H22, &H23, &H63   ' image, text, ntext
                r.ReadInt32()
                If type <> &H22 Then r.ReadBytes(5)   ' collation
                Dim len = r.ReadInt32()
                If len = -1 Then Return DBNull.Value
                Dim data = r.ReadBytes(len)
                Select Case type
                    Case &H63 : Return Encoding.Unicode.GetString(data)
                    Case &H23 : Return Encoding.Latin1.GetString(data)
                    Case Else : Return data
                End Select
            Case &H26, &H68, &H6D, &H6F   ' intn, bitn, fltn, datetimen
                r.ReadByte()
                Dim len = r.ReadByte()
                If len = 0 Then Return DBNull.Value
                Select Case type
                    Case &H68 : Return r.ReadByte() <> 0
                    Case &H6D : Return If(len = 4, CDbl(r.ReadSingle()), r.ReadDouble())
                    Case &H6F
                        If len = 4 Then Return Epoch.AddDays(r.ReadUInt16()).AddMinutes(r.ReadUInt16())
                        Dim days = r.ReadInt32()
                        Return Epoch.AddDays(days).AddTicks(CLng(Math.Round(r.ReadUInt32() * 10000000.0 / 300)))
                    Case Else
                        Select Case len
                            Case 1 : Return r.ReadByte()
                            Case 2 : Return r.ReadInt16()
                            Case 4 : Return r.ReadInt32()
                            Case Else : Return r.ReadInt64()
                        End Select
                End Select
            Case &H6A, &H6C   ' decimaln, numericn
                r.ReadByte()
                r.ReadByte()
                Dim scale = r.ReadByte()
                Dim len = r.ReadByte()
                If len = 0 Then Return DBNull.Value
                Dim positive = r.ReadByte() = 1
                Dim v = Decimal.Divide(CType(New BigInteger(r.ReadBytes(len - 1), isUnsigned:=True), Decimal), Pow10(scale))
                Return If(positive, v, -v)
            Case &H28   ' date
                Dim len = r.ReadByte()
                If len = 0 Then Return DBNull.Value
                Return New DateTime(1, 1, 1).AddDays(Read3(r))
            Case &H2A   ' datetime2
                Dim scale = r.ReadByte()
                Dim len = r.ReadByte()
                If len = 0 Then Return DBNull.Value
                Dim t = r.ReadBytes(len - 3).Select(Function(b, i) CLng(b) << (8 * i)).Sum()
                Return New DateTime(1, 1, 1).AddDays(Read3(r)).AddTicks(CLng(t * 10000000.0 / Math.Pow(10, scale)))
            Case Else
                ' Other parameter types, such as money, uniqueidentifier or time, are rejected
                ' here, although SQL Server accepts them.
                Throw New NotSupportedException("Parameter type 0x" & type.ToString("X2") & " is not supported here.")
        End Select
    End Function

    Private Shared Function Read3(r As BinaryReader) As Integer
        Dim b = r.ReadBytes(3)
        Return b(0) Or (CInt(b(1)) << 8) Or (CInt(b(2)) << 16)
    End Function

    Private Shared Function Pow10(n As Integer) As Decimal
        Dim p = 1D
        For i = 1 To n
            p *= 10D
        Next
        Return p
    End Function

#End Region

#Region "Results"

    Private Enum Kind
        Int4
        Int8
        Dec
        Float
        DateTime
        Bit
        NVarChar
        NVarCharMax
        VarBinaryMax
    End Enum

    ''' <summary>COLMETADATA and one ROW token per row; returns the row count.</summary>
    Private Shared Function WriteResult(reader As MySqlDataReader, w As TdsWriter) As Long
        Dim schema = reader.GetColumnSchema()
        Dim kinds As New List(Of Kind), scales As New List(Of Integer)
        w.B(&H81)
        w.U16(schema.Count)
        For Each c In schema
            Dim size = If(c.ColumnSize, 0)
            Dim k As Kind
            Dim t = c.DataType
            If t Is GetType(Boolean) OrElse (c.DataTypeName.Equals("BIT", StringComparison.OrdinalIgnoreCase) AndAlso size = 1) Then
                k = Kind.Bit
            ElseIf t Is GetType(Integer) OrElse t Is GetType(Short) OrElse t Is GetType(SByte) OrElse t Is GetType(Byte) OrElse t Is GetType(UShort) Then
                k = Kind.Int4
            ElseIf t Is GetType(Long) OrElse t Is GetType(UInteger) OrElse t Is GetType(ULong) Then
                k = Kind.Int8
            ElseIf t Is GetType(Decimal) Then
                k = Kind.Dec
            ElseIf t Is GetType(Double) OrElse t Is GetType(Single) Then
                k = Kind.Float
            ElseIf t Is GetType(Date) Then
                k = Kind.DateTime
            ElseIf t Is GetType(Byte()) Then
                k = Kind.VarBinaryMax
            ElseIf t IsNot GetType(String) OrElse (size > 0 AndAlso size <= 4000) Then
                k = Kind.NVarChar
            Else
                k = Kind.NVarCharMax
            End If
            kinds.Add(k)
            scales.Add(If(c.NumericScale, 0))

            w.I32(0)      ' user type
            ' Every column is declared nullable regardless of the MariaDB schema, whereas SQL
            ' Server sets this flag from each column's definition.
            w.U16(1)      ' flags: nullable
            Select Case k
                Case Kind.Int4 : w.B(&H26) : w.B(4)
                Case Kind.Int8 : w.B(&H26) : w.B(8)
                ' Decimal columns always claim precision 38 here; SQL Server reports each column's
                ' own precision.
                Case Kind.Dec : w.B(&H6A) : w.B(17) : w.B(38) : w.B(scales.Last())
                Case Kind.Float : w.B(&H6D) : w.B(8)
                Case Kind.DateTime : w.B(&H6F) : w.B(8)
                Case Kind.Bit : w.B(&H68) : w.B(1)
                Case Kind.NVarChar : w.B(&HE7) : w.U16(2 * If(t Is GetType(String), Math.Max(size, 1), 4000)) : w.Bytes(Collation)
                Case Kind.NVarCharMax : w.B(&HE7) : w.U16(&HFFFF) : w.Bytes(Collation)
                Case Kind.VarBinaryMax : w.B(&HA5) : w.U16(&HFFFF)
            End Select
            w.BVarChar(c.ColumnName)
        Next

        Dim rows = 0L
        While reader.Read()
            rows += 1
            w.B(&HD1)
            For i = 0 To kinds.Count - 1
                Dim v = If(reader.IsDBNull(i), Nothing, reader.GetValue(i))
                If TypeOf v Is Date AndAlso CDate(v).Year < 1753 Then v = Nothing
                Select Case kinds(i)
                    Case Kind.NVarCharMax, Kind.VarBinaryMax
                        If v Is Nothing Then
                            w.I64(-1)
                        Else
                            w.Plp(If(TypeOf v Is Byte(), DirectCast(v, Byte()), Encoding.Unicode.GetBytes(v.ToString())))
                        End If
                    Case Kind.NVarChar
                        If v Is Nothing Then
                            w.U16(&HFFFF)
                        Else
                            Dim b = Encoding.Unicode.GetBytes(v.ToString())
                            w.U16(b.Length) : w.Bytes(b)
                        End If
                    Case Else
                        If v Is Nothing Then
                            w.B(0)
                            Continue For
                        End If
                        Select Case kinds(i)
                            Case Kind.Int4 : w.B(4) : w.I32(Convert.ToInt32(v))
                            Case Kind.Int8 : w.B(8) : w.I64(Convert.ToInt64(v))
                            Case Kind.Float : w.B(8) : w.Bytes(BitConverter.GetBytes(Convert.ToDouble(v)))
                            Case Kind.Bit : w.B(1) : w.B(If(Convert.ToUInt64(v) <> 0, 1, 0))
                            Case Kind.DateTime
                                Dim d = CDate(v)
                                w.B(8) : w.I32((d.Date - Epoch).Days)
                                w.I32(CInt(Math.Min(Math.Round(d.TimeOfDay.Ticks * 300.0 / 10000000), 300 * 86400 - 1)))
                            Case Kind.Dec
                                Dim d = Convert.ToDecimal(v)
                                Dim mag = New BigInteger(Math.Round(Math.Abs(d) * Pow10(scales(i)))).ToByteArray()
                                Dim b(15) As Byte
                                Array.Copy(mag, b, Math.Min(16, mag.Length))
                                w.B(17) : w.B(If(d >= 0, 1, 0)) : w.Bytes(b)
                        End Select
                End Select
            Next
        End While
        Return rows
    End Function

    Private Shared Sub Done(w As TdsWriter, token As Integer, status As Integer, curCmd As Integer, count As Long)
        w.B(token) : w.U16(status) : w.U16(curCmd) : w.I64(count)
    End Sub

    Private Shared Sub ErrorToken(w As TdsWriter, number As Integer, severity As Integer, message As String)
        Dim e As New TdsWriter()
        e.I32(number) : e.B(1) : e.B(severity)
        ' The server name is always localhost, the procedure name empty, the state and line number
        ' always 1, where SQL Server fills these in from the failing statement.
        e.UsVarChar(message) : e.BVarChar("localhost") : e.BVarChar("") : e.I32(1)
        w.Token(&HAA, e)
    End Sub

#End Region

End Class
