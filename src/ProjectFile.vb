' Copies the settings shown on the Start form into the shared Inhalt string and back again.
' SaveProjectFile appends one carriage-return-terminated value per setting in a fixed order: 23
' single settings, then the boot, run, run-sub and shutdown command rows with tab-separated
' fields, then the remaining serial, Ethernet, volume and channel settings. LoadProjectFile splits
' Inhalt into those values and walks them with a running position. Before reading the boot and
' shutdown rows it resizes them through AddFromSerial and RemoveFromSerial. Combo box selections
' are stored as index plus one and checkboxes as "2" for checked and "1" for unchecked, so both
' methods must keep the same order and encoding.
Option Explicit On
Imports System.Runtime.InteropServices
Module ProjectFile
    Public Sub SaveProjectFile()
        Dim rbHex As New RadioButton
        Dim pnlSub As New Panel
        Dim cbx As New CheckBox
        Dim tb As New TextBox
        Dim mtb As New MaskedTextBox
        Dim cbGPO As New ComboBox
        Dim cbSubGPO As New ComboBox
        Dim cbFunc As New ComboBox
        Dim cbSubFunc As New ComboBox
        Dim cbxSubCmd As New CheckBox
        Dim tbSubCmd As New TextBox
        Dim cbxIDHex As New CheckBox
        Dim Laufnummer As Integer
        ' Inhalt is rebuilt from empty on each save, and every value gets a trailing Chr(13), so
        ' the finished text holds one setting per line and also has a terminator after the last
        ' one.
        Inhalt = ""
        ' The + binds tighter than &, so the index is incremented before concatenation: a
        ' selection at index 2 is written as "3", and an empty selection (-1) is written as "0".
        Inhalt = Inhalt & Start.cbRS1Baud.SelectedIndex + 1 & Chr(13)
        Inhalt = Inhalt & Start.cbRS1Type.SelectedIndex + 1 & Chr(13)
        Inhalt = Inhalt & Start.cbRS1EOL.SelectedIndex + 1 & Chr(13)
        Inhalt = Inhalt & Start.cbRS2Baud.SelectedIndex + 1 & Chr(13)
        Inhalt = Inhalt & Start.cbRS2Type.SelectedIndex + 1 & Chr(13)
        Inhalt = Inhalt & Start.cbRS2EOL.SelectedIndex + 1 & Chr(13)
        ' The loader tests only for "1", so on reload "2" or any other value checks the box.
        If Start.cbxMirror.Checked = True Then
            Inhalt = Inhalt & "2" & Chr(13) 'Faleramirror
        Else
            Inhalt = Inhalt & "1" & Chr(13)
        End If
        ' Text fields are written as typed. A value containing a carriage return or tab would
        ' become extra lines or fields on load and shift every later position.
        Inhalt = Inhalt & Start.mtbIdleText1.Text & Chr(13)
        Inhalt = Inhalt & Start.mtbIdleText2.Text & Chr(13)
        Inhalt = Inhalt & Start.cbLanguage.SelectedIndex + 1 & Chr(13)
        Inhalt = Inhalt & Start.cbDispRotation.SelectedIndex + 1 & Chr(13)
        Inhalt = Inhalt & Start.mtbDisplayOffTime.Text & Chr(13)
        Inhalt = Inhalt & Start.mtbMaxVol.Text & Chr(13)
        Inhalt = Inhalt & Start.mtbMinVol.Text & Chr(13)
        Inhalt = Inhalt & Start.mtbBootVol.Text & Chr(13)
        Inhalt = Inhalt & Start.cbVolSerialPort.SelectedIndex + 1 & Chr(13)
        Inhalt = Inhalt & Start.tbVolCmdPart1.Text & Chr(13)
        Inhalt = Inhalt & Start.tbVolCmdPart2.Text & Chr(13)
        Inhalt = Inhalt & Start.cbBuzzer.SelectedIndex + 1 & Chr(13)
        Inhalt = Inhalt & Start.mtbDevNameRS1.Text & Chr(13)
        Inhalt = Inhalt & Start.mtbDevNameRS2.Text & Chr(13)
        ' Positions 0 to 22 are read back by fixed index in LoadProjectFile, so inserting or
        ' reordering any value up to here changes the meaning of every setting after it.
        Inhalt = Inhalt & Start.cbDisplay.SelectedIndex + 1 & Chr(13)
        Inhalt = Inhalt & Start.mtbDisplayID.Text & Chr(13)

        'Bootcodes
        Inhalt = Inhalt & LaufnummerBoot.ToString & Chr(13)
        For Laufnummer = 1 To LaufnummerBoot
            ' Row controls are found by name plus the 1-based row number, so row 3 uses
            ' cbxBootHex3 and tbBootCommand3. A name that is not on the tab page yields Nothing,
            ' and the first member access on it throws.
            cbx = Start.tpBoot.Controls("cbxBootHex" & Laufnummer.ToString)
            tb = Start.tpBoot.Controls("tbBootCommand" & Laufnummer.ToString)
            mtb = Start.tpBoot.Controls("mtbBootDelay" & Laufnummer.ToString)
            cbFunc = Start.tpBoot.Controls("cbBoot" & Laufnummer.ToString)
            cbGPO = Start.tpBoot.Controls("cbBootGPO" & Laufnummer.ToString)
            ' The stored function decides the row layout: indices above 3 (stored as 5 or more)
            ' give a GPO row, and lower ones give a command row.
            Inhalt = Inhalt & (cbFunc.SelectedIndex + 1).ToString & Chr(9)
            If cbFunc.SelectedIndex > 3 Then
                ' A GPO row has two fields, the function and the GPO index + 3, and ends here with
                ' no hex flag, text or delay. For example, function index 5 with the first GPO
                ' gives "6", tab, "3".
                Inhalt = Inhalt & (cbGPO.SelectedIndex + 3).ToString & Chr(13) 'gpo
            Else
                ' A command row has four fields: function, hex flag, command text and delay.
                ' Function index 1 in text mode with command ABC and delay 100 gives 2, 1, ABC,
                ' 100 separated by tabs.
                If cbx.Checked = True Then
                    Inhalt = Inhalt & "2" & Chr(9) 'hex
                    Inhalt = Inhalt & tb.Text & Chr(9)
                Else
                    Inhalt = Inhalt & "1" & Chr(9) 'text
                    Inhalt = Inhalt & tb.Text & Chr(9)
                End If
                Inhalt = Inhalt & mtb.Text & Chr(13) 'delay
            End If

        Next

        'Runcodes
        Inhalt = Inhalt & LaufnummerRun.ToString & Chr(13)
        For Laufnummer = 1 To LaufnummerRun
            cbx = Start.tpRun.Controls("cbxRunHex" & Laufnummer.ToString)
            tb = Start.tpRun.Controls("tbRunCommand" & Laufnummer.ToString)
            mtb = Start.tpRun.Controls("mtbRunChannelName" & Laufnummer.ToString)
            cbFunc = Start.tpRun.Controls("cbRun" & Laufnummer.ToString)
            cbGPO = Start.tpRun.Controls("cbRunGPO" & Laufnummer.ToString)
            Inhalt = Inhalt & (cbFunc.SelectedIndex + 1).ToString & Chr(9)
            ' Run rows append the channel name after either layout, so a GPO row has three fields
            ' and a command row four. The loader tells the two layouts apart by that field count.
            If cbFunc.SelectedIndex > 3 Then
                Inhalt = Inhalt & (cbGPO.SelectedIndex + 3).ToString & Chr(9) 'gpo
            Else
                If cbx.Checked = True Then
                    Inhalt = Inhalt & "2" & Chr(9) 'hex
                    Inhalt = Inhalt & tb.Text & Chr(9)
                Else
                    Inhalt = Inhalt & "1" & Chr(9) 'text
                    Inhalt = Inhalt & tb.Text & Chr(9)
                End If

            End If
            Inhalt = Inhalt & mtb.Text & Chr(13) 'channel name
        Next
        'Subidcodes
        For Laufnummer = 1 To LaufnummerRun
            cbFunc = Start.tpRun.Controls("cbSub" & Laufnummer.ToString)
            cbSubGPO = Start.tpRun.Controls("cbRunSubGPO" & Laufnummer.ToString)
            cbxSubCmd = Start.tpRun.Controls("cbxSub" & Laufnummer.ToString)
            cbx = Start.tpRun.Controls("cbxRunHexSub" & Laufnummer.ToString)
            tbSubCmd = Start.tpRun.Controls("tbRunCommandSub" & Laufnummer.ToString)
            ' An active sub row has no delay or channel name: it has two fields for a GPO and
            ' three for a command.
            If cbxSubCmd.Checked = True Then
                Inhalt = Inhalt & (cbFunc.SelectedIndex + 1).ToString & Chr(9)
                If cbFunc.SelectedIndex > 3 Then
                    Inhalt = Inhalt & (cbSubGPO.SelectedIndex + 3).ToString & Chr(13) 'gpo
                Else
                    If cbx.Checked = True Then
                        Inhalt = Inhalt & "2" & Chr(9) 'hex
                        Inhalt = Inhalt & tbSubCmd.Text & Chr(13)
                    Else
                        Inhalt = Inhalt & "1" & Chr(9) 'text
                        Inhalt = Inhalt & tbSubCmd.Text & Chr(13)
                    End If
                End If
            Else
                ' An inactive sub entry is the single field "0". On load, a row with fewer than
                ' two fields clears the active checkbox and its other controls keep their state.
                Inhalt = Inhalt & "0" & Chr(13) '0
            End If
        Next

        'Shutdowncodes
        Inhalt = Inhalt & LaufnummerShtd.ToString & Chr(13)
        ' Shutdown rows use the boot row layout, with mtbShtdDelay supplying the delay field.
        For Laufnummer = 1 To LaufnummerShtd
            cbx = Start.tpShtd.Controls("cbxShtdHex" & Laufnummer.ToString)
            tb = Start.tpShtd.Controls("tbShtdCommand" & Laufnummer.ToString)
            mtb = Start.tpShtd.Controls("mtbShtdDelay" & Laufnummer.ToString)
            cbFunc = Start.tpShtd.Controls("cbShtd" & Laufnummer.ToString)
            cbGPO = Start.tpShtd.Controls("cbShtdGPO" & Laufnummer.ToString)
            Inhalt = Inhalt & (cbFunc.SelectedIndex + 1).ToString & Chr(9)
            If cbFunc.SelectedIndex > 3 Then
                Inhalt = Inhalt & (cbGPO.SelectedIndex + 3).ToString & Chr(13) 'gpo
            Else
                If cbx.Checked = True Then
                    Inhalt = Inhalt & "2" & Chr(9) 'hex
                    Inhalt = Inhalt & tb.Text & Chr(9)
                Else
                    Inhalt = Inhalt & "1" & Chr(9) 'text
                    Inhalt = Inhalt & tb.Text & Chr(9)
                End If
                Inhalt = Inhalt & mtb.Text & Chr(13) 'delay
            End If
        Next

        ' The loader reads these trailing settings inside a nested Try, so text that stops before
        ' them still keeps everything loaded up to this point.
        Inhalt = Inhalt & Start.cbRS1Parity.SelectedIndex + 1 & Chr(13) 'numerated from 1 instead of 0
        Inhalt = Inhalt & Start.cbRS1Stop.SelectedIndex + 1 & Chr(13) 'numerated from 1 instead of 0
        Inhalt = Inhalt & Start.cbRS2Parity.SelectedIndex + 1 & Chr(13) 'numerated from 1 instead of 0
        Inhalt = Inhalt & Start.cbRS2Stop.SelectedIndex + 1 & Chr(13) 'numerated from 1 instead of 0

        'Eth Bytes EOL command terminate variables
        Inhalt = Inhalt & Start.cbEth1EOL.SelectedIndex + 1 & Chr(13) 'numerated from 1 instead of 0
        Inhalt = Inhalt & Start.cbEth2EOL.SelectedIndex + 1 & Chr(13) 'numerated from 1 instead of 0
        'Eth active
        If Start.cbxActiveRx1.Checked = True Then
            Inhalt = Inhalt & "2" & Chr(13) 'Faleraeth active
        Else
            Inhalt = Inhalt & "1" & Chr(13)
        End If
        'Eth active
        If Start.cbxActiveRx2.Checked = True Then
            Inhalt = Inhalt & "2" & Chr(13) 'Faleraeth active
        Else
            Inhalt = Inhalt & "1" & Chr(13)
        End If
        'Eth active
        If Start.cbxActiveRx3.Checked = True Then
            Inhalt = Inhalt & "2" & Chr(13) 'Faleraeth active
        Else
            Inhalt = Inhalt & "1" & Chr(13)
        End If

        'Eth device name
        Inhalt = Inhalt & Start.mtbDevNameEth1.Text & Chr(13)
        Inhalt = Inhalt & Start.mtbDevNameEth2.Text & Chr(13)
        'VolLinLog
        Inhalt = Inhalt & Start.cbVolLinLog.SelectedIndex + 1 & Chr(13)
        'VolCmdIncDecHex
        If Start.cbIncDecHex.Checked = True Then
            Inhalt = Inhalt & "2" & Chr(13) 'IncDecHex
        Else
            Inhalt = Inhalt & "1" & Chr(13)
        End If
        'AutoShutdownTime
        Inhalt = Inhalt & Start.cbAutoShutdownTime.SelectedIndex + 1 & Chr(13)
        'kanalverzögerung
        Inhalt = Inhalt & Start.mtbCHdelay.Text & Chr(13)
        'CHselectdirect
        If Start.cbxCHdirectselect.Checked = True Then
            Inhalt = Inhalt & "2" & Chr(13) 'CHselectdirect
        Else
            Inhalt = Inhalt & "1" & Chr(13)
        End If

    End Sub
    ''' <summary>
    ''' Form supplies the tab pages and the add and remove buttons used for row lookup and resizing.
    ''' The fixed settings are set through Start directly.
    ''' </summary>
    Public Sub LoadProjectFile(Form As Start)
        '*************************************************************************************************
        'Inhalt in Zeilen aufteilen und übernehmen
        '*************************************************************************************************
        Dim lz As Integer
        Dim Laufnummer As Integer
        Dim anzahlBoot As Integer
        Dim laufnummershutdown As Integer
        Dim Variablen(100) As String
        Dim Trennzeichen(20) As String
        ' Split replaces the declared array, so Variablen has exactly one element per
        ' carriage-return-separated value, plus an empty last element after the final terminator.
        ' Indexing past the end throws, which lands in a Catch below.
        Variablen = Split(Inhalt, vbCr)
        ' These arrays hold the parsed row of whichever block is being read and are reused by
        ' every block. With a bound of 10 they cover indices 0 to 10, so a row count above 11
        ' makes the indexing throw.
        Dim Boot(10) As String
        Dim BootParameters(10) As String
        Dim BootDelay(10) As String
        Dim HexCheck(10) As String
        Dim BootGPO(10) As String
        Dim rbHex As New RadioButton
        Dim rbText As New RadioButton
        Dim cbxHex As New CheckBox
        Dim cbFunc As ComboBox
        Dim cbGPO As ComboBox
        Dim cbSubFunc As ComboBox
        Dim cbSubGPO As ComboBox
        Dim cbxSubHex As CheckBox
        Dim cbxCmdActive As CheckBox
        Dim tbSubCmd As TextBox
        Dim tb As TextBox
        Dim mtb As MaskedTextBox
        Dim Modus As Integer
        Dim readHexText As String

        ' A failure in this outer block stops loading at that point, keeps what was already
        ' applied and shows one message box. The failure can be a missing value, a field Int
        ' cannot convert or a control lookup that returns Nothing.
        Try
            ' Stored indices are one-based, so 1 is subtracted: a saved "3" selects index 2, and a
            ' saved "0" sets SelectedIndex to -1, which clears the selection.
            Start.cbRS1Baud.SelectedIndex = Int(Variablen(0)) - 1
            Start.cbRS1Type.SelectedIndex = Int(Variablen(1)) - 1
            Start.cbRS1EOL.SelectedIndex = Int(Variablen(2)) - 1
            Start.cbRS2Baud.SelectedIndex = Int(Variablen(3)) - 1
            Start.cbRS2Type.SelectedIndex = Int(Variablen(4)) - 1
            Start.cbRS2EOL.SelectedIndex = Int(Variablen(5)) - 1
            'mirror
            If Variablen(6) = "1" Then
                Start.cbxMirror.Checked = False
            Else
                Start.cbxMirror.Checked = True
            End If
            Start.mtbIdleText1.Text = Variablen(7)
            Start.mtbIdleText2.Text = Variablen(8)
            Start.cbLanguage.SelectedIndex = Int(Variablen(9)) - 1
            Start.cbDispRotation.SelectedIndex = Int(Variablen(10)) - 1
            Start.mtbDisplayOffTime.Text = Variablen(11)
            ' The display type goes first, as choosing it clears the volume values that follow.
            Start.cbDisplay.SelectedIndex = Int(Variablen(21)) - 1
            Start.mtbMaxVol.Text = Variablen(12)
            Start.mtbMinVol.Text = Variablen(13)
            Start.mtbBootVol.Text = Variablen(14)
            Start.cbVolSerialPort.SelectedIndex = Int(Variablen(15)) - 1
            Start.tbVolCmdPart1.Text = Variablen(16)
            Start.tbVolCmdPart2.Text = Variablen(17)
            Start.cbBuzzer.SelectedIndex = Int(Variablen(18)) - 1
            Start.mtbDevNameRS1.Text = Variablen(19)
            Start.mtbDevNameRS2.Text = Variablen(20)
            Start.mtbDisplayID.Text = Variablen(22)

            'Open New Number of boot codes
            anzahlBoot = Int(Variablen(23))
            ' LaufnummerBoot is brought to the file's count through RemoveFromSerial or
            ' AddFromSerial before any row is read, and the add and remove buttons are updated
            ' after each step.
            If LaufnummerBoot = anzahlBoot Then
                'nothing to do, just continue
            ElseIf anzahlBoot < LaufnummerBoot Then
                'less number of commands
                Dim del As Integer
                ' del is the number of rows to drop. For example, 5 current rows and 2 in the file
                ' give 3 calls to RemoveFromSerial, each followed by a decrement.
                del = LaufnummerBoot - anzahlBoot

                For Laufnummer = 1 To del
                    RemoveFromSerial("Boot", Form)
                    LaufnummerBoot = LaufnummerBoot - 1
                    ' Removal stays enabled while more than one row remains and is disabled at one
                    ' row. Adding is re-enabled after every removal.
                    If LaufnummerBoot > 1 Then
                        EnableDisableButton(Form.btnRemoveBootCmd, Form, True)
                    Else
                        EnableDisableButton(Form.btnRemoveBootCmd, Form, False)
                    End If
                    EnableDisableButton(Form.btnAddBootCmd, Form, True)
                Next


            Else
                'more number of commands
                For Laufnummer = LaufnummerBoot + 1 To anzahlBoot
                    ' The For bounds are fixed when the loop starts, so incrementing
                    ' LaufnummerBoot inside does not change the number of passes. Going from 2
                    ' rows to 5 runs three times and passes 3, 4 and 5 to AddFromSerial.
                    LaufnummerBoot = LaufnummerBoot + 1
                    AddFromSerial("Boot", Form, LaufnummerBoot)
                    ' Adding is disabled once the tenth row exists.
                    If LaufnummerBoot < 10 Then
                        EnableDisableButton(Form.btnAddBootCmd, Form, True)
                    Else
                        EnableDisableButton(Form.btnAddBootCmd, Form, False)
                    End If
                    EnableDisableButton(Form.btnRemoveBootCmd, Form, True)
                Next
            End If

            ' Boot rows start right after the count, and lz then advances once per line and is
            ' carried through every later block.
            lz = 24 'ab dieser Zeile beginnt der Boot Inhalt

            For Laufnummer = 0 To anzahlBoot - 1
                ' Laufnummer + 1.ToString adds the number to "1" as a number before the &, so it
                ' gives the same 1-based suffix as (Laufnummer + 1).ToString, for example
                ' tbBootCommand1 for the first row.
                tb = Form.tpBoot.Controls("tbBootCommand" & (Laufnummer + 1.ToString))
                cbFunc = Form.tpBoot.Controls("cbBootCommand" & (Laufnummer + 1.ToString))
                mtb = Form.tpBoot.Controls("mtbBootDelay" & (Laufnummer + 1.ToString))
                cbxHex = Form.tpBoot.Controls("cbxBootHex" & (Laufnummer + 1).ToString)
                cbFunc = Form.tpBoot.Controls("cbBoot" & (Laufnummer + 1).ToString)
                cbGPO = Form.tpBoot.Controls("cbBootGPO" & (Laufnummer + 1).ToString)

                ' Field 0 is the stored function. Field 1 is either the hex flag or, on a GPO row,
                ' the GPO index + 3.
                Trennzeichen = Split(Variablen(lz), Chr(9))
                Boot(Laufnummer) = ""
                HexCheck(Laufnummer) = ""
                BootParameters(Laufnummer) = ""
                BootDelay(Laufnummer) = ""
                Boot(Laufnummer) = Trennzeichen(0)
                HexCheck(Laufnummer) = Trennzeichen(1)
                ' A stored function above 4 marks a GPO row with only two fields, so fields 2 and
                ' 3 are not read. A command row with fewer than four fields throws in the Else
                ' branch.
                If Int(Boot(Laufnummer)) > 4 Then 'GPOS

                Else
                    BootParameters(Laufnummer) = Trennzeichen(2)
                    BootDelay(Laufnummer) = Trennzeichen(3)
                    AppendMaskedTextBoxes(mtb, BootDelay(Laufnummer))
                End If


                'BootCommands len 5-10, functiongroupescombobox
                AppendComboBoxes(cbFunc, Int(Boot(Laufnummer)) - 1)
                ' Subtracting 3 reverses the save offset, so a stored "3" selects the first GPO.
                If Int(Boot(Laufnummer)) > 4 Then 'GPOS
                    AppendComboBoxes(cbGPO, Int(HexCheck(Laufnummer)) - 3)
                End If

                ' "1" means text mode and "2" hex mode. On a GPO row field 1 holds a code of 3 or
                ' more, so neither branch runs, and that row's checkbox and command text keep
                ' their previous state.
                If HexCheck(Laufnummer) = "1" Then
                    AppendCheckBoxes(cbxHex, False)
                    AppendTextBoxes(tb, BootParameters(Laufnummer))
                ElseIf HexCheck(Laufnummer) = "2" Then
                    AppendCheckBoxes(cbxHex, True)
                    AppendTextBoxes(tb, BootParameters(Laufnummer))
                End If
                lz += 1
            Next

            'open new number of run codes
            anzahlBoot = Int(Variablen(lz))
            ' The run count reuses anzahlBoot. Run rows are not resized through AddFromSerial
            ' here; instead, the count goes into cbAnzCh as index count - 1.
            Dim cbAnzCh As ComboBox
            cbAnzCh = Form.tpRun.Controls("cbAnzCh")
            AppendComboBoxes(cbAnzCh, Int(anzahlBoot) - 1)

            lz += 1
            For Laufnummer = 0 To anzahlBoot - 1
                tb = Form.tpRun.Controls("tbRunCommand" & (Laufnummer + 1.ToString))
                cbxHex = Form.tpRun.Controls("cbxRunHex" & (Laufnummer + 1).ToString)
                mtb = Form.tpRun.Controls("mtbRunChannelName" & (Laufnummer + 1).ToString)
                cbFunc = Form.tpRun.Controls("cbRun" & (Laufnummer + 1).ToString)
                cbGPO = Form.tpRun.Controls("cbRunGPO" & (Laufnummer + 1).ToString)
                Trennzeichen = Split(Variablen(lz), Chr(9))
                Boot(Laufnummer) = ""
                HexCheck(Laufnummer) = ""
                BootParameters(Laufnummer) = ""
                BootDelay(Laufnummer) = ""
                ' The channel name comes last in a run row: four or more fields mean a command row
                ' with the name in field 3, and fewer mean a GPO row with the name in field 2.
                If Trennzeichen.Length > 3 Then 'letters, text and channel name
                    BootDelay(Laufnummer) = Trennzeichen(3)
                    AppendMaskedTextBoxes(mtb, BootDelay(Laufnummer))
                Else 'gpo, just channel name
                    BootDelay(Laufnummer) = Trennzeichen(2)
                    AppendMaskedTextBoxes(mtb, BootDelay(Laufnummer))
                End If
                Boot(Laufnummer) = Trennzeichen(0)
                HexCheck(Laufnummer) = Trennzeichen(1)
                If Int(Boot(Laufnummer)) > 4 Then 'GPOS

                Else
                    BootParameters(Laufnummer) = Trennzeichen(2)
                End If

                AppendComboBoxes(cbFunc, Int(Boot(Laufnummer)) - 1)

                If Int(Boot(Laufnummer)) > 4 Then
                    AppendComboBoxes(cbGPO, Int(HexCheck(Laufnummer)) - 3)
                End If

                If HexCheck(Laufnummer) = "1" Then
                    AppendCheckBoxes(cbxHex, False)
                    AppendTextBoxes(tb, BootParameters(Laufnummer))
                ElseIf HexCheck(Laufnummer) = "2" Then
                    AppendCheckBoxes(cbxHex, True)
                    AppendTextBoxes(tb, BootParameters(Laufnummer))
                End If
                lz += 1
            Next
            'runsubid
            For Laufnummer = 0 To anzahlBoot - 1
                ' Sub rows are read for the same count as run rows, because the save writes
                ' exactly one per run row and no count line.
                cbFunc = Form.tpRun.Controls("cbSub" & Laufnummer + 1.ToString)
                cbSubGPO = Form.tpRun.Controls("cbRunSubGPO" & Laufnummer + 1.ToString)
                cbxCmdActive = Form.tpRun.Controls("cbxSub" & Laufnummer + 1.ToString)
                cbxSubHex = Form.tpRun.Controls("cbxRunHexSub" & Laufnummer + 1.ToString)
                tbSubCmd = Form.tpRun.Controls("tbRunCommandSub" & Laufnummer + 1.ToString)
                Trennzeichen = Split(Variablen(lz), Chr(9))
                Boot(Laufnummer) = ""
                HexCheck(Laufnummer) = ""
                BootParameters(Laufnummer) = ""
                BootDelay(Laufnummer) = ""
                If Trennzeichen.Length < 2 Then
                    'aktiv=0 und raus
                    AppendCheckBoxes(cbxCmdActive, False)
                Else
                    If Trennzeichen.Length > 1 Then
                        Boot(Laufnummer) = Trennzeichen(0)
                        ' On an active sub row, field 1 is the hex flag or GPO code, as in the
                        ' main run rows. Field 2 exists only for command rows, so it is read only
                        ' when the function is 4 or less.
                        HexCheck(Laufnummer) = Trennzeichen(1)
                        AppendCheckBoxes(cbxCmdActive, True)
                        If Int(Boot(Laufnummer)) > 4 Then 'GPOS

                        Else
                            BootParameters(Laufnummer) = Trennzeichen(2)
                        End If
                        'BootCommands len 5-10, functiongroupescombobox
                        AppendComboBoxes(cbFunc, Int(Boot(Laufnummer)) - 1)
                        If Int(Boot(Laufnummer)) > 4 Then 'GPOS
                            AppendComboBoxes(cbSubGPO, Int(HexCheck(Laufnummer)) - 3)
                        End If
                        If HexCheck(Laufnummer) = "1" Then
                            AppendCheckBoxes(cbxSubHex, False)
                            AppendTextBoxes(tbSubCmd, BootParameters(Laufnummer))
                        ElseIf HexCheck(Laufnummer) = "2" Then
                            AppendCheckBoxes(cbxSubHex, True)
                            AppendTextBoxes(tbSubCmd, BootParameters(Laufnummer))
                        End If
                    End If

                End If

                lz += 1
            Next
            'open new number of Shutdown codes
            laufnummershutdown = Int(Variablen(lz))
            ' The shutdown count follows the last sub row directly, and the shutdown rows are
            ' resized the same way as the boot rows, with the same one-row and ten-row button
            ' limits.
            If LaufnummerShtd = laufnummershutdown Then
                'nothing to do, just continue
            ElseIf laufnummershutdown < LaufnummerShtd Then
                'less number of commands
                Dim del As Integer
                del = LaufnummerShtd - laufnummershutdown

                For Laufnummer = 1 To del
                    RemoveFromSerial("Shtd", Form)
                    LaufnummerShtd = LaufnummerShtd - 1
                    If LaufnummerShtd > 1 Then
                        EnableDisableButton(Form.btnRemoveShtdCmd, Form, True)
                    Else
                        EnableDisableButton(Form.btnRemoveShtdCmd, Form, False)
                    End If
                    EnableDisableButton(Form.btnAddShtdCmd, Form, True)
                Next


            Else
                'more number of commands
                For Laufnummer = LaufnummerShtd + 1 To laufnummershutdown
                    LaufnummerShtd = LaufnummerShtd + 1
                    AddFromSerial("Shtd", Form, LaufnummerShtd)
                    If LaufnummerShtd < 10 Then
                        EnableDisableButton(Form.btnAddShtdCmd, Form, True)
                    Else
                        EnableDisableButton(Form.btnAddShtdCmd, Form, False)
                    End If
                    EnableDisableButton(Form.btnRemoveShtdCmd, Form, True)
                Next
            End If
            ' The boot block starts at a fixed index, but here lz is stepped past the count before
            ' the rows are read.
            lz += 1
            For Laufnummer = 0 To laufnummershutdown - 1
                tb = Form.tpShtd.Controls("tbShtdCommand" & (Laufnummer + 1.ToString))
                cbFunc = Form.tpShtd.Controls("cbShtdCommand" & (Laufnummer + 1.ToString))
                mtb = Form.tpShtd.Controls("mtbShtdDelay" & (Laufnummer + 1.ToString))
                cbxHex = Form.tpShtd.Controls("cbxShtdHex" & (Laufnummer + 1.ToString))
                cbFunc = Form.tpShtd.Controls("cbShtd" & (Laufnummer + 1).ToString)
                cbGPO = Form.tpShtd.Controls("cbShtdGPO" & (Laufnummer + 1).ToString)
                ' Shutdown rows are parsed like boot rows: a GPO row ends after field 1, and a
                ' command row supplies text in field 2 and delay in field 3.
                Trennzeichen = Split(Variablen(lz), Chr(9))
                Boot(Laufnummer) = ""
                HexCheck(Laufnummer) = ""
                BootParameters(Laufnummer) = ""
                BootDelay(Laufnummer) = ""
                Boot(Laufnummer) = Trennzeichen(0)
                HexCheck(Laufnummer) = Trennzeichen(1)
                If Int(Boot(Laufnummer)) > 4 Then 'GPOS

                Else
                    BootParameters(Laufnummer) = Trennzeichen(2)
                    BootDelay(Laufnummer) = Trennzeichen(3)
                    AppendMaskedTextBoxes(mtb, BootDelay(Laufnummer))
                End If


                'BootCommands len 5-10, functiongroupescombobox
                AppendComboBoxes(cbFunc, Int(Boot(Laufnummer)) - 1)
                If Int(Boot(Laufnummer)) > 4 Then 'GPOS
                    AppendComboBoxes(cbGPO, Int(HexCheck(Laufnummer)) - 3)
                End If

                If HexCheck(Laufnummer) = "1" Then
                    AppendCheckBoxes(cbxHex, False)
                    AppendTextBoxes(tb, BootParameters(Laufnummer))
                ElseIf HexCheck(Laufnummer) = "2" Then
                    AppendCheckBoxes(cbxHex, True)
                    AppendTextBoxes(tb, BootParameters(Laufnummer))
                End If
                lz += 1
            Next
            ' This nested Try covers the trailing settings. If the text ends after the shutdown
            ' rows, or a value here fails to convert, only the remaining trailing settings are
            ' skipped, the three ActivateRx values are set to "1", and the outer message box does
            ' not appear.
            Try
                ' Each trailing value is read at the next lz position, so the order must match the
                ' save exactly: parity and stop for RS1 and RS2, Ethernet EOL 1 and 2, three
                ' activation flags, two Ethernet names, volume curve, hex flag, auto shutdown,
                ' channel delay and direct select.
                Start.cbRS1Parity.SelectedIndex = Int(Variablen(lz)) - 1
                lz += 1
                Start.cbRS1Stop.SelectedIndex = Int(Variablen(lz)) - 1
                'numerated from 1 instead of 0
                lz += 1
                Start.cbRS2Parity.SelectedIndex = Int(Variablen(lz)) - 1
                lz += 1
                Start.cbRS2Stop.SelectedIndex = Int(Variablen(lz)) - 1
                lz += 1
                'Eth Bytes EOL command terminate variables numerated from 1 instead of 0
                Start.cbEth1EOL.SelectedIndex = Int(Variablen(lz)) - 1
                lz += 1
                Start.cbEth2EOL.SelectedIndex = Int(Variablen(lz)) - 1
                'eth active state
                lz += 1
                ' As with the mirror flag, only "1" clears the box.
                If Variablen(lz) = "1" Then
                    Start.cbxActiveRx1.Checked = False
                Else
                    Start.cbxActiveRx1.Checked = True
                End If
                lz += 1
                If Variablen(lz) = "1" Then
                    Start.cbxActiveRx2.Checked = False
                Else
                    Start.cbxActiveRx2.Checked = True
                End If
                lz += 1
                If Variablen(lz) = "1" Then
                    Start.cbxActiveRx3.Checked = False
                Else
                    Start.cbxActiveRx3.Checked = True
                End If


                lz += 1
                'eth device name
                Start.mtbDevNameEth1.Text = Variablen(lz)
                lz += 1
                'eth device name
                Start.mtbDevNameEth2.Text = Variablen(lz)

                'VolLinLog
                lz += 1
                Start.cbVolLinLog.SelectedIndex = Int(Variablen(lz)) - 1
                'VolCmdHexIncDec
                lz += 1
                ' The volume command texts are written after the checkbox in both branches, so
                ' they end up holding the values from positions 16 and 17 whatever the checkbox
                ' change triggers.
                If Variablen(lz) = "1" Then
                    Start.cbIncDecHex.Checked = False
                    Start.tbVolCmdPart1.Text = Variablen(16)
                    Start.tbVolCmdPart2.Text = Variablen(17)
                Else
                    Start.cbIncDecHex.Checked = True
                    Start.tbVolCmdPart1.Text = Variablen(16)
                    Start.tbVolCmdPart2.Text = Variablen(17)
                End If
                'AutoShutdowntime
                lz += 1
                Start.cbAutoShutdownTime.SelectedIndex = Int(Variablen(lz)) - 1
                'Kanalverzögerungszeit
                lz += 1
                ' The channel delay goes into the masked box as stored text, without conversion.
                Start.mtbCHdelay.Text = Variablen(lz)
                'CHselectdirect
                lz += 1
                If Variablen(lz) = "1" Then
                    Start.cbxCHdirectselect.Checked = False
                Else
                    Start.cbxCHdirectselect.Checked = True
                End If
            Catch ex As Exception
                ' These are set only when a trailing setting fails; the cbxActiveRx checkboxes
                ' themselves are not changed here.
                ActivateRx1 = "1"
                ActivateRx2 = "1"
                ActivateRx3 = "1"
            End Try
        Catch ex As Exception
            ' The form keeps the values applied before the failing position, since settings are
            ' set one by one.
            MsgBox("Not all values could been imported...")
        End Try
    End Sub
End Module
