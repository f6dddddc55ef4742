Imports Synora

Public Class StartTests

    <Fact>
    Public Sub ProgramStartsItsMainFormAndRunsStartLoad()
        Dim app As New Synora.My.MyApplication()
        Dim create = GetType(Synora.My.MyApplication).GetMethod("OnCreateMainForm", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        create.Invoke(app, Nothing)
        Dim frm = Synora.My.MyProject.Forms.Start
        frm.Show()
        Application.DoEvents()
        ' Start_Load ran: no database is chosen, so its hint shows and the database menu is off.
        Assert.True(frm.lbDatabase.Visible)
        Assert.False(frm.EditDatabaseToolStripMenuItem.Enabled)
        Assert.Equal(0, frm.cbLanguage.SelectedIndex)
        frm.Close()
    End Sub
End Class
