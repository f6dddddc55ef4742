' Stand-in for SQL Server LocalDB for Synora on Linux: a small SQL Server (TDS protocol) on 127.0.0.1
' that keeps each database in the SQLite file that the login's AttachDbFilename names.
'   mono SqlServerStub.exe [port]                        serve on 127.0.0.1 (default port 14330) until killed
'   mono SqlServerStub.exe --create <file.mdf> [<schema.sql>]   make a new database file from the T-SQL schema
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text.RegularExpressions
Imports System.Threading
Imports Mono.Data.Sqlite

Module Program

    Function Main(args As String()) As Integer
        SqliteFunction.RegisterFunction(GetType(CaseInsensitiveCollation))
        If args.Length > 0 AndAlso args(0) = "--create" Then
            If args.Length < 2 Then
                Console.Error.WriteLine("usage: SqlServerStub.exe --create <file.mdf> [<schema.sql>]")
                Return 2
            End If
            Dim schema = If(args.Length > 2, args(2), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SynoraDB.sql"))
            Return CreateDatabase(args(1), schema)
        End If
        Dim port = If(args.Length > 0, Integer.Parse(args(0)), 14330)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" & port)
        Do
            Dim client = listener.AcceptTcpClient()
            Dim session As New TdsSession(client)
            Dim t As New Thread(AddressOf session.Run) With {.IsBackground = True}
            t.Start()
        Loop
    End Function

    ''' <summary>Opens a database file; the busy timeout lets connections wait for another one's write lock.</summary>
    Function OpenDatabase(file As String) As SqliteConnection
        Dim csb As New SqliteConnectionStringBuilder With {.DataSource = file}
        Dim con As New SqliteConnection(csb.ToString())
        con.Open()
        Using cmd = con.CreateCommand()
            cmd.CommandText = "PRAGMA busy_timeout = 10000"
            cmd.ExecuteNonQuery()
        End Using
        Return con
    End Function

    Function CreateDatabase(file As String, schemaFile As String) As Integer
        If IO.File.Exists(file) Then
            Console.Error.WriteLine("already exists: " & file)
            Return 1
        End If
        Dim sql = TranslateSchema(IO.File.ReadAllText(schemaFile))
        Try
            Using con = OpenDatabase(file), tx = con.BeginTransaction(), cmd = con.CreateCommand()
                cmd.CommandText = sql
                cmd.ExecuteNonQuery()
                tx.Commit()
            End Using
        Catch ex As Exception
            IO.File.Delete(file)
            Console.Error.WriteLine("schema failed: " & ex.Message)
            Return 1
        End Try
        Console.WriteLine("created " & file)
        Return 0
    End Function

    ''' <summary>
    ''' T-SQL CREATE TABLE script to SQLite: no dbo. prefix, no GO lines, NVARCHAR(MAX) kept as
    ''' NVARCHAR(-1) (SQLite reads only numbers there), text columns compare as SQL Server's default
    ''' collation does (NOCASE, which this program replaces), a CHECK keeps text within its declared
    ''' length (SQL Server's error 8152), and INT IDENTITY becomes SQLite's INTEGER that numbers rows by
    ''' itself when it is the primary key.
    ''' </summary>
    Function TranslateSchema(sql As String) As String
        Const opts = RegexOptions.IgnoreCase Or RegexOptions.Multiline
        sql = Regex.Replace(sql, "^\s*GO\s*$", "", opts)
        sql = Regex.Replace(sql, "\[dbo\]\.|\bdbo\.", "", opts)
        sql = Regex.Replace(sql, "\bINT\s+IDENTITY\s*(\(\s*\d+\s*,\s*\d+\s*\))?", "INTEGER", opts)
        Return Regex.Replace(sql, "(\[[^\]]+\]|\w+)\s+(N?VARCHAR|N?CHAR|N?TEXT)\b(\s*\(\s*(MAX|\d+)\s*\))?",
            Function(m)
                Dim size = m.Groups(4).Value.ToUpperInvariant()
                Return m.Groups(1).Value & " " & m.Groups(2).Value.ToUpperInvariant() &
                    If(size = "", "", "(" & If(size = "MAX", "-1", size) & ")") & " COLLATE NOCASE" &
                    If(size = "" OrElse size = "MAX", "", " CHECK (length(" & m.Groups(1).Value & ") <= " & size & ")")
            End Function, opts)
    End Function
End Module

''' <summary>
''' Replaces SQLite's NOCASE (ASCII only) in this program's connections: case-insensitive for all
''' letters (ä = Ä) and blind to trailing spaces, as SQL Server's default collation compares.
''' </summary>
<SqliteFunction(Name:="NOCASE", FuncType:=FunctionType.Collation)>
Public Class CaseInsensitiveCollation
    Inherits SqliteFunction
    Public Overrides Function Compare(a As String, b As String) As Integer
        Return String.Compare(a.TrimEnd(" "c), b.TrimEnd(" "c), StringComparison.InvariantCultureIgnoreCase)
    End Function
End Class
