' Partial Windows Forms form for the run tab. It declares its control fields: per-channel command
' boxes, channel-name masked boxes and hex and sub checkboxes for channels 2 to 6, sub-command
' fields for channels 2 to 5, run labels and buttons that check against a database. It also holds
' one UDP client and endpoint shared by every instance. The constructor builds the controls and
' then draws the channel shapes.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Start
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Declaring controls WithEvents lets methods bind to their events with Handles clauses;
    ''' assigning a new control to such a field moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents cbxSub6 As System.Windows.Forms.CheckBox
    Friend WithEvents cbxRunHex6 As System.Windows.Forms.CheckBox
    Friend WithEvents mtbRunChannelName6 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents tbRunCommand6 As System.Windows.Forms.TextBox
    Friend WithEvents cbxRunHexSub5 As System.Windows.Forms.CheckBox
    Friend WithEvents tbRunCommandSub5 As System.Windows.Forms.TextBox
    Friend WithEvents cbxSub5 As System.Windows.Forms.CheckBox
    Friend WithEvents cbxRunHex5 As System.Windows.Forms.CheckBox
    Friend WithEvents mtbRunChannelName5 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents tbRunCommand5 As System.Windows.Forms.TextBox
    Friend WithEvents cbxRunHexSub4 As System.Windows.Forms.CheckBox
    Friend WithEvents tbRunCommandSub4 As System.Windows.Forms.TextBox
    Friend WithEvents cbxSub4 As System.Windows.Forms.CheckBox
    Friend WithEvents cbxRunHex4 As System.Windows.Forms.CheckBox
    Friend WithEvents mtbRunChannelName4 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents tbRunCommand4 As System.Windows.Forms.TextBox
    Friend WithEvents cbxRunHexSub3 As System.Windows.Forms.CheckBox
    Friend WithEvents tbRunCommandSub3 As System.Windows.Forms.TextBox
    Friend WithEvents cbxSub3 As System.Windows.Forms.CheckBox
    Friend WithEvents cbxRunHex3 As System.Windows.Forms.CheckBox
    Friend WithEvents mtbRunChannelName3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents tbRunCommand3 As System.Windows.Forms.TextBox
    Friend WithEvents cbxRunHexSub2 As System.Windows.Forms.CheckBox
    Friend WithEvents tbRunCommandSub2 As System.Windows.Forms.TextBox
    Friend WithEvents cbxSub2 As System.Windows.Forms.CheckBox
    Friend WithEvents cbxRunHex2 As System.Windows.Forms.CheckBox
    Friend WithEvents mtbRunChannelName2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents tbRunCommand2 As System.Windows.Forms.TextBox
    Friend WithEvents lbRun8 As System.Windows.Forms.Label
    Friend WithEvents lbRun7 As System.Windows.Forms.Label
    Friend WithEvents lbRun6 As System.Windows.Forms.Label
    Friend WithEvents lbRun5 As System.Windows.Forms.Label
    Friend WithEvents lbRun4 As System.Windows.Forms.Label
    Friend WithEvents lbRun3 As System.Windows.Forms.Label
    Friend WithEvents lbRun2 As System.Windows.Forms.Label
    Friend WithEvents lbTestmode As System.Windows.Forms.Label
    Friend WithEvents btnShtdCheckfromDB As System.Windows.Forms.Button
    Friend WithEvents btnRunCheckfromDB As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnMainCheckfromDB As System.Windows.Forms.Button
    ''' <summary>
    ''' Shared, so every Start instance, including one reached through frm, uses this same socket
    ''' and not a copy of its own.
    ''' </summary>
    Shared client As System.Net.Sockets.UdpClient
    ''' <summary>
    ''' Shared like client; when passed ByRef to UdpClient.Receive, that call overwrites it with the
    ''' sender's address.
    ''' </summary>
    Shared receivePoint As System.Net.IPEndPoint

    ''' <summary>
    ''' Stays Nothing until some code assigns it.
    ''' </summary>
    Public frm As Start
    Public frmUpdate As FWUpdate

    ''' <summary>
    ''' The control fields are Nothing until InitializeComponent creates them, so that call comes
    ''' before DrawShapes.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' The run tab's channel rectangles are drawn once; cbRunAnzChanged shows and hides them.
        DrawShapes()
    End Sub

End Class
