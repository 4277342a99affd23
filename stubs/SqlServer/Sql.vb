' Stands in for Microsoft SQL Server (TDS 7.4 front end on SQLite): the T-SQL the program sends, rewritten for SQLite.
' Tokens keep their leading blanks, so a statement is rewritten in place and written back out as text.
Imports System.Text
Imports System.Text.RegularExpressions

Public Enum K
    Word
    Ident      ' [x] or "x"
    Str        ' 'x' (an N prefix is dropped)
    Num
    Param      ' @x, @@x
    Op
End Enum

Public Class Tok
    Public Kind As K
    Public Text As String
    Public Pre As String

    Public Sub New(kind As K, text As String, Optional pre As String = " ")
        Me.Kind = kind : Me.Text = text : Me.Pre = pre
    End Sub

    ''' <summary>Upper-case text of a keyword (words only).</summary>
    Public ReadOnly Property Up As String
        Get
            Return If(Kind = K.Word, Text.ToUpperInvariant(), "")
        End Get
    End Property

    ''' <summary>Identifier without its brackets or quotes.</summary>
    Public ReadOnly Property Name As String
        Get
            If Kind = K.Ident Then Return Text.Substring(1, Text.Length - 2)
            Return Text
        End Get
    End Property

    Public ReadOnly Property IsName As Boolean
        Get
            Return Kind = K.Word OrElse Kind = K.Ident
        End Get
    End Property
End Class

Public Module Sql

    Public Function Tokenize(s As String) As List(Of Tok)
        Dim r As New List(Of Tok), i = 0, n = s.Length, pre As New StringBuilder
        While i < n
            Dim c = s(i)
            If Char.IsWhiteSpace(c) Then pre.Append(c) : i += 1 : Continue While
            If c = "-"c AndAlso i + 1 < n AndAlso s(i + 1) = "-"c Then
                Dim e = s.IndexOf(ControlChars.Lf, i)
                i = If(e < 0, n, e) : pre.Append(" "c) : Continue While
            End If
            If c = "/"c AndAlso i + 1 < n AndAlso s(i + 1) = "*"c Then
                Dim e = s.IndexOf("*/", i + 2, StringComparison.Ordinal)
                i = If(e < 0, n, e + 2) : pre.Append(" "c) : Continue While
            End If
            Dim kind As K
            If (c = "N"c OrElse c = "n"c) AndAlso i + 1 < n AndAlso s(i + 1) = "'"c Then i += 1 : c = "'"c
            Dim start = i
            If c = "'"c Then
                i += 1
                While i < n
                    If s(i) = "'"c Then
                        If i + 1 < n AndAlso s(i + 1) = "'"c Then i += 2 : Continue While
                        Exit While
                    End If
                    i += 1
                End While
                i = Math.Min(i + 1, n) : kind = K.Str
            ElseIf c = "["c OrElse c = """"c Then
                ' A bracketed name ends at the first ], so the ]] escape that SQL Server accepts
                ' inside brackets is not honoured and splits the name in two.
                Dim e = s.IndexOf(If(c = "["c, "]"c, """"c), i + 1)
                i = If(e < 0, n, e + 1) : kind = K.Ident
            ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "#"c Then
                While i < n AndAlso (Char.IsLetterOrDigit(s(i)) OrElse s(i) = "_"c OrElse s(i) = "#"c OrElse s(i) = "$"c)
                    i += 1
                End While
                kind = K.Word
            ElseIf c = "@"c Then
                i += 1
                While i < n AndAlso (Char.IsLetterOrDigit(s(i)) OrElse s(i) = "_"c OrElse s(i) = "@"c OrElse s(i) = "#"c)
                    i += 1
                End While
                kind = K.Param
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(s(i + 1))) Then
                While i < n AndAlso (Char.IsDigit(s(i)) OrElse s(i) = "."c)
                    i += 1
                End While
                If i + 1 < n AndAlso (s(i) = "e"c OrElse s(i) = "E"c) AndAlso (Char.IsDigit(s(i + 1)) OrElse s(i + 1) = "-"c OrElse s(i + 1) = "+"c) Then
                    i += 2
                    While i < n AndAlso Char.IsDigit(s(i))
                        i += 1
                    End While
                End If
                kind = K.Num
            Else
                Dim two = If(i + 1 < n, s.Substring(i, 2), "")
                i += If(two = "<=" OrElse two = ">=" OrElse two = "<>" OrElse two = "!=" OrElse two = "||" OrElse two = "!<" OrElse two = "!>", 2, 1)
                kind = K.Op
            End If
            r.Add(New Tok(kind, s.Substring(start, i - start), pre.ToString()))
            pre.Clear()
        End While
        Return r
    End Function

    Public Function Emit(t As IEnumerable(Of Tok)) As String
        Dim sb As New StringBuilder
        For Each x In t
            sb.Append(x.Pre).Append(x.Text)
        Next
        Return sb.ToString()
    End Function

    Public Function Quote(s As String) As String
        Return "'" & s.Replace("'", "''") & "'"
    End Function

    ''' <summary>Index of the ")" closing the "(" at i (or the last token).</summary>
    Public Function FindClose(t As List(Of Tok), i As Integer) As Integer
        Dim d = 0
        For j = i To t.Count - 1
            If t(j).Kind = K.Op AndAlso t(j).Text = "(" Then d += 1
            If t(j).Kind = K.Op AndAlso t(j).Text = ")" Then
                d -= 1
                If d = 0 Then Return j
            End If
        Next
        Return t.Count - 1
    End Function

    ''' <summary>Splits a batch into statements: at ";" and where a new statement plainly starts (T-SQL needs no ";").</summary>
    Public Function SplitStatements(toks As List(Of Tok)) As List(Of List(Of Tok))
        Dim res As New List(Of List(Of Tok)), cur As New List(Of Tok), depth = 0
        For i = 0 To toks.Count - 1
            Dim t = toks(i)
            If t.Kind = K.Op AndAlso t.Text = "(" Then depth += 1
            If t.Kind = K.Op AndAlso t.Text = ")" Then depth -= 1
            If depth = 0 AndAlso t.Kind = K.Op AndAlso t.Text = ";" Then
                If cur.Count > 0 Then res.Add(cur) : cur = New List(Of Tok)
                Continue For
            End If
            If depth = 0 AndAlso cur.Count > 0 AndAlso t.Kind = K.Word AndAlso StartsStatement(t.Up, cur) Then
                res.Add(cur) : cur = New List(Of Tok)
            End If
            cur.Add(t)
        Next
        If cur.Count > 0 Then res.Add(cur)
        Return res
    End Function

    Private Function StartsStatement(w As String, cur As List(Of Tok)) As Boolean
        Dim first = cur(0).Up, prev = cur(cur.Count - 1).Up
        Select Case w
            Case "SELECT"
                If prev = "UNION" OrElse prev = "ALL" OrElse prev = "EXCEPT" OrElse prev = "INTERSECT" OrElse prev = "AS" Then Return False
                If first = "WITH" Then Return False
                If first = "INSERT" AndAlso Not cur.Exists(Function(x) x.Up = "VALUES") Then Return False
                Return True
            Case "INSERT", "DELETE", "UPDATE"
                Return prev <> "ON" AndAlso prev <> "FOR" AndAlso prev <> "OF"
            Case "SET"
                Return Not (first = "UPDATE" AndAlso Not cur.Exists(Function(x) x.Up = "SET"))
            Case "CREATE", "DROP", "ALTER", "DECLARE", "PRINT", "EXEC", "EXECUTE", "USE", "TRUNCATE", "COMMIT", "ROLLBACK", "BEGIN"
                Return True
        End Select
        Return False
    End Function

    ''' <summary>The general rewrite: dbo., synonyms, N'', CONVERT/CAST, date parts, TOP, identity functions, nested joins.</summary>
    Public Function Rewrite(t As List(Of Tok), synonyms As IDictionary(Of String, String)) As List(Of Tok)
        Dim i = 0
        While i < t.Count
            Dim x = t(i)
            If x.IsName AndAlso x.Name.Equals("dbo", StringComparison.OrdinalIgnoreCase) AndAlso i + 2 < t.Count AndAlso t(i + 1).Text = "." Then
                t(i + 2).Pre = x.Pre : t.RemoveRange(i, 2) : Continue While
            End If
            Dim target As String = Nothing
            If x.IsName AndAlso (i = 0 OrElse t(i - 1).Text <> ".") AndAlso synonyms.TryGetValue(x.Name, target) Then
                x.Text = target : x.Kind = K.Word
            End If
            If x.Up = "CLUSTERED" OrElse x.Up = "NONCLUSTERED" Then t.RemoveAt(i) : Continue While
            If x.Kind = K.Param Then
                ' @@IDENTITY and SCOPE_IDENTITY both become SQLite's last_insert_rowid. It forgets
                ' rows inserted by triggers once they finish, and it moves on inserts into any
                ' rowid table. It gives 0 rather than NULL when nothing has been inserted. In SQL
                ' Server, @@IDENTITY does count trigger inserts.
                If x.Text.Equals("@@IDENTITY", StringComparison.OrdinalIgnoreCase) Then
                    x.Kind = K.Word : x.Text = "last_insert_rowid()"
                ElseIf Not x.Text.StartsWith("@@") Then
                    x.Text = x.Text.ToLowerInvariant()
                End If
            End If
            If x.Up = "SCOPE_IDENTITY" Then x.Text = "last_insert_rowid"
            i += 1
        End While

        i = 0
        While i < t.Count
            Dim x = t(i)
            If x.Kind = K.Word AndAlso x.Up <> "TOP" AndAlso i + 1 < t.Count AndAlso t(i + 1).Text = "(" Then
                Select Case x.Up
                    Case "ISNULL"
                        x.Text = "coalesce"
                    Case "CONVERT"
                        Dim j = i + 2, d = 0, sb As New StringBuilder
                        While j < t.Count AndAlso Not (d = 0 AndAlso t(j).Text = ",")
                            If t(j).Text = "(" Then d += 1
                            If t(j).Text = ")" Then d -= 1
                            sb.Append(t(j).Text) : j += 1
                        End While
                        x.Text = "tds_convert"
                        t.RemoveRange(i + 2, j - i - 2)
                        t.Insert(i + 2, New Tok(K.Str, Quote(sb.ToString()), ""))
                    Case "CAST"
                        Dim c = FindClose(t, i + 1), asAt = -1, d = 0
                        For j = i + 2 To c - 1
                            If t(j).Text = "(" Then d += 1
                            If t(j).Text = ")" Then d -= 1
                            If d = 0 AndAlso t(j).Up = "AS" Then asAt = j
                        Next
                        If asAt > 0 Then
                            Dim typ = String.Concat(t.GetRange(asAt + 1, c - asAt - 1).Select(Function(y) y.Text))
                            t.RemoveRange(asAt, c - asAt)
                            t.Insert(i + 2, New Tok(K.Str, Quote(typ), ""))
                            t.Insert(i + 3, New Tok(K.Op, ",", ""))
                            x.Text = "tds_convert"
                        End If
                    Case "DATEADD", "DATEDIFF", "DATEPART", "DATENAME"
                        If i + 3 < t.Count AndAlso t(i + 2).IsName AndAlso t(i + 3).Text = "," Then
                            t(i + 2) = New Tok(K.Str, Quote(t(i + 2).Name), t(i + 2).Pre)
                        End If
                End Select
            ElseIf x.Up = "TOP" AndAlso i > 0 AndAlso (t(i - 1).Up = "SELECT" OrElse t(i - 1).Up = "DISTINCT" OrElse t(i - 1).Up = "ALL") AndAlso i + 1 < t.Count Then
                Dim j = i + 1, limit As String
                If t(j).Text = "(" Then
                    Dim c = FindClose(t, j)
                    limit = Emit(t.GetRange(j, c - j + 1)) : j = c + 1
                Else
                    limit = t(j).Text : j += 1
                End If
                ' With PERCENT no LIMIT is added below, so every row comes back, whereas SQL
                ' Server returns only that percentage of the rows.
                Dim pct = j < t.Count AndAlso t(j).Up = "PERCENT"
                If pct Then j += 1
                ' WITH TIES is dropped, so rows tied with the last one are cut off at the limit,
                ' unlike SQL Server, which returns them as well.
                If j + 1 < t.Count AndAlso t(j).Up = "WITH" AndAlso t(j + 1).Up = "TIES" Then j += 2
                If j < t.Count Then t(j).Pre = x.Pre
                t.RemoveRange(i, j - i)
                If Not pct Then
                    Dim e = i, d = 0
                    While e < t.Count
                        If t(e).Text = "(" Then d += 1
                        If t(e).Text = ")" Then
                            If d = 0 Then Exit While
                            d -= 1
                        End If
                        e += 1
                    End While
                    t.Insert(e, New Tok(K.Word, "LIMIT"))
                    t.Insert(e + 1, New Tok(K.Num, limit))
                End If
                Continue While
            End If
            i += 1
        End While
        FixJoins(t)
        Return t
    End Function

    Private Class JoinLevel
        Public Pending As New List(Of Integer)
        Public Wrap As Integer = -1
    End Class

    ''' <summary>
    ''' T-SQL lets ON clauses follow a nested join ("A JOIN B JOIN C ON c1 ON c2"); SQLite needs the nested
    ''' join in parentheses: "A JOIN (B JOIN C ON c1) ON c2".
    ''' </summary>
    Private Sub FixJoins(t As List(Of Tok))
        Dim levels As New Stack(Of JoinLevel), ins As New List(Of KeyValuePair(Of Integer, String))
        levels.Push(New JoinLevel)
        Dim close = Sub(l As JoinLevel, at As Integer)
                        If l.Wrap >= 0 Then
                            ins.Add(New KeyValuePair(Of Integer, String)(l.Wrap, "("))
                            ins.Add(New KeyValuePair(Of Integer, String)(at, ")"))
                            l.Wrap = -1
                        End If
                    End Sub
        For i = 0 To t.Count - 1
            Dim x = t(i), l = levels.Peek()
            If x.Kind = K.Op AndAlso x.Text = "(" Then levels.Push(New JoinLevel) : Continue For
            If x.Kind = K.Op AndAlso x.Text = ")" Then
                close(l, i)
                If levels.Count > 1 Then levels.Pop()
                Continue For
            End If
            Select Case x.Up
                Case "JOIN"
                    Dim s = i
                    While s > 0 AndAlso {"LEFT", "RIGHT", "FULL", "INNER", "OUTER", "CROSS"}.Contains(t(s - 1).Up)
                        s -= 1
                    End While
                    close(l, s)
                    If t(s).Up <> "CROSS" Then l.Pending.Add(i + 1)
                Case "ON"
                    close(l, i)
                    If l.Pending.Count >= 2 Then l.Wrap = l.Pending(l.Pending.Count - 2)
                    If l.Pending.Count > 0 Then l.Pending.RemoveAt(l.Pending.Count - 1)
                Case "WHERE", "GROUP", "ORDER", "HAVING", "UNION", "EXCEPT", "INTERSECT", "LIMIT"
                    close(l, i)
            End Select
        Next
        For Each l In levels
            close(l, t.Count)
        Next
        For Each p In ins.OrderByDescending(Function(z) z.Key)
            t.Insert(p.Key, New Tok(K.Op, p.Value))
        Next
    End Sub

    ''' <summary>CREATE TABLE for SQLite: IDENTITY becomes INTEGER PRIMARY KEY AUTOINCREMENT, (max) becomes (-1),
    ''' text columns compare case-insensitively (collation CI) and datetime columns as dates (collation DT).</summary>
    Public Function CreateTable(t As List(Of Tok)) As String
        Dim open = t.FindIndex(Function(x) x.Text = "(")
        Dim close = FindClose(t, open)
        Dim items As New List(Of List(Of Tok)), cur As New List(Of Tok), d = 0
        For i = open + 1 To close - 1
            If t(i).Text = "(" Then d += 1
            If t(i).Text = ")" Then d -= 1
            If d = 0 AndAlso t(i).Text = "," Then items.Add(cur) : cur = New List(Of Tok) : Continue For
            cur.Add(t(i))
        Next
        If cur.Count > 0 Then items.Add(cur)
        Dim cols As New List(Of String), constraints As New List(Of String), identityCol As String = Nothing
        For Each item In items
            Dim w0 = item(0).Up
            If w0 = "CONSTRAINT" OrElse w0 = "PRIMARY" OrElse w0 = "UNIQUE" OrElse w0 = "FOREIGN" OrElse w0 = "CHECK" Then
                Dim cut = item.FindIndex(Function(x) x.Up = "WITH" OrElse x.Up = "TEXTIMAGE_ON")
                If cut > 0 Then item = item.GetRange(0, cut)
                constraints.Add(Emit(item))
                Continue For
            End If
            Dim k = 2, typ = If(item.Count > 1, item(1).Name, "")
            If k < item.Count AndAlso item(k).Text = "(" Then
                Dim c = FindClose(item, k)
                typ &= String.Concat(item.GetRange(k, c - k + 1).Select(Function(y) y.Text)) : k = c + 1
            End If
            typ = Regex.Replace(typ, "\(\s*max\s*\)", "(-1)", RegexOptions.IgnoreCase)
            Dim rest = item.GetRange(k, item.Count - k), isIdentity = False
            Dim j = 0
            While j < rest.Count
                If rest(j).Up = "IDENTITY" Then
                    isIdentity = True
                    ' The seed and increment inside IDENTITY(...) are discarded, so numbering
                    ' follows SQLite AUTOINCREMENT (from 1, step 1) instead of starting at the
                    ' seed and stepping by the increment as SQL Server does.
                    Dim e = If(j + 1 < rest.Count AndAlso rest(j + 1).Text = "(", FindClose(rest, j + 1), j)
                    rest.RemoveRange(j, e - j + 1) : Continue While
                End If
                ' A column's own COLLATE clause is dropped. A column declared with a
                ' case-sensitive collation still gets collation CI below if its type maps to
                ' nvarchar, and so compares case-insensitively, unlike in SQL Server.
                If rest(j).Up = "COLLATE" Then rest.RemoveRange(j, Math.Min(2, rest.Count - j)) : Continue While
                If rest(j).Up = "ROWGUIDCOL" Then rest.RemoveAt(j) : Continue While
                j += 1
            End While
            Dim restText = Emit(rest)
            If isIdentity Then
                typ = "INTEGER"
                If Regex.IsMatch(restText, "PRIMARY\s+KEY", RegexOptions.IgnoreCase) Then
                    restText = Regex.Replace(restText, "PRIMARY\s+KEY", "PRIMARY KEY AUTOINCREMENT", RegexOptions.IgnoreCase)
                Else
                    restText &= " PRIMARY KEY AUTOINCREMENT" : identityCol = item(0).Name
                End If
            End If
            Dim col As New Column
            Dim coll = ""
            If Engine.FromDecl(typ, col) Then coll = If(col.Type = "nvarchar", " COLLATE CI", If(col.Type = "datetime", " COLLATE DT", ""))
            cols.Add(item(0).Text & " " & typ & coll & restText)
        Next
        For Each c In constraints
            If identityCol IsNot Nothing AndAlso Regex.IsMatch(c, "PRIMARY\s+KEY\s*\(\s*[\[""]?" & Regex.Escape(identityCol) & "[\]""]?\s*(ASC|DESC)?\s*\)", RegexOptions.IgnoreCase) Then Continue For
            cols.Add(c)
        Next
        Return "CREATE TABLE " & Emit(t.GetRange(2, open - 2)).Trim() & " (" & String.Join(", ", cols) & ")"
    End Function

    ''' <summary>For each item of a SELECT list: the type named by an outer CAST/CONVERT, "*" for a star, else Nothing.</summary>
    Public Function SelectHints(t As List(Of Tok)) As List(Of String)
        If t.Count = 0 OrElse t(0).Up <> "SELECT" Then Return Nothing
        Dim items As New List(Of String), d = 0, i = 1
        If i < t.Count AndAlso (t(i).Up = "DISTINCT" OrElse t(i).Up = "ALL") Then i += 1
        Dim start = i
        For j = i To t.Count
            Dim atEnd = j = t.Count
            If Not atEnd AndAlso t(j).Text = "(" Then d += 1
            If Not atEnd AndAlso t(j).Text = ")" Then d -= 1
            If atEnd OrElse (d = 0 AndAlso (t(j).Text = "," OrElse t(j).Up = "FROM")) Then
                items.Add(HintOf(t, start, j))
                If atEnd OrElse t(j).Up = "FROM" Then Exit For
                start = j + 1
            End If
        Next
        Return items
    End Function

    Private Function HintOf(t As List(Of Tok), a As Integer, b As Integer) As String
        If b <= a Then Return Nothing
        If t(b - 1).Text = "*" Then Return "*"
        If b - a >= 3 AndAlso t(a).Text = "tds_convert" AndAlso t(a + 1).Text = "(" AndAlso t(a + 2).Kind = K.Str Then
            Dim c = FindClose(t, a + 1), rest = b - c - 1
            If rest = 0 OrElse (rest = 1 AndAlso t(c + 1).IsName) OrElse (rest = 2 AndAlso t(c + 1).Up = "AS") Then
                Return t(a + 2).Text.Trim("'"c)
            End If
        End If
        Return Nothing
    End Function
End Module
