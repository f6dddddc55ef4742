' Handles the main form's events for the SYNORA serial link. It validates and sends shutdown
' commands, mirrors RS and Ethernet combo-box choices into GlobaleVariabeln, and switches test
' mode. It also repoints and reloads the database adapters, saves and opens project files, and
' wraps long command texts into tooltips. Each long-running send or read checks that spSynora is
' open, sets the TimerProgressbar interval, calls DeactiveButtons and then starts a
' BackgroundWorker. TimerProgressbar_Tick counts the shared GlobaleVariabeln.time from 0 up to 100
' to drive the bar, and ActivateButtons re-enables the controls afterwards.
Imports System.IO.Ports
Imports System.Threading
Imports System.ComponentModel.BackgroundWorker
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Net.Sockets
Imports System.IO
Imports System.Globalization.CultureInfo
Imports Microsoft.VisualBasic


Partial Public Class Start
    Inherits System.Windows.Forms.Form

    'read shutdown commands
    '********************************************************************************************************************************************************************
    Private Sub btnSendShutdown_Click(sender As Object, e As EventArgs) Handles btnSendShutdown.Click
        ' The flag starts True and is only ever cleared, so a single invalid shutdown row blocks
        ' the whole send.
        Dim ShtdDataValid As Boolean = True
        'check if there are values entered which are not valid
        Dim tbShtd As TextBox
        Dim cbShtd As ComboBox
        Dim cbShtdGPO As ComboBox
        ' Rows run from 1 to LaufnummerShtd, and each row's controls are found by name on tpShtd,
        ' so every row needs matching tbShtdCommand, cbShtd and cbShtdGPO controls.
        For i = 1 To GlobaleVariabeln.LaufnummerShtd
            tbShtd = tpShtd.Controls("tbShtdCommand" & i)
            cbShtd = tpShtd.Controls("cbShtd" & i)
            ' A row is valid only if a type is selected. An index above 3 (the fifth entry onward)
            ' needs a GPO selection and ignores the text box, while indices 0 to 3 need non-empty
            ' command text. For example, cbShtd2 at index 5 with cbShtdGPO2 unselected fails the
            ' check.
            If cbShtd.SelectedIndex > -1 Then
                If cbShtd.SelectedIndex > 3 Then
                    cbShtdGPO = tpShtd.Controls("cbShtdGPO" & i)
                    If cbShtdGPO.SelectedIndex > -1 Then
                    Else
                        ShtdDataValid = False
                    End If
                Else
                    If tbShtd.Text <> "" Then
                    Else
                        ShtdDataValid = False
                    End If
                End If
            Else
                ShtdDataValid = False
            End If
        Next i

        If ShtdDataValid = True Then

            If spSynora.IsOpen = True Then
                ' SendOK is set True before SaveShutdownBeforeSend runs, so that method can clear
                ' it, and the value is read straight afterwards to decide whether to send.
                GlobaleVariabeln.SendOK = True

                SaveShutdownBeforeSend()
                If GlobaleVariabeln.SendOK = True Then
                    ' The bar fills in 100 ticks, so the whole run takes about AnzShtd × 380 ms.
                    ' For example, AnzShtd = 5 gives 1900 / 100 = 19 ms per tick, about 1.9 s in
                    ' total.
                    TimerProgressbar.Interval = (GlobaleVariabeln.AnzShtd * 380) / 100
                    TimerProgressbar.Enabled = True
                    ' Buttons are disabled before the worker starts, so a second click cannot call
                    ' RunWorkerAsync while BWSendShtd is still busy.
                    DeactiveButtons()
                    BWSendShtd.RunWorkerAsync()
                Else
                    MsgBox("Shutdown values are not valid! Nothing has been sent To SYNORA. Please check your entered values and send it again.", vbInformation, "Values not valid!")
                End If
            Else
                MsgBox("Serial Port is not open!", vbExclamation, "COM-Port Not open!")
            End If
        Else
            MsgBox("Enter a valid Command into the Command-Field and Select a valid Port!!", vbExclamation, "Command not valid!")
        End If

    End Sub

    'Button to activate Testmode in general Tab
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        If spSynora.IsOpen = True Then
            ' Sending the line "#{" puts the device into test mode, and Button9_Click sends "#}"
            ' to leave it. Testmodus records the state as "On" or "Off".
            spSynora.WriteLine("#{")
            GlobaleVariabeln.Testmodus = "On"
            Testmode.Show()
        Else
            MsgBox("Serial Port is not open!", vbExclamation, "COM-Port not open!")
        End If
    End Sub

    'Button to Deactivate Testmode in General Tab
    Private Sub Button9_Click(sender As Object, e As EventArgs)
        spSynora.WriteLine("#}")
        GlobaleVariabeln.Testmodus = "Off"
    End Sub

    'Button for activating DB Modul in "Change Database"
    Private Sub Button9_Click_1(sender As Object, e As EventArgs) Handles Button9.Click
        ' The user-scoped connection string is built from the DBServer setting, the current DBPfad
        ' as the attached file, and a 30 s timeout.
        My.Settings.SetUserOverride("DBConnectionString", My.Settings.DBServer + ";AttachDbFilename=" + GlobaleVariabeln.DBPfad + ";Connect Timeout=30")
    End Sub

    'Button to Refresh Database in "Change Database"
    Public Sub RefreshDB()
        ' For each of the three adapters, the connection string is repointed first. Update then
        ' writes pending edits of the dataset table before Fill reloads it, so local changes are
        ' not lost by the reload.
        My.Settings.SetUserOverride("DBConnectionString", My.Settings.DBServer + ";AttachDbFilename=" + GlobaleVariabeln.DBPfad + ";Connect Timeout=30")
        GeräteTableAdapter.Connection.ConnectionString = My.Settings.DBConnectionString
        GeräteTableAdapter.Update(Me.SynoraDB.Geräte)
        GeräteTableAdapter.Fill(Me.SynoraDB.Geräte)
        BefehleTypTableAdapter.Connection.ConnectionString = My.Settings.DBConnectionString
        BefehleTypTableAdapter.Update(Me.SynoraDB.BefehleTyp)
        BefehleTypTableAdapter.Fill(Me.SynoraDB.BefehleTyp)

        KategorieTableAdapter.Connection.ConnectionString = My.Settings.DBConnectionString
        KategorieTableAdapter.Update(Me.SynoraDB.Kategorie)
        KategorieTableAdapter.Fill(Me.SynoraDB.Kategorie)

        ' The binding source is reassigned after the Kategorie table is refilled so that bound
        ' controls pick up the reloaded rows.
        KategorieBindingSourceDev1.DataSource = Me.SynoraDB.Kategorie

    End Sub

    'Button to detach DB in "Change Database"
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        DBModul.Detach()
    End Sub

    'Button to call "Change Database" Window and make the to used DB choosable
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        DB_Change.Show()
    End Sub

    'Button which calls the refresh of the DataBase in "Change Database"
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        RefreshDB()
    End Sub

    'read RS Settings
    '********************************************************************************************************************************************************************
    Private Sub btnSendRS_Click(sender As Object, e As EventArgs) Handles btnSendRS.Click
        If spSynora.IsOpen = True Then
            ' A fixed 10 ms interval gives about 1 s for the 100 ticks of the bar, whatever the
            ' amount of RS data.
            TimerProgressbar.Interval = 10
            TimerProgressbar.Enabled = True
            DeactiveButtons()
            BWSendRS.RunWorkerAsync()
        Else
            MsgBox("Serial Port is not open!", vbExclamation, "COM-Port not open!")
        End If
    End Sub

    ''' <summary>
    ''' Each combo box stores its 1-based selection as a string in GlobaleVariabeln, or "" when
    ''' nothing is selected; parity maps to a letter instead. The handler dispatches on the
    ''' late-bound sender name, and any exception is swallowed by the empty Catch.
    ''' </summary>
    Private Sub RSSettingsChanged(sender As Object, e As EventArgs) Handles cbRS1Baud.SelectedIndexChanged, cbRS1EOL.SelectedIndexChanged, cbEth2EOL.SelectedIndexChanged, cbEth1EOL.SelectedIndexChanged, cbRS2Type.SelectedIndexChanged, cbRS2Stop.SelectedIndexChanged, cbRS2Parity.SelectedIndexChanged, cbRS2EOL.SelectedIndexChanged, cbRS2Baud.SelectedIndexChanged, cbRS1Type.SelectedIndexChanged, cbRS1Stop.SelectedIndexChanged, cbRS1Parity.SelectedIndexChanged
        Try
            Select Case sender.Name.ToString

                Case "cbRS1Baud"
                    If cbRS1Baud.SelectedIndex > -1 Then
                        ' Index 2 is stored as "3". When mirroring is on, copying the index to
                        ' cbRS2Baud raises that box's SelectedIndexChanged, which re-enters this
                        ' handler under "cbRS2Baud" and updates RS2Baudrate too.
                        GlobaleVariabeln.RS1Baudrate = CStr(cbRS1Baud.SelectedIndex + 1)
                        If GlobaleVariabeln.Mirror = "2" Then
                            cbRS2Baud.SelectedIndex = cbRS1Baud.SelectedIndex
                        End If
                    Else
                        GlobaleVariabeln.RS1Baudrate = ""
                    End If

                Case "cbRS1EOL"
                    If cbRS1EOL.SelectedIndex > -1 Then
                        GlobaleVariabeln.RS1EOL = CStr(cbRS1EOL.SelectedIndex + 1)
                    Else
                        GlobaleVariabeln.RS1EOL = ""
                    End If

                Case "cbRS1Type"
                    If cbRS1Type.SelectedIndex > -1 Then
                        GlobaleVariabeln.RS1Type = CStr(cbRS1Type.SelectedIndex + 1)
                    Else
                        GlobaleVariabeln.RS1Type = ""
                    End If

                Case "cbRS1Stop"
                    If cbRS1Stop.SelectedIndex > -1 Then
                        GlobaleVariabeln.RS1Stop = CStr(cbRS1Stop.SelectedIndex + 1)
                    Else
                        GlobaleVariabeln.RS1Stop = ""
                    End If

                Case "cbRS1Parity"
                    If cbRS1Parity.SelectedIndex > -1 Then
                        ' Index 0, 1 and 2 map to "N", "E" and "O". Any higher index leaves the
                        ' previous RS1Parity unchanged.
                        Select Case cbRS1Parity.SelectedIndex
                            Case 0
                                GlobaleVariabeln.RS1Parity = "N"
                            Case 1
                                GlobaleVariabeln.RS1Parity = "E"
                            Case 2
                                GlobaleVariabeln.RS1Parity = "O"
                        End Select
                    Else
                        GlobaleVariabeln.RS1Parity = ""
                    End If

                Case "cbRS2Baud"
                    If cbRS2Baud.SelectedIndex > -1 Then
                        GlobaleVariabeln.RS2Baudrate = CStr(cbRS2Baud.SelectedIndex + 1)
                    Else
                        GlobaleVariabeln.RS2Baudrate = ""
                    End If

                Case "cbRS2EOL"
                    If cbRS2EOL.SelectedIndex > -1 Then
                        GlobaleVariabeln.RS2EOL = CStr(cbRS2EOL.SelectedIndex + 1)
                    Else
                        GlobaleVariabeln.RS2EOL = ""
                    End If

                Case "cbRS2Type"
                    If cbRS2Type.SelectedIndex > -1 Then
                        GlobaleVariabeln.RS2Type = CStr(cbRS2Type.SelectedIndex + 1)
                    Else
                        GlobaleVariabeln.RS2Type = ""
                    End If

                Case "cbRS2Stop"
                    If cbRS2Stop.SelectedIndex > -1 Then
                        GlobaleVariabeln.RS2Stop = CStr(cbRS2Stop.SelectedIndex + 1)
                    Else
                        GlobaleVariabeln.RS2Stop = ""
                    End If

                Case "cbRS2Parity"
                    If cbRS2Parity.SelectedIndex > -1 Then
                        ' Same mapping as RS1: 0, 1 and 2 map to "N", "E" and "O", and a higher
                        ' index leaves RS2Parity as it was.
                        Select Case cbRS2Parity.SelectedIndex
                            Case 0
                                GlobaleVariabeln.RS2Parity = "N"
                            Case 1
                                GlobaleVariabeln.RS2Parity = "E"
                            Case 2
                                GlobaleVariabeln.RS2Parity = "O"
                        End Select
                    Else
                        GlobaleVariabeln.RS2Parity = ""
                    End If

                Case "cbEth1EOL"
                    If cbEth1EOL.SelectedIndex > -1 Then
                        ' The Ethernet EOL boxes use the same 1-based string encoding as the
                        ' serial EOL boxes.
                        GlobaleVariabeln.Eth1EOL = CStr(cbEth1EOL.SelectedIndex + 1)
                    Else
                        GlobaleVariabeln.Eth1EOL = ""
                    End If

                Case "cbEth2EOL"
                    If cbEth2EOL.SelectedIndex > -1 Then
                        GlobaleVariabeln.Eth2EOL = CStr(cbEth2EOL.SelectedIndex + 1)
                    Else
                        GlobaleVariabeln.Eth2EOL = ""
                    End If
            End Select
        Catch ex As Exception

        End Try
    End Sub

    'read general information  afterwards  read command "99"
    '********************************************************************************************************************************************************************
    Private Sub btnGetRS_Click(sender As Object, e As EventArgs) Handles btnGetRS.Click
        ' The serial text box is cleared before the port check, so it is emptied even when the
        ' read is refused.
        rtbSerial1.Text = ""
        If spSynora.IsOpen = True Then
            ' The info tab is reset before BWGetInfo runs, so the new read fills empty fields.
            ResetInfoTab()
            TimerProgressbar.Interval = 10
            TimerProgressbar.Enabled = True
            DeactiveButtons()
            BWGetInfo.RunWorkerAsync()
        Else
            MsgBox("Serial Port is not open!", vbExclamation, "COM-Port not open!")
        End If
    End Sub

    'Settings MenüItem of Menübar
    Private Sub SettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SettingsToolStripMenuItem.Click
        ' Lets the user pick a .mdf file. The dialog result is ignored, and the decision rests on
        ' FileName, which stays empty when nothing is chosen.
        Dim fd As OpenFileDialog = New OpenFileDialog()

        fd.DefaultExt = "mdf"
        fd.InitialDirectory = "C:\"
        fd.Filter = "Database|*.mdf"
        fd.Title = "Select file"

        If fd.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
        End If
        If fd.FileName = "" Then

        Else
            ' The current database is detached before the path and connection string change.
            ' Start_Load is then rerun to reload the form against the new file.
            DBModul.Detach()
            My.Settings.DBPfad = fd.FileName
            GlobaleVariabeln.DBPfad = fd.FileName
            My.Settings.SetUserOverride("DBConnectionString", My.Settings.DBServer + ";AttachDbFilename=" + fd.FileName + ";Connect Timeout=30")
            TextBox6.Text = fd.FileName
            Start_Load(Nothing, Nothing)
        End If

    End Sub

    'Button to Activate Testmode by Menüitem in Menübar
    Private Sub ActivateTestmodeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ActivateTestmodeToolStripMenuItem.Click
        If spSynora.IsOpen = True Then
            ' DeactiveButtons disables every button and the menu bar. The get and send buttons are
            ' then disabled again by name, and lbTestmode marks the mode. If the port is closed,
            ' ActivateButtons restores everything.
            DeactiveButtons()
            spSynora.WriteLine("#{")
            GlobaleVariabeln.Testmodus = "On"
            btnGetRS.Enabled = False
            btnSendRS.Enabled = False
            btnGetIdle.Enabled = False
            btnSendIdle.Enabled = False
            btnGetBoot.Enabled = False
            btnSendBoot.Enabled = False
            btnGetRunning.Enabled = False
            btnSendRunning.Enabled = False
            btnGetShutdown.Enabled = False
            btnSendShutdown.Enabled = False
            lbTestmode.Visible = True
            Testmode.Show()

        Else
            MsgBox("Serial Port is not open!", vbExclamation, "COM-Port not open!")
            ActivateButtons()
        End If
    End Sub

    'refresh Serial ports if clicked
    Private Sub cbSerialPort_Click(sender As Object, e As EventArgs) Handles cbSerialPort.Click
        ' The port list is rebuilt on every click so that ports added since start-up appear.
        GetSerialPortNames()
    End Sub

    'Menubar
    Private Sub MenuStrip1_MouseEnter(sender As Object, e As EventArgs) Handles DatabaseToolStripMenuItem.MouseEnter, HelpToolStripMenuItem.MouseEnter, FileToolStripMenuItem.MouseEnter, AboutToolStripMenuItem.MouseEnter
        ' On hover, the entered menu item is shown black on white. MouseLeave restores Gainsboro
        ' text on the bar's RGB(0, 97, 125) background, converted from an OLE colour value by
        ' ColorTranslator.FromOle.
        MenuStrip1.ForeColor = Color.White
        Select Case sender.Name.ToString
            Case "FileToolStripMenuItem"
                FileToolStripMenuItem.ForeColor = Color.Black
                FileToolStripMenuItem.BackColor = Color.White
            Case "DatabaseToolStripMenuItem"
                DatabaseToolStripMenuItem.ForeColor = Color.Black
                DatabaseToolStripMenuItem.BackColor = Color.White
            Case "HelpToolStripMenuItem"
                HelpToolStripMenuItem.ForeColor = Color.Black
                HelpToolStripMenuItem.BackColor = Color.White
            Case "AboutToolStripMenuItem"
                AboutToolStripMenuItem.ForeColor = Color.Black
                AboutToolStripMenuItem.BackColor = Color.White
        End Select

    End Sub
    Private Sub MenuStrip1_MouseLeave(sender As Object, e As EventArgs) Handles DatabaseToolStripMenuItem.MouseLeave, HelpToolStripMenuItem.MouseLeave, FileToolStripMenuItem.MouseLeave, AboutToolStripMenuItem.MouseLeave
        MenuStrip1.ForeColor = Color.Gainsboro
        Select Case sender.Name.ToString
            Case "FileToolStripMenuItem"
                FileToolStripMenuItem.ForeColor = Color.Gainsboro
                FileToolStripMenuItem.BackColor = ColorTranslator.FromOle(RGB(0, 97, 125))
            Case "DatabaseToolStripMenuItem"
                DatabaseToolStripMenuItem.ForeColor = Color.Gainsboro
                DatabaseToolStripMenuItem.BackColor = ColorTranslator.FromOle(RGB(0, 97, 125))
            Case "HelpToolStripMenuItem"
                HelpToolStripMenuItem.ForeColor = Color.Gainsboro
                HelpToolStripMenuItem.BackColor = ColorTranslator.FromOle(RGB(0, 97, 125))
            Case "AboutToolStripMenuItem"
                AboutToolStripMenuItem.ForeColor = Color.Gainsboro
                AboutToolStripMenuItem.BackColor = ColorTranslator.FromOle(RGB(0, 97, 125))
        End Select

    End Sub

    'Menubar
    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs)
        About.Show()
    End Sub

    'Menubar
    Private Sub AddNewCategoryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddNewCategoryToolStripMenuItem.Click
        Form1.Show()
    End Sub
    Private Sub ViewDeviceListToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Form4.Show()
    End Sub
    'Menubar
    Private Sub ViewCategoriesAndDevicesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ViewCategoriesAndDevicesToolStripMenuItem.Click
        Form3.Show()
    End Sub
    'Menubar
    Private Sub EditDevicesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditDevicesToolStripMenuItem.Click
        Form5.Show()
    End Sub
    'Menubar
    Private Sub AddNewDeviceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddNewDeviceToolStripMenuItem.Click
        Form2.Show()
    End Sub

    'Timer for progress bar 
    '********************************************************************************************************************************************************************
    Private Sub TimerProgressbar_Tick(sender As Object, e As EventArgs) Handles TimerProgressbar.Tick
        ' The shared counter goes up by one per tick and is capped at 100, which keeps
        ' pbProgressBar.Value within its range. DeactiveButtons resets the counter to 0 before
        ' each run.
        GlobaleVariabeln.time = GlobaleVariabeln.time + 1
        If GlobaleVariabeln.time > 100 Then
            GlobaleVariabeln.time = 100
        End If
        pbProgressBar.Value = GlobaleVariabeln.time
        If pbProgressBar.Value = 100 Then

        End If
    End Sub
    'Button to Start Timer for progress bar for testing 
    '********************************************************************************************************************************************************************
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        ' This is a test path that starts both timers. ActivateBtnTimer's first tick clears the
        ' bar, stops itself and re-enables the buttons.
        Me.TimerProgressbar.Start()
        Me.ActivateBtnTimer.Start()
    End Sub

    Private Sub ActivateBtnTimer_Tick(sender As Object, e As EventArgs) Handles ActivateBtnTimer.Tick
        pbProgressBar.Value = 0
        ActivateBtnTimer.Stop()
        ActivateButtons()
    End Sub

    Private Sub cbxMirror_CheckedChanged(sender As Object, e As EventArgs) Handles cbxMirror.CheckedChanged
        If cbxMirror.Checked = True Then
            ' Mirror 2 means RS2 baud follows RS1 and is locked, and 1 frees it. Copying the index
            ' fires cbRS2Baud's change event, so RS2Baudrate is updated through RSSettingsChanged.
            GlobaleVariabeln.Mirror = 2
            cbRS2Baud.SelectedIndex = cbRS1Baud.SelectedIndex
            cbRS2Baud.Enabled = False
        Else
            GlobaleVariabeln.Mirror = 1
            cbRS2Baud.Enabled = True
        End If
    End Sub
    'deactivate Buttons and tabcontrol
    '********************************************************************************************************************************************************************
    Public Sub DeactiveButtons()
        ' Resetting the counter and the bar here makes every run start its progress from zero.
        GlobaleVariabeln.time = 0
        pbProgressBar.Value = 0
        ' OfType only looks at direct children, so buttons on the form itself and directly on the
        ' five tab pages are disabled, but buttons nested deeper in group boxes or panels are not.
        For Each ctrl As Button In Me.Controls.OfType(Of Button)()
            ctrl.Enabled = False
        Next

        For Each ctrl As Button In tpGeneral.Controls.OfType(Of Button)()
            ctrl.Enabled = False
        Next
        For Each ctrl As Button In tpIdle.Controls.OfType(Of Button)()
            ctrl.Enabled = False
        Next
        For Each ctrl As Button In tpBoot.Controls.OfType(Of Button)()
            ctrl.Enabled = False
        Next
        For Each ctrl As Button In tpRun.Controls.OfType(Of Button)()
            ctrl.Enabled = False
        Next
        For Each ctrl As Button In tpShtd.Controls.OfType(Of Button)()
            ctrl.Enabled = False
        Next
        MenuStrip1.Enabled = False
    End Sub

    'reactivate buttons and tabcontrol
    Public Sub ActivateButtons()
        ' Mirrors DeactiveButtons over the same containers, including buttons that test mode
        ' disabled by name. It does not touch the progress bar.
        For Each ctrl As Button In Me.Controls.OfType(Of Button)()
            ctrl.Enabled = True
        Next
        For Each ctrl As Button In tpGeneral.Controls.OfType(Of Button)()
            ctrl.Enabled = True
        Next
        For Each ctrl As Button In tpIdle.Controls.OfType(Of Button)()
            ctrl.Enabled = True
        Next
        For Each ctrl As Button In tpBoot.Controls.OfType(Of Button)()
            ctrl.Enabled = True
        Next
        For Each ctrl As Button In tpRun.Controls.OfType(Of Button)()
            ctrl.Enabled = True
        Next
        For Each ctrl As Button In tpShtd.Controls.OfType(Of Button)()
            ctrl.Enabled = True
        Next

        MenuStrip1.Enabled = True
    End Sub

    Private Sub SaveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveToolStripMenuItem.Click
        ' The dialog result is ignored, and a non-empty FileName triggers the save.
        ' SaveProjectFile must run first because it fills GlobaleVariabeln.Inhalt, which is then
        ' written over any existing file (append is False).
        Dim sv As SaveFileDialog = New SaveFileDialog()

        sv.Filter = "Synora Project |*.Synora"
        sv.Title = "Save reloadable Synora Project File"
        sv.ShowDialog()

        If sv.FileName <> "" Then
            Call SaveProjectFile()
            My.Computer.FileSystem.WriteAllText(sv.FileName, GlobaleVariabeln.Inhalt, False)
        End If
    End Sub

    Private Sub cbLanguage_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbLanguage.SelectedIndexChanged
        ' Stores the 1-based language index as a string, so no selection (-1) gives "0".
        GlobaleVariabeln.Language = CStr(cbLanguage.SelectedIndex + 1)
    End Sub

    Private Sub OpenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenToolStripMenuItem.Click
        ' Reads the whole file into Inhalt and clears the Info, Boot, Running and Shutdown tabs.
        ' LoadProjectFile then fills the form from Inhalt, and the device selections are cleared
        ' afterwards.
        Dim ov As OpenFileDialog = New OpenFileDialog()

        ov.Filter = "Synora Project |*.Synora"
        ov.Title = "Save reloadable Synora Project File"
        ov.ShowDialog()

        If ov.FileName <> "" Then
            GlobaleVariabeln.Inhalt = My.Computer.FileSystem.ReadAllText(ov.FileName)
            ResetInfoTab()
            ResetBootTab()
            ResetRunningTab()
            ResetShtdTab()

            Call LoadProjectFile(Me)
            GlobaleVariabeln.Dev1_selected = False
            GlobaleVariabeln.Dev2_selected = False
            GlobaleVariabeln.Dev3_selected = False
            GlobaleVariabeln.Dev4_selected = False

            ' With a database connected, every loaded command is checked against it by setting
            ' DBCheckWhich to "all".
            If GlobaleVariabeln.DBconnected = True Then
                GlobaleVariabeln.DBCheckWhich = "all"
                CheckCommandsfromDB()
            End If
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        ' Boot volume is a percentage of the span between min and max, and Int floors each value.
        ' For example, max 100, min 20 and 50 % give 80 × 50 × 0.01 + 20 = 60, which is stored
        ' both as a number and as the string "60".
        GlobaleVariabeln.Volmax = mtbMaxVol.Text
        GlobaleVariabeln.Volmin = mtbMinVol.Text

        GlobaleVariabeln.IntVolMax = Int(GlobaleVariabeln.Volmax)
        GlobaleVariabeln.IntVolMin = Int(GlobaleVariabeln.Volmin)

        If mtbBootVol.Text <> "" Then
            GlobaleVariabeln.BootVolumeProzent = Int(mtbBootVol.Text)

            GlobaleVariabeln.BootVolumeProzent = ((GlobaleVariabeln.IntVolMax - GlobaleVariabeln.IntVolMin) * GlobaleVariabeln.BootVolumeProzent * 0.01 + GlobaleVariabeln.IntVolMin)
            GlobaleVariabeln.BootVolume = GlobaleVariabeln.BootVolumeProzent.ToString
        End If
    End Sub
    Public Sub tbMouseHover(sender As Object, e As EventArgs) Handles _
        tbRunCommand1.MouseHover, _
        tbRunCommand2.MouseHover, _
        tbRunCommand3.MouseHover, _
        tbRunCommand4.MouseHover, _
        tbRunCommand5.MouseHover, _
        tbRunCommand6.MouseHover, _
        tbRunCommand7.MouseHover, _
        tbRunCommand8.MouseHover, _
        tbRunCommandSub1.MouseHover, _
        tbRunCommandSub2.MouseHover, _
        tbRunCommandSub3.MouseHover, _
        tbRunCommandSub4.MouseHover, _
        tbRunCommandSub5.MouseHover, _
        tbRunCommandSub6.MouseHover, _
        tbRunCommandSub7.MouseHover, _
        tbRunCommandSub8.MouseHover, _
        tbBootCommand1.MouseHover, _
        tbShtdCommand1.MouseHover
        ' The tooltip text is wrapped into lines of 50 characters. Each inserted Cr adds one
        ' character, so the later splits fall at 101 (50 + 1 + 50) and 152. For example, 120
        ' characters become 121 after the first split and 122 after the second. Anything past the
        ' third break stays on the last line.
        Dim s As String = sender.Text
        If s.Length > 50 Then
            s = s.Substring(0, 50) & ControlChars.Cr + s.Substring(50, s.Length - 50)
            If s.Length > 101 Then
                s = s.Substring(0, 101) & ControlChars.Cr + s.Substring(101, s.Length - 101)
                If s.Length > 152 Then
                    s = s.Substring(0, 152) & ControlChars.Cr + s.Substring(152, s.Length - 152)
                End If
            End If
            ToolTip1.SetToolTip(sender, s)
        Else
            ' Texts of 50 characters or fewer clear every tooltip of ToolTip1, not only the one
            ' for this sender.
            ToolTip1.RemoveAll()
        End If

    End Sub

End Class
