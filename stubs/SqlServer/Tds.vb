' Stands in for Microsoft SQL Server (TDS 7.4 front end on SQLite): the TDS side, as System.Data.SqlClient speaks it
' (PRELOGIN without encryption, LOGIN7, SQL batches, sp_executesql RPCs, transaction manager requests, attention).
Imports System.IO
Imports System.Net.Sockets
Imports System.Numerics
Imports System.Text
Imports Microsoft.Data.Sqlite

''' <summary>A TDS token stream being built (little-endian).</summary>
Friend Class TokenWriter
    Public ReadOnly M As New MemoryStream
    Public LastDone As Long = -1

    Public Sub B(v As Long)
        M.WriteByte(CByte(v And &HFF))
    End Sub
    Public Sub U16(v As Long)
        B(v) : B(v >> 8)
    End Sub
    Public Sub U32(v As Long)
        U16(v) : U16(v >> 16)
    End Sub
    Public Sub U64(v As Long)
        U32(v) : U32(v >> 32)
    End Sub
    Public Sub Bytes(b As Byte())
        M.Write(b, 0, b.Length)
    End Sub
    Public Sub BStr(s As String)
        B(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub
    Public Sub UsStr(s As String)
        U16(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub

    ''' <summary>Starts a token with a 2-byte length; EndLen fills it in.</summary>
    Public Function BeginLen(token As Integer) As Long
        B(token) : U16(0)
        Return M.Position
    End Function
    Public Sub EndLen(start As Long)
        Dim len = M.Position - start, buf = M.GetBuffer()
        buf(CInt(start) - 2) = CByte(len And &HFF) : buf(CInt(start) - 1) = CByte(len >> 8)
    End Sub

    Public Sub Done(token As Integer, status As Integer, curCmd As Integer, count As Long)
        B(token) : LastDone = M.Position : U16(status) : U16(curCmd) : U64(count)
    End Sub

    ''' <summary>The last DONE of a response must not say "more follows".</summary>
    Public Sub FinishBatch()
        If LastDone < 0 Then Done(&HFD, 0, 0, 0) : Return
        Dim buf = M.GetBuffer()
        buf(CInt(LastDone)) = CByte(buf(CInt(LastDone)) And Not 1)
    End Sub

    Public Sub EnvChange(type As Integer, newValue As String, oldValue As String)
        Dim s = BeginLen(&HE3)
        B(type) : BStr(newValue) : BStr(oldValue)
        EndLen(s)
    End Sub

    Public Sub EnvChangeBin(type As Integer, newValue As Byte(), oldValue As Byte())
        Dim s = BeginLen(&HE3)
        B(type) : B(newValue.Length) : Bytes(newValue) : B(oldValue.Length) : Bytes(oldValue)
        EndLen(s)
    End Sub

    Public Sub [Error](number As Integer, cls As Integer, msg As String)
        Dim s = BeginLen(&HAA)
        U32(number) : B(1) : B(cls) : UsStr(msg) : BStr("SQLSTANDIN") : BStr("") : U32(1)
        EndLen(s)
    End Sub
End Class

Public Class TdsConnection
    Private Const PacketSize = 4096
    ' SQL_Latin1_General_CP1_CI_AS
    Private Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Private Shared _lastSpid As Integer = 50
    Private Shared _lastTran As Long

    Private ReadOnly _client As TcpClient
    Private ReadOnly _stream As NetworkStream
    Private ReadOnly _dbPath As String, _user As String, _password As String
    Private ReadOnly _spid As Integer = Threading.Interlocked.Increment(_lastSpid)
    Private _session As Session
    Private _tranId As Long

    Public Sub New(client As TcpClient, dbPath As String, user As String, password As String)
        _client = client : _stream = client.GetStream()
        _dbPath = dbPath : _user = user : _password = password
    End Sub

    Public Sub Run()
        Try
            Do
                Dim type, status As Integer
                Dim msg = ReadMessage(type, status)
                If msg Is Nothing Then Exit Do
                If (status And &H18) <> 0 AndAlso _session IsNot Nothing Then
                    Try
                        _session.Reset()
                    Catch ex As SqliteException
                    End Try
                End If
                Dim w As New TokenWriter
                Try
                    Select Case type
                        Case &H12 : Send(PreLogin(), &H4) : Continue Do
                        Case &H10
                            If Not Login(msg, w) Then Send(w.M.ToArray(), &H4) : Exit Do
                        Case &H1 : Batch(msg, w)
                        Case &H3 : Rpc(msg, w)
                        Case &HE : TransactionRequest(msg, w)
                        ' An attention is only acknowledged: each request runs to completion
                        ' before the next message is read, so nothing is left to cancel. SQL
                        ' Server instead stops the batch that is running.
                        Case &H6 : w.Done(&HFD, &H20, 0, 0)
                        Case Else : Throw New NotSupportedException("TDS message type " & type & " is not supported.")
                    End Select
                Catch ex As Exception When TypeOf ex IsNot IOException
                    ' Any failure becomes error 50000 at severity 16. SQL Server would raise its
                    ' own numbered error for the actual cause.
                    w.Error(50000, 16, ex.Message)
                    w.Done(&HFD, 2, 0, 0)
                End Try
                w.FinishBatch()
                Send(w.M.ToArray(), &H4)
            Loop
        Catch ex As IOException
        Catch ex As Exception
            Console.Error.WriteLine("connection " & _spid & ": " & ex.Message)
        Finally
            If _session IsNot Nothing Then _session.Dispose()
            _client.Close()
        End Try
    End Sub

    ' ---- packets -------------------------------------------------------------------------------------

    Private Function ReadExact(n As Integer) As Byte()
        Dim buf(n - 1) As Byte, got = 0
        While got < n
            Dim r = _stream.Read(buf, got, n - got)
            If r <= 0 Then Return Nothing
            got += r
        End While
        Return buf
    End Function

    ''' <summary>Reads one message (all its packets up to end-of-message); Nothing when the client has gone.</summary>
    Private Function ReadMessage(ByRef type As Integer, ByRef status As Integer) As Byte()
        Dim data As New MemoryStream, first = True
        Do
            Dim h = ReadExact(8)
            If h Is Nothing Then Return Nothing
            If first Then type = h(0) : status = h(1) : first = False
            Dim len = (CInt(h(2)) << 8) Or h(3)
            If len > 8 Then
                Dim body = ReadExact(len - 8)
                If body Is Nothing Then Return Nothing
                data.Write(body, 0, body.Length)
            End If
            If (h(1) And 1) <> 0 Then Return data.ToArray()
        Loop
    End Function

    Private Sub Send(payload As Byte(), type As Integer)
        Dim pos = 0, id = 1
        Do
            ' Packets always carry at most 4096 bytes, whatever size the login asked for and the
            ' ENVCHANGE reported. SQL Server sends packets of the negotiated size.
            Dim n = Math.Min(PacketSize - 8, payload.Length - pos)
            Dim last = pos + n >= payload.Length
            Dim pk(n + 7) As Byte
            pk(0) = CByte(type) : pk(1) = CByte(If(last, 1, 0))
            pk(2) = CByte((n + 8) >> 8) : pk(3) = CByte((n + 8) And &HFF)
            pk(4) = CByte(_spid >> 8) : pk(5) = CByte(_spid And &HFF) : pk(6) = CByte(id And &HFF)
            Array.Copy(payload, pos, pk, 8, n)
            _stream.Write(pk, 0, pk.Length)
            pos += n : id += 1
            If last Then Exit Do
        Loop
        _stream.Flush()
    End Sub

    ' ---- login ---------------------------------------------------------------------------------------

    ''' <summary>PRELOGIN answer: version 15.0.2000, encryption not supported, no instance, no MARS.</summary>
    Private Function PreLogin() As Byte()
        Dim opts = {New Byte() {&HF, 0, &H7, &HD0, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {}, New Byte() {0}}
        Dim w As New TokenWriter, offset = opts.Length * 5 + 1
        For i = 0 To opts.Length - 1
            w.B(i) : w.B(offset >> 8) : w.B(offset) : w.B(0) : w.B(opts(i).Length)
            offset += opts(i).Length
        Next
        w.B(&HFF)
        For Each o In opts
            w.Bytes(o)
        Next
        Return w.M.ToArray()
    End Function

    Private Shared Function LoginString(d As Byte(), at As Integer) As String
        Dim offset = BitConverter.ToUInt16(d, at), len = BitConverter.ToUInt16(d, at + 2)
        Return Encoding.Unicode.GetString(d, offset, len * 2)
    End Function

    Private Function Login(d As Byte(), w As TokenWriter) As Boolean
        Dim user = LoginString(d, 40)
        Dim pw = Encoding.Unicode.GetBytes(LoginString(d, 44).ToCharArray())
        Dim pwOffset = BitConverter.ToUInt16(d, 44)
        For i = 0 To pw.Length - 1
            Dim b = d(pwOffset + i) Xor &HA5
            pw(i) = CByte(((b And &HF) << 4) Or (b >> 4))
        Next
        Dim password = Encoding.Unicode.GetString(pw)
        If user <> _user OrElse password <> _password Then
            w.Error(18456, 14, "Login failed for user '" & user & "'.")
            w.Done(&HFD, 2, 0, 0)
            Return False
        End If
        Dim database = LoginString(d, 68)
        ' Any database name is accepted and echoed back, and the session always opens the same
        ' file. SQL Server refuses an unknown database with error 4060.
        If database = "" Then database = "master"
        Dim packet = BitConverter.ToInt32(d, 8)
        If packet < 512 OrElse packet > 32767 Then packet = PacketSize
        _session = New Session(_dbPath)
        w.EnvChange(1, database, "master")
        w.EnvChangeBin(7, Collation, New Byte() {})
        w.EnvChange(2, "us_english", "")
        Dim s = w.BeginLen(&HAD)
        ' The LOGINACK always reports the same fixed TDS and server version, not the version of a
        ' real server.
        w.B(1) : w.Bytes({&H74, 0, 0, 4}) : w.BStr("Microsoft SQL Server") : w.Bytes({15, 0, &H7, &HD0})
        w.EndLen(s)
        w.EnvChange(4, packet.ToString(), PacketSize.ToString())
        w.Done(&HFD, 0, 0, 0)
        Return True
    End Function

    ' ---- requests ------------------------------------------------------------------------------------

    Private Shared Function SkipAllHeaders(d As Byte()) As Integer
        Return If(d.Length >= 4, BitConverter.ToInt32(d, 0), 0)
    End Function

    Private Sub Batch(d As Byte(), w As TokenWriter)
        Dim p = SkipAllHeaders(d)
        Write(w, _session.Run(Encoding.Unicode.GetString(d, p, d.Length - p), Nothing), &HFD)
    End Sub

    Private Sub Rpc(d As Byte(), w As TokenWriter)
        Dim p = SkipAllHeaders(d)
        While p < d.Length
            Dim nameLen = BitConverter.ToUInt16(d, p), proc As String
            p += 2
            If nameLen = &HFFFF Then
                proc = "#" & BitConverter.ToUInt16(d, p) : p += 2
            Else
                proc = Encoding.Unicode.GetString(d, p, nameLen * 2) : p += nameLen * 2
            End If
            ' The RPC option flags are read past and ignored.
            p += 2
            Dim args As New List(Of SqliteParameter)
            While p < d.Length AndAlso d(p) <> &H80 AndAlso d(p) <> &HFF
                Dim n = d(p)
                Dim name = Encoding.Unicode.GetString(d, p + 1, n * 2).ToLowerInvariant()
                ' Each parameter's status byte is skipped, so output parameters never come back as
                ' RETURNVALUE tokens, as they do from SQL Server.
                p += 1 + n * 2 + 1
                args.Add(New SqliteParameter(name, ReadValue(d, p)))
            End While
            If p < d.Length Then p += 1
            ' Only sp_executesql, by name or by procedure id 10, is run. Any other procedure,
            ' including the other system procedures SQL Server provides, gets error 2812.
            If proc = "#10" OrElse proc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
                Dim fmt = _session.FmtOnly, browse = _session.Browse
                Write(w, _session.Run(CStr(args(0).Value), args.Skip(2).ToList()), &HFF)
                _session.FmtOnly = fmt : _session.Browse = browse
            Else
                w.Error(2812, 16, "Could not find stored procedure '" & proc & "'.")
            End If
            ' The return status is always 0 here, whatever the batch did.
            w.B(&H79) : w.U32(0)
            w.Done(&HFE, If(p < d.Length, 1, 0), &HE0, 0)
        End While
    End Sub

    Private Sub TransactionRequest(d As Byte(), w As TokenWriter)
        Dim p = SkipAllHeaders(d)
        Dim kind = BitConverter.ToUInt16(d, p)
        Dim oldId = BitConverter.GetBytes(_tranId)
        Select Case kind
            ' The isolation level and name sent with the begin request are ignored, and SQLite's
            ' BEGIN IMMEDIATE is used in place of a SQL Server transaction.
            Case 5  ' begin
                _session.Exec("BEGIN IMMEDIATE")
                _tranId = Threading.Interlocked.Increment(_lastTran)
                w.EnvChangeBin(8, BitConverter.GetBytes(_tranId), New Byte() {})
            Case 7, 8  ' commit, rollback
                If _session.InTransaction Then _session.Exec(If(kind = 7, "COMMIT", "ROLLBACK"))
                w.EnvChangeBin(If(kind = 7, 9, 10), New Byte() {}, oldId)
                p += 2
                p += 1 + d(p) * 2
                If p < d.Length AndAlso d(p) = 1 Then
                    _session.Exec("BEGIN IMMEDIATE")
                    _tranId = Threading.Interlocked.Increment(_lastTran)
                    w.EnvChangeBin(8, BitConverter.GetBytes(_tranId), New Byte() {})
                End If
            Case 9  ' save
                _session.Exec("SAVEPOINT " & Quote(Encoding.Unicode.GetString(d, p + 3, d(p + 2) * 2)))
            Case Else
                ' Other transaction manager requests, such as enlisting in or propagating a
                ' distributed transaction, are refused here, whereas SQL Server handles them.
                Throw New NotSupportedException("Distributed transactions are not supported.")
        End Select
        w.Done(&HFD, 0, 0, 0)
    End Sub

    ' ---- results -------------------------------------------------------------------------------------

    Private Sub Write(w As TokenWriter, results As List(Of Result), doneToken As Integer)
        For Each r In results
            If r.ErrText IsNot Nothing Then
                w.Error(r.ErrNumber, 16, r.ErrText)
                w.Done(doneToken, 1 Or 2, 0, 0)
            ElseIf r.Cols IsNot Nothing Then
                ColMetaData(w, r.Cols)
                If r.Browse Then BrowseInfo(w, r.Cols)
                For Each row In r.Rows
                    w.B(&HD1)
                    For i = 0 To r.Cols.Count - 1
                        WriteValue(w, r.Cols(i), row(i))
                    Next
                Next
                w.Done(doneToken, If(r.FmtOnly, 1, 1 Or &H10), &HC1, r.Rows.Count)
            Else
                w.Done(doneToken, If(r.Count >= 0, 1 Or &H10, 1), r.CurCmd, Math.Max(r.Count, 0))
            End If
        Next
    End Sub

    Private Sub ColMetaData(w As TokenWriter, cols As List(Of Column))
        w.B(&H81) : w.U16(cols.Count)
        For Each c In cols
            w.U32(0)
            Dim flags = If(c.Nullable, 1, 0) Or If(c.Identity, &H10, 0) Or If(c.BaseTable IsNot Nothing, &HC, 0)
            w.U16(flags)
            Dim max = c.Size < 0, fixedType = TdsConnection.FixedType(c)
            If fixedType <> 0 Then w.B(fixedType) : w.BStr(c.Name) : Continue For
            Select Case c.Type
                Case "bit" : w.B(&H68) : w.B(1)
                Case "tinyint" : w.B(&H26) : w.B(1)
                Case "smallint" : w.B(&H26) : w.B(2)
                Case "int" : w.B(&H26) : w.B(4)
                Case "bigint" : w.B(&H26) : w.B(8)
                Case "real" : w.B(&H6D) : w.B(4)
                Case "float" : w.B(&H6D) : w.B(8)
                Case "decimal" : w.B(&H6A) : w.B(17) : w.B(c.Prec) : w.B(c.Scale)
                Case "money" : w.B(&H6E) : w.B(8)
                Case "smallmoney" : w.B(&H6E) : w.B(4)
                Case "datetime" : w.B(&H6F) : w.B(8)
                Case "varbinary" : w.B(&HA5) : w.U16(If(max, &HFFFF, c.Size))
                ' Any column type not listed, for example varchar, date or uniqueidentifier, is
                ' described as NVARCHAR with the one fixed collation, so clients see a different
                ' type than SQL Server would report.
                Case Else : w.B(&HE7) : w.U16(If(max, &HFFFF, c.Size * 2)) : w.Bytes(Collation)
            End Select
            w.BStr(c.Name)
        Next
    End Sub

    ''' <summary>Browse mode (SET NO_BROWSETABLE ON): base tables (TABNAME) and, per column, its table, base name and key flag (COLINFO).</summary>
    Private Sub BrowseInfo(w As TokenWriter, cols As List(Of Column))
        Dim tables = cols.Where(Function(c) c.BaseTable IsNot Nothing).Select(Function(c) c.BaseTable).Distinct(StringComparer.OrdinalIgnoreCase).ToList()
        Dim s = w.BeginLen(&HA4)
        For Each t In tables
            w.B(1) : w.UsStr(t)
        Next
        w.EndLen(s)
        s = w.BeginLen(&HA5)
        For i = 0 To cols.Count - 1
            Dim c = cols(i)
            w.B(i + 1)
            If c.BaseTable Is Nothing Then
                w.B(0) : w.B(&H4)
            Else
                Dim renamed = c.BaseColumn <> c.Name
                w.B(tables.FindIndex(Function(t) t.Equals(c.BaseTable, StringComparison.OrdinalIgnoreCase)) + 1)
                w.B(If(c.IsKey, &H8, 0) Or If(renamed, &H20, 0))
                If renamed Then w.BStr(c.BaseColumn)
            End If
        Next
        w.EndLen(s)
    End Sub

    ''' <summary>A NOT NULL column of a fixed-size type goes as that type (INT4, BIT, DATETIME...), its values without a length.</summary>
    Private Shared Function FixedType(c As Column) As Integer
        If c.Nullable Then Return 0
        Select Case c.Type
            Case "bit" : Return &H32
            Case "tinyint" : Return &H30
            Case "smallint" : Return &H34
            Case "int" : Return &H38
            Case "bigint" : Return &H7F
            Case "real" : Return &H3B
            Case "float" : Return &H3E
            Case "money" : Return &H3C
            Case "smallmoney" : Return &H7A
            Case "datetime" : Return &H3D
        End Select
        Return 0
    End Function

    Private Shared Sub WriteValue(w As TokenWriter, c As Column, v As Object)
        Dim max = c.Size < 0
        If FixedType(c) <> 0 Then
            Dim t As New TokenWriter
            WriteValue(t, New Column With {.Type = c.Type}, If(IsNull(v), 0L, v))
            w.Bytes(t.M.ToArray().Skip(1).ToArray())
            Return
        End If
        If IsNull(v) Then
            If c.Type = "nvarchar" OrElse c.Type = "varbinary" Then
                If max Then w.U64(-1) Else w.U16(&HFFFF)
            Else
                w.B(0)
            End If
            Return
        End If
        Select Case c.Type
            Case "bit" : w.B(1) : w.B(If(ToBit(v), 1, 0))
            Case "tinyint" : w.B(1) : w.B(CLng(ToDouble(v)))
            Case "smallint" : w.B(2) : w.U16(CLng(ToDouble(v)))
            Case "int" : w.B(4) : w.U32(If(TypeOf v Is Long, CLng(v), CLng(Math.Truncate(ToDouble(v)))))
            Case "bigint" : w.B(8) : w.U64(If(TypeOf v Is Long, CLng(v), CLng(Math.Truncate(ToDouble(v)))))
            Case "real" : w.B(4) : w.Bytes(BitConverter.GetBytes(CSng(ToDouble(v))))
            Case "float" : w.B(8) : w.Bytes(BitConverter.GetBytes(ToDouble(v)))
            Case "decimal"
                Dim m = Math.Round(ToDecimal(v), c.Scale, MidpointRounding.AwayFromZero)
                Dim mag = New BigInteger(Decimal.Truncate(Math.Abs(m) * CDec(Math.Pow(10, c.Scale)))).ToByteArray()
                w.B(17) : w.B(If(m >= 0, 1, 0))
                Dim buf(15) As Byte
                Array.Copy(mag, buf, Math.Min(16, mag.Length))
                w.Bytes(buf)
            Case "money", "smallmoney"
                Dim m = CLng(Math.Round(ToDecimal(v) * 10000D))
                If c.Type = "money" Then w.B(8) : w.U32(m >> 32) : w.U32(m) Else w.B(4) : w.U32(m)
            Case "datetime"
                Dim d = ToDate(v)
                Dim days = (d.Date - New DateTime(1900, 1, 1)).Days
                Dim ticks = CLng(Math.Round(d.TimeOfDay.Ticks * 300.0 / TimeSpan.TicksPerSecond))
                If ticks >= 25920000 Then days += 1 : ticks = 0
                w.B(8) : w.U32(days) : w.U32(ticks)
            Case Else
                Dim b = If(c.Type = "varbinary", ToBytes(v), Encoding.Unicode.GetBytes(ToStr(v)))
                If max Then
                    w.U64(b.Length)
                    If b.Length > 0 Then w.U32(b.Length) : w.Bytes(b)
                    w.U32(0)
                Else
                    w.U16(b.Length) : w.Bytes(b)
                End If
        End Select
    End Sub

    ' ---- parameter values ----------------------------------------------------------------------------

    ''' <summary>Reads one RPC parameter (TYPE_INFO and value) as a value for SQLite.</summary>
    Private Shared Function ReadValue(d As Byte(), ByRef p As Integer) As Object
        Dim t = d(p) : p += 1
        Dim n As Integer
        Select Case t
            Case &H1F : Return DBNull.Value
            Case &H30, &H32 : n = 1
            Case &H34 : n = 2
            Case &H38, &H3B, &H7A, &H3A : n = 4
            Case &H7F, &H3E, &H3C, &H3D : n = 8
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24
                p += 1 : n = d(p) : p += 1
            Case &H6A, &H6C
                Dim scale = d(p + 2) : p += 3
                n = d(p) : p += 1
                If n = 0 Then Return DBNull.Value
                Dim mag(n - 1) As Byte
                Array.Copy(d, p + 1, mag, 0, n - 1)
                ' Decimal and numeric parameters are turned into a double, so digits beyond double
                ' precision are lost. SQL Server keeps the exact value.
                Dim value = CDbl(New BigInteger(mag)) / Math.Pow(10, scale)
                If d(p) = 0 Then value = -value
                p += n
                Return value
            Case &H28, &H29, &H2A, &H2B
                Dim scale = If(t = &H28, 0, CInt(d(p)))
                If t <> &H28 Then p += 1
                n = d(p) : p += 1
                If n = 0 Then Return DBNull.Value
                Dim tlen = If(t = &H28, 0, If(scale <= 2, 3, If(scale <= 4, 4, 5)))
                Dim units As Long = 0, days = 0
                For i = tlen - 1 To 0 Step -1
                    units = (units << 8) Or d(p + i)
                Next
                ' For datetimeoffset the trailing offset minutes are skipped, so the UTC date and
                ' time is passed on without its offset.
                If t <> &H29 Then days = d(p + tlen) Or (CInt(d(p + tlen + 1)) << 8) Or (CInt(d(p + tlen + 2)) << 16)
                p += n
                Dim dt = New DateTime(1, 1, 1).AddDays(days).AddTicks(CLng(units * Math.Pow(10, 7 - scale)))
                If t = &H29 Then Return dt.ToString("HH:mm:ss.FFFFFFF")
                Return FormatDate(dt)
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD, &H63, &H23, &H22
                Dim longLen = t = &H63 OrElse t = &H23 OrElse t = &H22
                Dim maxLen = If(longLen, 0, CInt(BitConverter.ToUInt16(d, p)))
                p += If(longLen, 4, 2)
                If t <> &HA5 AndAlso t <> &HAD AndAlso t <> &H22 Then p += 5
                Dim bytes As Byte()
                If maxLen = &HFFFF Then
                    Dim total = BitConverter.ToUInt64(d, p) : p += 8
                    If total = ULong.MaxValue Then Return DBNull.Value
                    Dim ms As New MemoryStream
                    Do
                        Dim chunk = BitConverter.ToInt32(d, p) : p += 4
                        If chunk = 0 Then Exit Do
                        ms.Write(d, p, chunk) : p += chunk
                    Loop
                    bytes = ms.ToArray()
                Else
                    Dim len = If(longLen, BitConverter.ToInt32(d, p), CInt(BitConverter.ToUInt16(d, p)))
                    p += If(longLen, 4, 2)
                    If (longLen AndAlso len = -1) OrElse (Not longLen AndAlso len = &HFFFF) Then Return DBNull.Value
                    bytes = New Byte(len - 1) {}
                    Array.Copy(d, p, bytes, 0, len) : p += len
                End If
                Select Case t
                    Case &HE7, &HEF, &H63 : Return Encoding.Unicode.GetString(bytes)
                    ' Non-Unicode strings are decoded as Latin-1 whatever collation the client
                    ' sent. SQL Server uses the code page of that collation.
                    Case &HA7, &HAF, &H23 : Return Encoding.Latin1.GetString(bytes)
                    Case Else : Return bytes
                End Select
            Case Else
                Throw New NotSupportedException("Parameter type 0x" & t.ToString("X2") & " is not supported.")
        End Select
        If n = 0 Then Return DBNull.Value
        Dim v As Object
        Select Case t
            Case &H3B : v = CDbl(BitConverter.ToSingle(d, p))
            Case &H3E : v = BitConverter.ToDouble(d, p)
            Case &H6D : v = If(n = 4, CDbl(BitConverter.ToSingle(d, p)), BitConverter.ToDouble(d, p))
            Case &H3C, &H7A, &H6E
                Dim m = If(n = 4, CLng(BitConverter.ToInt32(d, p)), (CLng(BitConverter.ToInt32(d, p)) << 32) Or BitConverter.ToUInt32(d, p + 4))
                v = CDbl(m / 10000D)
            Case &H3D, &H3A, &H6F
                Dim dt As DateTime
                If n = 4 Then
                    dt = New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(d, p)).AddMinutes(BitConverter.ToUInt16(d, p + 2))
                Else
                    dt = New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(d, p)).AddTicks(CLng(Math.Round(BitConverter.ToUInt32(d, p + 4) * TimeSpan.TicksPerSecond / 300.0)))
                    dt = New DateTime(dt.Ticks - dt.Ticks Mod TimeSpan.TicksPerMillisecond)
                End If
                v = FormatDate(dt)
            Case &H24 : v = New Guid(d.Skip(p).Take(16).ToArray()).ToString()
            Case Else
                Dim x As Long = 0
                For i = n - 1 To 0 Step -1
                    x = (x << 8) Or d(p + i)
                Next
                If n < 8 AndAlso t <> &H30 AndAlso n > 1 AndAlso (x And (1L << (n * 8 - 1))) <> 0 Then x -= 1L << (n * 8)
                v = x
        End Select
        p += n
        Return v
    End Function
End Class
