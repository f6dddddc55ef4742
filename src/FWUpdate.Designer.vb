<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FWUpdate
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FWUpdate))
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.btnSelectFWFile = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.btnStartFWUpdate = New System.Windows.Forms.Button()
        Me.tbFWDir = New System.Windows.Forms.TextBox()
        Me.tbProgramDir = New System.Windows.Forms.TextBox()
        Me.tbFWdisk = New System.Windows.Forms.TextBox()
        Me.tbFWname = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.pbProgressBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.tcUpdate = New System.Windows.Forms.TabControl()
        Me.tpFW = New System.Windows.Forms.TabPage()
        Me.tpEEPROM = New System.Windows.Forms.TabPage()
        Me.btnSelectEEPROMFile = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnStartEEPROMUpdate = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tbEEPROMDir = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tbEEPROMProgramDir = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tbEEPROMdisk = New System.Windows.Forms.TextBox()
        Me.tbEEPROMname = New System.Windows.Forms.TextBox()
        Me.btnGetFWVersion = New System.Windows.Forms.Button()
        Me.tbFWVersion = New System.Windows.Forms.TextBox()
        Me.StatusStrip1.SuspendLayout()
        Me.tcUpdate.SuspendLayout()
        Me.tpFW.SuspendLayout()
        Me.tpEEPROM.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'btnSelectFWFile
        '
        Me.btnSelectFWFile.Location = New System.Drawing.Point(6, 6)
        Me.btnSelectFWFile.Name = "btnSelectFWFile"
        Me.btnSelectFWFile.Size = New System.Drawing.Size(75, 23)
        Me.btnSelectFWFile.TabIndex = 2
        Me.btnSelectFWFile.Text = "Select File"
        Me.btnSelectFWFile.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(16, 156)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(430, 190)
        Me.TextBox1.TabIndex = 5
        '
        'btnStartFWUpdate
        '
        Me.btnStartFWUpdate.Enabled = False
        Me.btnStartFWUpdate.Location = New System.Drawing.Point(147, 6)
        Me.btnStartFWUpdate.Name = "btnStartFWUpdate"
        Me.btnStartFWUpdate.Size = New System.Drawing.Size(100, 23)
        Me.btnStartFWUpdate.TabIndex = 6
        Me.btnStartFWUpdate.Text = "Start FW Update"
        Me.btnStartFWUpdate.UseVisualStyleBackColor = True
        '
        'tbFWDir
        '
        Me.tbFWDir.Enabled = False
        Me.tbFWDir.Location = New System.Drawing.Point(280, 24)
        Me.tbFWDir.Name = "tbFWDir"
        Me.tbFWDir.Size = New System.Drawing.Size(47, 20)
        Me.tbFWDir.TabIndex = 7
        Me.tbFWDir.Visible = False
        '
        'tbProgramDir
        '
        Me.tbProgramDir.Enabled = False
        Me.tbProgramDir.Location = New System.Drawing.Point(390, 24)
        Me.tbProgramDir.Name = "tbProgramDir"
        Me.tbProgramDir.Size = New System.Drawing.Size(47, 20)
        Me.tbProgramDir.TabIndex = 8
        Me.tbProgramDir.Visible = False
        '
        'tbFWdisk
        '
        Me.tbFWdisk.Enabled = False
        Me.tbFWdisk.Location = New System.Drawing.Point(280, 3)
        Me.tbFWdisk.Name = "tbFWdisk"
        Me.tbFWdisk.Size = New System.Drawing.Size(47, 20)
        Me.tbFWdisk.TabIndex = 9
        Me.tbFWdisk.Visible = False
        '
        'tbFWname
        '
        Me.tbFWname.Enabled = False
        Me.tbFWname.Location = New System.Drawing.Point(65, 42)
        Me.tbFWname.Name = "tbFWname"
        Me.tbFWname.Size = New System.Drawing.Size(321, 20)
        Me.tbFWname.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(205, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "FW Directory"
        Me.Label1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(293, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(91, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Program Directory"
        Me.Label2.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(226, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "FW Disk"
        Me.Label3.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 45)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 13)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "FW name"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.StatusStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.pbProgressBar})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 369)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(455, 28)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 45
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.ToolStripStatusLabel1.AutoSize = False
        Me.ToolStripStatusLabel1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.ToolStripStatusLabel1.Enabled = False
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.ToolStripStatusLabel1.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(345, 23)
        Me.ToolStripStatusLabel1.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(125, Byte), Integer))
        '
        'pbProgressBar
        '
        Me.pbProgressBar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.pbProgressBar.Name = "pbProgressBar"
        Me.pbProgressBar.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.pbProgressBar.Size = New System.Drawing.Size(100, 22)
        Me.pbProgressBar.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'Timer1
        '
        Me.Timer1.Interval = 350
        '
        'tcUpdate
        '
        Me.tcUpdate.Controls.Add(Me.tpFW)
        Me.tcUpdate.Controls.Add(Me.tpEEPROM)
        Me.tcUpdate.Location = New System.Drawing.Point(12, 52)
        Me.tcUpdate.Name = "tcUpdate"
        Me.tcUpdate.SelectedIndex = 0
        Me.tcUpdate.Size = New System.Drawing.Size(438, 98)
        Me.tcUpdate.TabIndex = 46
        '
        'tpFW
        '
        Me.tpFW.Controls.Add(Me.btnSelectFWFile)
        Me.tpFW.Controls.Add(Me.Label4)
        Me.tpFW.Controls.Add(Me.btnStartFWUpdate)
        Me.tpFW.Controls.Add(Me.tbFWname)
        Me.tpFW.Location = New System.Drawing.Point(4, 22)
        Me.tpFW.Name = "tpFW"
        Me.tpFW.Padding = New System.Windows.Forms.Padding(3)
        Me.tpFW.Size = New System.Drawing.Size(430, 72)
        Me.tpFW.TabIndex = 0
        Me.tpFW.Text = "Firmware Update"
        Me.tpFW.UseVisualStyleBackColor = True
        '
        'tpEEPROM
        '
        Me.tpEEPROM.Controls.Add(Me.btnSelectEEPROMFile)
        Me.tpEEPROM.Controls.Add(Me.Label5)
        Me.tpEEPROM.Controls.Add(Me.btnStartEEPROMUpdate)
        Me.tpEEPROM.Controls.Add(Me.Label6)
        Me.tpEEPROM.Controls.Add(Me.tbEEPROMDir)
        Me.tpEEPROM.Controls.Add(Me.Label7)
        Me.tpEEPROM.Controls.Add(Me.tbEEPROMProgramDir)
        Me.tpEEPROM.Controls.Add(Me.Label8)
        Me.tpEEPROM.Controls.Add(Me.tbEEPROMdisk)
        Me.tpEEPROM.Controls.Add(Me.tbEEPROMname)
        Me.tpEEPROM.Location = New System.Drawing.Point(4, 22)
        Me.tpEEPROM.Name = "tpEEPROM"
        Me.tpEEPROM.Padding = New System.Windows.Forms.Padding(3)
        Me.tpEEPROM.Size = New System.Drawing.Size(430, 72)
        Me.tpEEPROM.TabIndex = 1
        Me.tpEEPROM.Text = "EEPROM Update"
        Me.tpEEPROM.UseVisualStyleBackColor = True
        '
        'btnSelectEEPROMFile
        '
        Me.btnSelectEEPROMFile.Location = New System.Drawing.Point(6, 6)
        Me.btnSelectEEPROMFile.Name = "btnSelectEEPROMFile"
        Me.btnSelectEEPROMFile.Size = New System.Drawing.Size(75, 23)
        Me.btnSelectEEPROMFile.TabIndex = 15
        Me.btnSelectEEPROMFile.Text = "Select File"
        Me.btnSelectEEPROMFile.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(17, 119)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(82, 13)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "EEPROM name"
        '
        'btnStartEEPROMUpdate
        '
        Me.btnStartEEPROMUpdate.Enabled = False
        Me.btnStartEEPROMUpdate.Location = New System.Drawing.Point(147, 6)
        Me.btnStartEEPROMUpdate.Name = "btnStartEEPROMUpdate"
        Me.btnStartEEPROMUpdate.Size = New System.Drawing.Size(128, 23)
        Me.btnStartEEPROMUpdate.TabIndex = 17
        Me.btnStartEEPROMUpdate.Text = "Start EEPROM Update"
        Me.btnStartEEPROMUpdate.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(22, 93)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(77, 13)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "EEPROM Disk"
        '
        'tbEEPROMDir
        '
        Me.tbEEPROMDir.Location = New System.Drawing.Point(100, 38)
        Me.tbEEPROMDir.Name = "tbEEPROMDir"
        Me.tbEEPROMDir.Size = New System.Drawing.Size(321, 20)
        Me.tbEEPROMDir.TabIndex = 18
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 67)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(91, 13)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "Program Directory"
        '
        'tbEEPROMProgramDir
        '
        Me.tbEEPROMProgramDir.Location = New System.Drawing.Point(100, 64)
        Me.tbEEPROMProgramDir.Name = "tbEEPROMProgramDir"
        Me.tbEEPROMProgramDir.Size = New System.Drawing.Size(321, 20)
        Me.tbEEPROMProgramDir.TabIndex = 19
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(1, 41)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(98, 13)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "EEPROM Directory"
        '
        'tbEEPROMdisk
        '
        Me.tbEEPROMdisk.Location = New System.Drawing.Point(100, 90)
        Me.tbEEPROMdisk.Name = "tbEEPROMdisk"
        Me.tbEEPROMdisk.Size = New System.Drawing.Size(321, 20)
        Me.tbEEPROMdisk.TabIndex = 20
        '
        'tbEEPROMname
        '
        Me.tbEEPROMname.Location = New System.Drawing.Point(100, 116)
        Me.tbEEPROMname.Name = "tbEEPROMname"
        Me.tbEEPROMname.Size = New System.Drawing.Size(321, 20)
        Me.tbEEPROMname.TabIndex = 21
        '
        'btnGetFWVersion
        '
        Me.btnGetFWVersion.Location = New System.Drawing.Point(12, 12)
        Me.btnGetFWVersion.Name = "btnGetFWVersion"
        Me.btnGetFWVersion.Size = New System.Drawing.Size(98, 23)
        Me.btnGetFWVersion.TabIndex = 47
        Me.btnGetFWVersion.Text = "Get FW Version"
        Me.btnGetFWVersion.UseVisualStyleBackColor = True
        '
        'tbFWVersion
        '
        Me.tbFWVersion.Enabled = False
        Me.tbFWVersion.Location = New System.Drawing.Point(126, 14)
        Me.tbFWVersion.Name = "tbFWVersion"
        Me.tbFWVersion.Size = New System.Drawing.Size(276, 20)
        Me.tbFWVersion.TabIndex = 48
        '
        'FWUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(455, 397)
        Me.Controls.Add(Me.tbFWVersion)
        Me.Controls.Add(Me.btnGetFWVersion)
        Me.Controls.Add(Me.tcUpdate)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.tbFWDir)
        Me.Controls.Add(Me.tbProgramDir)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.tbFWdisk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FWUpdate"
        Me.Text = "Firmware Update"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.tcUpdate.ResumeLayout(False)
        Me.tpFW.ResumeLayout(False)
        Me.tpFW.PerformLayout()
        Me.tpEEPROM.ResumeLayout(False)
        Me.tpEEPROM.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents btnSelectFWFile As Button
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents btnStartFWUpdate As Button
    Friend WithEvents tbFWDir As TextBox
    Friend WithEvents tbProgramDir As TextBox
    Friend WithEvents tbFWdisk As TextBox
    Friend WithEvents tbFWname As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents pbProgressBar As ToolStripProgressBar
    Friend WithEvents Timer1 As Timer
    Friend WithEvents tcUpdate As TabControl
    Friend WithEvents tpFW As TabPage
    Friend WithEvents tpEEPROM As TabPage
    Friend WithEvents btnSelectEEPROMFile As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents btnStartEEPROMUpdate As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents tbEEPROMDir As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents tbEEPROMProgramDir As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents tbEEPROMdisk As TextBox
    Friend WithEvents tbEEPROMname As TextBox
    Friend WithEvents btnGetFWVersion As Button
    Public WithEvents tbFWVersion As TextBox
End Class
