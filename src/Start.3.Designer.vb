Partial Class Start
    Inherits System.Windows.Forms.Form

    'INFO: Der Aufruf der folgenden Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Start))
        Me.gbEth1.Controls.Add(Me.cbEth1EOL)
        Me.gbEth1.Controls.Add(Me.lbEOLEth1)
        Me.gbEth1.Controls.Add(Me.lbEth1Dev)
        Me.gbEth1.Controls.Add(Me.cbHexDev3)
        Me.gbEth1.Controls.Add(Me.lbEth1Cat)
        Me.gbEth1.Controls.Add(Me.cbDev3)
        Me.gbEth1.Controls.Add(Me.cbKat3)
        Me.gbEth1.ForeColor = System.Drawing.Color.Black
        Me.gbEth1.Location = New System.Drawing.Point(136, 329)
        Me.gbEth1.Name = "gbEth1"
        Me.gbEth1.Size = New System.Drawing.Size(714, 100)
        Me.gbEth1.TabIndex = 46
        Me.gbEth1.TabStop = False
        Me.gbEth1.Text = "Ethernet Port 1"
        '
        'btnClearDev3
        '
        Me.btnClearDev3.Location = New System.Drawing.Point(279, 71)
        Me.btnClearDev3.Name = "btnClearDev3"
        Me.btnClearDev3.Size = New System.Drawing.Size(75, 23)
        Me.btnClearDev3.TabIndex = 57
        Me.btnClearDev3.Text = "Reset"
        Me.btnClearDev3.UseVisualStyleBackColor = True
        '
        'lbEOLEth1Text
        '
        Me.lbEOLEth1Text.AutoSize = True
        Me.lbEOLEth1Text.BackColor = System.Drawing.Color.Transparent
        Me.lbEOLEth1Text.ForeColor = System.Drawing.Color.Black
        Me.lbEOLEth1Text.Location = New System.Drawing.Point(513, 49)
        Me.lbEOLEth1Text.Name = "lbEOLEth1Text"
        Me.lbEOLEth1Text.Size = New System.Drawing.Size(70, 13)
        Me.lbEOLEth1Text.TabIndex = 48
        Me.lbEOLEth1Text.Text = "(only if ASCII)"
        '
        'cbEth1EOL
        '
        Me.cbEth1EOL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEth1EOL.FormattingEnabled = True
        Me.cbEth1EOL.Items.AddRange(New Object() {"CR & LF", "        CR", "         LF", "     none"})
        Me.cbEth1EOL.Location = New System.Drawing.Point(443, 46)
        Me.cbEth1EOL.Name = "cbEth1EOL"
        Me.cbEth1EOL.Size = New System.Drawing.Size(64, 21)
        Me.cbEth1EOL.TabIndex = 46
        '
        'lbEOLEth1
        '
        Me.lbEOLEth1.AutoSize = True
        Me.lbEOLEth1.BackColor = System.Drawing.Color.Transparent
        Me.lbEOLEth1.ForeColor = System.Drawing.Color.Black
        Me.lbEOLEth1.Location = New System.Drawing.Point(387, 49)
        Me.lbEOLEth1.Name = "lbEOLEth1"
        Me.lbEOLEth1.Size = New System.Drawing.Size(53, 13)
        Me.lbEOLEth1.TabIndex = 47
        Me.lbEOLEth1.Text = "EOL Char"
        '
        'lbEth1Dev
        '
        Me.lbEth1Dev.AutoSize = True
        Me.lbEth1Dev.ForeColor = System.Drawing.Color.Black
        Me.lbEth1Dev.Location = New System.Drawing.Point(7, 49)
        Me.lbEth1Dev.Name = "lbEth1Dev"
        Me.lbEth1Dev.Size = New System.Drawing.Size(41, 13)
        Me.lbEth1Dev.TabIndex = 45
        Me.lbEth1Dev.Text = "Device"
        '
        'cbHexDev3
        '
        Me.cbHexDev3.AutoSize = True
        Me.cbHexDev3.Enabled = False
        Me.cbHexDev3.ForeColor = System.Drawing.Color.Black
        Me.cbHexDev3.Location = New System.Drawing.Point(62, 75)
        Me.cbHexDev3.Name = "cbHexDev3"
        Me.cbHexDev3.Size = New System.Drawing.Size(100, 17)
        Me.cbHexDev3.TabIndex = 7
        Me.cbHexDev3.Text = "Hex-Commands"
        Me.cbHexDev3.UseVisualStyleBackColor = True
        '
        'lbEth1Cat
        '
        Me.lbEth1Cat.AutoSize = True
        Me.lbEth1Cat.ForeColor = System.Drawing.Color.Black
        Me.lbEth1Cat.Location = New System.Drawing.Point(7, 22)
        Me.lbEth1Cat.Name = "lbEth1Cat"
        Me.lbEth1Cat.Size = New System.Drawing.Size(49, 13)
        Me.lbEth1Cat.TabIndex = 44
        Me.lbEth1Cat.Text = "Category"
        '
        'cbDev3
        '
        Me.cbDev3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDev3.FormattingEnabled = True
        Me.cbDev3.Location = New System.Drawing.Point(62, 46)
        Me.cbDev3.Name = "cbDev3"
        Me.cbDev3.Size = New System.Drawing.Size(292, 21)
        Me.cbDev3.TabIndex = 6
        '
        'cbKat3
        '
        Me.cbKat3.DataSource = Me.KategorieBindingSourceDev3
        Me.cbKat3.DisplayMember = "KategorieName"
        Me.cbKat3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbKat3.FormattingEnabled = True
        Me.cbKat3.Location = New System.Drawing.Point(62, 19)
        Me.cbKat3.Name = "cbKat3"
        Me.cbKat3.Size = New System.Drawing.Size(121, 21)
        Me.cbKat3.TabIndex = 5
        Me.cbKat3.ValueMember = "Id"
        '
        'KategorieBindingSourceDev3
        '
        Me.KategorieBindingSourceDev3.DataMember = "Kategorie"
        Me.KategorieBindingSourceDev3.DataSource = Me.SynoraDB
        '
        'lbPortSettings
        '
        Me.lbPortSettings.AutoSize = True
        Me.lbPortSettings.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPortSettings.Location = New System.Drawing.Point(6, 3)
        Me.lbPortSettings.Name = "lbPortSettings"
        Me.lbPortSettings.Size = New System.Drawing.Size(67, 13)
        Me.lbPortSettings.TabIndex = 45
        Me.lbPortSettings.Text = "Port Settings"
        '
        'lbDatabase
        '
        Me.lbDatabase.AutoSize = True
        Me.lbDatabase.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!)
        Me.lbDatabase.ForeColor = System.Drawing.Color.Red
        Me.lbDatabase.Location = New System.Drawing.Point(142, 62)
        Me.lbDatabase.Name = "lbDatabase"
        Me.lbDatabase.Size = New System.Drawing.Size(614, 16)
        Me.lbDatabase.TabIndex = 42
        Me.lbDatabase.Text = "Please choose a Database, otherwise Database function is disabled! -> Database ->" &
    " Select Database"
        Me.lbDatabase.Visible = False
        '
        'btnSendRS
        '
        Me.btnSendRS.Location = New System.Drawing.Point(9, 57)
        Me.btnSendRS.Name = "btnSendRS"
        Me.btnSendRS.Size = New System.Drawing.Size(102, 23)
        Me.btnSendRS.TabIndex = 3
        Me.btnSendRS.Text = "Send RS Settings"
        Me.btnSendRS.UseVisualStyleBackColor = True
        '
        'btnGetRS
        '
        Me.btnGetRS.Location = New System.Drawing.Point(9, 28)
        Me.btnGetRS.Name = "btnGetRS"
        Me.btnGetRS.Size = New System.Drawing.Size(102, 23)
        Me.btnGetRS.TabIndex = 2
        Me.btnGetRS.Text = "Get RS Settings"
        Me.btnGetRS.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Enabled = False
        Me.btnSave.Location = New System.Drawing.Point(868, 512)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(97, 23)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "Load Database"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'pbLogo1
        '
        Me.pbLogo1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbLogo1.Image = CType(resources.GetObject("pbLogo1.Image"), System.Drawing.Image)
        Me.pbLogo1.Location = New System.Drawing.Point(725, 9)
        Me.pbLogo1.Name = "pbLogo1"
        Me.pbLogo1.Size = New System.Drawing.Size(254, 70)
        Me.pbLogo1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbLogo1.TabIndex = 43
        Me.pbLogo1.TabStop = False
        '
        'tcSynora
        '
        Me.tcSynora.Controls.Add(Me.tpGeneral)
        Me.tcSynora.Controls.Add(Me.tpEthernet)
        Me.tcSynora.Controls.Add(Me.tpIdle)
        Me.tcSynora.Controls.Add(Me.tpBoot)
        Me.tcSynora.Controls.Add(Me.tpRun)
        Me.tcSynora.Controls.Add(Me.tpShtd)
        Me.tcSynora.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.tcSynora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tcSynora.ItemSize = New System.Drawing.Size(62, 18)
        Me.tcSynora.Location = New System.Drawing.Point(5, 56)
        Me.tcSynora.Name = "tcSynora"
        Me.tcSynora.SelectedIndex = 0
        Me.tcSynora.Size = New System.Drawing.Size(996, 634)
        Me.tcSynora.TabIndex = 4
        '
        'tpEthernet
        '
        Me.tpEthernet.Controls.Add(Me.RichTextBox4)
        Me.tpEthernet.Controls.Add(Me.gbNetworkSetup)
        Me.tpEthernet.Controls.Add(Me.gbNetworkAdapter)
        Me.tpEthernet.Controls.Add(Me.gbFindEthernet)
        Me.tpEthernet.Location = New System.Drawing.Point(4, 22)
        Me.tpEthernet.Name = "tpEthernet"
        Me.tpEthernet.Padding = New System.Windows.Forms.Padding(3)
        Me.tpEthernet.Size = New System.Drawing.Size(988, 608)
        Me.tpEthernet.TabIndex = 5
        Me.tpEthernet.Text = "IP Settings"
        Me.tpEthernet.UseVisualStyleBackColor = True
        '
        'RichTextBox4
        '
        Me.RichTextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox4.Location = New System.Drawing.Point(696, 12)
        Me.RichTextBox4.Name = "RichTextBox4"
        Me.RichTextBox4.Size = New System.Drawing.Size(235, 464)
        Me.RichTextBox4.TabIndex = 53
        Me.RichTextBox4.Text = ""
        Me.RichTextBox4.Visible = False
        '
        'gbNetworkSetup
        '
        Me.gbNetworkSetup.Controls.Add(Me.gbEthernet2)
        Me.gbNetworkSetup.Controls.Add(Me.gbEthernet1)
        Me.gbNetworkSetup.Controls.Add(Me.gbArvigoSetIP)
        Me.gbNetworkSetup.Controls.Add(Me.gbSetIP)
        Me.gbNetworkSetup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbNetworkSetup.Location = New System.Drawing.Point(11, 111)
        Me.gbNetworkSetup.Name = "gbNetworkSetup"
        Me.gbNetworkSetup.Size = New System.Drawing.Size(663, 454)
        Me.gbNetworkSetup.TabIndex = 52
        Me.gbNetworkSetup.TabStop = False
        Me.gbNetworkSetup.Text = "Network Port setup"
        '
        'gbEthernet2
        '
        Me.gbEthernet2.BackColor = System.Drawing.Color.Transparent
        Me.gbEthernet2.Controls.Add(Me.gbSetEth2)
        Me.gbEthernet2.Controls.Add(Me.gbGetEth2)
        Me.gbEthernet2.Location = New System.Drawing.Point(14, 276)
        Me.gbEthernet2.Name = "gbEthernet2"
        Me.gbEthernet2.Size = New System.Drawing.Size(634, 158)
        Me.gbEthernet2.TabIndex = 2
        Me.gbEthernet2.TabStop = False
        Me.gbEthernet2.Text = "Ethernet Port 2"
        '
        'gbSetEth2
        '
        Me.gbSetEth2.Controls.Add(Me.cbTCPmodeEth2)
        Me.gbSetEth2.Controls.Add(Me.lbSetPortEth2)
        Me.gbSetEth2.Controls.Add(Me.mtbPortEth2)
        Me.gbSetEth2.Controls.Add(Me.lbSetProtocolEth2)
        Me.gbSetEth2.Controls.Add(Me.cbProtocolEth2)
        Me.gbSetEth2.Controls.Add(Me.btnSetEth2new)
        Me.gbSetEth2.Controls.Add(Me.mtbIPDSPEth2New)
        Me.gbSetEth2.Controls.Add(Me.lbIPSetEth2)
        Me.gbSetEth2.Location = New System.Drawing.Point(15, 19)
        Me.gbSetEth2.Name = "gbSetEth2"
        Me.gbSetEth2.Size = New System.Drawing.Size(301, 122)
        Me.gbSetEth2.TabIndex = 0
        Me.gbSetEth2.TabStop = False
        Me.gbSetEth2.Text = "Set Target IP"
        '
        'cbTCPmodeEth2
        '
        Me.cbTCPmodeEth2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTCPmodeEth2.FormattingEnabled = True
        Me.cbTCPmodeEth2.Items.AddRange(New Object() {"Client", "Server"})
        Me.cbTCPmodeEth2.Location = New System.Drawing.Point(208, 32)
        Me.cbTCPmodeEth2.Name = "cbTCPmodeEth2"
        Me.cbTCPmodeEth2.Size = New System.Drawing.Size(75, 21)
        Me.cbTCPmodeEth2.TabIndex = 2
        '
        'lbSetPortEth2
        '
        Me.lbSetPortEth2.AutoSize = True
        Me.lbSetPortEth2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSetPortEth2.Location = New System.Drawing.Point(24, 88)
        Me.lbSetPortEth2.Name = "lbSetPortEth2"
        Me.lbSetPortEth2.Size = New System.Drawing.Size(43, 13)
        Me.lbSetPortEth2.TabIndex = 5
        Me.lbSetPortEth2.Text = "Port Nr."
        '
        'mtbPortEth2
        '
        Me.mtbPortEth2.Location = New System.Drawing.Point(101, 85)
        Me.mtbPortEth2.Name = "mtbPortEth2"
        Me.mtbPortEth2.Size = New System.Drawing.Size(100, 20)
        Me.mtbPortEth2.TabIndex = 6
        '
        'lbSetProtocolEth2
        '
        Me.lbSetProtocolEth2.AutoSize = True
        Me.lbSetProtocolEth2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSetProtocolEth2.Location = New System.Drawing.Point(24, 35)
        Me.lbSetProtocolEth2.Name = "lbSetProtocolEth2"
        Me.lbSetProtocolEth2.Size = New System.Drawing.Size(46, 13)
        Me.lbSetProtocolEth2.TabIndex = 0
        Me.lbSetProtocolEth2.Text = "Protocol"
        '
        'cbProtocolEth2
        '
        Me.cbProtocolEth2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbProtocolEth2.FormattingEnabled = True
        Me.cbProtocolEth2.Items.AddRange(New Object() {"TCP", "UDP"})
        Me.cbProtocolEth2.Location = New System.Drawing.Point(101, 32)
        Me.cbProtocolEth2.Name = "cbProtocolEth2"
        Me.cbProtocolEth2.Size = New System.Drawing.Size(67, 21)
        Me.cbProtocolEth2.TabIndex = 1
        '
        'btnSetEth2new
        '
        Me.btnSetEth2new.Enabled = False
        Me.btnSetEth2new.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetEth2new.Location = New System.Drawing.Point(208, 83)
        Me.btnSetEth2new.Name = "btnSetEth2new"
        Me.btnSetEth2new.Size = New System.Drawing.Size(75, 23)
        Me.btnSetEth2new.TabIndex = 7
        Me.btnSetEth2new.Text = "Set"
        Me.btnSetEth2new.UseVisualStyleBackColor = True
        '
        'mtbIPDSPEth2New
        '
        Me.mtbIPDSPEth2New.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbIPDSPEth2New.Location = New System.Drawing.Point(101, 59)
        Me.mtbIPDSPEth2New.Mask = "000.000.000.000"
        Me.mtbIPDSPEth2New.Name = "mtbIPDSPEth2New"
        Me.mtbIPDSPEth2New.Size = New System.Drawing.Size(100, 20)
        Me.mtbIPDSPEth2New.TabIndex = 4
        '
        'lbIPSetEth2
        '
        Me.lbIPSetEth2.AutoSize = True
        Me.lbIPSetEth2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbIPSetEth2.Location = New System.Drawing.Point(23, 62)
        Me.lbIPSetEth2.Name = "lbIPSetEth2"
        Me.lbIPSetEth2.Size = New System.Drawing.Size(58, 13)
        Me.lbIPSetEth2.TabIndex = 3
        Me.lbIPSetEth2.Text = "IP-Address"
        '
        'gbGetEth2
        '
        Me.gbGetEth2.Controls.Add(Me.cbTCPmodeEth2Get)
        Me.gbGetEth2.Controls.Add(Me.tbEth2PortGet)
        Me.gbGetEth2.Controls.Add(Me.lbGetProtocolEth2)
        Me.gbGetEth2.Controls.Add(Me.cbEth2ProtocolGet)
        Me.gbGetEth2.Controls.Add(Me.lbGetPortEth2)
        Me.gbGetEth2.Controls.Add(Me.tbEth2IPGet)
        Me.gbGetEth2.Controls.Add(Me.btnGetEth2)
        Me.gbGetEth2.Controls.Add(Me.lbIPGetEth2)
        Me.gbGetEth2.Location = New System.Drawing.Point(346, 19)
        Me.gbGetEth2.Name = "gbGetEth2"
        Me.gbGetEth2.Size = New System.Drawing.Size(272, 122)
        Me.gbGetEth2.TabIndex = 1
        Me.gbGetEth2.TabStop = False
        Me.gbGetEth2.Text = "Get Port Information"
        '
        'cbTCPmodeEth2Get
        '
        Me.cbTCPmodeEth2Get.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTCPmodeEth2Get.Enabled = False
        Me.cbTCPmodeEth2Get.FormattingEnabled = True
        Me.cbTCPmodeEth2Get.Items.AddRange(New Object() {"Client", "Server"})
        Me.cbTCPmodeEth2Get.Location = New System.Drawing.Point(187, 32)
        Me.cbTCPmodeEth2Get.Name = "cbTCPmodeEth2Get"
        Me.cbTCPmodeEth2Get.Size = New System.Drawing.Size(75, 21)
        Me.cbTCPmodeEth2Get.TabIndex = 2
        Me.cbTCPmodeEth2Get.Visible = False
        '
        'tbEth2PortGet
        '
        Me.tbEth2PortGet.Enabled = False
        Me.tbEth2PortGet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEth2PortGet.Location = New System.Drawing.Point(81, 85)
        Me.tbEth2PortGet.Name = "tbEth2PortGet"
        Me.tbEth2PortGet.Size = New System.Drawing.Size(100, 20)
        Me.tbEth2PortGet.TabIndex = 6
        '
        'lbGetProtocolEth2
        '
        Me.lbGetProtocolEth2.AutoSize = True
        Me.lbGetProtocolEth2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbGetProtocolEth2.Location = New System.Drawing.Point(9, 35)
        Me.lbGetProtocolEth2.Name = "lbGetProtocolEth2"
        Me.lbGetProtocolEth2.Size = New System.Drawing.Size(46, 13)
        Me.lbGetProtocolEth2.TabIndex = 0
        Me.lbGetProtocolEth2.Text = "Protocol"
        '
        'cbEth2ProtocolGet
        '
        Me.cbEth2ProtocolGet.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEth2ProtocolGet.Enabled = False
        Me.cbEth2ProtocolGet.FormattingEnabled = True
        Me.cbEth2ProtocolGet.Items.AddRange(New Object() {"TCP", "UDP"})
        Me.cbEth2ProtocolGet.Location = New System.Drawing.Point(81, 32)
        Me.cbEth2ProtocolGet.Name = "cbEth2ProtocolGet"
        Me.cbEth2ProtocolGet.Size = New System.Drawing.Size(67, 21)
        Me.cbEth2ProtocolGet.TabIndex = 1
        '
        'lbGetPortEth2
        '
        Me.lbGetPortEth2.AutoSize = True
        Me.lbGetPortEth2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbGetPortEth2.Location = New System.Drawing.Point(9, 88)
        Me.lbGetPortEth2.Name = "lbGetPortEth2"
        Me.lbGetPortEth2.Size = New System.Drawing.Size(43, 13)
        Me.lbGetPortEth2.TabIndex = 5
        Me.lbGetPortEth2.Text = "Port Nr."
        '
        'tbEth2IPGet
        '
        Me.tbEth2IPGet.Enabled = False
        Me.tbEth2IPGet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEth2IPGet.Location = New System.Drawing.Point(81, 59)
        Me.tbEth2IPGet.Name = "tbEth2IPGet"
        Me.tbEth2IPGet.Size = New System.Drawing.Size(100, 20)
        Me.tbEth2IPGet.TabIndex = 4
        '
        'btnGetEth2
        '
        Me.btnGetEth2.Enabled = False
        Me.btnGetEth2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGetEth2.Location = New System.Drawing.Point(187, 83)
        Me.btnGetEth2.Name = "btnGetEth2"
        Me.btnGetEth2.Size = New System.Drawing.Size(75, 23)
        Me.btnGetEth2.TabIndex = 7
        Me.btnGetEth2.Text = "Get"
        Me.btnGetEth2.UseVisualStyleBackColor = True
        '
        'lbIPGetEth2
        '
        Me.lbIPGetEth2.AutoSize = True
        Me.lbIPGetEth2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbIPGetEth2.Location = New System.Drawing.Point(6, 62)
        Me.lbIPGetEth2.Name = "lbIPGetEth2"
        Me.lbIPGetEth2.Size = New System.Drawing.Size(61, 13)
        Me.lbIPGetEth2.TabIndex = 3
        Me.lbIPGetEth2.Text = " IP-Address"
        '
        'gbEthernet1
        '
        Me.gbEthernet1.BackColor = System.Drawing.Color.Transparent
        Me.gbEthernet1.Controls.Add(Me.gbSetEth1)
        Me.gbEthernet1.Controls.Add(Me.gbGetEth1)
        Me.gbEthernet1.Location = New System.Drawing.Point(14, 112)
        Me.gbEthernet1.Name = "gbEthernet1"
        Me.gbEthernet1.Size = New System.Drawing.Size(634, 158)
        Me.gbEthernet1.TabIndex = 1
        Me.gbEthernet1.TabStop = False
        Me.gbEthernet1.Text = "Ethernet Port 1"
        '
        'gbSetEth1
        '
        Me.gbSetEth1.Controls.Add(Me.cbTCPmodeEth1)
        Me.gbSetEth1.Controls.Add(Me.lbSetPortEth1)
        Me.gbSetEth1.Controls.Add(Me.mtbPortEth1)
        Me.gbSetEth1.Controls.Add(Me.lbSetProtocolEth1)
        Me.gbSetEth1.Controls.Add(Me.cbProtocolEth1)
        Me.gbSetEth1.Controls.Add(Me.btnSetEth1new)
        Me.gbSetEth1.Controls.Add(Me.mtbIPDSPEth1New)
        Me.gbSetEth1.Controls.Add(Me.lbIPSetEth1)
        Me.gbSetEth1.Location = New System.Drawing.Point(15, 19)
        Me.gbSetEth1.Name = "gbSetEth1"
        Me.gbSetEth1.Size = New System.Drawing.Size(301, 122)
        Me.gbSetEth1.TabIndex = 0
        Me.gbSetEth1.TabStop = False
        Me.gbSetEth1.Text = "Set Target IP"
        '
        'cbTCPmodeEth1
        '
        Me.cbTCPmodeEth1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTCPmodeEth1.FormattingEnabled = True
        Me.cbTCPmodeEth1.Items.AddRange(New Object() {"Client", "Server"})
        Me.cbTCPmodeEth1.Location = New System.Drawing.Point(208, 32)
        Me.cbTCPmodeEth1.Name = "cbTCPmodeEth1"
        Me.cbTCPmodeEth1.Size = New System.Drawing.Size(75, 21)
        Me.cbTCPmodeEth1.TabIndex = 2
        '
        'lbSetPortEth1
        '
        Me.lbSetPortEth1.AutoSize = True
        Me.lbSetPortEth1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSetPortEth1.Location = New System.Drawing.Point(24, 88)
        Me.lbSetPortEth1.Name = "lbSetPortEth1"
        Me.lbSetPortEth1.Size = New System.Drawing.Size(43, 13)
        Me.lbSetPortEth1.TabIndex = 5
        Me.lbSetPortEth1.Text = "Port Nr."
        '
        'mtbPortEth1
        '
        Me.mtbPortEth1.Location = New System.Drawing.Point(101, 85)
        Me.mtbPortEth1.Name = "mtbPortEth1"
        Me.mtbPortEth1.Size = New System.Drawing.Size(100, 20)
        Me.mtbPortEth1.TabIndex = 6
        '
        'lbSetProtocolEth1
        '
        Me.lbSetProtocolEth1.AutoSize = True
        Me.lbSetProtocolEth1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSetProtocolEth1.Location = New System.Drawing.Point(24, 35)
        Me.lbSetProtocolEth1.Name = "lbSetProtocolEth1"
        Me.lbSetProtocolEth1.Size = New System.Drawing.Size(46, 13)
        Me.lbSetProtocolEth1.TabIndex = 0
        Me.lbSetProtocolEth1.Text = "Protocol"
        '
        'cbProtocolEth1
        '
        Me.cbProtocolEth1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbProtocolEth1.FormattingEnabled = True
        Me.cbProtocolEth1.Items.AddRange(New Object() {"TCP", "UDP"})
        Me.cbProtocolEth1.Location = New System.Drawing.Point(101, 32)
        Me.cbProtocolEth1.Name = "cbProtocolEth1"
        Me.cbProtocolEth1.Size = New System.Drawing.Size(67, 21)
        Me.cbProtocolEth1.TabIndex = 1
        '
        'btnSetEth1new
        '
        Me.btnSetEth1new.Enabled = False
        Me.btnSetEth1new.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetEth1new.Location = New System.Drawing.Point(208, 83)
        Me.btnSetEth1new.Name = "btnSetEth1new"
        Me.btnSetEth1new.Size = New System.Drawing.Size(75, 23)
        Me.btnSetEth1new.TabIndex = 7
        Me.btnSetEth1new.Text = "Set"
        Me.btnSetEth1new.UseVisualStyleBackColor = True
        '
        'mtbIPDSPEth1New
        '
        Me.mtbIPDSPEth1New.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbIPDSPEth1New.Location = New System.Drawing.Point(101, 59)
        Me.mtbIPDSPEth1New.Mask = "000.000.000.000"
        Me.mtbIPDSPEth1New.Name = "mtbIPDSPEth1New"
        Me.mtbIPDSPEth1New.Size = New System.Drawing.Size(100, 20)
        Me.mtbIPDSPEth1New.TabIndex = 4
        '
        'lbIPSetEth1
        '
        Me.lbIPSetEth1.AutoSize = True
        Me.lbIPSetEth1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbIPSetEth1.Location = New System.Drawing.Point(23, 62)
        Me.lbIPSetEth1.Name = "lbIPSetEth1"
        Me.lbIPSetEth1.Size = New System.Drawing.Size(58, 13)
        Me.lbIPSetEth1.TabIndex = 3
        Me.lbIPSetEth1.Text = "IP-Address"
        '
        'gbGetEth1
        '
        Me.gbGetEth1.Controls.Add(Me.cbTCPmodeEth1Get)
        Me.gbGetEth1.Controls.Add(Me.tbEth1PortGet)
        Me.gbGetEth1.Controls.Add(Me.lbGetProtocolEth1)
        Me.gbGetEth1.Controls.Add(Me.cbEth1ProtocolGet)
        Me.gbGetEth1.Controls.Add(Me.lbGetPortEth1)
        Me.gbGetEth1.Controls.Add(Me.tbEth1IPGet)
        Me.gbGetEth1.Controls.Add(Me.btnGetEth1)
        Me.gbGetEth1.Controls.Add(Me.lbIPGetEth1)
        Me.gbGetEth1.Location = New System.Drawing.Point(346, 19)
        Me.gbGetEth1.Name = "gbGetEth1"
        Me.gbGetEth1.Size = New System.Drawing.Size(272, 122)
        Me.gbGetEth1.TabIndex = 1
        Me.gbGetEth1.TabStop = False
        Me.gbGetEth1.Text = "Get Port Information"
        '
        'cbTCPmodeEth1Get
        '
        Me.cbTCPmodeEth1Get.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTCPmodeEth1Get.Enabled = False
        Me.cbTCPmodeEth1Get.FormattingEnabled = True
        Me.cbTCPmodeEth1Get.Items.AddRange(New Object() {"Client", "Server"})
        Me.cbTCPmodeEth1Get.Location = New System.Drawing.Point(187, 32)
        Me.cbTCPmodeEth1Get.Name = "cbTCPmodeEth1Get"
        Me.cbTCPmodeEth1Get.Size = New System.Drawing.Size(75, 21)
        Me.cbTCPmodeEth1Get.TabIndex = 2
        Me.cbTCPmodeEth1Get.Visible = False
        '
        'tbEth1PortGet
        '
        Me.tbEth1PortGet.Enabled = False
        Me.tbEth1PortGet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEth1PortGet.Location = New System.Drawing.Point(81, 85)
        Me.tbEth1PortGet.Name = "tbEth1PortGet"
        Me.tbEth1PortGet.Size = New System.Drawing.Size(100, 20)
        Me.tbEth1PortGet.TabIndex = 6
        '
        'lbGetProtocolEth1
        '
        Me.lbGetProtocolEth1.AutoSize = True
        Me.lbGetProtocolEth1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbGetProtocolEth1.Location = New System.Drawing.Point(9, 35)
        Me.lbGetProtocolEth1.Name = "lbGetProtocolEth1"
        Me.lbGetProtocolEth1.Size = New System.Drawing.Size(46, 13)
        Me.lbGetProtocolEth1.TabIndex = 0
        Me.lbGetProtocolEth1.Text = "Protocol"
        '
        'cbEth1ProtocolGet
        '
        Me.cbEth1ProtocolGet.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEth1ProtocolGet.Enabled = False
        Me.cbEth1ProtocolGet.FormattingEnabled = True
        Me.cbEth1ProtocolGet.Items.AddRange(New Object() {"TCP", "UDP"})
        Me.cbEth1ProtocolGet.Location = New System.Drawing.Point(81, 32)
        Me.cbEth1ProtocolGet.Name = "cbEth1ProtocolGet"
        Me.cbEth1ProtocolGet.Size = New System.Drawing.Size(67, 21)
        Me.cbEth1ProtocolGet.TabIndex = 1
        '
        'lbGetPortEth1
        '
        Me.lbGetPortEth1.AutoSize = True
        Me.lbGetPortEth1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbGetPortEth1.Location = New System.Drawing.Point(9, 88)
        Me.lbGetPortEth1.Name = "lbGetPortEth1"
        Me.lbGetPortEth1.Size = New System.Drawing.Size(43, 13)
        Me.lbGetPortEth1.TabIndex = 5
        Me.lbGetPortEth1.Text = "Port Nr."
        '
        'tbEth1IPGet
        '
        Me.tbEth1IPGet.Enabled = False
        Me.tbEth1IPGet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEth1IPGet.Location = New System.Drawing.Point(81, 59)
        Me.tbEth1IPGet.Name = "tbEth1IPGet"
        Me.tbEth1IPGet.Size = New System.Drawing.Size(100, 20)
        Me.tbEth1IPGet.TabIndex = 4
        '
        'btnGetEth1
        '
        Me.btnGetEth1.Enabled = False
        Me.btnGetEth1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGetEth1.Location = New System.Drawing.Point(187, 83)
        Me.btnGetEth1.Name = "btnGetEth1"
        Me.btnGetEth1.Size = New System.Drawing.Size(75, 23)
        Me.btnGetEth1.TabIndex = 7
        Me.btnGetEth1.Text = "Get"
        Me.btnGetEth1.UseVisualStyleBackColor = True
        '
        'lbIPGetEth1
        '
        Me.lbIPGetEth1.AutoSize = True
        Me.lbIPGetEth1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbIPGetEth1.Location = New System.Drawing.Point(6, 62)
        Me.lbIPGetEth1.Name = "lbIPGetEth1"
        Me.lbIPGetEth1.Size = New System.Drawing.Size(61, 13)
        Me.lbIPGetEth1.TabIndex = 3
        Me.lbIPGetEth1.Text = " IP-Address"
        '
        'gbArvigoSetIP
        '
        Me.gbArvigoSetIP.Controls.Add(Me.btnSetIPArvigo)
        Me.gbArvigoSetIP.Controls.Add(Me.mtbIPArvigoNew)
        Me.gbArvigoSetIP.Controls.Add(Me.lbIPArvigoNew)
        Me.gbArvigoSetIP.Location = New System.Drawing.Point(17, 585)
        Me.gbArvigoSetIP.Name = "gbArvigoSetIP"
        Me.gbArvigoSetIP.Size = New System.Drawing.Size(272, 63)
        Me.gbArvigoSetIP.TabIndex = 43
        Me.gbArvigoSetIP.TabStop = False
        Me.gbArvigoSetIP.Text = "Set ARVIGO IP"
        Me.gbArvigoSetIP.Visible = False
        '
        'btnSetIPArvigo
        '
        Me.btnSetIPArvigo.Enabled = False
        Me.btnSetIPArvigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetIPArvigo.Location = New System.Drawing.Point(191, 26)
        Me.btnSetIPArvigo.Name = "btnSetIPArvigo"
        Me.btnSetIPArvigo.Size = New System.Drawing.Size(75, 23)
        Me.btnSetIPArvigo.TabIndex = 43
        Me.btnSetIPArvigo.Text = "Set"
        Me.btnSetIPArvigo.UseVisualStyleBackColor = True
        '
        'mtbIPArvigoNew
        '
        Me.mtbIPArvigoNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbIPArvigoNew.Location = New System.Drawing.Point(84, 28)
        Me.mtbIPArvigoNew.Mask = "000.000.000.000"
        Me.mtbIPArvigoNew.Name = "mtbIPArvigoNew"
        Me.mtbIPArvigoNew.Size = New System.Drawing.Size(100, 20)
        Me.mtbIPArvigoNew.TabIndex = 42
        '
        'lbIPArvigoNew
        '
        Me.lbIPArvigoNew.AutoSize = True
        Me.lbIPArvigoNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbIPArvigoNew.Location = New System.Drawing.Point(6, 31)
        Me.lbIPArvigoNew.Name = "lbIPArvigoNew"
        Me.lbIPArvigoNew.Size = New System.Drawing.Size(72, 13)
        Me.lbIPArvigoNew.TabIndex = 41
        Me.lbIPArvigoNew.Text = " IP-Address"
        '
        'gbSetIP
        '
        Me.gbSetIP.Controls.Add(Me.gbSetxPicoIP)
        Me.gbSetIP.Location = New System.Drawing.Point(14, 19)
        Me.gbSetIP.Name = "gbSetIP"
        Me.gbSetIP.Size = New System.Drawing.Size(307, 87)
        Me.gbSetIP.TabIndex = 0
        Me.gbSetIP.TabStop = False
        Me.gbSetIP.Text = "Configure Synora IP Address"
        '
        'gbSetxPicoIP
        '
        Me.gbSetxPicoIP.Controls.Add(Me.btnSetxPicoIP)
        Me.gbSetxPicoIP.Controls.Add(Me.mtbIPxPicoNew)
        Me.gbSetxPicoIP.Controls.Add(Me.lbIPxPicoNew)
        Me.gbSetxPicoIP.Location = New System.Drawing.Point(15, 18)
        Me.gbSetxPicoIP.Name = "gbSetxPicoIP"
        Me.gbSetxPicoIP.Size = New System.Drawing.Size(272, 63)
        Me.gbSetxPicoIP.TabIndex = 0
        Me.gbSetxPicoIP.TabStop = False
        Me.gbSetxPicoIP.Text = "Set Synora IP"
        '
        'btnSetxPicoIP
        '
        Me.btnSetxPicoIP.Enabled = False
        Me.btnSetxPicoIP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetxPicoIP.Location = New System.Drawing.Point(191, 26)
        Me.btnSetxPicoIP.Name = "btnSetxPicoIP"
        Me.btnSetxPicoIP.Size = New System.Drawing.Size(75, 23)
        Me.btnSetxPicoIP.TabIndex = 2
        Me.btnSetxPicoIP.Text = "Set"
        Me.btnSetxPicoIP.UseVisualStyleBackColor = True
        '
        'mtbIPxPicoNew
        '
        Me.mtbIPxPicoNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbIPxPicoNew.Location = New System.Drawing.Point(84, 28)
        Me.mtbIPxPicoNew.Mask = "000.000.000.000"
        Me.mtbIPxPicoNew.Name = "mtbIPxPicoNew"
        Me.mtbIPxPicoNew.Size = New System.Drawing.Size(100, 20)
        Me.mtbIPxPicoNew.TabIndex = 1
        '
        'lbIPxPicoNew
        '
        Me.lbIPxPicoNew.AutoSize = True
        Me.lbIPxPicoNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbIPxPicoNew.Location = New System.Drawing.Point(6, 31)
        Me.lbIPxPicoNew.Name = "lbIPxPicoNew"
        Me.lbIPxPicoNew.Size = New System.Drawing.Size(61, 13)
        Me.lbIPxPicoNew.TabIndex = 0
        Me.lbIPxPicoNew.Text = " IP-Address"
        '
        'gbNetworkAdapter
        '
        Me.gbNetworkAdapter.Controls.Add(Me.btnRefreshNetwork)
        Me.gbNetworkAdapter.Controls.Add(Me.lbNetworkAdapter)
        Me.gbNetworkAdapter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbNetworkAdapter.Location = New System.Drawing.Point(413, 18)
        Me.gbNetworkAdapter.Name = "gbNetworkAdapter"
        Me.gbNetworkAdapter.Size = New System.Drawing.Size(261, 87)
        Me.gbNetworkAdapter.TabIndex = 61
        Me.gbNetworkAdapter.TabStop = False
        Me.gbNetworkAdapter.Text = "Network adapter"
        Me.gbNetworkAdapter.Visible = False
        '
        'btnRefreshNetwork
        '
        Me.btnRefreshNetwork.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefreshNetwork.Location = New System.Drawing.Point(180, 19)
        Me.btnRefreshNetwork.Name = "btnRefreshNetwork"
        Me.btnRefreshNetwork.Size = New System.Drawing.Size(75, 23)
        Me.btnRefreshNetwork.TabIndex = 0
        Me.btnRefreshNetwork.Text = "Refresh"
        Me.btnRefreshNetwork.UseVisualStyleBackColor = True
        Me.btnRefreshNetwork.Visible = False
        '
        'lbNetworkAdapter
        '
        Me.lbNetworkAdapter.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lbNetworkAdapter.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNetworkAdapter.FormattingEnabled = True
        Me.lbNetworkAdapter.ItemHeight = 14
        Me.lbNetworkAdapter.Location = New System.Drawing.Point(6, 19)
        Me.lbNetworkAdapter.Name = "lbNetworkAdapter"
        Me.lbNetworkAdapter.Size = New System.Drawing.Size(168, 60)
        Me.lbNetworkAdapter.TabIndex = 0
        '
        'gbFindEthernet
        '
        Me.gbFindEthernet.Controls.Add(Me.btnSearchSynora)
        Me.gbFindEthernet.Controls.Add(Me.lbSynora)
        Me.gbFindEthernet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbFindEthernet.Location = New System.Drawing.Point(11, 18)
        Me.gbFindEthernet.Name = "gbFindEthernet"
        Me.gbFindEthernet.Size = New System.Drawing.Size(394, 87)
        Me.gbFindEthernet.TabIndex = 51
        Me.gbFindEthernet.TabStop = False
        Me.gbFindEthernet.Text = "Find Synora Ethernet"
        '
        'btnSearchSynora
        '
        Me.btnSearchSynora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearchSynora.Location = New System.Drawing.Point(310, 19)
        Me.btnSearchSynora.Name = "btnSearchSynora"
        Me.btnSearchSynora.Size = New System.Drawing.Size(75, 23)
        Me.btnSearchSynora.TabIndex = 1
        Me.btnSearchSynora.Text = "Search"
        Me.btnSearchSynora.UseVisualStyleBackColor = True
        '
        'lbSynora
        '
        Me.lbSynora.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lbSynora.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSynora.FormattingEnabled = True
        Me.lbSynora.ItemHeight = 14
        Me.lbSynora.Location = New System.Drawing.Point(6, 19)
        Me.lbSynora.Name = "lbSynora"
        Me.lbSynora.Size = New System.Drawing.Size(295, 60)
        Me.lbSynora.TabIndex = 1
        '
        'tpRun
        '
        Me.tpRun.Controls.Add(Me.Label9)
        Me.tpRun.Controls.Add(Me.Label1)
        Me.tpRun.Controls.Add(Me.cbRunSubDBcheck)
        Me.tpRun.Controls.Add(Me.cbRunDBcheck)
        Me.tpRun.Controls.Add(Me.btnRunCheckfromDB)
        Me.tpRun.Controls.Add(Me.cbxCHdirectselect)
        Me.tpRun.Controls.Add(Me.lbCHswdelayms)
        Me.tpRun.Controls.Add(Me.mtbCHdelay)
        Me.tpRun.Controls.Add(Me.lbChannelSWdelay)
        Me.tpRun.Controls.Add(Me.lbRunEth2)
        Me.tpRun.Controls.Add(Me.lbRunEth1)
        Me.tpRun.Controls.Add(Me.lbRunDevice4)
        Me.tpRun.Controls.Add(Me.lbRunDevice3)
        Me.tpRun.Controls.Add(Me.cbRunSubGPO8)
        Me.tpRun.Controls.Add(Me.cbRunGPO8)
        Me.tpRun.Controls.Add(Me.cbRunSubGPO7)
        Me.tpRun.Controls.Add(Me.cbRunGPO7)
        Me.tpRun.Controls.Add(Me.cbRunSubGPO6)
        Me.tpRun.Controls.Add(Me.cbRunGPO6)
        Me.tpRun.Controls.Add(Me.cbRunSubGPO5)
        Me.tpRun.Controls.Add(Me.cbRunGPO5)
        Me.tpRun.Controls.Add(Me.cbRunSubGPO4)
        Me.tpRun.Controls.Add(Me.cbRunGPO4)
        Me.tpRun.Controls.Add(Me.cbRunSubGPO3)
        Me.tpRun.Controls.Add(Me.cbRunGPO3)
        Me.tpRun.Controls.Add(Me.cbRunSubGPO2)
        Me.tpRun.Controls.Add(Me.cbRunGPO2)
        Me.tpRun.Controls.Add(Me.cbRunSubGPO1)
        Me.tpRun.Controls.Add(Me.cbRunGPO1)
        Me.tpRun.Controls.Add(Me.cbSub8)
        Me.tpRun.Controls.Add(Me.cbSub7)
        Me.tpRun.Controls.Add(Me.cbSub6)
        Me.tpRun.Controls.Add(Me.cbSub5)
        Me.tpRun.Controls.Add(Me.cbSub4)
        Me.tpRun.Controls.Add(Me.cbSub3)
        Me.tpRun.Controls.Add(Me.cbSub2)
        Me.tpRun.Controls.Add(Me.cbSub1)
        Me.tpRun.Controls.Add(Me.lbRun8)
        Me.tpRun.Controls.Add(Me.lbRun7)
        Me.tpRun.Controls.Add(Me.lbRun6)
        Me.tpRun.Controls.Add(Me.lbRun5)
        Me.tpRun.Controls.Add(Me.lbRun4)
        Me.tpRun.Controls.Add(Me.lbRun3)
        Me.tpRun.Controls.Add(Me.lbRun2)
        Me.tpRun.Controls.Add(Me.cbRun8)
        Me.tpRun.Controls.Add(Me.cbRun7)
        Me.tpRun.Controls.Add(Me.cbRun6)
        Me.tpRun.Controls.Add(Me.cbRun5)
        Me.tpRun.Controls.Add(Me.cbRun4)
        Me.tpRun.Controls.Add(Me.cbRun3)
        Me.tpRun.Controls.Add(Me.cbRun2)
        Me.tpRun.Controls.Add(Me.cbxRunHexSub8)
        Me.tpRun.Controls.Add(Me.tbRunCommandSub8)
        Me.tpRun.Controls.Add(Me.cbRunCommandSub8)
        Me.tpRun.Controls.Add(Me.cbxSub8)
        Me.tpRun.Controls.Add(Me.cbxRunHex8)
        Me.tpRun.Controls.Add(Me.mtbRunChannelName8)
        Me.tpRun.Controls.Add(Me.tbRunCommand8)
        Me.tpRun.Controls.Add(Me.cbRunCommand8)
        Me.tpRun.Controls.Add(Me.cbxRunHexSub7)
        Me.tpRun.Controls.Add(Me.tbRunCommandSub7)
        Me.tpRun.Controls.Add(Me.cbRunCommandSub7)
        Me.tpRun.Controls.Add(Me.cbxSub7)
        Me.tpRun.Controls.Add(Me.cbxRunHex7)
        Me.tpRun.Controls.Add(Me.mtbRunChannelName7)
        Me.tpRun.Controls.Add(Me.tbRunCommand7)
        Me.tpRun.Controls.Add(Me.cbRunCommand7)
        Me.tpRun.Controls.Add(Me.cbxRunHexSub6)
        Me.tpRun.Controls.Add(Me.tbRunCommandSub6)
        Me.tpRun.Controls.Add(Me.cbRunCommandSub6)
        Me.tpRun.Controls.Add(Me.cbxSub6)
        Me.tpRun.Controls.Add(Me.cbxRunHex6)
        Me.tpRun.Controls.Add(Me.mtbRunChannelName6)
        Me.tpRun.Controls.Add(Me.tbRunCommand6)
        Me.tpRun.Controls.Add(Me.cbRunCommand6)
        Me.tpRun.Controls.Add(Me.cbxRunHexSub5)
        Me.tpRun.Controls.Add(Me.tbRunCommandSub5)
        Me.tpRun.Controls.Add(Me.cbRunCommandSub5)
        Me.tpRun.Controls.Add(Me.cbxSub5)
        Me.tpRun.Controls.Add(Me.cbxRunHex5)
        Me.tpRun.Controls.Add(Me.mtbRunChannelName5)
        Me.tpRun.Controls.Add(Me.tbRunCommand5)
        Me.tpRun.Controls.Add(Me.cbRunCommand5)
        Me.tpRun.Controls.Add(Me.cbxRunHexSub4)
        Me.tpRun.Controls.Add(Me.tbRunCommandSub4)
        Me.tpRun.Controls.Add(Me.cbRunCommandSub4)
        Me.tpRun.Controls.Add(Me.cbxSub4)
        Me.tpRun.Controls.Add(Me.cbxRunHex4)
        Me.tpRun.Controls.Add(Me.mtbRunChannelName4)
        Me.tpRun.Controls.Add(Me.tbRunCommand4)
        Me.tpRun.Controls.Add(Me.cbRunCommand4)
        Me.tpRun.Controls.Add(Me.cbxRunHexSub3)
        Me.tpRun.Controls.Add(Me.tbRunCommandSub3)
        Me.tpRun.Controls.Add(Me.cbRunCommandSub3)
        Me.tpRun.Controls.Add(Me.cbxSub3)
        Me.tpRun.Controls.Add(Me.cbxRunHex3)
        Me.tpRun.Controls.Add(Me.mtbRunChannelName3)
        Me.tpRun.Controls.Add(Me.tbRunCommand3)
        Me.tpRun.Controls.Add(Me.cbRunCommand3)
        Me.tpRun.Controls.Add(Me.cbxRunHexSub2)
        Me.tpRun.Controls.Add(Me.tbRunCommandSub2)
        Me.tpRun.Controls.Add(Me.cbRunCommandSub2)
        Me.tpRun.Controls.Add(Me.cbxSub2)
        Me.tpRun.Controls.Add(Me.cbxRunHex2)
        Me.tpRun.Controls.Add(Me.mtbRunChannelName2)
        Me.tpRun.Controls.Add(Me.tbRunCommand2)
        Me.tpRun.Controls.Add(Me.cbRunCommand2)
        Me.tpRun.Controls.Add(Me.cbxRunHexSub1)
        Me.tpRun.Controls.Add(Me.tbRunCommandSub1)
        Me.tpRun.Controls.Add(Me.cbRunCommandSub1)
        Me.tpRun.Controls.Add(Me.lbRun1)
        Me.tpRun.Controls.Add(Me.cbxSub1)
        Me.tpRun.Controls.Add(Me.cbRun1)
        Me.tpRun.Controls.Add(Me.lbRunPort)
        Me.tpRun.Controls.Add(Me.lbAmountCHRun)
        Me.tpRun.Controls.Add(Me.cbAnzCh)
        Me.tpRun.Controls.Add(Me.btnSendRunning)
        Me.tpRun.Controls.Add(Me.btnRunEdit)
        Me.tpRun.Controls.Add(Me.cbxRunHex1)
        Me.tpRun.Controls.Add(Me.lbRunDevice2)
        Me.tpRun.Controls.Add(Me.lbRunDevice1)
        Me.tpRun.Controls.Add(Me.btnGetRunning)
        Me.tpRun.Controls.Add(Me.lbRunRS2)
        Me.tpRun.Controls.Add(Me.lbRunRS1)
        Me.tpRun.Controls.Add(Me.mtbRunChannelName1)
        Me.tpRun.Controls.Add(Me.lbRunName1)
        Me.tpRun.Controls.Add(Me.tbRunCommand1)
        Me.tpRun.Controls.Add(Me.cbRunCommand1)
        Me.tpRun.Controls.Add(Me.lbRunProcess)
        Me.tpRun.Location = New System.Drawing.Point(4, 22)
        Me.tpRun.Name = "tpRun"
        Me.tpRun.Size = New System.Drawing.Size(988, 608)
        Me.tpRun.TabIndex = 4
        Me.tpRun.Text = "Running"
        Me.tpRun.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(664, 51)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(50, 13)
        Me.Label9.TabIndex = 210
        Me.Label9.Text = "Sub Cmd"
        Me.Label9.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(664, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 209
        Me.Label1.Text = "Main Cmd"
        Me.Label1.Visible = False
        '
        'cbRunSubDBcheck
        '
        Me.cbRunSubDBcheck.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRunSubDBcheck.FormattingEnabled = True
        Me.cbRunSubDBcheck.Location = New System.Drawing.Point(720, 48)
        Me.cbRunSubDBcheck.Name = "cbRunSubDBcheck"
        Me.cbRunSubDBcheck.Size = New System.Drawing.Size(250, 21)
        Me.cbRunSubDBcheck.TabIndex = 208
        Me.cbRunSubDBcheck.Visible = False
        '
        'cbRunDBcheck
        '
        Me.cbRunDBcheck.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRunDBcheck.FormattingEnabled = True
        Me.cbRunDBcheck.Location = New System.Drawing.Point(720, 25)
        Me.cbRunDBcheck.Name = "cbRunDBcheck"
        Me.cbRunDBcheck.Size = New System.Drawing.Size(250, 21)
        Me.cbRunDBcheck.TabIndex = 207
        Me.cbRunDBcheck.Visible = False
        '
        'btnRunCheckfromDB
        '
        Me.btnRunCheckfromDB.Location = New System.Drawing.Point(874, 2)
        Me.btnRunCheckfromDB.Name = "btnRunCheckfromDB"
        Me.btnRunCheckfromDB.Size = New System.Drawing.Size(98, 23)
        Me.btnRunCheckfromDB.TabIndex = 206
        Me.btnRunCheckfromDB.Text = "Check from DB"
        Me.btnRunCheckfromDB.UseVisualStyleBackColor = True
        Me.btnRunCheckfromDB.Visible = False
        '
        'cbxCHdirectselect
        '
        Me.cbxCHdirectselect.AutoSize = True
        Me.cbxCHdirectselect.Location = New System.Drawing.Point(591, 61)
        Me.cbxCHdirectselect.Name = "cbxCHdirectselect"
        Me.cbxCHdirectselect.Size = New System.Drawing.Size(101, 17)
        Me.cbxCHdirectselect.TabIndex = 203
        Me.cbxCHdirectselect.Text = "CH direct select"
        Me.cbxCHdirectselect.UseVisualStyleBackColor = True
        '
        'lbCHswdelayms
        '
        Me.lbCHswdelayms.AutoSize = True
        Me.lbCHswdelayms.Location = New System.Drawing.Point(547, 62)
        Me.lbCHswdelayms.Name = "lbCHswdelayms"
        Me.lbCHswdelayms.Size = New System.Drawing.Size(20, 13)
        Me.lbCHswdelayms.TabIndex = 202
        Me.lbCHswdelayms.Text = "ms"
        Me.lbCHswdelayms.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mtbCHdelay
        '
        Me.mtbCHdelay.Location = New System.Drawing.Point(503, 59)
        Me.mtbCHdelay.Mask = "9999"
        Me.mtbCHdelay.Name = "mtbCHdelay"
        Me.mtbCHdelay.Size = New System.Drawing.Size(38, 20)
        Me.mtbCHdelay.TabIndex = 201
        Me.mtbCHdelay.Text = "0"
        '
        'lbChannelSWdelay
        '
        Me.lbChannelSWdelay.AutoSize = True
        Me.lbChannelSWdelay.Location = New System.Drawing.Point(375, 62)
        Me.lbChannelSWdelay.Name = "lbChannelSWdelay"
        Me.lbChannelSWdelay.Size = New System.Drawing.Size(124, 13)
        Me.lbChannelSWdelay.TabIndex = 200
        Me.lbChannelSWdelay.Text = "Channel switching delay:"
        Me.lbChannelSWdelay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbRunEth2
        '
        Me.lbRunEth2.AutoSize = True
        Me.lbRunEth2.Location = New System.Drawing.Point(500, 28)
        Me.lbRunEth2.Name = "lbRunEth2"
        Me.lbRunEth2.Size = New System.Drawing.Size(59, 13)
        Me.lbRunEth2.TabIndex = 199
        Me.lbRunEth2.Text = "Ethernet 2:"
        '
        'lbRunEth1
        '
        Me.lbRunEth1.AutoSize = True
        Me.lbRunEth1.Location = New System.Drawing.Point(500, 12)
        Me.lbRunEth1.Name = "lbRunEth1"
        Me.lbRunEth1.Size = New System.Drawing.Size(59, 13)
        Me.lbRunEth1.TabIndex = 198
        Me.lbRunEth1.Text = "Ethernet 1:"
        '
        'lbRunDevice4
        '
        Me.lbRunDevice4.AutoSize = True
        Me.lbRunDevice4.Location = New System.Drawing.Point(560, 28)
        Me.lbRunDevice4.Name = "lbRunDevice4"
        Me.lbRunDevice4.Size = New System.Drawing.Size(0, 13)
        Me.lbRunDevice4.TabIndex = 197
        '
        'lbRunDevice3
        '
        Me.lbRunDevice3.AutoSize = True
        Me.lbRunDevice3.Location = New System.Drawing.Point(560, 12)
        Me.lbRunDevice3.Name = "lbRunDevice3"
        Me.lbRunDevice3.Size = New System.Drawing.Size(0, 13)
        Me.lbRunDevice3.TabIndex = 196
        '
        'cbRunSubGPO8
        '
        Me.cbRunSubGPO8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRunSubGPO8.FormattingEnabled = True
        Me.cbRunSubGPO8.Items.AddRange(New Object() {"close", "open", "pulse"})
        Me.cbRunSubGPO8.Location = New System.Drawing.Point(227, 582)
        Me.cbRunSubGPO8.Name = "cbRunSubGPO8"
        Me.cbRunSubGPO8.Size = New System.Drawing.Size(70, 21)
        Me.cbRunSubGPO8.TabIndex = 195
        Me.cbRunSubGPO8.Visible = False
        '
        'cbRunGPO8
        '
        Me.cbRunGPO8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRunGPO8.FormattingEnabled = True
        Me.cbRunGPO8.Items.AddRange(New Object() {"close", "open", "pulse"})
        Me.cbRunGPO8.Location = New System.Drawing.Point(227, 555)
        Me.cbRunGPO8.Name = "cbRunGPO8"
        Me.cbRunGPO8.Size = New System.Drawing.Size(70, 21)
        Me.cbRunGPO8.TabIndex = 194
        Me.cbRunGPO8.Visible = False
        '
        'cbRunSubGPO7
        '
        Me.cbRunSubGPO7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRunSubGPO7.FormattingEnabled = True
        Me.cbRunSubGPO7.Items.AddRange(New Object() {"close", "open", "pulse"})
        Me.cbRunSubGPO7.Location = New System.Drawing.Point(227, 517)
        Me.cbRunSubGPO7.Name = "cbRunSubGPO7"
        Me.cbRunSubGPO7.Size = New System.Drawing.Size(70, 21)
        Me.cbRunSubGPO7.TabIndex = 193
        Me.cbRunSubGPO7.Visible = False
        '
        'cbRunGPO7
        '
        Me.cbRunGPO7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRunGPO7.FormattingEnabled = True
        Me.cbRunGPO7.Items.AddRange(New Object() {"close", "open", "pulse"})
        Me.cbRunGPO7.Location = New System.Drawing.Point(227, 490)
        Me.cbRunGPO7.Name = "cbRunGPO7"
        Me.cbRunGPO7.Size = New System.Drawing.Size(70, 21)
        Me.cbRunGPO7.TabIndex = 192
        Me.cbRunGPO7.Visible = False
        '
        'cbRunSubGPO6
        '
        Me.cbRunSubGPO6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRunSubGPO6.FormattingEnabled = True
        Me.cbRunSubGPO6.Items.AddRange(New Object() {"close", "open", "pulse"})
        Me.cbRunSubGPO6.Location = New System.Drawing.Point(227, 452)
        Me.cbRunSubGPO6.Name = "cbRunSubGPO6"
        Me.cbRunSubGPO6.Size = New System.Drawing.Size(70, 21)
        Me.cbRunSubGPO6.TabIndex = 191
        Me.cbRunSubGPO6.Visible = False
        '
        'cbRunGPO6
        '
        Me.cbRunGPO6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRunGPO6.FormattingEnabled = True
        Me.cbRunGPO6.Items.AddRange(New Object() {"close", "open", "pulse"})
        Me.cbRunGPO6.Location = New System.Drawing.Point(227, 425)
        Me.cbRunGPO6.Name = "cbRunGPO6"
        Me.cbRunGPO6.Size = New System.Drawing.Size(70, 21)
        Me.cbRunGPO6.TabIndex = 190
        Me.cbRunGPO6.Visible = False
        '
        'cbRunSubGPO5
        '
        Me.cbRunSubGPO5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRunSubGPO5.FormattingEnabled = True
        Me.cbRunSubGPO5.Items.AddRange(New Object() {"close", "open", "pulse"})
        Me.cbRunSubGPO5.Location = New System.Drawing.Point(227, 387)
        Me.cbRunSubGPO5.Name = "cbRunSubGPO5"
        Me.cbRunSubGPO5.Size = New System.Drawing.Size(70, 21)
        Me.cbRunSubGPO5.TabIndex = 189
        Me.cbRunSubGPO5.Visible = False
        '
        'cbRunGPO5
        '
        Me.cbRunGPO5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRunGPO5.FormattingEnabled = True
        Me.cbRunGPO5.Items.AddRange(New Object() {"close", "open", "pulse"})
        Me.cbRunGPO5.Location = New System.Drawing.Point(227, 360)
        Me.cbRunGPO5.Name = "cbRunGPO5"
        Me.cbRunGPO5.Size = New System.Drawing.Size(70, 21)
        Me.cbRunGPO5.TabIndex = 188
        Me.cbRunGPO5.Visible = False
        '
        'cbRunSubGPO4
        '
        Me.cbRunSubGPO4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRunSubGPO4.FormattingEnabled = True
        Me.cbRunSubGPO4.Items.AddRange(New Object() {"close", "open", "pulse"})
        Me.cbRunSubGPO4.Location = New System.Drawing.Point(227, 322)
        Me.cbRunSubGPO4.Name = "cbRunSubGPO4"
        Me.cbRunSubGPO4.Size = New System.Drawing.Size(70, 21)
        Me.cbRunSubGPO4.TabIndex = 187
        Me.cbRunSubGPO4.Visible = False
        '
        'cbRunGPO4
        '
        Me.cbRunGPO4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRunGPO4.FormattingEnabled = True
        Me.cbRunGPO4.Items.AddRange(New Object() {"close", "open", "pulse"})
        Me.cbRunGPO4.Location = New System.Drawing.Point(227, 295)
        Me.cbRunGPO4.Name = "cbRunGPO4"
        Me.cbRunGPO4.Size = New System.Drawing.Size(70, 21)
        Me.cbRunGPO4.TabIndex = 186
        Me.cbRunGPO4.Visible = False
        '
        'cbRunSubGPO3
        '
        Me.cbRunSubGPO3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRunSubGPO3.FormattingEnabled = True
        Me.cbRunSubGPO3.Items.AddRange(New Object() {"close", "open", "pulse"})
        Me.cbRunSubGPO3.Location = New System.Drawing.Point(227, 257)
        Me.cbRunSubGPO3.Name = "cbRunSubGPO3"
        Me.cbRunSubGPO3.Size = New System.Drawing.Size(70, 21)
        Me.cbRunSubGPO3.TabIndex = 185
        Me.cbRunSubGPO3.Visible = False
        '
        'cbRunGPO3
        '
        Me.cbRunGPO3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRunGPO3.FormattingEnabled = True
        Me.cbRunGPO3.Items.AddRange(New Object() {"close", "open", "pulse"})
        Me.cbRunGPO3.Location = New System.Drawing.Point(227, 230)
        Me.cbRunGPO3.Name = "cbRunGPO3"
        Me.cbRunGPO3.Size = New System.Drawing.Size(70, 21)
        Me.cbRunGPO3.TabIndex = 184
        Me.cbRunGPO3.Visible = False
        '
        'cbRunSubGPO2
        '
        Me.cbRunSubGPO2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRunSubGPO2.FormattingEnabled = True
        Me.cbRunSubGPO2.Items.AddRange(New Object() {"close", "open", "pulse"})
        Me.cbRunSubGPO2.Location = New System.Drawing.Point(227, 192)
        Me.cbRunSubGPO2.Name = "cbRunSubGPO2"
        Me.cbRunSubGPO2.Size = New System.Drawing.Size(70, 21)
        Me.cbRunSubGPO2.TabIndex = 183
        Me.cbRunSubGPO2.Visible = False
        '
        'cbRunGPO2
        '
        Me.cbRunGPO2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRunGPO2.FormattingEnabled = True
        Me.cbRunGPO2.Items.AddRange(New Object() {"close", "open", "pulse"})
        Me.cbRunGPO2.Location = New System.Drawing.Point(227, 165)
        Me.cbRunGPO2.Name = "cbRunGPO2"
        Me.cbRunGPO2.Size = New System.Drawing.Size(70, 21)
        Me.cbRunGPO2.TabIndex = 182
        Me.cbRunGPO2.Visible = False
        '
        'cbRunSubGPO1
        '
        Me.cbRunSubGPO1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRunSubGPO1.FormattingEnabled = True
        Me.cbRunSubGPO1.Items.AddRange(New Object() {"close", "open", "pulse"})
        Me.cbRunSubGPO1.Location = New System.Drawing.Point(227, 127)
        Me.cbRunSubGPO1.Name = "cbRunSubGPO1"
        Me.cbRunSubGPO1.Size = New System.Drawing.Size(70, 21)
        Me.cbRunSubGPO1.TabIndex = 181
        Me.cbRunSubGPO1.Visible = False
        '
        'cbRunGPO1
        '
        Me.cbRunGPO1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRunGPO1.FormattingEnabled = True
        Me.cbRunGPO1.Items.AddRange(New Object() {"close", "open", "pulse"})
        Me.cbRunGPO1.Location = New System.Drawing.Point(227, 100)
        Me.cbRunGPO1.Name = "cbRunGPO1"
        Me.cbRunGPO1.Size = New System.Drawing.Size(70, 21)
        Me.cbRunGPO1.TabIndex = 180
        Me.cbRunGPO1.Visible = False
    End Sub

End Class
