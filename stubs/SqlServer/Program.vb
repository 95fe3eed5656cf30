' Stand-in for Microsoft SQL Server, which can't be had on these machines: it listens on
' 127.0.0.1, speaks the part of TDS that System.Data.SqlClient uses and hands each statement
' on to SQLite, one database file per database name in the data folder.
' Start: SqlServer --port 1433 --data <folder> --user <login> --password <password>
'        [--create <database>=<script.sql>]  (runs the script when that database has no file yet)
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text.RegularExpressions
Imports Microsoft.Data.Sqlite

Module Program
    Sub Main(args As String())
        Dim options As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
            {"port", "1433"}, {"data", "data"}, {"user", "sa"}, {"password", ""}}
        For i = 0 To args.Length - 2 Step 2
            options(args(i).TrimStart("-"c)) = args(i + 1)
        Next
        Directory.CreateDirectory(options("data"))
        If options.ContainsKey("create") Then
            Dim parts = options("create").Split("="c, 2)
            Dim file = DatabaseFile(options("data"), parts(0))
            If Not IO.File.Exists(file) Then
                Using db = OpenDatabase(file)
                    For Each statement In SplitStatements(Translate(IO.File.ReadAllText(parts(1))))
                        Using cmd = db.CreateCommand()
                            cmd.CommandText = statement
                            cmd.ExecuteNonQuery()
                        End Using
                    Next
                End Using
                Console.WriteLine("Created database " & parts(0) & " from " & parts(1))
            End If
        End If

        Dim listener As New TcpListener(IPAddress.Loopback, CInt(options("port")))
        listener.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" & options("port"))
        Do
            Dim session As New TdsSession(listener.AcceptTcpClient(), options("data"), options("user"), options("password"))
            Dim thread As New Threading.Thread(AddressOf session.Run) With {.IsBackground = True}
            thread.Start()
        Loop
    End Sub

    Public Function DatabaseFile(dataFolder As String, database As String) As String
        Return Path.Combine(dataFolder, database.ToLowerInvariant() & ".db")
    End Function

    Public Function OpenDatabase(file As String) As SqliteConnection
        Dim db As New SqliteConnection("Data Source=" & file & ";Foreign Keys=True")
        db.Open()
        Return db
    End Function

    ''' <summary>Rewrites the T-SQL that the schema and the program use and SQLite lacks.</summary>
    Public Function Translate(sql As String) As String
        sql = Regex.Replace(sql, "\bINT\s+IDENTITY\s*\(\s*\d+\s*,\s*\d+\s*\)", "INTEGER", RegexOptions.IgnoreCase)
        Return Regex.Replace(sql, "\bSCOPE_IDENTITY\s*\(\s*\)", "last_insert_rowid()", RegexOptions.IgnoreCase)
    End Function

    ''' <summary>Splits a batch at the semicolons that stand outside quotes and comments.</summary>
    Public Function SplitStatements(sql As String) As List(Of String)
        Dim statements As New List(Of String)
        Dim start = 0
        Dim closing As Char = Nothing
        Dim i = 0
        While i < sql.Length
            Dim c = sql(i)
            If closing <> Nothing Then
                If c = closing Then closing = Nothing
            ElseIf c = "'"c OrElse c = """"c Then
                closing = c
            ElseIf c = "["c Then
                closing = "]"c
            ElseIf c = "-"c AndAlso i + 1 < sql.Length AndAlso sql(i + 1) = "-"c Then
                i = sql.IndexOf(ControlChars.Lf, i)
                If i < 0 Then i = sql.Length
            ElseIf c = ";"c Then
                statements.Add(sql.Substring(start, i - start))
                start = i + 1
            End If
            i += 1
        End While
        statements.Add(sql.Substring(start))
        Return statements.Where(Function(s) Regex.Replace(s, "--[^\n]*", "").Trim() <> "").ToList()
    End Function
End Module
