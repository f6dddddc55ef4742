Imports Synora

''' <summary>
''' Opens the program's main window as the program starts it (the default instance that the
''' program's modules use), with the shared state a fresh start has.
''' </summary>
Friend Module ConfigWindow
    ''' <summary>
    ''' Clearing the default instance makes the next read of Forms.Start build a new window, so no
    ''' test sees controls another test changed. The database path setting and the module variables
    ''' are reset before that read, so the new window loads against the state a fresh start has.
    ''' </summary>
    Function Open() As Start
        Synora.My.MyProject.Forms.Start = Nothing
        Synora.My.MySettings.Default("DBPfad") = ""
        FreshState()
        Dim frm = Synora.My.MyProject.Forms.Start
        frm.Show()
        ' Lets the messages queued by Show (load, layout, paint) run before the test reads or
        ' clicks any control.
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>Waits, with the window's messages handled, until the worker's job is done.</summary>
    Sub WaitFor(worker As ComponentModel.BackgroundWorker)
        ' The 30-second limit keeps a worker that never finishes from holding up the whole run.
        ' The worker's completion is posted to this thread's message queue, so the loop must pump
        ' messages with DoEvents for IsBusy to turn false. The short sleep keeps the loop from
        ' spinning at full speed.
        Dim until = DateTime.Now.AddSeconds(30)
        Do While worker.IsBusy AndAlso DateTime.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        ' After a timeout the loop ends with the worker still busy, and this assertion turns that
        ' into a test failure with a readable message.
        Assert.False(worker.IsBusy, "the worker did not finish")
        ' One more pass handles whatever the completion handler queued, such as control updates,
        ' before the caller checks the window.
        Application.DoEvents()
    End Sub

    ''' <summary>Closes the window and leaves the shared state as a fresh start has it.</summary>
    Sub Close(frm As Start)
        ' The window is closed first and the module variables are reset after it, so values that
        ' the test or the closing window changed do not carry into the next test's Open.
        frm.Close()
        FreshState()
    End Sub

    ''' <summary>
    ''' Runs both before a window opens and after one closes. It sets every module variable the
    ''' tests depend on to the value a new window expects.
    ''' </summary>
    Private Sub FreshState()
        ' Each row counter starts at 1, to match the single boot, shutdown and run row that a new
        ' window shows. The first test checks that removing rows stops at this count.
        LaufnummerBoot = 1 : LaufnummerShtd = 1 : LaufnummerRun = 1
        EditBoot = False : EditShutdown = False : EditRunning = False
        DispRotation = 0 : Mirror = 1 : Testmodus = "Off" : GetAll = False : SendAll = False
        DBconnected = False
        ' The run tab's canvas is one shared control, disposed with the window that held it.
        canvasRun = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
    End Sub
End Module

''' <summary>
''' Each test opens its own window and closes it in Finally, so a failing assertion still resets the
''' shared state for the tests that follow.
''' </summary>
Public Class EditingTests

    <Fact>
    Public Sub BootAndShutdownRowsAddAndRemoveBetweenOneAndTen()
        Dim frm = ConfigWindow.Open()
        Try
            ' The boot and shutdown pages share one layout and the same add/remove rules, so one
            ' loop checks both through the matching controls.
            For Each kind In {"Boot", "Shtd"}
                Dim page = If(kind = "Boot", frm.tpBoot, frm.tpShtd)
                Dim add = If(kind = "Boot", frm.btnAddBootCmd, frm.btnAddShtdCmd)
                Dim remove = If(kind = "Boot", frm.btnRemoveBootCmd, frm.btnRemoveShtdCmd)
                frm.tcSynora.SelectedTab = page
                ' With only the first row present, removing is not allowed.
                Assert.False(remove.Enabled)
                ' Twelve clicks is two past the limit of ten. The row count must stop at ten, with
                ' row ten at top 370 and no row eleven, and Add disabled.
                For i = 1 To 12 : add.PerformClick() : Next
                Assert.Equal(370, page.Controls("cb" & kind & "10").Top)
                Assert.Null(page.Controls("tb" & kind & "Command11"))
                Assert.False(add.Enabled) : Assert.True(remove.Enabled)
                ' Twelve removals from ten rows must stop at one row, leaving row 1 in place and
                ' row 2 gone.
                For i = 1 To 12 : remove.PerformClick() : Next
                Assert.Null(page.Controls("tb" & kind & "Command2"))
                Assert.NotNull(page.Controls("tb" & kind & "Command1"))
                Assert.True(add.Enabled) : Assert.False(remove.Enabled)
            Next
            ' Removing rows also has to count the shared row counters back down to one.
            Assert.Equal(1, LaufnummerBoot) : Assert.Equal(1, LaufnummerShtd)
        Finally
            ConfigWindow.Close(frm)
        End Try
    End Sub

    <Fact>
    Public Sub ChannelCountShowsTheChannelsAndDrawsTheirRectangles()
        Dim frm = ConfigWindow.Open()
        Try
            frm.tcSynora.SelectedTab = frm.tpRun
            ' Index 2 is three channels: channel 3's controls show and channel 4's stay hidden.
            frm.cbAnzCh.SelectedIndex = 2
            Assert.True(frm.cbRun3.Visible And frm.mtbRunChannelName3.Visible And frm.cbxSub3.Visible)
            Assert.False(frm.cbRun4.Visible)
            Dim bmp = Drawn(frm.tpRun)
            ' Left edges of the rectangles, at x 11: channel 3's rows at y 228 and 255, channel
            ' 4's at 293.
            Assert.True(Edge(bmp, 228 + 12) And Edge(bmp, 255 + 12))
            ' The +12 places each probe just below the top of its rectangle, on the left edge at x
            ' 11. So channel 4, which is not shown, must leave no edge there.
            Assert.False(Edge(bmp, 293 + 12))
            ' A port on channel 2 enables its sub channel, which then offers the six ports.
            frm.cbRun2.SelectedIndex = 0
            frm.cbxSub2.Checked = True
            Assert.Equal(6, frm.cbSub2.Items.Count)
            ' Going back to one channel (index 0) hides channel 2, unticks its sub channel and
            ' clears its port, as the next two assertions check.
            frm.cbAnzCh.SelectedIndex = 0
            Assert.False(frm.cbRun2.Visible Or frm.cbxSub2.Checked)
            Assert.Equal(-1, frm.cbRun2.SelectedIndex)
            ' The page is rendered again for each check, because the bitmap taken earlier shows
            ' the three-channel state.
            Assert.False(Edge(Drawn(frm.tpRun), 163 + 12))
            Assert.True(Edge(Drawn(frm.tpRun), 98 + 12))
        Finally
            ConfigWindow.Close(frm)
        End Try
    End Sub

    <Fact>
    Public Sub EditModeOpensCommandTextsAndHexFlags()
        Dim frm = ConfigWindow.Open()
        Try
            frm.tcSynora.SelectedTab = frm.tpBoot
            frm.btnBootEdit.PerformClick()
            frm.btnAddBootCmd.PerformClick()
            ' Row 2 was added after edit mode was turned on, and it must open as well.
            Assert.True(frm.tbBootCommand1.Enabled And frm.cbxBootHex1.Enabled And frm.tpBoot.Controls("tbBootCommand2").Enabled)
            frm.btnBootEdit.PerformClick()
            ' The second click leaves edit mode and locks every row again, including the added
            ' one.
            Assert.False(frm.tbBootCommand1.Enabled Or frm.tpBoot.Controls("cbxBootHex2").Enabled)
            frm.tcSynora.SelectedTab = frm.tpShtd
            frm.btnShtdEdit.PerformClick()
            Assert.True(frm.tbShtdCommand1.Enabled And frm.cbxShtdHex1.Enabled)
            ' A sub channel's text opens only once it is ticked and has a port.
            frm.tcSynora.SelectedTab = frm.tpRun
            frm.cbRun1.SelectedIndex = 0 : frm.cbxSub1.Checked = True
            frm.btnRunEdit.PerformClick()
            Assert.True(frm.tbRunCommand1.Enabled And frm.cbxRunHex1.Enabled)
            ' The port and the tick alone are not enough; the sub channel's own port still has to
            ' be chosen.
            Assert.False(frm.tbRunCommandSub1.Enabled)
            frm.cbSub1.SelectedIndex = 1
            Assert.True(frm.tbRunCommandSub1.Enabled And frm.cbxRunHexSub1.Enabled)
            frm.btnRunEdit.PerformClick()
            Assert.False(frm.tbRunCommand1.Enabled Or frm.tbRunCommandSub1.Enabled)
            ' Leaving edit mode also puts the button caption back.
            Assert.Equal("Edit Mode", frm.btnRunEdit.Text)
        Finally
            ConfigWindow.Close(frm)
        End Try
    End Sub

    <Fact>
    Public Sub PickedCommandFillsItsTextAndTheDeviceSetsTheHexFlag()
        Dim frm = ConfigWindow.Open()
        Try
            ' The device command lists are shared module arrays. The test fills them here and
            ' clears entries 0 to 19 in Finally, so other tests see empty lists.
            Device1CmdName(0) = "Power on" : Device1Cmd(0) = "PWR1"
            Device1CmdName(1) = "Power off" : Device1Cmd(1) = "PWR0"
            Device2CmdName(0) = "Input" : Device2Cmd(0) = "0x01 0x02" : Device2CmdType = 1
            frm.tcSynora.SelectedTab = frm.tpBoot
            frm.cbBoot1.SelectedIndex = 0
            Assert.Equal({"Power on", "Power off"}, frm.cbBootCommand1.Items.Cast(Of String)())
            frm.cbBootCommand1.SelectedIndex = 1
            Assert.Equal("PWR0", frm.tbBootCommand1.Text)
            Assert.False(frm.cbxBootHex1.Checked)
            Assert.Equal(40, frm.tbBootCommand1.MaxLength)
            ' Device 2 sends hex: its port ticks the hex flag, which allows 200 characters.
            frm.cbBoot1.SelectedIndex = 1
            Assert.True(frm.cbxBootHex1.Checked)
            Assert.Equal(200, frm.tbBootCommand1.MaxLength)
            frm.cbBootCommand1.SelectedIndex = 0
            Assert.Equal("0x01 0x02", frm.tbBootCommand1.Text)
            ' A GPO port swaps the command for the GPO choice.
            frm.cbBoot1.SelectedIndex = 4
            Assert.True(frm.cbBootGPO1.Visible) : Assert.False(frm.cbBootCommand1.Visible)
            ' The same on a sub channel of the run tab.
            frm.tcSynora.SelectedTab = frm.tpRun
            frm.cbRun1.SelectedIndex = 0 : frm.cbxSub1.Checked = True : frm.cbSub1.SelectedIndex = 0
            frm.cbRunCommandSub1.SelectedIndex = 0
            Assert.Equal("PWR1", frm.tbRunCommandSub1.Text)
            ' A command longer than 50 characters gets a tooltip broken into lines of 50.
            frm.tbRunCommandSub1.Text = New String("x"c, 120)
            ' No real mouse is present, so the hover handler is called directly with the box as
            ' sender.
            frm.tbMouseHover(frm.tbRunCommandSub1, EventArgs.Empty)
            ' The tooltip is split on CR: 120 characters give lines of 50, 50 and 20.
            Assert.Equal({50, 50, 20}, frm.ToolTip1.GetToolTip(frm.tbRunCommandSub1).Split(ControlChars.Cr).Select(Function(l) l.Length))
        Finally
            ConfigWindow.Close(frm)
            Array.Clear(Device1CmdName, 0, 20) : Array.Clear(Device1Cmd, 0, 20)
            Array.Clear(Device2CmdName, 0, 20) : Array.Clear(Device2Cmd, 0, 20) : Device2CmdType = 0
        End Try
    End Sub

    <Fact>
    Public Sub DisplayTypeRotationAndVolumePreview()
        Dim frm = ConfigWindow.Open()
        Try
            frm.tcSynora.SelectedTab = frm.tpIdle
            ' Index 5 switches the volume part to increment/decrement commands, which hides the
            ' preview and disables max volume. Index 1 shows the NEC id, index 2 enables the
            ' display ID, and index 0 brings back the preview.
            frm.cbDisplay.SelectedIndex = 5
            Assert.Equal("Increment Cmd", frm.lbVolCmdPart1.Text)
            Assert.True(frm.cbIncDecHex.Visible) : Assert.False(frm.mtbMaxVol.Enabled Or frm.gbVolPreview.Visible)
            frm.cbDisplay.SelectedIndex = 1
            Assert.True(frm.lbNECid.Visible) : Assert.False(frm.tbVolCmdPart1.Enabled)
            Assert.Equal({"100", "0"}, {frm.mtbMaxVol.Text, frm.mtbMinVol.Text})
            frm.cbDisplay.SelectedIndex = 2
            Assert.True(frm.mtbDisplayID.Enabled)
            frm.cbDisplay.SelectedIndex = 0
            Assert.True(frm.gbVolPreview.Visible And frm.tbVolCmdPart1.Enabled)
            frm.tbVolCmdPart1.Text = "VOL=" : frm.tbVolCmdPart2.Text = ";"
            frm.mtbMaxVol.Text = "80" : frm.mtbMinVol.Text = "20"
            frm.btnVolPreview.PerformClick()
            ' The preview is part 1, then max volume, then part 2: "VOL=" & "80" & ";" gives
            ' "VOL=80;".
            Assert.Equal("VOL=80;", frm.tbVolPreview.Text)
            frm.mtbMinVol.Text = ""
            ' Clearing a volume box empties the preview at once, without the button being pressed.
            Assert.Equal("", frm.tbVolPreview.Text)
            ' A click with the min value empty now brings up a message box, which Dialogs records
            ' and closes.
            Using d As New Dialogs()
                frm.btnVolPreview.PerformClick()
                Assert.Equal({"Please enter valid min. & max. volume values!"}, d.Messages)
            End Using
            ' A quarter turn turns the screen preview; turning back restores it. (The preview here
            ' is a picture that shows which way up it is.)
            Dim marked As New Bitmap(4, 2)
            marked.SetPixel(0, 0, Color.Red)
            frm.pbScreen.Image = marked
            Dim upright = Pixels(frm.pbScreen.Image)
            ' Index 1 is a quarter turn, which swaps the 4×2 picture to 2×4.
            frm.cbDispRotation.SelectedIndex = 1
            Assert.Equal(New Size(2, 4), frm.pbScreen.Image.Size)
            frm.cbDispRotation.SelectedIndex = 0
            Assert.Equal(upright, Pixels(frm.pbScreen.Image))
            ' Going through index 3 and index 2 before 0 must still end upright. This shows that
            ' each change works from the current turn, not only from 0.
            frm.cbDispRotation.SelectedIndex = 3
            frm.cbDispRotation.SelectedIndex = 2
            frm.cbDispRotation.SelectedIndex = 0
            Assert.Equal(upright, Pixels(frm.pbScreen.Image))
        Finally
            ConfigWindow.Close(frm)
        End Try
    End Sub

    <Fact>
    Public Sub NetworkAdaptersAreListedAndRefreshed()
        Dim frm = ConfigWindow.Open()
        Try
            ' The expected list is this machine's IPv4 addresses, in DNS order. The refresh button
            ' shows only when there are two or more.
            Dim ipv4 = Net.Dns.GetHostEntry(Net.Dns.GetHostName()).AddressList.
                Where(Function(a) a.AddressFamily = Net.Sockets.AddressFamily.InterNetwork).Select(Function(a) a.ToString()).ToArray()
            Assert.Equal(ipv4, frm.lbNetworkAdapter.Items.Cast(Of String)())
            Assert.Equal(ipv4.Length >= 2, frm.btnRefreshNetwork.Visible)
            ' Refresh (shown when there are several adapters) lists them anew.
            frm.tcSynora.SelectedTab = frm.tpEthernet
            ' PerformClick does nothing on a button that cannot be selected, so the group boxes
            ' and button are made visible even on a machine with one adapter.
            frm.gbNetworkSetup.Visible = True : frm.gbNetworkAdapter.Visible = True : frm.btnRefreshNetwork.Visible = True
            ' A made-up entry proves that Refresh rebuilds the list instead of adding to it.
            frm.lbNetworkAdapter.Items.Add("10.9.9.9")
            frm.btnRefreshNetwork.PerformClick()
            Assert.Equal(ipv4, frm.lbNetworkAdapter.Items.Cast(Of String)())
        Finally
            ConfigWindow.Close(frm)
        End Try
    End Sub

    ''' <summary>
    ''' Writes every pixel's ARGB value, row by row, into one string. Two images with the same size
    ''' and content give the same string, so one Assert.Equal compares them.
    ''' </summary>
    Private Shared Function Pixels(img As Image) As String
        ' Copying into a new Bitmap lets GetPixel read any Image the picture box holds.
        Dim bmp As New Bitmap(img)
        Dim sb As New Text.StringBuilder()
        For y = 0 To bmp.Height - 1
            For x = 0 To bmp.Width - 1
                sb.Append(bmp.GetPixel(x, y).ToArgb()).Append(",")
            Next
        Next
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Renders the control and its children at their current state, as they would be painted.
    ''' </summary>
    Private Shared Function Drawn(c As Control) As Bitmap
        Dim bmp As New Bitmap(c.Width, c.Height)
        c.DrawToBitmap(bmp, New Rectangle(0, 0, c.Width, c.Height))
        Return bmp
    End Function

    ''' <summary>
    ''' Probes the fixed column x 11 for the window text colour that the run tab's rectangles are
    ''' drawn in.
    ''' </summary>
    Private Shared Function Edge(bmp As Bitmap, y As Integer) As Boolean
        Return bmp.GetPixel(11, y).ToArgb() = SystemColors.WindowText.ToArgb()
    End Function
End Class
