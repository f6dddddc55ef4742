Partial Class Start
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        '
        'gbDeviceDescription
        '
        gbDeviceDescription.Text = "Device Description"
        '
        'mtbDevNameEth1
        '
        mtbDevNameEth1.Location = New Point(131, 67)
        mtbDevNameEth1.Mask = "aaaaaaaaaaaaaaaaaaaa"
        mtbDevNameEth1.Name = "mtbDevNameEth1"
        mtbDevNameEth1.Size = New Size(199, 20)
        mtbDevNameEth1.TabIndex = 28
        '
        'lbNameDevEth1
        '
        lbNameDevEth1.AutoSize = True
        lbNameDevEth1.Location = New Point(7, 70)
        lbNameDevEth1.Name = "lbNameDevEth1"
        lbNameDevEth1.Size = New Size(124, 13)
        lbNameDevEth1.TabIndex = 30
        lbNameDevEth1.Text = "Ethernet 1 Device Name"
        '
        'lbNameDevEth2
        '
        lbNameDevEth2.AutoSize = True
        lbNameDevEth2.Location = New Point(7, 96)
        lbNameDevEth2.Name = "lbNameDevEth2"
        lbNameDevEth2.Size = New Size(124, 13)
        lbNameDevEth2.TabIndex = 31
        lbNameDevEth2.Text = "Ethernet 2 Device Name"
        '
        'mtbDevNameEth2
        '
        mtbDevNameEth2.Location = New Point(131, 93)
        mtbDevNameEth2.Mask = "aaaaaaaaaaaaaaaaaaaa"
        mtbDevNameEth2.Name = "mtbDevNameEth2"
        mtbDevNameEth2.Size = New Size(199, 20)
        mtbDevNameEth2.TabIndex = 29
        '
        'mtbDevNameRS1
        '
        mtbDevNameRS1.Location = New Point(131, 15)
        mtbDevNameRS1.Mask = "aaaaaaaaaaaaaaaaaaaa"
        mtbDevNameRS1.Name = "mtbDevNameRS1"
        mtbDevNameRS1.Size = New Size(199, 20)
        mtbDevNameRS1.TabIndex = 14
        '
        'lbNameDevRS1
        '
        lbNameDevRS1.AutoSize = True
        lbNameDevRS1.Location = New Point(7, 18)
        lbNameDevRS1.Name = "lbNameDevRS1"
        lbNameDevRS1.Size = New Size(121, 13)
        lbNameDevRS1.TabIndex = 26
        lbNameDevRS1.Text = "RS-Port 1 Device Name"
        '
        'lbNameDevRS2
        '
        lbNameDevRS2.AutoSize = True
        lbNameDevRS2.Location = New Point(7, 44)
        lbNameDevRS2.Name = "lbNameDevRS2"
        lbNameDevRS2.Size = New Size(121, 13)
        lbNameDevRS2.TabIndex = 27
        lbNameDevRS2.Text = "RS-Port 2 Device Name"
        '
        'mtbDevNameRS2
        '
        mtbDevNameRS2.Location = New Point(131, 41)
        mtbDevNameRS2.Mask = "aaaaaaaaaaaaaaaaaaaa"
        mtbDevNameRS2.Name = "mtbDevNameRS2"
        mtbDevNameRS2.Size = New Size(199, 20)
        mtbDevNameRS2.TabIndex = 15
        '
        'gbVolume
        '
        gbVolume.Controls.Add(cbIncDecHex)
        gbVolume.Controls.Add(cbVolLinLog)
        gbVolume.Controls.Add(lbVolLinLog)
        gbVolume.Controls.Add(gbVolPreview)
        gbVolume.Controls.Add(lbDisplayType)
        gbVolume.Controls.Add(cbDisplay)
        gbVolume.Controls.Add(tbVolCmdPart2)
        gbVolume.Controls.Add(cbBuzzer)
        gbVolume.Controls.Add(lbBuzzer)
        gbVolume.Controls.Add(lbDisplayID)
        gbVolume.Controls.Add(tbVolCmdPart1)
        gbVolume.Controls.Add(mtbDisplayID)
        gbVolume.Controls.Add(lbNECid)
        gbVolume.Controls.Add(mtbBootVol)
        gbVolume.Controls.Add(lbDisplayIDDec)
        gbVolume.Controls.Add(mtbMaxVol)
        gbVolume.Controls.Add(lbBootVol)
        gbVolume.Controls.Add(mtbMinVol)
        gbVolume.Controls.Add(lbVolRSPort)
        gbVolume.Controls.Add(cbVolSerialPort)
        gbVolume.Controls.Add(lbVolCmdPart1)
        gbVolume.Controls.Add(lbMinVol)
        gbVolume.Controls.Add(lbVolCmdPart2)
        gbVolume.Controls.Add(lbMaxVol)
        gbVolume.Location = New Point(153, 193)
        gbVolume.Name = "gbVolume"
        gbVolume.Size = New Size(540, 279)
        gbVolume.TabIndex = 51
        gbVolume.TabStop = False
        gbVolume.Text = "Volume Settings"
        '
        'cbIncDecHex
        '
        cbIncDecHex.AutoSize = True
        cbIncDecHex.Location = New Point(270, 69)
        cbIncDecHex.Name = "cbIncDecHex"
        cbIncDecHex.Size = New Size(45, 17)
        cbIncDecHex.TabIndex = 53
        cbIncDecHex.Text = "Hex"
        cbIncDecHex.UseVisualStyleBackColor = True
        '
        'cbVolLinLog
        '
        cbVolLinLog.DropDownStyle = ComboBoxStyle.DropDownList
        cbVolLinLog.FormattingEnabled = True
        cbVolLinLog.Items.AddRange(New Object() {"Logarithm", "Linear"})
        cbVolLinLog.Location = New Point(131, 146)
        cbVolLinLog.Name = "cbVolLinLog"
        cbVolLinLog.Size = New Size(82, 21)
        cbVolLinLog.TabIndex = 54
        '
        'lbVolLinLog
        '
        lbVolLinLog.AutoSize = True
        lbVolLinLog.Location = New Point(7, 149)
        lbVolLinLog.Name = "lbVolLinLog"
        lbVolLinLog.Size = New Size(88, 13)
        lbVolLinLog.TabIndex = 53
        lbVolLinLog.Text = "Volume Lin / Log"
        '
        'gbVolPreview
        '
        gbVolPreview.Controls.Add(tbVolPreview)
        gbVolPreview.Controls.Add(btnVolPreview)
        gbVolPreview.Location = New Point(321, 12)
        gbVolPreview.Name = "gbVolPreview"
        gbVolPreview.Size = New Size(212, 76)
        gbVolPreview.TabIndex = 52
        gbVolPreview.TabStop = False
        gbVolPreview.Text = "Volume Command Preview"
        gbVolPreview.Visible = False
        '
        'tbVolPreview
        '
        tbVolPreview.Enabled = False
        tbVolPreview.Location = New Point(8, 19)
        tbVolPreview.Name = "tbVolPreview"
        tbVolPreview.Size = New Size(198, 20)
        tbVolPreview.TabIndex = 51
        '
        'btnVolPreview
        '
        btnVolPreview.Location = New Point(131, 45)
        btnVolPreview.Name = "btnVolPreview"
        btnVolPreview.Size = New Size(75, 23)
        btnVolPreview.TabIndex = 50
        btnVolPreview.Text = "Preview"
        btnVolPreview.UseVisualStyleBackColor = True
        '
        'lbDisplayType
        '
        lbDisplayType.AutoSize = True
        lbDisplayType.Location = New Point(7, 18)
        lbDisplayType.Name = "lbDisplayType"
        lbDisplayType.Size = New Size(72, 13)
        lbDisplayType.TabIndex = 42
        lbDisplayType.Text = "Display Brand"
        '
        'cbDisplay
        '
        cbDisplay.DropDownStyle = ComboBoxStyle.DropDownList
        cbDisplay.FormattingEnabled = True
        cbDisplay.Items.AddRange(New Object() {"Custom", "NEC", "Samsung", "Sony", "none", "inc / dec"})
        cbDisplay.Location = New Point(131, 15)
        cbDisplay.Name = "cbDisplay"
        cbDisplay.Size = New Size(82, 21)
        cbDisplay.TabIndex = 43
        '
        'tbVolCmdPart2
        '
        tbVolCmdPart2.Location = New Point(131, 120)
        tbVolCmdPart2.MaxLength = 40
        tbVolCmdPart2.Name = "tbVolCmdPart2"
        tbVolCmdPart2.Size = New Size(254, 20)
        tbVolCmdPart2.TabIndex = 49
        '
        'cbBuzzer
        '
        cbBuzzer.DropDownStyle = ComboBoxStyle.DropDownList
        cbBuzzer.FormattingEnabled = True
        cbBuzzer.Items.AddRange(New Object() {"Off", "On"})
        cbBuzzer.Location = New Point(131, 249)
        cbBuzzer.Name = "cbBuzzer"
        cbBuzzer.Size = New Size(82, 21)
        cbBuzzer.TabIndex = 13
        '
        'lbBuzzer
        '
        lbBuzzer.AutoSize = True
        lbBuzzer.Location = New Point(7, 252)
        lbBuzzer.Name = "lbBuzzer"
        lbBuzzer.Size = New Size(46, 13)
        lbBuzzer.TabIndex = 40
        lbBuzzer.Text = "Tweeter"
        '
        'lbDisplayID
        '
        lbDisplayID.AutoSize = True
        lbDisplayID.Location = New Point(7, 44)
        lbDisplayID.Name = "lbDisplayID"
        lbDisplayID.Size = New Size(55, 13)
        lbDisplayID.TabIndex = 44
        lbDisplayID.Text = "Display ID"
        '
        'tbVolCmdPart1
        '
        tbVolCmdPart1.Location = New Point(131, 94)
        tbVolCmdPart1.MaxLength = 40
        tbVolCmdPart1.Name = "tbVolCmdPart1"
        tbVolCmdPart1.Size = New Size(254, 20)
        tbVolCmdPart1.TabIndex = 48
        '
        'mtbDisplayID
        '
        mtbDisplayID.Enabled = False
        mtbDisplayID.Location = New Point(131, 41)
        mtbDisplayID.Mask = "009"
        mtbDisplayID.Name = "mtbDisplayID"
        mtbDisplayID.Size = New Size(39, 20)
        mtbDisplayID.TabIndex = 45
        '
        'lbNECid
        '
        lbNECid.AutoSize = True
        lbNECid.Location = New Point(219, 18)
        lbNECid.Name = "lbNECid"
        lbNECid.Size = New Size(74, 13)
        lbNECid.TabIndex = 47
        lbNECid.Text = "Monitor ID = 1"
        '
        'mtbBootVol
        '
        mtbBootVol.Location = New Point(131, 225)
        mtbBootVol.Mask = "099"
        mtbBootVol.Name = "mtbBootVol"
        mtbBootVol.Size = New Size(39, 20)
        mtbBootVol.TabIndex = 9
        '
        'lbDisplayIDDec
        '
        lbDisplayIDDec.AutoSize = True
        lbDisplayIDDec.Location = New Point(175, 44)
        lbDisplayIDDec.Name = "lbDisplayIDDec"
        lbDisplayIDDec.Size = New Size(83, 13)
        lbDisplayIDDec.TabIndex = 46
        lbDisplayIDDec.Text = "(decimal values)"
        '
        'mtbMaxVol
        '
        mtbMaxVol.Location = New Point(131, 173)
        mtbMaxVol.Mask = "009"
        mtbMaxVol.Name = "mtbMaxVol"
        mtbMaxVol.Size = New Size(39, 20)
        mtbMaxVol.TabIndex = 7
        '
        'lbBootVol
        '
        lbBootVol.AutoSize = True
        lbBootVol.Location = New Point(7, 228)
        lbBootVol.Name = "lbBootVol"
        lbBootVol.Size = New Size(84, 13)
        lbBootVol.TabIndex = 28
        lbBootVol.Text = "Boot Volume (%)"
        '
        'mtbMinVol
        '
        mtbMinVol.Location = New Point(131, 199)
        mtbMinVol.Mask = "#099"
        mtbMinVol.Name = "mtbMinVol"
        mtbMinVol.Size = New Size(39, 20)
        mtbMinVol.TabIndex = 8
        '
        'lbVolRSPort
        '
        lbVolRSPort.AutoSize = True
        lbVolRSPort.Location = New Point(7, 70)
        lbVolRSPort.Name = "lbVolRSPort"
        lbVolRSPort.Size = New Size(64, 13)
        lbVolRSPort.TabIndex = 29
        lbVolRSPort.Text = "Volume Port"
        '
        'cbVolSerialPort
        '
        cbVolSerialPort.DropDownStyle = ComboBoxStyle.DropDownList
        cbVolSerialPort.FormattingEnabled = True
        cbVolSerialPort.Items.AddRange(New Object() {"RS-Port 1", "RS-Port 2", "Ethernet 1", "Ethernet 2"})
        cbVolSerialPort.Location = New Point(131, 67)
        cbVolSerialPort.Name = "cbVolSerialPort"
        cbVolSerialPort.Size = New Size(82, 21)
        cbVolSerialPort.TabIndex = 10
        '
        'lbVolCmdPart1
        '
        lbVolCmdPart1.AutoSize = True
        lbVolCmdPart1.Location = New Point(7, 97)
        lbVolCmdPart1.Name = "lbVolCmdPart1"
        lbVolCmdPart1.Size = New Size(113, 13)
        lbVolCmdPart1.TabIndex = 24
        lbVolCmdPart1.Text = "Vol. Cmd. String Part 1"
        '
        'lbMinVol
        '
        lbMinVol.AutoSize = True
        lbMinVol.Location = New Point(7, 202)
        lbMinVol.Name = "lbMinVol"
        lbMinVol.Size = New Size(95, 13)
        lbMinVol.TabIndex = 23
        lbMinVol.Text = "Min. Volume Value"
        '
        'lbVolCmdPart2
        '
        lbVolCmdPart2.AutoSize = True
        lbVolCmdPart2.Location = New Point(7, 123)
        lbVolCmdPart2.Name = "lbVolCmdPart2"
        lbVolCmdPart2.Size = New Size(113, 13)
        lbVolCmdPart2.TabIndex = 25
        lbVolCmdPart2.Text = "Vol. Cmd. String Part 2"
        '
        'lbMaxVol
        '
        lbMaxVol.AutoSize = True
        lbMaxVol.Location = New Point(7, 176)
        lbMaxVol.Name = "lbMaxVol"
        lbMaxVol.Size = New Size(98, 13)
        lbMaxVol.TabIndex = 13
        lbMaxVol.Text = "Max. Volume Value"
        '
        'gbDisplay
        '
        gbDisplay.Controls.Add(lbAutoShtDownTime)
        gbDisplay.Controls.Add(cbAutoShutdownTime)
        gbDisplay.Controls.Add(mtbIdleText2)
        gbDisplay.Controls.Add(lbIdleText1)
        gbDisplay.Controls.Add(lbIdleText2)
        gbDisplay.Controls.Add(mtbIdleText1)
        gbDisplay.Controls.Add(lbDispOffTime)
        gbDisplay.Controls.Add(cbDispRotation)
        gbDisplay.Controls.Add(cbLanguage)
        gbDisplay.Controls.Add(lbLanguage)
        gbDisplay.Controls.Add(lbDisplayRotation)
        gbDisplay.Controls.Add(mtbDisplayOffTime)
        gbDisplay.Location = New Point(153, 6)
        gbDisplay.Name = "gbDisplay"
        gbDisplay.Size = New Size(540, 181)
        gbDisplay.TabIndex = 50
        gbDisplay.TabStop = False
        gbDisplay.Text = "Display Settings"
        '
        'lbAutoShtDownTime
        '
        lbAutoShtDownTime.AutoSize = True
        lbAutoShtDownTime.Location = New Point(7, 150)
        lbAutoShtDownTime.Name = "lbAutoShtDownTime"
        lbAutoShtDownTime.Size = New Size(106, 13)
        lbAutoShtDownTime.TabIndex = 13
        lbAutoShtDownTime.Text = "Auto Shutdown Time"
        '
        'cbAutoShutdownTime
        '
        cbAutoShutdownTime.DropDownStyle = ComboBoxStyle.DropDownList
        cbAutoShutdownTime.FormattingEnabled = True
        cbAutoShutdownTime.Items.AddRange(New Object() {"none", "60 min", "90 min", "120 min", "240 min"})
        cbAutoShutdownTime.Location = New Point(129, 147)
        cbAutoShutdownTime.Name = "cbAutoShutdownTime"
        cbAutoShutdownTime.Size = New Size(84, 21)
        cbAutoShutdownTime.TabIndex = 12
        '
        'mtbIdleText2
        '
        mtbIdleText2.Location = New Point(129, 41)
        mtbIdleText2.Mask = "aaaaaaaaaaaaaaaaaaaa"
        mtbIdleText2.Name = "mtbIdleText2"
        mtbIdleText2.Size = New Size(156, 20)
        mtbIdleText2.TabIndex = 2
        '
        'mtbIdleText1
        '
        mtbIdleText1.Location = New Point(129, 15)
        mtbIdleText1.Mask = "aaaaaaaaaaaaaaaaaaaa"
        mtbIdleText1.Name = "mtbIdleText1"
        mtbIdleText1.Size = New Size(156, 20)
        mtbIdleText1.TabIndex = 1
        '
        'lbDispOffTime
        '
        lbDispOffTime.AutoSize = True
        lbDispOffTime.Location = New Point(7, 124)
        lbDispOffTime.Name = "lbDispOffTime"
        lbDispOffTime.Size = New Size(98, 13)
        lbDispOffTime.TabIndex = 11
        lbDispOffTime.Text = "Display Off Time (s)"
        '
        'cbDispRotation
        '
        cbDispRotation.DropDownStyle = ComboBoxStyle.DropDownList
        cbDispRotation.FormattingEnabled = True
        cbDispRotation.Items.AddRange(New Object() {"    0°", "  90°", "180°", "270°"})
        cbDispRotation.Location = New Point(129, 94)
        cbDispRotation.Name = "cbDispRotation"
        cbDispRotation.Size = New Size(84, 21)
        cbDispRotation.TabIndex = 4
        '
        'cbLanguage
        '
        cbLanguage.DropDownStyle = ComboBoxStyle.DropDownList
        cbLanguage.FormattingEnabled = True
        cbLanguage.Items.AddRange(New Object() {"German", "English", "French"})
        cbLanguage.Location = New Point(129, 67)
        cbLanguage.Name = "cbLanguage"
        cbLanguage.Size = New Size(84, 21)
        cbLanguage.TabIndex = 3
        '
        'lbLanguage
        '
        lbLanguage.AutoSize = True
        lbLanguage.Location = New Point(7, 70)
        lbLanguage.Name = "lbLanguage"
        lbLanguage.Size = New Size(55, 13)
        lbLanguage.TabIndex = 7
        lbLanguage.Text = "Language"
        '
        'lbDisplayRotation
        '
        lbDisplayRotation.AutoSize = True
        lbDisplayRotation.Location = New Point(7, 97)
        lbDisplayRotation.Name = "lbDisplayRotation"
        lbDisplayRotation.Size = New Size(84, 13)
        lbDisplayRotation.TabIndex = 10
        lbDisplayRotation.Text = "Display Rotation"
        '
        'mtbDisplayOffTime
        '
        mtbDisplayOffTime.AsciiOnly = True
        mtbDisplayOffTime.Location = New Point(129, 121)
        mtbDisplayOffTime.Mask = "99"
        mtbDisplayOffTime.Name = "mtbDisplayOffTime"
        mtbDisplayOffTime.Size = New Size(39, 20)
        mtbDisplayOffTime.TabIndex = 5
        '
        'lbIdleProcess
        '
        lbIdleProcess.AutoSize = True
        lbIdleProcess.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Underline, GraphicsUnit.Point, CByte(0))
        lbIdleProcess.Location = New Point(6, 3)
        lbIdleProcess.Name = "lbIdleProcess"
        lbIdleProcess.Size = New Size(65, 13)
        lbIdleProcess.TabIndex = 41
        lbIdleProcess.Text = "Idle Process"
        '
        'btnSendIdle
        '
        btnSendIdle.Location = New Point(9, 57)
        btnSendIdle.Name = "btnSendIdle"
        btnSendIdle.Size = New Size(102, 23)
        btnSendIdle.TabIndex = 17
        btnSendIdle.Text = "Send Idle Settings"
        btnSendIdle.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Button6.Location = New Point(236, 579)
        Button6.Name = "Button6"
        Button6.Size = New Size(102, 23)
        Button6.TabIndex = 38
        Button6.Text = "Check"
        Button6.UseVisualStyleBackColor = True
        Button6.Visible = False
        '
        'btnMikThreshStop
        '
        btnMikThreshStop.Location = New Point(570, 577)
        btnMikThreshStop.Name = "btnMikThreshStop"
        btnMikThreshStop.Size = New Size(75, 23)
        btnMikThreshStop.TabIndex = 19
        btnMikThreshStop.Text = "Stop"
        btnMikThreshStop.UseVisualStyleBackColor = True
        btnMikThreshStop.Visible = False
        '
        'btnMikThreshStart
        '
        btnMikThreshStart.Location = New Point(489, 577)
        btnMikThreshStart.Name = "btnMikThreshStart"
        btnMikThreshStart.Size = New Size(75, 23)
        btnMikThreshStart.TabIndex = 18
        btnMikThreshStart.Text = "Start"
        btnMikThreshStart.UseVisualStyleBackColor = True
        btnMikThreshStart.Visible = False
        '
        'mtbMikThresh
        '
        mtbMikThresh.Location = New Point(444, 579)
        mtbMikThresh.Mask = "99"
        mtbMikThresh.Name = "mtbMikThresh"
        mtbMikThresh.Size = New Size(39, 20)
        mtbMikThresh.TabIndex = 6
        mtbMikThresh.Text = "99"
        mtbMikThresh.Visible = False
        '
        'lbMikThresh
        '
        lbMikThresh.AutoSize = True
        lbMikThresh.Location = New Point(361, 582)
        lbMikThresh.Name = "lbMikThresh"
        lbMikThresh.Size = New Size(77, 13)
        lbMikThresh.TabIndex = 19
        lbMikThresh.Text = "Mic. Threshold"
        lbMikThresh.Visible = False
        '
        'TextBox3
        '
        TextBox3.Location = New Point(15, 579)
        TextBox3.Name = "TextBox3"
        TextBox3.Size = New Size(100, 20)
        TextBox3.TabIndex = 18
        TextBox3.Visible = False
        '
        'TextBox1
        '
        TextBox1.Location = New Point(131, 579)
        TextBox1.Name = "TextBox1"
        TextBox1.Size = New Size(100, 20)
        TextBox1.TabIndex = 17
        TextBox1.Visible = False
        '
        'btnGetIdle
        '
        btnGetIdle.Location = New Point(9, 28)
        btnGetIdle.Name = "btnGetIdle"
        btnGetIdle.Size = New Size(102, 23)
        btnGetIdle.TabIndex = 16
        btnGetIdle.Text = "Get Idle Settings"
        btnGetIdle.UseVisualStyleBackColor = True
        '
        'pbScreen
        '
        pbScreen.Image = My.Resources.Screen
        pbScreen.Location = New Point(790, 121)
        pbScreen.Name = "pbScreen"
        pbScreen.Size = New Size(105, 105)
        pbScreen.SizeMode = PictureBoxSizeMode.StretchImage
        pbScreen.TabIndex = 4
        pbScreen.TabStop = False
        '
        'pbSynora
        '
        pbSynora.Image = My.Resources.Synora
        pbSynora.Location = New Point(727, 18)
        pbSynora.Name = "pbSynora"
        pbSynora.Size = New Size(233, 550)
        pbSynora.SizeMode = PictureBoxSizeMode.StretchImage
        pbSynora.TabIndex = 3
        pbSynora.TabStop = False
        '
        'rtbSerial2
        '
        rtbSerial2.Location = New Point(1143, 158)
        rtbSerial2.Name = "rtbSerial2"
        rtbSerial2.Size = New Size(174, 82)
        rtbSerial2.TabIndex = 40
        rtbSerial2.Text = ""
        '
        'rtbSerial1
        '
        rtbSerial1.Location = New Point(1143, 66)
        rtbSerial1.Name = "rtbSerial1"
        rtbSerial1.Size = New Size(174, 82)
        rtbSerial1.TabIndex = 14
        rtbSerial1.Text = ""
        '
        'MenuStrip1
        '
        MenuStrip1.BackColor = Color.FromArgb(CByte(0), CByte(97), CByte(125))
        MenuStrip1.ImageScalingSize = New Size(24, 24)
        MenuStrip1.Items.AddRange(New ToolStripItem() {FileToolStripMenuItem, DatabaseToolStripMenuItem, HelpToolStripMenuItem, AboutToolStripMenuItem})
        MenuStrip1.Location = New Point(0, 0)
        MenuStrip1.Name = "MenuStrip1"
        MenuStrip1.Size = New Size(1508, 24)
        MenuStrip1.TabIndex = 5
        MenuStrip1.Text = "MenuStrip1"
        '
        'DatabaseToolStripMenuItem
        '
        DatabaseToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {EditDatabaseToolStripMenuItem, SettingsToolStripMenuItem})
        DatabaseToolStripMenuItem.ForeColor = Color.Gainsboro
        DatabaseToolStripMenuItem.Name = "DatabaseToolStripMenuItem"
        DatabaseToolStripMenuItem.Size = New Size(67, 20)
        DatabaseToolStripMenuItem.Text = "Database"
        '
        'EditDatabaseToolStripMenuItem
        '
        EditDatabaseToolStripMenuItem.BackColor = Color.Transparent
        EditDatabaseToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {ViewCategoriesAndDevicesToolStripMenuItem, AddNewCategoryToolStripMenuItem, EditDevicesToolStripMenuItem, AddNewDeviceToolStripMenuItem})
        EditDatabaseToolStripMenuItem.Name = "EditDatabaseToolStripMenuItem"
        EditDatabaseToolStripMenuItem.Size = New Size(180, 22)
        EditDatabaseToolStripMenuItem.Text = "Edit Database"
        '
        'ViewCategoriesAndDevicesToolStripMenuItem
        '
        ViewCategoriesAndDevicesToolStripMenuItem.Name = "ViewCategoriesAndDevicesToolStripMenuItem"
        ViewCategoriesAndDevicesToolStripMenuItem.Size = New Size(224, 22)
        ViewCategoriesAndDevicesToolStripMenuItem.Text = "View Categories and Devices"
        '
        'AddNewCategoryToolStripMenuItem
        '
        AddNewCategoryToolStripMenuItem.Name = "AddNewCategoryToolStripMenuItem"
        AddNewCategoryToolStripMenuItem.Size = New Size(224, 22)
        AddNewCategoryToolStripMenuItem.Text = "Edit Category"
        '
        'EditDevicesToolStripMenuItem
        '
        EditDevicesToolStripMenuItem.Name = "EditDevicesToolStripMenuItem"
        EditDevicesToolStripMenuItem.Size = New Size(224, 22)
        EditDevicesToolStripMenuItem.Text = "Edit Devices"
        '
        'AddNewDeviceToolStripMenuItem
        '
        AddNewDeviceToolStripMenuItem.Name = "AddNewDeviceToolStripMenuItem"
        AddNewDeviceToolStripMenuItem.Size = New Size(224, 22)
        AddNewDeviceToolStripMenuItem.Text = "Add New Device"
        '
        'SettingsToolStripMenuItem
        '
        SettingsToolStripMenuItem.BackColor = Color.Transparent
        SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        SettingsToolStripMenuItem.Size = New Size(180, 22)
        SettingsToolStripMenuItem.Text = "Select Database"
        '
        'HelpToolStripMenuItem
        '
        HelpToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {ActivateTestmodeToolStripMenuItem, FWUpdateToolStripMenuItem, CheckForSWUpdateToolStripMenuItem})
        HelpToolStripMenuItem.ForeColor = Color.Gainsboro
        HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        HelpToolStripMenuItem.Size = New Size(44, 20)
        HelpToolStripMenuItem.Text = "Help"
        '
        'ActivateTestmodeToolStripMenuItem
        '
        ActivateTestmodeToolStripMenuItem.BackColor = Color.Transparent
        ActivateTestmodeToolStripMenuItem.Name = "ActivateTestmodeToolStripMenuItem"
        ActivateTestmodeToolStripMenuItem.Size = New Size(186, 22)
        ActivateTestmodeToolStripMenuItem.Text = "Testmode"
        '
        'FWUpdateToolStripMenuItem
        '
        FWUpdateToolStripMenuItem.Name = "FWUpdateToolStripMenuItem"
        FWUpdateToolStripMenuItem.Size = New Size(186, 22)
        FWUpdateToolStripMenuItem.Text = "Synora FW Update"
        '
        'CheckForSWUpdateToolStripMenuItem
        '
        CheckForSWUpdateToolStripMenuItem.Name = "CheckForSWUpdateToolStripMenuItem"
        CheckForSWUpdateToolStripMenuItem.Size = New Size(186, 22)
        CheckForSWUpdateToolStripMenuItem.Text = "Check for SW Update"
        '
        'AboutToolStripMenuItem
        '
        AboutToolStripMenuItem.ForeColor = Color.Gainsboro
        AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        AboutToolStripMenuItem.Size = New Size(52, 20)
        AboutToolStripMenuItem.Text = "About"
        '
        'cbRS1Type
        '
        cbRS1Type.DropDownStyle = ComboBoxStyle.DropDownList
        cbRS1Type.FormattingEnabled = True
        cbRS1Type.Items.AddRange(New Object() {"ASCII", "   Hex"})
        cbRS1Type.Location = New Point(633, 78)
        cbRS1Type.Name = "cbRS1Type"
        cbRS1Type.Size = New Size(64, 21)
        cbRS1Type.TabIndex = 3
        cbRS1Type.Visible = False
        '
        'gbRS1
        '
        gbRS1.BackColor = Color.Transparent
        gbRS1.Controls.Add(btnClearDev1)
        gbRS1.Controls.Add(cbRS1Type)
        gbRS1.Controls.Add(lbRS1Dev)
        gbRS1.Controls.Add(lbRS1Cat)
        gbRS1.Controls.Add(Label4)
        gbRS1.Controls.Add(cbHexDev1)
        gbRS1.Controls.Add(cbKat1)
        gbRS1.Controls.Add(cbDev1)
        gbRS1.Controls.Add(cbRS1EOL)
        gbRS1.Controls.Add(lbRS1Baud)
        gbRS1.Controls.Add(cbRS1Baud)
        gbRS1.Controls.Add(Label2)
        gbRS1.Controls.Add(Label3)
        gbRS1.Controls.Add(lbRS1Parity)
        gbRS1.Controls.Add(cbRS1Parity)
        gbRS1.Controls.Add(cbRS1Stop)
        gbRS1.Controls.Add(lbRS1Stop)
        gbRS1.ForeColor = Color.Black
        gbRS1.Location = New Point(136, 87)
        gbRS1.Name = "gbRS1"
        gbRS1.Size = New Size(714, 105)
        gbRS1.TabIndex = 0
        gbRS1.TabStop = False
        gbRS1.Text = "RS-Port 1"
        '
        'btnClearDev1
        '
        btnClearDev1.Location = New Point(279, 76)
        btnClearDev1.Name = "btnClearDev1"
        btnClearDev1.Size = New Size(75, 23)
        btnClearDev1.TabIndex = 52
        btnClearDev1.Text = "Reset"
        btnClearDev1.UseVisualStyleBackColor = True
        '
        'lbRS1Dev
        '
        lbRS1Dev.AutoSize = True
        lbRS1Dev.BackColor = Color.Transparent
        lbRS1Dev.ForeColor = Color.Black
        lbRS1Dev.Location = New Point(11, 54)
        lbRS1Dev.Name = "lbRS1Dev"
        lbRS1Dev.Size = New Size(41, 13)
        lbRS1Dev.TabIndex = 43
        lbRS1Dev.Text = "Device"
        '
        'lbRS1Cat
        '
        lbRS1Cat.AutoSize = True
        lbRS1Cat.BackColor = Color.Transparent
        lbRS1Cat.ForeColor = Color.Black
        lbRS1Cat.Location = New Point(11, 27)
        lbRS1Cat.Name = "lbRS1Cat"
        lbRS1Cat.Size = New Size(49, 13)
        lbRS1Cat.TabIndex = 42
        lbRS1Cat.Text = "Category"
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.BackColor = Color.Transparent
        Label4.Enabled = False
        Label4.ForeColor = Color.Black
        Label4.Location = New Point(577, 81)
        Label4.Name = "Label4"
        Label4.Size = New Size(54, 13)
        Label4.TabIndex = 5
        Label4.Text = "Command"
        Label4.Visible = False
        '
        'cbHexDev1
        '
        cbHexDev1.AutoSize = True
        cbHexDev1.BackColor = Color.Transparent
        cbHexDev1.Enabled = False
        cbHexDev1.ForeColor = Color.Black
        cbHexDev1.Location = New Point(62, 80)
        cbHexDev1.Name = "cbHexDev1"
        cbHexDev1.Size = New Size(100, 17)
        cbHexDev1.TabIndex = 6
        cbHexDev1.Text = "Hex-Commands"
        cbHexDev1.UseVisualStyleBackColor = False
        '
        'cbKat1
        '
        cbKat1.DataSource = KategorieBindingSourceDev1
        cbKat1.DisplayMember = "KategorieName"
        cbKat1.DropDownStyle = ComboBoxStyle.DropDownList
        cbKat1.FormattingEnabled = True
        cbKat1.Location = New Point(62, 24)
        cbKat1.Name = "cbKat1"
        cbKat1.Size = New Size(121, 21)
        cbKat1.TabIndex = 4
        cbKat1.ValueMember = "Id"
        '
        'KategorieBindingSourceDev1
        '
        KategorieBindingSourceDev1.DataMember = "Kategorie"
        KategorieBindingSourceDev1.DataSource = SynoraDB
        '
        'SynoraDB
        '
        SynoraDB.DataSetName = "SynoraDB"
        SynoraDB.SchemaSerializationMode = SchemaSerializationMode.IncludeSchema
        '
        'cbDev1
        '
        cbDev1.DropDownStyle = ComboBoxStyle.DropDownList
        cbDev1.FormattingEnabled = True
        cbDev1.Location = New Point(62, 51)
        cbDev1.Name = "cbDev1"
        cbDev1.Size = New Size(292, 21)
        cbDev1.TabIndex = 5
        '
        'cbRS1EOL
        '
        cbRS1EOL.DropDownStyle = ComboBoxStyle.DropDownList
        cbRS1EOL.FormattingEnabled = True
        cbRS1EOL.Items.AddRange(New Object() {"CR & LF", "        CR", "         LF", "     none"})
        cbRS1EOL.Location = New Point(633, 24)
        cbRS1EOL.Name = "cbRS1EOL"
        cbRS1EOL.Size = New Size(64, 21)
        cbRS1EOL.TabIndex = 2
        '
        'lbRS1Baud
        '
        lbRS1Baud.AutoSize = True
        lbRS1Baud.BackColor = Color.Transparent
        lbRS1Baud.ForeColor = Color.Black
        lbRS1Baud.Location = New Point(387, 27)
        lbRS1Baud.Name = "lbRS1Baud"
        lbRS1Baud.Size = New Size(50, 13)
        lbRS1Baud.TabIndex = 0
        lbRS1Baud.Text = "Baudrate"
        '
        'cbRS1Baud
        '
        cbRS1Baud.BackColor = SystemColors.Window
        cbRS1Baud.DropDownStyle = ComboBoxStyle.DropDownList
        cbRS1Baud.FormattingEnabled = True
        cbRS1Baud.Items.AddRange(New Object() {"    9600", "  19200", "  38400", "  57600", "115200"})
        cbRS1Baud.Location = New Point(443, 24)
        cbRS1Baud.Name = "cbRS1Baud"
        cbRS1Baud.Size = New Size(76, 21)
        cbRS1Baud.TabIndex = 1
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.ForeColor = Color.Black
        Label2.Location = New Point(525, 27)
        Label2.Name = "Label2"
        Label2.Size = New Size(32, 13)
        Label2.TabIndex = 2
        Label2.Text = "Baud"
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.BackColor = Color.Transparent
        Label3.ForeColor = Color.Black
        Label3.Location = New Point(577, 27)
        Label3.Name = "Label3"
        Label3.Size = New Size(53, 13)
        Label3.TabIndex = 3
        Label3.Text = "EOL Char"
        '
        'lbRS1Parity
        '
        lbRS1Parity.AutoSize = True
        lbRS1Parity.BackColor = Color.Transparent
        lbRS1Parity.ForeColor = Color.Black
        lbRS1Parity.Location = New Point(387, 54)
        lbRS1Parity.Name = "lbRS1Parity"
        lbRS1Parity.Size = New Size(33, 13)
        lbRS1Parity.TabIndex = 48
        lbRS1Parity.Text = "Parity"
        '
        'cbRS1Parity
        '
        cbRS1Parity.BackColor = SystemColors.Window
        cbRS1Parity.DropDownStyle = ComboBoxStyle.DropDownList
        cbRS1Parity.FormattingEnabled = True
        cbRS1Parity.Items.AddRange(New Object() {"none (N)", " even (E)", "  odd (O)"})
        cbRS1Parity.Location = New Point(443, 51)
        cbRS1Parity.Name = "cbRS1Parity"
        cbRS1Parity.Size = New Size(76, 21)
        cbRS1Parity.TabIndex = 49
        '
        'cbRS1Stop
        '
        cbRS1Stop.BackColor = SystemColors.Window
        cbRS1Stop.DropDownStyle = ComboBoxStyle.DropDownList
        cbRS1Stop.FormattingEnabled = True
        cbRS1Stop.Items.AddRange(New Object() {"1", "2"})
        cbRS1Stop.Location = New Point(443, 78)
        cbRS1Stop.Name = "cbRS1Stop"
        cbRS1Stop.Size = New Size(76, 21)
        cbRS1Stop.TabIndex = 51
        '
        'lbRS1Stop
        '
        lbRS1Stop.AutoSize = True
        lbRS1Stop.BackColor = Color.Transparent
        lbRS1Stop.ForeColor = Color.Black
        lbRS1Stop.Location = New Point(387, 81)
        lbRS1Stop.Name = "lbRS1Stop"
        lbRS1Stop.Size = New Size(48, 13)
        lbRS1Stop.TabIndex = 50
        lbRS1Stop.Text = "Stop bits"
        '
        'Label6
        '
        Label6.AutoSize = True
        Label6.ForeColor = Color.Black
        Label6.Location = New Point(577, 27)
        Label6.Name = "Label6"
        Label6.Size = New Size(53, 13)
        Label6.TabIndex = 3
        Label6.Text = "EOL Char"
        '
        'Label7
        '
        Label7.AutoSize = True
        Label7.ForeColor = Color.Black
        Label7.Location = New Point(525, 27)
        Label7.Name = "Label7"
        Label7.Size = New Size(32, 13)
        Label7.TabIndex = 2
        Label7.Text = "Baud"
        '
        'cbRS2Baud
        '
        cbRS2Baud.DropDownStyle = ComboBoxStyle.DropDownList
        cbRS2Baud.FormattingEnabled = True
        cbRS2Baud.Items.AddRange(New Object() {"    9600", "  19200", "  38400", "  57600", "115200"})
        cbRS2Baud.Location = New Point(443, 24)
        cbRS2Baud.Name = "cbRS2Baud"
        cbRS2Baud.Size = New Size(76, 21)
        cbRS2Baud.TabIndex = 1
        '
        'cbRS2Type
        '
        cbRS2Type.DropDownStyle = ComboBoxStyle.DropDownList
        cbRS2Type.FormattingEnabled = True
        cbRS2Type.Items.AddRange(New Object() {"ASCII", "   Hex"})
        cbRS2Type.Location = New Point(634, 78)
        cbRS2Type.Name = "cbRS2Type"
        cbRS2Type.Size = New Size(64, 21)
        cbRS2Type.TabIndex = 3
        cbRS2Type.Visible = False
        '
        'Label5
        '
        Label5.AutoSize = True
        Label5.ForeColor = Color.Black
        Label5.Location = New Point(578, 81)
        Label5.Name = "Label5"
        Label5.Size = New Size(54, 13)
        Label5.TabIndex = 5
        Label5.Text = "Command"
        Label5.Visible = False
        '
        'cbRS2EOL
        '
        cbRS2EOL.DropDownStyle = ComboBoxStyle.DropDownList
        cbRS2EOL.FormattingEnabled = True
        cbRS2EOL.Items.AddRange(New Object() {"CR & LF", "        CR", "         LF", "     none"})
        cbRS2EOL.Location = New Point(633, 24)
        cbRS2EOL.Name = "cbRS2EOL"
        cbRS2EOL.Size = New Size(64, 21)
        cbRS2EOL.TabIndex = 2
        '
        'gbRS2
        '
        gbRS2.BackColor = Color.Transparent
        gbRS2.Controls.Add(btnClearDev2)
        gbRS2.Controls.Add(cbxMirror)
        gbRS2.Controls.Add(lbRS2Dev)
        gbRS2.Controls.Add(cbRS2Stop)
        gbRS2.Controls.Add(cbHexDev2)
        gbRS2.Controls.Add(lbRS2Cat)
        gbRS2.Controls.Add(cbDev2)
        gbRS2.Controls.Add(lbRS2Stop)
        gbRS2.Controls.Add(cbKat2)
        gbRS2.Controls.Add(cbRS2Baud)
        gbRS2.Controls.Add(cbRS2Type)
        gbRS2.Controls.Add(Label8)
        gbRS2.Controls.Add(Label7)
        gbRS2.Controls.Add(cbRS2Parity)
        gbRS2.Controls.Add(Label6)
        gbRS2.Controls.Add(cbRS2EOL)
        gbRS2.Controls.Add(lbRS2Parity)
        gbRS2.Controls.Add(Label5)
        gbRS2.ForeColor = Color.Black
        gbRS2.Location = New Point(136, 198)
        gbRS2.Name = "gbRS2"
        gbRS2.Size = New Size(714, 125)
        gbRS2.TabIndex = 1
        gbRS2.TabStop = False
        gbRS2.Text = "RS-Port 2"
        '
        'btnClearDev2
        '
        btnClearDev2.Location = New Point(279, 76)
        btnClearDev2.Name = "btnClearDev2"
        btnClearDev2.Size = New Size(75, 23)
        btnClearDev2.TabIndex = 56
        btnClearDev2.Text = "Reset"
        btnClearDev2.UseVisualStyleBackColor = True
        '
        'cbxMirror
        '
        cbxMirror.AutoSize = True
        cbxMirror.ForeColor = Color.Black
        cbxMirror.Location = New Point(390, 105)
        cbxMirror.Name = "cbxMirror"
        cbxMirror.Size = New Size(205, 17)
        cbxMirror.TabIndex = 4
        cbxMirror.Text = "Send Commands through Serial Port 1"
        cbxMirror.UseVisualStyleBackColor = True
        '
        'lbRS2Dev
        '
        lbRS2Dev.AutoSize = True
        lbRS2Dev.ForeColor = Color.Black
        lbRS2Dev.Location = New Point(7, 54)
        lbRS2Dev.Name = "lbRS2Dev"
        lbRS2Dev.Size = New Size(41, 13)
        lbRS2Dev.TabIndex = 45
        lbRS2Dev.Text = "Device"
        '
        'cbRS2Stop
        '
        cbRS2Stop.BackColor = SystemColors.Window
        cbRS2Stop.DropDownStyle = ComboBoxStyle.DropDownList
        cbRS2Stop.FormattingEnabled = True
        cbRS2Stop.Items.AddRange(New Object() {"1", "2"})
        cbRS2Stop.Location = New Point(443, 78)
        cbRS2Stop.Name = "cbRS2Stop"
        cbRS2Stop.Size = New Size(76, 21)
        cbRS2Stop.TabIndex = 55
        '
        'cbHexDev2
        '
        cbHexDev2.AutoSize = True
        cbHexDev2.BackColor = Color.Transparent
        cbHexDev2.Enabled = False
        cbHexDev2.ForeColor = Color.Black
        cbHexDev2.Location = New Point(62, 80)
        cbHexDev2.Name = "cbHexDev2"
        cbHexDev2.Size = New Size(100, 17)
        cbHexDev2.TabIndex = 7
        cbHexDev2.Text = "Hex-Commands"
        cbHexDev2.UseVisualStyleBackColor = False
        '
        'lbRS2Cat
        '
        lbRS2Cat.AutoSize = True
        lbRS2Cat.ForeColor = Color.Black
        lbRS2Cat.Location = New Point(7, 27)
        lbRS2Cat.Name = "lbRS2Cat"
        lbRS2Cat.Size = New Size(49, 13)
        lbRS2Cat.TabIndex = 44
        lbRS2Cat.Text = "Category"
        '
        'cbDev2
        '
        cbDev2.DropDownStyle = ComboBoxStyle.DropDownList
        cbDev2.FormattingEnabled = True
        cbDev2.Location = New Point(62, 51)
        cbDev2.Name = "cbDev2"
        cbDev2.Size = New Size(292, 21)
        cbDev2.TabIndex = 6
        '
        'lbRS2Stop
        '
        lbRS2Stop.AutoSize = True
        lbRS2Stop.BackColor = Color.Transparent
        lbRS2Stop.ForeColor = Color.Black
        lbRS2Stop.Location = New Point(387, 81)
        lbRS2Stop.Name = "lbRS2Stop"
        lbRS2Stop.Size = New Size(48, 13)
        lbRS2Stop.TabIndex = 54
        lbRS2Stop.Text = "Stop bits"
        '
        'cbKat2
        '
        cbKat2.DataSource = KategorieBindingSourceDev2
        cbKat2.DisplayMember = "KategorieName"
        cbKat2.DropDownStyle = ComboBoxStyle.DropDownList
        cbKat2.FormattingEnabled = True
        cbKat2.Location = New Point(62, 24)
        cbKat2.Name = "cbKat2"
        cbKat2.Size = New Size(121, 21)
        cbKat2.TabIndex = 5
        cbKat2.ValueMember = "Id"
        '
        'KategorieBindingSourceDev2
        '
        KategorieBindingSourceDev2.DataMember = "Kategorie"
        KategorieBindingSourceDev2.DataSource = SynoraDB
        '
        'Label8
        '
        Label8.AutoSize = True
        Label8.ForeColor = Color.Black
        Label8.Location = New Point(387, 27)
        Label8.Name = "Label8"
        Label8.Size = New Size(50, 13)
        Label8.TabIndex = 0
        Label8.Text = "Baudrate"
        '
        'cbRS2Parity
        '
        cbRS2Parity.BackColor = SystemColors.Window
        cbRS2Parity.DropDownStyle = ComboBoxStyle.DropDownList
        cbRS2Parity.FormattingEnabled = True
        cbRS2Parity.Items.AddRange(New Object() {"none (N)", " even (E)", "  odd (O)"})
        cbRS2Parity.Location = New Point(443, 51)
        cbRS2Parity.Name = "cbRS2Parity"
        cbRS2Parity.Size = New Size(76, 21)
        cbRS2Parity.TabIndex = 53
        '
        'lbRS2Parity
        '
        lbRS2Parity.AutoSize = True
        lbRS2Parity.BackColor = Color.Transparent
        lbRS2Parity.ForeColor = Color.Black
        lbRS2Parity.Location = New Point(387, 54)
        lbRS2Parity.Name = "lbRS2Parity"
        lbRS2Parity.Size = New Size(33, 13)
        lbRS2Parity.TabIndex = 52
        lbRS2Parity.Text = "Parity"
        '
        'tpGeneral
        '
        tpGeneral.Controls.Add(btnMainCheckfromDB)
        tpGeneral.Controls.Add(gbMediaControl)
        tpGeneral.Controls.Add(gbDebug)
        tpGeneral.Controls.Add(gbEth2)
        tpGeneral.Controls.Add(gbEth1)
        tpGeneral.Controls.Add(lbPortSettings)
        tpGeneral.Controls.Add(lbDatabase)
        tpGeneral.Controls.Add(btnSendRS)
        tpGeneral.Controls.Add(btnGetRS)
        tpGeneral.Controls.Add(btnSave)
        tpGeneral.Controls.Add(gbRS2)
        tpGeneral.Controls.Add(gbRS1)
        tpGeneral.Controls.Add(pbLogo1)
        tpGeneral.Location = New Point(4, 22)
        tpGeneral.Name = "tpGeneral"
        tpGeneral.Padding = New Padding(3)
        tpGeneral.Size = New Size(988, 608)
        tpGeneral.TabIndex = 0
        tpGeneral.Text = "Port Settings"
        tpGeneral.UseVisualStyleBackColor = True
        '
        'btnMainCheckfromDB
        '
        btnMainCheckfromDB.Location = New Point(9, 541)
        btnMainCheckfromDB.Name = "btnMainCheckfromDB"
        btnMainCheckfromDB.Size = New Size(110, 48)
        btnMainCheckfromDB.TabIndex = 205
        btnMainCheckfromDB.Text = "Check commands from DB"
        btnMainCheckfromDB.UseVisualStyleBackColor = True
        '
        'gbMediaControl
        '
        gbMediaControl.BackColor = Color.Transparent
        gbMediaControl.Controls.Add(cbxActiveRx3)
        gbMediaControl.Controls.Add(lbEth1Rx)
        gbMediaControl.Controls.Add(cbxActiveRx2)
        gbMediaControl.Controls.Add(lbRS2Rx)
        gbMediaControl.Controls.Add(cbxActiveRx1)
        gbMediaControl.Controls.Add(lbRS1Rx)
        gbMediaControl.ForeColor = Color.Black
        gbMediaControl.Location = New Point(136, 541)
        gbMediaControl.Name = "gbMediaControl"
        gbMediaControl.Size = New Size(714, 48)
        gbMediaControl.TabIndex = 51
        gbMediaControl.TabStop = False
        gbMediaControl.Text = "Activate remote control (AMX/Crestron)"
        '
        'cbxActiveRx3
        '
        cbxActiveRx3.AutoSize = True
        cbxActiveRx3.ForeColor = Color.Black
        cbxActiveRx3.Location = New Point(432, 22)
        cbxActiveRx3.Name = "cbxActiveRx3"
        cbxActiveRx3.Size = New Size(15, 14)
        cbxActiveRx3.TabIndex = 52
        cbxActiveRx3.UseVisualStyleBackColor = True
        '
        'lbEth1Rx
        '
        lbEth1Rx.AutoSize = True
        lbEth1Rx.ForeColor = Color.Black
        lbEth1Rx.Location = New Point(370, 22)
        lbEth1Rx.Name = "lbEth1Rx"
        lbEth1Rx.Size = New Size(56, 13)
        lbEth1Rx.TabIndex = 53
        lbEth1Rx.Text = "Ethernet 1"
        '
        'cbxActiveRx2
        '
        cbxActiveRx2.AutoSize = True
        cbxActiveRx2.ForeColor = Color.Black
        cbxActiveRx2.Location = New Point(252, 22)
        cbxActiveRx2.Name = "cbxActiveRx2"
        cbxActiveRx2.Size = New Size(15, 14)
        cbxActiveRx2.TabIndex = 50
        cbxActiveRx2.UseVisualStyleBackColor = True
        '
        'lbRS2Rx
        '
        lbRS2Rx.AutoSize = True
        lbRS2Rx.ForeColor = Color.Black
        lbRS2Rx.Location = New Point(197, 22)
        lbRS2Rx.Name = "lbRS2Rx"
        lbRS2Rx.Size = New Size(31, 13)
        lbRS2Rx.TabIndex = 51
        lbRS2Rx.Text = "RS-2"
        '
        'cbxActiveRx1
        '
        cbxActiveRx1.AutoSize = True
        cbxActiveRx1.ForeColor = Color.Black
        cbxActiveRx1.Location = New Point(62, 22)
        cbxActiveRx1.Name = "cbxActiveRx1"
        cbxActiveRx1.Size = New Size(15, 14)
        cbxActiveRx1.TabIndex = 7
        cbxActiveRx1.UseVisualStyleBackColor = True
        '
        'lbRS1Rx
        '
        lbRS1Rx.AutoSize = True
        lbRS1Rx.ForeColor = Color.Black
        lbRS1Rx.Location = New Point(7, 22)
        lbRS1Rx.Name = "lbRS1Rx"
        lbRS1Rx.Size = New Size(31, 13)
        lbRS1Rx.TabIndex = 44
        lbRS1Rx.Text = "RS-1"
        '
        'gbDebug
        '
        gbDebug.Controls.Add(cbCmdDev4)
        gbDebug.Controls.Add(cbCmdDev3)
        gbDebug.Controls.Add(Button7)
        gbDebug.Controls.Add(Button10)
        gbDebug.Controls.Add(Button9)
        gbDebug.Controls.Add(Button13)
        gbDebug.Controls.Add(Button11)
        gbDebug.Controls.Add(Button12)
        gbDebug.Controls.Add(cbCmdDev2)
        gbDebug.Controls.Add(cbCmdDev1)
        gbDebug.Controls.Add(btnDBtest)
        gbDebug.Location = New Point(868, 92)
        gbDebug.Name = "gbDebug"
        gbDebug.Size = New Size(223, 178)
        gbDebug.TabIndex = 50
        gbDebug.TabStop = False
        gbDebug.Text = "Debug"
        gbDebug.Visible = False
        '
        'cbCmdDev4
        '
        cbCmdDev4.FormattingEnabled = True
        cbCmdDev4.Location = New Point(174, 150)
        cbCmdDev4.Name = "cbCmdDev4"
        cbCmdDev4.Size = New Size(135, 21)
        cbCmdDev4.TabIndex = 49
        cbCmdDev4.Visible = False
        '
        'cbCmdDev3
        '
        cbCmdDev3.FormattingEnabled = True
        cbCmdDev3.Location = New Point(174, 123)
        cbCmdDev3.Name = "cbCmdDev3"
        cbCmdDev3.Size = New Size(135, 21)
        cbCmdDev3.TabIndex = 48
        cbCmdDev3.Visible = False
        '
        'Button7
        '
        Button7.Location = New Point(21, 139)
        Button7.Name = "Button7"
        Button7.Size = New Size(121, 23)
        Button7.TabIndex = 40
        Button7.Text = "Test Mode on"
        Button7.UseVisualStyleBackColor = True
        Button7.Visible = False
        '
        'Button10
        '
        Button10.Location = New Point(255, 37)
        Button10.Name = "Button10"
        Button10.Size = New Size(75, 23)
        Button10.TabIndex = 42
        Button10.Text = "Detach DB"
        Button10.UseVisualStyleBackColor = True
        Button10.Visible = False
        '
        'Button9
        '
        Button9.Location = New Point(12, 66)
        Button9.Name = "Button9"
        Button9.Size = New Size(130, 23)
        Button9.TabIndex = 41
        Button9.Text = "Connection String Edit"
        Button9.UseVisualStyleBackColor = True
        Button9.Visible = False
        '
        'Button13
        '
        Button13.Location = New Point(12, 98)
        Button13.Name = "Button13"
        Button13.Size = New Size(75, 23)
        Button13.TabIndex = 44
        Button13.Text = "t"
        Button13.UseVisualStyleBackColor = True
        Button13.Visible = False
        '
        'Button11
        '
        Button11.Location = New Point(174, 36)
        Button11.Name = "Button11"
        Button11.Size = New Size(75, 23)
        Button11.TabIndex = 15
        Button11.Text = "db change"
        Button11.UseVisualStyleBackColor = True
        Button11.Visible = False
        '
        'Button12
        '
        Button12.Location = New Point(93, 37)
        Button12.Name = "Button12"
        Button12.Size = New Size(75, 23)
        Button12.TabIndex = 43
        Button12.Text = "Refresh DB"
        Button12.UseVisualStyleBackColor = True
        Button12.Visible = False
        '
        'cbCmdDev2
        '
        cbCmdDev2.FormattingEnabled = True
        cbCmdDev2.Location = New Point(174, 96)
        cbCmdDev2.Name = "cbCmdDev2"
        cbCmdDev2.Size = New Size(135, 21)
        cbCmdDev2.TabIndex = 12
        cbCmdDev2.Visible = False
        '
        'cbCmdDev1
        '
        cbCmdDev1.FormattingEnabled = True
        cbCmdDev1.Location = New Point(174, 69)
        cbCmdDev1.Name = "cbCmdDev1"
        cbCmdDev1.Size = New Size(135, 21)
        cbCmdDev1.TabIndex = 11
        cbCmdDev1.Visible = False
        '
        'btnDBtest
        '
        btnDBtest.Location = New Point(12, 37)
        btnDBtest.Name = "btnDBtest"
        btnDBtest.Size = New Size(75, 23)
        btnDBtest.TabIndex = 6
        btnDBtest.Text = "DB-Test"
        btnDBtest.UseVisualStyleBackColor = True
        btnDBtest.Visible = False
        '
        'gbEth2
        '
        gbEth2.BackColor = Color.Transparent
        gbEth2.Controls.Add(btnClearDev4)
        gbEth2.Controls.Add(lbEOLEth2Text)
        gbEth2.Controls.Add(cbEth2EOL)
        gbEth2.Controls.Add(lbEOLEth2)
        gbEth2.Controls.Add(lbEth2Dev)
        gbEth2.Controls.Add(cbHexDev4)
        gbEth2.Controls.Add(lbEth2Cat)
        gbEth2.Controls.Add(cbDev4)
        gbEth2.Controls.Add(cbKat4)
        gbEth2.ForeColor = Color.Black
        gbEth2.Location = New Point(136, 435)
        gbEth2.Name = "gbEth2"
        gbEth2.Size = New Size(714, 100)
        gbEth2.TabIndex = 47
        gbEth2.TabStop = False
        gbEth2.Text = "Ethernet Port 2"
        '
        'btnClearDev4
        '
        btnClearDev4.Location = New Point(279, 71)
        btnClearDev4.Name = "btnClearDev4"
        btnClearDev4.Size = New Size(75, 23)
        btnClearDev4.TabIndex = 57
        btnClearDev4.Text = "Reset"
        btnClearDev4.UseVisualStyleBackColor = True
        '
        'lbEOLEth2Text
        '
        lbEOLEth2Text.AutoSize = True
        lbEOLEth2Text.BackColor = Color.Transparent
        lbEOLEth2Text.ForeColor = Color.Black
        lbEOLEth2Text.Location = New Point(513, 49)
        lbEOLEth2Text.Name = "lbEOLEth2Text"
        lbEOLEth2Text.Size = New Size(70, 13)
        lbEOLEth2Text.TabIndex = 49
        lbEOLEth2Text.Text = "(only if ASCII)"
        '
        'cbEth2EOL
        '
        cbEth2EOL.DropDownStyle = ComboBoxStyle.DropDownList
        cbEth2EOL.FormattingEnabled = True
        cbEth2EOL.Items.AddRange(New Object() {"CR & LF", "        CR", "         LF", "     none"})
        cbEth2EOL.Location = New Point(443, 46)
        cbEth2EOL.Name = "cbEth2EOL"
        cbEth2EOL.Size = New Size(64, 21)
        cbEth2EOL.TabIndex = 48
        '
        'lbEOLEth2
        '
        lbEOLEth2.AutoSize = True
        lbEOLEth2.BackColor = Color.Transparent
        lbEOLEth2.ForeColor = Color.Black
        lbEOLEth2.Location = New Point(387, 49)
        lbEOLEth2.Name = "lbEOLEth2"
        lbEOLEth2.Size = New Size(53, 13)
        lbEOLEth2.TabIndex = 49
        lbEOLEth2.Text = "EOL Char"
        '
        'lbEth2Dev
        '
        lbEth2Dev.AutoSize = True
        lbEth2Dev.ForeColor = Color.Black
        lbEth2Dev.Location = New Point(7, 49)
        lbEth2Dev.Name = "lbEth2Dev"
        lbEth2Dev.Size = New Size(41, 13)
        lbEth2Dev.TabIndex = 45
        lbEth2Dev.Text = "Device"
        '
        'cbHexDev4
        '
        cbHexDev4.AutoSize = True
        cbHexDev4.Enabled = False
        cbHexDev4.ForeColor = Color.Black
        cbHexDev4.Location = New Point(62, 75)
        cbHexDev4.Name = "cbHexDev4"
        cbHexDev4.Size = New Size(100, 17)
        cbHexDev4.TabIndex = 7
        cbHexDev4.Text = "Hex-Commands"
        cbHexDev4.UseVisualStyleBackColor = True
        '
        'lbEth2Cat
        '
        lbEth2Cat.AutoSize = True
        lbEth2Cat.ForeColor = Color.Black
        lbEth2Cat.Location = New Point(7, 22)
        lbEth2Cat.Name = "lbEth2Cat"
        lbEth2Cat.Size = New Size(49, 13)
        lbEth2Cat.TabIndex = 44
        lbEth2Cat.Text = "Category"
        '
        'cbDev4
        '
        cbDev4.DropDownStyle = ComboBoxStyle.DropDownList
        cbDev4.FormattingEnabled = True
        cbDev4.Location = New Point(62, 46)
        cbDev4.Name = "cbDev4"
        cbDev4.Size = New Size(292, 21)
        cbDev4.TabIndex = 6
        '
        'cbKat4
        '
        cbKat4.DataSource = KategorieBindingSourceDev4
        cbKat4.DisplayMember = "KategorieName"
        cbKat4.DropDownStyle = ComboBoxStyle.DropDownList
        cbKat4.FormattingEnabled = True
        cbKat4.Location = New Point(62, 19)
        cbKat4.Name = "cbKat4"
        cbKat4.Size = New Size(121, 21)
        cbKat4.TabIndex = 5
        cbKat4.ValueMember = "Id"
        '
        'KategorieBindingSourceDev4
        '
        KategorieBindingSourceDev4.DataMember = "Kategorie"
        KategorieBindingSourceDev4.DataSource = SynoraDB
        '
        'gbEth1
        '
        gbEth1.BackColor = Color.Transparent
        gbEth1.Controls.Add(btnClearDev3)
        gbEth1.Controls.Add(lbEOLEth1Text)
    End Sub
End Class
