<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class About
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(About))
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbCopyright = New System.Windows.Forms.Label()
        Me.lbFWversion = New System.Windows.Forms.Label()
        Me.lbSWName1 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pbLogo1 = New System.Windows.Forms.PictureBox()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnCheckUpdate = New System.Windows.Forms.Button()
        Me.lbSWName2 = New System.Windows.Forms.Label()
        CType(Me.pbLogo1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(231, 115)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(121, 16)
        Me.Label6.TabIndex = 51
        Me.Label6.Text = "www.devicevendor.example"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(9, 115)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(207, 16)
        Me.Label5.TabIndex = 50
        Me.Label5.Text = "For more information please visit: "
        '
        'lbCopyright
        '
        Me.lbCopyright.AutoSize = True
        Me.lbCopyright.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCopyright.Location = New System.Drawing.Point(122, 62)
        Me.lbCopyright.Name = "lbCopyright"
        Me.lbCopyright.Size = New System.Drawing.Size(96, 16)
        Me.lbCopyright.TabIndex = 49
        Me.lbCopyright.Text = "Copyright 2021"
        '
        'lbFWversion
        '
        Me.lbFWversion.AutoSize = True
        Me.lbFWversion.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.lbFWversion.Location = New System.Drawing.Point(10, 60)
        Me.lbFWversion.Name = "lbFWversion"
        Me.lbFWversion.Size = New System.Drawing.Size(94, 18)
        Me.lbFWversion.TabIndex = 48
        Me.lbFWversion.Text = "Version 1.4.4"
        '
        'lbSWName1
        '
        Me.lbSWName1.AutoSize = True
        Me.lbSWName1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSWName1.Location = New System.Drawing.Point(8, 9)
        Me.lbSWName1.Name = "lbSWName1"
        Me.lbSWName1.Size = New System.Drawing.Size(173, 20)
        Me.lbSWName1.TabIndex = 47
        Me.lbSWName1.Text = "Synora Configuration"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 94)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(464, 16)
        Me.Label1.TabIndex = 46
        Me.Label1.Text = "This software allows to setup the Synora on a very easy and user-friendly way."
        '
        'pbLogo1
        '
        Me.pbLogo1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbLogo1.Image = CType(resources.GetObject("pbLogo1.Image"), System.Drawing.Image)
        Me.pbLogo1.Location = New System.Drawing.Point(258, 9)
        Me.pbLogo1.Name = "pbLogo1"
        Me.pbLogo1.Size = New System.Drawing.Size(254, 70)
        Me.pbLogo1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbLogo1.TabIndex = 45
        Me.pbLogo1.TabStop = False
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(437, 149)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 44
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnCheckUpdate
        '
        Me.btnCheckUpdate.Location = New System.Drawing.Point(12, 149)
        Me.btnCheckUpdate.Name = "btnCheckUpdate"
        Me.btnCheckUpdate.Size = New System.Drawing.Size(104, 23)
        Me.btnCheckUpdate.TabIndex = 52
        Me.btnCheckUpdate.Text = "Check for updates"
        Me.btnCheckUpdate.UseVisualStyleBackColor = True
        '
        'lbSWName2
        '
        Me.lbSWName2.AutoSize = True
        Me.lbSWName2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSWName2.Location = New System.Drawing.Point(9, 29)
        Me.lbSWName2.Name = "lbSWName2"
        Me.lbSWName2.Size = New System.Drawing.Size(81, 20)
        Me.lbSWName2.TabIndex = 53
        Me.lbSWName2.Text = "Software"
        '
        'About
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(521, 184)
        Me.Controls.Add(Me.lbSWName2)
        Me.Controls.Add(Me.btnCheckUpdate)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lbCopyright)
        Me.Controls.Add(Me.lbFWversion)
        Me.Controls.Add(Me.lbSWName1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pbLogo1)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "About"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About"
        CType(Me.pbLogo1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents lbCopyright As Label
    Friend WithEvents lbFWversion As Label
    Friend WithEvents lbSWName1 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents pbLogo1 As PictureBox
    Friend WithEvents btnClose As Button
    Friend WithEvents btnCheckUpdate As Button
    Friend WithEvents lbSWName2 As Label
End Class
