' Keeps the device selection on the Start form in step with its Boot, Shutdown and Run command
' tabs. LoadDB copies the four device comboboxes into shared globals, reloads command lists for
' any device whose id changed, and clears every command row bound to a changed device. The event
' handlers work out a tab and row number from the sending control's name, then fetch sibling
' controls by building names such as "tbBootCommand" & row, so they depend on that naming scheme.
' Other handlers fill a row's command textbox from Device1Cmd to Device4Cmd, set its length limit
' from the hex checkbox, rotate the screen preview and open or close the serial port spSynora.
Partial Public Class Start
    Inherits System.Windows.Forms.Form

    'Load the Data from the database into globale Variables
    Private Sub LoadDB()
        'Load Devices (deviceIDx)
        deviceid1 = cbDev1.SelectedValue
        deviceid2 = cbDev2.SelectedValue
        deviceid3 = cbDev3.SelectedValue
        deviceid4 = cbDev4.SelectedValue

        'Load Device name
        Device1 = cbDev1.Text
        Device2 = cbDev2.Text
        Device3 = cbDev3.Text
        Device4 = cbDev4.Text

        'Load device name in the Load Dialog
        lbBootDevice1.Text = Device1
        lbShtdDevice1.Text = Device1
        lbRunDevice1.Text = Device1
        lbBootDevice2.Text = Device2
        lbShtdDevice2.Text = Device2
        lbRunDevice2.Text = Device2
        lbBootDevice3.Text = Device3
        lbShtdDevice3.Text = Device3
        lbRunDevice3.Text = Device3
        lbBootDevice4.Text = Device4
        lbShtdDevice4.Text = Device4
        lbRunDevice4.Text = Device4

        'Load lists and informations from the devices selected
        If deviceid1 = deviceid1_old Then
            dev1_change = False
        Else
            ' A new id is stored in deviceid1_old, so a later LoadDB with the same selection
            ' counts as unchanged. Dev1_selected is cleared and the device's command list and
            ' hex/ascii settings are reloaded, each in its own Try, so a failure in one neither
            ' skips the other nor aborts LoadDB.
            dev1_change = True
            deviceid1_old = deviceid1
            Dev1_selected = False
            Try
                LoadDevice1CmdCombobox(deviceid1, cbCmdDev1)
            Catch ex As Exception

            End Try
            Try
                LoadDevice1HexAscii(deviceid1)
            Catch ex As Exception

            End Try
        End If
        ' Devices 2 to 4 repeat the same compare, store and reload steps with their own globals
        ' and comboboxes; the change flags set here decide which rows the loops below clear.
        If deviceid2 = deviceid2_old Then
            dev2_change = False
        Else
            dev2_change = True
            deviceid2_old = deviceid2
            Dev2_selected = False
            Try
                LoadDevice2CmdCombobox(deviceid2, cbCmdDev2)
            Catch ex As Exception

            End Try
            Try
                LoadDevice2HexAscii(deviceid2)
            Catch ex As Exception

            End Try
        End If
        If deviceid3 = deviceid3_old Then
            dev3_change = False
        Else
            dev3_change = True
            deviceid3_old = deviceid3
            Dev3_selected = False
            Try
                LoadDevice3CmdCombobox(deviceid3, cbCmdDev3)
            Catch ex As Exception

            End Try
            Try
                LoadDevice3HexAscii(deviceid3)
            Catch ex As Exception

            End Try
        End If
        If deviceid4 = deviceid4_old Then
            dev4_change = False
        Else
            dev4_change = True
            deviceid4_old = deviceid4
            Dev4_selected = False
            Try
                LoadDevice4CmdCombobox(deviceid4, cbCmdDev4)
            Catch ex As Exception

            End Try
            Try
                LoadDevice4HexAscii(deviceid4)
            Catch ex As Exception

            End Try
        End If

        'Reset the boot-commands if the device combobox has changed
        Dim VarCbCommandHex As CheckBox
        Dim VarPageBoot As Boolean
        Dim VarCbCommand As ComboBox
        Dim VarTbCommand As TextBox
        Dim VarCbSub As CheckBox
        Dim VarCbSubCombo As ComboBox

        VarPageBoot = True
        ' Each boot row n has a device combo cbBoot n whose index 0 to 3 picks devices 1 to 4. The
        ' row is kept only if that device is unchanged, and index 4 or 5 always keeps it; any
        ' other index, including -1 for no selection, leaves VarPageBoot True and clears the row.
        ' Example: device 2 changed and rows 1 to 3 pick indices 1, 0, 4, so only row 1 is
        ' cleared. A row number above the existing rows returns Nothing from Controls.Item and the
        ' SelectedIndex read throws outside any Try.
        For Runnumber = 1 To LaufnummerBoot

            'loop through the commands in boot tab for device change
            VarPageBoot = True
            VarCbCommand = tpBoot.Controls.Item("cbBoot" & Runnumber)

            If VarCbCommand.SelectedIndex = 0 Then
                If dev1_change = False Then VarPageBoot = False
            ElseIf VarCbCommand.SelectedIndex = 1 Then
                If dev2_change = False Then VarPageBoot = False
            ElseIf VarCbCommand.SelectedIndex = 2 Then
                If dev3_change = False Then VarPageBoot = False
            ElseIf VarCbCommand.SelectedIndex = 3 Then
                If dev4_change = False Then VarPageBoot = False
            ElseIf VarCbCommand.SelectedIndex = 4 Then
                VarPageBoot = False
            ElseIf VarCbCommand.SelectedIndex = 5 Then
                VarPageBoot = False
            End If

            If VarPageBoot Then
                ' Clearing puts the device combo back to no selection, empties the command
                ' textbox, unchecks hex and empties the command combo, all fetched by name from
                ' tpBoot.
                VarCbCommand.SelectedIndex = -1
                VarTbCommand = tpBoot.Controls.Item("tbBootCommand" & Runnumber)
                VarTbCommand.ResetText()
                VarCbCommandHex = tpBoot.Controls.Item("cbxBootHex" & Runnumber)
                VarCbCommandHex.Checked = False
                VarCbCommand = tpBoot.Controls.Item("cbBootCommand" & Runnumber)
                VarCbCommand.ResetText()
                VarCbCommand.Items.Clear()
            End If
        Next

        ' Shutdown rows follow the same rule with the cbShtd, tbShtdCommand, cbxShtdHex and
        ' cbShtdCommand controls, up to LaufnummerShtd.
        For Runnumber = 1 To LaufnummerShtd

            VarPageBoot = True
            VarCbCommand = tpShtd.Controls.Item("cbShtd" & Runnumber)

            If VarCbCommand.SelectedIndex = 0 Then
                If dev1_change = False Then VarPageBoot = False
            ElseIf VarCbCommand.SelectedIndex = 1 Then
                If dev2_change = False Then VarPageBoot = False
            ElseIf VarCbCommand.SelectedIndex = 2 Then
                If dev3_change = False Then VarPageBoot = False
            ElseIf VarCbCommand.SelectedIndex = 3 Then
                If dev4_change = False Then VarPageBoot = False
            ElseIf VarCbCommand.SelectedIndex = 4 Then
                VarPageBoot = False
            ElseIf VarCbCommand.SelectedIndex = 5 Then
                VarPageBoot = False
            End If

            If VarPageBoot Then

                VarCbCommand.SelectedIndex = -1
                VarTbCommand = tpShtd.Controls.Item("tbShtdCommand" & Runnumber)
                VarTbCommand.ResetText()
                VarCbCommandHex = tpShtd.Controls.Item("cbxShtdHex" & Runnumber)
                VarCbCommandHex.Checked = False
                VarCbCommand = tpShtd.Controls.Item("cbShtdCommand" & Runnumber)
                VarCbCommand.ResetText()
                VarCbCommand.Items.Clear()
            End If
        Next

        For Runnumber = 1 To LaufnummerRun

            VarPageBoot = True
            ' VarCbSubCombo first holds the row's device combo "cbRun", which decides clearing of
            ' the main command. The row's sub command is then decided by its own combo "cbSub".
            VarCbSubCombo = tpRun.Controls.Item("cbRun" & Runnumber)

            If VarCbSubCombo.SelectedIndex = 0 Then
                If dev1_change = False Then VarPageBoot = False
            ElseIf VarCbSubCombo.SelectedIndex = 1 Then
                If dev2_change = False Then VarPageBoot = False
            ElseIf VarCbSubCombo.SelectedIndex = 2 Then
                If dev3_change = False Then VarPageBoot = False
            ElseIf VarCbSubCombo.SelectedIndex = 3 Then
                If dev4_change = False Then VarPageBoot = False
            ElseIf VarCbSubCombo.SelectedIndex = 4 Then
                VarPageBoot = False
            ElseIf VarCbSubCombo.SelectedIndex = 5 Then
                VarPageBoot = False
            End If

            If VarPageBoot Then

                VarCbSubCombo.SelectedIndex = -1
                VarTbCommand = tpRun.Controls.Item("tbRunCommand" & Runnumber)
                VarTbCommand.ResetText()
                VarCbSub = tpRun.Controls.Item("cbxRunHex" & Runnumber)
                VarCbSub.Checked = False
                VarCbCommand = tpRun.Controls.Item("cbRunCommand" & Runnumber)
                VarCbCommand.ResetText()
                VarCbCommand.Items.Clear()
            End If

            ' VarPageBoot restarts at True so the main command's result does not carry over; the
            ' sub command can be cleared while the main one is kept, or the other way round.
            VarPageBoot = True
            VarCbSubCombo = tpRun.Controls.Item("cbSub" & Runnumber)

            If VarCbSubCombo.SelectedIndex = 0 Then
                If dev1_change = False Then VarPageBoot = False
            ElseIf VarCbSubCombo.SelectedIndex = 1 Then
                If dev2_change = False Then VarPageBoot = False
            ElseIf VarCbSubCombo.SelectedIndex = 2 Then
                If dev3_change = False Then VarPageBoot = False
            ElseIf VarCbSubCombo.SelectedIndex = 3 Then
                If dev4_change = False Then VarPageBoot = False
            ElseIf VarCbSubCombo.SelectedIndex = 4 Then
                VarPageBoot = False
            ElseIf VarCbSubCombo.SelectedIndex = 5 Then
                VarPageBoot = False
            End If

            If VarPageBoot Then

                ' Clearing a sub command also unchecks cbxSub n on top of the four steps used for
                ' the main command.
                VarCbSub = tpRun.Controls.Item("cbxSub" & Runnumber)
                VarCbSub.Checked = False
                VarCbSubCombo = tpRun.Controls.Item("cbSub" & Runnumber)
                VarCbSubCombo.SelectedIndex = -1

                VarTbCommand = tpRun.Controls.Item("tbRunCommandSub" & Runnumber)
                VarTbCommand.ResetText()
                VarCbCommandHex = tpRun.Controls.Item("cbxRunHexSub" & Runnumber)
                VarCbCommandHex.Checked = False
                VarCbCommand = tpRun.Controls.Item("cbRunCommandSub" & Runnumber)
                VarCbCommand.ResetText()
                VarCbCommand.Items.Clear()
            End If
        Next

    End Sub

    ''' <summary>
    ''' Row creation happens in GUI.AddBootCommand; this handler and the remove handler below only
    ''' forward the click.
    ''' </summary>
    Private Sub btnAddBootCmd_Click(sender As Object, e As EventArgs) Handles btnAddBootCmd.Click
        'Add a command to the Boot Tab

        GUI.AddBootCommand()

    End Sub

    Public Sub btnRemoveBootCmd_Click(sender As Object, e As EventArgs) Handles btnRemoveBootCmd.Click
        GUI.RemoveBootCommand()
    End Sub

    ''' <summary>
    ''' Bound to both SelectedValueChanged and SelectedIndexChanged of each command combo, so one
    ''' pick runs it twice, and the second run writes the same text again.
    ''' </summary>
    Sub cbPortChanged(sender As Object, e As EventArgs) Handles cbBootCommand1.SelectedValueChanged, cbBootCommand1.SelectedIndexChanged, cbRunCommand8.SelectedValueChanged, cbRunCommand8.SelectedIndexChanged, cbRunCommand7.SelectedValueChanged, cbRunCommand7.SelectedIndexChanged, cbRunCommand6.SelectedValueChanged, cbRunCommand6.SelectedIndexChanged, cbRunCommand5.SelectedValueChanged, cbRunCommand5.SelectedIndexChanged, cbRunCommand4.SelectedValueChanged, cbRunCommand4.SelectedIndexChanged, cbRunCommand1.SelectedValueChanged, cbRunCommand1.SelectedIndexChanged, cbShtdCommand1.SelectedValueChanged, cbShtdCommand1.SelectedIndexChanged, cbRunCommand3.SelectedValueChanged, cbRunCommand3.SelectedIndexChanged, cbRunCommand2.SelectedValueChanged, cbRunCommand2.SelectedIndexChanged, cbRunCommandSub8.SelectedValueChanged, cbRunCommandSub8.SelectedIndexChanged, cbRunCommandSub7.SelectedValueChanged, cbRunCommandSub7.SelectedIndexChanged, cbRunCommandSub6.SelectedValueChanged, cbRunCommandSub6.SelectedIndexChanged, cbRunCommandSub5.SelectedValueChanged, cbRunCommandSub5.SelectedIndexChanged, cbRunCommandSub4.SelectedValueChanged, cbRunCommandSub4.SelectedIndexChanged, cbRunCommandSub1.SelectedValueChanged, cbRunCommandSub1.SelectedIndexChanged, cbRunCommandSub3.SelectedValueChanged, cbRunCommandSub3.SelectedIndexChanged, cbRunCommandSub2.SelectedValueChanged, cbRunCommandSub2.SelectedIndexChanged
        'Change command if input/run device is changed

        Dim sender_name As String
        Dim cbNameSplit As String
        Dim cbNumber As Integer

        Dim cbCommand As TextBox = Nothing
        Dim cbCommandCombo As ComboBox = Nothing
        Dim cbDevice As ComboBox = Nothing

        ' Any exception, such as a NullReferenceException when the tab matches none of the four
        ' branches and cbDevice stays Nothing, is swallowed with no message.
        Try

            'get the name of the Control from sender Property 
            sender_name = sender.Name.ToString
            ' Characters 2 to 5 give the tab: "Boot" and "Shtd" as they are, while "RunC" becomes
            ' "Run", or "Sub" when the name is longer than 13 characters, as cbRunCommandSub1.
            cbNameSplit = sender_name.Substring(2, 4)

            If cbNameSplit.Substring(0, 3) = "Run" Then
                cbNameSplit = "Run"
                If sender_name.Length > 13 Then
                    cbNameSplit = "Sub"
                End If
            End If
            ' The first "n" lies in Command for boot and shutdown names but in Run for run names,
            ' so the offsets below differ. Traces: cbBootCommand1 (14 chars) has n at 11 and takes
            ' char 13, "1"; cbBootCommand10 (15) takes Substring(13, 2), "10"; cbRunCommand1 (13)
            ' has n at 4 and takes char 12; cbRunCommandSub1 (16) takes its last char.
            cbNumber = sender_name.IndexOf("n")

            If sender_name.Length > 14 Then
                If sender_name.Length = 16 Then
                    ' Name length means xx Sub     x is detected
                    sender_name = sender_name(sender_name.Length - 1)
                Else
                    ' Name length means xx XXXX xx is detected
                    sender_name = sender_name.Substring(cbNumber + 2, 2)
                End If
            ElseIf sender_name.Length = 13 Then
                ' Name length means xx SubX     x is detected
                sender_name = sender_name(cbNumber + 8)
            Else
                ' Name length means xx XXXX     x is detected
                sender_name = sender_name(cbNumber + 2)
            End If

            ' If form source of the Control are boot run or so... then
            If cbNameSplit = "Boot" Then
                ' Each branch fetches the row's command textbox, command combo and device combo
                ' from the tab page that holds the row; sub commands use the tbRunCommandSub,
                ' cbRunCommandSub and cbSub names.
                cbCommand = tpBoot.Controls.Item("tb" & cbNameSplit & "Command" & sender_name)
                cbCommandCombo = tpBoot.Controls.Item("cb" & cbNameSplit & "Command" & sender_name)
                cbDevice = tpBoot.Controls.Item("cb" & cbNameSplit & sender_name)
            ElseIf cbNameSplit = "Shtd" Then
                cbCommand = tpShtd.Controls.Item("tb" & cbNameSplit & "Command" & sender_name)
                cbCommandCombo = tpShtd.Controls.Item("cb" & cbNameSplit & "Command" & sender_name)
                cbDevice = tpShtd.Controls.Item("cb" & cbNameSplit & sender_name)
            ElseIf cbNameSplit = "Run" Then
                cbCommand = tpRun.Controls.Item("tb" & cbNameSplit & "Command" & sender_name)
                cbCommandCombo = tpRun.Controls.Item("cb" & cbNameSplit & "Command" & sender_name)
                cbDevice = tpRun.Controls.Item("cb" & cbNameSplit & sender_name)
            ElseIf cbNameSplit = "Sub" Then
                cbCommand = tpRun.Controls.Item("tbRunCommandSub" & sender_name)
                cbCommandCombo = tpRun.Controls.Item("cbRunCommandSub" & sender_name)
                cbDevice = tpRun.Controls.Item("cb" & cbNameSplit & sender_name)
            End If


            ' The device combo's index 0 to 3 chooses which device's command table is read, at the
            ' position of the picked command name. With index 4, 5 or -1 none of these blocks runs
            ' and the textbox keeps its text.
            If cbDevice.SelectedIndex = 0 Then
                cbCommand.ResetText()
                cbCommand.Text = Device1Cmd(cbCommandCombo.SelectedIndex)
            End If
            If cbDevice.SelectedIndex = 1 Then
                cbCommand.ResetText()
                cbCommand.Text = Device2Cmd(cbCommandCombo.SelectedIndex)
            End If
            If cbDevice.SelectedIndex = 2 Then
                cbCommand.ResetText()
                cbCommand.Text = Device3Cmd(cbCommandCombo.SelectedIndex)
            End If
            If cbDevice.SelectedIndex = 3 Then
                cbCommand.ResetText()
                cbCommand.Text = Device4Cmd(cbCommandCombo.SelectedIndex)
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only where it is attached with AddHandler. It expects a
    ''' sender name of two letters, tab, row, underscore and device digit.
    ''' </summary>
    Sub rbPortChanged(sender As Object, e As EventArgs)
        'change command if device is changed

        Dim sender_name As String
        Dim cbNameSplit As String
        Dim cbNameSplit2 As String
        Dim cbNumber As Integer

        Dim cbCommandCombo As ComboBox = Nothing
        Dim cbCommand As TextBox = Nothing
        Dim cbHexAsciiCheck As CheckBox = Nothing

        Try

            'get the name of the Control from sender Property 
            sender_name = sender.Name.ToString
            cbNameSplit = sender_name.Substring(2, 4)

            If cbNameSplit.Substring(0, 3) = "Run" Then
                cbNameSplit = "Run"
            End If
            cbNameSplit2 = sender_name
            ' Example: rbBoot3_2 (9 chars) has the underscore at 7, so the row is char 6, "3", and
            ' cbNameSplit2 becomes char 8, "2". A name longer than 9, as rbBoot12_1, takes the two
            ' chars before the underscore.
            cbNumber = sender_name.IndexOf("_")

            If sender_name.Length > 9 Then
                ' Name length means xx XXXX xx is detected
                sender_name = sender_name.Substring(cbNumber - 2, 2)
            Else
                ' Name length means xx XXXX     x is detected
                sender_name = sender_name(cbNumber - 1)
            End If

            cbNameSplit2 = cbNameSplit2(cbNumber + 1)

            If cbNameSplit = "Boot" Then
                cbCommandCombo = tpBoot.Controls.Item("cb" & cbNameSplit & "Command" & sender_name)
                cbCommand = tpBoot.Controls.Item("tb" & cbNameSplit & "Command" & sender_name)
                ' There is no Sub branch here, so a run row always means its main command
                ' controls.
                cbHexAsciiCheck = tpBoot.Controls.Item("cbx" & cbNameSplit & "Hex" & sender_name)
            ElseIf cbNameSplit = "Shtd" Then
                cbCommandCombo = tpShtd.Controls.Item("cb" & cbNameSplit & "Command" & sender_name)
                cbCommand = tpShtd.Controls.Item("tb" & cbNameSplit & "Command" & sender_name)
                cbHexAsciiCheck = tpShtd.Controls.Item("cbx" & cbNameSplit & "Hex" & sender_name)
            ElseIf cbNameSplit = "Run" Then
                cbCommandCombo = tpRun.Controls.Item("cb" & cbNameSplit & "Command" & sender_name)
                cbCommand = tpRun.Controls.Item("tb" & cbNameSplit & "Command" & sender_name)
                cbHexAsciiCheck = tpRun.Controls.Item("cbx" & cbNameSplit & "Hex" & sender_name)
            End If


            ' Only device digits 1 and 2 are handled. The hex checkbox is checked when that
            ' device's CmdType is 1, and when its value changes this fires cbxCheckChanged, which
            ' sets the textbox limit to 200 or 40.
            If cbNameSplit2 = "1" Then
                If Device1CmdType = 1 Then
                    cbHexAsciiCheck.Checked = True
                Else
                    cbHexAsciiCheck.Checked = False
                End If
            End If
            If cbNameSplit2 = "2" Then
                If Device2CmdType = 1 Then
                    cbHexAsciiCheck.Checked = True
                Else
                    cbHexAsciiCheck.Checked = False
                End If
            End If

            ' The old command text and list belong to the previous device, so both are dropped
            ' before the refill.
            cbCommand.ResetText()

            cbCommandCombo.ResetText()
            cbCommandCombo.Items.Clear()

            If cbNameSplit2 = "1" Then
                ' Names are copied from index 0 up to the first empty entry, at most 20; setting
                ' cmdAdd to 19 makes Next step past the limit and end the loop. Example: entries 0
                ' to 2 filled and 3 empty give three items. Insert at cmdAdd acts as an append
                ' because the indices stay contiguous.
                For cmdAdd = 0 To 19
                    If Device1CmdName(cmdAdd) <> "" Then
                        cbCommandCombo.Items.Insert(cmdAdd, Device1CmdName(cmdAdd))
                    Else
                        cmdAdd = 19
                    End If
                Next

            End If

            If cbNameSplit2 = "2" Then
                cbCommandCombo.ResetText()
                cbCommandCombo.Items.Clear()

                For cmdAdd = 0 To 19
                    If Device2CmdName(cmdAdd) <> "" Then
                        cbCommandCombo.Items.Insert(cmdAdd, Device2CmdName(cmdAdd))
                    Else
                        cmdAdd = 19
                    End If
                Next

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Run rows handle both CheckedChanged and CheckStateChanged, so a click runs it twice with the
    ''' same result; boot and shutdown row 1 handle only CheckedChanged.
    ''' </summary>
    Sub cbxCheckChanged(sender As Object, e As EventArgs) Handles cbxBootHex1.CheckedChanged, cbxShtdHex1.CheckedChanged, cbxRunHex1.CheckedChanged, cbxRunHex1.CheckStateChanged, cbxRunHexSub1.CheckStateChanged, cbxRunHexSub1.CheckedChanged, cbxRunHexSub8.CheckStateChanged, cbxRunHexSub8.CheckedChanged, cbxRunHex8.CheckStateChanged, cbxRunHex8.CheckedChanged, cbxRunHexSub7.CheckStateChanged, cbxRunHexSub7.CheckedChanged, cbxRunHex7.CheckStateChanged, cbxRunHex7.CheckedChanged, cbxRunHexSub6.CheckStateChanged, cbxRunHexSub6.CheckedChanged, cbxRunHex6.CheckStateChanged, cbxRunHex6.CheckedChanged, cbxRunHexSub5.CheckStateChanged, cbxRunHexSub5.CheckedChanged, cbxRunHex5.CheckStateChanged, cbxRunHex5.CheckedChanged, cbxRunHexSub4.CheckStateChanged, cbxRunHexSub4.CheckedChanged, cbxRunHex4.CheckStateChanged, cbxRunHex4.CheckedChanged, cbxRunHexSub3.CheckStateChanged, cbxRunHexSub3.CheckedChanged, cbxRunHex3.CheckStateChanged, cbxRunHex3.CheckedChanged, cbxRunHexSub2.CheckStateChanged, cbxRunHexSub2.CheckedChanged, cbxRunHex2.CheckStateChanged, cbxRunHex2.CheckedChanged
        'change the maximum command length if hex is checked

        Dim sender_name As String
        Dim cbNameSplit As String
        Dim cbNumber As Integer

        Dim cbCommand As TextBox = Nothing

        Try

            'get the name of the Control from sender Property 
            sender_name = sender.Name.ToString
            ' Characters 3 to 6, after the cbx prefix, give the tab; a run name is the main row
            ' when it is exactly 10 characters, as cbxRunHex1, and the sub row otherwise, as
            ' cbxRunHexSub1.
            cbNameSplit = sender_name.Substring(3, 4)

            If cbNameSplit.Substring(0, 3) = "Run" Then
                If sender_name.Length = 10 Then
                    cbNameSplit = "Run"
                Else
                    cbNameSplit = "RunSub"
                End If
            End If
            ' The row number is found from the first "e", which is in Hex. Traces: cbxBootHex1
            ' (11) has e at 8 and takes char 10; cbxRunHex1 (10) has e at 7 and takes char 9;
            ' cbxRunHexSub1 (13) takes char 12; other lengths, as cbxBootHex10 (12), take two
            ' chars from e + 2.
            cbNumber = sender_name.IndexOf("e")

            If sender_name.Length = 11 Then
                sender_name = sender_name.Substring(cbNumber + 2, 1)
            ElseIf sender_name.Length = 10 Then
                sender_name = sender_name(cbNumber + 2)
            ElseIf sender_name.Length = 13 Then
                sender_name = sender_name(cbNumber + 5)
            Else
                sender_name = sender_name.Substring(cbNumber + 2, 2)
            End If

            If cbNameSplit = "Boot" Then
                cbCommand = tpBoot.Controls.Item("tb" & cbNameSplit & "Command" & sender_name)
            ElseIf cbNameSplit = "Shtd" Then
                cbCommand = tpShtd.Controls.Item("tb" & cbNameSplit & "Command" & sender_name)
            ElseIf cbNameSplit = "Run" Then
                cbCommand = tpRun.Controls.Item("tb" & cbNameSplit & "Command" & sender_name)
            ElseIf cbNameSplit = "RunSub" Then
                cbCommand = tpRun.Controls.Item("tbRunCommandSub" & sender_name)
            End If

            ' sender.checked is read late-bound, so this needs a sender with a Checked property.
            ' Hex commands may be 200 characters and plain ones 40; lowering MaxLength does not
            ' shorten text already in the box.
            If sender.checked = True Then
                cbCommand.MaxLength = 200
            Else
                cbCommand.MaxLength = 40
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Shutdown rows are added and removed by the GUI module, in the same way as the boot buttons.
    ''' </summary>
    Private Sub btnAddShtdCmd_Click(sender As Object, e As EventArgs) Handles btnAddShtdCmd.Click
        GUI.AddShtdCommand()
    End Sub

    Private Sub btnRemoveShtdCmd_Click(sender As Object, e As EventArgs) Handles btnRemoveShtdCmd.Click
        GUI.RemoveShtdCommand()
    End Sub

    ''' <summary>
    ''' The combo index counts quarter turns and GlobaleVariabeln.DispRotation holds the index the
    ''' image currently shows, so only the difference is applied, to the image in place. Example:
    ''' from 3 to 1 gives two 90-degree clockwise turns; from 0 to 2 gives two 270-degree turns.
    ''' </summary>
    Private Sub cbDispRotation_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbDispRotation.SelectedIndexChanged
        Dim DispRotation As Integer
        DispRotation = cbDispRotation.SelectedIndex
        Dim Counter As Integer
        If DispRotation < GlobaleVariabeln.DispRotation Then
            For Counter = 1 To GlobaleVariabeln.DispRotation - DispRotation
                pbScreen.Image.RotateFlip(RotateFlipType.Rotate90FlipNone)
            Next
        Else

            For Counter = 1 To DispRotation - GlobaleVariabeln.DispRotation
                pbScreen.Image.RotateFlip(RotateFlipType.Rotate270FlipNone)
            Next
        End If
        ' RotateFlip changes the Image object itself, which the PictureBox does not notice, so
        ' Refresh redraws it; storing the new index keeps the next change relative to it.
        pbScreen.Refresh()
        GlobaleVariabeln.DispRotation = DispRotation
    End Sub

    ''' <summary>
    ''' rtbSerial1 is cleared even when the port is closed. With an open port the info tab is reset,
    ''' the progress timer ticks every 10 ms, buttons are deactivated and the reading runs on
    ''' BWGetInfo off the UI thread; RunWorkerAsync throws InvalidOperationException if that worker
    ''' is still busy.
    ''' </summary>
    Private Sub btnGetIdle_Click(sender As Object, e As EventArgs) Handles btnGetIdle.Click
        rtbSerial1.Text = ""
        'Read information from entered commands
        If spSynora.IsOpen Then
            ResetInfoTab()
            TimerProgressbar.Interval = 10
            TimerProgressbar.Enabled = True
            DeactiveButtons()
            BWGetInfo.RunWorkerAsync()
        Else
            MsgBox("Serial Port is not open!", MsgBoxStyle.Exclamation, "COM-Port not open!")
        End If
    End Sub

    Private Sub BtnSerialPort_Click(sender As Object, e As EventArgs) Handles BtnSerialPort.Click
        'open Serial Port

        If spSynora.IsOpen Then
            Try
                ' A failing Close is swallowed, and the button text then stays as it was.
                spSynora.Close()
                BtnSerialPort.Text = "Open Serial Port"
            Catch ex As Exception

            End Try
        Else
            Try
                spSynora.PortName = cbSerialPort.Text
                ' COMPort is set only after a successful open.
                ' Reads such as ReadLine give up with a TimeoutException after 3 seconds.
                spSynora.ReadTimeout = 3000
                ' NewLine set to a carriage return is what ReadLine waits for and WriteLine
                ' appends, so it and the 38400 baud rate must match the device on the other end.
                spSynora.BaudRate = 38400
                spSynora.NewLine = vbCr
                ' A missing or busy port makes Open throw. The Catch shows the message, and the
                ' button text changes only after a successful open.
                spSynora.Open()
                If spSynora.IsOpen = True Then
                    COMPort = cbSerialPort.Text
                    BtnSerialPort.Text = "Close Serial Port"
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "COM-Port not open!")
            End Try
        End If

    End Sub

End Class
