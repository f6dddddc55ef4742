' Moves settings between the connected device and the Start form in both directions. The
' SaveIncomming methods read reply fields that are already split into the RxInfoValues,
' RxBootValues, RxRunningValues and RxShutdownValues arrays. They store the fields in shared
' module-level variables and push them into form controls through the GUI helpers. The boot and
' shutdown readers first grow or shrink the form's command rows to the count the device reports,
' then fill them. The Send methods write the shared variables back over Form.spSynora one line at
' a time, pause with Thread.Sleep after each line, and finish with "#=" unless SendAll is set,
' while HexToDec turns hex text into fixed-width decimal digit groups.
Imports System.IO.Ports        'Serial Port Class 
Imports System.Threading       'For Start-Delay

Public Module SerialCommunication
    Public Sub GetSynoraFW(Form As Start)

    End Sub
    ''' <summary>
    ''' Fills the info tab from RxInfoValues, where each index from 1 on holds one field and only
    ''' the text after a field's first character is kept. Fields 1 to 32 are read outside any Try. A
    ''' short reply, or an empty field (Substring(1) on an empty string throws), therefore leaves
    ''' this method before any settings control is filled.
    ''' </summary>
    Public Sub SaveIncommingInfoValues(Form As Start)
        ' This is written before any field is parsed, so it happens even when a later field
        ' throws.
        GUI.AppendTextBoxes(Form.TextBox3, "Info")

        ' Substring(1) drops the single prefix character of each field, so a field "a7" is stored
        ' as "7".
        IdleTextRow1 = RxInfoValues(1).Substring(1)
        IdleTextRow2 = RxInfoValues(2).Substring(1)
        Language = RxInfoValues(3).Substring(1)
        MicrophoneThreshold = RxInfoValues(4).Substring(1)
        DisplayOffTime = RxInfoValues(5).Substring(1)
        RS1Baudrate = RxInfoValues(6).Substring(1)
        RS1Type = RxInfoValues(7).Substring(1)
        RS1EOL = RxInfoValues(8).Substring(1)
        RS2Baudrate = RxInfoValues(9).Substring(1)
        RS2Type = RxInfoValues(10).Substring(1)
        RS2EOL = RxInfoValues(11).Substring(1)
        Volmax = RxInfoValues(12).Substring(1)
        Volmin = RxInfoValues(13).Substring(1)
        VolCmd1 = RxInfoValues(14).Substring(1)
        VolCmd2 = RxInfoValues(15).Substring(1)
        NameDevRS1 = RxInfoValues(16).Substring(1)
        NameDevRS2 = RxInfoValues(17).Substring(1)
        DisplayRotation = RxInfoValues(18).Substring(1)
        BootVolume = RxInfoValues(19).Substring(1)

        ' Turns the raw BootVolume into a percentage of the span between Volmin and Volmax. Text
        ' that is not numeric makes Int throw into the empty catch, and BootVolumeProzent then
        ' keeps the value it had before.
        Try
            If Volmax = "0" Then
                ' Used when Volmax is "0". Example: Volmin 80 and BootVolume 20 give 100 - (100 /
                ' 80) * (20 - 0) = 100 - 25 = 75.
                BootVolumeProzent = 100 - (100 / Int(Volmin)) * (Int(BootVolume) - Int(Volmax))
            Else
                ' Example: Volmax 100, Volmin 0 and BootVolume 40 give (100 - 0) / (100 - 40) =
                ' 1.667, then 100 / 1.667 = 60, so 100 - 60 = 40.
                BootVolumeProzent = 100 - (100 / ((Int(Volmax) - Int(Volmin)) / (Int(Volmax) - Int(BootVolume))))
            End If
        Catch ex As Exception

        End Try

        VolumePort = RxInfoValues(20).Substring(1)
        ' Mirror is converted with Int, so a field that is not numeric throws here. It is later
        ' compared with 2 for the checkbox, and SendRSSettings sends it after "#u".
        Mirror = Int(RxInfoValues(21).Substring(1))
        Buzzer = RxInfoValues(22).Substring(1)
        DisplayType = RxInfoValues(23).Substring(1)
        DisplayID = RxInfoValues(24).Substring(1)
        NameDevEth1 = RxInfoValues(25).Substring(1)
        NameDevEth2 = RxInfoValues(26).Substring(1)
        RS1Parity = RxInfoValues(27).Substring(1)
        ' The parity letters become the 0/1/2 codes that SendRSSettings sends after "#1" and "#3".
        ' These codes also serve directly as combo indexes below. Any other value is kept
        ' unchanged.
        Select Case RS1Parity
            Case "N"     'None
                RS1Parity = "0"
            Case "E"     'Even
                RS1Parity = "1"
            Case "O"     'Uneven
                RS1Parity = "2"
        End Select

        RS1Stop = RxInfoValues(28).Substring(1)
        RS2Parity = RxInfoValues(29).Substring(1)
        Select Case RS2Parity
            Case "N"     'None
                RS2Parity = "0"
            Case "E"     'Even
                RS2Parity = "1"
            Case "O"     'Uneven
                RS2Parity = "2"
        End Select
        RS2Stop = RxInfoValues(30).Substring(1)
        Eth1EOL = RxInfoValues(31).Substring(1)
        Eth2EOL = RxInfoValues(32).Substring(1)

        GUI.AppendMaskedTextBoxes(Form.mtbIdleText1, IdleTextRow1)
        GUI.AppendMaskedTextBoxes(Form.mtbIdleText2, IdleTextRow2)
        ' Device values are 1-based and combo indexes are 0-based, which is why 1 is subtracted: a
        ' Language of "3" selects index 2. The string converts implicitly, so a field that is not
        ' numeric throws here.
        GUI.AppendComboBoxes(Form.cbLanguage, Language - 1)
        GUI.AppendMaskedTextBoxes(Form.mtbDisplayOffTime, DisplayOffTime)
        GUI.AppendMaskedTextBoxes(Form.mtbMikThresh, MicrophoneThreshold)
        GUI.AppendComboBoxes(Form.cbRS1Baud, RS1Baudrate - 1)
        GUI.AppendComboBoxes(Form.cbRS1EOL, RS1EOL - 1)
        GUI.AppendComboBoxes(Form.cbRS1Type, RS1Type - 1)
        GUI.AppendComboBoxes(Form.cbRS2Baud, RS2Baudrate - 1)
        GUI.AppendComboBoxes(Form.cbRS2EOL, RS2EOL - 1)
        GUI.AppendComboBoxes(Form.cbRS2Type, RS2Type - 1)
        ' The display type goes first, as choosing it clears the volume values that follow.
        GUI.AppendComboBoxes(Form.cbDisplay, DisplayType - 1)
        GUI.AppendMaskedTextBoxes(Form.mtbMaxVol, Volmax)
        GUI.AppendMaskedTextBoxes(Form.mtbMinVol, Volmin)
        ' The two volume command boxes are filled here only for display types 0 and 1. Type 6
        ' fills the same boxes further down from the increment and decrement commands.
        If DisplayType <= 1 Then
            GUI.AppendTextBoxes(Form.tbVolCmdPart1, VolCmd1)
            GUI.AppendTextBoxes(Form.tbVolCmdPart2, VolCmd2)
        End If
        GUI.AppendMaskedTextBoxes(Form.mtbDevNameRS1, NameDevRS1)
        GUI.AppendMaskedTextBoxes(Form.mtbDevNameRS2, NameDevRS2)
        'Rotation incrementell
        GUI.AppendComboBoxes(Form.cbDispRotation, DisplayRotation - 1)
        'Prozentrechnung stimmt
        GUI.AppendMaskedTextBoxes(Form.mtbBootVol, BootVolumeProzent.ToString())
        GUI.AppendComboBoxes(Form.cbVolSerialPort, VolumePort - 1)
        GUI.AppendComboBoxes(Form.cbBuzzer, Buzzer - 1)
        ' The display ID box is filled only for type 3. SendInfoValues likewise sends DisplayID
        ' only for that type.
        If DisplayType = 3 Then     'if is WS2812_2809
            GUI.AppendMaskedTextBoxes(Form.mtbDisplayID, DisplayID)
        End If
        GUI.AppendMaskedTextBoxes(Form.mtbDevNameEth1, NameDevEth1)
        GUI.AppendMaskedTextBoxes(Form.mtbDevNameEth2, NameDevEth2)
        ' Parity already holds the 0-based code from the mapping above, so no 1 is subtracted.
        GUI.AppendComboBoxes(Form.cbRS1Parity, RS1Parity)
        GUI.AppendComboBoxes(Form.cbRS2Parity, RS2Parity)
        GUI.AppendComboBoxes(Form.cbRS1Stop, RS1Stop - 1)
        GUI.AppendComboBoxes(Form.cbRS2Stop, RS2Stop - 1)
        GUI.AppendComboBoxes(Form.cbEth1EOL, Eth1EOL - 1)
        GUI.AppendComboBoxes(Form.cbEth2EOL, Eth2EOL - 1)
        ' Only the value 2 ticks the box; any other number clears it.
        If Mirror = 2 Then
            GUI.AppendCheckBoxes(Form.cbxMirror, True)
        Else
            GUI.AppendCheckBoxes(Form.cbxMirror, False)
        End If


        ' Fields 33 onward are read inside this Try. If the reply lacks them or one is malformed,
        ' the catch disables the media-control group. If the three Rx fields were not all read,
        ' it stores "1" for each ActivateRx, which SendRSSettings then writes back. The three Rx
        ' boxes then follow the ActivateRx values. Controls filled before the failing field keep
        ' their new values.
        Dim rxRead As Boolean = False
        Try
            ActivateRx1 = RxInfoValues(33).Substring(1)
            ActivateRx2 = RxInfoValues(34).Substring(1)
            ActivateRx3 = RxInfoValues(35).Substring(1)
            rxRead = True
            VolLinLog = RxInfoValues(36).Substring(1)
            ' VolLinLog comes after the three Rx fields. If it is missing, rxRead is already True,
            ' so the catch keeps the received Rx values.
            GUI.AppendComboBoxes(Form.cbVolLinLog, VolLinLog - 1)

            ' Display type 6 carries its increment and decrement commands in fields 37 and 38. In
            ' each field, the character at index 4 is the send mode. The command text runs from
            ' index 6 up to, but not including, the last character.
            If DisplayType = 6 Then     'If is LCD
                'IncCmd
                Dim length As Integer = RxInfoValues(37).Length
                Dim sm As String = RxInfoValues(37).Substring(4, 1)
                If sm = "1" Then     'ASCII
                    ' In ASCII mode, the loop deletes every second character counting back from
                    ' the second-to-last one. "A,B,C" (5 characters) runs two passes, removing
                    ' index 3 and then index 1, which gives "ABC".
                    IncCmd = RxInfoValues(37).Substring(6, length - 7)
                    Dim LengthO As Integer = IncCmd.Length
                    For i As Double = 1 To (IncCmd.Length / 2)     'SM = Sent Mode; 1 = ASCII; 2 = HEX
                        IncCmd = IncCmd.Remove(LengthO - 2, 1)
                        LengthO = LengthO - 2
                    Next
                ElseIf sm = "2" Then     'Hex
                    ' In hex mode, each comma-separated decimal value becomes a two-digit hex byte
                    ' with "0x" in front. "10,255" becomes "0x0A 0xFF " and the trailing space is
                    ' kept here.
                    IncCmd = RxInfoValues(37).Substring(6, length - 7)
                    Dim v() As String = IncCmd.Split(",")
                    IncCmd = ""
                    For i = 0 To v.Length - 1
                        v(i) = Hex(v(i))
                        If v(i).Length < 2 Then
                            v(i) = "0" & v(i)
                        End If
                        IncCmd = IncCmd & "0x" & v(i) & " "
                    Next
                End If

                'DecCmd
                length = RxInfoValues(38).Length
                ' DecCmd is decoded the same way from field 38, using its own mode character.
                Dim ss As String = RxInfoValues(38).Substring(4, 1)
                If ss = "1" Then     'ASCII
                    DecCmd = RxInfoValues(38).Substring(6, length - 7)
                    Dim LengthO As Integer = DecCmd.Length
                    For i As Double = 1 To (DecCmd.Length / 2)     'SM = Sent Mode; 1 = ASCII; 2 = HEX
                        DecCmd = DecCmd.Remove(LengthO - 2, 1)
                        LengthO = LengthO - 2
                    Next
                ElseIf ss = "2" Then     'Hex
                    DecCmd = RxInfoValues(38).Substring(6, length - 7)
                    Dim v() As String = DecCmd.Split(",")
                    DecCmd = ""
                    For i = 0 To v.Length - 1
                        v(i) = Hex(v(i))
                        If v(i).Length < 2 Then
                            v(i) = "0" & v(i)
                        End If
                        DecCmd = DecCmd & "0x" & v(i) & " "
                    Next
                End If

                ' The hex checkbox follows the increment command's mode only. Both text boxes are
                ' filled only when that mode is 1 or 2.
                If sm = "1" Then
                    GUI.AppendCheckBoxes(Form.cbIncDecHex, False)
                    GUI.AppendTextBoxes(Form.tbVolCmdPart1, IncCmd)
                    GUI.AppendTextBoxes(Form.tbVolCmdPart2, DecCmd)
                ElseIf sm = "2" Then
                    GUI.AppendCheckBoxes(Form.cbIncDecHex, True)
                    GUI.AppendTextBoxes(Form.tbVolCmdPart1, IncCmd)
                    GUI.AppendTextBoxes(Form.tbVolCmdPart2, DecCmd)
                End If
            End If

            ' AutoShutdownTime is read after the LCD block. A failure in fields 36 to 38 therefore
            ' skips it, and the Rx checkboxes are then set by the catch instead.
            AutoShutdownTime = RxInfoValues(39).Substring(1)
            GUI.AppendComboBoxes(Form.cbAutoShutdownTime, AutoShutdownTime - 1)

            ' Each receive checkbox is ticked only for "2", the same test the catch uses.
            If ActivateRx1 = "2" Then
                GUI.AppendCheckBoxes(Form.cbxActiveRx1, True)
            Else
                GUI.AppendCheckBoxes(Form.cbxActiveRx1, False)
            End If
            If ActivateRx2 = "2" Then
                GUI.AppendCheckBoxes(Form.cbxActiveRx2, True)
            Else
                GUI.AppendCheckBoxes(Form.cbxActiveRx2, False)
            End If
            If ActivateRx3 = "2" Then
                GUI.AppendCheckBoxes(Form.cbxActiveRx3, True)
            Else
                GUI.AppendCheckBoxes(Form.cbxActiveRx3, False)
            End If

        Catch ex As Exception
            GUI.EnableDisableGroupBox(Form.gbMediaControl, Form, False)
            If Not rxRead Then
                ActivateRx1 = "1"
                ActivateRx2 = "1"
                ActivateRx3 = "1"
            End If
            GUI.AppendCheckBoxes(Form.cbxActiveRx1, ActivateRx1 = "2")
            GUI.AppendCheckBoxes(Form.cbxActiveRx2, ActivateRx2 = "2")
            GUI.AppendCheckBoxes(Form.cbxActiveRx3, ActivateRx3 = "2")
        End Try
    End Sub

    ''' <summary>
    ''' Fills the boot tab from RxBootValues. Index 1 is the number of boot commands, and each
    ''' following index holds one command. The number of rows shown, LaufnummerBoot, is first
    ''' brought to that count, and then every row is filled in order.
    ''' </summary>
    Public Sub SaveIncommingBootValues(Form As Start)
        Dim tb As TextBox
        Dim cbCommand As ComboBox
        Dim cbRS As ComboBox
        Dim t As MaskedTextBox
        Dim c As CheckBox
        Dim cbGPO As ComboBox

        Dim AnzLauf As Integer = RxBootValues(1)
        Dim i As Integer
        Dim b As Integer = 2
        Dim temp As String
        Dim LengthO As Integer

        If LaufnummerBoot = AnzLauf Then         'LaufnummerBoot = Laufnummer die in der Software angezeigt wird
            'Nix machen

            'Remove Control
        ElseIf AnzLauf < LaufnummerBoot Then
            ' Rows are removed one at a time so the buttons stay in step. Remove stays enabled
            ' only while more than one row remains, and Add is re-enabled after each removal.
            Dim a As Integer = LaufnummerBoot - AnzLauf
            Dim mn As Integer = 1
            Dim mx As Integer = a
            For i = mn To mx
                GUI.RemoveFromSerial("Boot", Form)

                LaufnummerBoot = LaufnummerBoot - 1

                If LaufnummerBoot > 1 Then
                    GUI.EnableDisableButton(Form.btnRemoveBootCmd, Form, True)
                Else
                    GUI.EnableDisableButton(Form.btnRemoveBootCmd, Form, False)
                End If
                GUI.EnableDisableButton(Form.btnAddBootCmd, Form, True)
            Next

            'Add Control
        ElseIf AnzLauf > LaufnummerBoot Then
            ' Rows are added one at a time, and Add is disabled once 10 rows exist. Example: 3
            ' rows shown and a count of 5 add rows 4 and 5.
            Dim mn As Integer = LaufnummerBoot + 1
            Dim mx As Integer = AnzLauf
            For i = mn To mx
                LaufnummerBoot = LaufnummerBoot + 1

                GUI.AddFromSerial("Boot", Form, LaufnummerBoot)

                If LaufnummerBoot < 10 Then
                    GUI.EnableDisableButton(Form.btnAddBootCmd, Form, True)
                Else
                    GUI.EnableDisableButton(Form.btnAddBootCmd, Form, False)
                End If

                GUI.EnableDisableButton(Form.btnRemoveBootCmd, Form, True)
            Next
        End If

        ' Row i is read from entry b = i + 2. The entry's port, type, command text and trailing
        ' delay are pulled out by fixed character positions.
        For i = 0 To RxBootValues(1) - 1
            BootRSPort(i) = ""
            BootCmdType(i) = ""
            BootCmdASCI(i) = ""
            BootCmdHex(i) = ""
            BootDelay(i) = ""

            Dim LengthDelay As Integer = RxBootValues(b).Length 'Get length of Command with Delay value

            ' Each entry ends with a comma and a delay of one or two digits. A comma in the
            ' second-to-last position means one digit. An entry ending ",5" gives "5", and one
            ' ending ",12" gives "12". CharsDelay records which, so the command text can stop
            ' before the delay.
            If (RxBootValues(b).Substring((LengthDelay - 2), 1) = ",") Then     'Check if delay only 1 or 2 values
                BootDelay(i) = RxBootValues(b).Substring((LengthDelay - 1), 1)
                CharsDelay = 1
            Else
                BootDelay(i) = RxBootValues(b).Substring((LengthDelay - 2), 2)
                CharsDelay = 2
            End If

            If i = 9 Then    'Port of last command is 2-Digit
                ' The tenth entry carries one more leading character, so port and type are read
                ' one position later. Its first character is then dropped, which lets the text
                ' extraction below use the same offsets as every other row.
                BootRSPort(i) = RxBootValues(b).Substring(3, 1)
                BootCmdType(i) = RxBootValues(b).Substring(5, 1)
                RxBootValues(b) = RxBootValues(b).Substring(1, LengthDelay - 1)
                LengthDelay = RxBootValues(b).Length
            Else
                BootRSPort(i) = RxBootValues(b).Substring(2, 1)
                BootCmdType(i) = RxBootValues(b).Substring(4, 1)
            End If


            ' Types other than 1 and 2 carry no command text and skip both branches.
            If BootCmdType(i) = 1 Then     'ASCII
                ' The text starts at index 6 and is LengthDelay - 7 - CharsDelay characters long,
                ' so it stops right before the comma and the delay digits. The loop then strips
                ' every second character, as for the info tab's ASCII commands.
                BootCmdASCI(i) = RxBootValues(b).Substring(6, LengthDelay - 7 - CharsDelay)
                LengthO = BootCmdASCI(i).Length
                For j As Double = 1 To (BootCmdASCI(i).Length / 2)     'SM = Sent Mode; 1 = ASCII; 2 = HEX
                    BootCmdASCI(i) = BootCmdASCI(i).Remove((LengthO - 2), 1)
                    LengthO = LengthO - 2
                Next
            ElseIf BootCmdType(i) = 2 Then     'Hex
                ' Hex text is rebuilt as two-digit "0x" bytes, and the trailing space is trimmed
                ' afterwards. So "10,255" is shown as "0x0A 0xFF".
                BootCmdHex(i) = RxBootValues(b).Substring(6, LengthDelay - 7 - CharsDelay)
                Dim v() As String = BootCmdHex(i).Split(",")
                BootCmdHex(i) = ""
                For j As Integer = 0 To v.Length - 1
                    v(j) = Hex(v(j))
                    If v(j).Length < 2 Then
                        v(j) = "0" & v(j)
                    End If
                    BootCmdHex(i) = BootCmdHex(i) & "0x" & v(j) & " "
                Next
                LengthDelay = BootCmdHex(i).Length
                BootCmdHex(i) = BootCmdHex(i).Substring(0, LengthDelay - 1)
            End If
            b = b + 1

            ' Controls are found by name with the 1-based row number. Under implicit conversion, i
            ' + 1.ToString() adds numerically, so i = 0 looks up "tbBootCommand1".
            tb = Form.tpBoot.Controls("tbBootCommand" & (i + 1.ToString()))     '.Text
            cbCommand = Form.tpBoot.Controls("cbBootCommand" & (i + 1.ToString()))     '.SelectedIndex
            cbRS = Form.tpBoot.Controls("cbBoot" & (i + 1.ToString()))     '.SelectedIndex
            t = Form.tpBoot.Controls("mtbBootDelay" & (i + 1.ToString()))     '.Text
            c = Form.tpBoot.Controls("cbxBootHex" & (i + 1.ToString()))     '.Checked
            cbGPO = Form.tpBoot.Controls("cbBootGPO" & (i + 1.ToString()))     '.SelectedIndex

            GUI.AppendMaskedTextBoxes(t, BootDelay(i))
            ' A port of "0" passes index -1.
            GUI.AppendComboBoxes(cbRS, CInt(BootRSPort(i)) - 1)    'Port 0 = None
            ' Types 1 and 2 set the hex checkbox and the command text. Types 3, 4 and 5 select GPO
            ' entries 0, 1 and 2 instead, and leave the text box unchanged.
            If BootCmdType(i) = "1" Then     'ASCII         0 = None; 1 = ASCII; 2 = Hex; 3 = Boot; 4 = Shutdown; 5 = Run
                GUI.AppendCheckBoxes(c, False)
                GUI.AppendTextBoxes(tb, BootCmdASCI(i))
            ElseIf BootCmdType(i) = "2" Then     'Hex
                GUI.AppendCheckBoxes(c, True)
                GUI.AppendTextBoxes(tb, BootCmdHex(i))
            ElseIf BootCmdType(i) = "3" Then     'Boot
                GUI.AppendComboBoxes(cbGPO, 0)
            ElseIf BootCmdType(i) = "4" Then     'Shutdown
                GUI.AppendComboBoxes(cbGPO, 1)
            ElseIf BootCmdType(i) = "5" Then     'Run
                GUI.AppendComboBoxes(cbGPO, 2)
            End If

        Next

    End Sub
    ''' <summary>
    ''' Fills the running tab from RxRunningValues, whose layout is made of fixed blocks. Index 1 is
    ''' the channel count, names start at 2, commands at 10 and sub commands at 18. The channel
    ''' delay is at 26 and the direct-select flag at 27. Each block therefore has room for eight
    ''' channels. Unlike the boot and shutdown tabs, no rows are added or removed here.
    ''' </summary>
    Public Sub SaveIncommingRunningValues(Form As Start)
        Dim tb As TextBox
        Dim cbCommand As ComboBox
        Dim cbRS As ComboBox
        Dim t As MaskedTextBox
        Dim c As New CheckBox
        Dim cbGPO As New ComboBox
        Dim cbAnzCh As ComboBox
        cbAnzCh = Form.tpRun.Controls("cbAnzCh")
        Dim i As Integer
        Dim b As Integer
        Dim temp As String
        Dim LengthO As Integer
        Dim CbChkBox As CheckBox

        Dim AnzCh As Integer = RxRunningValues(1)
        ' The count only sets the channel-count combo: 4 channels select index 3.
        GUI.AppendComboBoxes(cbAnzCh, AnzCh - 1)

        b = 2
        For i = 0 To RxRunningValues(1) - 1
            RunChannelName(i) = ""

            ' A name loses its prefix character and any leading and trailing spaces.
            RunChannelName(i) = RxRunningValues(b).Substring(1)
            RunChannelName(i) = LTrim(RunChannelName(i))
            RunChannelName(i) = RTrim(RunChannelName(i))

            t = Form.tpRun.Controls("mtbRunChannelName" & (i + 1.ToString()))
            GUI.AppendMaskedTextBoxes(t, RunChannelName(i))
            b = b + 1

        Next
        b = 10
        For i = 0 To RxRunningValues(1) - 1
            RunRSPort(i) = ""
            RunCmdType(i) = ""
            RunCmdASCI(i) = ""
            RunCmdHex(i) = ""

            ' Running commands have no delay suffix and no tenth-entry shift. Their text runs from
            ' index 6 up to, but not including, the final character.
            Dim LengthDelay As Integer = RxRunningValues(b).Length 'Get length of Command with Delay value

            RunRSPort(i) = RxRunningValues(b).Substring(2, 1)
            RunCmdType(i) = RxRunningValues(b).Substring(4, 1)


            ' ASCII text has every second character removed and hex text becomes "0x" bytes,
            ' exactly as on the boot tab.
            If RunCmdType(i) = 1 Then     'ASCII
                RunCmdASCI(i) = RxRunningValues(b).Substring(6, LengthDelay - 7)
                LengthO = RunCmdASCI(i).Length
                For j As Double = 1 To (RunCmdASCI(i).Length / 2)     'SM = Sent Mode; 1 = ASCII; 2 = HEX
                    RunCmdASCI(i) = RunCmdASCI(i).Remove((LengthO - 2), 1)
                    LengthO = LengthO - 2
                Next
            ElseIf RunCmdType(i) = 2 Then     'Hex
                RunCmdHex(i) = RxRunningValues(b).Substring(6, LengthDelay - 7)
                Dim v() As String = RunCmdHex(i).Split(",")
                RunCmdHex(i) = ""
                For j As Integer = 0 To v.Length - 1
                    v(j) = Hex(v(j))
                    If v(j).Length < 2 Then
                        v(j) = "0" & v(j)
                    End If
                    RunCmdHex(i) = RunCmdHex(i) & "0x" & v(j) & " "
                Next
                LengthDelay = RunCmdHex(i).Length
                RunCmdHex(i) = RunCmdHex(i).Substring(0, LengthDelay - 1)
            End If
            b = b + 1

            tb = Form.tpRun.Controls("tbRunCommand" & (i + 1.ToString()))     '.Text
            c = Form.tpRun.Controls("cbxRunHex" & (i + 1.ToString()))     '.Checked
            cbRS = Form.tpRun.Controls("cbRun" & (i + 1.ToString()))     '.SelectedIndex
            cbGPO = Form.tpRun.Controls("cbRunGPO" & (i + 1.ToString()))     '.SelectedIndex
            GUI.AppendComboBoxes(cbRS, CInt(RunRSPort(i)) - 1)
            If RunCmdType(i) = "1" Then     'ASCII         0 = None; 1 = ASCII; 2 = Hex; 3 = Boot; 4 = Shutdown; 5 = Run
                GUI.AppendCheckBoxes(c, False)
                GUI.AppendTextBoxes(tb, RunCmdASCI(i))
            ElseIf RunCmdType(i) = "2" Then     'Hex
                GUI.AppendCheckBoxes(c, True)
                GUI.AppendTextBoxes(tb, RunCmdHex(i))
            ElseIf RunCmdType(i) = "3" Then     'Boot
                GUI.AppendComboBoxes(cbGPO, 0)
            ElseIf RunCmdType(i) = "4" Then     'Shutdown
                GUI.AppendComboBoxes(cbGPO, 1)
            ElseIf RunCmdType(i) = "5" Then     'Run
                GUI.AppendComboBoxes(cbGPO, 2)
            End If

        Next

        'Sub
        b = 18
        ' Sub commands are parsed the same way from the block that starts at index 18.
        For i = 0 To RxRunningValues(1) - 1
            RunSubRSPort(i) = ""
            RunSubCmdType(i) = ""
            RunSubCmdASCI(i) = ""
            RunSubCmdHex(i) = ""

            Dim LengthDelay As Integer = RxRunningValues(b).Length 'Get length of Command with Delay value

            RunSubRSPort(i) = RxRunningValues(b).Substring(2, 1)
            RunSubCmdType(i) = RxRunningValues(b).Substring(4, 1)

            If RunSubCmdType(i) = 1 Then     'ASCII
                RunSubCmdASCI(i) = RxRunningValues(b).Substring(6, LengthDelay - 7)
                LengthO = RunSubCmdASCI(i).Length
                For j As Double = 1 To (RunSubCmdASCI(i).Length / 2)     'SM = Sent Mode; 1 = ASCII; 2 = HEX
                    RunSubCmdASCI(i) = RunSubCmdASCI(i).Remove((LengthO - 2), 1)
                    LengthO = LengthO - 2
                Next
            ElseIf RunSubCmdType(i) = 2 Then     'Hex
                RunSubCmdHex(i) = RxRunningValues(b).Substring(6, LengthDelay - 7)
                Dim v() As String = RunSubCmdHex(i).Split(",")
                RunSubCmdHex(i) = ""
                For j As Integer = 0 To v.Length - 1
                    v(j) = Hex(v(j))
                    If v(j).Length < 2 Then
                        v(j) = "0" & v(j)
                    End If
                    RunSubCmdHex(i) = RunSubCmdHex(i) & "0x" & v(j) & " "
                Next
                LengthDelay = RunSubCmdHex(i).Length
                RunSubCmdHex(i) = RunSubCmdHex(i).Substring(0, LengthDelay - 1)
            End If
            b = b + 1

            tb = Form.tpRun.Controls("tbRunCommandSub" & (i + 1.ToString()))     '.Text
            c = Form.tpRun.Controls("cbxRunHexSub" & (i + 1.ToString()))     '.Checked
            cbRS = Form.tpRun.Controls("cbSub" & (i + 1.ToString()))     '.SelectedIndex
            cbGPO = Form.tpRun.Controls("cbRunSubGPO" & (i + 1.ToString()))     '.SelectedIndex
            CbChkBox = Form.tpRun.Controls("cbxSub" & (i + 1.ToString()))

            ' A sub port of "0" only clears cbxSub. The sub row's other controls keep whatever
            ' they already held.
            If RunSubRSPort(i) = "0" Then     '0 = None
                GUI.AppendCheckBoxes(CbChkBox, False)
            Else
                GUI.AppendCheckBoxes(CbChkBox, True)
                GUI.AppendComboBoxes(cbRS, CInt(RunSubRSPort(i)) - 1)
                If RunSubCmdType(i) = "1" Then     'ASCII         0 = None; 1 = ASCII; 2 = Hex; 3 = Boot; 4 = Shutdown; 5 = Run
                    GUI.AppendCheckBoxes(c, False)
                    GUI.AppendTextBoxes(tb, RunSubCmdASCI(i))
                ElseIf RunSubCmdType(i) = "2" Then     'Hex
                    GUI.AppendCheckBoxes(c, True)
                    GUI.AppendTextBoxes(tb, RunSubCmdHex(i))
                ElseIf RunSubCmdType(i) = "3" Then     'Boot
                    GUI.AppendComboBoxes(cbGPO, 0)
                ElseIf RunSubCmdType(i) = "4" Then     'Shutdown
                    GUI.AppendComboBoxes(cbGPO, 1)
                ElseIf RunSubCmdType(i) = "5" Then     'Run
                    GUI.AppendComboBoxes(cbGPO, 2)
                End If
            End If
        Next

        'chdelay
        b = 26
        ' Fields 26 and 27 sit inside a Try with an empty catch. A reply without them leaves the
        ' delay box and the direct-select checkbox unchanged, and a failure on 26 also skips 27.
        Try
            LengthO = RxRunningValues(b).Length
            ' Substring(1, Length - 1) keeps everything after the prefix character, which is the
            ' same result as Substring(1).
            CHswitchingDelay = RxRunningValues(b).Substring(1, LengthO - 1)
            GUI.AppendMaskedTextBoxes(Form.mtbCHdelay, CHswitchingDelay)

            b = 27
            CHSWfast = RxRunningValues(b).Substring(1)
            ' "2" ticks direct select; any other value clears it.
            If CHSWfast = "2" Then
                GUI.AppendCheckBoxes(Form.cbxCHdirectselect, True)
            Else
                GUI.AppendCheckBoxes(Form.cbxCHdirectselect, False)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Applies the same parsing as SaveIncommingBootValues to RxShutdownValues, LaufnummerShtd and
    ''' the tpShtd controls. The row count is adjusted first: Remove stays enabled above one row and
    ''' Add is disabled at 10. Then each entry is split into port, type, command text and trailing
    ''' delay.
    ''' </summary>
    Public Sub SaveIncommingShutdownValues(Form As Start)
        Dim tb As TextBox
        Dim cbCommand As ComboBox
        Dim cbRS As ComboBox
        Dim t As MaskedTextBox
        Dim c As New CheckBox
        Dim cbGPO As ComboBox

        Dim AnzLauf As Integer = RxShutdownValues(1)
        Dim i As Integer
        Dim b As Integer = 2
        Dim temp As String
        Dim LengthO As Integer

        If LaufnummerShtd = AnzLauf Then         'LaufnummerBoot = Laufnummer die in der Software angezeigt wird
            'Nix machen

            'Remove Control
        ElseIf AnzLauf < LaufnummerShtd Then
            Dim a As Integer = LaufnummerShtd - AnzLauf
            Dim mn As Integer = 1
            Dim mx As Integer = a
            For i = mn To mx
                GUI.RemoveFromSerial("Shtd", Form)

                LaufnummerShtd = LaufnummerShtd - 1

                If LaufnummerShtd > 1 Then
                    GUI.EnableDisableButton(Form.btnRemoveShtdCmd, Form, True)
                Else
                    GUI.EnableDisableButton(Form.btnRemoveShtdCmd, Form, False)
                End If
                GUI.EnableDisableButton(Form.btnAddShtdCmd, Form, True)
            Next

            'Add Control
        ElseIf AnzLauf > LaufnummerShtd Then
            Dim mn As Integer = LaufnummerShtd + 1
            Dim mx As Integer = AnzLauf
            For i = mn To mx
                LaufnummerShtd = LaufnummerShtd + 1

                GUI.AddFromSerial("Shtd", Form, LaufnummerShtd)

                If LaufnummerShtd < 10 Then
                    GUI.EnableDisableButton(Form.btnAddShtdCmd, Form, True)
                Else
                    GUI.EnableDisableButton(Form.btnAddShtdCmd, Form, False)
                End If

                GUI.EnableDisableButton(Form.btnRemoveShtdCmd, Form, True)
            Next
        End If

        For i = 0 To RxShutdownValues(1) - 1
            ShtdRSPort(i) = ""
            ShtdCmdType(i) = ""
            ShtdCmdASCI(i) = ""
            ShtdCmdHex(i) = ""
            ShtdDelay(i) = ""

            Dim LengthDelay As Integer = RxShutdownValues(b).Length 'Get length of Command with Delay value

            ' A comma in the second-to-last position means a one-digit delay, otherwise the delay
            ' has two digits, as on the boot tab.
            If RxShutdownValues(b).Substring(LengthDelay - 2, 1) = "," Then
                ShtdDelay(i) = RxShutdownValues(b).Substring((LengthDelay - 1), 1)
                CharsDelay = 1
            Else
                ShtdDelay(i) = RxShutdownValues(b).Substring(LengthDelay - 2, 2)
                CharsDelay = 2
            End If

            If i = 9 Then     'Port of last command is 2-Digit
                ' As on the boot tab, the tenth entry is read one position later and then loses
                ' its first character, so the offsets below match the other rows.
                ShtdRSPort(i) = RxShutdownValues(b).Substring(3, 1)
                ShtdCmdType(i) = RxShutdownValues(b).Substring(5, 1)
                RxShutdownValues(b) = RxShutdownValues(b).Substring(1, LengthDelay - 1)
                LengthDelay = RxShutdownValues(b).Length
            Else
                ShtdRSPort(i) = RxShutdownValues(b).Substring(2, 1)
                ShtdCmdType(i) = RxShutdownValues(b).Substring(4, 1)
            End If


            If ShtdCmdType(i) = 1 Then     'ASCII
                ' The text runs from index 6 up to the comma before the delay, and every second
                ' character is then stripped.
                ShtdCmdASCI(i) = RxShutdownValues(b).Substring(6, LengthDelay - 7 - CharsDelay)
                LengthO = ShtdCmdASCI(i).Length
                For j As Double = 1 To (ShtdCmdASCI(i).Length / 2)     'SM = Sent Mode; 1 = ASCII; 2 = HEX
                    ShtdCmdASCI(i) = ShtdCmdASCI(i).Remove((LengthO - 2), 1)
                    LengthO = LengthO - 2
                Next
            ElseIf ShtdCmdType(i) = 2 Then     'Hex
                ' Decimal values become two-digit "0x" bytes, and the last space is trimmed.
                ShtdCmdHex(i) = RxShutdownValues(b).Substring(6, LengthDelay - 7 - CharsDelay)
                Dim v() As String = ShtdCmdHex(i).Split(",")
                ShtdCmdHex(i) = ""
                For j As Integer = 0 To v.Length - 1
                    v(j) = Hex(v(j))
                    If v(j).Length < 2 Then
                        v(j) = "0" & v(j)
                    End If
                    ShtdCmdHex(i) = ShtdCmdHex(i) & "0x" & v(j) & " "
                Next
                LengthDelay = ShtdCmdHex(i).Length
                ShtdCmdHex(i) = ShtdCmdHex(i).Substring(0, LengthDelay - 1)
            End If
            b = b + 1


            tb = Form.tpShtd.Controls("tbShtdCommand" & (i + 1.ToString()))     '.Text
            cbCommand = Form.tpShtd.Controls("cbShtdCommand" & (i + 1.ToString()))     '.SelectedIndex
            cbRS = Form.tpShtd.Controls("cbShtd" & (i + 1.ToString()))     '.SelectedIndex
            t = Form.tpShtd.Controls("mtbShtdDelay" & (i + 1.ToString()))     '.Text
            c = Form.tpShtd.Controls("cbxShtdHex" & (i + 1.ToString()))     '.Checked
            cbGPO = Form.tpShtd.Controls("cbShtdGPO" & (i + 1.ToString()))     '.SelectedIndex

            GUI.AppendMaskedTextBoxes(t, ShtdDelay(i))
            ' A port of "0" passes index -1.
            GUI.AppendComboBoxes(cbRS, CInt(ShtdRSPort(i)) - 1)    'Port 0 = None
            If ShtdCmdType(i) = "1" Then     'ASCII         0 = None; 1 = ASCII; 2 = Hex; 3 = Boot; 4 = Shutdown; 5 = Run
                GUI.AppendCheckBoxes(c, False)
                GUI.AppendTextBoxes(tb, ShtdCmdASCI(i))
            ElseIf ShtdCmdType(i) = "2" Then     'Hex
                GUI.AppendCheckBoxes(c, True)
                GUI.AppendTextBoxes(tb, ShtdCmdHex(i))
            ElseIf ShtdCmdType(i) = "3" Then     'Boot
                GUI.AppendComboBoxes(cbGPO, 0)
            ElseIf ShtdCmdType(i) = "4" Then     'Shutdown
                GUI.AppendComboBoxes(cbGPO, 1)
            ElseIf ShtdCmdType(i) = "5" Then     'Run
                GUI.AppendComboBoxes(cbGPO, 2)
            End If

        Next
    End Sub
    ''' <summary>
    ''' Writes the info settings as separate lines in a fixed order. Most lines are followed by a 50
    ''' ms pause, and the volume command lines by 400 ms. DisplayType is compared here with whole
    ''' strings such as "#w3". The globals are therefore expected to hold complete command lines
    ''' when this runs, not the bare values that SaveIncommingInfoValues stores.
    ''' </summary>
    Public Sub SendInfoValues(Form As Start)
        Form.spSynora.WriteLine(IdleTextRow1)    'boot Text1
        Thread.Sleep(50)
        Form.spSynora.WriteLine(IdleTextRow2)    'boot Text2
        Thread.Sleep(50)
        Form.spSynora.WriteLine(Language)    'language
        Thread.Sleep(50)
        Form.spSynora.WriteLine(DisplayOffTime)    'mute timeout
        Thread.Sleep(50)
        Form.spSynora.WriteLine(MicrophoneThreshold)    'microfon threshold
        Thread.Sleep(50)
        ' Only display "#w3" is followed by its DisplayID line.
        If DisplayType = "#w3" Then
            Form.spSynora.WriteLine(DisplayType)     'Display Type
            Thread.Sleep(50)
            Form.spSynora.WriteLine(DisplayID)    'display id for WS2812(2809) displays
        Else
            Form.spSynora.WriteLine(DisplayType)     'Display Type
        End If

        Thread.Sleep(50)
        ' Max and min volume are left out for "#w5" and "#w6".
        If DisplayType = "#w5" Or DisplayType = "#w6" Then
        Else
            Form.spSynora.WriteLine(Volmax)    'max volume
            Thread.Sleep(50)
            Form.spSynora.WriteLine(Volmin)    'min volume
            Thread.Sleep(50)
        End If

        Form.spSynora.WriteLine(VolumePort)    'volume control port
        Thread.Sleep(50)
        ' "#w6" sends IncCmd and DecCmd, and "#w5" sends no volume command lines at all. Every
        ' other type sends both volume command parts and then the lin/log setting.
        If DisplayType = "#w6" Then
            Form.spSynora.WriteLine(IncCmd)    'increment command 
            Thread.Sleep(400)
            Form.spSynora.WriteLine(DecCmd)    'decrement command 
            Thread.Sleep(400)
        ElseIf DisplayType = "#w5" Then
        Else
            Form.spSynora.WriteLine(VolCmd1)    'pre volume control command 
            Thread.Sleep(400)
            Form.spSynora.WriteLine(VolCmd2)    'after volume control command 
            Thread.Sleep(400)
            Form.spSynora.WriteLine(VolLinLog)    'linear/log volume
            Thread.Sleep(50)
        End If

        Form.spSynora.WriteLine(NameDevRS1)     'device name RS1
        Thread.Sleep(50)
        Form.spSynora.WriteLine(NameDevRS2)    'device name RS2
        Thread.Sleep(50)
        Form.spSynora.WriteLine(NameDevEth1)     'device name ETH1
        Thread.Sleep(50)
        Form.spSynora.WriteLine(NameDevEth2)    'device name ETH2
        Thread.Sleep(50)
        Form.spSynora.WriteLine(DisplayRotation)    'display rotation
        Thread.Sleep(50)
        Form.spSynora.WriteLine(BootVolume)    'boot volume
        Thread.Sleep(50)
        Form.spSynora.WriteLine(Buzzer)    'buzzer
        Thread.Sleep(50)
        Form.spSynora.WriteLine(AutoShutdownTime)    'Auto Shutdown Time
        Thread.Sleep(50)

        ' "#=" is sent only when this call stands alone. The 3000 ms sleep then blocks the calling
        ' thread before the method returns.
        If SendAll = False Then     'If not part of SendAll function than save values
            Form.spSynora.WriteLine("#=")
            Thread.Sleep(3000)
        End If
    End Sub
    ''' <summary>
    ''' Each serial and Ethernet setting is sent as its command code followed by its value, and a
    ''' value that is Nothing is skipped. The parity values are the 0/1/2 codes produced by
    ''' SaveIncommingInfoValues.
    ''' </summary>
    Public Sub SendRSSettings(Form As Start)
        If RS1Baudrate IsNot Nothing And RS1Baudrate IsNot "" Then
            Form.spSynora.WriteLine("#f" & RS1Baudrate)    'baudrate RS1
            Thread.Sleep(50)
        End If
        If RS1EOL IsNot Nothing And RS1EOL IsNot "" Then
            Form.spSynora.WriteLine("#h" & RS1EOL)    'send EOL RS1
            Thread.Sleep(50)
        End If
        If RS1Type IsNot Nothing And RS1Type IsNot "" Then
            Form.spSynora.WriteLine("#g" & RS1Type)    'RS1 = RS232/RS422/RS485
            Thread.Sleep(50)
        End If
        If RS1Parity IsNot Nothing And RS1Parity IsNot "" Then
            Form.spSynora.WriteLine("#1" & RS1Parity)    'RS1 Parity: 0 none/1 even/2 odd
            Thread.Sleep(50)
        End If
        If RS1Stop IsNot Nothing And RS1Stop IsNot "" Then
            Form.spSynora.WriteLine("#2" & RS1Stop)    'RS1 Stop Bit:1/2
            Thread.Sleep(50)
        End If
        If RS2Baudrate IsNot Nothing And RS2Baudrate IsNot "" Then
            Form.spSynora.WriteLine("#i" & RS2Baudrate)    'Baudrate RS2 
            Thread.Sleep(50)
        End If
        If RS2EOL IsNot Nothing And RS2EOL IsNot "" Then
            Form.spSynora.WriteLine("#k" & RS2EOL)    'send EOL RS2
            Thread.Sleep(50)
        End If
        If RS2Type IsNot Nothing And RS2Type IsNot "" Then
            Form.spSynora.WriteLine("#j" & RS2Type)    'RS2 = RS232/RS422/RS485
            Thread.Sleep(50)
        End If
        If RS2Parity IsNot Nothing And RS2Parity IsNot "" Then
            Form.spSynora.WriteLine("#3" & RS2Parity)    'RS2 Parity: 0 none/1 even/2 odd
            Thread.Sleep(50)
        End If
        If RS2Stop IsNot Nothing And RS2Stop IsNot "" Then
            Form.spSynora.WriteLine("#4" & RS2Stop)    'RS2 Stop Bit:1/2
            Thread.Sleep(50)
        End If
        If Eth1EOL IsNot Nothing And Eth1EOL IsNot "" Then
            Form.spSynora.WriteLine("#5" & Eth1EOL)    'Eth1 EOL:1/2/3
            Thread.Sleep(50)
        End If
        If Eth2EOL IsNot Nothing And Eth2EOL IsNot "" Then
            Form.spSynora.WriteLine("#6" & Eth2EOL)    'Eth2 EOL:1/2/3
            Thread.Sleep(50)
        End If

        ' The receive flags have no Nothing check. After SaveIncommingInfoValues they hold either
        ' the device's values or the "1" that its catch stores.
        If ActivateRx1 IsNot "" Then
            Form.spSynora.WriteLine("#7" & ActivateRx1)
            Thread.Sleep(50)
        End If
        If ActivateRx2 IsNot "" Then
            Form.spSynora.WriteLine("#8" & ActivateRx2)
            Thread.Sleep(50)
        End If
        If ActivateRx3 IsNot "" Then
            Form.spSynora.WriteLine("#9" & ActivateRx3)
            Thread.Sleep(50)
        End If

        ' Mirror is always sent, as its number converted to text.
        Form.spSynora.WriteLine("#u" & Mirror.ToString())
        Thread.Sleep(50)

        If SendAll = False Then     'If not part of SendAll function than save values
            Form.spSynora.WriteLine("#=")
            Thread.Sleep(3000)
        End If

    End Sub
    ''' <summary>
    ''' Sends the count after "*0", then BootCmdString(1) to BootCmdString(AnzBoot), so that array
    ''' is read 1-based, unlike the 0-based arrays filled on receive. Example: AnzBoot 3 sends four
    ''' lines and pauses 50 + 3 × 400 = 1250 ms before the optional save.
    ''' </summary>
    Public Sub SendBootSettings(Form As Start)
        Form.spSynora.WriteLine("*0" & AnzBoot)
        Thread.Sleep(50)
        For i As Integer = 1 To AnzBoot
            Form.spSynora.WriteLine(BootCmdString(i))
            Thread.Sleep(400)
        Next

        If SendAll = False Then     'If not part of SendAll function than save values
            Form.spSynora.WriteLine("#=")
            Thread.Sleep(2500)
        End If

    End Sub
    ''' <summary>
    ''' Sends the count, the channel delay and the direct-select flag, with CHSWfast written exactly
    ''' as stored and no code added. Then three lines go out per channel: command, sub command and
    ''' name, each followed by 400 ms. Eight channels take 9.6 s in the loop alone.
    ''' </summary>
    Public Sub SendRunningSettings(Form As Start)
        Form.spSynora.WriteLine("?0" & AnzRun)    'Anzahl Running Commands
        Thread.Sleep(50)

        Form.spSynora.WriteLine("?q" & CHswitchingDelay)     'CH Switching Delay
        Thread.Sleep(50)

        Form.spSynora.WriteLine(CHSWfast)     'CH Direct Select
        Thread.Sleep(50)

        For i As Integer = 1 To AnzRun
            Form.spSynora.WriteLine(RunCmdString(i))      'send Running Command
            Thread.Sleep(400)

            Form.spSynora.WriteLine(RunSubCmdString(i))     'send Running Sub Command
            Thread.Sleep(400)

            Form.spSynora.WriteLine(RunCHNameString(i))     'send Name
            Thread.Sleep(400)
        Next

        If SendAll = False Then     'If not part of SendAll function than save values
            Form.spSynora.WriteLine("#=")
            Thread.Sleep(3000)
        End If

    End Sub
    ''' <summary>
    ''' Same shape as SendBootSettings, using "!0" and 350 ms per command. Ten commands take 3.5 s
    ''' in the loop.
    ''' </summary>
    Public Sub SendShutdownSettings(Form As Start)
        Form.spSynora.WriteLine("!0" & AnzShtd)    'Anzahl Shutdown Commands
        Thread.Sleep(50)

        For i As Integer = 1 To AnzShtd
            Form.spSynora.WriteLine(ShtdCmdString(i))
            Thread.Sleep(350)
        Next

        If SendAll = False Then     'If not part of SendAll function than save values
            Form.spSynora.WriteLine("#=")
            Thread.Sleep(3000)
        End If

    End Sub
    ''' <summary>
    ''' Turns "0x0A 0xFF" into three-digit decimal groups joined with no separator, giving "010255".
    ''' Text that is not hex clears SendOK, so the send stops. More than 41 values ends the loop in
    ''' the empty catch, and the groups converted so far are still returned.
    ''' </summary>
    Public Function HexToDec(Value As String) As String
        Dim HEXString As String
        Dim HEXStringSplit() As String
        ' Holds up to 41 groups. Slots that are not filled stay Nothing and add nothing when the
        ' groups are joined below.
        Dim DezimalValue(40) As String
        HEXString = Value
        ' Removing "0x" leaves the bare digits. Splitting on spaces with empty entries dropped
        ' also tolerates repeated spaces, so "0x0A  0xFF" still yields two values.
        HEXString = HEXString.Replace("0x", "")
        HEXStringSplit = HEXString.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)

        Try
            For i = 0 To HEXStringSplit.Count - 1
                ' Each value is parsed as base 16 and stored as decimal text.
                DezimalValue(i) = Convert.ToInt32(HEXStringSplit(i), 16)
                ' Two padding steps build three digits: 5 becomes "05" and then "005", 10 becomes
                ' "010", and 255 stays as it is. Values above 999, such as FFF = 4095, keep all
                ' four digits.
                If DezimalValue(i).Length < 3 Then
                    DezimalValue(i) = "0" & DezimalValue(i)
                End If
                If DezimalValue(i).Length > 2 Then
                Else
                    DezimalValue(i) = "0" & DezimalValue(i)
                End If
            Next
        Catch ex As FormatException
            SendOK = False
        Catch ex As Exception

        End Try

        HEXString = ""
        ' The join runs over all 41 slots, so the groups come out in input order with nothing
        ' between them.
        For i = 0 To DezimalValue.Count - 1
            HEXString = HEXString & DezimalValue(i)
        Next

        Return HEXString
    End Function
End Module
