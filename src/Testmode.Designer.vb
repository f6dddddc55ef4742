<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Testmode
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Testmode))
        Me.rtbSerial1 = New System.Windows.Forms.RichTextBox()
        Me.rtbSerial2 = New System.Windows.Forms.RichTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnClearRS1 = New System.Windows.Forms.Button()
        Me.btnClearRS2 = New System.Windows.Forms.Button()
        Me.rtbEthernet1 = New System.Windows.Forms.RichTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.rtbEthernet2 = New System.Windows.Forms.RichTextBox()
        Me.btnClearEth1 = New System.Windows.Forms.Button()
        Me.btnClearEth2 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbGPO1state = New System.Windows.Forms.Label()
        Me.lbGPO2state = New System.Windows.Forms.Label()
        Me.pbGPO1 = New System.Windows.Forms.PictureBox()
        Me.pbGPO2 = New System.Windows.Forms.PictureBox()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.pbProgressBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.btnClearAll = New System.Windows.Forms.Button()
        CType(Me.pbGPO1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbGPO2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'rtbSerial1
        '
        Me.rtbSerial1.Location = New System.Drawing.Point(106, 65)
        Me.rtbSerial1.Name = "rtbSerial1"
        Me.rtbSerial1.ReadOnly = True
        Me.rtbSerial1.Size = New System.Drawing.Size(411, 118)
        Me.rtbSerial1.TabIndex = 0
        Me.rtbSerial1.Text = ""
        '
        'rtbSerial2
        '
        Me.rtbSerial2.Location = New System.Drawing.Point(106, 208)
        Me.rtbSerial2.Name = "rtbSerial2"
        Me.rtbSerial2.ReadOnly = True
        Me.rtbSerial2.Size = New System.Drawing.Size(411, 118)
        Me.rtbSerial2.TabIndex = 1
        Me.rtbSerial2.Text = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 68)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Serial Port 1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 210)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Serial Port 2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(315, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "The Testmode displays the output commands of both Serial ports."
        '
        'btnClearRS1
        '
        Me.btnClearRS1.Location = New System.Drawing.Point(523, 159)
        Me.btnClearRS1.Name = "btnClearRS1"
        Me.btnClearRS1.Size = New System.Drawing.Size(75, 23)
        Me.btnClearRS1.TabIndex = 5
        Me.btnClearRS1.Text = "Clear"
        Me.btnClearRS1.UseVisualStyleBackColor = True
        '
        'btnClearRS2
        '
        Me.btnClearRS2.Location = New System.Drawing.Point(523, 302)
        Me.btnClearRS2.Name = "btnClearRS2"
        Me.btnClearRS2.Size = New System.Drawing.Size(75, 23)
        Me.btnClearRS2.TabIndex = 6
        Me.btnClearRS2.Text = "Clear"
        Me.btnClearRS2.UseVisualStyleBackColor = True
        '
        'rtbEthernet1
        '
        Me.rtbEthernet1.Location = New System.Drawing.Point(106, 351)
        Me.rtbEthernet1.Name = "rtbEthernet1"
        Me.rtbEthernet1.ReadOnly = True
        Me.rtbEthernet1.Size = New System.Drawing.Size(411, 118)
        Me.rtbEthernet1.TabIndex = 7
        Me.rtbEthernet1.Text = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 353)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Ethernet Port 1"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 496)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Ethernet Port 2"
        '
        'rtbEthernet2
        '
        Me.rtbEthernet2.Location = New System.Drawing.Point(106, 494)
        Me.rtbEthernet2.Name = "rtbEthernet2"
        Me.rtbEthernet2.ReadOnly = True
        Me.rtbEthernet2.Size = New System.Drawing.Size(411, 118)
        Me.rtbEthernet2.TabIndex = 9
        Me.rtbEthernet2.Text = ""
        '
        'btnClearEth1
        '
        Me.btnClearEth1.Location = New System.Drawing.Point(523, 445)
        Me.btnClearEth1.Name = "btnClearEth1"
        Me.btnClearEth1.Size = New System.Drawing.Size(75, 23)
        Me.btnClearEth1.TabIndex = 11
        Me.btnClearEth1.Text = "Clear"
        Me.btnClearEth1.UseVisualStyleBackColor = True
        '
        'btnClearEth2
        '
        Me.btnClearEth2.Location = New System.Drawing.Point(523, 588)
        Me.btnClearEth2.Name = "btnClearEth2"
        Me.btnClearEth2.Size = New System.Drawing.Size(75, 23)
        Me.btnClearEth2.TabIndex = 12
        Me.btnClearEth2.Text = "Clear"
        Me.btnClearEth2.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 639)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(36, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "GPO1"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 695)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(36, 13)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "GPO2"
        '
        'lbGPO1state
        '
        Me.lbGPO1state.AutoSize = True
        Me.lbGPO1state.Location = New System.Drawing.Point(103, 639)
        Me.lbGPO1state.Name = "lbGPO1state"
        Me.lbGPO1state.Size = New System.Drawing.Size(31, 13)
        Me.lbGPO1state.TabIndex = 15
        Me.lbGPO1state.Text = "open"
        '
        'lbGPO2state
        '
        Me.lbGPO2state.AutoSize = True
        Me.lbGPO2state.Location = New System.Drawing.Point(103, 695)
        Me.lbGPO2state.Name = "lbGPO2state"
        Me.lbGPO2state.Size = New System.Drawing.Size(31, 13)
        Me.lbGPO2state.TabIndex = 16
        Me.lbGPO2state.Text = "open"
        '
        'pbGPO1
        '
        Me.pbGPO1.Image = Global.Synora.My.Resources.Resources.pulse
        Me.pbGPO1.Location = New System.Drawing.Point(146, 639)
        Me.pbGPO1.Margin = New System.Windows.Forms.Padding(2)
        Me.pbGPO1.Name = "pbGPO1"
        Me.pbGPO1.Size = New System.Drawing.Size(95, 40)
        Me.pbGPO1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbGPO1.TabIndex = 17
        Me.pbGPO1.TabStop = False
        Me.pbGPO1.Visible = False
        '
        'pbGPO2
        '
        Me.pbGPO2.Image = Global.Synora.My.Resources.Resources.pulse
        Me.pbGPO2.Location = New System.Drawing.Point(146, 695)
        Me.pbGPO2.Margin = New System.Windows.Forms.Padding(2)
        Me.pbGPO2.Name = "pbGPO2"
        Me.pbGPO2.Size = New System.Drawing.Size(95, 40)
        Me.pbGPO2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbGPO2.TabIndex = 18
        Me.pbGPO2.TabStop = False
        Me.pbGPO2.Visible = False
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
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(900, 18)
        Me.ToolStripStatusLabel1.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(125, Byte), Integer))
        '
        'pbProgressBar
        '
        Me.pbProgressBar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.pbProgressBar.Name = "pbProgressBar"
        Me.pbProgressBar.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.pbProgressBar.Size = New System.Drawing.Size(67, 17)
        Me.pbProgressBar.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.pbProgressBar})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 750)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 9, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(634, 23)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 45
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'btnClearAll
        '
        Me.btnClearAll.Location = New System.Drawing.Point(523, 19)
        Me.btnClearAll.Name = "btnClearAll"
        Me.btnClearAll.Size = New System.Drawing.Size(75, 23)
        Me.btnClearAll.TabIndex = 46
        Me.btnClearAll.Text = "Clear All"
        Me.btnClearAll.UseVisualStyleBackColor = True
        '
        'Testmode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(634, 773)
        Me.Controls.Add(Me.btnClearAll)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.pbGPO2)
        Me.Controls.Add(Me.pbGPO1)
        Me.Controls.Add(Me.lbGPO2state)
        Me.Controls.Add(Me.lbGPO1state)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btnClearEth2)
        Me.Controls.Add(Me.btnClearEth1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.rtbEthernet2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.rtbEthernet1)
        Me.Controls.Add(Me.btnClearRS2)
        Me.Controls.Add(Me.btnClearRS1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.rtbSerial2)
        Me.Controls.Add(Me.rtbSerial1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Testmode"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Testmode"
        CType(Me.pbGPO1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbGPO2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Public WithEvents rtbSerial1 As RichTextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents btnClearRS1 As Button
    Friend WithEvents btnClearRS2 As Button
    Public WithEvents rtbEthernet1 As RichTextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Public WithEvents rtbEthernet2 As RichTextBox
    Friend WithEvents btnClearEth1 As Button
    Friend WithEvents btnClearEth2 As Button
    Public WithEvents rtbSerial2 As RichTextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents lbGPO1state As Label
    Friend WithEvents lbGPO2state As Label
    Friend WithEvents pbGPO1 As PictureBox
    Friend WithEvents pbGPO2 As PictureBox
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents pbProgressBar As ToolStripProgressBar
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents btnClearAll As Button
End Class
