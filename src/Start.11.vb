' Completes the serial-port background workers and runs the reset and database-check actions for
' the Info, Boot, Running and Shutdown tab pages of the Start form. The DoWork handlers write one
' request to spSynora and then hold the worker for a second. The matching completion handlers stop
' the progress timer, zero the bar and the time counter, and re-enable the buttons; after a
' Running or Boot request, a connected database also triggers CheckCommandsfromDB. Row controls on
' each tab are looked up by a name plus a 1-based row number, up to LaufnummerBoot, LaufnummerRun
' or LaufnummerShtd, so every numbered control must exist on its tab page. The check routines
' strip one trailing space from each command and pass it to CheckDB, which either fills the row's
' command combo box or, in CheckfromDB, has CheckDevice called once per device before that
' device's change flag is cleared.
Imports System.Threading
Imports System.ComponentModel
Imports System.Net.Sockets
Imports System.Data.SqlClient
Imports System.Timers

Partial Public Class Start
    Inherits System.Windows.Forms.Form

#Region "Delegate Variables"
    ''' <summary>
    ''' Runs after the Running worker ends and restores the idle state shared with the other
    ''' completion handlers: the progress timer stops, the bar and the time counter go back to 0,
    ''' and the buttons come back, so a new request can be started.
    ''' </summary>
    Private Sub BWGetRunning_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BWGetRunning.RunWorkerCompleted
        BWGetRunning.CancelAsync()
        TimerProgressbar.Enabled = False
        pbProgressBar.Value = 0
        time = 0
        ActivateButtons()
        ' if connected to DB, check customer settings automatically
        If DBconnected Then
            CheckCommandsfromDB()
        End If
    End Sub
    ''' <summary>
    ''' Sends the request held in GetBoot over spSynora. The one-second sleep keeps the worker
    ''' alive, so its completion handler, which stops the progress bar and re-enables the buttons,
    ''' runs no earlier than a second after the write.
    ''' </summary>
    Private Sub BWGetBoot_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BWGetBoot.DoWork
        spSynora.WriteLine(GetBoot)
        Thread.Sleep(1000)
    End Sub

    ''' <summary>
    ''' Same reset as the Running handler; here too a connected database leads to
    ''' CheckCommandsfromDB once the boot request has finished.
    ''' </summary>
    Private Sub BWGetBoot_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BWGetBoot.RunWorkerCompleted
        BWGetBoot.CancelAsync()
        TimerProgressbar.Enabled = False
        pbProgressBar.Value = 0
        time = 0
        ActivateButtons()
        ' if connected to DB, check customer settings automatically
        If DBconnected Then
            CheckCommandsfromDB()
        End If
    End Sub
    ''' <summary>
    ''' Sends GlobaleVariabeln.GetSetting over spSynora with the same one-second hold as the boot
    ''' request.
    ''' </summary>
    Private Sub BWGetInfo_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BWGetInfo.DoWork
        spSynora.WriteLine(GlobaleVariabeln.GetSetting)
        Thread.Sleep(1000)
    End Sub
    ''' <summary>
    ''' Resets the progress display and the buttons like the other two handlers, but does not call
    ''' CheckCommandsfromDB, even when a database is connected.
    ''' </summary>
    Private Sub BWGetInfo_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BWGetInfo.RunWorkerCompleted
        BWGetInfo.CancelAsync()
        TimerProgressbar.Enabled = False
        pbProgressBar.Value = 0
        time = 0
        ActivateButtons()
    End Sub

#End Region

    'empty
    Public Sub ResetInfoTab()
        ' Blanks every text field on the Info tab. The combo boxes below get SelectedIndex -1,
        ' which leaves them with no selection instead of picking their first entry.
        mtbIdleText1.Text = ""
        mtbIdleText2.Text = ""
        mtbDisplayOffTime.Text = ""
        mtbDisplayID.Text = ""
        tbVolCmdPart1.Text = ""
        tbVolCmdPart2.Text = ""
        mtbMaxVol.Text = ""
        mtbMinVol.Text = ""
        mtbBootVol.Text = ""
        mtbDevNameRS1.Text = ""
        mtbDevNameRS2.Text = ""
        mtbDevNameEth1.Text = ""
        mtbDevNameEth2.Text = ""

        cbRS1Baud.SelectedIndex = -1
        cbRS1Parity.SelectedIndex = -1
        cbRS1Stop.SelectedIndex = -1
        cbRS1EOL.SelectedIndex = -1
        cbRS1Type.SelectedIndex = -1
        cbRS2Baud.SelectedIndex = -1
        cbRS2Parity.SelectedIndex = -1
        cbRS2Stop.SelectedIndex = -1
        cbRS2EOL.SelectedIndex = -1
        cbRS2Type.SelectedIndex = -1
        cbEth1EOL.SelectedIndex = -1
        cbEth2EOL.SelectedIndex = -1

    End Sub
    ''' <summary>
    ''' Clears each boot row from 1 to LaufnummerBoot. Controls.Item looks a control up by name
    ''' among the direct children of tpBoot and gives Nothing when no control has that name, so a
    ''' missing row control ends the loop with an exception.
    ''' </summary>
    Public Sub ResetBootTab()
        Dim tb As System.Windows.Forms.TextBox
        Dim cb As System.Windows.Forms.ComboBox
        Dim ch As System.Windows.Forms.CheckBox
        Dim mtb As System.Windows.Forms.MaskedTextBox

        For x As Integer = 1 To LaufnummerBoot
            tb = tpBoot.Controls.Item("tbBootCommand" & x)
            tb.ResetText()
            mtb = tpBoot.Controls.Item("mtbBootDelay" & x)
            mtb.ResetText()
            ch = tpBoot.Controls.Item("cbxBootHex" & x)
            ch.Checked = False
            cb = tpBoot.Controls.Item("cbBootCommand" & x)
            cb.ResetText()
            ' Items.Clear also drops the results that the database check appended to this combo
            ' box.
            cb.Items.Clear()
            cb = tpBoot.Controls.Item("cbBoot" & x)
            ' An empty device selector has index -1, which the check routines treat as below 4, so
            ' a reset row still passes their device test.
            cb.SelectedIndex = -1
        Next
    End Sub
    Public Sub ResetRunningTab()
        Dim tb As System.Windows.Forms.TextBox
        Dim cb As System.Windows.Forms.ComboBox
        Dim ch As System.Windows.Forms.CheckBox
        Dim cbSub As System.Windows.Forms.ComboBox
        Dim chSub As System.Windows.Forms.CheckBox
        Dim mtb As System.Windows.Forms.MaskedTextBox

        ' Each running row has a main command and a sub command, and both halves are cleared. The
        ' cbxSub box is cleared too; it decides whether the check routines look at the sub command
        ' at all.
        For x As Integer = 1 To LaufnummerRun

            cbSub = tpRun.Controls.Item("cbRun" & x)
            cbSub.SelectedIndex = -1

            tb = tpRun.Controls.Item("tbRunCommand" & x)
            tb.ResetText()

            mtb = tpRun.Controls.Item("mtbRunChannelName" & x)
            mtb.ResetText()

            ch = tpRun.Controls.Item("cbxRunHex" & x)
            ch.Checked = False

            cb = tpRun.Controls.Item("cbRunCommand" & x)
            cb.ResetText()
            cb.Items.Clear()

            chSub = tpRun.Controls.Item("cbxSub" & x)
            chSub.Checked = False

            cbSub = tpRun.Controls.Item("cbSub" & x)
            cbSub.SelectedIndex = -1

            tb = tpRun.Controls.Item("tbRunCommandSub" & x)
            tb.ResetText()

            ch = tpRun.Controls.Item("cbxRunHexSub" & x)
            ch.Checked = False

            cb = tpRun.Controls.Item("cbRunCommandSub" & x)
            cb.ResetText()
            cb.Items.Clear()
        Next
        ' The channel count goes back to its first entry, not to no selection.
        cbAnzCh.SelectedIndex = 0
    End Sub
    Public Sub ResetShtdTab()
        Dim tb As System.Windows.Forms.TextBox
        Dim cb As System.Windows.Forms.ComboBox
        Dim ch As System.Windows.Forms.CheckBox
        Dim mtb As System.Windows.Forms.MaskedTextBox

        ' Uses the same per-row reset as the boot tab, for rows 1 to LaufnummerShtd on tpShtd.
        For x As Integer = 1 To LaufnummerShtd
            tb = tpShtd.Controls.Item("tbShtdCommand" & x)
            tb.ResetText()
            mtb = tpShtd.Controls.Item("mtbShtdDelay" & x)
            mtb.ResetText()
            ch = tpShtd.Controls.Item("cbxShtdHex" & x)
            ch.Checked = False
            cb = tpShtd.Controls.Item("cbShtdCommand" & x)
            cb.ResetText()
            cb.Items.Clear()
            cb = tpShtd.Controls.Item("cbShtd" & x)
            cb.SelectedIndex = -1
        Next
    End Sub

    'Check command from database option
    Private Sub btnCheckfromDB_Click(sender As Object, e As EventArgs) Handles btnBootCheckfromDB.Click
        ' Asks the database about each boot row whose device index is below 4. Because
        ' SelectedIndex is -1 when no device is chosen, rows without a device are checked as well.
        ' An empty command shows a message, and the loop then goes on with the next row.
        cbBootDBcheck.ResetText()
        Dim s1, s2 As String
        Dim tb As System.Windows.Forms.TextBox
        Dim cbCommand, cb As System.Windows.Forms.ComboBox
        Dim l, y As Integer

        For y = 1 To LaufnummerBoot
            tb = tpBoot.Controls.Item("tbBootCommand" & y.ToString)
            cb = tpBoot.Controls.Item("cbBoot" & y.ToString)
            cbCommand = tpBoot.Controls.Item("cbBootCommand" & y.ToString)
            If cb.SelectedIndex < 4 Then  'only check for standard devices, dbcheck for universal*2 need too long in general
                s1 = tb.Text
                l = s1.Length
                If l = 0 Then
                    MsgBox("Database can not be checked with empty values!", vbCritical, "DB check not successfull")
                Else
                    ' Only one trailing space is dropped. For example, "AB " becomes "AB", while
                    ' "AB  " keeps one space.
                    s2 = s1.Substring(l - 1)
                    If s2 = " " Then
                        s1 = s1.Substring(0, s1.Length - 1)
                    End If
                    ' Both handlers are detached before the combo box is changed, so that
                    ' ResetText and the new SelectedIndex do not run cbPortChanged. This method
                    ' does not add them back.
                    RemoveHandler cbCommand.SelectedIndexChanged, AddressOf cbPortChanged
                    RemoveHandler cbCommand.SelectedValueChanged, AddressOf cbPortChanged
                    cbCommand.ResetText()
                    ' The CheckBoot result is appended rather than replacing the old one.
                    ' Selecting the last index shows the newest result, and earlier results stay
                    ' in the list until ResetBootTab clears it.
                    cbCommand.Items.Add(CheckDB.CheckBoot(s1))
                    cbCommand.SelectedIndex = cbCommand.Items.Count - 1
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Runs the database check chosen by DBCheckWhich ("all", "boot", "run" or "shtd"). Unlike the
    ''' per-tab buttons, it only calls CheckDB.CheckDevice and does not fill the command combo
    ''' boxes. The four flags are shared by every section, so CheckDevice runs at most once per
    ''' device index, using the command of the first row found for that device.
    ''' </summary>
    Public Sub CheckfromDB()   'Check command from database from menu Tools -> Check commands from DB
        Dim s1, s2 As String
        Dim tb As System.Windows.Forms.TextBox
        Dim cbCommand, cbDev As System.Windows.Forms.ComboBox
        Dim chBox As System.Windows.Forms.CheckBox
        Dim l, y As Integer
        Dim okRS1, okRS2, okEth1, okEth2 As Boolean
        okRS1 = False
        okRS2 = False
        okEth1 = False
        okEth2 = False
        cbBootDBcheck.ResetText()
        ' ================ Check boot command
        If DBCheckWhich = "all" Or DBCheckWhich = "boot" Then
            For y = 1 To LaufnummerBoot
                tb = tpBoot.Controls.Item("tbBootCommand" & y.ToString)
                cbDev = tpBoot.Controls.Item("cbBoot" & y.ToString)
                cbCommand = tpBoot.Controls.Item("cbBootCommand" & y.ToString)
                If cbDev.SelectedIndex < 4 Then  'only check for standard devices, dbcheck for universal would need too long in general
                    s1 = tb.Text
                    l = s1.Length
                    If l = 0 Then
                        MsgBox("Database can not be checked with empty values!", vbCritical, "DB check not successfull")
                        ' Setting the loop variable to its limit ends this section after the
                        ' current row, because Next then steps past the limit. The later sections
                        ' still run.
                        y = LaufnummerBoot
                    Else
                        s2 = s1.Substring(l - 1)
                        If s2 = " " Then
                            s1 = s1.Substring(0, s1.Length - 1)
                        End If
                        ' Index -1 passes the test above but matches no Case, so a row without a
                        ' device is not checked. For example, boot rows on RS1, RS1 and Eth1 call
                        ' CheckDevice for rows 1 and 3 only; row 2 just sets okRS1 again.
                        Select Case cbDev.SelectedIndex
                            Case 0 'RS1
                                If Not okRS1 Then
                                    CheckDB.CheckDevice(s1, cbDev.SelectedIndex)
                                End If
                                okRS1 = True
                            Case 1 'RS2
                                If Not okRS2 Then
                                    CheckDB.CheckDevice(s1, cbDev.SelectedIndex)
                                End If
                                okRS2 = True
                            Case 2 'Eth1
                                If Not okEth1 Then
                                    CheckDB.CheckDevice(s1, cbDev.SelectedIndex)
                                End If
                                okEth1 = True
                            Case 3 'Eth2
                                If Not okEth2 Then
                                    CheckDB.CheckDevice(s1, cbDev.SelectedIndex)
                                End If
                                okEth2 = True
                        End Select
                    End If
                End If
            Next
        End If

        ' ================ check running commands
        If DBCheckWhich = "all" Or DBCheckWhich = "run" Then
            ' Main running commands share the flags with the boot section, so a device already
            ' checked from a boot row is not checked again here.
            For y = 1 To LaufnummerRun
                tb = tpRun.Controls.Item("tbRunCommand" & y.ToString)
                cbDev = tpRun.Controls.Item("cbRun" & y.ToString)
                cbCommand = tpRun.Controls.Item("cbRunCommand" & y.ToString)
                If cbDev.SelectedIndex < 4 Then  'only check for standard devices, dbcheck for universal would need too long in general
                    s1 = tb.Text
                    l = s1.Length
                    If l = 0 Then
                        MsgBox("Database can not be checked with empty values!", vbCritical, "DB check not successfull")
                        ' As in the boot section, an empty command ends only this loop.
                        y = LaufnummerRun
                    Else
                        s2 = s1.Substring(l - 1)
                        If s2 = " " Then
                            s1 = s1.Substring(0, s1.Length - 1)
                        End If
                        Select Case cbDev.SelectedIndex
                            Case 0 'RS1
                                If Not okRS1 Then
                                    CheckDB.CheckDevice(s1, cbDev.SelectedIndex)
                                End If
                                okRS1 = True
                            Case 1 'RS2
                                If Not okRS2 Then
                                    CheckDB.CheckDevice(s1, cbDev.SelectedIndex)
                                End If
                                okRS2 = True
                            Case 2 'Eth1
                                If Not okEth1 Then
                                    CheckDB.CheckDevice(s1, cbDev.SelectedIndex)
                                End If
                                okEth1 = True
                            Case 3 'Eth2
                                If Not okEth2 Then
                                    CheckDB.CheckDevice(s1, cbDev.SelectedIndex)
                                End If
                                okEth2 = True
                        End Select
                    End If
                End If
            Next
        End If

        ' ================ check running commands
        If DBCheckWhich = "all" Or DBCheckWhich = "run" Then
            ' Sub commands are taken only from rows whose cbxSub box is ticked, and their device
            ' comes from cbSub instead of cbRun.
            For y = 1 To LaufnummerRun
                tb = tpRun.Controls.Item("tbRunCommandSub" & y.ToString)
                cbDev = tpRun.Controls.Item("cbSub" & y.ToString)
                cbCommand = tpRun.Controls.Item("cbRunCommandSub" & y.ToString)
                chBox = tpRun.Controls.Item("cbxSub" & y.ToString)
                If chBox.Checked Then
                    If cbDev.SelectedIndex < 4 Then  'only check for standard devices, dbcheck for universal would need too long in general
                        s1 = tb.Text
                        l = s1.Length
                        If l = 0 Then
                            MsgBox("Database can not be checked with empty values!", vbCritical, "DB check not successfull")
                            ' An empty sub command stops the sub-command loop; the shutdown
                            ' section below still runs.
                            y = LaufnummerRun
                        Else
                            s2 = s1.Substring(l - 1)
                            If s2 = " " Then
                                s1 = s1.Substring(0, s1.Length - 1)
                            End If
                            Select Case cbDev.SelectedIndex
                                Case 0 'RS1
                                    If Not okRS1 Then
                                        CheckDB.CheckDevice(s1, cbDev.SelectedIndex)
                                    End If
                                    okRS1 = True
                                Case 1 'RS2
                                    If Not okRS2 Then
                                        CheckDB.CheckDevice(s1, cbDev.SelectedIndex)
                                    End If
                                    okRS2 = True
                                Case 2 'Eth1
                                    If Not okEth1 Then
                                        CheckDB.CheckDevice(s1, cbDev.SelectedIndex)
                                    End If
                                    okEth1 = True
                                Case 3 'Eth2
                                    If Not okEth2 Then
                                        CheckDB.CheckDevice(s1, cbDev.SelectedIndex)
                                    End If
                                    okEth2 = True
                            End Select
                        End If
                    End If
                End If
            Next
        End If

        ' ================ check Shutdown command
        If DBCheckWhich = "all" Or DBCheckWhich = "shtd" Then
            For y = 1 To LaufnummerShtd
                tb = tpShtd.Controls.Item("tbShtdCommand" & y.ToString)
                cbDev = tpShtd.Controls.Item("cbShtd" & y.ToString)
                cbCommand = tpShtd.Controls.Item("cbShtdCommand" & y.ToString)
                If cbDev.SelectedIndex < 4 Then  'only check for standard devices, dbcheck for universal would need too long in general
                    s1 = tb.Text
                    l = s1.Length
                    If l = 0 Then
                        MsgBox("Database can not be checked with empty values!", vbCritical, "DB check not successfull")
                        ' An empty shutdown command ends the last section early, so any devices
                        ' still unchecked keep their change flag.
                        y = LaufnummerShtd
                    Else
                        s2 = s1.Substring(l - 1)
                        If s2 = " " Then
                            s1 = s1.Substring(0, s1.Length - 1)
                        End If
                        Select Case cbDev.SelectedIndex
                            Case 0 'RS1
                                If Not okRS1 Then
                                    CheckDB.CheckDevice(s1, cbDev.SelectedIndex)
                                End If
                                okRS1 = True
                            Case 1 'RS2
                                If Not okRS2 Then
                                    CheckDB.CheckDevice(s1, cbDev.SelectedIndex)
                                End If
                                okRS2 = True
                            Case 2 'Eth1
                                If Not okEth1 Then
                                    CheckDB.CheckDevice(s1, cbDev.SelectedIndex)
                                End If
                                okEth1 = True
                            Case 3 'Eth2
                                If Not okEth2 Then
                                    CheckDB.CheckDevice(s1, cbDev.SelectedIndex)
                                End If
                                okEth2 = True
                        End Select
                    End If
                End If
            Next
        End If


        'If database as checked => reset device change
        If okRS1 Then
            ' Only devices that CheckDevice was called for have their change flag cleared. The
            ' others keep theirs, for example a device whose only row came after an empty command
            ' in its section.
            dev1_change = False
        End If
        If okRS2 Then
            dev2_change = False
        End If
        If okEth1 Then
            dev3_change = False
        End If
        If okEth2 Then
            dev4_change = False
        End If

    End Sub

    ''' <summary>
    ''' Shutdown counterpart of the boot check. It uses the same device filter, trailing-space trim
    ''' and empty-command message, and the entry comes from CheckShtd.
    ''' </summary>
    Private Sub btnShtdCheckfromDB_Click(sender As Object, e As EventArgs) Handles btnShtdCheckfromDB.Click
        cbShtdDBcheck.ResetText()
        Dim s1, s2 As String
        Dim tb As System.Windows.Forms.TextBox
        Dim cbCommand, cb As System.Windows.Forms.ComboBox
        Dim l, y As Integer

        For y = 1 To LaufnummerShtd
            tb = tpShtd.Controls.Item("tbShtdCommand" & y.ToString)
            cb = tpShtd.Controls.Item("cbShtd" & y.ToString)
            cbCommand = tpShtd.Controls.Item("cbShtdCommand" & y.ToString)
            If cb.SelectedIndex < 4 Then  'only check for standard devices, dbcheck for universal*2 need too long in general
                s1 = tb.Text
                l = s1.Length
                If l = 0 Then
                    MsgBox("Database can not be checked with empty values!", vbCritical, "DB check not successfull")
                Else
                    s2 = s1.Substring(l - 1)
                    If s2 = " " Then
                        s1 = s1.Substring(0, s1.Length - 1)
                    End If
                    ' As on the boot tab, cbPortChanged is detached so that filling the box does
                    ' not fire it, and it stays detached afterwards.
                    RemoveHandler cbCommand.SelectedIndexChanged, AddressOf cbPortChanged
                    RemoveHandler cbCommand.SelectedValueChanged, AddressOf cbPortChanged
                    cbCommand.ResetText()
                    cbCommand.Items.Add(CheckDB.CheckShtd(s1))
                    cbCommand.SelectedIndex = cbCommand.Items.Count - 1
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Checks each running row in two halves: first the main command through CheckRunning with
    ''' False, then, when cbxSub is ticked, the sub command with True. The sub half is tested
    ''' against its own selector cbSub, so a main command skipped because of its device index can
    ''' still have its sub command checked.
    ''' </summary>
    Private Sub btnRunCheckfromDB_Click(sender As Object, e As EventArgs) Handles btnRunCheckfromDB.Click
        cbRunDBcheck.ResetText()
        cbRunSubDBcheck.ResetText()
        Dim s1, s2 As String
        Dim tb As System.Windows.Forms.TextBox
        Dim cbCommand, cb, cbSub As System.Windows.Forms.ComboBox
        Dim chbox As System.Windows.Forms.CheckBox
        Dim l, y As Integer
        For y = 1 To LaufnummerRun
            ' ************************ Commad = Main Menu
            tb = tpRun.Controls.Item("tbRunCommand" & y.ToString)
            chbox = tpRun.Controls.Item("cbxSub" & y.ToString)
            cb = tpRun.Controls.Item("cbRun" & y.ToString)
            cbCommand = tpRun.Controls.Item("cbRunCommand" & y.ToString)
            If cb.SelectedIndex < 4 Then  'only check for standard devices, dbcheck for universal*2 need too long in general
                s1 = tb.Text
                l = s1.Length
                If l = 0 Then
                    MsgBox("Database can not be checked with empty values!", vbCritical, "DB check not successfull")
                Else
                    s2 = s1.Substring(l - 1)
                    If s2 = " " Then
                        s1 = s1.Substring(0, s1.Length - 1)
                    End If
                    RemoveHandler cbCommand.SelectedIndexChanged, AddressOf cbPortChanged
                    RemoveHandler cbCommand.SelectedValueChanged, AddressOf cbPortChanged
                    cbCommand.ResetText()

                    cbCommand.Items.Add(CheckDB.CheckRunning(s1, False))
                    cbCommand.SelectedIndex = cbCommand.Items.Count - 1
                End If
            End If
            ' *************************** Command = Sub menu
            If chbox.Checked Then
                ' tb and cb are reused for the sub half. cbSub receives the result, while
                ' cbCommand keeps the main one.
                tb = tpRun.Controls.Item("tbRunCommandSub" & y.ToString)
                cb = tpRun.Controls.Item("cbSub" & y.ToString)
                cbSub = tpRun.Controls.Item("cbRunCommandSub" & y.ToString)
                If cb.SelectedIndex < 4 Then  'only check for standard devices, dbcheck for universal*2 need too long in general
                    s1 = tb.Text
                    l = s1.Length
                    If l = 0 Then
                        MsgBox("Database can not be checked with empty values!", vbCritical, "DB check not successfull")
                    Else
                        s2 = s1.Substring(l - 1)
                        If s2 = " " Then
                            s1 = s1.Substring(0, s1.Length - 1)
                        End If
                        RemoveHandler cbSub.SelectedIndexChanged, AddressOf cbPortChanged
                        RemoveHandler cbSub.SelectedValueChanged, AddressOf cbPortChanged
                        cbSub.ResetText()

                        ' As with the main command, results accumulate in the list and the last
                        ' one is shown.
                        cbSub.Items.Add(CheckDB.CheckRunning(s1, True))
                        cbSub.SelectedIndex = cbSub.Items.Count - 1
                    End If
                End If
            End If
        Next
    End Sub

End Class
