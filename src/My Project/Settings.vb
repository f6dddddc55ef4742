Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Sets the named setting's value for the running program; application settings such as
        ''' DBConnectionString are not written back to the configuration file.
        ''' </summary>
        Public Sub SetUserOverride(name As String, value As Object)
            Me(name) = value
        End Sub
    End Class
End Namespace
