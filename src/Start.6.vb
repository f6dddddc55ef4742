' Handles the serial link on spSynora and the buttons of the Start form that use it. Buttons check
' that the port is open and check or save the entries on their tab. They then disable the buttons,
' start a progress timer, and either write a command line to spSynora or start a BackgroundWorker.
' Replies arrive in spSynora_DataReceived, which waits 750 ms and reads whatever is buffered.
' Shared flags in GlobaleVariabeln decide whether it splits test-mode frames out to the channel
' boxes and labels, runs a full read of info, boot, running and shutdown values, or routes a
' single reply by its first line. Incoming is the shared receive buffer and is cleared once a
' reply is handled.
Imports System.ComponentModel
Imports System.Environment
Imports System.IO.Ports
Imports System.Net.Mail
Imports System.Threading
Imports System.Xml.Schema
Partial Public Class Start
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The 750 ms sleep gives the device time to finish sending, so that ReadExisting returns the
    ''' whole reply and not just its first bytes.
    ''' </summary>
    Private Sub spSynora_DataReceived(sender As Object, e As IO.Ports.SerialDataReceivedEventArgs) Handles spSynora.DataReceived
        Dim s As String()

        ' Test-mode input is a run of frames that begin with "*" and end with "~". The nth "*" is
        ' paired with the nth "~", so a missing or extra marker shifts every later pairing.
        If GlobaleVariabeln.Testmodus = "On" Then
            Thread.Sleep(750)
            GlobaleVariabeln.Incoming = spSynora.ReadExisting()
            Dim values() As Char = GlobaleVariabeln.Incoming.ToCharArray()
            ' The tables hold 41 markers. More markers than that, or more frames than TestValues
            ' holds, raise an index error that the Catch below turns into a silent exit.
            Dim positions(40) As Integer
            Dim stopvalues(40) As Integer
            Dim zaehler As Integer
            Dim PositionAnzeiger As Integer
            Dim PositionValueAnzeiger As Integer
            Dim testvalueswithoutheader(20) As String

            Try
                zaehler = 0
                Do
                    positions(zaehler) = 0
                    stopvalues(zaehler) = 0
                    zaehler += 1
                Loop Until zaehler > 40

                ' Entries 0 to 10 of TestValues are reset so that the dispatch loop stops at the
                ' first empty entry after this batch and does not show frames left from an earlier
                ' read.
                zaehler = 0
                Do
                    GlobaleVariabeln.TestValues(zaehler) = ""
                    zaehler += 1
                Loop Until zaehler > 10

                PositionAnzeiger = 0
                zaehler = 0

                For i As Integer = 0 To (GlobaleVariabeln.Incoming.Length - 1)
                    If values(i) = "*" Then
                        positions(zaehler) = i
                        zaehler += 1
                    End If

                Next
                ' A -1 after the last start position ends the frame loop below. If no "*" arrived,
                ' that loop does nothing.
                positions(zaehler) = -1

                For i = 0 To (GlobaleVariabeln.Incoming.Length - 1)
                    If values(i) = "~" Then
                        stopvalues(PositionAnzeiger) = i
                        PositionAnzeiger += 1
                    End If

                Next

                PositionValueAnzeiger = 0
                Do While positions(PositionValueAnzeiger) > -1
                    ' A "[" two characters after "*" marks a bracketed frame whose space-separated
                    ' decimal numbers are rewritten as hex bytes. Any other frame is copied
                    ' unchanged, channel digit included.
                    If values(positions(PositionValueAnzeiger) + 2) = "[" Then
                        ' The prefix is the channel digit that follows this frame's "*".
                        GlobaleVariabeln.TestValues(PositionValueAnzeiger) = values(positions(PositionValueAnzeiger) + 1) + " "
                        For i = positions(PositionValueAnzeiger) + 3 To stopvalues(PositionValueAnzeiger) - 1
                            GlobaleVariabeln.TestValues(PositionValueAnzeiger) = GlobaleVariabeln.TestValues(PositionValueAnzeiger) + values(i)
                        Next

                        ' Token 0 is the channel digit. The last token, the text after the final
                        ' space, is skipped in both conversion and rebuild: "*1[10 31 ]~" gives "1
                        ' 10 31 ]", which splits into "1", "10", "31" and "]", and "]" is dropped.
                        testvalueswithoutheader = GlobaleVariabeln.TestValues(PositionValueAnzeiger).Split(" ")
                        For i = 1 To testvalueswithoutheader.Count - 2
                            ' Hex turns 10 into "A", so "0xA " is only 4 characters long and is
                            ' padded to "0x0A ". A value of 16 or more already has two hex digits,
                            ' for example 31 gives "0x1F ".
                            testvalueswithoutheader(i) = "0x" + Hex(testvalueswithoutheader(i)) + " "
                            If testvalueswithoutheader(i).Length < 5 Then
                                testvalueswithoutheader(i) = testvalueswithoutheader(i).Replace("x", "x0")
                            End If
                        Next

                        ' The rebuild starts at index 0, which keeps the channel digit directly in
                        ' front of the first byte, e.g. "10x0A 0x1F ". The dispatch loop below can
                        ' then still read and strip it.
                        GlobaleVariabeln.TestValues(PositionValueAnzeiger) = ""
                        For i = 0 To testvalueswithoutheader.Count - 2
                            GlobaleVariabeln.TestValues(PositionValueAnzeiger) = GlobaleVariabeln.TestValues(PositionValueAnzeiger) + testvalueswithoutheader(i)
                        Next
                    Else
                        For i = positions(PositionValueAnzeiger) + 1 To stopvalues(PositionValueAnzeiger) - 1
                            GlobaleVariabeln.TestValues(PositionValueAnzeiger) = GlobaleVariabeln.TestValues(PositionValueAnzeiger) + values(i)
                        Next
                    End If


                    PositionValueAnzeiger += 1
                Loop

                PositionValueAnzeiger = 0

                ' Walks the filled entries in order and stops at the first empty one.
                Do Until GlobaleVariabeln.TestValues(PositionValueAnzeiger) Is ""

                    ' The leading digit picks the destination, and Substring(1) removes it. Digits
                    ' 1 and 2 go to rtbSerial1 and rtbSerial2, and 3 and 4 go to rtbEth1 and
                    ' rtbEth2, each with a carriage return added. Digits 5 and 6 go to lbGPO1 and
                    ' lbGPO2 without one. An entry with any other first character is shown
                    ' nowhere.
                    If GlobaleVariabeln.TestValues(PositionValueAnzeiger).IndexOf(1) = 0 Then
                        GlobaleVariabeln.TestValues(PositionValueAnzeiger) = GlobaleVariabeln.TestValues(PositionValueAnzeiger).Substring(1) + vbCr
                        AppendRichTextBoxes(rtbSerial1, GlobaleVariabeln.TestValues(PositionValueAnzeiger))
                    ElseIf GlobaleVariabeln.TestValues(PositionValueAnzeiger).IndexOf(2) = 0 Then
                        GlobaleVariabeln.TestValues(PositionValueAnzeiger) = GlobaleVariabeln.TestValues(PositionValueAnzeiger).Substring(1) + vbCr
                        AppendRichTextBoxes(rtbSerial2, GlobaleVariabeln.TestValues(PositionValueAnzeiger))
                    ElseIf GlobaleVariabeln.TestValues(PositionValueAnzeiger).IndexOf(3) = 0 Then
                        GlobaleVariabeln.TestValues(PositionValueAnzeiger) = GlobaleVariabeln.TestValues(PositionValueAnzeiger).Substring(1) + vbCr
                        AppendRichTextBoxes(rtbEth1, GlobaleVariabeln.TestValues(PositionValueAnzeiger))
                    ElseIf GlobaleVariabeln.TestValues(PositionValueAnzeiger).IndexOf(4) = 0 Then
                        GlobaleVariabeln.TestValues(PositionValueAnzeiger) = GlobaleVariabeln.TestValues(PositionValueAnzeiger).Substring(1) + vbCr
                        AppendRichTextBoxes(rtbEth2, GlobaleVariabeln.TestValues(PositionValueAnzeiger))
                    ElseIf GlobaleVariabeln.TestValues(PositionValueAnzeiger).IndexOf(5) = 0 Then
                        GlobaleVariabeln.TestValues(PositionValueAnzeiger) = GlobaleVariabeln.TestValues(PositionValueAnzeiger).Substring(1)
                        AppendLabels(lbGPO1, GlobaleVariabeln.TestValues(PositionValueAnzeiger))
                    ElseIf GlobaleVariabeln.TestValues(PositionValueAnzeiger).IndexOf(6) = 0 Then
                        GlobaleVariabeln.TestValues(PositionValueAnzeiger) = GlobaleVariabeln.TestValues(PositionValueAnzeiger).Substring(1)
                        AppendLabels(lbGPO2, GlobaleVariabeln.TestValues(PositionValueAnzeiger))
                    End If
                    PositionValueAnzeiger += 1
                Loop

            Catch ex As Exception
                ' A parse error drops the rest of this batch without a message. Frames dispatched
                ' before the error stay on screen.
                Exit Sub
            End Try
            ' Test mode returns here and never reaches the normal reply handling below.
            Exit Sub
        End If

        ' The full read takes four steps inside this one event call. The reply already waiting is
        ' stored as info values. Boot, running and shutdown are then each requested in turn,
        ' followed by a 750 ms wait and a read.
        If GlobaleVariabeln.GetAll = True Then
            Thread.Sleep(750)
            GlobaleVariabeln.Incoming = spSynora.ReadExisting()
            AppendRichTextBoxes(rtbSerial1, GlobaleVariabeln.Incoming)
            ' The reply is cut into lines, and the loop then removes any line feed still left in a
            ' piece, so each entry holds only the line text.
            s = GlobaleVariabeln.Incoming.Split(vbCrLf)
            For i As Integer = 0 To s.Length - 1
                s(i) = Replace(s(i), Chr(10), "") 'Zeilenumbruch LF weg 
            Next

            For i As Integer = 0 To s.Length - 1
                ' Line i of the reply goes into RxInfoValues(i), so the array must have room for
                ' every line the device sends.
                RxInfoValues(i) = Replace(s(i), Chr(10), "", 1, -1, CompareMethod.Binary) 'Zeilenumbruch LF weg 
            Next

            SaveIncommingInfoValues(Me)
            GlobaleVariabeln.Incoming = "" 'Buffer loeschen

            ' Each reply must arrive within the 750 ms wait, because the next read is taken as the
            ' answer to this request.
            spSynora.WriteLine(GlobaleVariabeln.GetBoot)
            Thread.Sleep(750)
            GlobaleVariabeln.Incoming = spSynora.ReadExisting()
            AppendRichTextBoxes(rtbSerial1, GlobaleVariabeln.Incoming)
            s = GlobaleVariabeln.Incoming.Split(vbCrLf)
            For i As Integer = 0 To s.Length - 1
                s(i) = Replace(s(i), Chr(10), "") 'Zeilenumbruch LF weg 
            Next

            For i As Integer = 0 To s.Length - 1
                RxBootValues(i) = Replace(s(i), Chr(10), "", 1, -1, CompareMethod.Binary) 'Zeilenumbruch LF weg 
            Next

            SaveIncommingBootValues(Me)
            GlobaleVariabeln.Incoming = "" 'Buffer loeschen

            spSynora.WriteLine(GlobaleVariabeln.GetRunning)
            Thread.Sleep(750)
            ' Unlike the info and boot replies, the running and shutdown replies are not appended
            ' to rtbSerial1.
            GlobaleVariabeln.Incoming = spSynora.ReadExisting()
            s = GlobaleVariabeln.Incoming.Split(vbCrLf)
            For i As Integer = 0 To s.Length - 1
                s(i) = Replace(s(i), Chr(10), "") 'Zeilenumbruch LF weg 
            Next

            For i As Integer = 0 To s.Length - 1
                RxRunningValues(i) = Replace(s(i), Chr(10), "", 1, -1, CompareMethod.Binary) 'Zeilenumbruch LF weg 
            Next

            SaveIncommingRunningValues(Me)
            GlobaleVariabeln.Incoming = "" 'Buffer loeschen


            spSynora.WriteLine(GlobaleVariabeln.GetShutdown)
            Thread.Sleep(750)
            GlobaleVariabeln.Incoming = spSynora.ReadExisting()
            s = GlobaleVariabeln.Incoming.Split(vbCrLf)
            For i As Integer = 0 To s.Length - 1
                s(i) = Replace(s(i), Chr(10), "") 'Zeilenumbruch LF weg 
            Next

            For i As Integer = 0 To s.Length - 1
                RxShutdownValues(i) = Replace(s(i), Chr(10), "", 1, -1, CompareMethod.Binary) 'Zeilenumbruch LF weg 
            Next

            SaveIncommingShutdownValues(Me)
            GlobaleVariabeln.Incoming = "" 'Buffer loeschen

            ' Clearing GetAll sends later events down the single-reply path below.
            GlobaleVariabeln.GetAll = False

        Else

            Thread.Sleep(750)
            GlobaleVariabeln.Incoming = spSynora.ReadExisting()
            AppendRichTextBoxes(rtbSerial1, GlobaleVariabeln.Incoming)
            s = GlobaleVariabeln.Incoming.Split(vbCrLf)
            For i As Integer = 0 To s.Length - 1
                s(i) = Replace(s(i), Chr(10), "") 'Zeilenumbruch LF weg 
            Next

            ' The first line names the reply type and chooses which Rx array and Save routine get
            ' the lines. A reply with an unknown first line is shown in rtbSerial1 but not stored.
            Select Case s(0)

                Case "Info"
                    For i As Integer = 0 To s.Length - 1
                        RxInfoValues(i) = Replace(s(i), Chr(10), "", 1, -1, CompareMethod.Binary) 'Zeilenumbruch LF weg 
                    Next

                    SaveIncommingInfoValues(Me)

                Case "Running"
                    For i As Integer = 0 To s.Length - 1
                        RxRunningValues(i) = Replace(s(i), Chr(10), "", 1, -1, CompareMethod.Binary) 'Zeilenumbruch LF weg 
                    Next

                    SaveIncommingRunningValues(Me)

                Case "Boot"

                    For i As Integer = 0 To s.Length - 1
                        RxBootValues(i) = Replace(s(i), Chr(10), "", 1, -1, CompareMethod.Binary) 'Zeilenumbruch LF weg 
                    Next

                    SaveIncommingBootValues(Me)

                Case "Shutdown"
                    For i As Integer = 0 To s.Length - 1
                        RxShutdownValues(i) = Replace(s(i), Chr(10), "", 1, -1, CompareMethod.Binary) 'Zeilenumbruch LF weg 
                    Next

                    SaveIncommingShutdownValues(Me)

                Case "FW"
                    ' The firmware version is the second line of the reply. It is stored in
                    ' SynoraFW and then passed to the text box after an empty append.
                    SynoraFW = s(1)

                    AppendTextBoxes(tbFWVersion, "")
                    AppendTextBoxes(tbFWVersion, SynoraFW)

            End Select
            ' Incoming is cleared for every reply type, including unrecognised ones.
            GlobaleVariabeln.Incoming = "" 'Buffer loeschen
        End If


    End Sub
    ''' <summary>
    ''' The buttons are disabled before the command is written. Any reply is handled in
    ''' spSynora_DataReceived.
    ''' </summary>
    Private Sub btnMikThreshStart_Click(sender As Object, e As EventArgs) Handles btnMikThreshStart.Click
        If spSynora.IsOpen Then
            DeactiveButtons()

            spSynora.WriteLine(GlobaleVariabeln.StartMikThreshTest)
        Else
            MsgBox("Serial Port is not open!", MsgBoxStyle.Exclamation, "COM-Port not open!")
        End If
    End Sub

    Private Sub btnMikThreshStop_Click(sender As Object, e As EventArgs) Handles btnMikThreshStop.Click
        If spSynora.IsOpen Then
            DeactiveButtons()

            spSynora.WriteLine(GlobaleVariabeln.StopMikThreshTest)
        Else
            MsgBox("Serial Port is not open!", MsgBoxStyle.Exclamation, "COM-Port not open!")
        End If
    End Sub
    ''' <summary>
    ''' DBCheckWhich is set before the port check, so it changes even when the port turns out to be
    ''' closed.
    ''' </summary>
    Private Sub btnGetBoot_Click(sender As Object, e As EventArgs) Handles btnGetBoot.Click
        GlobaleVariabeln.DBCheckWhich = "boot"
        rtbSerial1.Text = ""
        If spSynora.IsOpen Then
            ResetBootTab()

            ' The progress timer ticks every 10 ms while BWGetBoot fetches the values in the
            ' background. The shutdown fetch uses the same interval, and the running fetch uses 15
            ' ms.
            TimerProgressbar.Interval = 10
            TimerProgressbar.Enabled = True

            DeactiveButtons()
            BWGetBoot.RunWorkerAsync()
        Else
            MsgBox("Serial Port is not open!", MsgBoxStyle.Exclamation, "COM-Port not open!")
        End If
    End Sub

    Private Sub btnGetShutdown_Click(sender As Object, e As EventArgs) Handles btnGetShutdown.Click
        GlobaleVariabeln.DBCheckWhich = "shtd"
        rtbSerial1.Text = ""
        If spSynora.IsOpen Then
            ResetShtdTab()

            TimerProgressbar.Interval = 10
            TimerProgressbar.Enabled = True

            DeactiveButtons()
            BWGetShtd.RunWorkerAsync()
        Else
            MsgBox("Serial Port is not open!", MsgBoxStyle.Exclamation, "COM-Port not open!")
        End If
    End Sub

    Private Sub btnGetRunning_Click(sender As Object, e As EventArgs) Handles btnGetRunning.Click
        GlobaleVariabeln.DBCheckWhich = "run"
        rtbSerial1.Text = ""
        If spSynora.IsOpen Then
            ResetRunningTab()

            TimerProgressbar.Interval = 15
            TimerProgressbar.Enabled = True

            DeactiveButtons()
            BWGetRunning.RunWorkerAsync()
        Else
            MsgBox("Serial Port is not open!", MsgBoxStyle.Exclamation, "COM-Port not open!")
        End If
    End Sub

    ''' <summary>
    ''' Only direct children of tpIdle are checked, so boxes inside nested containers are missed.
    ''' Text made only of whitespace counts as blank, and names are returned in Controls order.
    ''' </summary>
    Private Function TestBlankControls() As List(Of String) '------------ Testet leere Felder und sammelt die Namen leerer Textboxen/MaskedTextBoxen
        Dim BlankControls As New List(Of String)

        For Each ctl As Control In tpIdle.Controls
            If TypeOf ctl Is TextBox Then
                Dim Box As TextBox = DirectCast(ctl, TextBox)
                If Box.Text.Trim = "" Then
                    BlankControls.Add(Box.Name)
                End If

            ElseIf TypeOf ctl Is MaskedTextBox Then
                Dim Msk As MaskedTextBox = DirectCast(ctl, MaskedTextBox)
                If Msk.Text.Trim = "" Then
                    BlankControls.Add(Msk.Name)
                End If
            End If
        Next

        Return BlankControls
    End Function

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Dim BlankControls As New List(Of String)
        BlankControls = TestBlankControls()
        ' Stop pauses in an attached debugger when any idle field is blank.
        If BlankControls.Count > 0 Then
            Stop
        End If
    End Sub

    Private Sub btnSend_Click(sender As Object, e As EventArgs) Handles btnSendIdle.Click
        If spSynora.IsOpen Then
            ' SendOK is preset to True so that SaveIdleBeforeSend can cancel the send by clearing
            ' it. The BackgroundWorker starts only if SendOK is still True.
            GlobaleVariabeln.SendOK = True
            SaveIdleBeforeSend()

            If GlobaleVariabeln.SendOK = True Then
                TimerProgressbar.Interval = 18
                TimerProgressbar.Enabled = True
                DeactiveButtons()

                BWSendInfo.RunWorkerAsync()
            Else
                MsgBox("Idle process values are not valid! Nothing has been sent to SYNORA. Please check your entered values and send it again.", MsgBoxStyle.Information, "Values not valid!")

            End If
        Else
            MsgBox("Serial Port is not open!", MsgBoxStyle.Exclamation, "COM-Port not open!")
        End If
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs)
        Testmode.rtbSerial1.Text = "Test"
    End Sub


    ''' <summary>
    ''' In test mode, every change appends the whole current text of rtbSerial1 to the Testmode
    ''' copy, not just the new part. The caret is then moved to the end to scroll down.
    ''' </summary>
    Private Sub RichTextBox1_TextChanged(sender As Object, e As EventArgs) Handles rtbSerial1.TextChanged
        If GlobaleVariabeln.Testmodus = "On" Then
            Testmode.rtbSerial1.Text = Testmode.rtbSerial1.Text & rtbSerial1.Text

            Testmode.rtbSerial1.SelectionStart = Testmode.rtbSerial1.Text.Length
            Testmode.rtbSerial1.ScrollToCaret()
        End If
    End Sub

    Private Sub RichTextBox2_TextChanged(sender As Object, e As EventArgs) Handles rtbSerial2.TextChanged
        If GlobaleVariabeln.Testmodus = "On" Then
            Testmode.rtbSerial2.Text = Testmode.rtbSerial2.Text & rtbSerial2.Text

            Testmode.rtbSerial2.SelectionStart = Testmode.rtbSerial2.Text.Length
            Testmode.rtbSerial2.ScrollToCaret()
        End If
    End Sub

    ''' <summary>
    ''' Turns hex bytes such as "0x0A 0x1F" into three-digit decimal groups joined without spaces:
    ''' 0x0A gives 10 and "010", 0x1F gives 31 and "031", and the result is "010031".
    ''' </summary>
    Private Sub Button8_Click_1(sender As Object, e As EventArgs) Handles Button8.Click
        If TextBox4.Text IsNot Nothing Then
            Dim text As String
            Dim headerbefore() As String
            ' Up to 11 bytes fit. Unused slots stay Nothing and add nothing when joined.
            Dim headerAfter(10) As String
            Dim headerasText As String

            text = TextBox4.Text
            text = text.Replace("0x", "")
            headerbefore = text.Split(" ")

            For i = 0 To headerbefore.Count - 1
                headerAfter(i) = Convert.ToInt32(headerbefore(i), 16)
                ' Together the two checks pad to three digits. "5" becomes "05" and then "005";
                ' "10" becomes "010", and the second check then no longer applies.
                If headerAfter(i).Length < 3 Then
                    headerAfter(i) = "0" + headerAfter(i)
                End If
                If headerAfter(i).Length <= 2 Then
                    headerAfter(i) = "0" + headerAfter(i)
                End If
            Next

            headerasText = ""
            For i = 0 To headerAfter.Count - 1
                headerasText = headerasText + headerAfter(i)
            Next

            TextBox5.Text = headerasText
        End If
    End Sub

    Private Sub btnSendBoot_Click(sender As Object, e As EventArgs) Handles btnSendBoot.Click
        Dim DoIt As Boolean = True
        Dim Matcher As TextBox
        Dim Matcher2 As ComboBox
        Dim MatcherGPO As ComboBox

        ' Each boot row from 1 to LaufnummerBoot needs an action chosen in cbBoot. An action past
        ' index 3 also needs a GPO choice, and any other action needs non-empty command text.
        For i = 1 To GlobaleVariabeln.LaufnummerBoot
            Matcher = CType(tpBoot.Controls("tbBootCommand" & i), TextBox)
            Matcher2 = CType(tpBoot.Controls("cbBoot" & i), ComboBox)

            If Matcher2.SelectedIndex > -1 Then
                If Matcher2.SelectedIndex > 3 Then
                    MatcherGPO = CType(tpBoot.Controls("cbBootGPO" & i), ComboBox)
                    If MatcherGPO.SelectedIndex > -1 Then
                    Else
                        DoIt = False
                    End If
                Else
                    If Matcher.Text IsNot "" Then
                    Else
                        DoIt = False
                    End If
                End If
            Else
                DoIt = False
            End If
        Next

        If DoIt = True Then
            If spSynora.IsOpen Then
                GlobaleVariabeln.SendOK = True
                SaveBootBeforeSend()

                If GlobaleVariabeln.SendOK = True Then
                    ' AnzBoot × 400 / 100 gives AnzBoot × 4 ms per tick, so 5 boot entries give 20
                    ' ms.
                    TimerProgressbar.Interval = ((GlobaleVariabeln.AnzBoot * 400) / 100)
                    TimerProgressbar.Enabled = True
                    DeactiveButtons()

                    BWSendBoot.RunWorkerAsync()
                Else
                    MsgBox("Boot values are not valid! Nothing has been sent to SYNORA. Please check your entered values and send it again.", MsgBoxStyle.Information, "Values not valid!")

                End If
            Else
                MsgBox("Serial Port is not open!", MsgBoxStyle.Exclamation, "COM-Port not open!")
            End If
        Else
            MsgBox("Enter a valid Command into the Command-Field!", MsgBoxStyle.Exclamation, "Command not valid!")
        End If


    End Sub

    Private Sub btnBootEdit_Click(sender As Object, e As EventArgs) Handles btnBootEdit.Click
        ' Edit mode is toggled by changing three things together: the EditBootSettings call, the
        ' button caption and the EditBoot flag. The shutdown and running handlers below follow the
        ' same pattern.
        If GlobaleVariabeln.EditBoot = False Then
            EditBootSettings(Me, True)

            btnBootEdit.Text = "End Edit"
            GlobaleVariabeln.EditBoot = True
        Else
            EditBootSettings(Me, False)
            btnBootEdit.Text = "Edit Mode"
            GlobaleVariabeln.EditBoot = False
        End If
    End Sub

    Private Sub btnShtdEdit_Click(sender As Object, e As EventArgs) Handles btnShtdEdit.Click
        If GlobaleVariabeln.EditShutdown = False Then
            EditShtdSettings(Me, True)

            btnShtdEdit.Text = "End Edit"
            GlobaleVariabeln.EditShutdown = True
        Else
            EditShtdSettings(Me, False)
            btnShtdEdit.Text = "Edit Mode"
            GlobaleVariabeln.EditShutdown = False
        End If
    End Sub

    Private Sub btnRunEdit_Click(sender As Object, e As EventArgs) Handles btnRunEdit.Click
        If GlobaleVariabeln.EditRunning = False Then
            EditRunSettings(Me, True)

            btnRunEdit.Text = "End Edit"
            GlobaleVariabeln.EditRunning = True
        Else
            EditRunSettings(Me, False)
            btnRunEdit.Text = "Edit Mode"
            GlobaleVariabeln.EditRunning = False
        End If
    End Sub

    Private Sub btnSendRunning_Click(sender As Object, e As EventArgs) Handles btnSendRunning.Click
        Dim DoIt As Boolean = True
        Dim DoIt2 As Boolean = True
        Dim Matcher As TextBox
        Dim MatcherMsTB As MaskedTextBox
        Dim Matcher2 As ComboBox
        Dim MatcherSub As CheckBox
        Dim MatcherGPO As ComboBox

        ' The running tab is checked in three passes: main rows, then channel names, then the sub
        ' rows whose cbxSub box is ticked. Any failure blocks sending.
        For i = 1 To GlobaleVariabeln.LaufnummerRun
            Matcher = CType(tpRun.Controls("tbRunCommand" & i), TextBox)
            Matcher2 = CType(tpRun.Controls("cbRun" & i), ComboBox)

            If Matcher2.SelectedIndex > -1 Then
                If Matcher2.SelectedIndex > 3 Then
                    MatcherGPO = CType(tpRun.Controls("cbRunGPO" & i), ComboBox)
                    If MatcherGPO.SelectedIndex > -1 Then
                    Else
                        DoIt = False
                    End If
                Else
                    If Matcher.Text IsNot "" Then
                    Else
                        DoIt = False
                    End If
                End If
            Else
                DoIt = False
            End If
        Next

        ' Every running row needs a channel name. DoIt2 tracks this apart from DoIt, but both
        ' failures lead to the same message.
        For i = 1 To GlobaleVariabeln.LaufnummerRun
            MatcherMsTB = CType(tpRun.Controls("mtbRunChannelName" & i), MaskedTextBox)
            If MatcherMsTB.Text IsNot "" Then
            Else
                DoIt2 = False
            End If

        Next

        ' Sub rows follow the same rules as main rows and are checked only when their checkbox is
        ' ticked.
        For i = 1 To GlobaleVariabeln.LaufnummerRun
            MatcherSub = CType(tpRun.Controls("cbxSub" & i), CheckBox)

            If MatcherSub.Checked = True Then
                Matcher = CType(tpRun.Controls("tbRunCommandSub" & i), TextBox)
                Matcher2 = CType(tpRun.Controls("cbSub" & i), ComboBox)

                If Matcher2.SelectedIndex > -1 Then
                    If Matcher2.SelectedIndex > 3 Then
                        MatcherGPO = CType(tpRun.Controls("cbRunSubGPO" & i), ComboBox)
                        If MatcherGPO.SelectedIndex > -1 Then
                        Else
                            DoIt = False
                        End If
                    Else
                        If Matcher.Text IsNot "" Then
                        Else
                            DoIt = False
                        End If
                    End If
                Else
                    DoIt = False
                End If
            End If
        Next

        If DoIt = True And DoIt2 = True Then
            If spSynora.IsOpen Then
                GlobaleVariabeln.SendOK = True
                SaveRunningBeforeSend()

                If GlobaleVariabeln.SendOK = True Then
                    ' Main and sub entries each add 4 ms per tick: 3 running and 2 sub entries
                    ' give (800 + 1200) / 100 = 20 ms.
                    TimerProgressbar.Interval = ((((GlobaleVariabeln.AnzSubRun * 400) + (GlobaleVariabeln.AnzRun * 400)) / 100))
                    TimerProgressbar.Enabled = True
                    DeactiveButtons()

                    BWSendRunning.RunWorkerAsync()
                Else

                    MsgBox("Running values are not valid! Nothing has been sent to SYNORA. Please check your entered values and send it again.", MsgBoxStyle.Information, "Values not valid!")
                End If
            Else
                MsgBox("Serial Port is not open!", MsgBoxStyle.Exclamation, "COM-Port not open!")
            End If
        Else
            MsgBox("Empty Commands, Channel - Names and Ports are not allowed!", MsgBoxStyle.Exclamation, "Command not valid!")
        End If


    End Sub
End Class
