' Declares the form's public combo boxes for run commands two to six, each paired with a sub box
' except the sixth.
Partial Public Class Start
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' With WithEvents, assigning a new control moves any Handles-bound handlers to it.
    ''' </summary>
    Public WithEvents cbRunCommand6 As ComboBox
    Public WithEvents cbRunCommandSub5 As ComboBox
    Public WithEvents cbRunCommand5 As ComboBox
    Public WithEvents cbRunCommandSub4 As ComboBox
    Public WithEvents cbRunCommand4 As ComboBox
    Public WithEvents cbRunCommandSub3 As ComboBox
    Public WithEvents cbRunCommand3 As ComboBox
    Public WithEvents cbRunCommandSub2 As ComboBox
    Public WithEvents cbRunCommand2 As ComboBox
End Class
