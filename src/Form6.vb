''' <summary>
''' Lets the user pick a category, then a device, then a command for each of two devices, handing
''' each chosen id to DBModulTest to fill the next combobox or load a command string. Loading the
''' form fills the category table the category boxes choose from. Button1 shows both selected device
''' ids and loads both command lists; the command handlers read the device box's current selection.
''' </summary>
Public Class Form6
    Private Sub Form6_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        KategorieTableAdapter.Fill(Me.SynoraDB.Kategorie)

    End Sub

    Private Sub cbKatDev1_Changed(sender As Object, e As EventArgs) Handles cbKatDev1.SelectedIndexChanged, cbKatDev1.SelectedValueChanged
        ' Runs on both index and value changes, so one pick can reload the device list twice; this
        ' conversion sits outside the Try.
        Dim id As Integer = CInt(cbKatDev1.SelectedValue)
        Try
            DBModulTest.LoadDevice1Combobox(id)
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

    End Sub

    Private Sub cbKatDev2_Changed(sender As Object, e As EventArgs) Handles cbKatDev2.SelectedIndexChanged, cbKatDev2.SelectedValueChanged
        Dim id As Integer = CInt(cbKatDev2.SelectedValue)
        Try
            DBModulTest.LoadDevice2Combobox(id)
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Clearing first means a failing conversion below leaves both labels empty rather than
        ' showing old ids.
        Label3.Text = ""
        Label4.Text = ""
        Dim id1 As Integer = CInt(cbDev1.SelectedValue)
        Dim id2 As Integer = CInt(cbDev2.SelectedValue)
        Label3.Text = id1.ToString
        Label4.Text = id2.ToString
        DBModulTest.LoadDevice1CmdCombobox_Test(id1)
        DBModulTest.LoadDevice2CmdCombobox_Test(id2)
    End Sub

    Private Sub cbCmdDev1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbCmdDev1.SelectedIndexChanged, cbCmdDev1.SelectedValueChanged
        Dim id As Integer = CInt(cbDev1.SelectedValue)
        ' Passes the command's position in the list, not its value, together with the device
        ' chosen in cbDev1.
        DBModulTest.LoadDevice1CmdString(id, cbCmdDev1.SelectedIndex)
    End Sub

    Private Sub cbCmdDev2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbCmdDev2.SelectedIndexChanged, cbCmdDev2.SelectedValueChanged
        Dim id As Integer = CInt(cbDev2.SelectedValue)
        ' Same pairing for device 2, so the command index only makes sense against the list
        ' Button1 loaded.
        DBModulTest.LoadDevice2CmdString(id, cbCmdDev2.SelectedIndex)
    End Sub
End Class
