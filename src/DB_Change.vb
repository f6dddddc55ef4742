''' <summary>
''' Switches the application to a user-chosen .mdf database file. After a non-empty pick, it calls
''' DBModul.Detach, stores the path in My.Settings and GlobaleVariabeln, and shows it in
''' Start.TextBox6. Button1 closes this form and reruns Start_Load so Start uses the new settings.
''' </summary>
Public Class DB_Change
    Private Sub DB_Change_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub OpenNewDbToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenNewDbToolStripMenuItem.Click
        Dim MyOpenFileDialog As New OpenFileDialog()

        MyOpenFileDialog.DefaultExt = "mdf"
        MyOpenFileDialog.InitialDirectory = "c:\"
        MyOpenFileDialog.Filter = "Database" + "|*.mdf"
        MyOpenFileDialog.Title = "Select file"


        ' Cancel does nothing here; any other result echoes the chosen path.
        If MyOpenFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then

        Else
            MsgBox(MyOpenFileDialog.FileName)
        End If

        ' A cancelled new dialog leaves FileName empty, which skips the switch.
        If (MyOpenFileDialog.FileName = "") = False Then
            DBModul.Detach()
            My.Settings.DBPfad = MyOpenFileDialog.FileName
            GlobaleVariabeln.DBPfad = MyOpenFileDialog.FileName
            ' For a file D:\x.mdf, this yields DBServer & ";AttachDbFilename=D:\x.mdf;Connect
            ' Timeout=30".
            My.Settings.SetUserOverride("DBConnectionString", My.Settings.DBServer & ";AttachDbFilename=" & MyOpenFileDialog.FileName & ";Connect Timeout=30")
            Start.TextBox6.Text = MyOpenFileDialog.FileName
        End If


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
        Start.Start_Load(Nothing, Nothing)
    End Sub
End Class
