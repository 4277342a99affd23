' Stands in for Microsoft SQL Server (TDS 7.4 front end on SQLite): runs each statement on SQLite through
' Microsoft.Data.Sqlite and gives back results typed as SQL Server would type them.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Microsoft.Data.Sqlite

''' <summary>One result column, in SQL Server terms.</summary>
Public Class Column
    Public Name As String
    ''' <summary>bit, tinyint, smallint, int, bigint, real, float, decimal, money, smallmoney, datetime, nvarchar, varbinary.</summary>
    Public Type As String = "int"
    Public Size As Integer = 4000       ' nvarchar: characters, varbinary: bytes; -1 = max
    Public Prec As Byte = 18
    Public Scale As Byte = 0
    Public Nullable As Boolean = True
    Public Identity As Boolean
    Public IsKey As Boolean
    Public BaseTable As String
    Public BaseColumn As String
End Class

''' <summary>What one statement gave: rows (Cols set), a row count, or an error.</summary>
Public Class Result
    Public Cols As List(Of Column)
    Public Rows As New List(Of Object())
    Public Count As Long = -1
    Public CurCmd As Integer
    Public ErrNumber As Integer
    Public ErrText As String
    Public Browse As Boolean
    Public FmtOnly As Boolean
End Class

''' <summary>One client's SQLite connection and session settings.</summary>
Public Class Session
    Implements IDisposable

    Public ReadOnly Db As SqliteConnection
    Public FmtOnly As Boolean
    Public Browse As Boolean

    Public Sub New(path As String)
        Db = New SqliteConnection("Data Source=" & path & ";Pooling=False")
        Engine.Register(Db)
        Db.Open()
    End Sub

    Public ReadOnly Property InTransaction As Boolean
        Get
            Return SQLitePCL.raw.sqlite3_get_autocommit(Db.Handle) = 0
        End Get
    End Property

    Public Sub Exec(sqlText As String)
        Using cmd = Db.CreateCommand()
            cmd.CommandText = sqlText
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>sp_reset_connection: a pooled connection handed to a new user.</summary>
    Public Sub Reset()
        If InTransaction Then Exec("ROLLBACK")
        FmtOnly = False : Browse = False
    End Sub

    Public Function Run(batch As String, params As List(Of SqliteParameter)) As List(Of Result)
        Dim res As New List(Of Result)
        For Each st In Sql.SplitStatements(Sql.Tokenize(batch))
            Dim r As Result
            Try
                r = RunOne(st, params)
            Catch ex As SqliteException
                r = New Result With {.ErrText = ex.Message, .ErrNumber = ErrorNumber(ex)}
            Catch ex As Exception
                r = New Result With {.ErrText = ex.Message, .ErrNumber = 50000}
            End Try
            If r Is Nothing Then Continue For
            If r.ErrText IsNot Nothing Then Console.Error.WriteLine("error " & r.ErrNumber & ": " & r.ErrText & " in: " & Sql.Emit(st).Trim())
            res.Add(r)
            ' Any error ends the batch here. With XACT_ABORT off, SQL Server goes on to the next
            ' statement after statement-level errors such as a key or constraint violation.
            If r.ErrText IsNot Nothing Then Exit For
        Next
        Return res
    End Function

    Private Shared Function ErrorNumber(ex As SqliteException) As Integer
        If ex.Message.Contains("syntax error") Then Return 102
        Select Case ex.SqliteExtendedErrorCode
            Case 1555, 2067 : Return 2627      ' primary key / unique
            Case 1299 : Return 515             ' not null
            Case 787, 275 : Return 547         ' foreign key / check
        End Select
        Return 50000
    End Function

    Private Function RunOne(st As List(Of Tok), params As List(Of SqliteParameter)) As Result
        Dim w0 = st(0).Up, w1 = If(st.Count > 1, st(1).Up, "")
        Select Case w0
            ' Only FMTONLY and NO_BROWSETABLE are kept. Any other SET option, such as DATEFIRST,
            ' DATEFORMAT or XACT_ABORT, is accepted and ignored here, whereas SQL Server applies
            ' it to the session; so weekday numbers below always start at Sunday = 1.
            Case "SET"
                If w1 = "FMTONLY" Then FmtOnly = st(st.Count - 1).Up = "ON"
                If w1 = "NO_BROWSETABLE" Then Browse = st(st.Count - 1).Up = "ON"
                Return Nothing
            ' USE changes nothing here, since the session keeps working on its one SQLite file,
            ' whereas SQL Server switches the session's current database.
            Case "USE", "PRINT"
                Return Nothing
            Case "BEGIN"
                ' A nested BEGIN TRAN fails here, since SQLite allows only one open transaction;
                ' SQL Server accepts it and raises @@TRANCOUNT.
                If w1 = "TRAN" OrElse w1 = "TRANSACTION" Then Exec("BEGIN") : Return Nothing
            Case "COMMIT", "ROLLBACK"
                ' A ROLLBACK with no open transaction is skipped silently here, where SQL Server
                ' raises error 3903. A COMMIT with none still reaches SQLite and fails there.
                If w0 = "COMMIT" OrElse InTransaction Then Exec(w0)
                Return Nothing
            Case "CREATE"
                If w1 = "SYNONYM" Then
                    Sql.Rewrite(st, Engine.NoSynonyms)
                    Dim forAt = st.FindIndex(Function(x) x.Up = "FOR")
                    Engine.AddSynonym(Db, st(2).Name, st(forAt + 1).Name)
                    Return Nothing
                End If
        End Select
        If FmtOnly AndAlso w0 <> "SELECT" Then Return Nothing
        Sql.Rewrite(st, Engine.Synonyms)
        Dim text = If(w0 = "CREATE" AndAlso w1 = "TABLE", Sql.CreateTable(st), Sql.Emit(st))
        If w0 = "CREATE" OrElse w0 = "DROP" OrElse w0 = "ALTER" Then Engine.ClearTableCache()
        Using cmd = Db.CreateCommand()
            cmd.CommandText = text
            If params IsNot Nothing Then
                For Each p In params
                    cmd.Parameters.Add(New SqliteParameter(p.ParameterName, p.Value))
                Next
            End If
            Using rd = cmd.ExecuteReader()
                If rd.FieldCount = 0 Then
                    Select Case w0
                        Case "INSERT" : Return New Result With {.Count = rd.RecordsAffected, .CurCmd = &HC3}
                        Case "DELETE" : Return New Result With {.Count = rd.RecordsAffected, .CurCmd = &HC4}
                        Case "UPDATE" : Return New Result With {.Count = rd.RecordsAffected, .CurCmd = &HC5}
                    End Select
                    Return New Result
                End If
                Dim r As New Result With {.CurCmd = &HC1, .Cols = New List(Of Column), .Browse = Browse, .FmtOnly = FmtOnly}
                Dim schema = rd.GetSchemaTable()
                For i = 0 To rd.FieldCount - 1
                    Dim row = schema.Rows(i)
                    Dim c As New Column With {.Name = rd.GetName(i)}
                    If Not IsDBNull(row("BaseTableName")) AndAlso Not IsDBNull(row("BaseColumnName")) Then
                        c.BaseTable = CStr(row("BaseTableName")) : c.BaseColumn = CStr(row("BaseColumnName"))
                    End If
                    r.Cols.Add(c)
                Next
                While rd.Read()
                    Dim vals(rd.FieldCount - 1) As Object
                    rd.GetValues(vals)
                    r.Rows.Add(vals)
                End While
                Dim hints = Sql.SelectHints(st)
                If hints IsNot Nothing AndAlso (hints.Count <> r.Cols.Count OrElse hints.Contains("*")) Then hints = Nothing
                For i = 0 To r.Cols.Count - 1
                    Engine.TypeColumn(Db, r, i, If(hints Is Nothing, Nothing, hints(i)))
                Next
                If FmtOnly Then r.Rows.Clear()
                Return r
            End Using
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Db.Dispose()
    End Sub
End Class

Public Module Engine
    Public ReadOnly Synonyms As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Public ReadOnly NoSynonyms As New Dictionary(Of String, String)
    Private ReadOnly TableCache As New Dictionary(Of String, Dictionary(Of String, Object()))(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

    Public Sub LoadSynonyms(db As SqliteConnection)
        Using cmd = db.CreateCommand()
            cmd.CommandText = "CREATE TABLE IF NOT EXISTS tds_synonyms (name TEXT PRIMARY KEY, target TEXT)"
            cmd.ExecuteNonQuery()
            cmd.CommandText = "SELECT name, target FROM tds_synonyms"
            Using rd = cmd.ExecuteReader()
                SyncLock Synonyms
                    While rd.Read()
                        Synonyms(rd.GetString(0)) = rd.GetString(1)
                    End While
                End SyncLock
            End Using
        End Using
    End Sub

    Public Sub AddSynonym(db As SqliteConnection, name As String, target As String)
        Using cmd = db.CreateCommand()
            cmd.CommandText = "INSERT OR REPLACE INTO tds_synonyms VALUES ($n, $t)"
            cmd.Parameters.AddWithValue("$n", name)
            cmd.Parameters.AddWithValue("$t", target)
            cmd.ExecuteNonQuery()
        End Using
        SyncLock Synonyms
            Synonyms(name) = target
        End SyncLock
    End Sub

    Public Sub ClearTableCache()
        SyncLock TableCache
            TableCache.Clear()
        End SyncLock
    End Sub

    ''' <summary>Declared type, NOT NULL and primary key of each column of a table (PRAGMA table_info).</summary>
    Private Function TableColumns(db As SqliteConnection, table As String) As Dictionary(Of String, Object())
        SyncLock TableCache
            Dim cols As Dictionary(Of String, Object()) = Nothing
            If TableCache.TryGetValue(table, cols) Then Return cols
        End SyncLock
        Dim res As New Dictionary(Of String, Object())(StringComparer.OrdinalIgnoreCase)
        Using cmd = db.CreateCommand()
            cmd.CommandText = "SELECT name, type, ""notnull"", pk, (SELECT sql FROM sqlite_master WHERE name = $t) FROM pragma_table_info($t)"
            cmd.Parameters.AddWithValue("$t", table)
            Using rd = cmd.ExecuteReader()
                While rd.Read()
                    Dim autoinc = rd.GetInt64(3) > 0 AndAlso rd.GetString(1).Equals("INTEGER", StringComparison.OrdinalIgnoreCase) AndAlso
                        Not rd.IsDBNull(4) AndAlso rd.GetString(4).ToUpperInvariant().Contains("AUTOINCREMENT")
                    res(rd.GetString(0)) = {rd.GetString(1), rd.GetInt64(2) <> 0, rd.GetInt64(3) > 0, autoinc}
                End While
            End Using
        End Using
        SyncLock TableCache
            TableCache(table) = res
        End SyncLock
        Return res
    End Function

    ''' <summary>Types column i: a table column keeps its declared type; an expression takes a CAST/CONVERT's type or its values' type.</summary>
    Public Sub TypeColumn(db As SqliteConnection, r As Result, i As Integer, hint As String)
        Dim c = r.Cols(i)
        If c.BaseTable IsNot Nothing Then
            Dim info As Object() = Nothing
            If TableColumns(db, c.BaseTable).TryGetValue(c.BaseColumn, info) AndAlso FromDecl(CStr(info(0)), c) Then
                c.Nullable = Not CBool(info(1)) : c.IsKey = CBool(info(2)) : c.Identity = CBool(info(3))
                Return
            End If
        End If
        If hint IsNot Nothing AndAlso FromDecl(hint, c) Then Return
        Dim anyValue = False, anyDouble = False, anyString = False, anyBlob = False, allDates = True, wide = False, big = False
        For Each row In r.Rows
            Dim v = row(i)
            If IsDBNull(v) OrElse v Is Nothing Then Continue For
            anyValue = True
            Select Case True
                Case TypeOf v Is Long
                    If CLng(v) > Integer.MaxValue OrElse CLng(v) < Integer.MinValue Then big = True
                Case TypeOf v Is Double : anyDouble = True
                Case TypeOf v Is String
                    anyString = True
                    If CStr(v).Length > 4000 Then wide = True
                    If Not IsDateText(CStr(v)) Then allDates = False
                Case Else : anyBlob = True
            End Select
        Next
        If anyBlob Then
            c.Type = "varbinary" : c.Size = -1
        ElseIf anyString Then
            c.Type = If(allDates AndAlso Not anyDouble, "datetime", "nvarchar") : c.Size = If(wide, -1, 4000)
        ElseIf anyDouble Then
            c.Type = "float"
        Else
            c.Type = If(big, "bigint", "int")
        End If
        If Not anyValue Then c.Type = "int"
    End Sub

    ''' <summary>Reads a declared SQL Server type ("nvarchar(20)", "decimal(18,2)", "int") into c.</summary>
    Public Function FromDecl(decl As String, c As Column) As Boolean
        Dim m = Regex.Match(decl.Replace("[", "").Replace("]", "").Trim(), "^(\w+)\s*(?:\(\s*(-?\w+)\s*(?:,\s*(\d+)\s*)?\))?", RegexOptions.IgnoreCase)
        If Not m.Success Then Return False
        Dim n = -2
        If m.Groups(2).Success Then n = If(m.Groups(2).Value.Equals("max", StringComparison.OrdinalIgnoreCase), -1, CInt(Val(m.Groups(2).Value)))
        Select Case m.Groups(1).Value.ToLowerInvariant()
            Case "bit", "tinyint", "smallint", "int", "bigint", "real", "float", "money", "smallmoney"
                c.Type = m.Groups(1).Value.ToLowerInvariant()
            Case "integer" : c.Type = "int"
            Case "double" : c.Type = "float"
            Case "decimal", "numeric"
                c.Type = "decimal"
                c.Prec = CByte(If(n > 0, Math.Min(n, 38), 18))
                c.Scale = CByte(If(m.Groups(3).Success, CInt(m.Groups(3).Value), 0))
            Case "datetime", "smalldatetime", "date", "datetime2"
                c.Type = "datetime"
            Case "char", "varchar", "nchar", "nvarchar", "sysname", "uniqueidentifier", "time"
                c.Type = "nvarchar" : c.Size = If(n = -2, 4000, If(n < 0 OrElse n > 4000, -1, n))
            Case "text", "ntext", "xml"
                c.Type = "nvarchar" : c.Size = -1
            Case "binary", "varbinary"
                c.Type = "varbinary" : c.Size = If(n = -2, 8000, If(n < 0 OrElse n > 8000, -1, n))
            Case "image"
                c.Type = "varbinary" : c.Size = -1
            Case Else
                Return False
        End Select
        Return True
    End Function

    ' ---- SQLite functions and collations ------------------------------------------------------------

    Public Sub Register(db As SqliteConnection)
        db.CreateCollation("CI", AddressOf CompareText)
        db.CreateCollation("DT", AddressOf CompareDates)
        Fn(db, "getdate", Function(a) FormatDate(DateTime.Now))
        Fn(db, "year", Function(a) DatePart("year", a(0)))
        Fn(db, "month", Function(a) DatePart("month", a(0)))
        Fn(db, "day", Function(a) DatePart("day", a(0)))
        Fn(db, "datepart", Function(a) DatePart(CStr(a(0)), a(1)))
        Fn(db, "dateadd", AddressOf DateAdd)
        Fn(db, "datediff", AddressOf DateDiff)
        Fn(db, "len", Function(a) If(IsNull(a(0)), DBNull.Value, CObj(CLng(ToStr(a(0)).TrimEnd(" "c).Length))))
        Fn(db, "tds_convert", AddressOf Convert)
        Fn(db, "like", AddressOf LikeFn)
    End Sub

    Private Sub Fn(db As SqliteConnection, name As String, f As Func(Of Object(), Object))
        db.CreateFunction(Of Object)(name, f, False)
    End Sub

    Public Function IsNull(v As Object) As Boolean
        Return v Is Nothing OrElse TypeOf v Is DBNull
    End Function

    ''' <summary>SQL Server's default collation: case-insensitive, accent-sensitive, trailing blanks ignored;
    ''' accented letters sort beside their plain ones.</summary>
    Private Function CompareText(a As String, b As String) As Integer
        a = a.TrimEnd(" "c) : b = b.TrimEnd(" "c)
        Dim k = String.CompareOrdinal(Fold(a), Fold(b))
        If k <> 0 Then Return k
        Return String.Compare(a, b, StringComparison.OrdinalIgnoreCase)
    End Function

    Private Const Accented = "ÀÁÂÃÄÅàáâãäåÇçÈÉÊËèéêëÌÍÎÏìíîïÑñÒÓÔÕÖòóôõöÙÚÛÜùúûüÝýÿ"
    Private Const Plain = "AAAAAAaaaaaaCcEEEEeeeeIIIIiiiiNnOOOOOoooooUUUUuuuuYyy"

    Private Function Fold(s As String) As String
        Dim ch = s.ToUpperInvariant().ToCharArray()
        For i = 0 To ch.Length - 1
            Dim p = Accented.IndexOf(ch(i))
            If p >= 0 Then ch(i) = Char.ToUpperInvariant(Plain(p))
        Next
        Return New String(ch)
    End Function

    ''' <summary>datetime columns compare as dates, whatever text form a value was stored in.</summary>
    Private Function CompareDates(a As String, b As String) As Integer
        If a.Length >= 19 AndAlso b.Length >= 19 AndAlso IsDateText(a) AndAlso IsDateText(b) Then Return String.CompareOrdinal(a, b)
        Dim da, db2 As DateTime
        If ParseDate(a, da) AndAlso ParseDate(b, db2) Then Return DateTime.Compare(da, db2)
        Return String.CompareOrdinal(a, b)
    End Function

    Private ReadOnly CanonicalDate As New Regex("^\d{4}-\d\d-\d\d \d\d:\d\d:\d\d(\.\d{1,7})?$", RegexOptions.Compiled)
    Private ReadOnly AnyDate As New Regex("^(\d{1,4})[-./](\d{1,2})[-./](\d{1,4})(?:[ T]+(\d{1,2}):(\d{1,2})(?::(\d{1,2})(?:[.:](\d{1,7}))?)?\s*([AaPp][Mm])?)?$", RegexOptions.Compiled)

    Public Function IsDateText(s As String) As Boolean
        Return CanonicalDate.IsMatch(s)
    End Function

    Public Function FormatDate(d As DateTime) As String
        Return d.ToString(If(d.Ticks Mod TimeSpan.TicksPerSecond = 0, "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm:ss.fff"), Inv)
    End Function

    ''' <summary>Reads a date as SQL Server would: yyyy-M-d (any of - . /), d-M-yyyy (or M-d-yyyy for style 101/110), yyyyMMdd, a time alone.</summary>
    Public Function ParseDate(v As Object, ByRef d As DateTime, Optional style As Integer = 0) As Boolean
        If IsNull(v) Then Return False
        If TypeOf v Is DateTime Then d = CDate(v) : Return True
        If TypeOf v Is Long OrElse TypeOf v Is Double Then d = New DateTime(1900, 1, 1).AddDays(CDbl(v)) : Return True
        Dim s = ToStr(v).Trim()
        Try
            Dim m = AnyDate.Match(s)
            If m.Success Then
                Dim a = CInt(m.Groups(1).Value), b = CInt(m.Groups(2).Value), c = CInt(m.Groups(3).Value)
                Dim y, mo, dd As Integer
                If m.Groups(1).Value.Length > 2 Then
                    y = a : mo = b : dd = c
                ElseIf style = 101 OrElse style = 110 Then
                    mo = a : dd = b : y = c
                Else
                    dd = a : mo = b : y = c
                End If
                If y < 100 Then y += If(y < 50, 2000, 1900)
                d = New DateTime(y, mo, dd)
                If m.Groups(4).Success Then
                    Dim h = CInt(m.Groups(4).Value)
                    If m.Groups(8).Success Then h = h Mod 12 + If(m.Groups(8).Value.ToUpperInvariant() = "PM", 12, 0)
                    d = d.AddHours(h).AddMinutes(CInt(m.Groups(5).Value))
                    If m.Groups(6).Success Then d = d.AddSeconds(CInt(m.Groups(6).Value))
                    If m.Groups(7).Success Then d = d.AddTicks(CLng(CDbl("0." & m.Groups(7).Value) * TimeSpan.TicksPerSecond))
                End If
                Return True
            End If
            If Regex.IsMatch(s, "^\d{8}$") Then Return DateTime.TryParseExact(s, "yyyyMMdd", Inv, DateTimeStyles.None, d)
            Dim t As TimeSpan
            If Regex.IsMatch(s, "^\d{1,2}:\d{1,2}(:\d{1,2}(\.\d+)?)?$") AndAlso TimeSpan.TryParse(s, Inv, t) Then d = New DateTime(1900, 1, 1).Add(t) : Return True
        Catch ex As ArgumentException
        End Try
        Return DateTime.TryParse(s, Inv, DateTimeStyles.None, d)
    End Function

    Private Function Part(p As String) As String
        Select Case p.ToLowerInvariant()
            Case "yy", "yyyy", "year" : Return "year"
            Case "qq", "q", "quarter" : Return "quarter"
            Case "mm", "m", "month" : Return "month"
            Case "dy", "y", "dayofyear" : Return "dayofyear"
            Case "dd", "d", "day" : Return "day"
            Case "wk", "ww", "week" : Return "week"
            Case "dw", "w", "weekday" : Return "weekday"
            Case "hh", "hour" : Return "hour"
            Case "mi", "n", "minute" : Return "minute"
            Case "ss", "s", "second" : Return "second"
            Case "ms", "millisecond" : Return "millisecond"
        End Select
        Throw New ArgumentException("'" & p & "' is not a recognized datepart option.")
    End Function

    Private Function DatePart(p As String, v As Object) As Object
        Dim d As DateTime
        If Not ParseDate(v, d) Then Return DBNull.Value
        Select Case Part(p)
            Case "year" : Return CLng(d.Year)
            Case "quarter" : Return CLng((d.Month + 2) \ 3)
            Case "month" : Return CLng(d.Month)
            Case "dayofyear" : Return CLng(d.DayOfYear)
            Case "day" : Return CLng(d.Day)
            Case "week" : Return CLng((d.DayOfYear + CInt(New DateTime(d.Year, 1, 1).DayOfWeek) - 1) \ 7 + 1)
            Case "weekday" : Return CLng(d.DayOfWeek) + 1
            Case "hour" : Return CLng(d.Hour)
            Case "minute" : Return CLng(d.Minute)
            Case "second" : Return CLng(d.Second)
            Case Else : Return CLng(d.Millisecond)
        End Select
    End Function

    ''' <summary>DATEADD: months and years end on the last day of a shorter month, as in SQL Server.</summary>
    Private Function DateAdd(a As Object()) As Object
        Dim d As DateTime
        If IsNull(a(1)) OrElse Not ParseDate(a(2), d) Then Return DBNull.Value
        Dim n = CLng(Math.Truncate(ToDouble(a(1))))
        Select Case Part(CStr(a(0)))
            Case "year" : d = d.AddYears(CInt(n))
            Case "quarter" : d = d.AddMonths(CInt(n * 3))
            Case "month" : d = d.AddMonths(CInt(n))
            Case "dayofyear", "day", "weekday" : d = d.AddDays(n)
            Case "week" : d = d.AddDays(n * 7)
            Case "hour" : d = d.AddHours(n)
            Case "minute" : d = d.AddMinutes(n)
            Case "second" : d = d.AddSeconds(n)
            Case Else : d = d.AddMilliseconds(n)
        End Select
        Return FormatDate(d)
    End Function

    ''' <summary>DATEDIFF counts the boundaries crossed (midnights for days, month starts for months...).</summary>
    Private Function DateDiff(a As Object()) As Object
        Dim x, y As DateTime
        If Not ParseDate(a(1), x) OrElse Not ParseDate(a(2), y) Then Return DBNull.Value
        Select Case Part(CStr(a(0)))
            Case "year" : Return CLng(y.Year - x.Year)
            Case "quarter" : Return CLng(y.Year * 4 + (y.Month - 1) \ 3 - x.Year * 4 - (x.Month - 1) \ 3)
            Case "month" : Return CLng(y.Year * 12 + y.Month - x.Year * 12 - x.Month)
            Case "dayofyear", "day", "weekday" : Return CLng((y.Date - x.Date).TotalDays)
            Case "week" : Return CLng((y.Date.AddDays(-CInt(y.DayOfWeek)) - x.Date.AddDays(-CInt(x.DayOfWeek))).TotalDays) \ 7
            Case "hour" : Return y.Ticks \ TimeSpan.TicksPerHour - x.Ticks \ TimeSpan.TicksPerHour
            Case "minute" : Return y.Ticks \ TimeSpan.TicksPerMinute - x.Ticks \ TimeSpan.TicksPerMinute
            Case "second" : Return y.Ticks \ TimeSpan.TicksPerSecond - x.Ticks \ TimeSpan.TicksPerSecond
            ' Results are 64-bit here with no overflow check. SQL Server's DATEDIFF returns an int
            ' and fails with an overflow error once the count passes that range, as a millisecond
            ' count does over about 24.8 days.
            Case Else : Return y.Ticks \ TimeSpan.TicksPerMillisecond - x.Ticks \ TimeSpan.TicksPerMillisecond
        End Select
    End Function

    Private ReadOnly DateStyles As New Dictionary(Of Integer, String) From {
        {101, "MM/dd/yyyy"}, {102, "yyyy.MM.dd"}, {103, "dd/MM/yyyy"}, {104, "dd.MM.yyyy"}, {105, "dd-MM-yyyy"},
        {110, "MM-dd-yyyy"}, {111, "yyyy/MM/dd"}, {112, "yyyyMMdd"}, {8, "HH:mm:ss"}, {108, "HH:mm:ss"},
        {114, "HH:mm:ss:fff"}, {20, "yyyy-MM-dd HH:mm:ss"}, {120, "yyyy-MM-dd HH:mm:ss"}, {21, "yyyy-MM-dd HH:mm:ss.fff"},
        {121, "yyyy-MM-dd HH:mm:ss.fff"}, {23, "yyyy-MM-dd"}, {126, "yyyy-MM-ddTHH:mm:ss.fff"}}

    ''' <summary>CONVERT(type, value[, style]) and CAST(value AS type).</summary>
    Private Function Convert(a As Object()) As Object
        Dim c As New Column, v = a(1)
        Dim style = If(a.Length > 2 AndAlso Not IsNull(a(2)), CInt(ToDouble(a(2))), 0)
        If Not FromDecl(CStr(a(0)), c) Then Throw New ArgumentException("Type " & CStr(a(0)) & " is not a defined system type.")
        If IsNull(v) Then Return DBNull.Value
        Dim d As DateTime
        Select Case c.Type
            Case "datetime"
                If Not ParseDate(v, d, style) Then Throw New ArgumentException("Conversion failed when converting date and/or time from character string.")
                If CStr(a(0)).Trim().Equals("date", StringComparison.OrdinalIgnoreCase) Then d = d.Date
                Return FormatDate(d)
            Case "nvarchar"
                Dim s As String
                If DateStyles.ContainsKey(style) AndAlso ParseDate(v, d) Then s = d.ToString(DateStyles(style), Inv) Else s = ToStr(v)
                If c.Size > 0 AndAlso s.Length > c.Size Then s = s.Substring(0, c.Size)
                Return s
            Case "varbinary"
                Return ToBytes(v)
            Case "bit"
                Return If(ToBit(v), 1L, 0L)
            Case "tinyint", "smallint", "int", "bigint"
                ' A numeric string with a fraction, such as '1.5', is truncated to 1 here, and no
                ' range check is made for tinyint, smallint or int. SQL Server rejects the first
                ' case with this conversion error and the second with an arithmetic overflow.
                If TypeOf v Is String AndAlso Not Double.TryParse(CStr(v), NumberStyles.Float, Inv, Nothing) AndAlso CStr(v).Trim() <> "" Then
                    Throw New ArgumentException("Conversion failed when converting the varchar value '" & CStr(v) & "' to data type " & c.Type & ".")
                End If
                Return CLng(Math.Truncate(ToDouble(v)))
            Case "decimal", "money", "smallmoney"
                ' Precision is not checked and the result stays a floating-point number here. SQL
                ' Server raises an arithmetic overflow when the value has more integer digits than
                ' the declared precision allows.
                Return Math.Round(ToDouble(v), If(c.Type = "decimal", c.Scale, 4), MidpointRounding.AwayFromZero)
            Case Else
                Return ToDouble(v)
        End Select
    End Function

    Private ReadOnly LikeCache As New System.Collections.Concurrent.ConcurrentDictionary(Of String, Regex)

    ''' <summary>LIKE as in SQL Server: case-insensitive (accented letters too), with [abc] and [^abc] classes.</summary>
    Private Function LikeFn(a As Object()) As Object
        If IsNull(a(0)) OrElse IsNull(a(1)) Then Return DBNull.Value
        Dim esc = If(a.Length > 2 AndAlso Not IsNull(a(2)), ToStr(a(2)), "")
        Dim rx = LikeCache.GetOrAdd(ToStr(a(0)) & ChrW(0) & esc,
            Function(key)
                Dim p = ToStr(a(0)), sb As New Text.StringBuilder("^")
                Dim i = 0
                While i < p.Length
                    Dim ch = p(i)
                    If esc <> "" AndAlso ch = esc(0) AndAlso i + 1 < p.Length Then
                        sb.Append(Regex.Escape(p(i + 1))) : i += 2 : Continue While
                    End If
                    If ch = "%"c Then
                        sb.Append(".*")
                    ElseIf ch = "_"c Then
                        sb.Append(".")
                    ElseIf ch = "["c AndAlso p.IndexOf("]"c, i + 1) > i + 1 Then
                        Dim e = p.IndexOf("]"c, i + 1), body = p.Substring(i + 1, e - i - 1)
                        Dim neg = body.StartsWith("^")
                        If neg Then body = body.Substring(1)
                        sb.Append("[").Append(If(neg, "^", "")).Append(body.Replace("\", "\\").Replace("[", "\[")).Append("]")
                        i = e
                    Else
                        sb.Append(Regex.Escape(ch))
                    End If
                    i += 1
                End While
                Return New Regex(sb.Append("$").ToString(), RegexOptions.IgnoreCase Or RegexOptions.CultureInvariant Or RegexOptions.Singleline)
            End Function)
        Return If(rx.IsMatch(ToStr(a(1))), 1L, 0L)
    End Function

    ' ---- value conversions ---------------------------------------------------------------------------

    Public Function ToStr(v As Object) As String
        Select Case True
            Case IsNull(v) : Return ""
            Case TypeOf v Is String : Return CStr(v)
            Case TypeOf v Is Double : Return CDbl(v).ToString("R", Inv)
            Case TypeOf v Is DateTime : Return FormatDate(CDate(v))
            Case TypeOf v Is Byte() : Return Text.Encoding.UTF8.GetString(CType(v, Byte()))
            Case TypeOf v Is IFormattable : Return CType(v, IFormattable).ToString(Nothing, Inv)
        End Select
        Return v.ToString()
    End Function

    Public Function ToDouble(v As Object) As Double
        Select Case True
            Case IsNull(v) : Return 0
            Case TypeOf v Is String
                Dim d As Double
                ' A string that is not a number gives 0 here ('true' gives 1). SQL Server raises a
                ' conversion error for such text in a CONVERT or CAST to float.
                Return If(Double.TryParse(CStr(v).Trim(), NumberStyles.Float, Inv, d), d, If(CStr(v).Trim().Equals("true", StringComparison.OrdinalIgnoreCase), 1, 0))
            Case TypeOf v Is Boolean : Return If(CBool(v), 1, 0)
            Case TypeOf v Is Byte() : Return 0
        End Select
        Return System.Convert.ToDouble(v, Inv)
    End Function

    Public Function ToDecimal(v As Object) As Decimal
        Dim m As Decimal
        If TypeOf v Is String AndAlso Decimal.TryParse(CStr(v).Trim(), NumberStyles.Float, Inv, m) Then Return m
        If TypeOf v Is Long Then Return CDec(CLng(v))
        Dim d = ToDouble(v)
        If Double.IsNaN(d) OrElse Math.Abs(d) > 7.9E+27 Then Return 0
        Return CDec(d)
    End Function

    Public Function ToBit(v As Object) As Boolean
        Return ToDouble(v) <> 0
    End Function

    Public Function ToDate(v As Object) As DateTime
        Dim d As DateTime
        Return If(ParseDate(v, d), d, New DateTime(1900, 1, 1))
    End Function

    Public Function ToBytes(v As Object) As Byte()
        If TypeOf v Is Byte() Then Return CType(v, Byte())
        Return Text.Encoding.UTF8.GetBytes(ToStr(v))
    End Function
End Module
