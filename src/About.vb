''' <summary>
''' Dialog that closes on its close button, opens one shared web address from either the label or
''' logo click, and hands firmware update checking to Start.CheckFWVersion.
''' </summary>
Public Class About

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both click handlers pass this string to Process.Start, so changing it updates the label and
    ''' the logo together.
    ''' </summary>
    Dim PIwebpage As String = "www.devicevendor.example"
    Private Sub Label6_Click(sender As Object, e As EventArgs) Handles Label6.Click
        System.Diagnostics.Process.Start(PIwebpage)
    End Sub

    Private Sub pbLogo1_Click(sender As Object, e As EventArgs) Handles pbLogo1.Click
        System.Diagnostics.Process.Start(PIwebpage)
    End Sub
    Private Sub About_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnCheckUpdate_Click(sender As Object, e As EventArgs) Handles btnCheckUpdate.Click
        Start.CheckFWVersion()
    End Sub
End Class
