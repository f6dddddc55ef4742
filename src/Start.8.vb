' Reacts to user actions on a configuration form with serial and Ethernet settings. It reshapes
' the volume fields to suit the chosen display type, starts a background fetch over the open
' serial port, and swaps per-channel command or GPO controls on the Boot, Shutdown and Running
' tabs when a port selection changes. It also shows or hides Running channel rows to match the
' chosen channel count, toggles sub-channel controls, and runs a device search before enabling the
' Ethernet buttons. Most handlers find their controls by building a name from a prefix, a tab part
' and the channel digit, so the designer names act as the shared contract. Shared state lives in
' GlobaleVariabeln: the four device command lists and types, EditRunning, LaufnummerRun, the
' channel rectangle shapes and SynoraFound.
Imports System.IO.Ports

Partial Public Class Start
    Inherits Form

    ''' <summary>
    ''' Builds a tooltip for either volume command box and breaks long text into lines of 50
    ''' characters. Each break adds one vbCr, so the cut points 50, 101 and 152 move by one each
    ''' time to stay 50 original characters apart. For example, 120 characters become 121 after the
    ''' first cut, which is over 101, so a second cut falls after original character 100, giving
    ''' lines of 50, 50 and 20. Anything past 150 characters stays on the fourth line. sender is
    ''' late-bound, so its Text is read without a cast.
    ''' </summary>
    Public Sub tbMouseHoverVol(sender As Object, e As EventArgs) Handles tbVolCmdPart1.MouseHover, tbVolCmdPart2.MouseHover
        Dim WholeCmd As String = sender.Text
        If WholeCmd.Length > 50 Then

            ' The second Substring argument is the remaining length, so the tail after position 50
            ' is kept whole.
            WholeCmd = WholeCmd.Substring(0, 50) & vbCr & WholeCmd.Substring(50, WholeCmd.Length - 50)
            If WholeCmd.Length > 101 Then
                WholeCmd = WholeCmd.Substring(0, 101) & vbCr & WholeCmd.Substring(101, WholeCmd.Length - 101)
                If WholeCmd.Length > 152 Then
                    WholeCmd = WholeCmd.Substring(0, 152) & vbCr & WholeCmd.Substring(152, WholeCmd.Length - 152)
                End If
            End If
            ToolTip1.SetToolTip(sender, WholeCmd)
        Else
            ' Short text gets no tooltip, but RemoveAll clears every tooltip registered on
            ' ToolTip1, not only the one on sender.
            ToolTip1.RemoveAll()

        End If


    End Sub
    ''' <summary>
    ''' Sets up the volume section for the selected display type. Indexes 0, 4 and 5 have their own
    ''' branches, and every other index, including -1, falls into the shared Else branch. Each
    ''' branch sets enabled state, visibility and labels as a complete layout, so switching between
    ''' types leaves no settings from the previous type behind.
    ''' </summary>
    Private Sub cbDisplay_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbDisplay.SelectedIndexChanged
        'Change Display dependent on the selected index
        If cbDisplay.SelectedIndex = 0 Then 'SA 
            tbVolCmdPart1.Enabled = True
            tbVolCmdPart2.Enabled = True
            mtbDisplayID.Text = "" 'Set to blank
            mtbDisplayID.Enabled = False 'Disable
            lbNECid.Visible = False 'lb invisible
            mtbMaxVol.Enabled = True
            mtbMinVol.Enabled = True
            gbVolPreview.Visible = True
            cbIncDecHex.Visible = False
            tbVolCmdPart1.Text = ""
            tbVolCmdPart2.Text = ""
            lbVolCmdPart1.Text = "Vol. Cmd. String Part 1"
            lbVolCmdPart2.Text = "Vol. Cmd. String Part 2"
            cbVolSerialPort.Enabled = True
            mtbBootVol.Enabled = True
            cbVolLinLog.Enabled = True
            cbIncDecHex.Checked = False
        ElseIf cbDisplay.SelectedIndex = 5 Then 'FSA
            tbVolCmdPart1.Enabled = True
            tbVolCmdPart2.Enabled = True
            mtbDisplayID.Text = "" 'Set to blank
            mtbDisplayID.Enabled = False 'Disable
            lbNECid.Visible = False 'lb invisible
            mtbMaxVol.Enabled = False
            mtbMinVol.Enabled = False
            gbVolPreview.Visible = False
            tbVolCmdPart1.Text = ""
            tbVolCmdPart2.Text = ""
            lbVolCmdPart1.Text = "Increment Cmd"
            lbVolCmdPart2.Text = "Decrement Cmd"
            cbIncDecHex.Visible = True
            cbVolSerialPort.Enabled = True
            mtbBootVol.Enabled = False
            tbVolCmdPart1.Enabled = True
            tbVolCmdPart2.Enabled = True
            cbVolLinLog.Enabled = False
            mtbBootVol.Text = 0
        ElseIf cbDisplay.SelectedIndex = 4 Then 'FMA
            tbVolCmdPart1.Enabled = True
            tbVolCmdPart2.Enabled = True
            mtbDisplayID.Text = "" 'Set to blank
            mtbDisplayID.Enabled = False 'Disable
            lbNECid.Visible = False 'lb invisible
            mtbMaxVol.Enabled = False
            mtbMinVol.Enabled = False
            gbVolPreview.Visible = False
            tbVolCmdPart1.Text = ""
            tbVolCmdPart2.Text = ""
            lbVolCmdPart1.Text = "Vol. Cmd. String Part 1"
            lbVolCmdPart2.Text = "Vol. Cmd. String Part 2"
            ' These assignments come after the earlier Enabled = True lines and override them, so
            ' this type ends up with both command boxes disabled, along with the port, boot volume
            ' and lin/log choice.
            tbVolCmdPart1.Enabled = False
            tbVolCmdPart2.Enabled = False
            cbIncDecHex.Visible = False
            cbVolSerialPort.Enabled = False
            mtbBootVol.Enabled = False
            cbVolLinLog.Enabled = False
            mtbBootVol.Text = 0
            cbIncDecHex.Checked = False
        Else
            ' For the remaining types the command strings are not used. The volume range is reset
            ' to 0–100 and lin/log is fixed to index 1 and locked. If SelectedIndex is -1, none of
            ' the inner cases below match, so the display ID field keeps whatever state it had.
            gbVolPreview.Visible = False
            tbVolCmdPart1.Enabled = False
            tbVolCmdPart2.Enabled = False
            tbVolCmdPart1.Text = ""
            tbVolCmdPart2.Text = ""
            mtbMaxVol.Enabled = True
            mtbMinVol.Enabled = True
            mtbMaxVol.Text = "100"
            mtbMinVol.Text = "0"
            cbVolSerialPort.Enabled = True
            lbVolCmdPart1.Text = "Vol. Cmd. String Part 1"
            lbVolCmdPart2.Text = "Vol. Cmd. String Part 2"
            mtbBootVol.Enabled = True
            cbVolLinLog.SelectedIndex = 1
            cbVolLinLog.Enabled = False
            cbIncDecHex.Checked = False
            cbIncDecHex.Visible = False

            ' Only index 2 enables the display ID field, and it keeps its current text there.
            ' Indexes 1 and 3 blank and disable it, and only index 1 shows lbNECid.
            If cbDisplay.SelectedIndex = 3 Then 'NEC
                mtbDisplayID.Text = "" 'Set to blank
                mtbDisplayID.Enabled = False 'Disable
                lbNECid.Visible = False 'Lb invisible
            ElseIf cbDisplay.SelectedIndex = 2 Then 'Panasonic
                mtbDisplayID.Enabled = True
                lbNECid.Visible = False

            ElseIf cbDisplay.SelectedIndex = 1 Then 'Samsung
                mtbDisplayID.Text = "" 'Set to blank
                mtbDisplayID.Enabled = False 'Disable
                lbNECid.Visible = True

            End If
        End If
    End Sub
    'Start Get Button. Retrieve lopp check Command to execute
    Private Sub btnGetAll_Click(sender As Object, e As EventArgs) Handles btnGetAll.Click
        ' DBCheckWhich is set before the port check, so it holds "all" even when the port turns
        ' out to be closed.
        GlobaleVariabeln.DBCheckWhich = "all"
        If spSynora.IsOpen Then
            ' The four tabs are cleared before the background worker starts, so no values from an
            ' earlier fetch remain beside the new ones.
            ResetInfoTab()
            ResetBootTab()
            ResetRunningTab()
            ResetShtdTab()
            ' The progress bar timer ticks every 45 ms while the fetch runs.
            TimerProgressbar.Interval = 45
            TimerProgressbar.Enabled = True
            ' RunWorkerAsync raises InvalidOperationException if BWGetAllCmd is still busy, so the
            ' buttons that could start another run are disabled first.
            DeactiveButtons()
            BWGetAllCmd.RunWorkerAsync()
        Else
            MsgBox("Serial Port is not open!", MsgBoxStyle.Exclamation, "COM-Port not open!")
            ' The GetAll flag is cleared here, when the fetch cannot start.
            GlobaleVariabeln.GetAll = False
        End If
    End Sub
    ''' <summary>
    ''' Runs when any Boot, Shutdown, Running or sub-channel port combo changes. It decodes the tab
    ''' and channel number from the sender's name and finds that row's controls by composed names.
    ''' For selected index 0–3 it loads the matching device's command list and hex setting into the
    ''' row and shows the command controls. For 4 or 5 it shows the GPO combo instead. For -1, the
    ''' row's command boxes are cleared but the hex setting and visibility stay as they were.
    ''' </summary>
    Public Sub cbPortEdited(sender As Object, e As EventArgs) Handles cbBoot1.SelectedIndexChanged, cbBoot1.SelectedValueChanged,
    cbRun1.SelectedIndexChanged, cbRun1.SelectedValueChanged, cbRun2.SelectedIndexChanged, cbRun2.SelectedValueChanged, cbRun3.SelectedIndexChanged, cbRun3.SelectedValueChanged,
    cbRun4.SelectedIndexChanged, cbRun4.SelectedValueChanged, cbRun5.SelectedIndexChanged, cbRun5.SelectedValueChanged, cbRun6.SelectedIndexChanged, cbRun6.SelectedValueChanged,
    cbRun7.SelectedIndexChanged, cbRun7.SelectedValueChanged, cbRun8.SelectedIndexChanged, cbRun8.SelectedValueChanged, cbShtd1.SelectedIndexChanged, cbShtd1.SelectedValueChanged,
    cbSub1.SelectedIndexChanged, cbSub1.SelectedValueChanged, cbSub2.SelectedIndexChanged, cbSub2.SelectedValueChanged, cbSub3.SelectedIndexChanged, cbSub3.SelectedValueChanged,
    cbSub4.SelectedIndexChanged, cbSub4.SelectedValueChanged, cbSub5.SelectedIndexChanged, cbSub5.SelectedValueChanged, cbSub6.SelectedIndexChanged, cbSub6.SelectedValueChanged, cbSub7.SelectedIndexChanged, cbSub7.SelectedValueChanged,
    cbSub8.SelectedIndexChanged, cbSub8.SelectedValueChanged

        ' Every step sits inside a Try whose Catch is empty, so any exception, such as a Nothing
        ' control from a name with no match, ends the handler silently and skips all later steps.
        Try
            Dim whichdevice As String = sender.Name.ToString
            Dim whichboot As String = sender.SelectedIndex.ToString
            ' Characters 2–5 of the name give the tab part: "cbBoot1" gives "Boot", "cbShtd1"
            ' gives "Shtd", and "cbRun1" gives "Run1", which the next lines shorten to "Run". The
            ' name must be at least 6 characters long.
            Dim whichtp As String = whichdevice.Substring(2, 4)

            If whichtp.Substring(0, 3) = "Run" Then whichtp = "Run"
            If whichtp.Substring(0, 3) = "Sub" Then whichtp = "Sub"

            ' Every name in the Handles list is 6 or 7 characters long, so this always takes the
            ' last character as the row digit, 1–8.
            If whichdevice.Length > 7 Then
                whichdevice = whichdevice.Substring(whichdevice.Length - 2, 2) 'Which Line 1,2.....
            Else
                whichdevice = whichdevice(whichdevice.Length - 1) 'Which Line 1,2.....
            End If

            Dim rectshp1 As New Microsoft.VisualBasic.PowerPacks.ShapeContainer
            Dim cbnewcmd As ComboBox = Nothing
            Dim tbnewcmd As TextBox = Nothing
            Dim cbxhexnewcmd As CheckBox = Nothing
            Dim mtbDelay As MaskedTextBox = Nothing
            Dim lbDelay As Label = Nothing
            Dim lbms As Label = Nothing
            Dim cbnewGPO As ComboBox = Nothing
            Dim cbxSubChannel As CheckBox = Nothing

            If whichtp = "Boot" Then
                ' Controls(key) returns Nothing when no control has that name. For example, Boot
                ' row 1 looks for cbBootCommand1, tbBootCommand1, cbxBootHex1, mtbBootDelay1,
                ' lbBootDelay1, lbBootms1 and cbBootGPO1.
                cbnewcmd = tpBoot.Controls("cb" & whichtp & "Command" & whichdevice) 'Command name (cbBootCommand1)
                tbnewcmd = tpBoot.Controls("tb" & whichtp & "Command" & whichdevice) 'Command (tbBootCommand1)
                cbxhexnewcmd = tpBoot.Controls("cbx" & whichtp & "Hex" & whichdevice) 'Hexcheckbox from cbBootCommand1
                mtbDelay = tpBoot.Controls("mtb" & whichtp & "Delay" & whichdevice) 'Delay from cbBootCommand1
                lbDelay = tpBoot.Controls("lb" & whichtp & "Delay" & whichdevice) 'Delay Label
                lbms = tpBoot.Controls("lb" & whichtp & "ms" & whichdevice) 'ms label ge
                cbnewGPO = tpBoot.Controls("cb" & whichtp & "GPO" & whichdevice) 'GPO CbBox
            ElseIf whichtp = "Shtd" Then
                cbnewcmd = tpShtd.Controls("cb" & whichtp & "Command" & whichdevice) 'Command name (cbBootCommand1)
                tbnewcmd = tpShtd.Controls("tb" & whichtp & "Command" & whichdevice) 'Command (tbBootCommand1)
                cbxhexnewcmd = tpShtd.Controls("cbx" & whichtp & "Hex" & whichdevice) 'Hexcheckbox from cbBootCommand1
                mtbDelay = tpShtd.Controls("mtb" & whichtp & "Delay" & whichdevice) 'Delay from cbBootCommand1
                lbDelay = tpShtd.Controls("lb" & whichtp & "Delay" & whichdevice) 'Delay Label
                lbms = tpShtd.Controls("lb" & whichtp & "ms" & whichdevice) 'ms label ge
                cbnewGPO = tpShtd.Controls("cb" & whichtp & "GPO" & whichdevice) 'GPO CbBox

            ElseIf whichtp = "Run" Then
                cbnewcmd = tpRun.Controls("cb" & whichtp & "Command" & whichdevice) 'Command name (cbBootCommand1)
                tbnewcmd = tpRun.Controls("tb" & whichtp & "Command" & whichdevice) 'Command (tbBootCommand1)
                cbxhexnewcmd = tpRun.Controls("cbx" & whichtp & "Hex" & whichdevice) 'Hexcheckbox from cbBootCommand1
                cbnewGPO = tpRun.Controls("cb" & whichtp & "GPO" & whichdevice)
                ' A Running row also fetches its sub-channel checkbox with the same digit, so it
                ' can be enabled once a port is chosen.
                cbxSubChannel = tpRun.Controls("cbxSub" & whichdevice)

            ElseIf whichtp = "Sub" Then
                ' Sub-channel controls sit on the Running tab and put "Sub" after the role part,
                ' as in cbRunCommandSub3.
                cbnewcmd = tpRun.Controls("cbRunCommandSub" & whichdevice) 'Command name (cbBootCommand1)
                tbnewcmd = tpRun.Controls("tbRunCommandSub" & whichdevice) 'Command (tbBootCommand1)
                cbxhexnewcmd = tpRun.Controls("cbxRunHexSub" & whichdevice) 'Hexcheckbox from cbBootCommand1
                cbnewGPO = tpRun.Controls("cbRunSubGPO" & whichdevice)
            End If

            ' Any change of port drops the previous GPO choice for this row.
            cbnewGPO.SelectedIndex = -1

            ' whichboot 0–3 selects Device1–Device4. A command type of 1 means the row starts in
            ' hex mode.
            If whichboot = "0" Then
                If GlobaleVariabeln.Device1CmdType = 1 Then
                    cbxhexnewcmd.Checked = True
                Else
                    cbxhexnewcmd.Checked = False
                End If
            End If
            If whichboot = "1" Then
                If GlobaleVariabeln.Device2CmdType = 1 Then
                    cbxhexnewcmd.Checked = True
                Else
                    cbxhexnewcmd.Checked = False
                End If
            End If
            If whichboot = "2" Then
                If GlobaleVariabeln.Device3CmdType = 1 Then
                    cbxhexnewcmd.Checked = True
                Else
                    cbxhexnewcmd.Checked = False
                End If
            End If
            If whichboot = "3" Then
                If GlobaleVariabeln.Device4CmdType = 1 Then
                    cbxhexnewcmd.Checked = True
                Else
                    cbxhexnewcmd.Checked = False
                End If
            End If

            ' The text and the item list are both cleared before the new device's names are
            ' inserted, so names from the previous device are not kept.
            tbnewcmd.ResetText() ' Clear Command TB

            cbnewcmd.ResetText() 'Clear Command CB
            cbnewcmd.Items.Clear() 'Clear Items CBcmd
            'Add New Items from NewCbCommands to CBcmd

            If whichboot = "0" Then 'Input All Commands from CommandList 1 to CB

                ' Copies up to 20 command names in order. The first empty name, or Nothing, which
                ' VB compares as equal to "", ends the copy by setting i to 19 so that Next pushes
                ' it past the bound. For example, names "A", "B", "" give the items A and B, and
                ' the loop stops at i = 20.
                For i = 0 To 19 Step +1
                    If GlobaleVariabeln.Device1CmdName(i) <> "" Then
                        cbnewcmd.Items.Insert(i, GlobaleVariabeln.Device1CmdName(i))
                    Else
                        i = 19
                    End If

                Next
            End If

            If whichboot = "1" Then 'Input All Commands from CommandList 1 to CB
                cbnewcmd.ResetText() 'Clear Command CB 
                cbnewcmd.Items.Clear() 'Clear Items CBcmd

                For i = 0 To 19 Step +1
                    If GlobaleVariabeln.Device2CmdName(i) <> "" Then
                        cbnewcmd.Items.Insert(i, GlobaleVariabeln.Device2CmdName(i))
                    Else
                        i = 19
                    End If
                Next
            End If

            If whichboot = "2" Then 'Input All Commands from CommandList 1 to CB
                cbnewcmd.ResetText() 'Clear Command CB 
                cbnewcmd.Items.Clear() 'Clear Items CBcmd

                For i = 0 To 19 Step +1
                    If GlobaleVariabeln.Device3CmdName(i) <> "" Then
                        cbnewcmd.Items.Insert(i, GlobaleVariabeln.Device3CmdName(i))
                    Else
                        i = 19
                    End If
                Next
            End If
            If whichboot = "3" Then 'Input All Commands from CommandList 1 to CB
                cbnewcmd.ResetText() 'Clear Command CB 
                cbnewcmd.Items.Clear() 'Clear Items CBcmd

                For i = 0 To 19 Step +1
                    If GlobaleVariabeln.Device4CmdName(i) <> "" Then
                        cbnewcmd.Items.Insert(i, GlobaleVariabeln.Device4CmdName(i))
                    Else
                        i = 19
                    End If
                Next
            End If


            ' Port indexes 0–3 show the command selector, text and hex box and hide GPO. Boot and
            ' Shutdown rows also show their delay fields, and a Running row enables its
            ' sub-channel checkbox.
            If whichboot = "0" Or whichboot = "1" Or whichboot = "2" Or whichboot = "3" Then
                If whichtp = "Boot" Then
                    cbnewcmd.Visible = True
                    tbnewcmd.Visible = True
                    cbxhexnewcmd.Visible = True
                    mtbDelay.Visible = True
                    lbDelay.Visible = True
                    lbms.Visible = True
                    cbnewGPO.Visible = False
                ElseIf whichtp = "Shtd" Then
                    cbnewcmd.Visible = True
                    tbnewcmd.Visible = True
                    cbxhexnewcmd.Visible = True
                    mtbDelay.Visible = True
                    lbDelay.Visible = True
                    lbms.Visible = True
                    cbnewGPO.Visible = False
                ElseIf whichtp = "Run" Then
                    cbnewcmd.Visible = True
                    tbnewcmd.Visible = True
                    cbxhexnewcmd.Visible = True
                    cbnewGPO.Visible = False
                    cbxSubChannel.Enabled = True
                ElseIf whichtp = "Sub" Then
                    cbnewcmd.Visible = True
                    tbnewcmd.Visible = True
                    cbxhexnewcmd.Visible = True
                    cbnewGPO.Visible = False
                    ' Sub-channel command text and hex can only be edited while EditRunning is
                    ' set. Otherwise they are shown read-only.
                    If GlobaleVariabeln.EditRunning = True Then
                        tbnewcmd.Enabled = True
                        cbxhexnewcmd.Enabled = True
                    Else
                        tbnewcmd.Enabled = False
                        cbxhexnewcmd.Enabled = False
                    End If
                End If

            End If

            ' Port indexes 4 and 5 replace the command controls with the GPO combo. A Running row
            ' still enables its sub-channel checkbox here.
            If whichboot = "4" Or whichboot = "5" Then
                If whichtp = "Boot" Then
                    cbnewcmd.Visible = False
                    tbnewcmd.Visible = False
                    cbxhexnewcmd.Visible = False
                    mtbDelay.Visible = False
                    lbDelay.Visible = False
                    lbms.Visible = False
                    cbnewGPO.Visible = True
                ElseIf whichtp = "Shtd" Then
                    cbnewcmd.Visible = False
                    tbnewcmd.Visible = False
                    cbxhexnewcmd.Visible = False
                    mtbDelay.Visible = False
                    lbDelay.Visible = False
                    lbms.Visible = False
                    cbnewGPO.Visible = True
                ElseIf whichtp = "Run" Then
                    cbnewcmd.Visible = False
                    tbnewcmd.Visible = False
                    cbxhexnewcmd.Visible = False
                    cbnewGPO.Visible = True
                    cbxSubChannel.Enabled = True
                ElseIf whichtp = "Sub" Then
                    cbnewcmd.Visible = False
                    tbnewcmd.Visible = False
                    cbxhexnewcmd.Visible = False
                    cbnewGPO.Visible = True
                End If
            End If


        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Shows Running channel rows 1 to LaufnummerRun, which is the selected index plus one, and
    ''' resets and hides the rows above it. For example, index 2 shows rows 1–3 and resets rows 4–8.
    ''' Index -1 gives 0, so the first loop is skipped and all eight rows are reset.
    ''' </summary>
    Public Sub cbRunAnzChanged(sender As Object, e As EventArgs) Handles cbAnzCh.SelectedValueChanged, cbAnzCh.SelectedIndexChanged
        GlobaleVariabeln.LaufnummerRun = cbAnzCh.SelectedIndex + 1
        ' For each visible row, the same name scheme as cbPortEdited finds the main and
        ' sub-channel controls with the row's digit.
        For i = 1 To GlobaleVariabeln.LaufnummerRun Step +1
            'cbBZ Name und Anzahl gleich aufbauen
            Dim cbID As ComboBox = tpRun.Controls("cbRun" & i.ToString) 'cb RUN steht für Channel X
            Dim lbID As Label = tpRun.Controls("lbRun" & i.ToString) 'Lb Channel numeration
            Dim mtbID As MaskedTextBox = tpRun.Controls("mtbRunChannelName" & i.ToString) 'tb Channel Name
            Dim cbCmdID As ComboBox = tpRun.Controls("cbRunCommand" & i.ToString) 'Cb Channel Command
            Dim tbCmdID As TextBox = tpRun.Controls("tbRunCommand" & i.ToString) 'Tb Channel Command
            Dim cbx As CheckBox = tpRun.Controls("cbxRunHex" & i.ToString) 'cbx Channel Hex
            Dim cbGPoID As ComboBox = tpRun.Controls("cbRunGPO" & i.ToString) 'Cb GPO
            Dim rectshp1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer = tpRun.Controls("canvasRun")


            'Sub Channels
            Dim subCbID As ComboBox = tpRun.Controls("cbSub" & i.ToString) 'Cb Sub Channel
            Dim subcbx As CheckBox = tpRun.Controls("cbxSub" & i.ToString) 'cbx sub channel
            'tb, cbx, cb sub command
            Dim subcbCommand As ComboBox = tpRun.Controls("cbRunCommandSub" & i.ToString)
            Dim subtbCommand As TextBox = tpRun.Controls("tbRunCommandSub" & i.ToString)
            Dim subcbxHex As CheckBox = tpRun.Controls("cbxRunHexSub" & i.ToString)
            Dim subcbGPo As ComboBox = tpRun.Controls("cbRunSubGPO" & i.ToString)

            ' The outline shapes are held as separate fields in GlobaleVariabeln rather than
            ' looked up by name, so each row number maps to its own pair of fields.
            If i = 1 Then GlobaleVariabeln.rectshape1.visible = True : GlobaleVariabeln.rectshapesub1.visible = True
            If i = 2 Then GlobaleVariabeln.rectshape2.visible = True : GlobaleVariabeln.rectshapesub2.visible = True
            If i = 3 Then GlobaleVariabeln.rectshape3.visible = True : GlobaleVariabeln.rectshapesub3.visible = True
            If i = 4 Then GlobaleVariabeln.rectshape4.visible = True : GlobaleVariabeln.rectshapesub4.visible = True
            If i = 5 Then GlobaleVariabeln.rectshape5.visible = True : GlobaleVariabeln.rectshapesub5.visible = True
            If i = 6 Then GlobaleVariabeln.rectshape6.visible = True : GlobaleVariabeln.rectshapesub6.visible = True
            If i = 7 Then GlobaleVariabeln.rectshape7.visible = True : GlobaleVariabeln.rectshapesub7.visible = True
            If i = 8 Then GlobaleVariabeln.rectshape8.visible = True : GlobaleVariabeln.rectshapesub8.visible = True


            cbID.Visible = True
            lbID.Visible = True
            mtbID.Visible = True

            ' Port indexes above 3, the GPO entries, show the GPO combo. Indexes 0–3 and an empty
            ' selection (-1) show the command controls. This is the same rule cbPortEdited
            ' applies.
            If cbID.SelectedIndex > 3 Then
                cbCmdID.Visible = False
                tbCmdID.Visible = False
                cbx.Visible = False
                cbGPoID.Visible = True
            Else
                cbCmdID.Visible = True
                tbCmdID.Visible = True
                cbx.Visible = True
                cbGPoID.Visible = False
            End If

            'cbxSub Change
            subcbx.Visible = True
            subCbID.Visible = True
            ' The sub-channel row follows the same rule using its own port combo.
            If subCbID.SelectedIndex > 3 Then
                subcbCommand.Visible = False
                subtbCommand.Visible = False
                subcbxHex.Visible = False
                subcbGPo.Visible = True
            Else
                subcbCommand.Visible = True
                subtbCommand.Visible = True
                subcbxHex.Visible = True
                subcbGPo.Visible = False
            End If

            ' Only the command text and hex box depend on EditRunning. The command combo itself is
            ' left enabled.
            If GlobaleVariabeln.EditRunning Then
                tbCmdID.Enabled = True
                cbx.Enabled = True

            Else
                tbCmdID.Enabled = False
                cbx.Enabled = False
            End If


        Next

        'Werte zurücksetzen falls Anzahl heruntergestzt wird

        If GlobaleVariabeln.LaufnummerRun + 1 <= 8 Then
            ' Rows above the count are reset as well as hidden, so a channel removed by lowering
            ' the count does not keep its port or GPO choices when shown again.
            For a = GlobaleVariabeln.LaufnummerRun + 1 To 8 Step +1
                'Name und Anzahl gleich aufbauen
                Dim cbID As ComboBox = tpRun.Controls("cbRun" & a.ToString) 'cb RUN steht für Channel X
                Dim lbID As Label = tpRun.Controls("lbRun" & a.ToString) 'Lb Channel numeration
                Dim mtbID As MaskedTextBox = tpRun.Controls("mtbRunChannelName" & a.ToString) 'tb Channel Name
                Dim cbCmdID As ComboBox = tpRun.Controls("cbRunCommand" & a.ToString) 'Cb Channel Command
                Dim tbCmdID As TextBox = tpRun.Controls("tbRunCommand" & a.ToString) 'Tb Channel Command
                Dim cbx As CheckBox = tpRun.Controls("cbxRunHex" & a.ToString) 'cbx Channel Hex
                Dim cbGPoID As ComboBox = tpRun.Controls("cbRunGPO" & a.ToString) 'Cb GPO
                'Sub Channels
                Dim subCbID As ComboBox = tpRun.Controls("cbSub" & a.ToString) 'Cb Sub Channel
                Dim subcbx As CheckBox = tpRun.Controls("cbxSub" & a.ToString) 'cbx sub channel
                'tb, cbx, cb sub command
                Dim subcbCommand As ComboBox = tpRun.Controls("cbRunCommandSub" & a.ToString)
                Dim subtbCommand As TextBox = tpRun.Controls("tbRunCommandSub" & a.ToString)
                Dim subcbxHex As CheckBox = tpRun.Controls("cbxRunHexSub" & a.ToString)
                Dim subcbGPo As ComboBox = tpRun.Controls("cbRunSubGPO" & a.ToString)

                ' Unchecking the sub-channel checkbox raises cbxSubChanged, which clears the sub
                ' row. Setting cbRun and cbSub to -1 raises cbPortEdited, whose -1 case clears
                ' that row's command boxes.
                subcbx.Checked = False
                subcbx.Enabled = False
                cbGPoID.SelectedIndex = -1
                subcbGPo.SelectedIndex = -1
                cbID.SelectedIndex = -1
                subCbID.SelectedIndex = -1

                cbID.Visible = False
                lbID.Visible = False
                mtbID.Visible = False
                cbCmdID.Visible = False
                tbCmdID.Visible = False
                cbx.Visible = False
                cbGPoID.Visible = False
                subCbID.Visible = False
                subcbx.Visible = False
                subcbCommand.Visible = False
                subtbCommand.Visible = False
                subcbxHex.Visible = False
                subcbGPo.Visible = False

                ' The outline shapes for rows that are now hidden are hidden as well.
                If a = 1 Then GlobaleVariabeln.rectshape1.visible = False : GlobaleVariabeln.rectshapesub1.visible = False
                If a = 2 Then GlobaleVariabeln.rectshape2.visible = False : GlobaleVariabeln.rectshapesub2.visible = False
                If a = 3 Then GlobaleVariabeln.rectshape3.visible = False : GlobaleVariabeln.rectshapesub3.visible = False
                If a = 4 Then GlobaleVariabeln.rectshape4.visible = False : GlobaleVariabeln.rectshapesub4.visible = False
                If a = 5 Then GlobaleVariabeln.rectshape5.visible = False : GlobaleVariabeln.rectshapesub5.visible = False
                If a = 6 Then GlobaleVariabeln.rectshape6.visible = False : GlobaleVariabeln.rectshapesub6.visible = False
                If a = 7 Then GlobaleVariabeln.rectshape7.visible = False : GlobaleVariabeln.rectshapesub7.visible = False
                If a = 8 Then GlobaleVariabeln.rectshape8.visible = False : GlobaleVariabeln.rectshapesub8.visible = False


            Next

        End If


    End Sub


    ''' <summary>
    ''' Turns a Running row's sub-channel on or off. The handler is wired to both CheckStateChanged
    ''' and CheckedChanged, so it runs twice for each toggle, and each branch repeats cleanly
    ''' because the item list is cleared before it is rebuilt.
    ''' </summary>
    Private Sub cbxSubChanged(sender As Object, e As EventArgs) Handles cbxSub1.CheckStateChanged, cbxSub1.CheckedChanged, cbxSub2.CheckStateChanged, cbxSub2.CheckedChanged, cbxSub3.CheckStateChanged, cbxSub3.CheckedChanged, cbxSub4.CheckStateChanged, cbxSub4.CheckedChanged, cbxSub5.CheckStateChanged, cbxSub5.CheckedChanged, cbxSub6.CheckStateChanged, cbxSub6.CheckedChanged, cbxSub7.CheckStateChanged, cbxSub7.CheckedChanged, cbxSub8.CheckStateChanged, cbxSub8.CheckedChanged
        Dim whichChannel As String = sender.Name.ToString

        Dim subtbCommand As ComboBox
        Dim subtbCommandText As TextBox
        Dim subcbxHex As CheckBox
        Dim subcbGPo As ComboBox
        Dim cbnewGPO As ComboBox

        Dim state As Boolean = sender.Checked
        ' The last character of the name gives the channel digit, for example "3" from cbxSub3.
        whichChannel = whichChannel(whichChannel.Length - 1)


        ' subtbCommand holds the ComboBox cbRunCommandSubN, subtbCommandText holds the TextBox,
        ' subcbGPo holds the sub port combo cbSubN, and cbnewGPO holds the sub GPO combo
        ' cbRunSubGPON.
        subtbCommand = tpRun.Controls("cbRunCommandSub" & whichChannel)
        subtbCommandText = tpRun.Controls("tbRunCommandSub" & whichChannel)
        subcbxHex = tpRun.Controls("cbxRunHexSub" & whichChannel)
        subcbGPo = tpRun.Controls("cbSub" & whichChannel)
        cbnewGPO = tpRun.Controls("cbRunSubGPO" & whichChannel)

        If state = True Then
            ' Clearing the port list first stops the second event call from adding the six entries
            ' again. Indexes 0–3 are the RS and Ethernet ports and indexes 4–5 are GPO, which is
            ' the index rule the other handlers test.
            subcbGPo.Items.Clear()
            subtbCommand.Enabled = True
            subcbGPo.Enabled = True
            subcbGPo.Items.Add("RS-1")
            subcbGPo.Items.Add("RS-2")
            subcbGPo.Items.Add("Eth. 1")
            subcbGPo.Items.Add("Eth. 2")
            subcbGPo.Items.Add("GPO 1")
            subcbGPo.Items.Add("GPO 2")
            ' After Items.Clear the port combo has no selection, so this leaves the text and hex
            ' box disabled. They are enabled later by cbPortEdited when a sub port is picked while
            ' EditRunning is set.
            If GlobaleVariabeln.EditRunning And subcbGPo.SelectedIndex > -1 Then
                subtbCommandText.Enabled = True
                subcbxHex.Enabled = True
            Else
                subtbCommandText.Enabled = False
                subcbxHex.Enabled = False
            End If
        Else
            ' Turning the sub-channel off clears its port, GPO and command lists and disables
            ' them. It also puts back the command layout (command controls shown, GPO hidden), so
            ' turning it on again starts from that view.
            subcbGPo.SelectedIndex = -1
            cbnewGPO.SelectedIndex = -1
            cbnewGPO.ResetText()
            subcbGPo.ResetText()
            subtbCommand.ResetText()
            subcbGPo.Items.Clear()
            subtbCommand.Items.Clear()

            subtbCommand.Enabled = False
            subcbGPo.Enabled = False
            subtbCommandText.Enabled = False
            subcbxHex.Checked = False
            subcbxHex.Enabled = False
            subtbCommand.Visible = True
            subtbCommandText.Visible = True
            subcbxHex.Visible = True
            cbnewGPO.Visible = False
        End If

    End Sub
    'Serach Synora
    Private Sub btnSearchSynora_Click(sender As Object, e As EventArgs) Handles btnSearchSynora.Click
        ' The search call runs before its result is read. The Ethernet and IP buttons stay
        ' disabled during the search, and btnSetIPArvigo is not enabled again by this handler.
        btnSetIPArvigo.Enabled = False
        btnSearchSynora.Enabled = False
        btnSetEth1new.Enabled = False
        btnGetEth1.Enabled = False
        btnSetEth2new.Enabled = False
        btnGetEth2.Enabled = False
        btnSetxPicoIP.Enabled = False
        xPico.SearchSynora()
        btnSearchSynora.Enabled = True
        ' Values fetched for the previous device are cleared whatever the search finds.
        tbEth1IPGet.Text = ""
        tbEth2IPGet.Text = ""
        tbEth1PortGet.Text = ""
        tbEth2PortGet.Text = ""
        cbEth1ProtocolGet.SelectedIndex = -1
        cbEth2ProtocolGet.SelectedIndex = -1
        ' The Get buttons need only a found device. Each Set button also needs its IP mask to be
        ' complete, meaning every required position is filled.
        If GlobaleVariabeln.SynoraFound Then
            btnGetEth1.Enabled = True
            btnGetEth2.Enabled = True
            If mtbIPxPicoNew.MaskCompleted Then
                btnSetxPicoIP.Enabled = True
            End If
            If mtbIPDSPEth1New.MaskCompleted Then
                btnSetEth1new.Enabled = True
            End If
            If mtbIPDSPEth2New.MaskCompleted Then
                btnSetEth2new.Enabled = True
            End If
        End If

    End Sub

End Class
