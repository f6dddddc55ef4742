''' <summary>
''' Lets the user choose a manufacturer by combo-box index, kept in DeviceNr; btnSelect sets blnFlag
''' before closing.
''' </summary>
Public Class DBcheckItem

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles btnSelect.Click

        blnFlag = True
        Me.Close()
    End Sub

    Private Sub DBcheckItem_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' This raises SelectedIndexChanged, so DeviceNr is 0 even without user input.
        cbBootDBHersteller.SelectedIndex = 0

    End Sub

    Private Sub cbBootDBHersteller_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbBootDBHersteller.SelectedIndexChanged
        DeviceNr = cbBootDBHersteller.SelectedIndex
    End Sub
End Class
