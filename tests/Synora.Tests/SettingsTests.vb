Public Class SettingsTests

    ''' <summary>
    ''' Select Database keeps its file for the next start: the program's settings, read with the
    ''' built Synora.exe.config, save DBPfad in one run and give it back in the next.
    ''' </summary>
    <Fact>
    Public Sub ChosenDatabaseIsReadAtTheNextStart()
        Dim home = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        Dim oldData = Environment.GetEnvironmentVariable("XDG_DATA_HOME")
        Dim oldConfig = Environment.GetEnvironmentVariable("XDG_CONFIG_HOME")
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", IO.Path.Combine(home, "data"))
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", IO.Path.Combine(home, "config"))
        Try
            StartProgram("/tmp/chosen.mdf")
            Assert.Equal("/tmp/chosen.mdf", StartProgram(Nothing))
        Finally
            Environment.SetEnvironmentVariable("XDG_DATA_HOME", oldData)
            Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", oldConfig)
            If IO.Directory.Exists(home) Then IO.Directory.Delete(home, True)
        End Try
    End Sub

    ''' <summary>
    ''' Starts the built program in an application domain of its own, as a new start does, and
    ''' ends it at its Startup event: there it saves the given database file as the chosen one, or
    ''' with Nothing returns the one that its settings read.
    ''' </summary>
    Private Shared Function StartProgram(chosen As String) As String
        Dim program = GetType(Synora.Start).Assembly.Location
        Dim setup As New AppDomainSetup With {.ApplicationBase = IO.Path.GetDirectoryName(program), .ConfigurationFile = program & ".config"}
        Dim domain = AppDomain.CreateDomain("Synora.exe", Nothing, setup)
        domain.SetData("DBPfad", chosen)
        domain.DoCallBack(AddressOf HandleStartup)
        domain.ExecuteAssembly(program, {"-nosplash"})
        Return CStr(domain.GetData("DBPfad"))
    End Function

    Private Shared Sub HandleStartup()
        AddHandler Synora.My.MyProject.Application.Startup, AddressOf Startup
    End Sub

    Private Shared Sub Startup(sender As Object, e As ApplicationServices.StartupEventArgs)
        Dim chosen = CStr(AppDomain.CurrentDomain.GetData("DBPfad"))
        If chosen Is Nothing Then
            AppDomain.CurrentDomain.SetData("DBPfad", Synora.My.MySettings.Default.DBPfad)
        Else
            Synora.My.MySettings.Default.DBPfad = chosen
            Synora.My.MySettings.Default.Save()
        End If
        e.Cancel = True
    End Sub
End Class
