Imports Synora

''' <summary>
''' Saves the window through the Save menu and opens the file again through the Open menu. Dialogs
''' types the path into each file dialog.
''' </summary>
Public Class ProjectFileTests

    <Fact>
    Public Sub SavedProjectOpensIntoTheSameRowsAndSettings()
        ' The file is deleted first, so the later File.Exists check proves that this save wrote
        ' it.
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "synora-roundtrip.Synora")
        IO.File.Delete(path)
        Dim frm = ConfigWindow.Open()
        Try
            ' Almost every setting moves off its default, so a value that is lost on saving or
            ' opening shows up as a mismatch.
            frm.cbRS1Baud.SelectedIndex = 3 : frm.cbRS1Type.SelectedIndex = 1 : frm.cbRS1EOL.SelectedIndex = 2
            frm.cbxMirror.Checked = True
            frm.mtbIdleText1.Text = "Hello" : frm.mtbIdleText2.Text = "World"
            frm.cbLanguage.SelectedIndex = 2 : frm.mtbDisplayOffTime.Text = "30"
            frm.cbDisplay.SelectedIndex = 5 : frm.cbIncDecHex.Checked = True
            frm.tbVolCmdPart1.Text = "0x01 0x02" : frm.tbVolCmdPart2.Text = "0x03"
            frm.cbDispRotation.SelectedIndex = 1 : frm.cbVolSerialPort.SelectedIndex = 2
            frm.cbRS2Type.SelectedIndex = 1 : frm.cbRS2EOL.SelectedIndex = 1 : frm.cbRS2Parity.SelectedIndex = 2
            frm.cbRS2Stop.SelectedIndex = 0 : frm.cbEth2EOL.SelectedIndex = 1 : frm.mtbDevNameRS2.Text = "Screen"
            frm.cbxActiveRx1.Checked = True : frm.cbxActiveRx3.Checked = True : frm.mtbDevNameEth2.Text = "Mixer"
            frm.cbxCHdirectselect.Checked = True
            frm.mtbMaxVol.Text = "80" : frm.mtbMinVol.Text = "20" : frm.mtbBootVol.Text = "50"
            frm.cbBuzzer.SelectedIndex = 1 : frm.mtbDevNameRS1.Text = "Beamer"
            frm.tcSynora.SelectedTab = frm.tpBoot
            ' Two clicks give three boot rows. Row 1 holds a port, command and delay; row 2 holds
            ' a GPO port (index 4) with its GPO choice; row 3 holds a hex command.
            frm.btnAddBootCmd.PerformClick() : frm.btnAddBootCmd.PerformClick()
            Boot(frm, 1).SelectedIndex = 0 : Ctl(frm.tpBoot, "tbBootCommand1").Text = "PWRON" : Ctl(frm.tpBoot, "mtbBootDelay1").Text = "5"
            Boot(frm, 2).SelectedIndex = 4 : CType(Ctl(frm.tpBoot, "cbBootGPO2"), ComboBox).SelectedIndex = 2
            Boot(frm, 3).SelectedIndex = 1 : CType(Ctl(frm.tpBoot, "cbxBootHex3"), CheckBox).Checked = True
            Ctl(frm.tpBoot, "tbBootCommand3").Text = "0x0A 0xFF" : Ctl(frm.tpBoot, "mtbBootDelay3").Text = "12"
            frm.tcSynora.SelectedTab = frm.tpShtd
            ' One click gives two shutdown rows. Row 2 uses port index 5 with a GPO choice.
            frm.btnAddShtdCmd.PerformClick()
            frm.cbShtd1.SelectedIndex = 1 : frm.tbShtdCommand1.Text = "OFF" : frm.mtbShtdDelay1.Text = "3"
            CType(Ctl(frm.tpShtd, "cbShtd2"), ComboBox).SelectedIndex = 5 : CType(Ctl(frm.tpShtd, "cbShtdGPO2"), ComboBox).SelectedIndex = 1
            ' Three channels, so channels 1 to 3 are saved. Channel 2 uses a GPO port and channel
            ' 3 a hex command.
            frm.cbAnzCh.SelectedIndex = 2
            frm.cbRun1.SelectedIndex = 0 : frm.tbRunCommand1.Text = "IN1" : frm.mtbRunChannelName1.Text = "Cam1"
            frm.cbxSub1.Checked = True : frm.cbSub1.SelectedIndex = 1 : frm.tbRunCommandSub1.Text = "SUB1"
            frm.cbRun2.SelectedIndex = 4 : frm.cbRunGPO2.SelectedIndex = 0 : frm.mtbRunChannelName2.Text = "Light"
            frm.cbRun3.SelectedIndex = 2 : frm.cbxRunHex3.Checked = True : frm.tbRunCommand3.Text = "0x01" : frm.mtbRunChannelName3.Text = "Mic"
            frm.cbRS1Parity.SelectedIndex = 1 : frm.cbRS1Stop.SelectedIndex = 1 : frm.cbEth1EOL.SelectedIndex = 2
            frm.cbxActiveRx2.Checked = True : frm.mtbDevNameEth1.Text = "Switch"
            frm.cbAutoShutdownTime.SelectedIndex = 3 : frm.mtbCHdelay.Text = "5"
            frm.cbVolLinLog.SelectedIndex = 1

            ' The file dialog is answered with the path and its Open/Save button is clicked.
            Using d As New Dialogs(path)
                frm.SaveToolStripMenuItem.PerformClick()
            End Using
            Assert.True(IO.File.Exists(path))

            ' Change the window: more boot rows, fewer shutdown rows and channels, other values.
            frm.btnRemoveShtdCmd.PerformClick()
            frm.tcSynora.SelectedTab = frm.tpBoot
            frm.btnAddBootCmd.PerformClick()
            frm.cbAnzCh.SelectedIndex = 0
            frm.mtbIdleText1.Text = "Other" : frm.cbxMirror.Checked = False : frm.cbxActiveRx2.Checked = False
            frm.cbDisplay.SelectedIndex = 0 : frm.cbDispRotation.SelectedIndex = 0 : frm.cbxCHdirectselect.Checked = False

            ' Opening must report nothing. Any message box would be recorded in d.Messages.
            Using d As New Dialogs(path)
                frm.OpenToolStripMenuItem.PerformClick()
                Assert.Empty(d.Messages)
            End Using

            ' The row counts must come back from the file: the fourth boot row, added after
            ' saving, is gone, and the removed shutdown row is back.
            Assert.Equal(3, LaufnummerBoot)
            Assert.Null(Ctl(frm.tpBoot, "tbBootCommand4"))
            Assert.Equal(2, LaufnummerShtd)
            Assert.Equal({3, 1, 2}, {frm.cbRS1Baud.SelectedIndex, frm.cbRS1Type.SelectedIndex, frm.cbRS1EOL.SelectedIndex})
            Assert.True(frm.cbxMirror.Checked)
            Assert.Equal("Hello", frm.mtbIdleText1.Text) : Assert.Equal("World", frm.mtbIdleText2.Text)
            Assert.Equal(2, frm.cbLanguage.SelectedIndex) : Assert.Equal("30", frm.mtbDisplayOffTime.Text)
            Assert.Equal(5, frm.cbDisplay.SelectedIndex) : Assert.True(frm.cbIncDecHex.Checked)
            Assert.Equal("0x01 0x02", frm.tbVolCmdPart1.Text) : Assert.Equal("0x03", frm.tbVolCmdPart2.Text)
            Assert.Equal({1, 2, 1}, {frm.cbDispRotation.SelectedIndex, frm.cbVolSerialPort.SelectedIndex, frm.cbVolLinLog.SelectedIndex})
            Assert.Equal({3, 1, 1, 2, 0, 1}, {frm.cbRS2Baud.SelectedIndex, frm.cbRS2Type.SelectedIndex, frm.cbRS2EOL.SelectedIndex, frm.cbRS2Parity.SelectedIndex, frm.cbRS2Stop.SelectedIndex, frm.cbEth2EOL.SelectedIndex})
            Assert.Equal("Screen", frm.mtbDevNameRS2.Text) : Assert.Equal("Mixer", frm.mtbDevNameEth2.Text)
            Assert.True(frm.cbxActiveRx1.Checked And frm.cbxActiveRx3.Checked And frm.cbxCHdirectselect.Checked)
            Assert.Equal({"80", "20", "50"}, {frm.mtbMaxVol.Text, frm.mtbMinVol.Text, frm.mtbBootVol.Text})
            Assert.Equal(1, frm.cbBuzzer.SelectedIndex) : Assert.Equal("Beamer", frm.mtbDevNameRS1.Text)
            Assert.Equal(0, Boot(frm, 1).SelectedIndex) : Assert.Equal("PWRON", Ctl(frm.tpBoot, "tbBootCommand1").Text) : Assert.Equal("5", Ctl(frm.tpBoot, "mtbBootDelay1").Text)
            Assert.Equal(4, Boot(frm, 2).SelectedIndex) : Assert.Equal(2, CType(Ctl(frm.tpBoot, "cbBootGPO2"), ComboBox).SelectedIndex)
            Assert.Equal(1, Boot(frm, 3).SelectedIndex) : Assert.True(CType(Ctl(frm.tpBoot, "cbxBootHex3"), CheckBox).Checked)
            Assert.Equal("0x0A 0xFF", Ctl(frm.tpBoot, "tbBootCommand3").Text) : Assert.Equal("12", Ctl(frm.tpBoot, "mtbBootDelay3").Text)
            Assert.Equal(1, frm.cbShtd1.SelectedIndex) : Assert.Equal("OFF", frm.tbShtdCommand1.Text) : Assert.Equal("3", frm.mtbShtdDelay1.Text)
            Assert.Equal(5, CType(Ctl(frm.tpShtd, "cbShtd2"), ComboBox).SelectedIndex) : Assert.Equal(1, CType(Ctl(frm.tpShtd, "cbShtdGPO2"), ComboBox).SelectedIndex)
            Assert.Equal(2, frm.cbAnzCh.SelectedIndex)
            Assert.Equal("IN1", frm.tbRunCommand1.Text) : Assert.Equal("Cam1", frm.mtbRunChannelName1.Text)
            Assert.True(frm.cbxSub1.Checked) : Assert.Equal(1, frm.cbSub1.SelectedIndex) : Assert.Equal("SUB1", frm.tbRunCommandSub1.Text)
            Assert.Equal(4, frm.cbRun2.SelectedIndex) : Assert.Equal(0, frm.cbRunGPO2.SelectedIndex) : Assert.Equal("Light", frm.mtbRunChannelName2.Text)
            Assert.True(frm.cbxRunHex3.Checked) : Assert.Equal("0x01", frm.tbRunCommand3.Text) : Assert.Equal("Mic", frm.mtbRunChannelName3.Text)
            Assert.Equal({1, 1, 2}, {frm.cbRS1Parity.SelectedIndex, frm.cbRS1Stop.SelectedIndex, frm.cbEth1EOL.SelectedIndex})
            Assert.True(frm.cbxActiveRx2.Checked) : Assert.Equal("Switch", frm.mtbDevNameEth1.Text)
            Assert.Equal(3, frm.cbAutoShutdownTime.SelectedIndex) : Assert.Equal("0", frm.mtbCHdelay.Text)
        Finally
            ConfigWindow.Close(frm)
            IO.File.Delete(path)
        End Try
    End Sub

    <Fact>
    Public Sub OlderProjectOpensAndDamagedProjectIsReported()
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "synora-older.Synora")
        Dim frm = ConfigWindow.Open()
        Try
            Using d As New Dialogs(path)
                frm.SaveToolStripMenuItem.PerformClick()
            End Using
            Dim lines = IO.File.ReadAllText(path).Split(ControlChars.Cr)
            ' A project from before the settings that follow the shutdown rows (line 30 on).
            lines(7) = "Older"
            ' Only the first 30 lines are kept, and the idle text is changed so the test can see
            ' that the import really ran.
            IO.File.WriteAllText(path, String.Join(vbCr, lines.Take(30)))
            ' Rx1 is ticked before opening. The short file has no value for it, and after the
            ' import ActivateRx1 must be "1".
            frm.cbxActiveRx1.Checked = True
            Using d As New Dialogs(path)
                frm.OpenToolStripMenuItem.PerformClick()
                Assert.Empty(d.Messages)
            End Using
            Assert.Equal("Older", frm.mtbIdleText1.Text)
            Assert.Equal("1", ActivateRx1)
            ' A line that is not a number ends the import there, with a message.
            lines(7) = "Damaged" : lines(9) = "x" : lines(11) = "45"
            IO.File.WriteAllText(path, String.Join(vbCr, lines))
            Using d As New Dialogs(path)
                frm.OpenToolStripMenuItem.PerformClick()
                Assert.Equal({"Not all values could been imported..."}, d.Messages)
            End Using
            Assert.Equal("Damaged", frm.mtbIdleText1.Text)
            Assert.NotEqual("45", frm.mtbDisplayOffTime.Text)
        Finally
            ConfigWindow.Close(frm)
            IO.File.Delete(path)
        End Try
    End Sub

    ''' <summary>
    ''' Rows added at run time are not fields of the form, so they are looked up by name. A name
    ''' that is not on the page gives Nothing, which the "no row 4" check relies on.
    ''' </summary>
    Private Shared Function Ctl(page As TabPage, name As String) As Control
        Return page.Controls(name)
    End Function

    ''' <summary>
    ''' Finds the port box of boot row n by its name "cbBoot" &amp; n, as the added rows have no
    ''' field.
    ''' </summary>
    Private Shared Function Boot(frm As Start, n As Integer) As ComboBox
        Return CType(frm.tpBoot.Controls("cbBoot" & n), ComboBox)
    End Function
End Class
