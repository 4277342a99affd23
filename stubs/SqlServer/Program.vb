' Stands in for Microsoft SQL Server (TDS 7.4 front end on SQLite): a server that can't be had here.
' dotnet run --project stubs/SqlServer -- --port 14330 --db FILE --user LOGIN --password PW [--script FILE.sql]
' The script (T-SQL batches split at lines holding only GO) runs when the database file is new.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Program
    Function Main(args As String()) As Integer
        Dim opt As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For i = 0 To args.Length - 2 Step 2
            opt(args(i).TrimStart("-"c)) = args(i + 1)
        Next
        For Each need In {"port", "db", "user", "password"}
            If Not opt.ContainsKey(need) Then
                Console.Error.WriteLine("usage: SqlServer --port N --db FILE --user LOGIN --password PW [--script FILE.sql]")
                Return 2
            End If
        Next
        Dim db = Path.GetFullPath(opt("db"))
        Dim isNew = Not File.Exists(db) OrElse New FileInfo(db).Length = 0
        Using s As New Session(db)
            s.Exec("PRAGMA journal_mode=WAL")
            Engine.LoadSynonyms(s.Db)
            If isNew AndAlso opt.ContainsKey("script") Then
                Dim err = RunScript(s, File.ReadAllText(opt("script")))
                If err IsNot Nothing Then
                    Console.Error.WriteLine(err)
                    s.Db.Close()
                    Microsoft.Data.Sqlite.SqliteConnection.ClearAllPools()
                    For Each f In {db, db & "-wal", db & "-shm"}
                        File.Delete(f)
                    Next
                    Return 1
                End If
            End If
        End Using
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(opt("port")))
        listener.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" & opt("port") & " (database " & db & ")")
        Do
            Dim client = listener.AcceptTcpClient()
            client.NoDelay = True
            Dim conn As New TdsConnection(client, db, opt("user"), opt("password"))
            Dim t As New Thread(AddressOf conn.Run) With {.IsBackground = True}
            t.Start()
        Loop
    End Function

    ''' <summary>Runs the batches of a T-SQL script; the first error comes back as text.</summary>
    Private Function RunScript(s As Session, script As String) As String
        Dim batch As New Text.StringBuilder, n = 0
        For Each line In (script & vbLf & "GO").Split(ControlChars.Lf)
            If line.Trim().Equals("GO", StringComparison.OrdinalIgnoreCase) Then
                n += 1
                For Each r In s.Run(batch.ToString(), Nothing)
                    If r.ErrText IsNot Nothing Then Return "script batch " & n & ": " & r.ErrText & vbLf & batch.ToString()
                Next
                batch.Clear()
            Else
                batch.Append(line).Append(ControlChars.Lf)
            End If
        Next
        Return Nothing
    End Function
End Module
