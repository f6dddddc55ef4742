Partial Class Start
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Start))
        Me.cbSub8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSub8.Enabled = False
        Me.cbSub8.FormattingEnabled = True
        Me.cbSub8.Location = New System.Drawing.Point(13, 582)
        Me.cbSub8.Name = "cbSub8"
        Me.cbSub8.Size = New System.Drawing.Size(70, 21)
        Me.cbSub8.TabIndex = 179
        Me.cbSub8.Visible = False
        '
        'cbSub7
        '
        Me.cbSub7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSub7.Enabled = False
        Me.cbSub7.FormattingEnabled = True
        Me.cbSub7.Location = New System.Drawing.Point(13, 517)
        Me.cbSub7.Name = "cbSub7"
        Me.cbSub7.Size = New System.Drawing.Size(70, 21)
        Me.cbSub7.TabIndex = 178
        Me.cbSub7.Visible = False
        '
        'cbSub6
        '
        Me.cbSub6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSub6.Enabled = False
        Me.cbSub6.FormattingEnabled = True
        Me.cbSub6.Location = New System.Drawing.Point(13, 452)
        Me.cbSub6.Name = "cbSub6"
        Me.cbSub6.Size = New System.Drawing.Size(70, 21)
        Me.cbSub6.TabIndex = 177
        Me.cbSub6.Visible = False
        '
        'cbSub5
        '
        Me.cbSub5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSub5.Enabled = False
        Me.cbSub5.FormattingEnabled = True
        Me.cbSub5.Location = New System.Drawing.Point(13, 387)
        Me.cbSub5.Name = "cbSub5"
        Me.cbSub5.Size = New System.Drawing.Size(70, 21)
        Me.cbSub5.TabIndex = 176
        Me.cbSub5.Visible = False
        '
        'cbSub4
        '
        Me.cbSub4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSub4.Enabled = False
        Me.cbSub4.FormattingEnabled = True
        Me.cbSub4.Items.AddRange(New Object() {""})
        Me.cbSub4.Location = New System.Drawing.Point(13, 322)
        Me.cbSub4.Name = "cbSub4"
        Me.cbSub4.Size = New System.Drawing.Size(70, 21)
        Me.cbSub4.TabIndex = 175
        Me.cbSub4.Visible = False
        '
        'cbSub3
        '
        Me.cbSub3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSub3.Enabled = False
        Me.cbSub3.FormattingEnabled = True
        Me.cbSub3.Items.AddRange(New Object() {""})
        Me.cbSub3.Location = New System.Drawing.Point(13, 257)
        Me.cbSub3.Name = "cbSub3"
        Me.cbSub3.Size = New System.Drawing.Size(70, 21)
        Me.cbSub3.TabIndex = 174
        Me.cbSub3.Visible = False
        '
        'cbSub2
        '
        Me.cbSub2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSub2.Enabled = False
        Me.cbSub2.FormattingEnabled = True
        Me.cbSub2.Items.AddRange(New Object() {""})
        Me.cbSub2.Location = New System.Drawing.Point(13, 192)
        Me.cbSub2.Name = "cbSub2"
        Me.cbSub2.Size = New System.Drawing.Size(70, 21)
        Me.cbSub2.TabIndex = 173
        Me.cbSub2.Visible = False
        '
        'cbSub1
        '
        Me.cbSub1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSub1.Enabled = False
        Me.cbSub1.FormattingEnabled = True
        Me.cbSub1.Location = New System.Drawing.Point(13, 127)
        Me.cbSub1.Name = "cbSub1"
        Me.cbSub1.Size = New System.Drawing.Size(70, 21)
        Me.cbSub1.TabIndex = 172
        '
        'lbRun8
        '
        Me.lbRun8.AutoSize = True
        Me.lbRun8.Location = New System.Drawing.Point(89, 558)
        Me.lbRun8.Name = "lbRun8"
        Me.lbRun8.Size = New System.Drawing.Size(16, 13)
        Me.lbRun8.TabIndex = 171
        Me.lbRun8.Text = "8:"
        Me.lbRun8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbRun8.Visible = False
        '
        'lbRun7
        '
        Me.lbRun7.AutoSize = True
        Me.lbRun7.Location = New System.Drawing.Point(89, 493)
        Me.lbRun7.Name = "lbRun7"
        Me.lbRun7.Size = New System.Drawing.Size(16, 13)
        Me.lbRun7.TabIndex = 170
        Me.lbRun7.Text = "7:"
        Me.lbRun7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbRun7.Visible = False
        '
        'lbRun6
        '
        Me.lbRun6.AutoSize = True
        Me.lbRun6.Location = New System.Drawing.Point(89, 428)
        Me.lbRun6.Name = "lbRun6"
        Me.lbRun6.Size = New System.Drawing.Size(16, 13)
        Me.lbRun6.TabIndex = 169
        Me.lbRun6.Text = "6:"
        Me.lbRun6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbRun6.Visible = False
        '
        'lbRun5
        '
        Me.lbRun5.AutoSize = True
        Me.lbRun5.Location = New System.Drawing.Point(89, 363)
        Me.lbRun5.Name = "lbRun5"
        Me.lbRun5.Size = New System.Drawing.Size(16, 13)
        Me.lbRun5.TabIndex = 168
        Me.lbRun5.Text = "5:"
        Me.lbRun5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbRun5.Visible = False
        '
        'lbRun4
        '
        Me.lbRun4.AutoSize = True
        Me.lbRun4.Location = New System.Drawing.Point(89, 298)
        Me.lbRun4.Name = "lbRun4"
        Me.lbRun4.Size = New System.Drawing.Size(16, 13)
        Me.lbRun4.TabIndex = 167
        Me.lbRun4.Text = "4:"
        Me.lbRun4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbRun4.Visible = False
        '
        'lbRun3
        '
        Me.lbRun3.AutoSize = True
        Me.lbRun3.Location = New System.Drawing.Point(89, 233)
        Me.lbRun3.Name = "lbRun3"
        Me.lbRun3.Size = New System.Drawing.Size(16, 13)
        Me.lbRun3.TabIndex = 166
        Me.lbRun3.Text = "3:"
        Me.lbRun3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbRun3.Visible = False
        '
        'lbRun2
        '
        Me.lbRun2.AutoSize = True
        Me.lbRun2.Location = New System.Drawing.Point(89, 168)
        Me.lbRun2.Name = "lbRun2"
        Me.lbRun2.Size = New System.Drawing.Size(16, 13)
        Me.lbRun2.TabIndex = 165
        Me.lbRun2.Text = "2:"
        Me.lbRun2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbRun2.Visible = False
        '
        'cbRun8
        '
        Me.cbRun8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRun8.FormattingEnabled = True
        Me.cbRun8.Items.AddRange(New Object() {"RS-1", "RS-2", "Eth. 1", "Eth. 2", "GPO 1", "GPO 2"})
        Me.cbRun8.Location = New System.Drawing.Point(13, 555)
        Me.cbRun8.Name = "cbRun8"
        Me.cbRun8.Size = New System.Drawing.Size(70, 21)
        Me.cbRun8.TabIndex = 164
        Me.cbRun8.Visible = False
        '
        'cbRun7
        '
        Me.cbRun7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRun7.FormattingEnabled = True
        Me.cbRun7.Items.AddRange(New Object() {"RS-1", "RS-2", "Eth. 1", "Eth. 2", "GPO 1", "GPO 2"})
        Me.cbRun7.Location = New System.Drawing.Point(13, 490)
        Me.cbRun7.Name = "cbRun7"
        Me.cbRun7.Size = New System.Drawing.Size(70, 21)
        Me.cbRun7.TabIndex = 163
        Me.cbRun7.Visible = False
        '
        'cbRun6
        '
        Me.cbRun6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRun6.FormattingEnabled = True
        Me.cbRun6.Items.AddRange(New Object() {"RS-1", "RS-2", "Eth. 1", "Eth. 2", "GPO 1", "GPO 2"})
        Me.cbRun6.Location = New System.Drawing.Point(13, 425)
        Me.cbRun6.Name = "cbRun6"
        Me.cbRun6.Size = New System.Drawing.Size(70, 21)
        Me.cbRun6.TabIndex = 162
        Me.cbRun6.Visible = False
        '
        'cbRun5
        '
        Me.cbRun5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRun5.FormattingEnabled = True
        Me.cbRun5.Items.AddRange(New Object() {"RS-1", "RS-2", "Eth. 1", "Eth. 2", "GPO 1", "GPO 2"})
        Me.cbRun5.Location = New System.Drawing.Point(13, 360)
        Me.cbRun5.Name = "cbRun5"
        Me.cbRun5.Size = New System.Drawing.Size(70, 21)
        Me.cbRun5.TabIndex = 161
        Me.cbRun5.Visible = False
        '
        'cbRun4
        '
        Me.cbRun4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRun4.FormattingEnabled = True
        Me.cbRun4.Items.AddRange(New Object() {"RS-1", "RS-2", "Eth. 1", "Eth. 2", "GPO 1", "GPO 2"})
        Me.cbRun4.Location = New System.Drawing.Point(13, 295)
        Me.cbRun4.Name = "cbRun4"
        Me.cbRun4.Size = New System.Drawing.Size(70, 21)
        Me.cbRun4.TabIndex = 160
        Me.cbRun4.Visible = False
        '
        'cbRun3
        '
        Me.cbRun3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRun3.FormattingEnabled = True
        Me.cbRun3.Items.AddRange(New Object() {"RS-1", "RS-2", "Eth. 1", "Eth. 2", "GPO 1", "GPO 2"})
        Me.cbRun3.Location = New System.Drawing.Point(13, 230)
        Me.cbRun3.Name = "cbRun3"
        Me.cbRun3.Size = New System.Drawing.Size(70, 21)
        Me.cbRun3.TabIndex = 159
        Me.cbRun3.Visible = False
        '
        'cbRun2
        '
        Me.cbRun2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRun2.FormattingEnabled = True
        Me.cbRun2.Items.AddRange(New Object() {"RS-1", "RS-2", "Eth. 1", "Eth. 2", "GPO 1", "GPO 2"})
        Me.cbRun2.Location = New System.Drawing.Point(13, 165)
        Me.cbRun2.Name = "cbRun2"
        Me.cbRun2.Size = New System.Drawing.Size(70, 21)
        Me.cbRun2.TabIndex = 158
        Me.cbRun2.Visible = False
        '
        'cbxRunHexSub8
        '
        Me.cbxRunHexSub8.AutoSize = True
        Me.cbxRunHexSub8.Enabled = False
        Me.cbxRunHexSub8.Location = New System.Drawing.Point(853, 584)
        Me.cbxRunHexSub8.Name = "cbxRunHexSub8"
        Me.cbxRunHexSub8.Size = New System.Drawing.Size(45, 17)
        Me.cbxRunHexSub8.TabIndex = 156
        Me.cbxRunHexSub8.Text = "Hex"
        Me.cbxRunHexSub8.UseVisualStyleBackColor = True
        Me.cbxRunHexSub8.Visible = False
        '
        'tbRunCommandSub8
        '
        Me.tbRunCommandSub8.Enabled = False
        Me.tbRunCommandSub8.Location = New System.Drawing.Point(497, 582)
        Me.tbRunCommandSub8.MaxLength = 40
        Me.tbRunCommandSub8.Name = "tbRunCommandSub8"
        Me.tbRunCommandSub8.Size = New System.Drawing.Size(350, 20)
        Me.tbRunCommandSub8.TabIndex = 155
        Me.tbRunCommandSub8.Visible = False
        '
        'cbRunCommandSub8
        '
        Me.cbRunCommandSub8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRunCommandSub8.Enabled = False
        Me.cbRunCommandSub8.FormattingEnabled = True
        Me.cbRunCommandSub8.Location = New System.Drawing.Point(227, 582)
        Me.cbRunCommandSub8.Name = "cbRunCommandSub8"
        Me.cbRunCommandSub8.Size = New System.Drawing.Size(250, 21)
        Me.cbRunCommandSub8.TabIndex = 154
        Me.cbRunCommandSub8.Visible = False
        '
        'cbxSub8
        '
        Me.cbxSub8.AutoSize = True
        Me.cbxSub8.Enabled = False
        Me.cbxSub8.Location = New System.Drawing.Point(111, 584)
        Me.cbxSub8.Name = "cbxSub8"
        Me.cbxSub8.Size = New System.Drawing.Size(95, 17)
        Me.cbxSub8.TabIndex = 153
        Me.cbxSub8.Text = "Sub Command"
        Me.cbxSub8.UseVisualStyleBackColor = True
        Me.cbxSub8.Visible = False
        '
        'cbxRunHex8
        '
        Me.cbxRunHex8.AutoSize = True
        Me.cbxRunHex8.Enabled = False
        Me.cbxRunHex8.Location = New System.Drawing.Point(853, 557)
        Me.cbxRunHex8.Name = "cbxRunHex8"
        Me.cbxRunHex8.Size = New System.Drawing.Size(45, 17)
        Me.cbxRunHex8.TabIndex = 152
        Me.cbxRunHex8.Text = "Hex"
        Me.cbxRunHex8.UseVisualStyleBackColor = True
        Me.cbxRunHex8.Visible = False
        '
        'mtbRunChannelName8
        '
        Me.mtbRunChannelName8.Location = New System.Drawing.Point(111, 555)
        Me.mtbRunChannelName8.Mask = "Aaaaaaaaaa"
        Me.mtbRunChannelName8.Name = "mtbRunChannelName8"
        Me.mtbRunChannelName8.Size = New System.Drawing.Size(110, 20)
        Me.mtbRunChannelName8.TabIndex = 151
        Me.mtbRunChannelName8.Visible = False
        '
        'tbRunCommand8
        '
        Me.tbRunCommand8.Enabled = False
        Me.tbRunCommand8.Location = New System.Drawing.Point(497, 555)
        Me.tbRunCommand8.MaxLength = 40
        Me.tbRunCommand8.Name = "tbRunCommand8"
        Me.tbRunCommand8.Size = New System.Drawing.Size(350, 20)
        Me.tbRunCommand8.TabIndex = 150
        Me.tbRunCommand8.Visible = False
        '
        'cbRunCommand8
        '
        Me.cbRunCommand8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRunCommand8.FormattingEnabled = True
        Me.cbRunCommand8.Location = New System.Drawing.Point(227, 555)
        Me.cbRunCommand8.Name = "cbRunCommand8"
        Me.cbRunCommand8.Size = New System.Drawing.Size(250, 21)
        Me.cbRunCommand8.TabIndex = 149
        Me.cbRunCommand8.Visible = False
        '
        'cbxRunHexSub7
        '
        Me.cbxRunHexSub7.AutoSize = True
        Me.cbxRunHexSub7.Enabled = False
        Me.cbxRunHexSub7.Location = New System.Drawing.Point(853, 519)
        Me.cbxRunHexSub7.Name = "cbxRunHexSub7"
        Me.cbxRunHexSub7.Size = New System.Drawing.Size(45, 17)
        Me.cbxRunHexSub7.TabIndex = 148
        Me.cbxRunHexSub7.Text = "Hex"
        Me.cbxRunHexSub7.UseVisualStyleBackColor = True
        Me.cbxRunHexSub7.Visible = False
        '
        'tbRunCommandSub7
        '
        Me.tbRunCommandSub7.Enabled = False
        Me.tbRunCommandSub7.Location = New System.Drawing.Point(497, 517)
        Me.tbRunCommandSub7.MaxLength = 40
        Me.tbRunCommandSub7.Name = "tbRunCommandSub7"
        Me.tbRunCommandSub7.Size = New System.Drawing.Size(350, 20)
        Me.tbRunCommandSub7.TabIndex = 147
        Me.tbRunCommandSub7.Visible = False
        '
        'cbRunCommandSub7
        '
        Me.cbRunCommandSub7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRunCommandSub7.Enabled = False
        Me.cbRunCommandSub7.FormattingEnabled = True
        Me.cbRunCommandSub7.Location = New System.Drawing.Point(227, 517)
        Me.cbRunCommandSub7.Name = "cbRunCommandSub7"
        Me.cbRunCommandSub7.Size = New System.Drawing.Size(250, 21)
        Me.cbRunCommandSub7.TabIndex = 146
        Me.cbRunCommandSub7.Visible = False
        '
        'cbxSub7
        '
        Me.cbxSub7.AutoSize = True
        Me.cbxSub7.Enabled = False
        Me.cbxSub7.Location = New System.Drawing.Point(111, 519)
        Me.cbxSub7.Name = "cbxSub7"
        Me.cbxSub7.Size = New System.Drawing.Size(95, 17)
        Me.cbxSub7.TabIndex = 145
        Me.cbxSub7.Text = "Sub Command"
        Me.cbxSub7.UseVisualStyleBackColor = True
        Me.cbxSub7.Visible = False
        '
        'cbxRunHex7
        '
        Me.cbxRunHex7.AutoSize = True
        Me.cbxRunHex7.Enabled = False
        Me.cbxRunHex7.Location = New System.Drawing.Point(853, 492)
        Me.cbxRunHex7.Name = "cbxRunHex7"
        Me.cbxRunHex7.Size = New System.Drawing.Size(45, 17)
        Me.cbxRunHex7.TabIndex = 144
        Me.cbxRunHex7.Text = "Hex"
        Me.cbxRunHex7.UseVisualStyleBackColor = True
        Me.cbxRunHex7.Visible = False
        '
        'mtbRunChannelName7
        '
        Me.mtbRunChannelName7.Location = New System.Drawing.Point(111, 490)
        Me.mtbRunChannelName7.Mask = "Aaaaaaaaaa"
        Me.mtbRunChannelName7.Name = "mtbRunChannelName7"
        Me.mtbRunChannelName7.Size = New System.Drawing.Size(110, 20)
        Me.mtbRunChannelName7.TabIndex = 143
        Me.mtbRunChannelName7.Visible = False
        '
        'tbRunCommand7
        '
        Me.tbRunCommand7.Enabled = False
        Me.tbRunCommand7.Location = New System.Drawing.Point(497, 490)
        Me.tbRunCommand7.MaxLength = 40
        Me.tbRunCommand7.Name = "tbRunCommand7"
        Me.tbRunCommand7.Size = New System.Drawing.Size(350, 20)
        Me.tbRunCommand7.TabIndex = 142
        Me.tbRunCommand7.Visible = False
        '
        'cbRunCommand7
        '
        Me.cbRunCommand7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRunCommand7.FormattingEnabled = True
        Me.cbRunCommand7.Location = New System.Drawing.Point(227, 490)
        Me.cbRunCommand7.Name = "cbRunCommand7"
        Me.cbRunCommand7.Size = New System.Drawing.Size(250, 21)
        Me.cbRunCommand7.TabIndex = 141
        Me.cbRunCommand7.Visible = False
        '
        'cbxRunHexSub6
        '
        Me.cbxRunHexSub6.AutoSize = True
        Me.cbxRunHexSub6.Enabled = False
        Me.cbxRunHexSub6.Location = New System.Drawing.Point(853, 454)
        Me.cbxRunHexSub6.Name = "cbxRunHexSub6"
        Me.cbxRunHexSub6.Size = New System.Drawing.Size(45, 17)
        Me.cbxRunHexSub6.TabIndex = 140
        Me.cbxRunHexSub6.Text = "Hex"
        Me.cbxRunHexSub6.UseVisualStyleBackColor = True
        Me.cbxRunHexSub6.Visible = False
        '
        'tbRunCommandSub6
        '
        Me.tbRunCommandSub6.Enabled = False
        Me.tbRunCommandSub6.Location = New System.Drawing.Point(497, 452)
        Me.tbRunCommandSub6.MaxLength = 40
        Me.tbRunCommandSub6.Name = "tbRunCommandSub6"
        Me.tbRunCommandSub6.Size = New System.Drawing.Size(350, 20)
        Me.tbRunCommandSub6.TabIndex = 139
        Me.tbRunCommandSub6.Visible = False
        '
        'cbRunCommandSub6
        '
        Me.cbRunCommandSub6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRunCommandSub6.Enabled = False
        Me.cbRunCommandSub6.FormattingEnabled = True
        Me.cbRunCommandSub6.Location = New System.Drawing.Point(227, 452)
        Me.cbRunCommandSub6.Name = "cbRunCommandSub6"
        Me.cbRunCommandSub6.Size = New System.Drawing.Size(250, 21)
        Me.cbRunCommandSub6.TabIndex = 138
        Me.cbRunCommandSub6.Visible = False
        '
        'cbxSub6
        '
        Me.cbxSub6.AutoSize = True
        Me.cbxSub6.Enabled = False
        Me.cbxSub6.Location = New System.Drawing.Point(111, 454)
        Me.cbxSub6.Name = "cbxSub6"
        Me.cbxSub6.Size = New System.Drawing.Size(95, 17)
        Me.cbxSub6.TabIndex = 137
        Me.cbxSub6.Text = "Sub Command"
        Me.cbxSub6.UseVisualStyleBackColor = True
        Me.cbxSub6.Visible = False
        '
        'cbxRunHex6
        '
        Me.cbxRunHex6.AutoSize = True
        Me.cbxRunHex6.Enabled = False
        Me.cbxRunHex6.Location = New System.Drawing.Point(853, 427)
        Me.cbxRunHex6.Name = "cbxRunHex6"
        Me.cbxRunHex6.Size = New System.Drawing.Size(45, 17)
        Me.cbxRunHex6.TabIndex = 136
        Me.cbxRunHex6.Text = "Hex"
        Me.cbxRunHex6.UseVisualStyleBackColor = True
        Me.cbxRunHex6.Visible = False
        '
        'mtbRunChannelName6
        '
        Me.mtbRunChannelName6.Location = New System.Drawing.Point(111, 425)
        Me.mtbRunChannelName6.Mask = "Aaaaaaaaaa"
        Me.mtbRunChannelName6.Name = "mtbRunChannelName6"
        Me.mtbRunChannelName6.Size = New System.Drawing.Size(110, 20)
        Me.mtbRunChannelName6.TabIndex = 135
        Me.mtbRunChannelName6.Visible = False
        '
        'tbRunCommand6
        '
        Me.tbRunCommand6.Enabled = False
        Me.tbRunCommand6.Location = New System.Drawing.Point(497, 425)
        Me.tbRunCommand6.MaxLength = 40
        Me.tbRunCommand6.Name = "tbRunCommand6"
        Me.tbRunCommand6.Size = New System.Drawing.Size(350, 20)
        Me.tbRunCommand6.TabIndex = 134
        Me.tbRunCommand6.Visible = False
        '
        'cbRunCommand6
        '
        Me.cbRunCommand6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRunCommand6.FormattingEnabled = True
        Me.cbRunCommand6.Location = New System.Drawing.Point(227, 425)
        Me.cbRunCommand6.Name = "cbRunCommand6"
        Me.cbRunCommand6.Size = New System.Drawing.Size(250, 21)
        Me.cbRunCommand6.TabIndex = 133
        Me.cbRunCommand6.Visible = False
        '
        'cbxRunHexSub5
        '
        Me.cbxRunHexSub5.AutoSize = True
        Me.cbxRunHexSub5.Enabled = False
        Me.cbxRunHexSub5.Location = New System.Drawing.Point(853, 389)
        Me.cbxRunHexSub5.Name = "cbxRunHexSub5"
        Me.cbxRunHexSub5.Size = New System.Drawing.Size(45, 17)
        Me.cbxRunHexSub5.TabIndex = 132
        Me.cbxRunHexSub5.Text = "Hex"
        Me.cbxRunHexSub5.UseVisualStyleBackColor = True
        Me.cbxRunHexSub5.Visible = False
        '
        'tbRunCommandSub5
        '
        Me.tbRunCommandSub5.Enabled = False
        Me.tbRunCommandSub5.Location = New System.Drawing.Point(497, 387)
        Me.tbRunCommandSub5.MaxLength = 40
        Me.tbRunCommandSub5.Name = "tbRunCommandSub5"
        Me.tbRunCommandSub5.Size = New System.Drawing.Size(350, 20)
        Me.tbRunCommandSub5.TabIndex = 131
        Me.tbRunCommandSub5.Visible = False
        '
        'cbRunCommandSub5
        '
        Me.cbRunCommandSub5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRunCommandSub5.Enabled = False
        Me.cbRunCommandSub5.FormattingEnabled = True
        Me.cbRunCommandSub5.Location = New System.Drawing.Point(227, 387)
        Me.cbRunCommandSub5.Name = "cbRunCommandSub5"
        Me.cbRunCommandSub5.Size = New System.Drawing.Size(250, 21)
        Me.cbRunCommandSub5.TabIndex = 130
        Me.cbRunCommandSub5.Visible = False
        '
        'cbxSub5
        '
        Me.cbxSub5.AutoSize = True
        Me.cbxSub5.Enabled = False
        Me.cbxSub5.Location = New System.Drawing.Point(111, 389)
        Me.cbxSub5.Name = "cbxSub5"
        Me.cbxSub5.Size = New System.Drawing.Size(95, 17)
        Me.cbxSub5.TabIndex = 129
        Me.cbxSub5.Text = "Sub Command"
        Me.cbxSub5.UseVisualStyleBackColor = True
        Me.cbxSub5.Visible = False
        '
        'cbxRunHex5
        '
        Me.cbxRunHex5.AutoSize = True
        Me.cbxRunHex5.Enabled = False
        Me.cbxRunHex5.Location = New System.Drawing.Point(853, 362)
        Me.cbxRunHex5.Name = "cbxRunHex5"
        Me.cbxRunHex5.Size = New System.Drawing.Size(45, 17)
        Me.cbxRunHex5.TabIndex = 128
        Me.cbxRunHex5.Text = "Hex"
        Me.cbxRunHex5.UseVisualStyleBackColor = True
        Me.cbxRunHex5.Visible = False
        '
        'mtbRunChannelName5
        '
        Me.mtbRunChannelName5.Location = New System.Drawing.Point(111, 360)
        Me.mtbRunChannelName5.Mask = "Aaaaaaaaaa"
        Me.mtbRunChannelName5.Name = "mtbRunChannelName5"
        Me.mtbRunChannelName5.Size = New System.Drawing.Size(110, 20)
        Me.mtbRunChannelName5.TabIndex = 127
        Me.mtbRunChannelName5.Visible = False
        '
        'tbRunCommand5
        '
        Me.tbRunCommand5.Enabled = False
        Me.tbRunCommand5.Location = New System.Drawing.Point(497, 360)
        Me.tbRunCommand5.MaxLength = 40
        Me.tbRunCommand5.Name = "tbRunCommand5"
        Me.tbRunCommand5.Size = New System.Drawing.Size(350, 20)
        Me.tbRunCommand5.TabIndex = 126
        Me.tbRunCommand5.Visible = False
        '
        'cbRunCommand5
        '
        Me.cbRunCommand5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRunCommand5.FormattingEnabled = True
        Me.cbRunCommand5.Location = New System.Drawing.Point(227, 360)
        Me.cbRunCommand5.Name = "cbRunCommand5"
        Me.cbRunCommand5.Size = New System.Drawing.Size(250, 21)
        Me.cbRunCommand5.TabIndex = 125
        Me.cbRunCommand5.Visible = False
        '
        'cbxRunHexSub4
        '
        Me.cbxRunHexSub4.AutoSize = True
        Me.cbxRunHexSub4.Enabled = False
        Me.cbxRunHexSub4.Location = New System.Drawing.Point(853, 324)
        Me.cbxRunHexSub4.Name = "cbxRunHexSub4"
        Me.cbxRunHexSub4.Size = New System.Drawing.Size(45, 17)
        Me.cbxRunHexSub4.TabIndex = 124
        Me.cbxRunHexSub4.Text = "Hex"
        Me.cbxRunHexSub4.UseVisualStyleBackColor = True
        Me.cbxRunHexSub4.Visible = False
        '
        'tbRunCommandSub4
        '
        Me.tbRunCommandSub4.Enabled = False
        Me.tbRunCommandSub4.Location = New System.Drawing.Point(497, 322)
        Me.tbRunCommandSub4.MaxLength = 40
        Me.tbRunCommandSub4.Name = "tbRunCommandSub4"
        Me.tbRunCommandSub4.Size = New System.Drawing.Size(350, 20)
        Me.tbRunCommandSub4.TabIndex = 123
        Me.tbRunCommandSub4.Visible = False
        '
        'cbRunCommandSub4
        '
        Me.cbRunCommandSub4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRunCommandSub4.Enabled = False
        Me.cbRunCommandSub4.FormattingEnabled = True
        Me.cbRunCommandSub4.Location = New System.Drawing.Point(227, 322)
        Me.cbRunCommandSub4.Name = "cbRunCommandSub4"
        Me.cbRunCommandSub4.Size = New System.Drawing.Size(250, 21)
        Me.cbRunCommandSub4.TabIndex = 122
        Me.cbRunCommandSub4.Visible = False
        '
        'cbxSub4
        '
        Me.cbxSub4.AutoSize = True
        Me.cbxSub4.Enabled = False
        Me.cbxSub4.Location = New System.Drawing.Point(111, 324)
        Me.cbxSub4.Name = "cbxSub4"
        Me.cbxSub4.Size = New System.Drawing.Size(95, 17)
        Me.cbxSub4.TabIndex = 121
        Me.cbxSub4.Text = "Sub Command"
        Me.cbxSub4.UseVisualStyleBackColor = True
        Me.cbxSub4.Visible = False
        '
        'cbxRunHex4
        '
        Me.cbxRunHex4.AutoSize = True
        Me.cbxRunHex4.Enabled = False
        Me.cbxRunHex4.Location = New System.Drawing.Point(853, 297)
        Me.cbxRunHex4.Name = "cbxRunHex4"
        Me.cbxRunHex4.Size = New System.Drawing.Size(45, 17)
        Me.cbxRunHex4.TabIndex = 120
        Me.cbxRunHex4.Text = "Hex"
        Me.cbxRunHex4.UseVisualStyleBackColor = True
        Me.cbxRunHex4.Visible = False
        '
        'mtbRunChannelName4
        '
        Me.mtbRunChannelName4.Location = New System.Drawing.Point(111, 295)
        Me.mtbRunChannelName4.Mask = "Aaaaaaaaaa"
        Me.mtbRunChannelName4.Name = "mtbRunChannelName4"
        Me.mtbRunChannelName4.Size = New System.Drawing.Size(110, 20)
        Me.mtbRunChannelName4.TabIndex = 119
        Me.mtbRunChannelName4.Visible = False
        '
        'tbRunCommand4
        '
        Me.tbRunCommand4.Enabled = False
        Me.tbRunCommand4.Location = New System.Drawing.Point(497, 295)
        Me.tbRunCommand4.MaxLength = 40
        Me.tbRunCommand4.Name = "tbRunCommand4"
        Me.tbRunCommand4.Size = New System.Drawing.Size(350, 20)
        Me.tbRunCommand4.TabIndex = 118
        Me.tbRunCommand4.Visible = False
        '
        'cbRunCommand4
        '
        Me.cbRunCommand4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRunCommand4.FormattingEnabled = True
        Me.cbRunCommand4.Location = New System.Drawing.Point(227, 295)
        Me.cbRunCommand4.Name = "cbRunCommand4"
        Me.cbRunCommand4.Size = New System.Drawing.Size(250, 21)
        Me.cbRunCommand4.TabIndex = 117
        Me.cbRunCommand4.Visible = False
        '
        'cbxRunHexSub3
        '
        Me.cbxRunHexSub3.AutoSize = True
        Me.cbxRunHexSub3.Enabled = False
        Me.cbxRunHexSub3.Location = New System.Drawing.Point(853, 259)
        Me.cbxRunHexSub3.Name = "cbxRunHexSub3"
        Me.cbxRunHexSub3.Size = New System.Drawing.Size(45, 17)
        Me.cbxRunHexSub3.TabIndex = 116
        Me.cbxRunHexSub3.Text = "Hex"
        Me.cbxRunHexSub3.UseVisualStyleBackColor = True
        Me.cbxRunHexSub3.Visible = False
        '
        'tbRunCommandSub3
        '
        Me.tbRunCommandSub3.Enabled = False
        Me.tbRunCommandSub3.Location = New System.Drawing.Point(497, 257)
        Me.tbRunCommandSub3.MaxLength = 40
        Me.tbRunCommandSub3.Name = "tbRunCommandSub3"
        Me.tbRunCommandSub3.Size = New System.Drawing.Size(350, 20)
        Me.tbRunCommandSub3.TabIndex = 115
        Me.tbRunCommandSub3.Visible = False
        '
        'cbRunCommandSub3
        '
        Me.cbRunCommandSub3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRunCommandSub3.Enabled = False
        Me.cbRunCommandSub3.FormattingEnabled = True
        Me.cbRunCommandSub3.Location = New System.Drawing.Point(227, 257)
        Me.cbRunCommandSub3.Name = "cbRunCommandSub3"
        Me.cbRunCommandSub3.Size = New System.Drawing.Size(250, 21)
        Me.cbRunCommandSub3.TabIndex = 114
        Me.cbRunCommandSub3.Visible = False
        '
        'cbxSub3
        '
        Me.cbxSub3.AutoSize = True
        Me.cbxSub3.Enabled = False
        Me.cbxSub3.Location = New System.Drawing.Point(111, 259)
        Me.cbxSub3.Name = "cbxSub3"
        Me.cbxSub3.Size = New System.Drawing.Size(95, 17)
        Me.cbxSub3.TabIndex = 113
        Me.cbxSub3.Text = "Sub Command"
        Me.cbxSub3.UseVisualStyleBackColor = True
        Me.cbxSub3.Visible = False
        '
        'cbxRunHex3
        '
        Me.cbxRunHex3.AutoSize = True
        Me.cbxRunHex3.Enabled = False
        Me.cbxRunHex3.Location = New System.Drawing.Point(853, 232)
        Me.cbxRunHex3.Name = "cbxRunHex3"
        Me.cbxRunHex3.Size = New System.Drawing.Size(45, 17)
        Me.cbxRunHex3.TabIndex = 112
        Me.cbxRunHex3.Text = "Hex"
        Me.cbxRunHex3.UseVisualStyleBackColor = True
        Me.cbxRunHex3.Visible = False
        '
        'mtbRunChannelName3
        '
        Me.mtbRunChannelName3.Location = New System.Drawing.Point(111, 230)
        Me.mtbRunChannelName3.Mask = "Aaaaaaaaaa"
        Me.mtbRunChannelName3.Name = "mtbRunChannelName3"
        Me.mtbRunChannelName3.Size = New System.Drawing.Size(110, 20)
        Me.mtbRunChannelName3.TabIndex = 111
        Me.mtbRunChannelName3.Visible = False
        '
        'tbRunCommand3
        '
        Me.tbRunCommand3.Enabled = False
        Me.tbRunCommand3.Location = New System.Drawing.Point(497, 230)
        Me.tbRunCommand3.MaxLength = 40
        Me.tbRunCommand3.Name = "tbRunCommand3"
        Me.tbRunCommand3.Size = New System.Drawing.Size(350, 20)
        Me.tbRunCommand3.TabIndex = 110
        Me.tbRunCommand3.Visible = False
        '
        'cbRunCommand3
        '
        Me.cbRunCommand3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRunCommand3.FormattingEnabled = True
        Me.cbRunCommand3.Location = New System.Drawing.Point(227, 230)
        Me.cbRunCommand3.Name = "cbRunCommand3"
        Me.cbRunCommand3.Size = New System.Drawing.Size(250, 21)
        Me.cbRunCommand3.TabIndex = 109
        Me.cbRunCommand3.Visible = False
        '
        'cbxRunHexSub2
        '
        Me.cbxRunHexSub2.AutoSize = True
        Me.cbxRunHexSub2.Enabled = False
        Me.cbxRunHexSub2.Location = New System.Drawing.Point(853, 194)
        Me.cbxRunHexSub2.Name = "cbxRunHexSub2"
        Me.cbxRunHexSub2.Size = New System.Drawing.Size(45, 17)
        Me.cbxRunHexSub2.TabIndex = 108
        Me.cbxRunHexSub2.Text = "Hex"
        Me.cbxRunHexSub2.UseVisualStyleBackColor = True
        Me.cbxRunHexSub2.Visible = False
        '
        'tbRunCommandSub2
        '
        Me.tbRunCommandSub2.Enabled = False
        Me.tbRunCommandSub2.Location = New System.Drawing.Point(497, 192)
        Me.tbRunCommandSub2.MaxLength = 40
        Me.tbRunCommandSub2.Name = "tbRunCommandSub2"
        Me.tbRunCommandSub2.Size = New System.Drawing.Size(350, 20)
        Me.tbRunCommandSub2.TabIndex = 107
        Me.tbRunCommandSub2.Visible = False
        '
        'cbRunCommandSub2
        '
        Me.cbRunCommandSub2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRunCommandSub2.Enabled = False
        Me.cbRunCommandSub2.FormattingEnabled = True
        Me.cbRunCommandSub2.Location = New System.Drawing.Point(227, 192)
        Me.cbRunCommandSub2.Name = "cbRunCommandSub2"
        Me.cbRunCommandSub2.Size = New System.Drawing.Size(250, 21)
        Me.cbRunCommandSub2.TabIndex = 106
        Me.cbRunCommandSub2.Visible = False
        '
        'cbxSub2
        '
        Me.cbxSub2.AutoSize = True
        Me.cbxSub2.Enabled = False
        Me.cbxSub2.Location = New System.Drawing.Point(111, 194)
        Me.cbxSub2.Name = "cbxSub2"
        Me.cbxSub2.Size = New System.Drawing.Size(95, 17)
        Me.cbxSub2.TabIndex = 105
        Me.cbxSub2.Text = "Sub Command"
        Me.cbxSub2.UseVisualStyleBackColor = True
        Me.cbxSub2.Visible = False
        '
        'cbxRunHex2
        '
        Me.cbxRunHex2.AutoSize = True
        Me.cbxRunHex2.Enabled = False
        Me.cbxRunHex2.Location = New System.Drawing.Point(853, 167)
        Me.cbxRunHex2.Name = "cbxRunHex2"
        Me.cbxRunHex2.Size = New System.Drawing.Size(45, 17)
        Me.cbxRunHex2.TabIndex = 104
        Me.cbxRunHex2.Text = "Hex"
        Me.cbxRunHex2.UseVisualStyleBackColor = True
        Me.cbxRunHex2.Visible = False
        '
        'mtbRunChannelName2
        '
        Me.mtbRunChannelName2.Location = New System.Drawing.Point(111, 165)
        Me.mtbRunChannelName2.Mask = "Aaaaaaaaaa"
        Me.mtbRunChannelName2.Name = "mtbRunChannelName2"
        Me.mtbRunChannelName2.Size = New System.Drawing.Size(110, 20)
        Me.mtbRunChannelName2.TabIndex = 103
        Me.mtbRunChannelName2.Visible = False
        '
        'tbRunCommand2
        '
        Me.tbRunCommand2.Enabled = False
        Me.tbRunCommand2.Location = New System.Drawing.Point(497, 165)
        Me.tbRunCommand2.MaxLength = 40
        Me.tbRunCommand2.Name = "tbRunCommand2"
        Me.tbRunCommand2.Size = New System.Drawing.Size(350, 20)
        Me.tbRunCommand2.TabIndex = 102
        Me.tbRunCommand2.Visible = False
        '
        'cbRunCommand2
        '
        Me.cbRunCommand2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRunCommand2.FormattingEnabled = True
        Me.cbRunCommand2.Location = New System.Drawing.Point(227, 165)
        Me.cbRunCommand2.Name = "cbRunCommand2"
        Me.cbRunCommand2.Size = New System.Drawing.Size(250, 21)
        Me.cbRunCommand2.TabIndex = 101
        Me.cbRunCommand2.Visible = False
        '
        'cbxRunHexSub1
        '
        Me.cbxRunHexSub1.AutoSize = True
        Me.cbxRunHexSub1.Enabled = False
        Me.cbxRunHexSub1.Location = New System.Drawing.Point(853, 129)
        Me.cbxRunHexSub1.Name = "cbxRunHexSub1"
        Me.cbxRunHexSub1.Size = New System.Drawing.Size(45, 17)
        Me.cbxRunHexSub1.TabIndex = 100
        Me.cbxRunHexSub1.Text = "Hex"
        Me.cbxRunHexSub1.UseVisualStyleBackColor = True
        '
        'tbRunCommandSub1
        '
        Me.tbRunCommandSub1.Enabled = False
        Me.tbRunCommandSub1.Location = New System.Drawing.Point(497, 127)
        Me.tbRunCommandSub1.MaxLength = 40
        Me.tbRunCommandSub1.Name = "tbRunCommandSub1"
        Me.tbRunCommandSub1.Size = New System.Drawing.Size(350, 20)
        Me.tbRunCommandSub1.TabIndex = 99
        '
        'cbRunCommandSub1
        '
        Me.cbRunCommandSub1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRunCommandSub1.Enabled = False
        Me.cbRunCommandSub1.FormattingEnabled = True
        Me.cbRunCommandSub1.Location = New System.Drawing.Point(227, 127)
        Me.cbRunCommandSub1.Name = "cbRunCommandSub1"
        Me.cbRunCommandSub1.Size = New System.Drawing.Size(250, 21)
        Me.cbRunCommandSub1.TabIndex = 98
        '
        'lbRun1
        '
        Me.lbRun1.AutoSize = True
        Me.lbRun1.Location = New System.Drawing.Point(89, 103)
        Me.lbRun1.Name = "lbRun1"
        Me.lbRun1.Size = New System.Drawing.Size(16, 13)
        Me.lbRun1.TabIndex = 97
        Me.lbRun1.Text = "1:"
        Me.lbRun1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbxSub1
        '
        Me.cbxSub1.AutoSize = True
        Me.cbxSub1.Enabled = False
        Me.cbxSub1.Location = New System.Drawing.Point(111, 129)
        Me.cbxSub1.Name = "cbxSub1"
        Me.cbxSub1.Size = New System.Drawing.Size(95, 17)
        Me.cbxSub1.TabIndex = 96
        Me.cbxSub1.Text = "Sub Command"
        Me.cbxSub1.UseVisualStyleBackColor = True
        '
        'cbRun1
        '
        Me.cbRun1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRun1.FormattingEnabled = True
        Me.cbRun1.Items.AddRange(New Object() {"RS-1", "RS-2", "Eth. 1", "Eth. 2", "GPO 1", "GPO 2"})
        Me.cbRun1.Location = New System.Drawing.Point(13, 100)
        Me.cbRun1.Name = "cbRun1"
        Me.cbRun1.Size = New System.Drawing.Size(70, 21)
        Me.cbRun1.TabIndex = 95
        '
        'lbRunPort
        '
        Me.lbRunPort.AutoSize = True
        Me.lbRunPort.Location = New System.Drawing.Point(10, 84)
        Me.lbRunPort.Name = "lbRunPort"
        Me.lbRunPort.Size = New System.Drawing.Size(26, 13)
        Me.lbRunPort.TabIndex = 94
        Me.lbRunPort.Text = "Port"
        Me.lbRunPort.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbAmountCHRun
        '
        Me.lbAmountCHRun.AutoSize = True
        Me.lbAmountCHRun.Location = New System.Drawing.Point(205, 62)
        Me.lbAmountCHRun.Name = "lbAmountCHRun"
        Me.lbAmountCHRun.Size = New System.Drawing.Size(88, 13)
        Me.lbAmountCHRun.TabIndex = 93
        Me.lbAmountCHRun.Text = "Amount Channel:"
        Me.lbAmountCHRun.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbAnzCh
        '
        Me.cbAnzCh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAnzCh.FormattingEnabled = True
        Me.cbAnzCh.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.cbAnzCh.Location = New System.Drawing.Point(299, 59)
        Me.cbAnzCh.Name = "cbAnzCh"
        Me.cbAnzCh.Size = New System.Drawing.Size(44, 21)
        Me.cbAnzCh.TabIndex = 92
        '
        'btnSendRunning
        '
        Me.btnSendRunning.Location = New System.Drawing.Point(9, 57)
        Me.btnSendRunning.Name = "btnSendRunning"
        Me.btnSendRunning.Size = New System.Drawing.Size(135, 23)
        Me.btnSendRunning.TabIndex = 91
        Me.btnSendRunning.Text = "Send Running Settings"
        Me.btnSendRunning.UseVisualStyleBackColor = True
        '
        'btnRunEdit
        '
        Me.btnRunEdit.Location = New System.Drawing.Point(782, 71)
        Me.btnRunEdit.Name = "btnRunEdit"
        Me.btnRunEdit.Size = New System.Drawing.Size(65, 23)
        Me.btnRunEdit.TabIndex = 90
        Me.btnRunEdit.Text = "Edit Mode"
        Me.btnRunEdit.UseVisualStyleBackColor = True
        '
        'cbxRunHex1
        '
        Me.cbxRunHex1.AutoSize = True
        Me.cbxRunHex1.Enabled = False
        Me.cbxRunHex1.Location = New System.Drawing.Point(853, 102)
        Me.cbxRunHex1.Name = "cbxRunHex1"
        Me.cbxRunHex1.Size = New System.Drawing.Size(45, 17)
        Me.cbxRunHex1.TabIndex = 89
        Me.cbxRunHex1.Text = "Hex"
        Me.cbxRunHex1.UseVisualStyleBackColor = True
        '
        'lbRunDevice2
        '
        Me.lbRunDevice2.AutoSize = True
        Me.lbRunDevice2.Location = New System.Drawing.Point(265, 28)
        Me.lbRunDevice2.Name = "lbRunDevice2"
        Me.lbRunDevice2.Size = New System.Drawing.Size(0, 13)
        Me.lbRunDevice2.TabIndex = 88
        '
        'lbRunDevice1
        '
        Me.lbRunDevice1.AutoSize = True
        Me.lbRunDevice1.Location = New System.Drawing.Point(265, 12)
        Me.lbRunDevice1.Name = "lbRunDevice1"
        Me.lbRunDevice1.Size = New System.Drawing.Size(0, 13)
        Me.lbRunDevice1.TabIndex = 87
        '
        'btnGetRunning
        '
        Me.btnGetRunning.Location = New System.Drawing.Point(9, 28)
        Me.btnGetRunning.Name = "btnGetRunning"
        Me.btnGetRunning.Size = New System.Drawing.Size(135, 23)
        Me.btnGetRunning.TabIndex = 86
        Me.btnGetRunning.Text = "Get Running Settings"
        Me.btnGetRunning.UseVisualStyleBackColor = True
        '
        'lbRunRS2
        '
        Me.lbRunRS2.AutoSize = True
        Me.lbRunRS2.Location = New System.Drawing.Point(205, 28)
        Me.lbRunRS2.Name = "lbRunRS2"
        Me.lbRunRS2.Size = New System.Drawing.Size(56, 13)
        Me.lbRunRS2.TabIndex = 85
        Me.lbRunRS2.Text = "RS-Port 2:"
        '
        'lbRunRS1
        '
        Me.lbRunRS1.AutoSize = True
        Me.lbRunRS1.Location = New System.Drawing.Point(205, 12)
        Me.lbRunRS1.Name = "lbRunRS1"
        Me.lbRunRS1.Size = New System.Drawing.Size(56, 13)
        Me.lbRunRS1.TabIndex = 84
        Me.lbRunRS1.Text = "RS-Port 1:"
        '
        'mtbRunChannelName1
        '
        Me.mtbRunChannelName1.Location = New System.Drawing.Point(111, 100)
        Me.mtbRunChannelName1.Mask = "Aaaaaaaaaa"
        Me.mtbRunChannelName1.Name = "mtbRunChannelName1"
        Me.mtbRunChannelName1.Size = New System.Drawing.Size(110, 20)
        Me.mtbRunChannelName1.TabIndex = 82
        '
        'lbRunName1
        '
        Me.lbRunName1.AutoSize = True
        Me.lbRunName1.Location = New System.Drawing.Point(108, 82)
        Me.lbRunName1.Name = "lbRunName1"
        Me.lbRunName1.Size = New System.Drawing.Size(80, 13)
        Me.lbRunName1.TabIndex = 81
        Me.lbRunName1.Text = "Channel Name:"
        '
        'tbRunCommand1
        '
        Me.tbRunCommand1.Enabled = False
        Me.tbRunCommand1.Location = New System.Drawing.Point(497, 100)
        Me.tbRunCommand1.MaxLength = 40
        Me.tbRunCommand1.Name = "tbRunCommand1"
        Me.tbRunCommand1.Size = New System.Drawing.Size(350, 20)
        Me.tbRunCommand1.TabIndex = 80
        '
        'cbRunCommand1
        '
        Me.cbRunCommand1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRunCommand1.FormattingEnabled = True
        Me.cbRunCommand1.Location = New System.Drawing.Point(227, 100)
        Me.cbRunCommand1.Name = "cbRunCommand1"
        Me.cbRunCommand1.Size = New System.Drawing.Size(250, 21)
        Me.cbRunCommand1.TabIndex = 74
        '
        'lbRunProcess
        '
        Me.lbRunProcess.AutoSize = True
        Me.lbRunProcess.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRunProcess.Location = New System.Drawing.Point(6, 3)
        Me.lbRunProcess.Name = "lbRunProcess"
        Me.lbRunProcess.Size = New System.Drawing.Size(88, 13)
        Me.lbRunProcess.TabIndex = 68
        Me.lbRunProcess.Text = "Running Process"
        '
        'cbSerialPort
        '
        Me.cbSerialPort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSerialPort.FormattingEnabled = True
        Me.cbSerialPort.Location = New System.Drawing.Point(799, 34)
        Me.cbSerialPort.Name = "cbSerialPort"
        Me.cbSerialPort.Size = New System.Drawing.Size(78, 21)
        Me.cbSerialPort.TabIndex = 3
        '
        'KategorieTableAdapter
        '
        Me.KategorieTableAdapter.ClearBeforeFill = True
        '
        'GeräteTableAdapter
        '
        Me.GeräteTableAdapter.ClearBeforeFill = True
        '
        'BtnSerialPort
        '
        Me.BtnSerialPort.Location = New System.Drawing.Point(883, 33)
        Me.BtnSerialPort.Name = "BtnSerialPort"
        Me.BtnSerialPort.Size = New System.Drawing.Size(99, 23)
        Me.BtnSerialPort.TabIndex = 17
        Me.BtnSerialPort.Text = "Open Serial Port"
        Me.BtnSerialPort.UseVisualStyleBackColor = True
        '
        'TextBox6
        '
        Me.TextBox6.Enabled = False
        Me.TextBox6.Location = New System.Drawing.Point(420, 33)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(214, 20)
        Me.TextBox6.TabIndex = 15
        Me.TextBox6.Visible = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.pbProgressBar})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 690)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1508, 28)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 44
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
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(920, 23)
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
        'TimerProgressbar
        '
        Me.TimerProgressbar.Interval = 400
        '
        'ActivateBtnTimer
        '
        Me.ActivateBtnTimer.Interval = 6000
        '
        'GeräteBindingSource
        '
        Me.GeräteBindingSource.DataMember = "Geräte"
        Me.GeräteBindingSource.DataSource = Me.SynoraDB
        '
        'BefehleTableAdapter
        '
        Me.BefehleTableAdapter.ClearBeforeFill = True
        '
        'BefehleNameTableAdapter
        '
        Me.BefehleNameTableAdapter.ClearBeforeFill = True
        '
        'BefehleTypTableAdapter
        '
        Me.BefehleTypTableAdapter.ClearBeforeFill = True
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ShowAlways = True
        '
        'btnGetAll
        '
        Me.btnGetAll.Location = New System.Drawing.Point(600, 33)
        Me.btnGetAll.Name = "btnGetAll"
        Me.btnGetAll.Size = New System.Drawing.Size(102, 23)
        Me.btnGetAll.TabIndex = 45
        Me.btnGetAll.Text = "Get All Settings"
        Me.btnGetAll.UseVisualStyleBackColor = True
        '
        'TimerXPico
        '
        Me.TimerXPico.Interval = 50
        '
        'BWSetEth
        '
        Me.BWSetEth.WorkerSupportsCancellation = True
        '
        'BWGetEth
        '
        Me.BWGetEth.WorkerSupportsCancellation = True
        '
        'TimerSetGetDSP
        '
        Me.TimerSetGetDSP.Interval = 150
        '
        'rtbEth2
        '
        Me.rtbEth2.Location = New System.Drawing.Point(1334, 158)
        Me.rtbEth2.Name = "rtbEth2"
        Me.rtbEth2.Size = New System.Drawing.Size(174, 82)
        Me.rtbEth2.TabIndex = 46
        Me.rtbEth2.Text = ""
        '
        'rtbEth1
        '
        Me.rtbEth1.Location = New System.Drawing.Point(1334, 66)
        Me.rtbEth1.Name = "rtbEth1"
        Me.rtbEth1.Size = New System.Drawing.Size(174, 82)
        Me.rtbEth1.TabIndex = 47
        Me.rtbEth1.Text = ""
        '
        'lbGPO1
        '
        Me.lbGPO1.AutoSize = True
        Me.lbGPO1.Location = New System.Drawing.Point(1153, 260)
        Me.lbGPO1.Name = "lbGPO1"
        Me.lbGPO1.Size = New System.Drawing.Size(36, 13)
        Me.lbGPO1.TabIndex = 48
        Me.lbGPO1.Text = "GPO1"
        '
        'lbGPO2
        '
        Me.lbGPO2.AutoSize = True
        Me.lbGPO2.Location = New System.Drawing.Point(1347, 260)
        Me.lbGPO2.Name = "lbGPO2"
        Me.lbGPO2.Size = New System.Drawing.Size(36, 13)
        Me.lbGPO2.TabIndex = 49
        Me.lbGPO2.Text = "GPO2"
        '
        'btnSendAll
        '
        Me.btnSendAll.Location = New System.Drawing.Point(483, 33)
        Me.btnSendAll.Name = "btnSendAll"
        Me.btnSendAll.Size = New System.Drawing.Size(102, 23)
        Me.btnSendAll.TabIndex = 50
        Me.btnSendAll.Text = "Send All Settings"
        Me.btnSendAll.UseVisualStyleBackColor = True
        '
        'tbFWVersion
        '
        Me.tbFWVersion.Location = New System.Drawing.Point(719, 35)
        Me.tbFWVersion.Name = "tbFWVersion"
        Me.tbFWVersion.Size = New System.Drawing.Size(74, 20)
        Me.tbFWVersion.TabIndex = 51
        Me.tbFWVersion.Visible = False
        '
        'BWSendAllCmd
        '
        Me.BWSendAllCmd.WorkerSupportsCancellation = True
        '
        'BWSendInfo
        '
        Me.BWSendInfo.WorkerSupportsCancellation = True
        '
        'BWSendRS
        '
        Me.BWSendRS.WorkerSupportsCancellation = True
        '
        'BWSendBoot
        '
        Me.BWSendBoot.WorkerSupportsCancellation = True
        '
        'BWSendRunning
        '
        Me.BWSendRunning.WorkerSupportsCancellation = True
        '
        'BWSendShtd
        '
        Me.BWSendShtd.WorkerSupportsCancellation = True
        '
        'BWGetAllCmd
        '
        Me.BWGetAllCmd.WorkerSupportsCancellation = True
        '
        'BWGetShtd
        '
        Me.BWGetShtd.WorkerSupportsCancellation = True
        '
        'BWGetRunning
        '
        Me.BWGetRunning.WorkerSupportsCancellation = True
        '
        'BWGetBoot
        '
        Me.BWGetBoot.WorkerSupportsCancellation = True
        '
        'BWGetInfo
        '
        Me.BWGetInfo.WorkerSupportsCancellation = True
        '
        'lbTestmode
        '
        Me.lbTestmode.AutoSize = True
        Me.lbTestmode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTestmode.ForeColor = System.Drawing.Color.Red
        Me.lbTestmode.Location = New System.Drawing.Point(21, 34)
        Me.lbTestmode.Name = "lbTestmode"
        Me.lbTestmode.Size = New System.Drawing.Size(280, 16)
        Me.lbTestmode.TabIndex = 52
        Me.lbTestmode.Text = "Close Testmode to set / get settings of Synora!"
        Me.lbTestmode.Visible = False
        '
        'Start
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1009, 725)
        Me.Controls.Add(Me.lbTestmode)
        Me.Controls.Add(Me.tbFWVersion)
        Me.Controls.Add(Me.btnSendAll)
        Me.Controls.Add(Me.btnGetAll)
        Me.Controls.Add(Me.rtbSerial1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.lbGPO2)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.BtnSerialPort)
        Me.Controls.Add(Me.rtbSerial2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.tcSynora)
        Me.Controls.Add(Me.cbSerialPort)
        Me.Controls.Add(Me.rtbEth1)
        Me.Controls.Add(Me.rtbEth2)
        Me.Controls.Add(Me.lbGPO1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Start"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Northwind Devices: Synora Configuration Software"
        Me.tpBoot.ResumeLayout(False)
        Me.tpBoot.PerformLayout()
        Me.tpShtd.ResumeLayout(False)
        Me.tpShtd.PerformLayout()
        Me.tpIdle.ResumeLayout(False)
        Me.tpIdle.PerformLayout()
        Me.gbDeviceDescription.ResumeLayout(False)
        Me.gbDeviceDescription.PerformLayout()
        Me.gbVolume.ResumeLayout(False)
        Me.gbVolume.PerformLayout()
        Me.gbVolPreview.ResumeLayout(False)
        Me.gbVolPreview.PerformLayout()
        Me.gbDisplay.ResumeLayout(False)
        Me.gbDisplay.PerformLayout()
        CType(Me.pbScreen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbSynora, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.gbRS1.ResumeLayout(False)
        Me.gbRS1.PerformLayout()
        CType(Me.KategorieBindingSourceDev1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SynoraDB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbRS2.ResumeLayout(False)
        Me.gbRS2.PerformLayout()
        CType(Me.KategorieBindingSourceDev2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpGeneral.ResumeLayout(False)
        Me.tpGeneral.PerformLayout()
        Me.gbMediaControl.ResumeLayout(False)
        Me.gbMediaControl.PerformLayout()
        Me.gbDebug.ResumeLayout(False)
        Me.gbEth2.ResumeLayout(False)
        Me.gbEth2.PerformLayout()
        CType(Me.KategorieBindingSourceDev4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbEth1.ResumeLayout(False)
        Me.gbEth1.PerformLayout()
        CType(Me.KategorieBindingSourceDev3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLogo1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tcSynora.ResumeLayout(False)
        Me.tpEthernet.ResumeLayout(False)
        Me.gbNetworkSetup.ResumeLayout(False)
        Me.gbEthernet2.ResumeLayout(False)
        Me.gbSetEth2.ResumeLayout(False)
        Me.gbSetEth2.PerformLayout()
        Me.gbGetEth2.ResumeLayout(False)
        Me.gbGetEth2.PerformLayout()
        Me.gbEthernet1.ResumeLayout(False)
        Me.gbSetEth1.ResumeLayout(False)
        Me.gbSetEth1.PerformLayout()
        Me.gbGetEth1.ResumeLayout(False)
        Me.gbGetEth1.PerformLayout()
        Me.gbArvigoSetIP.ResumeLayout(False)
        Me.gbArvigoSetIP.PerformLayout()
        Me.gbSetIP.ResumeLayout(False)
        Me.gbSetxPicoIP.ResumeLayout(False)
        Me.gbSetxPicoIP.PerformLayout()
        Me.gbNetworkAdapter.ResumeLayout(False)
        Me.gbFindEthernet.ResumeLayout(False)
        Me.tpRun.ResumeLayout(False)
        Me.tpRun.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.GeräteBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
