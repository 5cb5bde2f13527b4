' Stands in for SQL Server: listens on 127.0.0.1 and answers System.Data.SqlClient over TDS 7.4
' (PRELOGIN without encryption, LOGIN7 checked against its own account, SQL batches, RPC
' sp_executesql, results, row counts and errors). The data is kept by SqlEngine in SQLite.

Public Class TdsServer
    Private ReadOnly _requestedPort As Integer
    Friend ReadOnly Login As String
    Friend ReadOnly Password As String
    Friend ReadOnly Engine As SqlEngine
    Private _listener As TcpListener
    Private ReadOnly _clients As New List(Of TcpClient)

    ''' port 0 takes a free port (see Port after Start). dataDir holds one file per database;
    ''' schemaFile is the T-SQL script that makes a database that does not exist yet.
    Public Sub New(port As Integer, login As String, password As String, dataDir As String, schemaFile As String)
        _requestedPort = port
        Me.Login = login
        Me.Password = password
        Engine = New SqlEngine(dataDir, schemaFile)
    End Sub

    ''' The port listened on (the bound one when 0 was asked for).
    Public ReadOnly Property Port As Integer

    Public Sub Start()
        _listener = New TcpListener(IPAddress.Loopback, _requestedPort)
        _listener.Start()
        _Port = CType(_listener.LocalEndpoint, IPEndPoint).Port
        Dim t As New Threading.Thread(AddressOf AcceptLoop) With {.IsBackground = True, .Name = "TdsServer accept"}
        t.Start()
    End Sub

    Public Sub [Stop]()
        If _listener IsNot Nothing Then _listener.Stop()
        SyncLock _clients
            For Each c In _clients
                c.Close()
            Next
            _clients.Clear()
        End SyncLock
        Engine.CloseAll()
    End Sub

    Private Sub AcceptLoop()
        Do
            Dim client As TcpClient
            Try
                client = _listener.AcceptTcpClient()
            Catch ex As Exception
                Return
            End Try
            client.NoDelay = True
            SyncLock _clients
                _clients.Add(client)
            End SyncLock
            Dim t As New Threading.Thread(Sub() Serve(client)) With {.IsBackground = True, .Name = "TdsServer session"}
            t.Start()
        Loop
    End Sub

    Private Sub Serve(client As TcpClient)
        Try
            Call New TdsSession(client.GetStream(), Me).Run()
        Catch ex As Exception
            ' The client went away or sent something this stand-in cannot read: drop the connection.
        Finally
            client.Close()
            SyncLock _clients
                _clients.Remove(client)
            End SyncLock
        End Try
    End Sub
End Class

''' One client connection.
Friend Class TdsSession
    Private ReadOnly _net As NetworkStream
    Private ReadOnly _server As TdsServer
    Private _packetSize As Integer = 4096
    Private _packetId As Byte = 1
    Private _db As String = ""

    Private Const DONE_MORE As Integer = &H1
    Private Const DONE_ERROR As Integer = &H2
    Private Const DONE_COUNT As Integer = &H10
    Private Const DONE_ATTN As Integer = &H20
    Private Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Public Sub New(net As NetworkStream, server As TdsServer)
        _net = net
        _server = server
    End Sub

    Public Sub Run()
        Do
            Dim type As Byte
            Dim msg = ReadMessage(type)
            If msg Is Nothing Then Return
            Select Case type
                ' The client's PRELOGIN options are not read; every client gets the same fixed
                ' answer.
                Case &H12 : SendPrelogin()
                Case &H10 : If Not DoLogin(msg) Then Return
                Case &H1 : DoBatch(msg)
                Case &H3 : DoRpc(msg)
                Case &H6
                    Dim w As New TokenWriter()
                    w.Done(&HFD, DONE_ATTN, 0, 0)
                    Send(w)
                ' Message types not listed, such as the transaction-manager requests (0x0E) that
                ' SQL Server serves, get only an error and a DONE here.
                Case Else
                    Dim w As New TokenWriter()
                    w.ErrorToken(50000, 16, "This SQL Server stand-in does not handle TDS message type " & type & ".")
                    w.Done(&HFD, DONE_ERROR, 0, 0)
                    Send(w)
            End Select
        Loop
    End Sub

    ' ---------------------------------------------------------------- packets

    Private Function ReadExact(buf As Byte(), count As Integer) As Boolean
        Dim got = 0
        While got < count
            Dim n = _net.Read(buf, got, count - got)
            If n <= 0 Then Return False
            got += n
        End While
        Return True
    End Function

    ''' Reads one message (all its packets); Nothing when the client has closed the connection.
    Private Function ReadMessage(ByRef type As Byte) As Byte()
        Dim ms As New MemoryStream()
        Do
            Dim hdr(7) As Byte
            If Not ReadExact(hdr, 8) Then Return Nothing
            type = hdr(0)
            Dim len = (CInt(hdr(2)) << 8) Or hdr(3)
            Dim body(len - 9) As Byte
            If len > 8 AndAlso Not ReadExact(body, len - 8) Then Return Nothing
            ms.Write(body, 0, len - 8)
            ' Only the end-of-message bit of the status is read; a reset-connection bit, on which
            ' SQL Server resets the session's state, is ignored here.
            If (hdr(1) And 1) = 1 Then Return ms.ToArray()
        Loop
    End Function

    Private Sub Send(w As TokenWriter, Optional type As Byte = &H4)
        Dim data = w.ToArray()
        Dim max = _packetSize - 8
        Dim off = 0
        Do
            Dim n = Math.Min(max, data.Length - off)
            Dim last = off + n >= data.Length
            Dim pkt(n + 7) As Byte
            pkt(0) = type
            pkt(1) = If(last, CByte(1), CByte(0))
            pkt(2) = CByte((n + 8) >> 8)
            pkt(3) = CByte((n + 8) And &HFF)
            pkt(6) = _packetId
            _packetId = CByte((_packetId + 1) And &HFF)
            Buffer.BlockCopy(data, off, pkt, 8, n)
            _net.Write(pkt, 0, pkt.Length)
            off += n
            If last Then Exit Do
        Loop
        _net.Flush()
    End Sub

    ' ---------------------------------------------------------------- login

    Private Sub SendPrelogin()
        ' VERSION, ENCRYPTION (not supported), INSTOPT, THREADID, MARS (off), terminator.
        Dim lens = {6, 1, 1, 4, 1}
        Dim w As New TokenWriter()
        Dim off = lens.Length * 5 + 1
        For k = 0 To lens.Length - 1
            w.Byte1(k)
            w.U16BE(off)
            w.U16BE(lens(k))
            off += lens(k)
        Next
        w.Byte1(&HFF)
        w.Raw({12, 0, &H7, &HD0, 0, 0})
        ' ENCRYPT_NOT_SUP: no TLS handshake follows, so LOGIN7 and everything after it travel
        ' unencrypted, whereas SQL Server encrypts at least the login packet when the client can.
        w.Byte1(2)
        w.Byte1(0)
        w.Raw({0, 0, 0, 0})
        w.Byte1(0)
        Send(w)
    End Sub

    Private Shared Function U16(b As Byte(), p As Integer) As Integer
        Return b(p) Or (CInt(b(p + 1)) << 8)
    End Function

    Private Shared Function LoginString(b As Byte(), at As Integer) As String
        Dim off = U16(b, at), len = U16(b, at + 2)
        If len = 0 OrElse off + len * 2 > b.Length Then Return ""
        Return Encoding.Unicode.GetString(b, off, len * 2)
    End Function

    Private Function DoLogin(b As Byte()) As Boolean
        Dim user = LoginString(b, 40)
        Dim pwdOff = U16(b, 44), pwdLen = U16(b, 46) * 2
        Dim raw(pwdLen - 1) As Byte
        For k = 0 To pwdLen - 1
            Dim x = b(pwdOff + k) Xor &HA5
            raw(k) = CByte(((x << 4) And &HF0) Or (x >> 4))
        Next
        Dim pwd = Encoding.Unicode.GetString(raw)
        Dim database = LoginString(b, 68)
        Dim asked = BitConverter.ToInt32(b, 8)
        Dim w As New TokenWriter()
        If Not user.Equals(_server.Login, StringComparison.OrdinalIgnoreCase) OrElse pwd <> _server.Password Then
            w.ErrorToken(18456, 14, "Login failed for user '" & user & "'.")
            w.Done(&HFD, DONE_ERROR, 0, 0)
            Send(w)
            Return False
        End If
        If database <> "" Then
            Try
                _server.Engine.GetDb(database, True)
            Catch ex As Exception
                w.ErrorToken(4060, 11, "Cannot open database """ & database & """ requested by the login. The login failed. (" & ex.Message & ")")
                w.Done(&HFD, DONE_ERROR, 0, 0)
                Send(w)
                Return False
            End Try
        End If
        _db = database
        w.EnvChange(1, If(database = "", "master", database), "master")
        w.Byte1(&HE3)
        w.U16(8)
        w.Byte1(7)
        w.Byte1(5)
        w.Raw(Collation)
        w.Byte1(0)
        ' LOGINACK: SQL interface, TDS 7.4, program name, version 12.0.2000.
        Dim prog = "Microsoft SQL Server"
        w.Byte1(&HAD)
        w.U16(1 + 4 + 1 + prog.Length * 2 + 4)
        w.Byte1(1)
        w.Raw({&H74, 0, 0, &H4})
        w.BVarChar(prog)
        w.Raw({12, 0, &H7, &HD0})
        Dim size = If(asked >= 512 AndAlso asked <= 32767, asked, 4096)
        w.EnvChange(4, size.ToString(), "4096")
        w.Done(&HFD, 0, 0, 0)
        Send(w)
        _packetSize = size
        Return True
    End Function

    ' ---------------------------------------------------------------- requests

    Private Shared Function SkipAllHeaders(b As Byte()) As Integer
        If b.Length < 4 Then Return 0
        Dim total = BitConverter.ToInt32(b, 0)
        If total >= 4 AndAlso total <= b.Length Then Return total
        Return 0
    End Function

    Private Sub DoBatch(b As Byte())
        Dim p = SkipAllHeaders(b)
        Dim sql = Encoding.Unicode.GetString(b, p, b.Length - p)
        Dim w As New TokenWriter()
        WriteResults(w, _server.Engine.RunBatch(_db, sql, Nothing), False)
        Send(w)
    End Sub

    Private Sub DoRpc(b As Byte())
        Dim p = SkipAllHeaders(b)
        Dim nameLen = U16(b, p)
        p += 2
        Dim proc As String
        If nameLen = &HFFFF Then
            Dim id = U16(b, p)
            p += 2
            proc = If(id = 10, "sp_executesql", "procedure id " & id)
        Else
            proc = Encoding.Unicode.GetString(b, p, nameLen * 2)
            p += nameLen * 2
        End If
        p += 2
        Dim values As New List(Of Object)
        Dim names As New List(Of String)
        Dim w As New TokenWriter()
        Try
            While p < b.Length AndAlso b(p) <> &H80 AndAlso b(p) <> &HFF
                Dim n = b(p)
                names.Add(Encoding.Unicode.GetString(b, p + 1, n * 2).ToLowerInvariant())
                ' The status byte is skipped, so OUTPUT parameters are read as plain inputs and no
                ' RETURNVALUE tokens are ever sent back, unlike SQL Server, which returns their
                ' values.
                p += 1 + n * 2 + 1
                values.Add(ParamValue(b, p))
            End While
            If Not proc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) AndAlso
                Not proc.EndsWith(".sp_executesql", StringComparison.OrdinalIgnoreCase) Then
                ' Only sp_executesql runs; any other procedure name or special id gets error 2812,
                ' even one that SQL Server provides.
                Throw New TsqlError(2812, "Could not find stored procedure '" & proc & "'.")
            End If
            If values.Count = 0 OrElse Not TypeOf values(0) Is String Then Throw New TsqlError(214, "Procedure expects parameter '@statement' of type 'ntext/nchar/nvarchar'.")
            Dim params As New Dictionary(Of String, Object)
            ' The declaration list passed as the second argument is never read: each parameter
            ' keeps the type its TDS value was sent with, where SQL Server converts each value to
            ' the type declared for it.
            For k = 2 To values.Count - 1
                params(names(k)) = values(k)
            Next
            WriteResults(w, _server.Engine.RunBatch(_db, CStr(values(0)), params), True)
        Catch ex As TsqlError
            WriteResults(w, New List(Of StmtResult) From {New StmtResult With {.ErrNumber = ex.Number, .ErrMessage = ex.Message}}, True)
        End Try
        Send(w)
    End Sub

    ''' Reads one RPC parameter (TYPE_INFO and value) at p.
    Private Shared Function ParamValue(b As Byte(), ByRef p As Integer) As Object
        Dim t = b(p)
        p += 1
        Select Case t
            Case &H26, &H68, &H6D, &H6F, &H6E, &H6A, &H6C, &H28, &H2A
                ' Types with a one-byte length: int, bit, float, datetime, money, decimal, date, datetime2.
                Dim scale = 0
                If t = &H6A OrElse t = &H6C Then
                    scale = b(p + 2)
                    p += 3
                ElseIf t <> &H28 Then
                    scale = b(p)
                    p += 1
                End If
                Dim len = CInt(b(p))
                p += 1
                If len = 0 Then Return DBNull.Value
                Dim at = p
                p += len
                Select Case t
                    Case &H26
                        Select Case len
                            Case 1 : Return CLng(b(at))
                            Case 2 : Return CLng(BitConverter.ToInt16(b, at))
                            Case 4 : Return CLng(BitConverter.ToInt32(b, at))
                            Case Else : Return BitConverter.ToInt64(b, at)
                        End Select
                    Case &H68 : Return b(at) <> 0
                    Case &H6D : Return If(len = 4, CDbl(BitConverter.ToSingle(b, at)), BitConverter.ToDouble(b, at))
                    Case &H6F
                        If len = 4 Then Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(b, at)).AddMinutes(BitConverter.ToUInt16(b, at + 2))
                        Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(b, at)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(b, at + 4) / 0.3))
                    Case &H6E
                        If len = 4 Then Return BitConverter.ToInt32(b, at) / 10000.0
                        Return ((CLng(BitConverter.ToInt32(b, at)) << 32) Or BitConverter.ToUInt32(b, at + 4)) / 10000.0
                    Case &H6A, &H6C
                        Dim v As Double = 0
                        For k = len - 1 To 1 Step -1
                            v = v * 256 + b(at + k)
                        Next
                        v /= Math.Pow(10, scale)
                        Return If(b(at) = 1, v, -v)
                    Case Else
                        ' date: days since 0001-01-01; datetime2: time in 10^-scale s, then the date.
                        Dim dp = at + len - 3
                        Dim units As Long = 0
                        For k = dp - 1 To at Step -1
                            units = units * 256 + b(k)
                        Next
                        Dim days = b(dp) Or (CInt(b(dp + 1)) << 8) Or (CInt(b(dp + 2)) << 16)
                        Return New DateTime(1, 1, 1).AddDays(days).AddTicks(units * CLng(Math.Pow(10, 7 - scale)))
                End Select
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD
                Dim maxLen = U16(b, p)
                p += 2
                If t <> &HA5 AndAlso t <> &HAD Then p += 5
                Dim data As Byte()
                If maxLen = &HFFFF Then
                    Dim total = BitConverter.ToUInt64(b, p)
                    p += 8
                    If total = &HFFFFFFFFFFFFFFFFUL Then Return DBNull.Value
                    Dim ms As New MemoryStream()
                    Do
                        Dim chunk = BitConverter.ToInt32(b, p)
                        p += 4
                        If chunk = 0 Then Exit Do
                        ms.Write(b, p, chunk)
                        p += chunk
                    Loop
                    data = ms.ToArray()
                Else
                    Dim len = U16(b, p)
                    p += 2
                    If len = &HFFFF Then Return DBNull.Value
                    data = New Byte(len - 1) {}
                    Buffer.BlockCopy(b, p, data, 0, len)
                    p += len
                End If
                If t = &HE7 OrElse t = &HEF Then Return Encoding.Unicode.GetString(data)
                If t = &HA7 OrElse t = &HAF Then Return Encoding.GetEncoding(1252).GetString(data)
                Return data
            Case &H63, &H23, &H22
                p += 4
                If t <> &H22 Then p += 5
                Dim len = BitConverter.ToInt32(b, p)
                p += 4
                If len < 0 Then Return DBNull.Value
                Dim at = p
                p += len
                If t = &H63 Then Return Encoding.Unicode.GetString(b, at, len)
                If t = &H23 Then Return Encoding.GetEncoding(1252).GetString(b, at, len)
                Dim data(len - 1) As Byte
                Buffer.BlockCopy(b, at, data, 0, len)
                Return data
        End Select
        Throw New TsqlError(8016, "This SQL Server stand-in does not read parameters of TDS type 0x" & t.ToString("X2") & ".")
    End Function

    ' ---------------------------------------------------------------- results

    Private Sub WriteResults(w As TokenWriter, results As List(Of StmtResult), inProc As Boolean)
        Dim failed = False
        Dim doneToken = If(inProc, &HFF, &HFD)
        For k = 0 To results.Count - 1
            Dim r = results(k)
            Dim more = If(inProc OrElse k < results.Count - 1, DONE_MORE, 0)
            If r.ErrMessage IsNot Nothing Then
                ' Every error goes out with severity 16 whatever its number; SQL Server sends the
                ' severity that belongs to each error.
                w.ErrorToken(r.ErrNumber, 16, r.ErrMessage)
                w.Done(doneToken, DONE_ERROR Or more, 0, 0)
                failed = True
            ElseIf r.Names IsNot Nothing Then
                WriteRows(w, r)
                w.Done(doneToken, DONE_COUNT Or more, &HC1, r.Rows.Count)
            ElseIf r.Count >= 0 Then
                w.Done(doneToken, DONE_COUNT Or more, r.CurCmd, r.Count)
            Else
                w.Done(doneToken, more, 0, 0)
            End If
        Next
        If inProc Then
            w.Byte1(&H79)
            w.I32(If(failed, 1, 0))
            w.Done(&HFE, If(failed, DONE_ERROR, 0), 0, 0)
        ElseIf results.Count = 0 Then
            w.Done(&HFD, 0, 0, 0)
        End If
    End Sub

    Private Shared Sub WriteRows(w As TokenWriter, r As StmtResult)
        Dim n = r.Names.Length
        Dim plp(n - 1) As Boolean
        For i = 0 To n - 1
            Dim col = i
            If r.Types(i) = ColType.NVarChar Then
                ' Whether a column is sent as nvarchar(max) depends on this result's rows (only
                ' when some value exceeds 4000 characters), otherwise as nvarchar(4000), whatever
                ' the column was declared as; SQL Server's metadata follows the declared type.
                plp(i) = r.Rows.Any(Function(row) Not Fn.IsNull(row(col)) AndAlso Convert.ToString(row(col), CultureInfo.InvariantCulture).Length > 4000)
            End If
        Next
        w.Byte1(&H81)
        w.U16(n)
        For i = 0 To n - 1
            w.I32(0)
            w.U16(&H9)
            Select Case r.Types(i)
                Case ColType.Int : w.Byte1(&H26) : w.Byte1(4)
                Case ColType.BigInt : w.Byte1(&H26) : w.Byte1(8)
                Case ColType.Float : w.Byte1(&H6D) : w.Byte1(8)
                Case ColType.Bit : w.Byte1(&H68) : w.Byte1(1)
                Case ColType.DateTime : w.Byte1(&H6F) : w.Byte1(8)
                Case Else
                    w.Byte1(&HE7)
                    w.U16(If(plp(i), &HFFFF, 8000))
                    w.Raw(Collation)
            End Select
            w.BVarChar(If(r.Names(i).Length > 128, r.Names(i).Substring(0, 128), r.Names(i)))
        Next
        For Each row In r.Rows
            w.Byte1(&HD1)
            For i = 0 To n - 1
                Dim v = row(i)
                Dim isNull = Fn.IsNull(v)
                Select Case r.Types(i)
                    Case ColType.Int, ColType.BigInt, ColType.Bit
                        Dim size = If(r.Types(i) = ColType.Int, 4, If(r.Types(i) = ColType.BigInt, 8, 1))
                        Dim l As Long
                        If Not isNull Then isNull = Not TryLong(v, l)
                        If isNull Then
                            w.Byte1(0)
                        Else
                            w.Byte1(size)
                            Select Case size
                                Case 4 : w.I32(CInt(l))
                                Case 8 : w.Raw(BitConverter.GetBytes(l))
                                Case Else : w.Byte1(If(l <> 0, 1, 0))
                            End Select
                        End If
                    Case ColType.Float
                        Dim d As Double
                        If Not isNull Then isNull = Not Double.TryParse(Convert.ToString(v, CultureInfo.InvariantCulture), NumberStyles.Float, CultureInfo.InvariantCulture, d)
                        If isNull Then
                            w.Byte1(0)
                        Else
                            w.Byte1(8)
                            w.Raw(BitConverter.GetBytes(d))
                        End If
                    Case ColType.DateTime
                        Dim d As DateTime? = Nothing
                        If TypeOf v Is DateTime Then
                            d = CDate(v)
                        ElseIf Not isNull Then
                            d = Fn.ParseDate(Convert.ToString(v, CultureInfo.InvariantCulture))
                        End If
                        If Not d.HasValue Then
                            w.Byte1(0)
                        Else
                            w.Byte1(8)
                            Dim dv = d.Value
                            w.I32(CInt((dv.Date - New DateTime(1900, 1, 1)).TotalDays))
                            w.I32(CInt(Math.Min(25919999, Math.Round(dv.TimeOfDay.TotalMilliseconds * 0.3))))
                        End If
                    Case Else
                        Dim s As String = Nothing
                        If TypeOf v Is Double Then
                            s = CDbl(v).ToString("R", CultureInfo.InvariantCulture)
                        ElseIf TypeOf v Is DateTime Then
                            s = Fn.IsoDate(CDate(v))
                        ElseIf Not isNull Then
                            s = Convert.ToString(v, CultureInfo.InvariantCulture)
                        End If
                        Dim bytes = If(s Is Nothing, Nothing, Encoding.Unicode.GetBytes(s))
                        If plp(i) Then
                            If bytes Is Nothing Then
                                w.Raw(BitConverter.GetBytes(&HFFFFFFFFFFFFFFFFUL))
                            Else
                                w.Raw(BitConverter.GetBytes(CLng(bytes.Length)))
                                If bytes.Length > 0 Then
                                    w.I32(bytes.Length)
                                    w.Raw(bytes)
                                End If
                                w.I32(0)
                            End If
                        ElseIf bytes Is Nothing Then
                            w.U16(&HFFFF)
                        Else
                            w.U16(bytes.Length)
                            w.Raw(bytes)
                        End If
                End Select
            Next
        Next
    End Sub

    Private Shared Function TryLong(v As Object, ByRef l As Long) As Boolean
        If TypeOf v Is Boolean Then
            l = If(CBool(v), 1, 0)
            Return True
        End If
        If TypeOf v Is Double Then
            l = CLng(Math.Truncate(CDbl(v)))
            Return True
        End If
        Return Long.TryParse(Convert.ToString(v, CultureInfo.InvariantCulture), NumberStyles.Integer, CultureInfo.InvariantCulture, l)
    End Function
End Class

''' Builds the bytes of a TDS token stream (little-endian unless named otherwise).
Friend Class TokenWriter
    Private ReadOnly _ms As New MemoryStream()

    Public Sub Byte1(v As Integer)
        _ms.WriteByte(CByte(v And &HFF))
    End Sub

    Public Sub U16(v As Integer)
        Byte1(v)
        Byte1(v >> 8)
    End Sub

    Public Sub U16BE(v As Integer)
        Byte1(v >> 8)
        Byte1(v)
    End Sub

    Public Sub I32(v As Integer)
        Raw(BitConverter.GetBytes(v))
    End Sub

    Public Sub Raw(b As Byte())
        _ms.Write(b, 0, b.Length)
    End Sub

    Public Sub Raw(b As Integer())
        For Each x In b
            Byte1(x)
        Next
    End Sub

    Public Sub BVarChar(s As String)
        Byte1(s.Length)
        Raw(Encoding.Unicode.GetBytes(s))
    End Sub

    Public Sub EnvChange(type As Integer, newValue As String, oldValue As String)
        Byte1(&HE3)
        U16(1 + 1 + newValue.Length * 2 + 1 + oldValue.Length * 2)
        Byte1(type)
        BVarChar(newValue)
        BVarChar(oldValue)
    End Sub

    Public Sub Done(token As Integer, status As Integer, curCmd As Integer, count As Long)
        Byte1(token)
        U16(status)
        U16(curCmd)
        Raw(BitConverter.GetBytes(count))
    End Sub

    Public Sub ErrorToken(number As Integer, severity As Integer, message As String)
        If message.Length > 4000 Then message = message.Substring(0, 4000)
        Dim server = "BeerAgentSqlStandIn"
        Byte1(&HAA)
        U16(4 + 1 + 1 + 2 + message.Length * 2 + 1 + server.Length * 2 + 1 + 4)
        I32(number)
        Byte1(1)
        Byte1(severity)
        U16(message.Length)
        Raw(Encoding.Unicode.GetBytes(message))
        BVarChar(server)
        Byte1(0)
        ' The line number is always 1; SQL Server gives the line within the batch that raised the
        ' error.
        I32(1)
    End Sub

    Public Function ToArray() As Byte()
        Return _ms.ToArray()
    End Function
End Class
