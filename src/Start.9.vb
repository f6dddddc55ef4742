' Drives the network and device-setup parts of the SYNORA form: it lets the user pick a found
' device, checks and normalizes typed IPv4 addresses, and reads or writes the DSP Ethernet
' settings through two BackgroundWorkers that call into xPico only when the PC and the device
' share their first three address octets. Each Get or Set click clears the result fields, disables
' the buttons, starts a timer-driven progress bar and launches a worker. The completion handlers
' and timer ticks then reset the shared `time` counter and re-enable the buttons. State passes
' through shared variables such as IPSynora, IP, Germany, WhichEthernet, SynoraFound and the
' per-port protocol and port values; KeyUp and SelectedIndexChanged handlers fill these before the
' buttons use them. The rest of the class draws list items and tabs itself, mirrors the Ethernet
' and GPO displays into the Testmode form when Testmodus is "On", and starts the serial send-all
' sequence.
Imports System.IO.Ports
Imports System.Threading
Imports System.ComponentModel
Imports System.Net
Imports System.Net.Sockets

Partial Public Class Start
    Inherits System.Windows.Forms.Form


#Region "xPico"

    'Setting new IP-Address to xPico (diect cable connection)
    Private Sub lbSynora_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbSynora.SelectedIndexChanged
        tbEth1IPGet.Text = ""
        ' With no item selected the string is Nothing and IPSynora keeps its previous value.
        Dim selectedSynora As String = CStr(lbSynora.SelectedItem)
        If selectedSynora IsNot Nothing Then
            GlobaleVariabeln.IPSynora = Strings.Left(selectedSynora, 15)
            GlobaleVariabeln.IPSynora = Replace(GlobaleVariabeln.IPSynora, " ", "")
        End If
    End Sub

    'Change color-scheme of lbSynora
    Private Sub lbSynora_DrawItem(sender As Object, e As System.Windows.Forms.DrawItemEventArgs) Handles lbSynora.DrawItem
        e.DrawBackground()

        ' Only the selected row gets the custom teal fill; other rows keep the default background
        ' drawn above.
        If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
            Using BrushB As Brush = New SolidBrush(Color.FromArgb(0, 97, 125))
                e.Graphics.FillRectangle(BrushB, e.Bounds)
            End Using
        End If

        Using s As New SolidBrush(e.ForeColor)
            ' An index of -1 happens when the list has no item to draw, so only the background and
            ' focus rectangle are painted then.
            If e.Index <> -1 Then
                e.Graphics.DrawString(lbSynora.GetItemText(lbSynora.Items(e.Index)), e.Font, s, e.Bounds)
            End If
        End Using
        e.DrawFocusRectangle()

    End Sub

    Private Sub lbSynora_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lbSynora.MouseDoubleClick
        Dim url As String
        ' The address comes from IPSynora, which SelectedIndexChanged set for the chosen item, and
        ' opens in the default browser.
        url = "http://" & IPSynora
        ' If nothing was ever selected, IPSynora still holds whatever value it had before, so the
        ' URL is built from that.
        Process.Start(url)
    End Sub

    Private Sub btnSetxPicoIP_Click(sender As Object, e As EventArgs) Handles btnSetxPicoIP.Click

        ' The button is enabled only by mtbIPxPicoNew_KeyUp (after validation and with SynoraFound
        ' set) or by TimerXPico_Tick when the mask is complete.
        xPico.SendNewSynoraIP()

    End Sub

    Private Sub mtbIPxPicoNew_KeyUp(sender As Object, e As KeyEventArgs) Handles mtbIPxPicoNew.KeyUp
        ' Validation runs only once every mask position is filled, so partial input just keeps the
        ' button disabled.
        If mtbIPxPicoNew.MaskCompleted = True Then

            IPValid = IsValidIPAddress(mtbIPxPicoNew.Text)

            If IPValid = False Then
                ' IsValidIPAddress has already shown its error box; clearing the field makes the
                ' user start the address again.
                mtbIPxPicoNew.Text = ""
                btnSetxPicoIP.Enabled = False
            Else
                IPXPico = IPmodify(mtbIPxPicoNew.Text)
                If SynoraFound = True Then
                    btnSetxPicoIP.Enabled = True
                Else
                    btnSetxPicoIP.Enabled = False
                End If
            End If
        Else
            btnSetxPicoIP.Enabled = False
        End If

    End Sub

    Public Function IsValidIPAddress(ByVal strIPAddress As String) As Boolean
        ' Any conversion failure below, such as a non-numeric or empty part or a value over 255 in
        ' CByte, jumps to L0 with the result still False.
        On Error GoTo L0

        Dim iCount As Long
        Dim iItemCount As Long

        IsValidIPAddress = False


        ' The Germany flag is shared state that IPmodify sets the same way; a single comma
        ' anywhere switches the separator from dot to comma.
        If strIPAddress.Contains(",") Then
            Germany = True
        Else
            Germany = False
        End If

        Dim varTemp

        If Germany = True Then
            ' IP get divided at every comma
            varTemp = Split(strIPAddress, ",", , vbTextCompare)
        Else
            ' IP get divided at every point
            varTemp = Split(strIPAddress, ".", , vbTextCompare)
        End If

        If IsArray(varTemp) Then

            For iCount = LBound(varTemp) To UBound(varTemp)
                iItemCount = iItemCount + 1
                varTemp(iCount) = CByte(varTemp(iCount))
            Next

            ' Exactly four parts are needed; "10.0.0" gives a count of 3 and stays False.
            If iItemCount = 4 Then
                IsValidIPAddress = True
            End If

            If varTemp(0) = 255 Then
                IsValidIPAddress = False
            End If

            If varTemp(0) = 0 Then
                IsValidIPAddress = False
            End If

        End If

L0:
        ' Every failure path, including the error jump, shows this message box. Callers therefore
        ' must not add their own message.
        If IsValidIPAddress = False Then
            MsgBox("IP address is not valid!", vbCritical + vbOKOnly, "IP not valid")

        End If

    End Function

    ''' <summary>
    ''' Callers run this only after IsValidIPAddress returned True, so at least four parts exist.
    ''' Parts beyond the fourth are ignored.
    ''' </summary>
    Public Function IPmodify(ByVal IPaddress As String) As String
        Dim ipArr(3) As String
        Dim ipArrInt(3) As Integer

        If IPaddress.Contains(",") Then
            Germany = True
        Else
            Germany = False
        End If

        If Germany = True Then
            ipArr = Split(IPaddress, ",", , vbBinaryCompare)
        Else
            ipArr = Split(IPaddress, ".", , vbBinaryCompare)
        End If

        For iCount As Integer = 0 To 3
            ipArrInt(iCount) = CInt(ipArr(iCount))
        Next

        IPmodify = Convert.ToString(ipArrInt(0)) & "." & Convert.ToString(ipArrInt(1)) & "." & Convert.ToString(ipArrInt(2)) & "." & Convert.ToString(ipArrInt(3))

    End Function

    'Progressbar for setting and geeting xPico ethernet configurations
    Private Sub TimerXPico_Tick(sender As Object, e As EventArgs) Handles TimerXPico.Tick
        ' `time` is the same counter that TimerSetGetDSP_Tick uses. It counts one step per tick
        ' and the bar finishes at 100.
        time = time + 1
        pbProgressBar.Value = time
        If pbProgressBar.Value = 100 Then
            TimerXPico.Enabled = False
            pbProgressBar.Value = 0
            time = 0
            btnSearchSynora.Enabled = True
            btnGetEth1.Enabled = True
            ' The set buttons come back only if their masks are complete; the address itself is
            ' not checked again here.
            If mtbIPxPicoNew.MaskCompleted = True Then btnSetxPicoIP.Enabled = True
            If mtbIPDSPEth1New.MaskCompleted = True Then btnSetEth1new.Enabled = True
        End If
    End Sub

    'Set new IP-Address to DSP (connected via Ethernet Switch)
    Private Sub BWSetEth_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BWSetEth.DoWork
        ' With Multinetwork, IP already holds the address of the adapter chosen elsewhere.
        ' Otherwise the address is looked up from the host name below.
        If Multinetwork = True Then
            IPSynoraArray = IPSynora.Split(".")
            IPArray = IP.Split(".")

            If IPArray(0) = IPSynoraArray(0) Then
                If IPArray(1) = IPSynoraArray(1) Then
                    If IPArray(2) = IPSynoraArray(2) Then
                        WrongAdapater = False
                        xPico.setnewDSPIP()
                    Else
                        WrongAdapater = True
                    End If

                Else
                    WrongAdapater = True
                End If
            Else
                WrongAdapater = True
            End If

        Else
            Dim IPaddrHost() As IPAddress = System.Net.Dns.GetHostEntry(System.Net.Dns.GetHostName()).AddressList
            Dim ipadd As IPAddress
            ' When the host has several IPv4 addresses, the last one in AddressList wins, because
            ' each match overwrites IP.
            For Each ipadd In IPaddrHost
                ' Both sides turn into the enum name "InterNetwork", so this picks only IPv4
                ' addresses.
                If ipadd.AddressFamily.ToString() = System.Net.Sockets.ProtocolFamily.InterNetwork.ToString() Then
                    IP = ipadd.ToString()
                End If
            Next


            IPSynoraArray = IPSynora.Split(".")
            IPArray = IP.Split(".")


            If IPArray(0) = IPSynoraArray(0) Then
                If IPArray(1) = IPSynoraArray(1) Then
                    If IPArray(2) = IPSynoraArray(2) Then
                        WrongAdapater = False
                        xPico.setnewDSPIP()
                    Else
                        WrongAdapater = True
                    End If

                Else
                    WrongAdapater = True
                End If
            Else
                WrongAdapater = True
            End If

        End If

        If WrongAdapater = True Then
            If Multinetwork = True Then
                MsgBox("The selected SYNORA is either in the wrong IP-range or you've selected the wrong network adapter on the network setup page.", vbCritical + vbOKOnly, "Wrong IP-range!")
            Else
                MsgBox("The selected SYNORA is in the wrong IP-range! Please set the IP-address in the same IP-range as your computer.", vbCritical + vbOKOnly, "Wrong IP-range!")
            End If

        End If
        ' The Set click handlers disabled these buttons; they are re-enabled here through
        ' AppendButtons whether or not the range check passed.
        AppendButtons(btnSearchSynora, True)
        AppendButtons(btnGetEth1, True)
        AppendButtons(btnGetEth2, True)
        AppendButtons(btnSetEth1new, True)
        AppendButtons(btnSetEth2new, True)

    End Sub


    Private Sub tpEthernet_Enter(sender As Object, e As EventArgs) Handles tpEthernet.Enter

    End Sub

    Private Sub btnGetDSPIP_Click(sender As Object, e As EventArgs) Handles btnGetEth1.Click
        btnGetEth1.Enabled = False
        btnGetEth2.Enabled = False
        btnSetEth1new.Enabled = False
        btnSetEth2new.Enabled = False
        ' WhichEthernet marks this request as Ethernet1; btnGetEth2_Click sets 2 for the second
        ' port.
        WhichEthernet = 1

        TimerSetGetDSP.Enabled = True

        AppendTextBoxes(tbEth1IPGet, "")
        AppendTextBoxes(tbEth1PortGet, "")
        AppendComboBoxes(cbEth1ProtocolGet, -1)

        ' The Get buttons were disabled above, which keeps a second click from calling
        ' RunWorkerAsync while BWGetEth is still busy.
        BWGetEth.RunWorkerAsync()


    End Sub

    ''' <summary>
    ''' Runs after BWSetEth_DoWork finishes. It stops the progress timer and resets the shared
    ''' counter so the next operation starts from zero.
    ''' </summary>
    Private Sub BWSetEth_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BWSetEth.RunWorkerCompleted
        BWSetEth.CancelAsync()
        tbEth1IPGet.Text = ""
        tbEth2IPGet.Text = ""

        TimerSetGetDSP.Enabled = False
        pbProgressBar.Value = 0
        time = 0


    End Sub

    'Get IP-Address from DSP (connected via Ethernet Switch)
    Private Sub BWGetEth_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BWGetEth.DoWork

        ' This worker follows the same three-octet range check as BWSetEth_DoWork, but on a match
        ' it calls getDSPIP with the form instead of setnewDSPIP.
        Application.DoEvents()
        If Multinetwork = True Then

            IPSynoraArray = IPSynora.Split(".")
            IPArray = IP.Split(".")

            If IPArray(0) = IPSynoraArray(0) Then
                If IPArray(1) = IPSynoraArray(1) Then
                    If IPArray(2) = IPSynoraArray(2) Then
                        WrongAdapater = False
                        xPico.getDSPIP(Me)
                    Else
                        WrongAdapater = True
                    End If
                Else
                    WrongAdapater = True
                End If
            Else
                WrongAdapater = True
            End If

        Else
            ' The last IPv4 address of the host wins here as well, so both workers compare against
            ' the same local address.
            Dim IPaddrHost() As IPAddress = System.Net.Dns.GetHostEntry(System.Net.Dns.GetHostName()).AddressList
            Dim ipadd As IPAddress
            For Each ipadd In IPaddrHost
                If ipadd.AddressFamily.ToString() = System.Net.Sockets.ProtocolFamily.InterNetwork.ToString() Then
                    IP = ipadd.ToString()
                End If
            Next


            IPSynoraArray = IPSynora.Split(".")
            IPArray = IP.Split(".")

            If IPArray(0) = IPSynoraArray(0) Then
                If IPArray(1) = IPSynoraArray(1) Then
                    If IPArray(2) = IPSynoraArray(2) Then
                        WrongAdapater = False
                        xPico.getDSPIP(Me)
                    Else
                        WrongAdapater = True
                    End If
                Else
                    WrongAdapater = True
                End If
            Else
                WrongAdapater = True
            End If

        End If
        If WrongAdapater = True Then
            If Multinetwork = True Then
                MsgBox("The selected SYNORA is either in the wrong IP-range or you've selected the wrong network adapter.", vbCritical + vbOKOnly, "Wrong IP-range!")
            Else
                MsgBox("The selected SYNORA is in the wrong IP-range! Please set the IP-address in the same IP-range as your computer.", vbCritical + vbOKOnly, "Wrong IP-range!")
            End If

        End If

    End Sub


    ''' <summary>
    ''' After a read, the Set buttons are re-evaluated from the current contents of both new-address
    ''' masks. An invalid complete entry again shows the error box and is cleared.
    ''' </summary>
    Private Sub BWGetEth_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BWGetEth.RunWorkerCompleted
        BWGetEth.CancelAsync()


        TimerSetGetDSP.Enabled = False
        pbProgressBar.Value = 0
        time = 0
        btnGetEth1.Enabled = True
        btnGetEth2.Enabled = True

        If mtbIPDSPEth1New.MaskCompleted = True Then

            IPValid = IsValidIPAddress(mtbIPDSPEth1New.Text)

            If IPValid = False Then
                mtbIPDSPEth1New.Text = ""
                btnSetEth1new.Enabled = False
            Else
                ' The normalized addresses are stored again so that IPDSPEth1 and IPDSPEth2 match
                ' what is shown in the masks.
                IPDSPEth1 = IPmodify(mtbIPDSPEth1New.Text)
                If SynoraFound = True Then
                    btnSetEth1new.Enabled = True
                Else
                    btnSetEth1new.Enabled = False
                End If
            End If
        Else
            btnSetEth1new.Enabled = False
        End If

        If mtbIPDSPEth2New.MaskCompleted = True Then

            IPValid = IsValidIPAddress(mtbIPDSPEth2New.Text)

            If IPValid = False Then
                mtbIPDSPEth2New.Text = ""
                btnSetEth2new.Enabled = False
            Else
                IPDSPEth2 = IPmodify(mtbIPDSPEth2New.Text)
                If SynoraFound = True Then
                    btnSetEth2new.Enabled = True
                Else
                    btnSetEth2new.Enabled = False
                End If
            End If
        Else
            btnSetEth2new.Enabled = False
        End If


    End Sub

    'Set Port number of Ethernet1
    Private Sub btnSetEth1new_Click(sender As Object, e As EventArgs) Handles btnSetEth1new.Click

        ' The port is checked only here at click time. mtbPortEth1_KeyUp stores the raw text
        ' without any checks.
        If mtbPortEth1.Text = "" Or IsNumeric(mtbPortEth1.Text) = False Then
            MsgBox("Please enter a valid Port number!", vbCritical + vbOKOnly, "Port number not valid")
            Exit Sub
        End If

        WhichEthernet = 1
        AppendTextBoxes(tbEth1IPGet, "")
        AppendTextBoxes(tbEth1PortGet, "")
        AppendComboBoxes(cbEth1ProtocolGet, -1)
        AppendComboBoxes(cbTCPmodeEth1Get, -1)

        ' DoEvents lets the cleared fields repaint before the buttons are disabled and the worker
        ' starts.
        Application.DoEvents()

        btnSearchSynora.Enabled = False
        btnSetEth1new.Enabled = False
        btnGetEth1.Enabled = False
        btnSetEth2new.Enabled = False
        btnGetEth2.Enabled = False
        TimerSetGetDSP.Enabled = True


        ' BWSetEth_DoWork re-enables all five buttons at the end of its work, whatever the
        ' outcome.
        BWSetEth.RunWorkerAsync()


    End Sub

    'Set Port number of Ethernet2
    Private Sub btnSetEth2new_Click(sender As Object, e As EventArgs) Handles btnSetEth2new.Click

        If mtbPortEth2.Text = "" Or IsNumeric(mtbPortEth2.Text) = False Then
            MsgBox("Please enter a valid Port number!", vbCritical + vbOKOnly, "Port number not valid")
            Exit Sub
        End If

        ' Same sequence as Ethernet1, but WhichEthernet = 2 and the Ethernet2 display fields are
        ' cleared.
        WhichEthernet = 2

        AppendTextBoxes(tbEth2IPGet, "")
        AppendTextBoxes(tbEth2PortGet, "")
        AppendComboBoxes(cbEth2ProtocolGet, -1)
        AppendComboBoxes(cbTCPmodeEth2Get, -1)
        Application.DoEvents()

        btnSearchSynora.Enabled = False
        btnSetEth1new.Enabled = False
        btnGetEth1.Enabled = False
        btnSetEth2new.Enabled = False
        btnGetEth2.Enabled = False
        TimerSetGetDSP.Enabled = True


        BWSetEth.RunWorkerAsync()

    End Sub

    'Progressbar for setting and geeting DSP ethernet configurations
    Private Sub TimerSetGetDSP_Tick(sender As Object, e As EventArgs) Handles TimerSetGetDSP.Tick
        ' This timer shares `time` with TimerXPico. At 100 it re-enables only the Get buttons; the
        ' Set buttons are handled by the worker code.
        time = time + 1
        pbProgressBar.Value = time
        If pbProgressBar.Value = 100 Then
            TimerSetGetDSP.Enabled = False
            pbProgressBar.Value = 0
            time = 0
            btnGetEth1.Enabled = True
            btnGetEth2.Enabled = True
        End If
    End Sub


    'Select Protocol of Ethernet1
    Private Sub cbProtocolEth1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbProtocolEth1.SelectedIndexChanged
        ' Index 0 sets code "C5" and shows the TCP mode choice, reset to its first entry. Index 1
        ' sets "CC" and hides that choice. Any other index, such as -1, leaves Eth1Protocol
        ' unchanged.
        If cbProtocolEth1.SelectedIndex = 0 Then
            Eth1Protocol = "C5"
            cbTCPmodeEth1.Visible = True
            cbTCPmodeEth1.SelectedIndex = 0
        ElseIf cbProtocolEth1.SelectedIndex = 1 Then
            Eth1Protocol = "CC"
            cbTCPmodeEth1.Visible = False
        End If

    End Sub

    'Select Protocol of Ethernet2
    Private Sub cbProtocolEth2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbProtocolEth2.SelectedIndexChanged
        ' Same mapping as Ethernet1: index 0 gives "C5" with a TCP mode choice, and index 1 gives
        ' "CC" without one.
        If cbProtocolEth2.SelectedIndex = 0 Then
            Eth2Protocol = "C5"
            cbTCPmodeEth2.Visible = True
            cbTCPmodeEth2.SelectedIndex = 0
        ElseIf cbProtocolEth2.SelectedIndex = 1 Then
            Eth2Protocol = "CC"
            cbTCPmodeEth2.Visible = False
        End If
    End Sub


    Private Sub mtbPortEth1_KeyUp(sender As Object, e As KeyEventArgs) Handles mtbPortEth1.KeyUp
        ' The port text is stored on every key release; btnSetEth1new_Click checks it before use.
        Eth1Port = mtbPortEth1.Text
    End Sub

    Private Sub mtbPortEth2_KeyUp(sender As Object, e As KeyEventArgs) Handles mtbPortEth2.KeyUp
        Eth2Port = mtbPortEth2.Text
    End Sub

    Private Sub mtbIPDSPEth1New_KeyUp(sender As Object, e As KeyEventArgs) Handles mtbIPDSPEth1New.KeyUp
        ' Same validate-then-normalize pattern as mtbIPxPicoNew_KeyUp, with the result stored in
        ' IPDSPEth1.
        If mtbIPDSPEth1New.MaskCompleted = True Then

            IPValid = IsValidIPAddress(mtbIPDSPEth1New.Text)

            If IPValid = False Then
                mtbIPDSPEth1New.Text = ""
                btnSetEth1new.Enabled = False
            Else
                IPDSPEth1 = IPmodify(mtbIPDSPEth1New.Text)
                If SynoraFound = True Then
                    btnSetEth1new.Enabled = True
                Else
                    btnSetEth1new.Enabled = False
                End If
            End If
        Else
            btnSetEth1new.Enabled = False
        End If

    End Sub

    Private Sub mtbIPDSPEth2New_KeyUp(sender As Object, e As KeyEventArgs) Handles mtbIPDSPEth2New.KeyUp
        ' Same pattern for the second port, with the result stored in IPDSPEth2.
        If mtbIPDSPEth2New.MaskCompleted = True Then

            IPValid = IsValidIPAddress(mtbIPDSPEth2New.Text)

            If IPValid = False Then
                mtbIPDSPEth2New.Text = ""
                btnSetEth2new.Enabled = False
            Else
                IPDSPEth2 = IPmodify(mtbIPDSPEth2New.Text)
                If SynoraFound = True Then
                    btnSetEth2new.Enabled = True
                Else
                    btnSetEth2new.Enabled = False
                End If
            End If
        Else
            btnSetEth2new.Enabled = False
        End If

    End Sub

#End Region

    Private Sub tcSynora_DrawItem(sender As Object, e As DrawItemEventArgs) Handles tcSynora.DrawItem

        ' Owner-drawn tab headers: the text is centered, and for tabs on the left or right it is
        ' rotated to run along the tab.
        Dim page As TabPage = tcSynora.TabPages(e.Index)
        Dim rect As Rectangle = tcSynora.GetTabRect(e.Index)

        Dim backBrush As New SolidBrush(Color.Transparent)
        Dim foreBrush As New SolidBrush(Color.DarkGray)
        Dim sf As New StringFormat

        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center

        Font = New Font(Font, FontStyle.Regular) 'Oridinary Font

        If e.State And DrawItemState.Selected Then
            foreBrush.Color = Color.Black
            ' The selected tab's text area grows by 2 pixels on each side. The text color is black
            ' in both branches.
            rect.Inflate(2, 2)

        Else

            foreBrush.Color = Color.Black

        End If

        If tcSynora.Alignment = TabAlignment.Left Or tcSynora.Alignment = TabAlignment.Right Then
            Dim rotateAngle As Single = 90
            If tcSynora.Alignment = TabAlignment.Left Then rotateAngle = 270
            ' The origin moves to the tab center and is rotated 270° for left tabs or 90° for
            ' right tabs. The rectangle then swaps width and height around the origin. For
            ' example, a 30×100 tab at (0,0) becomes (-50,-15,100,30).
            Dim cp As New PointF(rect.Left + (rect.Width \ 2), rect.Top + (rect.Height \ 2))
            e.Graphics.TranslateTransform(cp.X, cp.Y)
            e.Graphics.RotateTransform(rotateAngle)
            rect = New Rectangle(-(rect.Height \ 2), -(rect.Width \ 2), rect.Height, rect.Width)
        End If

        Select Case e.Index
            Case 0
                ' Only the first two tabs get a light gray header fill; indices 2 to 5 keep the
                ' default background.
                e.Graphics.FillRectangle(New SolidBrush(Color.LightGray), e.Bounds)
            Case 1
                e.Graphics.FillRectangle(New SolidBrush(Color.LightGray), e.Bounds)
            Case 2
            Case 3
            Case 4
            Case 5
        End Select

        e.Graphics.FillRectangle(backBrush, rect)
        e.Graphics.DrawString(page.Text, Font, foreBrush, rect, sf)
        ' The transform is reset so that the rotation does not carry over to later drawing on the
        ' same Graphics.
        e.Graphics.ResetTransform()

        backBrush.Dispose()
        foreBrush.Dispose()

    End Sub

#Region "Send Testmodus"

    Private Sub rtbEth1_TextChanged(sender As Object, e As EventArgs) Handles rtbEth1.TextChanged
        If Testmodus = "On" Then
            ' The entire current text of rtbEth1 is appended each time it changes, not only the
            ' new part. The caret is then moved to the end so the Testmode box scrolls to the
            ' latest output.
            Testmode.rtbEthernet1.Text = Testmode.rtbEthernet1.Text + rtbEth1.Text
            Testmode.rtbEthernet1.SelectionStart = Testmode.rtbEthernet1.Text.Length
            Testmode.rtbEthernet1.ScrollToCaret()
        End If
    End Sub

    Private Sub rtbEth2_TextChanged(sender As Object, e As EventArgs) Handles rtbEth2.TextChanged
        If Testmodus = "On" Then
            Testmode.rtbEthernet2.Text = Testmode.rtbEthernet2.Text + rtbEth2.Text

            Testmode.rtbEthernet2.SelectionStart = Testmode.rtbEthernet2.Text.Length

            Testmode.rtbEthernet2.ScrollToCaret()
        End If
    End Sub

    Private Sub lbGPO1_TextChanged(sender As Object, e As EventArgs) Handles lbGPO1.TextChanged
        If Testmodus = "On" Then
            Testmode.lbGPO1state.Text = lbGPO1.Text
            ' Only the exact state text "pulse" shows the pulse picture; any other text hides it.
            If lbGPO1.Text = "pulse" Then
                Testmode.pbGPO1.Visible = True
            Else
                Testmode.pbGPO1.Visible = False
            End If
        End If

    End Sub

    Private Sub lbGPO2_TextChanged(sender As Object, e As EventArgs) Handles lbGPO2.TextChanged
        If Testmodus = "On" Then
            Testmode.lbGPO2state.Text = lbGPO2.Text
            If lbGPO2.Text = "pulse" Then
                Testmode.pbGPO2.Visible = True
            Else
                Testmode.pbGPO2.Visible = False
            End If
        End If
    End Sub

#End Region

#Region "Buttons"

    Private Sub FWUpdateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FWUpdateToolStripMenuItem.Click
        ' The firmware update window opens only while the serial port is open.
        If spSynora.IsOpen = True Then
            FWUpdate.Show()
        Else
            MsgBox("Serial Port is not open!", vbExclamation + vbOKOnly, "COM-Port not open!")
        End If

    End Sub

    'Button Send All Commands
    Private Sub btnSendAll_Click(sender As Object, e As EventArgs) Handles btnSendAll.Click

        'If serial port isn't open --> Msg box and don't do anything
        If spSynora.IsOpen = True Then

            ' SendOK is set to True before the four Save...BeforeSend calls and checked after
            ' them, so a False value here comes from those calls.
            SendOK = True
            SaveIdleBeforeSend()
            SaveBootBeforeSend()
            SaveRunningBeforeSend()
            SaveShutdownBeforeSend()

            'If SendOK = true then set Timer with specific duration depending on amount of Subscapes planned to set up and send All cmd (Attention: Currently one Subscape equals 13 days within dB Level --> enough time for "dummy update"
            If SendOK = True Then
                ' The estimated total send time in milliseconds is divided by 100 to give one tick
                ' step. For example, 1 boot, 0 sub-run, 2 run and 1 shutdown entries give
                ' 2800+450+900+380+5000 = 9530, so the interval is about 95 ms.
                TimerProgressbar.Interval = (2800 + AnzBoot * 450 + AnzSubRun * 450 + AnzRun * 450 + AnzShtd * 380 + 5000) / 100
                TimerProgressbar.Enabled = True

                ' Buttons are deactivated before the worker starts so that the send cannot be
                ' started a second time while it runs.
                DeactiveButtons()
                BWSendAllCmd.RunWorkerAsync()

            Else
                MsgBox("Some values are not valid! Nothing has been sent to SYNORA. Please check your entered values and send it again.", vbInformation + vbOKOnly, "Values not valid!")
                Exit Sub
            End If

        Else
            MsgBox("Serial Port is not open!", vbExclamation + vbOKOnly, "COM-Port not open!")
            ActivateButtons()
            Exit Sub
        End If


    End Sub

#End Region

#Region "Active-Checkboxes"
    'Variable for information whether inputs are activated or not(activated --> evaluation with dB Level, Trigger Level or Gates. Not activated = permanent evaluation of an input)
    Private Sub cbxActiveRx1_CheckedChanged(sender As Object, e As EventArgs) Handles cbxActiveRx1.CheckedChanged
        ' A checked box gives code "2", meaning the input is evaluated with dB level, trigger
        ' level or gates. Unchecked gives "1", meaning permanent evaluation.
        If cbxActiveRx1.Checked = True Then
            ActivateRx1 = "2"
        Else
            ActivateRx1 = "1"
        End If

    End Sub

    Private Sub cbxActiveRx2_CheckedChanged(sender As Object, e As EventArgs) Handles cbxActiveRx2.CheckedChanged
        ' Same "2"/"1" coding as input 1.
        If cbxActiveRx2.Checked = True Then
            ActivateRx2 = "2"
        Else
            ActivateRx2 = "1"
        End If
    End Sub

    Private Sub cbxActiveRx3_CheckedChanged(sender As Object, e As EventArgs) Handles cbxActiveRx3.CheckedChanged
        ' Same "2"/"1" coding as input 1.
        If cbxActiveRx3.Checked = True Then
            ActivateRx3 = "2"
        Else
            ActivateRx3 = "1"
        End If
    End Sub

    Private Sub btnGetEth2_Click(sender As Object, e As EventArgs) Handles btnGetEth2.Click
        btnGetEth1.Enabled = False
        btnGetEth2.Enabled = False
        btnSetEth2new.Enabled = False
        btnSetEth1new.Enabled = False
        ' WhichEthernet = 2 selects the second port. Unlike the Set handler, this one leaves the
        ' TCP mode display untouched.
        WhichEthernet = 2

        TimerSetGetDSP.Enabled = True

        AppendTextBoxes(tbEth2IPGet, "")
        AppendTextBoxes(tbEth2PortGet, "")
        AppendComboBoxes(cbEth2ProtocolGet, -1)

        BWGetEth.RunWorkerAsync()

    End Sub

#End Region

End Class
