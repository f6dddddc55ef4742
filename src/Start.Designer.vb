Partial Class Start
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tpBoot = New System.Windows.Forms.TabPage()
        Me.cbBootDBcheck = New System.Windows.Forms.ComboBox()
        Me.btnBootCheckfromDB = New System.Windows.Forms.Button()
        Me.lbBootEth2 = New System.Windows.Forms.Label()
        Me.lbBootEth1 = New System.Windows.Forms.Label()
        Me.lbBootDevice4 = New System.Windows.Forms.Label()
        Me.lbBootDevice3 = New System.Windows.Forms.Label()
        Me.cbBootGPO1 = New System.Windows.Forms.ComboBox()
        Me.cbBoot1 = New System.Windows.Forms.ComboBox()
        Me.btnBootEdit = New System.Windows.Forms.Button()
        Me.cbxBootHex1 = New System.Windows.Forms.CheckBox()
        Me.btnSendBoot = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.btnGetBoot = New System.Windows.Forms.Button()
        Me.lbBootRS2 = New System.Windows.Forms.Label()
        Me.lbBootRS1 = New System.Windows.Forms.Label()
        Me.lbBootms1 = New System.Windows.Forms.Label()
        Me.mtbBootDelay1 = New System.Windows.Forms.MaskedTextBox()
        Me.lbBootDelay1 = New System.Windows.Forms.Label()
        Me.tbBootCommand1 = New System.Windows.Forms.TextBox()
        Me.lbBootDevice2 = New System.Windows.Forms.Label()
        Me.lbBootDevice1 = New System.Windows.Forms.Label()
        Me.lbBootPort = New System.Windows.Forms.Label()
        Me.btnRemoveBootCmd = New System.Windows.Forms.Button()
        Me.cbBootCommand1 = New System.Windows.Forms.ComboBox()
        Me.btnAddBootCmd = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lbBootProcess = New System.Windows.Forms.Label()
        Me.tpShtd = New System.Windows.Forms.TabPage()
        Me.cbShtdDBcheck = New System.Windows.Forms.ComboBox()
        Me.btnShtdCheckfromDB = New System.Windows.Forms.Button()
        Me.lbShtdEth2 = New System.Windows.Forms.Label()
        Me.lbShtdEth1 = New System.Windows.Forms.Label()
        Me.lbShtdDevice4 = New System.Windows.Forms.Label()
        Me.lbShtdDevice3 = New System.Windows.Forms.Label()
        Me.cbShtdGPO1 = New System.Windows.Forms.ComboBox()
        Me.cbShtd1 = New System.Windows.Forms.ComboBox()
        Me.btnSendShutdown = New System.Windows.Forms.Button()
        Me.btnShtdEdit = New System.Windows.Forms.Button()
        Me.cbxShtdHex1 = New System.Windows.Forms.CheckBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.btnGetShutdown = New System.Windows.Forms.Button()
        Me.lbShtdRS2 = New System.Windows.Forms.Label()
        Me.lbShtdRS1 = New System.Windows.Forms.Label()
        Me.lbShtdms1 = New System.Windows.Forms.Label()
        Me.mtbShtdDelay1 = New System.Windows.Forms.MaskedTextBox()
        Me.lbShtdDelay1 = New System.Windows.Forms.Label()
        Me.tbShtdCommand1 = New System.Windows.Forms.TextBox()
        Me.lbShtdDevice2 = New System.Windows.Forms.Label()
        Me.lbShtdDevice1 = New System.Windows.Forms.Label()
        Me.lbShtdPort = New System.Windows.Forms.Label()
        Me.btnRemoveShtdCmd = New System.Windows.Forms.Button()
        Me.cbShtdCommand1 = New System.Windows.Forms.ComboBox()
        Me.btnAddShtdCmd = New System.Windows.Forms.Button()
        Me.lbShtdProcess = New System.Windows.Forms.Label()
        Me.lbIdleText2 = New System.Windows.Forms.Label()
        Me.lbIdleText1 = New System.Windows.Forms.Label()
        Me.tpIdle = New System.Windows.Forms.TabPage()
        Me.gbDeviceDescription = New System.Windows.Forms.GroupBox()
        Me.mtbDevNameEth1 = New System.Windows.Forms.MaskedTextBox()
        Me.lbNameDevEth1 = New System.Windows.Forms.Label()
        Me.lbNameDevEth2 = New System.Windows.Forms.Label()
        Me.mtbDevNameEth2 = New System.Windows.Forms.MaskedTextBox()
        Me.mtbDevNameRS1 = New System.Windows.Forms.MaskedTextBox()
        Me.lbNameDevRS1 = New System.Windows.Forms.Label()
        Me.lbNameDevRS2 = New System.Windows.Forms.Label()
        Me.mtbDevNameRS2 = New System.Windows.Forms.MaskedTextBox()
        Me.gbVolume = New System.Windows.Forms.GroupBox()
        Me.cbIncDecHex = New System.Windows.Forms.CheckBox()
        Me.cbVolLinLog = New System.Windows.Forms.ComboBox()
        Me.lbVolLinLog = New System.Windows.Forms.Label()
        Me.gbVolPreview = New System.Windows.Forms.GroupBox()
        Me.tbVolPreview = New System.Windows.Forms.TextBox()
        Me.btnVolPreview = New System.Windows.Forms.Button()
        Me.lbDisplayType = New System.Windows.Forms.Label()
        Me.cbDisplay = New System.Windows.Forms.ComboBox()
        Me.tbVolCmdPart2 = New System.Windows.Forms.TextBox()
        Me.cbBuzzer = New System.Windows.Forms.ComboBox()
        Me.lbBuzzer = New System.Windows.Forms.Label()
        Me.lbDisplayID = New System.Windows.Forms.Label()
        Me.tbVolCmdPart1 = New System.Windows.Forms.TextBox()
        Me.mtbDisplayID = New System.Windows.Forms.MaskedTextBox()
        Me.lbNECid = New System.Windows.Forms.Label()
        Me.mtbBootVol = New System.Windows.Forms.MaskedTextBox()
        Me.lbDisplayIDDec = New System.Windows.Forms.Label()
        Me.mtbMaxVol = New System.Windows.Forms.MaskedTextBox()
        Me.lbBootVol = New System.Windows.Forms.Label()
        Me.mtbMinVol = New System.Windows.Forms.MaskedTextBox()
        Me.lbVolRSPort = New System.Windows.Forms.Label()
        Me.cbVolSerialPort = New System.Windows.Forms.ComboBox()
        Me.lbVolCmdPart1 = New System.Windows.Forms.Label()
        Me.lbMinVol = New System.Windows.Forms.Label()
        Me.lbVolCmdPart2 = New System.Windows.Forms.Label()
        Me.lbMaxVol = New System.Windows.Forms.Label()
        Me.gbDisplay = New System.Windows.Forms.GroupBox()
        Me.lbAutoShtDownTime = New System.Windows.Forms.Label()
        Me.cbAutoShutdownTime = New System.Windows.Forms.ComboBox()
        Me.mtbIdleText2 = New System.Windows.Forms.MaskedTextBox()
        Me.mtbIdleText1 = New System.Windows.Forms.MaskedTextBox()
        Me.lbDispOffTime = New System.Windows.Forms.Label()
        Me.cbDispRotation = New System.Windows.Forms.ComboBox()
        Me.cbLanguage = New System.Windows.Forms.ComboBox()
        Me.lbLanguage = New System.Windows.Forms.Label()
        Me.lbDisplayRotation = New System.Windows.Forms.Label()
        Me.mtbDisplayOffTime = New System.Windows.Forms.MaskedTextBox()
        Me.lbIdleProcess = New System.Windows.Forms.Label()
        Me.btnSendIdle = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.btnMikThreshStop = New System.Windows.Forms.Button()
        Me.btnMikThreshStart = New System.Windows.Forms.Button()
        Me.mtbMikThresh = New System.Windows.Forms.MaskedTextBox()
        Me.lbMikThresh = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.btnGetIdle = New System.Windows.Forms.Button()
        Me.pbScreen = New System.Windows.Forms.PictureBox()
        Me.pbSynora = New System.Windows.Forms.PictureBox()
        Me.rtbSerial2 = New System.Windows.Forms.RichTextBox()
        Me.rtbSerial1 = New System.Windows.Forms.RichTextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.DatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewCategoriesAndDevicesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddNewCategoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditDevicesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddNewDeviceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ActivateTestmodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FWUpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckForSWUpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cbRS1Type = New System.Windows.Forms.ComboBox()
        Me.gbRS1 = New System.Windows.Forms.GroupBox()
        Me.btnClearDev1 = New System.Windows.Forms.Button()
        Me.lbRS1Dev = New System.Windows.Forms.Label()
        Me.lbRS1Cat = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbHexDev1 = New System.Windows.Forms.CheckBox()
        Me.cbKat1 = New System.Windows.Forms.ComboBox()
        Me.KategorieBindingSourceDev1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.SynoraDB = New Synora.SynoraDB()
        Me.cbDev1 = New System.Windows.Forms.ComboBox()
        Me.cbRS1EOL = New System.Windows.Forms.ComboBox()
        Me.lbRS1Baud = New System.Windows.Forms.Label()
        Me.cbRS1Baud = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbRS1Parity = New System.Windows.Forms.Label()
        Me.cbRS1Parity = New System.Windows.Forms.ComboBox()
        Me.cbRS1Stop = New System.Windows.Forms.ComboBox()
        Me.lbRS1Stop = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cbRS2Baud = New System.Windows.Forms.ComboBox()
        Me.cbRS2Type = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cbRS2EOL = New System.Windows.Forms.ComboBox()
        Me.gbRS2 = New System.Windows.Forms.GroupBox()
        Me.btnClearDev2 = New System.Windows.Forms.Button()
        Me.cbxMirror = New System.Windows.Forms.CheckBox()
        Me.lbRS2Dev = New System.Windows.Forms.Label()
        Me.cbRS2Stop = New System.Windows.Forms.ComboBox()
        Me.cbHexDev2 = New System.Windows.Forms.CheckBox()
        Me.lbRS2Cat = New System.Windows.Forms.Label()
        Me.cbDev2 = New System.Windows.Forms.ComboBox()
        Me.lbRS2Stop = New System.Windows.Forms.Label()
        Me.cbKat2 = New System.Windows.Forms.ComboBox()
        Me.KategorieBindingSourceDev2 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cbRS2Parity = New System.Windows.Forms.ComboBox()
        Me.lbRS2Parity = New System.Windows.Forms.Label()
        Me.tpGeneral = New System.Windows.Forms.TabPage()
        Me.btnMainCheckfromDB = New System.Windows.Forms.Button()
        Me.gbMediaControl = New System.Windows.Forms.GroupBox()
        Me.cbxActiveRx3 = New System.Windows.Forms.CheckBox()
        Me.lbEth1Rx = New System.Windows.Forms.Label()
        Me.cbxActiveRx2 = New System.Windows.Forms.CheckBox()
        Me.lbRS2Rx = New System.Windows.Forms.Label()
        Me.cbxActiveRx1 = New System.Windows.Forms.CheckBox()
        Me.lbRS1Rx = New System.Windows.Forms.Label()
        Me.gbDebug = New System.Windows.Forms.GroupBox()
        Me.cbCmdDev4 = New System.Windows.Forms.ComboBox()
        Me.cbCmdDev3 = New System.Windows.Forms.ComboBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.cbCmdDev2 = New System.Windows.Forms.ComboBox()
        Me.cbCmdDev1 = New System.Windows.Forms.ComboBox()
        Me.btnDBtest = New System.Windows.Forms.Button()
        Me.gbEth2 = New System.Windows.Forms.GroupBox()
        Me.btnClearDev4 = New System.Windows.Forms.Button()
        Me.lbEOLEth2Text = New System.Windows.Forms.Label()
        Me.cbEth2EOL = New System.Windows.Forms.ComboBox()
        Me.lbEOLEth2 = New System.Windows.Forms.Label()
        Me.lbEth2Dev = New System.Windows.Forms.Label()
        Me.cbHexDev4 = New System.Windows.Forms.CheckBox()
        Me.lbEth2Cat = New System.Windows.Forms.Label()
        Me.cbDev4 = New System.Windows.Forms.ComboBox()
        Me.cbKat4 = New System.Windows.Forms.ComboBox()
        Me.KategorieBindingSourceDev4 = New System.Windows.Forms.BindingSource(Me.components)
        Me.gbEth1 = New System.Windows.Forms.GroupBox()
        Me.btnClearDev3 = New System.Windows.Forms.Button()
        Me.lbEOLEth1Text = New System.Windows.Forms.Label()
        Me.cbEth1EOL = New System.Windows.Forms.ComboBox()
        Me.lbEOLEth1 = New System.Windows.Forms.Label()
        Me.lbEth1Dev = New System.Windows.Forms.Label()
        Me.cbHexDev3 = New System.Windows.Forms.CheckBox()
        Me.lbEth1Cat = New System.Windows.Forms.Label()
        Me.cbDev3 = New System.Windows.Forms.ComboBox()
        Me.cbKat3 = New System.Windows.Forms.ComboBox()
        Me.KategorieBindingSourceDev3 = New System.Windows.Forms.BindingSource(Me.components)
        Me.lbPortSettings = New System.Windows.Forms.Label()
        Me.lbDatabase = New System.Windows.Forms.Label()
        Me.btnSendRS = New System.Windows.Forms.Button()
        Me.btnGetRS = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.pbLogo1 = New System.Windows.Forms.PictureBox()
        Me.tcSynora = New System.Windows.Forms.TabControl()
        Me.tpEthernet = New System.Windows.Forms.TabPage()
        Me.RichTextBox4 = New System.Windows.Forms.RichTextBox()
        Me.gbNetworkSetup = New System.Windows.Forms.GroupBox()
        Me.gbEthernet2 = New System.Windows.Forms.GroupBox()
        Me.gbSetEth2 = New System.Windows.Forms.GroupBox()
        Me.cbTCPmodeEth2 = New System.Windows.Forms.ComboBox()
        Me.lbSetPortEth2 = New System.Windows.Forms.Label()
        Me.mtbPortEth2 = New System.Windows.Forms.MaskedTextBox()
        Me.lbSetProtocolEth2 = New System.Windows.Forms.Label()
        Me.cbProtocolEth2 = New System.Windows.Forms.ComboBox()
        Me.btnSetEth2new = New System.Windows.Forms.Button()
        Me.mtbIPDSPEth2New = New System.Windows.Forms.MaskedTextBox()
        Me.lbIPSetEth2 = New System.Windows.Forms.Label()
        Me.gbGetEth2 = New System.Windows.Forms.GroupBox()
        Me.cbTCPmodeEth2Get = New System.Windows.Forms.ComboBox()
        Me.tbEth2PortGet = New System.Windows.Forms.TextBox()
        Me.lbGetProtocolEth2 = New System.Windows.Forms.Label()
        Me.cbEth2ProtocolGet = New System.Windows.Forms.ComboBox()
        Me.lbGetPortEth2 = New System.Windows.Forms.Label()
        Me.tbEth2IPGet = New System.Windows.Forms.TextBox()
        Me.btnGetEth2 = New System.Windows.Forms.Button()
        Me.lbIPGetEth2 = New System.Windows.Forms.Label()
        Me.gbEthernet1 = New System.Windows.Forms.GroupBox()
        Me.gbSetEth1 = New System.Windows.Forms.GroupBox()
        Me.cbTCPmodeEth1 = New System.Windows.Forms.ComboBox()
        Me.lbSetPortEth1 = New System.Windows.Forms.Label()
        Me.mtbPortEth1 = New System.Windows.Forms.MaskedTextBox()
        Me.lbSetProtocolEth1 = New System.Windows.Forms.Label()
        Me.cbProtocolEth1 = New System.Windows.Forms.ComboBox()
        Me.btnSetEth1new = New System.Windows.Forms.Button()
        Me.mtbIPDSPEth1New = New System.Windows.Forms.MaskedTextBox()
        Me.lbIPSetEth1 = New System.Windows.Forms.Label()
        Me.gbGetEth1 = New System.Windows.Forms.GroupBox()
        Me.cbTCPmodeEth1Get = New System.Windows.Forms.ComboBox()
        Me.tbEth1PortGet = New System.Windows.Forms.TextBox()
        Me.lbGetProtocolEth1 = New System.Windows.Forms.Label()
        Me.cbEth1ProtocolGet = New System.Windows.Forms.ComboBox()
        Me.lbGetPortEth1 = New System.Windows.Forms.Label()
        Me.tbEth1IPGet = New System.Windows.Forms.TextBox()
        Me.btnGetEth1 = New System.Windows.Forms.Button()
        Me.lbIPGetEth1 = New System.Windows.Forms.Label()
        Me.gbArvigoSetIP = New System.Windows.Forms.GroupBox()
        Me.btnSetIPArvigo = New System.Windows.Forms.Button()
        Me.mtbIPArvigoNew = New System.Windows.Forms.MaskedTextBox()
        Me.lbIPArvigoNew = New System.Windows.Forms.Label()
        Me.gbSetIP = New System.Windows.Forms.GroupBox()
        Me.gbSetxPicoIP = New System.Windows.Forms.GroupBox()
        Me.btnSetxPicoIP = New System.Windows.Forms.Button()
        Me.mtbIPxPicoNew = New System.Windows.Forms.MaskedTextBox()
        Me.lbIPxPicoNew = New System.Windows.Forms.Label()
        Me.gbNetworkAdapter = New System.Windows.Forms.GroupBox()
        Me.btnRefreshNetwork = New System.Windows.Forms.Button()
        Me.lbNetworkAdapter = New System.Windows.Forms.ListBox()
        Me.gbFindEthernet = New System.Windows.Forms.GroupBox()
        Me.btnSearchSynora = New System.Windows.Forms.Button()
        Me.lbSynora = New System.Windows.Forms.ListBox()
        Me.tpRun = New System.Windows.Forms.TabPage()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbRunSubDBcheck = New System.Windows.Forms.ComboBox()
        Me.cbRunDBcheck = New System.Windows.Forms.ComboBox()
        Me.btnRunCheckfromDB = New System.Windows.Forms.Button()
        Me.cbxCHdirectselect = New System.Windows.Forms.CheckBox()
        Me.lbCHswdelayms = New System.Windows.Forms.Label()
        Me.mtbCHdelay = New System.Windows.Forms.MaskedTextBox()
        Me.lbChannelSWdelay = New System.Windows.Forms.Label()
        Me.lbRunEth2 = New System.Windows.Forms.Label()
        Me.lbRunEth1 = New System.Windows.Forms.Label()
        Me.lbRunDevice4 = New System.Windows.Forms.Label()
        Me.lbRunDevice3 = New System.Windows.Forms.Label()
        Me.cbRunSubGPO8 = New System.Windows.Forms.ComboBox()
        Me.cbRunGPO8 = New System.Windows.Forms.ComboBox()
        Me.cbRunSubGPO7 = New System.Windows.Forms.ComboBox()
        Me.cbRunGPO7 = New System.Windows.Forms.ComboBox()
        Me.cbRunSubGPO6 = New System.Windows.Forms.ComboBox()
        Me.cbRunGPO6 = New System.Windows.Forms.ComboBox()
        Me.cbRunSubGPO5 = New System.Windows.Forms.ComboBox()
        Me.cbRunGPO5 = New System.Windows.Forms.ComboBox()
        Me.cbRunSubGPO4 = New System.Windows.Forms.ComboBox()
        Me.cbRunGPO4 = New System.Windows.Forms.ComboBox()
        Me.cbRunSubGPO3 = New System.Windows.Forms.ComboBox()
        Me.cbRunGPO3 = New System.Windows.Forms.ComboBox()
        Me.cbRunSubGPO2 = New System.Windows.Forms.ComboBox()
        Me.cbRunGPO2 = New System.Windows.Forms.ComboBox()
        Me.cbRunSubGPO1 = New System.Windows.Forms.ComboBox()
        Me.cbRunGPO1 = New System.Windows.Forms.ComboBox()
        Me.cbSub8 = New System.Windows.Forms.ComboBox()
        Me.cbSub7 = New System.Windows.Forms.ComboBox()
        Me.cbSub6 = New System.Windows.Forms.ComboBox()
        Me.cbSub5 = New System.Windows.Forms.ComboBox()
        Me.cbSub4 = New System.Windows.Forms.ComboBox()
        Me.cbSub3 = New System.Windows.Forms.ComboBox()
        Me.cbSub2 = New System.Windows.Forms.ComboBox()
        Me.cbSub1 = New System.Windows.Forms.ComboBox()
        Me.lbRun8 = New System.Windows.Forms.Label()
        Me.lbRun7 = New System.Windows.Forms.Label()
        Me.lbRun6 = New System.Windows.Forms.Label()
        Me.lbRun5 = New System.Windows.Forms.Label()
        Me.lbRun4 = New System.Windows.Forms.Label()
        Me.lbRun3 = New System.Windows.Forms.Label()
        Me.lbRun2 = New System.Windows.Forms.Label()
        Me.cbRun8 = New System.Windows.Forms.ComboBox()
        Me.cbRun7 = New System.Windows.Forms.ComboBox()
        Me.cbRun6 = New System.Windows.Forms.ComboBox()
        Me.cbRun5 = New System.Windows.Forms.ComboBox()
        Me.cbRun4 = New System.Windows.Forms.ComboBox()
        Me.cbRun3 = New System.Windows.Forms.ComboBox()
        Me.cbRun2 = New System.Windows.Forms.ComboBox()
        Me.cbxRunHexSub8 = New System.Windows.Forms.CheckBox()
        Me.tbRunCommandSub8 = New System.Windows.Forms.TextBox()
        Me.cbRunCommandSub8 = New System.Windows.Forms.ComboBox()
        Me.cbxSub8 = New System.Windows.Forms.CheckBox()
        Me.cbxRunHex8 = New System.Windows.Forms.CheckBox()
        Me.mtbRunChannelName8 = New System.Windows.Forms.MaskedTextBox()
        Me.tbRunCommand8 = New System.Windows.Forms.TextBox()
        Me.cbRunCommand8 = New System.Windows.Forms.ComboBox()
        Me.cbxRunHexSub7 = New System.Windows.Forms.CheckBox()
        Me.tbRunCommandSub7 = New System.Windows.Forms.TextBox()
        Me.cbRunCommandSub7 = New System.Windows.Forms.ComboBox()
        Me.cbxSub7 = New System.Windows.Forms.CheckBox()
        Me.cbxRunHex7 = New System.Windows.Forms.CheckBox()
        Me.mtbRunChannelName7 = New System.Windows.Forms.MaskedTextBox()
        Me.tbRunCommand7 = New System.Windows.Forms.TextBox()
        Me.cbRunCommand7 = New System.Windows.Forms.ComboBox()
        Me.cbxRunHexSub6 = New System.Windows.Forms.CheckBox()
        Me.tbRunCommandSub6 = New System.Windows.Forms.TextBox()
        Me.cbRunCommandSub6 = New System.Windows.Forms.ComboBox()
        Me.cbxSub6 = New System.Windows.Forms.CheckBox()
        Me.cbxRunHex6 = New System.Windows.Forms.CheckBox()
        Me.mtbRunChannelName6 = New System.Windows.Forms.MaskedTextBox()
        Me.tbRunCommand6 = New System.Windows.Forms.TextBox()
        Me.cbRunCommand6 = New System.Windows.Forms.ComboBox()
        Me.cbxRunHexSub5 = New System.Windows.Forms.CheckBox()
        Me.tbRunCommandSub5 = New System.Windows.Forms.TextBox()
        Me.cbRunCommandSub5 = New System.Windows.Forms.ComboBox()
        Me.cbxSub5 = New System.Windows.Forms.CheckBox()
        Me.cbxRunHex5 = New System.Windows.Forms.CheckBox()
        Me.mtbRunChannelName5 = New System.Windows.Forms.MaskedTextBox()
        Me.tbRunCommand5 = New System.Windows.Forms.TextBox()
        Me.cbRunCommand5 = New System.Windows.Forms.ComboBox()
        Me.cbxRunHexSub4 = New System.Windows.Forms.CheckBox()
        Me.tbRunCommandSub4 = New System.Windows.Forms.TextBox()
        Me.cbRunCommandSub4 = New System.Windows.Forms.ComboBox()
        Me.cbxSub4 = New System.Windows.Forms.CheckBox()
        Me.cbxRunHex4 = New System.Windows.Forms.CheckBox()
        Me.mtbRunChannelName4 = New System.Windows.Forms.MaskedTextBox()
        Me.tbRunCommand4 = New System.Windows.Forms.TextBox()
        Me.cbRunCommand4 = New System.Windows.Forms.ComboBox()
        Me.cbxRunHexSub3 = New System.Windows.Forms.CheckBox()
        Me.tbRunCommandSub3 = New System.Windows.Forms.TextBox()
        Me.cbRunCommandSub3 = New System.Windows.Forms.ComboBox()
        Me.cbxSub3 = New System.Windows.Forms.CheckBox()
        Me.cbxRunHex3 = New System.Windows.Forms.CheckBox()
        Me.mtbRunChannelName3 = New System.Windows.Forms.MaskedTextBox()
        Me.tbRunCommand3 = New System.Windows.Forms.TextBox()
        Me.cbRunCommand3 = New System.Windows.Forms.ComboBox()
        Me.cbxRunHexSub2 = New System.Windows.Forms.CheckBox()
        Me.tbRunCommandSub2 = New System.Windows.Forms.TextBox()
        Me.cbRunCommandSub2 = New System.Windows.Forms.ComboBox()
        Me.cbxSub2 = New System.Windows.Forms.CheckBox()
        Me.cbxRunHex2 = New System.Windows.Forms.CheckBox()
        Me.mtbRunChannelName2 = New System.Windows.Forms.MaskedTextBox()
        Me.tbRunCommand2 = New System.Windows.Forms.TextBox()
        Me.cbRunCommand2 = New System.Windows.Forms.ComboBox()
        Me.cbxRunHexSub1 = New System.Windows.Forms.CheckBox()
        Me.tbRunCommandSub1 = New System.Windows.Forms.TextBox()
        Me.cbRunCommandSub1 = New System.Windows.Forms.ComboBox()
        Me.lbRun1 = New System.Windows.Forms.Label()
        Me.cbxSub1 = New System.Windows.Forms.CheckBox()
        Me.cbRun1 = New System.Windows.Forms.ComboBox()
        Me.lbRunPort = New System.Windows.Forms.Label()
        Me.lbAmountCHRun = New System.Windows.Forms.Label()
        Me.cbAnzCh = New System.Windows.Forms.ComboBox()
        Me.btnSendRunning = New System.Windows.Forms.Button()
        Me.btnRunEdit = New System.Windows.Forms.Button()
        Me.cbxRunHex1 = New System.Windows.Forms.CheckBox()
        Me.lbRunDevice2 = New System.Windows.Forms.Label()
        Me.lbRunDevice1 = New System.Windows.Forms.Label()
        Me.btnGetRunning = New System.Windows.Forms.Button()
        Me.lbRunRS2 = New System.Windows.Forms.Label()
        Me.lbRunRS1 = New System.Windows.Forms.Label()
        Me.mtbRunChannelName1 = New System.Windows.Forms.MaskedTextBox()
        Me.lbRunName1 = New System.Windows.Forms.Label()
        Me.tbRunCommand1 = New System.Windows.Forms.TextBox()
        Me.cbRunCommand1 = New System.Windows.Forms.ComboBox()
        Me.lbRunProcess = New System.Windows.Forms.Label()
        Me.cbSerialPort = New System.Windows.Forms.ComboBox()
        Me.KategorieTableAdapter = New Synora.SynoraDBTableAdapters.KategorieTableAdapter()
        Me.GeräteTableAdapter = New Synora.SynoraDBTableAdapters.GeräteTableAdapter()
        Me.spSynora = New System.IO.Ports.SerialPort(Me.components)
        Me.BtnSerialPort = New System.Windows.Forms.Button()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.pbProgressBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.TimerProgressbar = New System.Windows.Forms.Timer(Me.components)
        Me.ActivateBtnTimer = New System.Windows.Forms.Timer(Me.components)
        Me.GeräteBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BefehleTableAdapter = New Synora.SynoraDBTableAdapters.BefehleTableAdapter()
        Me.BefehleNameTableAdapter = New Synora.SynoraDBTableAdapters.BefehleNameTableAdapter()
        Me.BefehleTypTableAdapter = New Synora.SynoraDBTableAdapters.BefehleTypTableAdapter()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnGetAll = New System.Windows.Forms.Button()
        Me.TimerXPico = New System.Windows.Forms.Timer(Me.components)
        Me.BWSetEth = New System.ComponentModel.BackgroundWorker()
        Me.BWGetEth = New System.ComponentModel.BackgroundWorker()
        Me.TimerSetGetDSP = New System.Windows.Forms.Timer(Me.components)
        Me.rtbEth2 = New System.Windows.Forms.RichTextBox()
        Me.rtbEth1 = New System.Windows.Forms.RichTextBox()
        Me.lbGPO1 = New System.Windows.Forms.Label()
        Me.lbGPO2 = New System.Windows.Forms.Label()
        Me.btnSendAll = New System.Windows.Forms.Button()
        Me.tbFWVersion = New System.Windows.Forms.TextBox()
        Me.BWSendAllCmd = New System.ComponentModel.BackgroundWorker()
        Me.BWSendInfo = New System.ComponentModel.BackgroundWorker()
        Me.BWSendRS = New System.ComponentModel.BackgroundWorker()
        Me.BWSendBoot = New System.ComponentModel.BackgroundWorker()
        Me.BWSendRunning = New System.ComponentModel.BackgroundWorker()
        Me.BWSendShtd = New System.ComponentModel.BackgroundWorker()
        Me.BWGetAllCmd = New System.ComponentModel.BackgroundWorker()
        Me.BWGetShtd = New System.ComponentModel.BackgroundWorker()
        Me.BWGetRunning = New System.ComponentModel.BackgroundWorker()
        Me.BWGetBoot = New System.ComponentModel.BackgroundWorker()
        Me.BWGetInfo = New System.ComponentModel.BackgroundWorker()
        Me.lbTestmode = New System.Windows.Forms.Label()
        Me.tpBoot.SuspendLayout()
        Me.tpShtd.SuspendLayout()
        Me.tpIdle.SuspendLayout()
        Me.gbDeviceDescription.SuspendLayout()
        Me.gbVolume.SuspendLayout()
        Me.gbVolPreview.SuspendLayout()
        Me.gbDisplay.SuspendLayout()
        CType(Me.pbScreen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbSynora, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.gbRS1.SuspendLayout()
        CType(Me.KategorieBindingSourceDev1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SynoraDB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbRS2.SuspendLayout()
        CType(Me.KategorieBindingSourceDev2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpGeneral.SuspendLayout()
        Me.gbMediaControl.SuspendLayout()
        Me.gbDebug.SuspendLayout()
        Me.gbEth2.SuspendLayout()
        CType(Me.KategorieBindingSourceDev4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbEth1.SuspendLayout()
        CType(Me.KategorieBindingSourceDev3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbLogo1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tcSynora.SuspendLayout()
        Me.tpEthernet.SuspendLayout()
        Me.gbNetworkSetup.SuspendLayout()
        Me.gbEthernet2.SuspendLayout()
        Me.gbSetEth2.SuspendLayout()
        Me.gbGetEth2.SuspendLayout()
        Me.gbEthernet1.SuspendLayout()
        Me.gbSetEth1.SuspendLayout()
        Me.gbGetEth1.SuspendLayout()
        Me.gbArvigoSetIP.SuspendLayout()
        Me.gbSetIP.SuspendLayout()
        Me.gbSetxPicoIP.SuspendLayout()
        Me.gbNetworkAdapter.SuspendLayout()
        Me.gbFindEthernet.SuspendLayout()
        Me.tpRun.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.GeräteBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.SaveToolStripMenuItem})
        Me.FileToolStripMenuItem.ForeColor = System.Drawing.Color.Gainsboro
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.BackColor = System.Drawing.Color.Transparent
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.OpenToolStripMenuItem.Text = "Open Project"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.BackColor = System.Drawing.Color.Transparent
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.SaveToolStripMenuItem.Text = "Save Project"
        '
        'tpBoot
        '
        Me.tpBoot.Controls.Add(Me.cbBootDBcheck)
        Me.tpBoot.Controls.Add(Me.btnBootCheckfromDB)
        Me.tpBoot.Controls.Add(Me.lbBootEth2)
        Me.tpBoot.Controls.Add(Me.lbBootEth1)
        Me.tpBoot.Controls.Add(Me.lbBootDevice4)
        Me.tpBoot.Controls.Add(Me.lbBootDevice3)
        Me.tpBoot.Controls.Add(Me.cbBootGPO1)
        Me.tpBoot.Controls.Add(Me.cbBoot1)
        Me.tpBoot.Controls.Add(Me.btnBootEdit)
        Me.tpBoot.Controls.Add(Me.cbxBootHex1)
        Me.tpBoot.Controls.Add(Me.btnSendBoot)
        Me.tpBoot.Controls.Add(Me.Button8)
        Me.tpBoot.Controls.Add(Me.TextBox5)
        Me.tpBoot.Controls.Add(Me.TextBox4)
        Me.tpBoot.Controls.Add(Me.btnGetBoot)
        Me.tpBoot.Controls.Add(Me.lbBootRS2)
        Me.tpBoot.Controls.Add(Me.lbBootRS1)
        Me.tpBoot.Controls.Add(Me.lbBootms1)
        Me.tpBoot.Controls.Add(Me.mtbBootDelay1)
        Me.tpBoot.Controls.Add(Me.lbBootDelay1)
        Me.tpBoot.Controls.Add(Me.tbBootCommand1)
        Me.tpBoot.Controls.Add(Me.lbBootDevice2)
        Me.tpBoot.Controls.Add(Me.lbBootDevice1)
        Me.tpBoot.Controls.Add(Me.lbBootPort)
        Me.tpBoot.Controls.Add(Me.btnRemoveBootCmd)
        Me.tpBoot.Controls.Add(Me.cbBootCommand1)
        Me.tpBoot.Controls.Add(Me.btnAddBootCmd)
        Me.tpBoot.Controls.Add(Me.Label15)
        Me.tpBoot.Controls.Add(Me.TextBox8)
        Me.tpBoot.Controls.Add(Me.Label16)
        Me.tpBoot.Controls.Add(Me.lbBootProcess)
        Me.tpBoot.Location = New System.Drawing.Point(4, 22)
        Me.tpBoot.Name = "tpBoot"
        Me.tpBoot.Size = New System.Drawing.Size(988, 608)
        Me.tpBoot.TabIndex = 2
        Me.tpBoot.Text = "Boot Process"
        Me.tpBoot.UseVisualStyleBackColor = True
        '
        'cbBootDBcheck
        '
        Me.cbBootDBcheck.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBootDBcheck.FormattingEnabled = True
        Me.cbBootDBcheck.Location = New System.Drawing.Point(174, 59)
        Me.cbBootDBcheck.Name = "cbBootDBcheck"
        Me.cbBootDBcheck.Size = New System.Drawing.Size(250, 21)
        Me.cbBootDBcheck.TabIndex = 205
        Me.cbBootDBcheck.Visible = False
        '
        'btnBootCheckfromDB
        '
        Me.btnBootCheckfromDB.Location = New System.Drawing.Point(430, 57)
        Me.btnBootCheckfromDB.Name = "btnBootCheckfromDB"
        Me.btnBootCheckfromDB.Size = New System.Drawing.Size(98, 23)
        Me.btnBootCheckfromDB.TabIndex = 204
        Me.btnBootCheckfromDB.Text = "Check from DB"
        Me.btnBootCheckfromDB.UseVisualStyleBackColor = True
        Me.btnBootCheckfromDB.Visible = False
        '
        'lbBootEth2
        '
        Me.lbBootEth2.AutoSize = True
        Me.lbBootEth2.Location = New System.Drawing.Point(500, 28)
        Me.lbBootEth2.Name = "lbBootEth2"
        Me.lbBootEth2.Size = New System.Drawing.Size(59, 13)
        Me.lbBootEth2.TabIndex = 203
        Me.lbBootEth2.Text = "Ethernet 2:"
        '
        'lbBootEth1
        '
        Me.lbBootEth1.AutoSize = True
        Me.lbBootEth1.Location = New System.Drawing.Point(500, 12)
        Me.lbBootEth1.Name = "lbBootEth1"
        Me.lbBootEth1.Size = New System.Drawing.Size(59, 13)
        Me.lbBootEth1.TabIndex = 202
        Me.lbBootEth1.Text = "Ethernet 1:"
        '
        'lbBootDevice4
        '
        Me.lbBootDevice4.AutoSize = True
        Me.lbBootDevice4.Location = New System.Drawing.Point(560, 28)
        Me.lbBootDevice4.Name = "lbBootDevice4"
        Me.lbBootDevice4.Size = New System.Drawing.Size(0, 13)
        Me.lbBootDevice4.TabIndex = 201
        '
        'lbBootDevice3
        '
        Me.lbBootDevice3.AutoSize = True
        Me.lbBootDevice3.Location = New System.Drawing.Point(560, 12)
        Me.lbBootDevice3.Name = "lbBootDevice3"
        Me.lbBootDevice3.Size = New System.Drawing.Size(0, 13)
        Me.lbBootDevice3.TabIndex = 200
        '
        'cbBootGPO1
        '
        Me.cbBootGPO1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBootGPO1.FormattingEnabled = True
        Me.cbBootGPO1.Items.AddRange(New Object() {"close", "open", "pulse"})
        Me.cbBootGPO1.Location = New System.Drawing.Point(114, 100)
        Me.cbBootGPO1.Name = "cbBootGPO1"
        Me.cbBootGPO1.Size = New System.Drawing.Size(70, 21)
        Me.cbBootGPO1.TabIndex = 57
        Me.cbBootGPO1.Visible = False
        '
        'cbBoot1
        '
        Me.cbBoot1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBoot1.FormattingEnabled = True
        Me.cbBoot1.Items.AddRange(New Object() {"RS-1", "RS-2", "Eth. 1", "Eth. 2", "GPO 1", "GPO 2"})
        Me.cbBoot1.Location = New System.Drawing.Point(13, 100)
        Me.cbBoot1.Name = "cbBoot1"
        Me.cbBoot1.Size = New System.Drawing.Size(70, 21)
        Me.cbBoot1.TabIndex = 56
        '
        'btnBootEdit
        '
        Me.btnBootEdit.Location = New System.Drawing.Point(669, 71)
        Me.btnBootEdit.Name = "btnBootEdit"
        Me.btnBootEdit.Size = New System.Drawing.Size(65, 23)
        Me.btnBootEdit.TabIndex = 55
        Me.btnBootEdit.Text = "Edit Mode"
        Me.btnBootEdit.UseVisualStyleBackColor = True
        '
        'cbxBootHex1
        '
        Me.cbxBootHex1.AutoSize = True
        Me.cbxBootHex1.Enabled = False
        Me.cbxBootHex1.Location = New System.Drawing.Point(740, 102)
        Me.cbxBootHex1.Name = "cbxBootHex1"
        Me.cbxBootHex1.Size = New System.Drawing.Size(45, 17)
        Me.cbxBootHex1.TabIndex = 54
        Me.cbxBootHex1.Text = "Hex"
        Me.cbxBootHex1.UseVisualStyleBackColor = True
        '
        'btnSendBoot
        '
        Me.btnSendBoot.Location = New System.Drawing.Point(9, 57)
        Me.btnSendBoot.Name = "btnSendBoot"
        Me.btnSendBoot.Size = New System.Drawing.Size(116, 23)
        Me.btnSendBoot.TabIndex = 53
        Me.btnSendBoot.Text = "Send Boot Settings"
        Me.btnSendBoot.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(845, 35)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(75, 23)
        Me.Button8.TabIndex = 52
        Me.Button8.Text = "Convert"
        Me.Button8.UseVisualStyleBackColor = True
        Me.Button8.Visible = False
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(589, 37)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(250, 20)
        Me.TextBox5.TabIndex = 51
        Me.TextBox5.Visible = False
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(589, 11)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(250, 20)
        Me.TextBox4.TabIndex = 50
        Me.TextBox4.Visible = False
        '
        'btnGetBoot
        '
        Me.btnGetBoot.Location = New System.Drawing.Point(9, 28)
        Me.btnGetBoot.Name = "btnGetBoot"
        Me.btnGetBoot.Size = New System.Drawing.Size(116, 23)
        Me.btnGetBoot.TabIndex = 49
        Me.btnGetBoot.Text = "Get Boot Settings"
        Me.btnGetBoot.UseVisualStyleBackColor = True
        '
        'lbBootRS2
        '
        Me.lbBootRS2.AutoSize = True
        Me.lbBootRS2.Location = New System.Drawing.Point(205, 28)
        Me.lbBootRS2.Name = "lbBootRS2"
        Me.lbBootRS2.Size = New System.Drawing.Size(56, 13)
        Me.lbBootRS2.TabIndex = 48
        Me.lbBootRS2.Text = "RS-Port 2:"
        '
        'lbBootRS1
        '
        Me.lbBootRS1.AutoSize = True
        Me.lbBootRS1.Location = New System.Drawing.Point(205, 12)
        Me.lbBootRS1.Name = "lbBootRS1"
        Me.lbBootRS1.Size = New System.Drawing.Size(56, 13)
        Me.lbBootRS1.TabIndex = 47
        Me.lbBootRS1.Text = "RS-Port 1:"
        '
        'lbBootms1
        '
        Me.lbBootms1.AutoSize = True
        Me.lbBootms1.Location = New System.Drawing.Point(861, 103)
        Me.lbBootms1.Name = "lbBootms1"
        Me.lbBootms1.Size = New System.Drawing.Size(12, 13)
        Me.lbBootms1.TabIndex = 46
        Me.lbBootms1.Text = "s"
        '
        'mtbBootDelay1
        '
        Me.mtbBootDelay1.Location = New System.Drawing.Point(834, 100)
        Me.mtbBootDelay1.Mask = "99"
        Me.mtbBootDelay1.Name = "mtbBootDelay1"
        Me.mtbBootDelay1.Size = New System.Drawing.Size(25, 20)
        Me.mtbBootDelay1.TabIndex = 45
        Me.mtbBootDelay1.Text = "1"
        '
        'lbBootDelay1
        '
        Me.lbBootDelay1.AutoSize = True
        Me.lbBootDelay1.Location = New System.Drawing.Point(794, 103)
        Me.lbBootDelay1.Name = "lbBootDelay1"
        Me.lbBootDelay1.Size = New System.Drawing.Size(34, 13)
        Me.lbBootDelay1.TabIndex = 44
        Me.lbBootDelay1.Text = "Delay"
        '
        'tbBootCommand1
        '
        Me.tbBootCommand1.Enabled = False
        Me.tbBootCommand1.Location = New System.Drawing.Point(384, 100)
        Me.tbBootCommand1.MaxLength = 40
        Me.tbBootCommand1.Name = "tbBootCommand1"
        Me.tbBootCommand1.Size = New System.Drawing.Size(350, 20)
        Me.tbBootCommand1.TabIndex = 43
        '
        'lbBootDevice2
        '
        Me.lbBootDevice2.AutoSize = True
        Me.lbBootDevice2.Location = New System.Drawing.Point(265, 28)
        Me.lbBootDevice2.Name = "lbBootDevice2"
        Me.lbBootDevice2.Size = New System.Drawing.Size(0, 13)
        Me.lbBootDevice2.TabIndex = 42
        '
        'lbBootDevice1
        '
        Me.lbBootDevice1.AutoSize = True
        Me.lbBootDevice1.Location = New System.Drawing.Point(265, 12)
        Me.lbBootDevice1.Name = "lbBootDevice1"
        Me.lbBootDevice1.Size = New System.Drawing.Size(0, 13)
        Me.lbBootDevice1.TabIndex = 41
        '
        'lbBootPort
        '
        Me.lbBootPort.AutoSize = True
        Me.lbBootPort.Location = New System.Drawing.Point(10, 84)
        Me.lbBootPort.Name = "lbBootPort"
        Me.lbBootPort.Size = New System.Drawing.Size(26, 13)
        Me.lbBootPort.TabIndex = 39
        Me.lbBootPort.Text = "Port"
        Me.lbBootPort.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnRemoveBootCmd
        '
        Me.btnRemoveBootCmd.Enabled = False
        Me.btnRemoveBootCmd.Location = New System.Drawing.Point(939, 98)
        Me.btnRemoveBootCmd.Name = "btnRemoveBootCmd"
        Me.btnRemoveBootCmd.Size = New System.Drawing.Size(30, 23)
        Me.btnRemoveBootCmd.TabIndex = 38
        Me.btnRemoveBootCmd.Text = "-"
        Me.btnRemoveBootCmd.UseVisualStyleBackColor = True
        '
        'cbBootCommand1
        '
        Me.cbBootCommand1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBootCommand1.FormattingEnabled = True
        Me.cbBootCommand1.Location = New System.Drawing.Point(114, 100)
        Me.cbBootCommand1.Name = "cbBootCommand1"
        Me.cbBootCommand1.Size = New System.Drawing.Size(250, 21)
        Me.cbBootCommand1.TabIndex = 37
        '
        'btnAddBootCmd
        '
        Me.btnAddBootCmd.Location = New System.Drawing.Point(903, 98)
        Me.btnAddBootCmd.Name = "btnAddBootCmd"
        Me.btnAddBootCmd.Size = New System.Drawing.Size(30, 23)
        Me.btnAddBootCmd.TabIndex = 36
        Me.btnAddBootCmd.Text = "+"
        Me.btnAddBootCmd.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(631, 77)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(33, 13)
        Me.Label15.TabIndex = 34
        Me.Label15.Text = "(sec.)"
        Me.Label15.Visible = False
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(525, 74)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(100, 20)
        Me.TextBox8.TabIndex = 33
        Me.TextBox8.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(453, 77)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(66, 13)
        Me.Label16.TabIndex = 32
        Me.Label16.Text = "Bootbar time"
        Me.Label16.Visible = False
        '
        'lbBootProcess
        '
        Me.lbBootProcess.AutoSize = True
        Me.lbBootProcess.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbBootProcess.Location = New System.Drawing.Point(6, 3)
        Me.lbBootProcess.Name = "lbBootProcess"
        Me.lbBootProcess.Size = New System.Drawing.Size(70, 13)
        Me.lbBootProcess.TabIndex = 31
        Me.lbBootProcess.Text = "Boot Process"
        '
        'tpShtd
        '
        Me.tpShtd.Controls.Add(Me.cbShtdDBcheck)
        Me.tpShtd.Controls.Add(Me.btnShtdCheckfromDB)
        Me.tpShtd.Controls.Add(Me.lbShtdEth2)
        Me.tpShtd.Controls.Add(Me.lbShtdEth1)
        Me.tpShtd.Controls.Add(Me.lbShtdDevice4)
        Me.tpShtd.Controls.Add(Me.lbShtdDevice3)
        Me.tpShtd.Controls.Add(Me.cbShtdGPO1)
        Me.tpShtd.Controls.Add(Me.cbShtd1)
        Me.tpShtd.Controls.Add(Me.btnSendShutdown)
        Me.tpShtd.Controls.Add(Me.btnShtdEdit)
        Me.tpShtd.Controls.Add(Me.cbxShtdHex1)
        Me.tpShtd.Controls.Add(Me.Label24)
        Me.tpShtd.Controls.Add(Me.TextBox2)
        Me.tpShtd.Controls.Add(Me.Label25)
        Me.tpShtd.Controls.Add(Me.btnGetShutdown)
        Me.tpShtd.Controls.Add(Me.lbShtdRS2)
        Me.tpShtd.Controls.Add(Me.lbShtdRS1)
        Me.tpShtd.Controls.Add(Me.lbShtdms1)
        Me.tpShtd.Controls.Add(Me.mtbShtdDelay1)
        Me.tpShtd.Controls.Add(Me.lbShtdDelay1)
        Me.tpShtd.Controls.Add(Me.tbShtdCommand1)
        Me.tpShtd.Controls.Add(Me.lbShtdDevice2)
        Me.tpShtd.Controls.Add(Me.lbShtdDevice1)
        Me.tpShtd.Controls.Add(Me.lbShtdPort)
        Me.tpShtd.Controls.Add(Me.btnRemoveShtdCmd)
        Me.tpShtd.Controls.Add(Me.cbShtdCommand1)
        Me.tpShtd.Controls.Add(Me.btnAddShtdCmd)
        Me.tpShtd.Controls.Add(Me.lbShtdProcess)
        Me.tpShtd.Location = New System.Drawing.Point(4, 22)
        Me.tpShtd.Name = "tpShtd"
        Me.tpShtd.Size = New System.Drawing.Size(988, 608)
        Me.tpShtd.TabIndex = 3
        Me.tpShtd.Text = "Shutdown Process"
        Me.tpShtd.UseVisualStyleBackColor = True
        '
        'cbShtdDBcheck
        '
        Me.cbShtdDBcheck.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbShtdDBcheck.FormattingEnabled = True
        Me.cbShtdDBcheck.Location = New System.Drawing.Point(174, 59)
        Me.cbShtdDBcheck.Name = "cbShtdDBcheck"
        Me.cbShtdDBcheck.Size = New System.Drawing.Size(250, 21)
        Me.cbShtdDBcheck.TabIndex = 207
        Me.cbShtdDBcheck.Visible = False
        '
        'btnShtdCheckfromDB
        '
        Me.btnShtdCheckfromDB.Location = New System.Drawing.Point(430, 57)
        Me.btnShtdCheckfromDB.Name = "btnShtdCheckfromDB"
        Me.btnShtdCheckfromDB.Size = New System.Drawing.Size(98, 23)
        Me.btnShtdCheckfromDB.TabIndex = 206
        Me.btnShtdCheckfromDB.Text = "Check from DB"
        Me.btnShtdCheckfromDB.UseVisualStyleBackColor = True
        Me.btnShtdCheckfromDB.Visible = False
        '
        'lbShtdEth2
        '
        Me.lbShtdEth2.AutoSize = True
        Me.lbShtdEth2.Location = New System.Drawing.Point(500, 28)
        Me.lbShtdEth2.Name = "lbShtdEth2"
        Me.lbShtdEth2.Size = New System.Drawing.Size(59, 13)
        Me.lbShtdEth2.TabIndex = 83
        Me.lbShtdEth2.Text = "Ethernet 2:"
        '
        'lbShtdEth1
        '
        Me.lbShtdEth1.AutoSize = True
        Me.lbShtdEth1.Location = New System.Drawing.Point(500, 12)
        Me.lbShtdEth1.Name = "lbShtdEth1"
        Me.lbShtdEth1.Size = New System.Drawing.Size(59, 13)
        Me.lbShtdEth1.TabIndex = 82
        Me.lbShtdEth1.Text = "Ethernet 1:"
        '
        'lbShtdDevice4
        '
        Me.lbShtdDevice4.AutoSize = True
        Me.lbShtdDevice4.Location = New System.Drawing.Point(560, 28)
        Me.lbShtdDevice4.Name = "lbShtdDevice4"
        Me.lbShtdDevice4.Size = New System.Drawing.Size(0, 13)
        Me.lbShtdDevice4.TabIndex = 81
        '
        'lbShtdDevice3
        '
        Me.lbShtdDevice3.AutoSize = True
        Me.lbShtdDevice3.Location = New System.Drawing.Point(560, 12)
        Me.lbShtdDevice3.Name = "lbShtdDevice3"
        Me.lbShtdDevice3.Size = New System.Drawing.Size(0, 13)
        Me.lbShtdDevice3.TabIndex = 80
        '
        'cbShtdGPO1
        '
        Me.cbShtdGPO1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbShtdGPO1.FormattingEnabled = True
        Me.cbShtdGPO1.Items.AddRange(New Object() {"close", "open", "pulse"})
        Me.cbShtdGPO1.Location = New System.Drawing.Point(114, 100)
        Me.cbShtdGPO1.Name = "cbShtdGPO1"
        Me.cbShtdGPO1.Size = New System.Drawing.Size(70, 21)
        Me.cbShtdGPO1.TabIndex = 79
        Me.cbShtdGPO1.Visible = False
        '
        'cbShtd1
        '
        Me.cbShtd1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbShtd1.FormattingEnabled = True
        Me.cbShtd1.Items.AddRange(New Object() {"RS-1", "RS-2", "Eth. 1", "Eth. 2", "GPO 1", "GPO 2"})
        Me.cbShtd1.Location = New System.Drawing.Point(13, 100)
        Me.cbShtd1.Name = "cbShtd1"
        Me.cbShtd1.Size = New System.Drawing.Size(70, 21)
        Me.cbShtd1.TabIndex = 78
        '
        'btnSendShutdown
        '
        Me.btnSendShutdown.Location = New System.Drawing.Point(9, 57)
        Me.btnSendShutdown.Name = "btnSendShutdown"
        Me.btnSendShutdown.Size = New System.Drawing.Size(139, 23)
        Me.btnSendShutdown.TabIndex = 77
        Me.btnSendShutdown.Text = "Send Shutdown Settings"
        Me.btnSendShutdown.UseVisualStyleBackColor = True
        '
        'btnShtdEdit
        '
        Me.btnShtdEdit.Location = New System.Drawing.Point(669, 71)
        Me.btnShtdEdit.Name = "btnShtdEdit"
        Me.btnShtdEdit.Size = New System.Drawing.Size(65, 23)
        Me.btnShtdEdit.TabIndex = 76
        Me.btnShtdEdit.Text = "Edit Mode"
        Me.btnShtdEdit.UseVisualStyleBackColor = True
        '
        'cbxShtdHex1
        '
        Me.cbxShtdHex1.AutoSize = True
        Me.cbxShtdHex1.Enabled = False
        Me.cbxShtdHex1.Location = New System.Drawing.Point(740, 102)
        Me.cbxShtdHex1.Name = "cbxShtdHex1"
        Me.cbxShtdHex1.Size = New System.Drawing.Size(45, 17)
        Me.cbxShtdHex1.TabIndex = 75
        Me.cbxShtdHex1.Text = "Hex"
        Me.cbxShtdHex1.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(936, 12)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(33, 13)
        Me.Label24.TabIndex = 74
        Me.Label24.Text = "(sec.)"
        Me.Label24.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(830, 9)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(100, 20)
        Me.TextBox2.TabIndex = 73
        Me.TextBox2.Visible = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(732, 12)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(92, 13)
        Me.Label25.TabIndex = 72
        Me.Label25.Text = "Shutdownbar time"
        Me.Label25.Visible = False
        '
        'btnGetShutdown
        '
        Me.btnGetShutdown.Location = New System.Drawing.Point(9, 28)
        Me.btnGetShutdown.Name = "btnGetShutdown"
        Me.btnGetShutdown.Size = New System.Drawing.Size(139, 23)
        Me.btnGetShutdown.TabIndex = 67
        Me.btnGetShutdown.Text = "Get Shutdown Settings"
        Me.btnGetShutdown.UseVisualStyleBackColor = True
        '
        'lbShtdRS2
        '
        Me.lbShtdRS2.AutoSize = True
        Me.lbShtdRS2.Location = New System.Drawing.Point(205, 28)
        Me.lbShtdRS2.Name = "lbShtdRS2"
        Me.lbShtdRS2.Size = New System.Drawing.Size(56, 13)
        Me.lbShtdRS2.TabIndex = 66
        Me.lbShtdRS2.Text = "RS-Port 2:"
        '
        'lbShtdRS1
        '
        Me.lbShtdRS1.AutoSize = True
        Me.lbShtdRS1.Location = New System.Drawing.Point(205, 12)
        Me.lbShtdRS1.Name = "lbShtdRS1"
        Me.lbShtdRS1.Size = New System.Drawing.Size(56, 13)
        Me.lbShtdRS1.TabIndex = 65
        Me.lbShtdRS1.Text = "RS-Port 1:"
        '
        'lbShtdms1
        '
        Me.lbShtdms1.AutoSize = True
        Me.lbShtdms1.Location = New System.Drawing.Point(861, 103)
        Me.lbShtdms1.Name = "lbShtdms1"
        Me.lbShtdms1.Size = New System.Drawing.Size(12, 13)
        Me.lbShtdms1.TabIndex = 64
        Me.lbShtdms1.Text = "s"
        '
        'mtbShtdDelay1
        '
        Me.mtbShtdDelay1.Location = New System.Drawing.Point(834, 100)
        Me.mtbShtdDelay1.Mask = "99"
        Me.mtbShtdDelay1.Name = "mtbShtdDelay1"
        Me.mtbShtdDelay1.Size = New System.Drawing.Size(25, 20)
        Me.mtbShtdDelay1.TabIndex = 63
        Me.mtbShtdDelay1.Text = "1"
        '
        'lbShtdDelay1
        '
        Me.lbShtdDelay1.AutoSize = True
        Me.lbShtdDelay1.Location = New System.Drawing.Point(794, 103)
        Me.lbShtdDelay1.Name = "lbShtdDelay1"
        Me.lbShtdDelay1.Size = New System.Drawing.Size(34, 13)
        Me.lbShtdDelay1.TabIndex = 62
        Me.lbShtdDelay1.Text = "Delay"
        '
        'tbShtdCommand1
        '
        Me.tbShtdCommand1.Enabled = False
        Me.tbShtdCommand1.Location = New System.Drawing.Point(384, 100)
        Me.tbShtdCommand1.MaxLength = 40
        Me.tbShtdCommand1.Multiline = True
        Me.tbShtdCommand1.Name = "tbShtdCommand1"
        Me.tbShtdCommand1.Size = New System.Drawing.Size(350, 21)
        Me.tbShtdCommand1.TabIndex = 61
        '
        'lbShtdDevice2
        '
        Me.lbShtdDevice2.AutoSize = True
        Me.lbShtdDevice2.Location = New System.Drawing.Point(265, 28)
        Me.lbShtdDevice2.Name = "lbShtdDevice2"
        Me.lbShtdDevice2.Size = New System.Drawing.Size(0, 13)
        Me.lbShtdDevice2.TabIndex = 60
        '
        'lbShtdDevice1
        '
        Me.lbShtdDevice1.AutoSize = True
        Me.lbShtdDevice1.Location = New System.Drawing.Point(265, 12)
        Me.lbShtdDevice1.Name = "lbShtdDevice1"
        Me.lbShtdDevice1.Size = New System.Drawing.Size(0, 13)
        Me.lbShtdDevice1.TabIndex = 59
        '
        'lbShtdPort
        '
        Me.lbShtdPort.AutoSize = True
        Me.lbShtdPort.Location = New System.Drawing.Point(10, 84)
        Me.lbShtdPort.Name = "lbShtdPort"
        Me.lbShtdPort.Size = New System.Drawing.Size(26, 13)
        Me.lbShtdPort.TabIndex = 57
        Me.lbShtdPort.Text = "Port"
        Me.lbShtdPort.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnRemoveShtdCmd
        '
        Me.btnRemoveShtdCmd.Enabled = False
        Me.btnRemoveShtdCmd.Location = New System.Drawing.Point(939, 98)
        Me.btnRemoveShtdCmd.Name = "btnRemoveShtdCmd"
        Me.btnRemoveShtdCmd.Size = New System.Drawing.Size(30, 23)
        Me.btnRemoveShtdCmd.TabIndex = 56
        Me.btnRemoveShtdCmd.Text = "-"
        Me.btnRemoveShtdCmd.UseVisualStyleBackColor = True
        '
        'cbShtdCommand1
        '
        Me.cbShtdCommand1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbShtdCommand1.FormattingEnabled = True
        Me.cbShtdCommand1.Location = New System.Drawing.Point(114, 100)
        Me.cbShtdCommand1.Name = "cbShtdCommand1"
        Me.cbShtdCommand1.Size = New System.Drawing.Size(250, 21)
        Me.cbShtdCommand1.TabIndex = 55
        '
        'btnAddShtdCmd
        '
        Me.btnAddShtdCmd.Location = New System.Drawing.Point(903, 98)
        Me.btnAddShtdCmd.Name = "btnAddShtdCmd"
        Me.btnAddShtdCmd.Size = New System.Drawing.Size(30, 23)
        Me.btnAddShtdCmd.TabIndex = 54
        Me.btnAddShtdCmd.Text = "+"
        Me.btnAddShtdCmd.UseVisualStyleBackColor = True
        '
        'lbShtdProcess
        '
        Me.lbShtdProcess.AutoSize = True
        Me.lbShtdProcess.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbShtdProcess.Location = New System.Drawing.Point(6, 3)
        Me.lbShtdProcess.Name = "lbShtdProcess"
        Me.lbShtdProcess.Size = New System.Drawing.Size(96, 13)
        Me.lbShtdProcess.TabIndex = 49
        Me.lbShtdProcess.Text = "Shutdown Process"
        '
        'lbIdleText2
        '
        Me.lbIdleText2.AutoSize = True
        Me.lbIdleText2.Location = New System.Drawing.Point(7, 44)
        Me.lbIdleText2.Name = "lbIdleText2"
        Me.lbIdleText2.Size = New System.Drawing.Size(82, 13)
        Me.lbIdleText2.TabIndex = 1
        Me.lbIdleText2.Text = "Idle Text Row 2"
        '
        'lbIdleText1
        '
        Me.lbIdleText1.AutoSize = True
        Me.lbIdleText1.Location = New System.Drawing.Point(7, 18)
        Me.lbIdleText1.Name = "lbIdleText1"
        Me.lbIdleText1.Size = New System.Drawing.Size(82, 13)
        Me.lbIdleText1.TabIndex = 0
        Me.lbIdleText1.Text = "Idle Text Row 1"
        '
        'tpIdle
        '
        Me.tpIdle.CausesValidation = False
        Me.tpIdle.Controls.Add(Me.gbDeviceDescription)
        Me.tpIdle.Controls.Add(Me.gbVolume)
        Me.tpIdle.Controls.Add(Me.gbDisplay)
        Me.tpIdle.Controls.Add(Me.lbIdleProcess)
        Me.tpIdle.Controls.Add(Me.btnSendIdle)
        Me.tpIdle.Controls.Add(Me.Button6)
        Me.tpIdle.Controls.Add(Me.btnMikThreshStop)
        Me.tpIdle.Controls.Add(Me.btnMikThreshStart)
        Me.tpIdle.Controls.Add(Me.mtbMikThresh)
        Me.tpIdle.Controls.Add(Me.lbMikThresh)
        Me.tpIdle.Controls.Add(Me.TextBox3)
        Me.tpIdle.Controls.Add(Me.TextBox1)
        Me.tpIdle.Controls.Add(Me.btnGetIdle)
        Me.tpIdle.Controls.Add(Me.pbScreen)
        Me.tpIdle.Controls.Add(Me.pbSynora)
        Me.tpIdle.Location = New System.Drawing.Point(4, 22)
        Me.tpIdle.Name = "tpIdle"
        Me.tpIdle.Padding = New System.Windows.Forms.Padding(3)
        Me.tpIdle.Size = New System.Drawing.Size(988, 608)
        Me.tpIdle.TabIndex = 1
        Me.tpIdle.Text = "Idle Process"
        Me.tpIdle.UseVisualStyleBackColor = True
        '
        'gbDeviceDescription
        '
        Me.gbDeviceDescription.Controls.Add(Me.mtbDevNameEth1)
        Me.gbDeviceDescription.Controls.Add(Me.lbNameDevEth1)
        Me.gbDeviceDescription.Controls.Add(Me.lbNameDevEth2)
        Me.gbDeviceDescription.Controls.Add(Me.mtbDevNameEth2)
        Me.gbDeviceDescription.Controls.Add(Me.mtbDevNameRS1)
        Me.gbDeviceDescription.Controls.Add(Me.lbNameDevRS1)
        Me.gbDeviceDescription.Controls.Add(Me.lbNameDevRS2)
        Me.gbDeviceDescription.Controls.Add(Me.mtbDevNameRS2)
        Me.gbDeviceDescription.Location = New System.Drawing.Point(153, 478)
        Me.gbDeviceDescription.Name = "gbDeviceDescription"
        Me.gbDeviceDescription.Size = New System.Drawing.Size(540, 117)
        Me.gbDeviceDescription.TabIndex = 52
        Me.gbDeviceDescription.TabStop = False
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
