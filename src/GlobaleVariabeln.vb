' Holds the application-wide state as public fields of one module, so any code in the project
' reads and writes them directly instead of passing values around. The fields cover database check
' buffers, four device slots that each keep current and previous selection values, device settings
' kept mostly as strings, two-character request codes, and receive buffers. They also hold the
' boot, shutdown and running command tables, network endpoints and a set of drawing shapes.
' Nothing here synchronizes access, so a field holds whatever was written to it last.
' Reference-typed fields without an initializer stay Nothing until some code assigns them.
Imports System.IO.Ports

Module GlobaleVariabeln

    ''' <summary>
    ''' Array declarations give the upper bound, not the length. DBcheckIdenticalCmd(99) holds 100
    ''' strings at indices 0 to 99, and each (19) array below holds 20.
    ''' </summary>
    Public DBcheckIdenticalCmd(99) As String
    Public DBcheckIDHerstellerTyp(2) As String
    Public DBcheckBefehl(19) As String
    Public DBcheckBefehlName(19) As String
    ''' <summary>
    ''' The numbered Befehl and BefehlName arrays have the same bounds as the unnumbered pair, so an
    ''' index that is valid in one array is valid in its partner.
    ''' </summary>
    Public DBcheckBefehl1(19) As String
    Public DBcheckBefehlName1(19) As String
    Public DBcheckBefehl2(19) As String
    Public DBcheckBefehlName2(19) As String
    Public DBcheckBefehl3(19) As String
    Public DBcheckBefehlName3(19) As String
    Public DBcheckBefehl4(19) As String
    Public DBcheckBefehlName4(19) As String
    Public DBCheckWhich As String
    Public blnFlag As Boolean
    Public DBconnected As Boolean = False
    Public DeviceNr As Integer
    Public time As Integer
    Public DBPfad As String
    ''' <summary>
    ''' In a VB declaration list with one trailing As clause, every name gets that type. So each
    ''' current value and its _old partner are both Integer here.
    ''' </summary>
    Public Kat1, Kat1_old As Integer
    Public Kat2, Kat2_old As Integer
    Public Kat3, Kat3_old As Integer
    Public Kat4, Kat4_old As Integer
    Public Dev1, Dev1_old As Integer
    Public Dev2, Dev2_old As Integer
    Public Dev3, Dev3_old As Integer
    Public Dev4, Dev4_old As Integer
    Public deviceid1, deviceid1_old As Integer
    Public deviceid2, deviceid2_old As Integer
    Public deviceid3, deviceid3_old As Integer
    Public deviceid4, deviceid4_old As Integer
    Public dev1_change As Boolean
    Public dev2_change As Boolean
    Public dev3_change As Boolean
    Public dev4_change As Boolean
    Public Dev_already_selected As Boolean
    Public Dev1_selected As Boolean
    Public Dev1_DeviceNr As Integer
    Public Dev2_selected As Boolean
    Public Dev2_DeviceNr As Integer
    Public Dev3_selected As Boolean
    Public Dev3_DeviceNr As Integer
    Public Dev4_selected As Boolean
    Public Dev4_DeviceNr As Integer
    ''' <summary>
    ''' The same rule makes all four Device names String. On the next two lines, each name gets its
    ''' own 20-element String array, indexed 0 to 19.
    ''' </summary>
    Public Device1, Device2, Device3, Device4 As String
    Public Device1CmdType, Device2CmdType, Device3CmdType, Device4CmdType As Integer
    Public Device1Cmd(19), Device2Cmd(19), Device3Cmd(19), Device4Cmd(19) As String
    Public Device1CmdName(19), Device2CmdName(19), Device3CmdName(19), Device4CmdName(19) As String
    Public CharsDelay As Integer
    Public COMPort As String
    Public SynoraFW As String
    Public SendAll As Boolean
    ''' <summary>
    ''' SWVersion is Nothing until assigned, and so are Testmode, cultInfo, remoteIPAddress, ep and
    ''' tnSocket.
    ''' </summary>
    Public SWVersion As Version
    Public SendOK As Boolean
    Public IdleTextRow1, IdleTextRow2 As String
    Public Language As String
    Public MicrophoneThreshold As String
    Public DisplayOffTime As String
    Public RS1Baudrate, RS1Type, RS1EOL, RS1Stop, RS1Parity As String
    Public RS2Baudrate, RS2Type, RS2EOL, RS2Stop, RS2Parity As String
    Public Volmax, Volmin As String
    ''' <summary>
    ''' These Integer fields sit beside the String fields Volmax and Volmin. Nothing in this module
    ''' keeps the two forms in step.
    ''' </summary>
    Public IntVolMax, IntVolMin As Integer
    Public VolCmd1, VolCmd2 As String
    Public NameDevRS1, NameDevRS2, NameDevEth1, NameDevEth2 As String
    Public DisplayRotation As String
    Public BootVolume As String
    Public BootVolumeProzent As Integer
    Public VolumePort As String
    Public Buzzer As String
    Public DisplayType As String
    Public DisplayID As String
    Public Eth1Protocol, Eth2Protocol, EthProtocol As String
    Public Eth1Port, Eth2Port, EthPort As String
    Public Eth1EOL, Eth2EOL As String
    Public IncDecHex As String
    Public IncCmd, DecCmd As String
    Public VolLinLog As String
    Public AutoShutdownTime As String
    Public AnzBoot As String
    Public ShtdCmdASCItemp As String
    Public AnzShtd As String
    Public AnzRun As String
    Public AnzSubRun As Integer
    Public CHswitchingDelay As String
    Public CHSWfast As String
    Public Testmode As System.Windows.Forms.Form
    Public Incoming As String
    Public Inhalt As String
    Public IPSynora As String
    Public IPXPico As String
    Public IP As String
    Public WrongAdapater As Boolean
    Public Multinetwork As Boolean
    Public IPSelected As Boolean
    Public IPDSPEth1 As String
    Public IPDSPEth2 As String
    Public IPDSPSet As String
    Public cultInfo As System.Globalization.CultureInfo
    ''' <summary>
    ''' The request codes are ordinary mutable Public fields rather than constants, so any code can
    ''' overwrite them.
    ''' </summary>
    Public GetSetting As String = "#]"
    Public GetBoot As String = "*]"
    Public GetShutdown As String = "!]"
    Public GetRunning As String = "?]"
    Public GetFW As String = "#%"
    Public StartMikThreshTest As String = "#*"
    Public StopMikThreshTest As String = "#!"
    ''' <summary>
    ''' Each receive buffer has 151 slots, indexed 0 to 150.
    ''' </summary>
    Public RxInfoValues(150) As String
    Public RxBootValues(150) As String
    Public RxShutdownValues(150) As String
    Public RxRunningValues(150) As String
    Public GetAll As Boolean = False
    ''' <summary>
    ''' Mirror starts at 1 while DispRotation starts at 0. Other numeric fields without an
    ''' initializer start at 0.
    ''' </summary>
    Public Mirror As Integer = 1
    Public ActivateRx1 As String = "1"
    Public ActivateRx2 As String = "1"
    Public ActivateRx3 As String = "1"
    ''' <summary>
    ''' These counters start at 1 rather than 0.
    ''' </summary>
    Public LaufnummerBoot As Integer = 1
    Public LaufnummerShtd As Integer = 1
    Public LaufnummerRun As Integer = 1
    ''' <summary>
    ''' The boot and shutdown tables have bound 10, giving 11 entries each. The running tables below
    ''' have bound 8, giving 9 entries each.
    ''' </summary>
    Public BootRSPort(10) As String
    Public BootDelay(10) As String
    Public BootCmdType(10) As String
    Public BootCmdHex(10) As String
    Public BootCmdASCI(10) As String
    Public BootCmdString(10) As String
    Public BootSubCmdString(10) As String
    Public ShtdRSPort(10) As String
    Public ShtdDelay(10) As String
    Public ShtdCmdType(10) As String
    Public ShtdCmdHex(10) As String
    Public ShtdCmdASCI(10) As String
    Public ShtdCmdString(10) As String
    Public RunChannelName(8) As String
    Public RunCmdType(8) As String
    Public RunRSPort(8) As String
    Public RunCmdHex(8) As String
    Public RunCmdASCI(8) As String
    Public RunSubCmdType(8) As String
    Public RunSubRSPort(8) As String
    Public RunSubCmdHex(8) As String
    Public RunSubCmdASCI(8) As String
    Public RunSubCmdString(8) As String
    Public RunCmdString(8) As String
    Public RunCHNameString(8) As String
    Public Testmodus As String = "Off"
    Public TestValues(10) As String
    Public EditBoot As Boolean = False
    Public EditRunning As Boolean = False
    Public EditShutdown As Boolean = False
    ''' <summary>
    ''' IP_UDP and MAC_UDP have the same bound of 1000, so each holds 1001 entries.
    ''' </summary>
    Public IP_UDP(1000) As String
    Public MAC_UDP(1000) As String
    Public XpicoDevices(10) As String
    Public DispRotation As Integer = 0
    Public Germany As Boolean
    Public IPValid As Boolean = False
    Public IPArray(3) As String
    Public IPSynoraArray(3) As String
    ''' <summary>
    ''' bytes(99999) preallocates 100,000 bytes, while inStream(100000) holds 100,001. SendBytes has
    ''' no bound and stays Nothing until an array is assigned to it.
    ''' </summary>
    Public bytes(99999) As Byte
    Public remoteIPAddress As System.Net.IPAddress
    Public ep As System.Net.IPEndPoint
    Public tnSocket As System.Net.Sockets.Socket
    Public Command As String
    Public SendBytes() As Byte
    Public returndata As String
    Public SynoraFound As Boolean = False
    ''' <summary>
    ''' Constructing the listener only records port 23 on all local addresses. It does not accept
    ''' connections until Start is called. The object is created when the module's fields are first
    ''' initialized.
    ''' </summary>
    Public TcpListener As New System.Net.Sockets.TcpListener(23)
    Public inStream(100000) As Byte
    Public WhichEthernet As Integer = 0

    ''' <summary>
    ''' All sixteen rectangle shapes and canvasRun are created eagerly when the module initializes.
    ''' None of the shapes is added to canvasRun in this module.
    ''' </summary>
    Public rectshape1 As New Microsoft.VisualBasic.PowerPacks.RectangleShape()
    Public rectshape2 As New Microsoft.VisualBasic.PowerPacks.RectangleShape()
    Public rectshape3 As New Microsoft.VisualBasic.PowerPacks.RectangleShape()
    Public rectshape4 As New Microsoft.VisualBasic.PowerPacks.RectangleShape()
    Public rectshape5 As New Microsoft.VisualBasic.PowerPacks.RectangleShape()
    Public rectshape6 As New Microsoft.VisualBasic.PowerPacks.RectangleShape()
    Public rectshape7 As New Microsoft.VisualBasic.PowerPacks.RectangleShape()
    Public rectshape8 As New Microsoft.VisualBasic.PowerPacks.RectangleShape()
    Public rectshapesub1 As New Microsoft.VisualBasic.PowerPacks.RectangleShape()
    Public rectshapesub2 As New Microsoft.VisualBasic.PowerPacks.RectangleShape()
    Public rectshapesub3 As New Microsoft.VisualBasic.PowerPacks.RectangleShape()
    Public rectshapesub4 As New Microsoft.VisualBasic.PowerPacks.RectangleShape()
    Public rectshapesub5 As New Microsoft.VisualBasic.PowerPacks.RectangleShape()
    Public rectshapesub6 As New Microsoft.VisualBasic.PowerPacks.RectangleShape()
    Public rectshapesub7 As New Microsoft.VisualBasic.PowerPacks.RectangleShape()
    Public rectshapesub8 As New Microsoft.VisualBasic.PowerPacks.RectangleShape()
    Public canvasRun As New Microsoft.VisualBasic.PowerPacks.ShapeContainer
End Module
