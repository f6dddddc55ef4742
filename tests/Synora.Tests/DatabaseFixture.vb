Imports System.Data.SqlClient
Imports System.Diagnostics
Imports System.IO
Imports System.Net.Sockets

''' <summary>
''' The SQL Server stand-in on 127.0.0.1:14331 for the database tests: started once, killed at the
''' end. It points the program's DBServer setting at itself and makes database files in a folder of
''' its own.
''' </summary>
Public Class DatabaseFixture
    Implements IDisposable

    ''' <summary>
    ''' Connection string shared by the fixture and the tests. Callers append ";AttachDbFilename="
    ''' and a file path to reach one database file.
    ''' </summary>
    Public Const Server As String = "Data Source=127.0.0.1,14331;User ID=synora;Password=synora"
    Private ReadOnly stub As Process
    ''' <summary>
    ''' Each fixture gets its own GUID-named temp folder, so runs never share database files.
    ''' Dispose deletes the folder again.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "synora-db-" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' Read before the constructor overwrites the setting, so Dispose can put the program's own
    ''' value back.
    ''' </summary>
    Private ReadOnly originalServer As Object = Synora.My.MySettings.Default("DBServer")
    Private count As Integer

    Public Sub New()
        Directory.CreateDirectory(folder)
        ' Runs the stub under mono with the port as its only argument. Both output streams are
        ' redirected and drained asynchronously just below, so a full pipe cannot block the
        ' process.
        Dim psi = New ProcessStartInfo("mono", """" & StubExe() & """ 14331") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        stub = Process.Start(psi)
        stub.BeginOutputReadLine() : stub.BeginErrorReadLine()
        Dim ready = Stopwatch.StartNew()
        ' Polls the port every 100 ms until a connect succeeds. After 15 s the exception filter
        ' stops matching, so the SocketException escapes and the fixture fails.
        Do
            Try
                Using c As New TcpClient("127.0.0.1", 14331)
                End Using
                Exit Do
            Catch ex As SocketException When ready.ElapsedMilliseconds < 15000
                Threading.Thread.Sleep(100)
            End Try
        Loop
        ' Set only once the port answers, so the program is never pointed at a server that is not
        ' listening.
        Synora.My.MySettings.Default("DBServer") = Server
    End Sub

    Private Shared Function StubExe() As String
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SqlServerStub.exe")
    End Function

    ''' <summary>A new database file from the program's schema, holding the given rows.</summary>
    Public Function NewDatabase(Optional seed As Action(Of SqlConnection) = Nothing) As String
        ' The counter gives each call its own file name inside the fixture's folder: db1.mdf,
        ' db2.mdf, and so on.
        count += 1
        Dim file = Path.Combine(folder, "db" & count & ".mdf")
        ' The same executable run with --create builds the file and exits. A run longer than 30 s
        ' or a non-zero exit code fails the calling test.
        Using p = Process.Start(New ProcessStartInfo("mono", """" & StubExe() & """ --create """ & file & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Assert.True(p.WaitForExit(30000) AndAlso p.ExitCode = 0, "database not created")
        End Using
        If seed IsNot Nothing Then
            Using con As New SqlConnection(Server & ";AttachDbFilename=" & file)
                con.Open()
                seed(con)
            End Using
        End If
        Return file
    End Function

    ''' <summary>
    ''' NewDatabase never creates this path, because its files are all named db plus a number.
    ''' </summary>
    Public Function MissingFile() As String
        Return Path.Combine(folder, "missing.mdf")
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Synora.My.MySettings.Default("DBServer") = originalServer
        ' Kill and HasExited can throw InvalidOperationException when the process is already gone;
        ' that case needs nothing done.
        Try
            If Not stub.HasExited Then stub.Kill()
            stub.WaitForExit(5000)
        Catch ex As InvalidOperationException
        End Try
        ' Pooled connections can keep attached files open, so the pools are cleared before the
        ' folder is deleted. An IOException still leaves the folder behind.
        SqlConnection.ClearAllPools()
        Try
            Directory.Delete(folder, True)
        Catch ex As IOException
        End Try
    End Sub
End Class
