<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DBcheckItem
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DBcheckItem))
        Me.cbBootDBHersteller = New System.Windows.Forms.ComboBox()
        Me.btnSelect = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbPort = New System.Windows.Forms.Label()
        Me.lbPortName = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'cbBootDBHersteller
        '
        Me.cbBootDBHersteller.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBootDBHersteller.FormattingEnabled = True
        Me.cbBootDBHersteller.Location = New System.Drawing.Point(52, 74)
        Me.cbBootDBHersteller.Name = "cbBootDBHersteller"
        Me.cbBootDBHersteller.Size = New System.Drawing.Size(178, 21)
        Me.cbBootDBHersteller.TabIndex = 207
        '
        'btnSelect
        '
        Me.btnSelect.Location = New System.Drawing.Point(127, 101)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(103, 23)
        Me.btnSelect.TabIndex = 208
        Me.btnSelect.Text = "Select Device"
        Me.btnSelect.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 6)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(260, 13)
        Me.Label1.TabIndex = 209
        Me.Label1.Text = "Multiple devices have been found with this command."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 24)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(256, 13)
        Me.Label2.TabIndex = 210
        Me.Label2.Text = "Please choose the correct device from the list below."
        '
        'lbPort
        '
        Me.lbPort.AutoSize = True
        Me.lbPort.Location = New System.Drawing.Point(49, 49)
        Me.lbPort.Name = "lbPort"
        Me.lbPort.Size = New System.Drawing.Size(29, 13)
        Me.lbPort.TabIndex = 211
        Me.lbPort.Text = "Port:"
        '
        'lbPortName
        '
        Me.lbPortName.AutoSize = True
        Me.lbPortName.Location = New System.Drawing.Point(84, 49)
        Me.lbPortName.Name = "lbPortName"
        Me.lbPortName.Size = New System.Drawing.Size(43, 13)
        Me.lbPortName.TabIndex = 212
        Me.lbPortName.Text = "______"
        '
        'DBcheckItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(290, 136)
        Me.Controls.Add(Me.lbPortName)
        Me.Controls.Add(Me.lbPort)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnSelect)
        Me.Controls.Add(Me.cbBootDBHersteller)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "DBcheckItem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select Device"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents cbBootDBHersteller As System.Windows.Forms.ComboBox
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents lbPort As Label
    Friend WithEvents lbPortName As Label
End Class
