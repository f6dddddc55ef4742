Public NotInheritable Class StartScreen

    ''' <summary>
    ''' Fills the labels from the assembly information on load; Chr(174) gives Label2 the
    ''' registered-trademark sign.
    ''' </summary>
    Private Sub StartScreen_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Arbeiten mit Informationen zur Assembly für diese Dialog übernehmen.

        Label2.Text = Chr(174)

        ' Anwendungstitel auf dem Startbildschirm
        If My.Application.Info.Title <> "" Then
                ApplicationTitle.Text = My.Application.Info.Title
        Else
            ' An empty assembly title falls back to the assembly name without extension, so the
            ' title label never keeps its designer text.
            ApplicationTitle.Text = System.IO.Path.
                    GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If

        ' Versionsanzeigen sollen mithilfe der Infos zur Assembly formatiert werden.
        Version.Text = System.String.Format("Version {0}.{1}.{2}", My.Application.Info.Version.Major,
                                                          My.Application.Info.Version.Minor, My.Application.Info.Version.Build)

        ' Copyright-Info abrufen.
        Copyright.Text = My.Application.Info.Copyright

    End Sub


End Class
