' Handles the configuration form's events for the volume preview, clearing devices, choosing a
' network adapter, the Ethernet protocols, the update check and the serial send and get workers.
' The Save...BeforeSend routines read controls looked up by name plus a row number and fill shared
' fields and arrays with prefixed command strings, such as ShtdCmdString, BootCmdString and
' RunCmdString. Each BackgroundWorker's DoWork performs one send or request step on spSynora,
' passing the form to the Send routines. Each shown completion handler stops TimerProgressbar,
' zeroes the bar and the shared time counter, and calls ActivateButtons. Invalid input shows a
' message box and clears SendOK instead of throwing.
Imports System
Imports System.Threading
Imports System.Xml
Imports System.Xml.XPath
Imports System.Linq
Imports System.IO.StreamReader
Imports System.IO.IsolatedStorage
Imports System.Diagnostics
Imports System.Reflection
Imports System.IO.Ports
Imports System.ComponentModel

Partial Public Class Start
    Inherits Form

    ''' <summary>
    ''' Joins command part 1, the max volume text and command part 2, so parts "A" and "B" with max
    ''' "80" preview as "A80B". Both the min and max fields must hold text, although only max
    ''' appears in the preview.
    ''' </summary>
    Private Sub btnVolPreview_Click(sender As Object, e As EventArgs) Handles btnVolPreview.Click
        If mtbMaxVol.Text <> "" And mtbMaxVol.Text IsNot Nothing And mtbMinVol.Text <> "" And mtbMinVol.Text IsNot Nothing Then
            tbVolPreview.Text = tbVolCmdPart1.Text & mtbMaxVol.Text & tbVolCmdPart2.Text

        Else
            MsgBox("Please enter valid min. & max. volume values!", MsgBoxStyle.Critical, "Values not valid!")
        End If
    End Sub

    ''' <summary>
    ''' Any edit to a preview input clears the preview, so it never shows a combination built from
    ''' older values. The next three handlers do the same for their own fields.
    ''' </summary>
    Private Sub tbVolCmdPart1_TextChanged(sender As Object, e As EventArgs) Handles tbVolCmdPart1.TextChanged
        tbVolPreview.Text = ""
    End Sub

    Private Sub tbVolCmdPart2_TextChanged(sender As Object, e As EventArgs) Handles tbVolCmdPart2.TextChanged
        tbVolPreview.Text = ""
    End Sub

    Private Sub mtbMaxVol_TextChanged(sender As Object, e As EventArgs) Handles mtbMaxVol.TextChanged
        tbVolPreview.Text = ""
    End Sub

    Private Sub mtbMinVol_TextChanged(sender As Object, e As EventArgs) Handles mtbMinVol.TextChanged
        tbVolPreview.Text = ""
    End Sub

    ''' <summary>
    ''' Deselects device 1's category and empties its 20 name and command slots (indices 0 to 19).
    ''' LoadDB is called afterwards, so whatever it loads meets already emptied slots.
    ''' </summary>
    Private Sub btnClearDev1_Click(sender As Object, e As EventArgs) Handles btnClearDev1.Click
        cbKat1.SelectedIndex = -1

        For i As Integer = 0 To 19
            Device1CmdName(i) = ""
            Device1Cmd(i) = ""
        Next
        LoadDB()
    End Sub

    ''' <summary>
    ''' Same steps as for device 1, applied to device 2's combo box and arrays. Devices 3 and 4
    ''' below follow the same pattern.
    ''' </summary>
    Private Sub btnClearDev2_Click(sender As Object, e As EventArgs) Handles btnClearDev2.Click
        cbKat2.SelectedIndex = -1

        For i As Integer = 0 To 19
            Device2CmdName(i) = ""
            Device2Cmd(i) = ""
        Next
        LoadDB()
    End Sub

    Private Sub btnClearDev3_Click(sender As Object, e As EventArgs) Handles btnClearDev3.Click
        cbKat3.SelectedIndex = -1

        For i As Integer = 0 To 19
            Device3CmdName(i) = ""
            Device3Cmd(i) = ""
        Next
        LoadDB()
    End Sub

    Private Sub btnClearDev4_Click(sender As Object, e As EventArgs) Handles btnClearDev4.Click
        cbKat4.SelectedIndex = -1

        For i As Integer = 0 To 19
            Device4CmdName(i) = ""
            Device4Cmd(i) = ""
        Next
        LoadDB()
    End Sub

    ''' <summary>
    ''' CheckNetworkAdapter returns an adapter count. With two or more adapters, Multinetwork is
    ''' set, the network group boxes are shown and the first list entry is selected. If that
    ''' selection changes the index, it raises SelectedIndexChanged, which copies the entry into
    ''' GlobaleVariabeln.IP. With fewer adapters only the flag is cleared, and the visibility of the
    ''' group boxes is left as it was.
    ''' </summary>
    Private Sub btnRefreshNetwork_Click(sender As Object, e As EventArgs) Handles btnRefreshNetwork.Click
        Dim adapterCount = CheckNetworkAdapter()
        If adapterCount >= 2 Then
            btnRefreshNetwork.Visible = True
            GlobaleVariabeln.Multinetwork = True
            lbNetworkAdapter.SelectedIndex = 0
            gbNetworkSetup.Visible = True
            gbNetworkAdapter.Visible = True
        Else
            GlobaleVariabeln.Multinetwork = False
        End If
    End Sub

    ''' <summary>
    ''' Owner-draw handler. The default background is painted first, and a selected row is then
    ''' filled with the fixed colour (0, 97, 125). The text is drawn in the item's fore colour, and
    ''' the focus rectangle comes last so it sits on top of both.
    ''' </summary>
    Private Sub lbNetworkAdapter_DrawItem(sender As Object, e As DrawItemEventArgs) Handles lbNetworkAdapter.DrawItem
        e.DrawBackground()

        If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
            Using selectionBrush As Brush = New SolidBrush(Color.FromArgb(0, 97, 125))
                e.Graphics.FillRectangle(selectionBrush, e.Bounds)
            End Using
        End If
        Using b As New SolidBrush(e.ForeColor)
            ' e.Index is -1 when there is no real item to draw, so only the background and focus
            ' rectangle are painted in that case.
            If e.Index <> -1 Then
                ' Draw the text of the list item, not its value. 
                ' The value may not be a string.

                e.Graphics.DrawString(lbNetworkAdapter.GetItemText(lbNetworkAdapter.Items(e.Index)), e.Font, b, e.Bounds)
            End If
        End Using
        e.DrawFocusRectangle()
    End Sub

    Private Sub lbNetworkAdapter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbNetworkAdapter.SelectedIndexChanged
        ' Stores the selected entry itself, as an Object, into GlobaleVariabeln.IP. When nothing
        ' is selected, SelectedItem is Nothing.
        GlobaleVariabeln.IP = lbNetworkAdapter.SelectedItem
    End Sub

    ''' <summary>
    ''' Index 0 maps to "C5" and index 1 maps to "C0". Any other index, including -1 when the
    ''' selection is cleared, leaves Eth2Protocol unchanged.
    ''' </summary>
    Private Sub cbTCPmodeEth2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbTCPmodeEth2.SelectedIndexChanged
        If cbTCPmodeEth2.SelectedIndex = 0 Then
            GlobaleVariabeln.Eth2Protocol = "C5"
        ElseIf cbTCPmodeEth2.SelectedIndex = 1 Then
            GlobaleVariabeln.Eth2Protocol = "C0"
        End If
    End Sub

    ''' <summary>
    ''' Same index-to-protocol mapping as the handler above, applied to the first Ethernet port's
    ''' setting.
    ''' </summary>
    Private Sub cbTCPmodeEth1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbTCPmodeEth1.SelectedIndexChanged
        If cbTCPmodeEth1.SelectedIndex = 0 Then
            GlobaleVariabeln.Eth1Protocol = "C5"
        ElseIf cbTCPmodeEth1.SelectedIndex = 1 Then
            GlobaleVariabeln.Eth1Protocol = "C0"
        End If
    End Sub

    ''' <summary>
    ''' Switching the format empties both command parts, and that also clears the preview through
    ''' their TextChanged handlers. Hex mode allows 200 characters in 396-pixel boxes, and plain
    ''' mode allows 40 characters in 254-pixel boxes.
    ''' </summary>
    Private Sub cbIncDecHex_CheckedChanged(sender As Object, e As EventArgs) Handles cbIncDecHex.CheckedChanged
        tbVolCmdPart1.Text = ""
        tbVolCmdPart2.Text = ""
        If cbIncDecHex.Checked Then
            tbVolCmdPart1.MaxLength = 200
            tbVolCmdPart2.MaxLength = 200
            tbVolCmdPart1.Size = New Point(396, 20)
            tbVolCmdPart2.Size = New Point(396, 20)
        Else
            tbVolCmdPart1.MaxLength = 40
            tbVolCmdPart2.MaxLength = 40
            tbVolCmdPart1.Size = New Point(254, 20)
            tbVolCmdPart2.Size = New Point(254, 20)
        End If
    End Sub

    ''' <summary>
    ''' Copies every change into the tbFWVersion box of the FWUpdate form, keeping the two boxes
    ''' equal.
    ''' </summary>
    Private Sub tbFWVersion_TextChanged(sender As Object, e As EventArgs) Handles tbFWVersion.TextChanged
        FWUpdate.tbFWVersion.Text = tbFWVersion.Text
    End Sub

    Private Sub CheckForSWUpdateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CheckForSWUpdateToolStripMenuItem.Click
        CheckFWVersion()
    End Sub

    ''' <summary>
    ''' Compares the running assembly version with a version published in an XML document fetched
    ''' through GetWebPage. A newer server version asks whether to download and may open the
    ''' download address. An equal version shows an up-to-date message, and an older server version
    ''' shows nothing. Failed downloads, malformed XML, a missing "@" and unparsable versions all
    ''' land in the single Catch, so each produces the same connection message.
    ''' </summary>
    Sub CheckFWVersion()

        Dim xmlDoc As New XmlDocument()
        ' With no resolver, LoadXml does not fetch external DTDs or entities that the downloaded
        ' document refers to.
        xmlDoc.XmlResolver = Nothing
        Try
            xmlDoc.LoadXml(GetWebPage(My.Settings.UpdateAddress))
            ' The whole inner text is split at "@": part 0 is the version string and part 1 the
            ' download address. Text without an "@" has no part 1, so indexing it throws and ends
            ' in the Catch.
            Dim splitParts = xmlDoc.InnerText.Split("@")
            Dim neueVersion As String = splitParts(0)
            Dim neueDateiadresse As String = splitParts(1)
            SWVersion = Assembly.GetExecutingAssembly().GetName().Version

            Dim serverVersion As Version = Version.Parse(neueVersion)
            Dim SWversionString = SWVersion.ToString
            If SWVersion < serverVersion Then
                Dim MSGDLResult As DialogResult = MessageBox.Show("Do you want to download the new version?", "New SYNORA configuration Software available!", MessageBoxButtons.YesNo)
                If MSGDLResult = DialogResult.Yes Then
                    Dim downloadUri As Uri = Nothing
                    ' The address is opened only if it parses as an absolute URI with the http or
                    ' https scheme. Any other text is silently ignored after the user answers Yes.
                    If Uri.TryCreate(neueDateiadresse, UriKind.Absolute, downloadUri) AndAlso (downloadUri.Scheme = Uri.UriSchemeHttp OrElse downloadUri.Scheme = Uri.UriSchemeHttps) Then
                        Process.Start(downloadUri.AbsoluteUri)
                    End If
                Else

                End If
            ElseIf SWVersion = serverVersion Then
                Dim MyDialogResult As DialogResult = MsgBox("SYNORA configuration Software is up to date!", vbInformation, "Software is up to date!")
            End If

        Catch ex As Exception
            MsgBox("Could not check Software version, please make sure that you've got a working internet connection.", MsgBoxStyle.Critical, "Could not check Software version!")
        End Try
    End Sub


    Private Sub AboutToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        About.Show()
    End Sub


    ''' <summary>
    ''' Direct channel selection disables the delay field and forces it to "0". Unchecking
    ''' re-enables the field but keeps that "0" until it is edited.
    ''' </summary>
    Private Sub cbxCHdirectselect_CheckedChanged(sender As Object, e As EventArgs) Handles cbxCHdirectselect.CheckedChanged
        If cbxCHdirectselect.Checked Then
            mtbCHdelay.Enabled = False
            mtbCHdelay.Text = 0
        Else
            mtbCHdelay.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Runs on the worker thread and sends the setting groups in a fixed order: RS, info, boot,
    ''' shutdown, running. SendAll is set before the five calls and checked again after them. The
    ''' "#=" line, the 3000 ms wait and the reset of the flag happen only if SendAll is still True
    ''' at that point.
    ''' </summary>
    Private Sub BWSendCmd_DoWork(sender As Object, e As ComponentModel.DoWorkEventArgs) Handles BWSendAllCmd.DoWork
        SendAll = True
        SendRSSettings(Me)
        SendInfoValues(Me)
        SendBootSettings(Me)
        SendShutdownSettings(Me)
        SendRunningSettings(Me)
        If SendAll = True Then
            spSynora.WriteLine("#=")
            ' Keeps the worker busy for 3000 ms after the final line, so the completion handler
            ' and its reset of the progress bar and buttons come no sooner.
            Thread.Sleep(3000)
            SendAll = False
        End If
    End Sub

    ''' <summary>
    ''' Raised when DoWork returns; when the worker was started from the form, this runs on the UI
    ''' thread, where the controls may be touched. Stopping the timer and zeroing time and the bar
    ''' together returns the progress display to its starting state. ActivateButtons re-enables the
    ''' buttons, and the other completion handlers repeat the same steps.
    ''' </summary>
    Private Sub BWSendCmd_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BWSendAllCmd.RunWorkerCompleted
        BWSendAllCmd.CancelAsync()
        TimerProgressbar.Enabled = False
        pbProgressBar.Value = 0
        time = 0
        ActivateButtons()
    End Sub

    ''' <summary>
    ''' Turns the display, volume, device-name, boot and buzzer fields into shared command strings,
    ''' each made of "#", a letter and the value. A rejected field shows a message and sets SendOK
    ''' to False, but the routine keeps going, so later fields are still built and several messages
    ''' can appear in one call. SendOK is never set to True here, so whatever sets it to True has to
    ''' do so before this call.
    ''' </summary>
    Sub SaveIdleBeforeSend()
        IdleTextRow1 = "#a" & mtbIdleText1.Text
        IdleTextRow2 = "#b" & mtbIdleText2.Text
        ' "+" binds tighter than "&", so the index is incremented before the text is joined: index
        ' 0 gives "#c1", and no selection (-1) gives "#c0".
        Language = "#c" & cbLanguage.SelectedIndex + 1
        DisplayOffTime = mtbDisplayOffTime.Text

        ' An empty field stays an empty string without a prefix. A value below 1, such as "0", is
        ' rejected. Any other value becomes "#e" plus the text, so "30" gives "#e30".
        If DisplayOffTime <> "" Then
            If DisplayOffTime < 1 Then
                MsgBox("Enter a valid display off time!", MsgBoxStyle.Critical, "Value not valid!")
                SendOK = False
            Else
                DisplayOffTime = "#e" & mtbDisplayOffTime.Text
            End If
        End If

        MicrophoneThreshold = mtbMikThresh.Text

        ' Same rule as the display off time, using the "#d" prefix: "5" gives "#d5", and "0" is
        ' rejected.
        If MicrophoneThreshold <> "" Then
            If MicrophoneThreshold < 1 Then
                MsgBox("Enter a valid threshold time!", MsgBoxStyle.Critical, "Value not valid!")
                SendOK = False
            Else
                MicrophoneThreshold = "#d" & mtbMikThresh.Text
            End If
        End If

        ' DisplayType first holds the list position and later becomes text. For position 3 (index
        ' 2), a display ID is required: ID "7" gives "#w3" and "#x7". Without an ID, a message is
        ' shown and DisplayType stays the bare 3. For every other position, only the "#w" string
        ' is built, and DisplayID keeps its raw text.
        DisplayType = cbDisplay.SelectedIndex + 1
        DisplayID = mtbDisplayID.Text

        If DisplayType = 3 Then
            If DisplayID <> "" Then

                DisplayType = "#w" & DisplayType
                DisplayID = "#x" & DisplayID
            Else
                MsgBox("Enter valid Display ID number!", MsgBoxStyle.Critical, "Value not valid!")
                SendOK = False
            End If
        Else
            DisplayType = "#w" & DisplayType
        End If

        Volmax = mtbMaxVol.Text
        Volmin = mtbMinVol.Text
        ' Int accepts the text through conversion, so "80" gives 80. If either field is empty or
        ' not numeric, both integers become 0, and Volmax and Volmin keep their raw text without
        ' the "#l" and "#m" prefixes.
        Try
            IntVolMax = Int(Volmax)
            IntVolMin = Int(Volmin)
            Volmax = "#l" & mtbMaxVol.Text
            Volmin = "#m" & mtbMinVol.Text


        Catch ex As Exception

            IntVolMax = 0
            IntVolMin = 0
        End Try

        ' Display indices 4 and 5 skip the range check. For the other types, max "80" with min
        ' "20" passes because 80 > 20. Max "20" with min "80" fails, and so does a failed
        ' conversion, because 0 > 0 is false.
        If cbDisplay.SelectedIndex = 4 Or cbDisplay.SelectedIndex = 5 Then

        Else
            If IntVolMax > IntVolMin And Volmin <> "" Then

            Else
                MsgBox("Enter valid min. and max. Volume values!", MsgBoxStyle.Critical, "Values not valid!")
                SendOK = False
            End If
        End If
        VolumePort = "#t" & cbVolSerialPort.SelectedIndex + 1
        ' Index 5 builds increment and decrement commands. In hex mode both parts go through
        ' HexToDec, get the prefixes "#B020000" and "#C020000", and IncDecHex is "1". In plain
        ' mode the raw text gets "#B010000" and "#C010000", and IncDecHex is "2". Index 4 builds
        ' none of the volume commands.
        If cbDisplay.SelectedIndex = 5 Then
            If cbIncDecHex.Checked Then
                IncDecHex = "1"
                IncCmd = HexToDec(tbVolCmdPart1.Text)
                IncCmd = "#B020000" & IncCmd
                DecCmd = HexToDec(tbVolCmdPart2.Text)
                DecCmd = "#C020000" & DecCmd
            Else
                IncDecHex = "2"
                IncCmd = "#B010000" & tbVolCmdPart1.Text
                DecCmd = "#C010000" & tbVolCmdPart2.Text
            End If

        ElseIf cbDisplay.SelectedIndex = 4 Then

        Else

            ' For all other display types, the two parts become "#n" and "#o" strings. List index
            ' 0 of the curve selector gives "#A1", and any other index gives "#A2".
            VolCmd1 = "#n" & tbVolCmdPart1.Text
            VolCmd2 = "#o" & tbVolCmdPart2.Text
            If cbVolLinLog.SelectedIndex = 0 Then
                VolLinLog = "1"
            Else
                VolLinLog = "2"
            End If
            VolLinLog = "#A" & VolLinLog
        End If

        ' Fixed letters identify the two RS and two Ethernet device names. The rotation is "#r"
        ' followed by the list position.
        NameDevRS1 = "#p" & mtbDevNameRS1.Text
        NameDevRS2 = "#q" & mtbDevNameRS2.Text
        NameDevEth1 = "#y" & mtbDevNameEth1.Text
        NameDevEth2 = "#z" & mtbDevNameEth2.Text
        DisplayRotation = "#r" & cbDispRotation.SelectedIndex + 1
        ' Maps the boot percentage into the min to max range as (max - min) * percent * 0.01 +
        ' min. With min 20, max 80 and boot 50 this gives 60 * 50 * 0.01 + 20 = 50, and boot 100
        ' gives 80. When the volume conversion failed, both bounds are 0 and the result is 0.
        If mtbBootVol.Text <> "" Then
            BootVolumeProzent = Int(mtbBootVol.Text)
            BootVolumeProzent = ((IntVolMax - IntVolMin) * BootVolumeProzent * 0.01) + IntVolMin
            BootVolume = BootVolumeProzent.ToString
            BootVolume = "#s" & BootVolume
        Else
            MsgBox("Enter valid Boot Volume value!", MsgBoxStyle.Critical, "Value not valid!")
            SendOK = False
        End If
        Buzzer = "#v" & cbBuzzer.SelectedIndex + 1
        AutoShutdownTime = "#D" & cbAutoShutdownTime.SelectedIndex + 1

    End Sub

    ''' <summary>
    ''' Builds one "!" line per shutdown row from controls on tpShtd whose names end in the row
    ''' number. The controls created with New in the declarations are replaced by the looked-up
    ''' ones. Only rows 1 up to the count are rewritten, and higher array entries keep their earlier
    ''' contents.
    ''' </summary>
    Sub SaveShutdownBeforeSend()

        ' The count is padded to two characters, so 3 becomes "03". It is then used as the loop
        ' bound through conversion back to an integer, and "00" runs no rows.
        AnzShtd = LaufnummerShtd.ToString
        If AnzShtd.Length < 2 Then
            AnzShtd = "0" & AnzShtd
        End If
        Dim cbxHexShtd As New CheckBox
        Dim tbShtdCommandBox As New TextBox
        Dim mtbShtdDelayBox As New MaskedTextBox
        Dim cbShtdDeviceBox As New ComboBox
        Dim cbShtdGPOBox As New ComboBox
        Dim cbShtdDeviceSendBox As String
        Dim CmdLength As Integer
        Dim cbShtdModeSend As String
        Dim tbShtdCommandSend As String
        Dim mtbShtdDelaySend As String
        Dim IDShtdSend As String
        For i As Integer = 1 To AnzShtd
            cbxHexShtd = CType(tpShtd.Controls("cbxShtdHex" & i.ToString()), CheckBox)
            tbShtdCommandBox = CType(tpShtd.Controls("tbShtdCommand" & i.ToString()), TextBox)
            mtbShtdDelayBox = CType(tpShtd.Controls("mtbShtdDelay" & i.ToString()), MaskedTextBox)
            cbShtdDeviceBox = CType(tpShtd.Controls("cbShtd" & i.ToString()), ComboBox)
            cbShtdGPOBox = CType(tpShtd.Controls("cbShtdGPO" & i.ToString()), ComboBox)
            cbShtdDeviceSendBox = (cbShtdDeviceBox.SelectedIndex + 1).ToString
            CmdLength = cbShtdDeviceBox.SelectedIndex + 1
            ' Device positions above 4 (index 4 and up) are GPO rows. Their mode is the GPO index
            ' plus 3, so GPO index 0 gives "3", and they carry no delay and no command. Positions
            ' 1 to 4 use mode "1" for plain text and "2" for hex, with the hex text passed through
            ' HexToDec.
            If CmdLength > 4 Then
                'GPO
                cbShtdModeSend = (cbShtdGPOBox.SelectedIndex + 3).ToString
                tbShtdCommandSend = ""
                mtbShtdDelaySend = ""

            Else
                If cbxHexShtd.Checked Then
                    cbShtdModeSend = "2"
                    tbShtdCommandSend = HexToDec(tbShtdCommandBox.Text)
                Else
                    cbShtdModeSend = "1"
                    tbShtdCommandSend = tbShtdCommandBox.Text
                End If
                mtbShtdDelaySend = mtbShtdDelayBox.Text
                ' Left-pads the delay with zeros to four characters: "5" becomes "0005", an empty
                ' field becomes "0000", and longer text is left as it is.
                While mtbShtdDelaySend.Length <= 3
                    mtbShtdDelaySend = "0" & mtbShtdDelaySend
                End While
            End If

            ' Row 10 uses the single letter "a" as its ID, so every ID stays one character long.
            If i = 10 Then
                IDShtdSend = "a"
            Else
                IDShtdSend = i.ToString
            End If
            ' Example: row 2, device index 0, plain mode, delay "50" and command "ON" give "!2" +
            ' "1" + "1" + "0050" + "ON" = "!2110050ON".
            ShtdCmdString(i) = "!" & IDShtdSend & cbShtdDeviceSendBox & cbShtdModeSend & mtbShtdDelaySend & tbShtdCommandSend
        Next

    End Sub

    ''' <summary>
    ''' Same row scheme as the shutdown rows, but it reads the controls on tpBoot and starts each
    ''' line with "*". Row 10 again uses "a", and delays are padded to four digits.
    ''' </summary>
    Sub SaveBootBeforeSend()
        AnzBoot = LaufnummerBoot.ToString
        If AnzBoot.Length < 2 Then
            AnzBoot = "0" & AnzBoot
        End If
        Dim rbBootRun As New RadioButton
        Dim pnlBootRun As New Panel
        Dim cbxHexBoot As New CheckBox
        Dim tbBootCommandBox As New TextBox
        Dim mtbBootDelayBox As New MaskedTextBox
        Dim cbBootDeviceBox As New ComboBox
        Dim cbBootGPOBox As New ComboBox
        Dim cbBootDeviceSendBox As String
        Dim CmdLength As Integer
        Dim cbBootModeSend As String
        Dim tbBootCommandSend As String
        Dim mtbBootDelaySend As String
        Dim IDBootSend As String
        For i As Integer = 1 To AnzBoot
            cbBootDeviceBox = CType(tpBoot.Controls("cbBoot" & i.ToString()), ComboBox)
            cbxHexBoot = CType(tpBoot.Controls("cbxBootHex" & i.ToString()), CheckBox)
            tbBootCommandBox = CType(tpBoot.Controls("tbBootCommand" & i.ToString()), TextBox)
            mtbBootDelayBox = CType(tpBoot.Controls("mtbBootDelay" & i.ToString()), MaskedTextBox)
            cbBootGPOBox = CType(tpBoot.Controls("cbBootGPO" & i.ToString()), ComboBox)
            cbBootDeviceSendBox = (cbBootDeviceBox.SelectedIndex + 1).ToString
            CmdLength = cbBootDeviceBox.SelectedIndex + 1
            If CmdLength > 4 Then 'GPO

                cbBootModeSend = (cbBootGPOBox.SelectedIndex + 3).ToString
                tbBootCommandSend = ""
                mtbBootDelaySend = ""

            Else '<>GPO
                If cbxHexBoot.Checked Then
                    cbBootModeSend = "2"
                    tbBootCommandSend = HexToDec(tbBootCommandBox.Text)
                Else
                    cbBootModeSend = "1"
                    tbBootCommandSend = tbBootCommandBox.Text
                End If
                mtbBootDelaySend = mtbBootDelayBox.Text
                While mtbBootDelaySend.Length <= 3
                    mtbBootDelaySend = "0" & mtbBootDelaySend
                End While
            End If
            If i = 10 Then
                IDBootSend = "a"
            Else
                IDBootSend = i.ToString
            End If
            BootCmdString(i) = "*" & IDBootSend & cbBootDeviceSendBox & cbBootModeSend & mtbBootDelaySend & tbBootCommandSend
        Next


    End Sub
    ''' <summary>
    ''' For each run row, builds a command line, a channel-name line and a subcommand line, all
    ''' starting with "?". It also copies the channel switching delay text and sets CHSWfast to
    ''' "?r2" for direct selection or "?r1" otherwise. AnzSubRun counts the rows with subcommands
    ''' enabled and is reset to 0 before the loop.
    ''' </summary>
    Sub SaveRunningBeforeSend()
        Dim cbxHex As New CheckBox
        Dim tbRunCommandBox As New TextBox
        Dim mtbRunChannelNameBox As New MaskedTextBox
        Dim cbRunDeviceBox As New ComboBox
        Dim cbRunGPOBox As New ComboBox
        Dim cbRunDevSend As String
        Dim CMDLength As Integer
        Dim cbRunMode As String
        Dim tbRunCMD As String
        Dim mtbRunChannelName As String
        Dim Channel As String
        Dim ID As String
        Dim Delay As String
        'Subcommands
        Dim cbxSubs As New CheckBox
        Dim cbSubDeviceBox As New ComboBox
        Dim cbSubGPOBox As New ComboBox
        Dim tbSubCommandBox As New TextBox
        Dim cbxHexSubs As New CheckBox
        Dim cbSubDevSend As String
        Dim CMDLengthSub As Integer
        Dim cbSubMode As String
        Dim tbSubCMD As String
        Dim IDSub As String
        Dim subCMDDelay As String

        'Save runnings Commands to be send or uploaded
        'Run Commands
        AnzRun = LaufnummerRun.ToString()
        CHswitchingDelay = mtbCHdelay.Text
        If cbxCHdirectselect.Checked = True Then
            CHSWfast = "?r2"
        Else
            CHSWfast = "?r1"
        End If

        AnzSubRun = 0

        For i As Integer = 1 To AnzRun
            cbxHex = CType(tpRun.Controls("cbxRunHex" & i.ToString()), CheckBox)
            tbRunCommandBox = CType(tpRun.Controls("tbRunCommand" & i.ToString()), TextBox)

            mtbRunChannelNameBox = CType(tpRun.Controls("mtbRunChannelName" & i.ToString()), MaskedTextBox)
            cbRunDeviceBox = CType(tpRun.Controls("cbRun" & i.ToString()), ComboBox)
            cbRunGPOBox = CType(tpRun.Controls("cbRunGPO" & i.ToString()), ComboBox)
            cbRunDevSend = (cbRunDeviceBox.SelectedIndex + 1).ToString
            CMDLength = cbRunDeviceBox.SelectedIndex + 1

            If CMDLength > 4 Then
                'GPO
                cbRunMode = (cbRunGPOBox.SelectedIndex + 3).ToString
                tbRunCMD = ""
            Else
                If cbxHex.Checked Then
                    cbRunMode = "2"
                    tbRunCMD = HexToDec(tbRunCommandBox.Text)
                Else
                    cbRunMode = "1"
                    tbRunCMD = tbRunCommandBox.Text
                End If

            End If
            ' Rows 1 to 8 map to the channel letters "a" to "h", which identify that row's
            ' channel-name line.
            Select Case i
                Case 1
                    Channel = "a"
                Case 2
                    Channel = "b"
                Case 3
                    Channel = "c"
                Case 4
                    Channel = "d"
                Case 5
                    Channel = "e"
                Case 6
                    Channel = "f"
                Case 7
                    Channel = "g"
                Case 8
                    Channel = "h"
            End Select
            mtbRunChannelName = mtbRunChannelNameBox.Text
            ID = i.ToString()
            ' Run commands always carry the fixed delay "0000". Example: row 3, device index 1,
            ' plain command "PWR" gives "?3210000PWR". A GPO row at device index 5 with GPO index
            ' 1 gives "?3640000".
            RunCmdString(i) = "?" & ID & cbRunDevSend & cbRunMode & "0000" & tbRunCMD
            RunCHNameString(i) = "?" & Channel & mtbRunChannelName

            cbxSubs = CType(tpRun.Controls("cbxSub" & i.ToString()), CheckBox)


            ' A checked subcommand box builds the sub line from that row's sub controls, using the
            ' same GPO versus plain or hex rules as the main command.
            If cbxSubs.Checked Then 'Subcommands on
                cbSubDeviceBox = CType(tpRun.Controls("cbSub" & i.ToString()), ComboBox)
                cbSubGPOBox = CType(tpRun.Controls("cbRunSubGPO" & i.ToString()), ComboBox)
                tbSubCommandBox = CType(tpRun.Controls("tbRunCommandSub" & i.ToString()), TextBox)
                cbxHexSubs = CType(tpRun.Controls("cbxRunHexSub" & i.ToString()), CheckBox)
                cbSubDevSend = (cbSubDeviceBox.SelectedIndex + 1).ToString
                CMDLengthSub = cbSubDeviceBox.SelectedIndex + 1
                AnzSubRun = AnzSubRun + 1
                ' GPO subcommands have an empty delay and no command text. Device subcommands
                ' always use the delay "0000", whether in hex or plain mode.
                If CMDLengthSub > 4 Then

                    cbSubMode = (cbSubGPOBox.SelectedIndex + 3).ToString
                    tbSubCMD = ""
                    subCMDDelay = ""

                Else
                    If cbxHexSubs.Checked Then
                        cbSubMode = "2"
                        tbSubCMD = HexToDec(tbSubCommandBox.Text)
                        subCMDDelay = "0000"
                    Else
                        cbSubMode = "1"
                        tbSubCMD = tbSubCommandBox.Text
                        subCMDDelay = "0000"

                    End If

                End If

            Else 'Subcommands nicht angestellt
                ' With subcommands off, device and mode are both "0", so row 1 produces just
                ' "?i00".
                cbSubDevSend = "0"
                cbSubMode = "0"
                subCMDDelay = ""
                tbSubCMD = ""
            End If
            ' Rows 1 to 8 map to the subcommand letters "i" to "p", keeping them apart from the
            ' channel letters "a" to "h".
            Select Case i
                Case 1
                    IDSub = "i"
                Case 2
                    IDSub = "j"
                Case 3
                    IDSub = "k"
                Case 4
                    IDSub = "l"
                Case 5
                    IDSub = "m"
                Case 6
                    IDSub = "n"
                Case 7
                    IDSub = "o"
                Case 8
                    IDSub = "p"
            End Select
            RunSubCmdString(i) = "?" & IDSub & cbSubDevSend & cbSubMode & subCMDDelay & tbSubCMD
        Next

    End Sub
    ''' <summary>
    ''' The single-group workers each call one Send routine with the form, and their completion
    ''' handlers repeat the reset of the progress display and the buttons.
    ''' </summary>
    Private Sub BWSendInfo_DoWork(sender As Object, e As ComponentModel.DoWorkEventArgs) Handles BWSendInfo.DoWork
        SendInfoValues(Me)
    End Sub

    Private Sub BWSendInfo_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BWSendInfo.RunWorkerCompleted
        BWSendInfo.CancelAsync()
        TimerProgressbar.Enabled = False
        pbProgressBar.Value = 0
        time = 0
        ActivateButtons()
    End Sub

    Private Sub BWSendBoot_DoWork(sender As Object, e As DoWorkEventArgs) Handles BWSendBoot.DoWork
        SendBootSettings(Me)
    End Sub

    Private Sub BWSendBoot_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BWSendBoot.RunWorkerCompleted
        BWSendBoot.CancelAsync()
        TimerProgressbar.Enabled = False
        pbProgressBar.Value = 0
        time = 0
        ActivateButtons()
    End Sub


    Private Sub BWSendRunning_DoWork(sender As Object, e As ComponentModel.DoWorkEventArgs) Handles BWSendRunning.DoWork
        SendRunningSettings(Me)
    End Sub

    Private Sub BWSendRunning_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BWSendRunning.RunWorkerCompleted
        BWSendRunning.CancelAsync()
        TimerProgressbar.Enabled = False
        pbProgressBar.Value = 0
        time = 0
        ActivateButtons()
    End Sub

    Private Sub BWSendShtd_DoWork(sender As Object, e As ComponentModel.DoWorkEventArgs) Handles BWSendShtd.DoWork
        SendShutdownSettings(Me)
    End Sub

    Private Sub BWSendShtd_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BWSendShtd.RunWorkerCompleted
        BWSendShtd.CancelAsync()
        TimerProgressbar.Enabled = False
        pbProgressBar.Value = 0
        time = 0
        ActivateButtons()
    End Sub

    Private Sub BWSendRS_DoWork(sender As Object, e As ComponentModel.DoWorkEventArgs) Handles BWSendRS.DoWork
        SendRSSettings(Me)
    End Sub

    Private Sub BWSendRS_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BWSendRS.RunWorkerCompleted
        BWSendRS.CancelAsync()
        TimerProgressbar.Enabled = False
        pbProgressBar.Value = 0
        time = 0
        ActivateButtons()
    End Sub

    ''' <summary>
    ''' Sets GetAll, writes the GetSetting request line and keeps the worker busy for 5000 ms. No
    ''' reply is read in this handler.
    ''' </summary>
    Private Sub BWGetAllCmd_DoWork(sender As Object, e As DoWorkEventArgs) Handles BWGetAllCmd.DoWork
        GetAll = True
        spSynora.WriteLine(GetSetting)
        Thread.Sleep(5000)


    End Sub

    ''' <summary>
    ''' After the progress display and buttons are reset, CheckCommandsfromDB runs on the completion
    ''' thread, but only when DBconnected is set.
    ''' </summary>
    Private Sub BWGetAllCmd_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BWGetAllCmd.RunWorkerCompleted
        BWGetAllCmd.CancelAsync()
        TimerProgressbar.Enabled = False
        pbProgressBar.Value = 0
        time = 0
        ActivateButtons()
        If DBconnected Then
            CheckCommandsfromDB()
        End If
    End Sub

    ''' <summary>
    ''' Writes the shutdown request and holds the worker for 1000 ms. Its completion handler also
    ''' checks the database commands when DBconnected is set.
    ''' </summary>
    Private Sub BWGetShtd_DoWork(sender As Object, e As DoWorkEventArgs) Handles BWGetShtd.DoWork
        spSynora.WriteLine(GetShutdown)
        Thread.Sleep(1000)

    End Sub

    Private Sub BWGetShtd_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BWGetShtd.RunWorkerCompleted
        BWGetShtd.CancelAsync()
        TimerProgressbar.Enabled = False
        pbProgressBar.Value = 0
        time = 0
        ActivateButtons()
        If DBconnected Then
            CheckCommandsfromDB()
        End If
    End Sub

    ''' <summary>
    ''' Writes the running-settings request and holds the worker for 1500 ms, a longer wait than the
    ''' shutdown request's 1000 ms.
    ''' </summary>
    Private Sub BWGetRunning_DoWork(sender As Object, e As DoWorkEventArgs) Handles BWGetRunning.DoWork
        spSynora.WriteLine(GetRunning)
        Thread.Sleep(1500)

    End Sub



End Class
