Imports System.Runtime.Remoting.Messaging
Imports System.Runtime.Remoting.Proxies
Imports Synora

''' <summary>
''' Takes the place of the serial port's device stream, so the program's SerialPort counts as open
''' and what it writes is recorded. No port of the machine is opened.
''' </summary>
Friend Class RecordingPort
    Inherits RealProxy

    ''' <summary>
    ''' Collects the ASCII text of every Write call on the stream, in order. Lines splits this text
    ''' into entries. Invoke appends to it on whichever thread the program writes from, so it is
    ''' only touched while holding the lock on incoming.
    ''' </summary>
    Private ReadOnly written As New Text.StringBuilder()
    ''' <summary>
    ''' Holds the replies still to be read, one entry per reply string. Each Read takes one whole
    ''' entry, and BytesToRead reports the length of the entry at the head. The queue also serves as
    ''' the lock object for written.
    ''' </summary>
    Private ReadOnly incoming As New Queue(Of Byte())
    ''' <summary>
    ''' The SerialPort whose stream this recorder replaces. Attach sets it, and Receive raises that
    ''' port's DataReceived event.
    ''' </summary>
    Private port As IO.Ports.SerialPort

    ''' <summary>
    ''' RealProxy builds its transparent proxy for the interface type passed here. Because the
    ''' constructor is private, every recorder comes from Attach with its port already set.
    ''' </summary>
    Private Sub New(streamType As Type)
        MyBase.New(streamType)
    End Sub

    ''' <summary>
    ''' Order matters here. The click runs first so that the program configures spSynora itself and
    ''' fails to open it. Only after that are the stream and open flag replaced by reflection. Tests
    ''' call Attach again to get a fresh recorder with an empty log, or after a window has closed
    ''' the port.
    ''' </summary>
    Public Shared Function Attach(frm As Start) As RecordingPort
        ' The program's Open Serial Port sets the port up (baud rate, CR line ends) before its
        ' open fails on a port name that does not exist; then the stream is put in place.
        frm.cbSerialPort.Items.Clear()
        ' A name that cannot exist makes the real open fail before any hardware is touched,
        ' leaving a configured but closed port.
        frm.cbSerialPort.Items.Add("/nonexistent/synora-port")
        frm.cbSerialPort.SelectedIndex = 0
        ' The Dialogs scope takes the failure message, so no modal box blocks the test thread
        ' during the click.
        Using New Dialogs()
            frm.BtnSerialPort.PerformClick()
        End Using
        Dim port = frm.spSynora
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        ' The stream interface is not public, so it is looked up by name in the assembly that
        ' defines SerialPort. The proxy then implements it.
        Dim recorder As New RecordingPort(GetType(IO.Ports.SerialPort).Assembly.GetType("System.IO.Ports.ISerialStream")) With {.port = port}
        ' GetField returns Nothing for an unknown field name, so this line and the next throw a
        ' NullReferenceException if the runtime's SerialPort lacks these private fields.
        GetType(IO.Ports.SerialPort).GetField("stream", flags).SetValue(port, recorder.GetTransparentProxy())
        ' Setting the flag makes IsOpen report True, so the program's open-port checks pass and
        ' its calls go on to the proxy.
        GetType(IO.Ports.SerialPort).GetField("is_open", flags).SetValue(port, True)
        Return recorder
    End Function

    ''' <summary>
    ''' The written text is split on CR and empty pieces are dropped. For example, "#{" CR "#}" CR
    ''' gives {"#{", "#}"}. An empty log gives an empty array, which lets tests assert that nothing
    ''' was sent.
    ''' </summary>
    Public Function Lines() As String()
        SyncLock incoming
            Return written.ToString().Split({ControlChars.Cr}, StringSplitOptions.RemoveEmptyEntries)
        End SyncLock
    End Function

    ''' <summary>
    ''' The controller's replies, one for each read of the program, delivered as the port does:
    ''' DataReceived raised on a thread of its own, while this (the window's) thread keeps pumping.
    ''' </summary>
    Public Sub Receive(ParamArray replies As String())
        ' Enqueuing happens under the lock because a handler from an earlier Receive may still be
        ' reading through Invoke.
        SyncLock incoming
            For Each r In replies
                ' Each reply string becomes one entry, so one Read by the program returns it
                ' whole. That read is never split or joined with the next reply.
                incoming.Enqueue(Text.Encoding.ASCII.GetBytes(r))
            Next
        End SyncLock
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        ' SerialDataReceivedEventArgs has no public constructor, so it is created through its
        ' non-public one with SerialData.Chars.
        Dim args = Activator.CreateInstance(GetType(IO.Ports.SerialDataReceivedEventArgs), flags, Nothing, {IO.Ports.SerialData.Chars}, Nothing)
        ' OnDataReceived is non-public and is found by its single parameter type, so the port's
        ' own subscribers run exactly as they would for a real arrival.
        Dim raise = GetType(IO.Ports.SerialPort).GetMethod("OnDataReceived", flags, Nothing, {args.GetType()}, Nothing)
        ' Only one event is raised, however many replies were queued. Each read that the handler
        ' makes takes the next entry. The handler runs on its own thread, so any marshalling it
        ' does back to the window thread can complete while that thread pumps below.
        Dim t As New Threading.Thread(Sub() raise.Invoke(port, {args}))
        t.Start()
        ' The wait is capped at twenty seconds. A handler that never returns then lets the test go
        ' on to fail its assertions instead of hanging.
        Dim until = Now.AddSeconds(20)
        ' Pumping messages here lets calls that the handler marshals to the window run while the
        ' test thread waits.
        Do While t.IsAlive And Now < until
            Application.DoEvents() : Threading.Thread.Sleep(20)
        Loop
        ' One more pump handles work the handler posted just before its thread ended.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Every call on the proxied stream arrives here. Write, BytesToRead and Read are answered
    ''' specially; every other member just returns the default result built below.
    ''' </summary>
    Public Overrides Function Invoke(msg As IMessage) As IMessage
        Dim c = DirectCast(msg, IMethodCallMessage)
        Dim type = DirectCast(c.MethodBase, Reflection.MethodInfo).ReturnType
        ' The default is the zero value for value return types and Nothing for reference types.
        ' Void is excluded because Activator cannot create an instance of it.
        Dim result = If(type.IsValueType AndAlso type IsNot GetType(System.Void), Activator.CreateInstance(type), Nothing)
        SyncLock incoming
            If c.MethodName = "Write" Then
                ' Args are (buffer, offset, count), so exactly the written slice is decoded as
                ' ASCII.
                written.Append(Text.Encoding.ASCII.GetString(CType(c.Args(0), Byte()), CInt(c.Args(1)), CInt(c.Args(2))))
            ElseIf c.MethodName = "get_BytesToRead" Then
                ' Only the head entry's length is reported, never the total queued, so the program
                ' sizes each read for one reply. An empty queue reports 0.
                result = If(incoming.Count > 0, incoming.Peek().Length, 0)
            ElseIf c.MethodName = "Read" AndAlso incoming.Count > 0 Then
                ' A Read on an empty queue skips this branch and returns the default 0.
                Dim data = incoming.Dequeue()
                ' The whole entry is copied at the caller's offset, and the requested count is not
                ' consulted. The caller's buffer therefore needs room for it, as it has when sized
                ' from BytesToRead; otherwise Array.Copy throws.
                Array.Copy(data, 0, CType(c.Args(0), Byte()), CInt(c.Args(1)), data.Length)
                result = data.Length
            End If
        End SyncLock
        ' There are no out arguments, so only the return value and the caller's call context go
        ' back.
        Return New ReturnMessage(result, Nothing, 0, c.LogicalCallContext, c)
    End Function
End Class

''' <summary>
''' Tests drive the configuration window through the ConfigWindow helper and the program's module
''' members. Module state such as RxInfoValues and LaufnummerBoot outlives a test, so each test sets
''' what it reads. Each test also closes its window in Finally, so the next test gets a fresh one.
''' </summary>
Public Class SerialTests

    ''' <summary>
    ''' The target is cleared first, so a shorter reply leaves Nothing in every later slot. The
    ''' tests use this to imitate truncated replies. A reply longer than the target makes CopyTo
    ''' throw.
    ''' </summary>
    Private Shared Sub Reply(target As String(), ParamArray lines As String())
        Array.Clear(target, 0, target.Length)
        lines.CopyTo(target, 0)
    End Sub

    <Fact>
    Public Sub InfoReplyFillsTheIdleAndPortSettings()
        Dim frm = ConfigWindow.Open()
        Try
            ' A display index other than the one the reply names is chosen first, so the later
            ' check shows that the reply's w field sets the selection.
            frm.cbDisplay.SelectedIndex = 3
            ' Layout: index 0 holds the header, then one field per letter from a to z at indices 1
            ' to 26. The numbered fields occupy 27 to 36, two empty fields sit at 37 and 38, and
            ' D3 is at 39, giving 40 entries.
            Reply(RxInfoValues, "Info", "aHello", "bWorld", "c2", "d5", "e30", "f3", "g2", "h4", "i3", "j1", "k2", "l80", "m20",
                  "nVOL=", "o;", "pBeamer", "qScreen", "r2", "s50", "t2", "u2", "v2", "w1", "x", "ySwitch", "zMixer",
                  "1E", "22", "3O", "41", "52", "63", "72", "81", "92", "A1", "", "", "D3")
            SaveIncommingInfoValues(frm)
            Assert.Equal({"Hello", "World", "30", "5"}, {frm.mtbIdleText1.Text, frm.mtbIdleText2.Text, frm.mtbDisplayOffTime.Text, frm.mtbMikThresh.Text})
            ' Whole arrays are compared, so the order of the expected values must match the order
            ' of the controls listed.
            Assert.Equal({1, 2, 1, 3, 2, 0, 1}, {frm.cbLanguage.SelectedIndex, frm.cbRS1Baud.SelectedIndex, frm.cbRS1Type.SelectedIndex, frm.cbRS1EOL.SelectedIndex, frm.cbRS2Baud.SelectedIndex, frm.cbRS2Type.SelectedIndex, frm.cbRS2EOL.SelectedIndex})
            ' Custom display: its volume command parts stay, and 50 between 20 and 80 is 50 %.
            Assert.Equal(0, frm.cbDisplay.SelectedIndex)
            Assert.Equal({"VOL=", ";", "80", "20", "50"}, {frm.tbVolCmdPart1.Text, frm.tbVolCmdPart2.Text, frm.mtbMaxVol.Text, frm.mtbMinVol.Text, frm.mtbBootVol.Text})
            Assert.Equal({"Beamer", "Screen", "Switch", "Mixer"}, {frm.mtbDevNameRS1.Text, frm.mtbDevNameRS2.Text, frm.mtbDevNameEth1.Text, frm.mtbDevNameEth2.Text})
            Assert.Equal({1, 1, 1, 0}, {frm.cbDispRotation.SelectedIndex, frm.cbVolSerialPort.SelectedIndex, frm.cbBuzzer.SelectedIndex, frm.cbVolLinLog.SelectedIndex})
            ' Parity arrives as a letter; stop bits, EOL and flags as numbers.
            Assert.Equal({1, 1, 2, 0, 1, 2, 2}, {frm.cbRS1Parity.SelectedIndex, frm.cbRS1Stop.SelectedIndex, frm.cbRS2Parity.SelectedIndex, frm.cbRS2Stop.SelectedIndex, frm.cbEth1EOL.SelectedIndex, frm.cbEth2EOL.SelectedIndex, frm.cbAutoShutdownTime.SelectedIndex})
            Assert.Equal({True, True, True}, {frm.cbxMirror.Checked, frm.cbxActiveRx1.Checked, frm.cbxActiveRx3.Checked})
            Assert.False(frm.cbxActiveRx2.Checked)

            ' An inc/dec display reads its increment and decrement commands, here in hex.
            RxInfoValues(23) = "w6" : RxInfoValues(37) = "xB0,2,1,2," : RxInfoValues(38) = "xC0,2,10,255,"
            SaveIncommingInfoValues(frm)
            ' The w6 field selects the inc/dec display at index 5. The boot volume stays 50
            ' because field s is unchanged.
            Assert.Equal(5, frm.cbDisplay.SelectedIndex)
            Assert.True(frm.cbIncDecHex.Checked)
            Assert.Equal({"0x01 0x02 ", "0x0A 0xFF ", "50"}, {frm.tbVolCmdPart1.Text, frm.tbVolCmdPart2.Text, frm.mtbBootVol.Text})

            ' A reply that lacks only its last field keeps the Rx settings that it holds.
            Reply(RxInfoValues, RxInfoValues.Take(39).ToArray())
            SaveIncommingInfoValues(frm)
            ' The Rx activation values parsed from the previous reply survive a reply that lacks
            ' only its last field.
            Assert.Equal({"2", "1", "2"}, {ActivateRx1, ActivateRx2, ActivateRx3})

            ' An older reply without the fields from 33 on turns remote control off.
            Reply(RxInfoValues, RxInfoValues.Take(33).ToArray())
            SaveIncommingInfoValues(frm)
            ' Or evaluates both sides, so the check box and the media group must both be off for
            ' the assertion to pass.
            Assert.False(frm.cbxActiveRx1.Checked Or frm.gbMediaControl.Enabled)
            Assert.Equal("1", ActivateRx1)
        Finally
            ' Closing in Finally means a failed assertion cannot leave the window open for the
            ' tests that follow.
            ConfigWindow.Close(frm)
        End Try
    End Sub

    <Fact>
    Public Sub BootReplyBuildsItsRowsAndFillsThem()
        Dim frm = ConfigWindow.Open()
        Try
            ' The reply holds the header, the row count, then one row per command. Row 1 carries
            ' the characters P,W,R and ends with delay 5; row 2 carries the bytes 10 and 255 and
            ' ends with delay 12. The assertions show these as "PWR" and "0x0A 0xFF".
            Reply(RxBootValues, "Boot", "3", "*11,1,P,W,R,5", "*22,2,10,255,12", "*35,5,0")
            SaveIncommingBootValues(frm)
            ' The row count in the reply sets the number of rows built, here 3.
            Assert.Equal(3, LaufnummerBoot)
            Dim row = Function(name As String) frm.tpBoot.Controls(name)
            Assert.Equal({"0", "PWR", "5", "False"}, {CType(row("cbBoot1"), ComboBox).SelectedIndex.ToString(), row("tbBootCommand1").Text, row("mtbBootDelay1").Text, CType(row("cbxBootHex1"), CheckBox).Checked.ToString()})
            Assert.Equal({"1", "0x0A 0xFF", "12", "True"}, {CType(row("cbBoot2"), ComboBox).SelectedIndex.ToString(), row("tbBootCommand2").Text, row("mtbBootDelay2").Text, CType(row("cbxBootHex2"), CheckBox).Checked.ToString()})
            Assert.Equal({4, 2}, {CType(row("cbBoot3"), ComboBox).SelectedIndex, CType(row("cbBootGPO3"), ComboBox).SelectedIndex})
            ' With 3 rows, both adding and removing a row are allowed.
            Assert.True(frm.btnRemoveBootCmd.Enabled And frm.btnAddBootCmd.Enabled)
            ' Ten commands: the tenth has a two-digit number.
            Reply(RxBootValues, {"Boot", "10"}.Concat(Enumerable.Range(1, 9).Select(Function(i) "*" & i & "1,1,A,1")).Concat({"*104,1,Z,Y,9"}).ToArray())
            SaveIncommingBootValues(frm)
            Assert.Equal({"3", "ZY", "9"}, {CType(row("cbBoot10"), ComboBox).SelectedIndex.ToString(), row("tbBootCommand10").Text, row("mtbBootDelay10").Text})
            ' With ten rows the add button is disabled, so ten is the limit this reply reaches.
            Assert.False(frm.btnAddBootCmd.Enabled)
            ' A one-row reply removes the extra rows built before and disables removing.
            Reply(RxBootValues, "Boot", "1", "*11,1,A,1")
            SaveIncommingBootValues(frm)
            Assert.Equal(1, LaufnummerBoot)
            Assert.Null(row("tbBootCommand2"))
            Assert.False(frm.btnRemoveBootCmd.Enabled)
        Finally
            ConfigWindow.Close(frm)
        End Try
    End Sub

    <Fact>
    Public Sub ShutdownReplyBuildsItsRowsAndFillsThem()
        Dim frm = ConfigWindow.Open()
        Try
            ' "!12,1,O,F,F,30" fills row 1 with selection index 1, the text OFF and delay 30.
            ' "!26,3,0" gives row 2 selection index 5 and GPO index 0.
            Reply(RxShutdownValues, "Shutdown", "2", "!12,1,O,F,F,30", "!26,3,0")
            SaveIncommingShutdownValues(frm)
            Assert.Equal(2, LaufnummerShtd)
            Assert.Equal({"1", "OFF", "30"}, {frm.cbShtd1.SelectedIndex.ToString(), frm.tbShtdCommand1.Text, frm.mtbShtdDelay1.Text})
            Assert.Equal({5, 0}, {CType(frm.tpShtd.Controls("cbShtd2"), ComboBox).SelectedIndex, CType(frm.tpShtd.Controls("cbShtdGPO2"), ComboBox).SelectedIndex})
            ' Going from two rows to one removes row 2. The bytes 1 and 2 are shown as hex, and
            ' the hex box is checked.
            Reply(RxShutdownValues, "Shutdown", "1", "!11,2,1,2,3")
            SaveIncommingShutdownValues(frm)
            Assert.Equal(1, LaufnummerShtd)
            Assert.Null(frm.tpShtd.Controls("cbShtd2"))
            Assert.Equal("0x01 0x02", frm.tbShtdCommand1.Text)
            Assert.True(frm.cbxShtdHex1.Checked)
        Finally
            ConfigWindow.Close(frm)
        End Try
    End Sub

    <Fact>
    Public Sub RunningReplyFillsChannelsAndSubChannels()
        Dim frm = ConfigWindow.Open()
        Try
            ' Padded names come back trimmed, so "a Cam1     " becomes "Cam1".
            Dim names = {"a Cam1     ", "bLight", "c", "d", "e", "f", "g", "h"}
            Dim commands = {"?11,1,I,N,1,", "?25,4,", "", "", "", "", "", ""}
            Dim subs = {"?i0,0,", "?j2,2,1,2,", "", "", "", "", "", ""}
            ' The layout is the header, the channel count, eight names, eight commands, eight sub
            ' commands, then the q (delay) and r fields.
            Reply(RxRunningValues, {"Running", "2"}.Concat(names).Concat(commands).Concat(subs).Concat({"q150", "r1"}).ToArray())
            SaveIncommingRunningValues(frm)
            ' A count of 2 selects index 1 in the channel count list.
            Assert.Equal(1, frm.cbAnzCh.SelectedIndex)
            Assert.Equal({"Cam1", "IN1", "Light"}, {frm.mtbRunChannelName1.Text, frm.tbRunCommand1.Text, frm.mtbRunChannelName2.Text})
            Assert.Equal({0, 4, 1}, {frm.cbRun1.SelectedIndex, frm.cbRun2.SelectedIndex, frm.cbRunGPO2.SelectedIndex})
            Assert.False(frm.cbxSub1.Checked)
            ' "?j2,2,1,2," turns on channel 2's sub command, with selection index 1 and hex bytes
            ' 1 and 2. "?i0,0," leaves channel 1's sub command off.
            Assert.True(frm.cbxSub2.Checked And frm.cbxRunHexSub2.Checked)
            Assert.Equal(1, frm.cbSub2.SelectedIndex) : Assert.Equal("0x01 0x02", frm.tbRunCommandSub2.Text)
            ' r1 leaves direct select unchecked.
            Assert.Equal("150", frm.mtbCHdelay.Text) : Assert.False(frm.cbxCHdirectselect.Checked)
        Finally
            ConfigWindow.Close(frm)
        End Try
    End Sub

    <Fact>
    Public Sub PortThatCannotOpenLeavesTheButtonAndTheJobsSayThePortIsClosed()
        Dim frm = ConfigWindow.Open()
        Try
            frm.cbSerialPort.Items.Clear()
            ' A port name that cannot exist makes the open fail without touching the machine's
            ' ports.
            frm.cbSerialPort.Items.Add("/nonexistent/synora-port")
            frm.cbSerialPort.SelectedIndex = 0
            Using d As New Dialogs()
                frm.BtnSerialPort.PerformClick()
                ' The failed open is reported.
                Assert.Single(d.Messages)
            End Using
            Assert.Equal("Open Serial Port", frm.BtnSerialPort.Text)
            Assert.False(frm.spSynora.IsOpen)
            ' A click on the port list lists the machine's ports anew (none is opened).
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm.cbSerialPort, {EventArgs.Empty})
            ' The list is refilled with the machine's serial port names and nothing else.
            Assert.Equal(New Microsoft.VisualBasic.Devices.Computer().Ports.SerialPortNames, frm.cbSerialPort.Items.Cast(Of String)())
            Using d As New Dialogs()
                frm.ActivateTestmodeToolStripMenuItem.PerformClick()
                frm.FWUpdateToolStripMenuItem.PerformClick()
                frm.btnGetAll.PerformClick() : frm.btnSendAll.PerformClick()
                frm.tcSynora.SelectedTab = frm.tpGeneral
                frm.btnGetRS.PerformClick() : frm.btnSendRS.PerformClick()
                frm.tcSynora.SelectedTab = frm.tpIdle
                frm.btnGetIdle.PerformClick() : frm.btnSendIdle.PerformClick()
                ' Eight clicks, each refused with the same message: test mode, firmware update,
                ' Get All, Send All, and the get and send buttons of the RS and Idle tabs.
                Assert.Equal(Enumerable.Repeat("Serial Port is not open!", 8), d.Messages)
                d.Messages.Clear()
                ' The send buttons of the command tabs first want every row filled.
                frm.tcSynora.SelectedTab = frm.tpBoot
                frm.btnGetBoot.PerformClick() : frm.btnSendBoot.PerformClick()
                ' Filling row 1 lets the next boot send get past its row check to the port check.
                frm.cbBoot1.SelectedIndex = 0 : frm.tbBootCommand1.Text = "PWR"
                frm.btnSendBoot.PerformClick()
                frm.tcSynora.SelectedTab = frm.tpRun
                frm.btnGetRunning.PerformClick() : frm.btnSendRunning.PerformClick()
                frm.tcSynora.SelectedTab = frm.tpShtd
                frm.btnGetShutdown.PerformClick() : frm.btnSendShutdown.PerformClick()
                ' The order follows the clicks. Get and send alternate per tab, and each send with
                ' empty rows is stopped by its own row message before the port is checked.
                Assert.Equal({"Serial Port is not open!", "Enter a valid Command into the Command-Field!", "Serial Port is not open!",
                              "Serial Port is not open!", "Empty Commands, Channel - Names and Ports are not allowed!",
                              "Serial Port is not open!", "Enter a valid Command into the Command-Field and Select a valid Port!!"}, d.Messages)
            End Using
            ' Refused actions leave no test mode label, no Get All flag and no disabled controls
            ' behind.
            Assert.False(frm.lbTestmode.Visible Or GetAll)
            Assert.Equal("Off", Testmodus)
            Assert.True(frm.btnSendBoot.Enabled And frm.MenuStrip1.Enabled)
        Finally
            ConfigWindow.Close(frm)
        End Try
    End Sub

    <Fact>
    Public Sub SendIdleWritesTheIdleSettingsToThePort()
        Dim frm = ConfigWindow.Open()
        Dim port = RecordingPort.Attach(frm)
        Try
            frm.tcSynora.SelectedTab = frm.tpIdle
            frm.mtbIdleText1.Text = "Hello" : frm.mtbIdleText2.Text = "World" : frm.cbLanguage.SelectedIndex = 1
            frm.mtbDisplayOffTime.Text = "30" : frm.mtbMikThresh.Text = "5"
            ' Display type index 2 makes the display ID go out, as "#x12" in the lines below.
            frm.cbDisplay.SelectedIndex = 2 : frm.mtbDisplayID.Text = "12"
            frm.mtbMaxVol.Text = "80" : frm.mtbMinVol.Text = "20" : frm.mtbBootVol.Text = "50"
            frm.mtbDevNameRS1.Text = "Beamer" : frm.cbDispRotation.SelectedIndex = 1 : frm.cbBuzzer.SelectedIndex = 1
            frm.cbAutoShutdownTime.SelectedIndex = 2
            frm.btnSendIdle.PerformClick()
            ' The sends run on a background worker, so the lines are read only after it finishes.
            ConfigWindow.WaitFor(frm.BWSendInfo)
            ' 50 % between 20 and 80 goes out as 50; the display ID follows the display type.
            Assert.Equal({"#aHello", "#bWorld", "#c2", "#e30", "#d5", "#w3", "#x12", "#l80", "#m20", "#t1", "#n", "#o", "#A2",
                          "#pBeamer", "#q", "#y", "#z", "#r2", "#s50", "#v2", "#D3", "#="}, port.Lines())
            Assert.True(frm.btnSendIdle.Enabled)

            ' An inc/dec display sends its commands (hex as three-digit decimals) and no volume range.
            frm.cbDisplay.SelectedIndex = 5 : frm.cbIncDecHex.Checked = True
            frm.tbVolCmdPart1.Text = "0x0A 0xFF" : frm.tbVolCmdPart2.Text = "0x05"
            ' A fresh recorder starts with an empty log, so only this send's lines are checked.
            port = RecordingPort.Attach(frm)
            ' The send path is called directly here, without the button, so the flags it reads are
            ' set first. SendOK staying True shows that no value was rejected.
            SendOK = True : SendAll = True
            frm.SaveIdleBeforeSend()
            SendInfoValues(frm)
            Assert.True(SendOK)
            ' Skip(5) starts at the sixth line. The bytes 0x0A and 0xFF go out as the three-digit
            ' decimals 010 and 255 at the end of "#B020000010255".
            Assert.Equal({"#w6", "#t1", "#B020000010255", "#C020000005", "#pBeamer"}, port.Lines().Skip(5).Take(5))
        Finally
            ConfigWindow.Close(frm)
        End Try
    End Sub

    <Fact>
    Public Sub CommandStringsOfBootShutdownAndRunning()
        Dim frm = ConfigWindow.Open()
        Try
            frm.tcSynora.SelectedTab = frm.tpBoot
            ' Two clicks add rows 2 and 3 to the one row always present.
            frm.btnAddBootCmd.PerformClick() : frm.btnAddBootCmd.PerformClick()
            Dim boot = Function(name As String) frm.tpBoot.Controls(name)
            frm.cbBoot1.SelectedIndex = 0 : frm.tbBootCommand1.Text = "PWR" : frm.mtbBootDelay1.Text = "5"
            CType(boot("cbBoot2"), ComboBox).SelectedIndex = 1 : CType(boot("cbxBootHex2"), CheckBox).Checked = True
            boot("tbBootCommand2").Text = "0x0A 0xFF" : boot("mtbBootDelay2").Text = "12"
            CType(boot("cbBoot3"), ComboBox).SelectedIndex = 4 : CType(boot("cbBootGPO3"), ComboBox).SelectedIndex = 2
            frm.SaveBootBeforeSend()
            ' The boot command count goes out as two digits, so 3 becomes "03".
            Assert.Equal("03", AnzBoot)
            ' Entry 0 is skipped. The delays 5 and 12 appear four-digit as "0005" and "0012", and
            ' the hex row ends with 010255.
            Assert.Equal({"*1110005PWR", "*2220012010255", "*355"}, BootCmdString.Skip(1).Take(3))
            ' The tenth shutdown command is numbered "a".
            frm.tcSynora.SelectedTab = frm.tpShtd
            ' Nine clicks make ten shutdown rows.
            For i = 1 To 9 : frm.btnAddShtdCmd.PerformClick() : Next
            frm.cbShtd1.SelectedIndex = 3 : frm.tbShtdCommand1.Text = "OFF" : frm.mtbShtdDelay1.Text = "30"
            CType(frm.tpShtd.Controls("cbShtd10"), ComboBox).SelectedIndex = 5 : CType(frm.tpShtd.Controls("cbShtdGPO10"), ComboBox).SelectedIndex = 0
            frm.SaveShutdownBeforeSend()
            ' The count becomes "10" and the tenth row's string starts "!a", so row numbers are a
            ' single character.
            Assert.Equal({"10", "!1410030OFF", "!a63"}, {AnzShtd, ShtdCmdString(1), ShtdCmdString(10)})
            ' Running: command, sub command and name per channel.
            frm.tcSynora.SelectedTab = frm.tpRun
            frm.cbAnzCh.SelectedIndex = 1
            frm.cbRun1.SelectedIndex = 0 : frm.tbRunCommand1.Text = "IN1" : frm.mtbRunChannelName1.Text = "Cam1"
            frm.cbxSub1.Checked = True : frm.cbSub1.SelectedIndex = 1 : frm.cbxRunHexSub1.Checked = True : frm.tbRunCommandSub1.Text = "0x01"
            frm.cbRun2.SelectedIndex = 5 : frm.cbRunGPO2.SelectedIndex = 1 : frm.mtbRunChannelName2.Text = "Light"
            frm.mtbCHdelay.Text = "150"
            frm.SaveRunningBeforeSend()
            ' Two channels give "2", and the delay text passes through unchanged.
            Assert.Equal({"2", "150", "?r1"}, {AnzRun, CHswitchingDelay, CHSWfast})
            Assert.Equal({"?1110000IN1", "?i220000001", "?aCam1", "?2640000", "?j00", "?bLight"},
                         {RunCmdString(1), RunSubCmdString(1), RunCHNameString(1), RunCmdString(2), RunSubCmdString(2), RunCHNameString(2)})
            ' Only channel 1 has its sub command checked, so the count is 1.
            Assert.Equal(1, AnzSubRun)
            ' Hex that does not parse stops the send.
            frm.tcSynora.SelectedTab = frm.tpBoot
            ' "0xZZ" cannot be parsed as a hex byte.
            boot("tbBootCommand2").Text = "0x0A 0xZZ"
            ' SendOK is set to True first, so the False below can only come from this save.
            SendOK = True
            frm.SaveBootBeforeSend()
            Assert.False(SendOK)
        Finally
            ConfigWindow.Close(frm)
        End Try
    End Sub

    <Fact>
    Public Sub IdleValuesThatAreNotValidAreNotSent()
        Dim frm = ConfigWindow.Open()
        Dim port = RecordingPort.Attach(frm)
        Try
            frm.tcSynora.SelectedTab = frm.tpIdle
            frm.cbDisplay.SelectedIndex = 2
            ' Zero is refused for both the off time and the threshold, and display index 2 needs a
            ' display ID, which is left empty.
            frm.mtbDisplayOffTime.Text = "0" : frm.mtbMikThresh.Text = "0"
            ' Max below min is refused, as is an empty boot volume.
            frm.mtbMaxVol.Text = "20" : frm.mtbMinVol.Text = "80" : frm.mtbBootVol.Text = ""
            Using d As New Dialogs()
                frm.btnSendIdle.PerformClick()
                ' Five field messages are followed by one summary, in the order the fields are
                ' checked.
                Assert.Equal({"Enter a valid display off time!", "Enter a valid threshold time!", "Enter valid Display ID number!",
                              "Enter valid min. and max. Volume values!", "Enter valid Boot Volume value!",
                              "Idle process values are not valid! Nothing has been sent to SYNORA. Please check your entered values and send it again."}, d.Messages)
            End Using
            Assert.False(SendOK)
            ' Validation stops the send before anything reaches the port.
            Assert.Empty(port.Lines())
        Finally
            ConfigWindow.Close(frm)
        End Try
    End Sub

    <Fact>
    Public Sub TestModeShowsWhatTheControllerReports()
        Dim frm = ConfigWindow.Open()
        Dim port = RecordingPort.Attach(frm)
        Try
            frm.ActivateTestmodeToolStripMenuItem.PerformClick()
            ' The test mode window is reached through the program's default form instance, as the
            ' menu item opens it.
            Dim window = Synora.My.MyProject.Forms.Testmode
            Assert.True(window.Visible And frm.lbTestmode.Visible)
            Assert.False(frm.btnGetBoot.Enabled)
            ' One read holds several frames: text from RS-1, bytes from RS-2, a GPO state.
            port.Receive("*1hello~*2[12 255 ]~*5pulse~")
            Assert.Equal("hello", window.rtbSerial1.Text.Trim())
            Assert.Equal("0x0C 0xFF", window.rtbSerial2.Text.Trim())
            Assert.Equal("pulse", window.lbGPO1state.Text)
            Assert.True(window.pbGPO1.Visible)
            window.Close()
            ' "#{" is written when test mode starts and "#}" when its window closes.
            Assert.Equal({"#{", "#}"}, port.Lines())
            Assert.Equal("Off", Testmodus)
            Assert.False(frm.lbTestmode.Visible)
            Assert.True(frm.btnGetBoot.Enabled)
        Finally
            ConfigWindow.Close(frm)
        End Try
    End Sub

    <Fact>
    Public Sub GetAllAsksForEachPartAndFillsTheTabs()
        Dim frm = ConfigWindow.Open()
        Dim port = RecordingPort.Attach(frm)
        Try
            frm.btnGetAll.PerformClick()
            ' Get All disables its button until all four parts are in.
            Assert.False(frm.btnGetAll.Enabled)
            Dim until = Now.AddSeconds(10)
            ' The requests are written from a background worker, so the test waits, for up to ten
            ' seconds, for the first line before replying.
            Do While port.Lines().Length = 0 And Now < until
                Threading.Thread.Sleep(20)
            Loop
            Dim info = {"Info", "aHello", "bWorld", "c2", "d5", "e30", "f3", "g2", "h4", "i3", "j1", "k2", "l80", "m20", "nVOL=", "o;",
                        "pBeamer", "qScreen", "r2", "s50", "t2", "u1", "v2", "w1", "x", "ySwitch", "zMixer",
                        "1E", "22", "3O", "41", "52", "63", "72", "81", "92", "A1", "", "", "D3"}
            Dim running = {"Running", "1", "aCam1", "b", "c", "d", "e", "f", "g", "h", "?11,1,I,N,1,", "", "", "", "", "", "", "", "?i0,0,", "", "", "", "", "", "", "", "q150", "r1"}
            ' Four replies are queued for one event, and each read of the program takes the next,
            ' in the order Info, Boot, Running, Shutdown.
            port.Receive(String.Join(vbCrLf, info), String.Join(vbCrLf, {"Boot", "2", "*11,1,P,W,R,5", "*25,3,0"}),
                         String.Join(vbCrLf, running), String.Join(vbCrLf, {"Shutdown", "1", "!12,1,O,F,F,30"}))
            ConfigWindow.WaitFor(frm.BWGetAllCmd)
            ' Each part is requested with its own prefix followed by "]", in the same order as the
            ' replies.
            Assert.Equal({"#]", "*]", "?]", "!]"}, port.Lines())
            Assert.Equal({"Hello", "PWR", "IN1", "OFF"}, {frm.mtbIdleText1.Text, frm.tbBootCommand1.Text, frm.tbRunCommand1.Text, frm.tbShtdCommand1.Text})
            Assert.Equal(2, LaufnummerBoot)
            ' "*25,3,0" fills row 2 with selection index 4.
            Assert.Equal(4, CType(frm.tpBoot.Controls("cbBoot2"), ComboBox).SelectedIndex)
            Assert.False(GetAll)
            Assert.True(frm.btnGetAll.Enabled)
        Finally
            ConfigWindow.Close(frm)
        End Try
    End Sub

    <Fact>
    Public Sub FirmwareWindowFreesThePortAndAsksForTheVersion()
        Dim frm = ConfigWindow.Open()
        Dim port = RecordingPort.Attach(frm)
        Try
            frm.FWUpdateToolStripMenuItem.PerformClick()
            Dim window = Synora.My.MyProject.Forms.FWUpdate
            Assert.True(window.Visible)
            ' Opening the firmware window closes the main window's port.
            Assert.False(frm.spSynora.IsOpen)
            ' The port it freed is not there to open again.
            Using d As New Dialogs()
                window.btnGetFWVersion.PerformClick()
                ' The port was configured with a name that cannot exist, so reopening it fails and
                ' is reported.
                Assert.Equal({"Serial Port could not be opened!"}, d.Messages)
            End Using
            ' Attaching again puts a recording stream back in place for the version request.
            port = RecordingPort.Attach(frm)
            ' .NET hands a control without a window handle over through its form; Mono needs the
            ' control's own handle for that (the version box on the main window is hidden).
            Dim handle = frm.tbFWVersion.Handle
            ' The reply arrives on the port's thread; the version box changes only on the window's.
            Dim threads As New List(Of Integer)
            AddHandler frm.tbFWVersion.TextChanged, Sub() threads.Add(Threading.Thread.CurrentThread.ManagedThreadId)
            window.btnGetFWVersion.PerformClick()
            port.Receive("FW" & vbCrLf & "2.1.0" & vbCrLf)
            ' Only the second Receive's lines would follow, but just one request was written
            ' before this check.
            Assert.Equal({"#%"}, port.Lines())
            Assert.Equal("2.1.0", window.tbFWVersion.Text)
            window.btnGetFWVersion.PerformClick()
            port.Receive("FW" & vbCrLf & "2.2.0" & vbCrLf)
            Assert.Equal("2.2.0", window.tbFWVersion.Text)
            ' Every change ran on the test's thread, which is the window thread, even though the
            ' replies arrived on the Receive thread.
            Assert.All(threads, Sub(id) Assert.Equal(Threading.Thread.CurrentThread.ManagedThreadId, id))
            window.Close()
            ' After the firmware window closes, the port counts as open again and the button
            ' offers to close it.
            Assert.Equal("Close Serial Port", frm.BtnSerialPort.Text)
            frm.BtnSerialPort.PerformClick()
            Assert.Equal("Open Serial Port", frm.BtnSerialPort.Text)
            Assert.False(frm.spSynora.IsOpen)
        Finally
            ConfigWindow.Close(frm)
        End Try
    End Sub
End Class
