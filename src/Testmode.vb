Imports System.IO.Ports
Imports System.Data.SqlClient
Public Class Testmode
    Public Property StringPass As String
    Public Sub UpdateValues()
        ' Replaces the whole text, so earlier lines are not kept.
        Me.rtbSerial1.Text = GlobaleVariabeln.Incoming
        Me.rtbSerial2.Text = "Test"
        ' Repaints now, before control returns to the message loop.
        Me.Update()
    End Sub

    ''' <summary>
    ''' Runs on every close, by user or code, so the device gets the end marker whenever this window
    ''' goes away.
    ''' </summary>
    Private Sub Testmode_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Sends ends sign, disables flag, activates buttons and hides  notification at StartWindow
        Try
            Start.spSynora.WriteLine("#}")
        Catch ex As Exception
        Finally
            ' A write that fails on a closed or unplugged port does not stop the window from
            ' closing, and the flag, buttons and notice are always reset.
            GlobaleVariabeln.Testmodus = "Off"
            Start.ActivateButtons()
            Start.lbTestmode.Visible = False
        End Try
    End Sub

    Private Sub Testmode_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Empty
    End Sub

    Private Sub btnClearRS1_Click(sender As Object, e As EventArgs) Handles btnClearRS1.Click
        'Erases the TextBox
        Me.rtbSerial1.Text = ""
    End Sub

    Private Sub btnClearRS2_Click(sender As Object, e As EventArgs) Handles btnClearRS2.Click
        'Erases the TextBox
        Me.rtbSerial2.Text = ""
    End Sub

    Private Sub btnClearEth1_Click(sender As Object, e As EventArgs) Handles btnClearEth1.Click
        'Erases the TextBox
        Me.rtbEthernet1.Text = ""
    End Sub

    Private Sub btnClearEth2_Click(sender As Object, e As EventArgs) Handles btnClearEth2.Click
        'Erases the TextBox
        Me.rtbEthernet2.Text = ""
    End Sub

    Private Sub btnClearAll_Click(sender As Object, e As EventArgs) Handles btnClearAll.Click
        'Erases the TextBox
        Me.rtbSerial1.Text = ""
        Me.rtbSerial2.Text = ""
        Me.rtbEthernet1.Text = ""
        Me.rtbEthernet2.Text = ""
    End Sub
End Class
