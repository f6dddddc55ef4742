Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

''' <summary>
''' Handles the UDP search and address set, and the menu dialogue over port 9999, for the modules
''' listed on the Start form.
''' </summary>
Public Module xPico

    ''' <summary>
    ''' This is shared by the search and the set command, and each one opens and closes its own
    ''' instance.
    ''' </summary>
    Dim client As UdpClient
    Dim receivePoint As IPEndPoint


    'Purpose: Sends the UDP broadcast command to search for xPico devices
    Public Sub SearchSynora()
        Dim dataReceived As Byte()

        ' The same port is used as both the local port and the broadcast target, and the client is
        ' closed in WaitForPackets so the next search can bind it again.
        receivePoint = New IPEndPoint(IPAddress.Any, 30718)
        client = New UdpClient(30718)
        client.EnableBroadcast = True

        dataReceived = New Byte() {0, 0, 0, &HF6}

        client.Send(dataReceived, dataReceived.Length, My.Settings.BroadcastAddress, 30718)
        ' Give the devices time to answer
        Thread.Sleep(250)
        WaitForPackets()
    End Sub

    'Purpose: Receives the answers of the xPico devices and lists their IP and MAC addresses
    Public Sub WaitForPackets()
        Dim dataAvailable As Integer
        Dim FoundMAC As Integer
        Dim a As Integer
        Dim b As Integer
        Dim c As Boolean = False
        Dim ipMatch As String()
        Dim splitForMAC As String() = New String(5) {}
        Dim AllDevices As String = ""
        Dim dataReceived As Byte()

        ' Clearing slot 1 keeps an earlier search from making the check after the loop report a
        ' device.
        GlobaleVariabeln.IP_UDP(1) = ""

        dataAvailable = client.Available
        ' Available is all that waits on Windows but only the next datagram on Linux, so each
        ' datagram read takes the next slot, and FoundMAC ends as the last slot used.
        FoundMAC = -1

        ' Receive has no timeout here and blocks until a datagram arrives.
        Do While dataAvailable > 0
            a = FoundMAC + 1
                dataReceived = client.Receive(receivePoint)

                ' c is False only for the first datagram, so that one gets no MAC parse, and its
                ' slot 0 is never listed because the listing loop starts at 1. The socket listens
                ' on the same port it broadcasts to.
                If c = True Then
                    ' Bytes 24 to 29 of each later answer are read as the six MAC bytes, so an
                    ' answer shorter than 30 bytes throws here. Hex gives no leading zero, so each
                    ' part is padded to two digits; for example, byte 10 gives "A" and becomes
                    ' "0A".
                    splitForMAC(0) = Hex(dataReceived(24))
                    If splitForMAC(0).Length = 1 Then
                        splitForMAC(0) = "0" & splitForMAC(0)
                    End If
                    splitForMAC(1) = Hex(dataReceived(25))
                    If splitForMAC(1).Length = 1 Then
                        splitForMAC(1) = "0" & splitForMAC(1)
                    End If
                    splitForMAC(2) = Hex(dataReceived(26))
                    If splitForMAC(2).Length = 1 Then
                        splitForMAC(2) = "0" & splitForMAC(2)
                    End If
                    splitForMAC(3) = Hex(dataReceived(27))
                    If splitForMAC(3).Length = 1 Then
                        splitForMAC(3) = "0" & splitForMAC(3)
                    End If
                    splitForMAC(4) = Hex(dataReceived(28))
                    If splitForMAC(4).Length = 1 Then
                        splitForMAC(4) = "0" & splitForMAC(4)
                    End If
                    splitForMAC(5) = Hex(dataReceived(29))

                    If splitForMAC(5).Length = 1 Then
                        splitForMAC(5) = "0" & splitForMAC(5)
                    End If

                    GlobaleVariabeln.MAC_UDP(a) = splitForMAC(0) & ":" & splitForMAC(1) & ":" & splitForMAC(2) & ":" & splitForMAC(3) & ":" & splitForMAC(4) & ":" & splitForMAC(5)
                End If

                GlobaleVariabeln.IP_UDP(a) = receivePoint.ToString
                ipMatch = Split(GlobaleVariabeln.IP_UDP(a), ":")
                GlobaleVariabeln.IP_UDP(a) = ipMatch(0)
                b = GlobaleVariabeln.IP_UDP(a).Length
                ' Each address is padded to 19 characters so the "MAC:" column lines up in the
                ' list. The set command later relies on each list item ending in the MAC text.
                Do While b < 19
                    GlobaleVariabeln.IP_UDP(a) = GlobaleVariabeln.IP_UDP(a) & " "
                    b = GlobaleVariabeln.IP_UDP(a).Length
                Loop

                dataAvailable = client.Available
                'Following if statement is there to get only the MAC address of the searched DSP
                c = True
            FoundMAC = a
        Loop

        For a = 1 To FoundMAC
            AllDevices = AllDevices & GlobaleVariabeln.IP_UDP(a) & "MAC: " & GlobaleVariabeln.MAC_UDP(a) & vbCr
        Next

        ' Slot 1 was set to "" at the start, and in VB "" = Nothing is True. So fewer than two
        ' datagrams received means no device was found.
        If GlobaleVariabeln.IP_UDP(1) = Nothing Then
            GlobaleVariabeln.SynoraFound = False
            Call NoSynora()
            'No xPico device has answered the request
            MsgBox("No Contoso Synora has been found in your network!", MsgBoxStyle.Information, "No device found")
        Else
            GlobaleVariabeln.SynoraFound = True
        End If

        Start.lbSynora.Items.Clear()

        GlobaleVariabeln.XpicoDevices = Split(AllDevices, vbCr)

        Array.Sort(Of String)(XpicoDevices)

        Start.lbSynora.Items.AddRange(XpicoDevices)

        ' The Do loop above only ends when dataAvailable is 0, so this selects index 0. After the
        ' sort, that is the empty entry left by the trailing vbCr in AllDevices, and the next line
        ' removes it. With no device, it is the only entry, and the list ends up empty.
        Start.lbSynora.SelectedIndex = dataAvailable
        Start.lbSynora.Items.Remove(Start.lbSynora.SelectedItem)

        'Close the UDP client
        client.Close()

        ' Only select index 0 when the list has entries; on an empty list this would throw.
        If GlobaleVariabeln.SynoraFound = True Then
            Start.lbSynora.SelectedIndex = 0
        End If
    End Sub

    Public Sub SendNewSynoraIP()
        Dim NewIP As String()
        Dim MAC As String
        Dim SplitMAC As String()
        Dim dataReceived As Byte()
        Dim b As Byte

        ' A pasted address has not passed the box's KeyUp check; an octet above 255 would throw
        ' below, after port 30718 is bound.
        If Start.IsValidIPAddress(Start.mtbIPxPicoNew.Text) = False Then
            Exit Sub
        End If

        Start.btnSetxPicoIP.Enabled = False
        Start.btnSearchSynora.Enabled = False
        Start.btnSetEth1new.Enabled = False
        Start.btnGetEth1.Enabled = False
        Start.TimerXPico.Enabled = True

        receivePoint = New IPEndPoint(IPAddress.Any, 30718)
        client = New UdpClient(30718)
        client.EnableBroadcast = True

        'Set the UDP broadcast Set IP xPICO command
        dataReceived = New Byte(19) {}
        ' The packet is 20 bytes, with bytes 14 and 15 the MAC tail and 16 to 19 the new address.
        ' It is broadcast, so the module's current address does not need to be reachable.
        dataReceived(0) = &H0
        dataReceived(1) = &H0
        dataReceived(2) = &H0
        dataReceived(3) = &HFC
        dataReceived(4) = &H49 '-I
        dataReceived(5) = &H50 '-P
        dataReceived(6) = &H2D '--
        dataReceived(7) = &H53 '-S
        dataReceived(8) = &H45 '-E
        dataReceived(9) = &H54 '-T
        dataReceived(10) = &H55 '-U
        dataReceived(11) = &H50 '-P
        dataReceived(12) = &H0
        dataReceived(13) = &H0
        dataReceived(14) = &H0
        dataReceived(15) = &H0
        dataReceived(16) = &H0
        dataReceived(17) = &H0
        dataReceived(18) = &H0
        dataReceived(19) = &H0

        ' Split the IP address
        If Start.mtbIPxPicoNew.Text.Contains(",") Then
            ' A masked text box may show commas instead of dots as separators, so the text is
            ' split on whichever one appears.
            Germany = True
        Else
            Germany = False
        End If
        If Germany = True Then
            NewIP = Split(Start.mtbIPxPicoNew.Text, ",")
        Else
            NewIP = Split(Start.mtbIPxPicoNew.Text, ".")
        End If

        ' Now I have to get the last two bytes of the MAC address, they identify the xPico device
        MAC = Start.lbSynora.SelectedItem
        ' Each list item ends with the MAC as "xx:yy:zz:..", so the last 5 characters are its
        ' final two bytes, for example "3F:0A". Only these two bytes identify the target in the
        ' broadcast, so two modules sharing them would both match.
        MAC = Right(MAC, 5) ' Take the last 5 characters of the xPico device

        SplitMAC = Split(MAC, ":")

        Dim xPicoIPbyte1 As Integer = Convert.ToInt32(NewIP(0))
        Dim xPicoIPbyte2 As Integer = Convert.ToInt32(NewIP(1))
        Dim xPicoIPbyte3 As Integer = Convert.ToInt32(NewIP(2))
        Dim xPicoIPbyte4 As Integer = Convert.ToInt32(NewIP(3))
        Dim xPicoMACbyte5 As Integer = Convert.ToInt32(SplitMAC(0), 16)
        Dim xPicoMACbyte6 As Integer = Convert.ToInt32(SplitMAC(1), 16)

        ' Convert.ToByte throws OverflowException for values above 255. The address was checked at
        ' the top, and each MAC byte has two hex digits.
        Dim byteInetAddress1 As Byte = Convert.ToByte(xPicoIPbyte1)
        Dim byteInetAddress2 As Byte = Convert.ToByte(xPicoIPbyte2)
        Dim byteInetAddress3 As Byte = Convert.ToByte(xPicoIPbyte3)
        Dim byteInetAddress4 As Byte = Convert.ToByte(xPicoIPbyte4)
        Dim byteMACaddress5 As Byte = Convert.ToByte(xPicoMACbyte5)
        Dim byteMACaddress6 As Byte = Convert.ToByte(xPicoMACbyte6)

        dataReceived(14) = byteMACaddress5
        dataReceived(15) = byteMACaddress6
        dataReceived(16) = byteInetAddress1
        dataReceived(17) = byteInetAddress2
        dataReceived(18) = byteInetAddress3
        dataReceived(19) = byteInetAddress4

        ' Send the UDP broadcast command
        client.Send(dataReceived, dataReceived.Length, My.Settings.BroadcastAddress, 30718)

        ' Wait 250 ms because the xPico needs time to execute the set command
        Thread.Sleep(250)

        'Close the UDP client
        client.Close()

        ' The bar starts at 5 and the 19 steps of 5 below bring it to 100. That is about 5.7 s of
        ' waiting before the new search.
        Start.pbProgressBar.Value = 5

        client.Close()

        For b = 0 To 18
            System.Threading.Thread.Sleep(300)
            Start.pbProgressBar.Value = Start.pbProgressBar.Value + 5
        Next

        ' The client was closed first because SearchSynora binds port 30718 again, and a second
        ' bind to an open port fails with SocketException.
        Call SearchSynora()
        Start.pbProgressBar.Value = 0
    End Sub

    'Purpose: No xPico device was found, the User cannot use the PC application
    Private Sub NoSynora()
        Start.btnSetxPicoIP.Enabled = False
        Start.btnSetEth1new.Enabled = False
        Start.btnSetEth2new.Enabled = False
    End Sub

    'Purpose: If the IP address in each IP address from the Start Form is complete typed in, you can click on the Set buttons
    Private Sub SynoraAvailable()
        ' Each Set button is only enabled once its masked address box is complete, so an
        ' incomplete address cannot be sent.
        If Start.mtbIPxPicoNew.MaskCompleted Then
            Start.btnSetxPicoIP.Enabled = True
        Else
            Start.btnSetxPicoIP.Enabled = False
        End If
        If Start.mtbIPDSPEth1New.MaskCompleted Then
            Start.btnSetEth1new.Enabled = True
        Else
            Start.btnSetEth1new.Enabled = False
        End If
        If Start.mtbIPDSPEth2New.MaskCompleted Then
            Start.btnSetEth2new.Enabled = True
        Else
            Start.btnSetEth2new.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Sends one CR, which accepts the current value of the menu prompt and moves on, then shows
    ''' the reply. Any error, including a socket that never connected, is swallowed here.
    ''' </summary>
    Public Sub SendCr9999()
        Try
            Command = Chr(13)
            ' Prepare to send data to the xPico
            SendBytes = System.Text.Encoding.ASCII.GetBytes(Command)
            ' Send data to the xPICO
            tnSocket.Send(SendBytes, SendBytes.Length, SocketFlags.None)
            ' Wait 200 ms
            System.Threading.Thread.Sleep(200)
            ' After sending data to the xPico you wait for its answer
            returndata = ""
            Do While tnSocket.Available > 0
                ' Receive data from the xPico
                tnSocket.Receive(inStream, tnSocket.ReceiveBufferSize, SocketFlags.None)
                For y As Integer = 0 To 10000 Step +1
                    ' Bytes 255 and 251 are the Telnet IAC and WILL bytes, and 1 and 3 are option
                    ' codes, so option negotiation shows as spaces. The loop needs inStream to
                    ' hold at least 10001 bytes. Bytes past the current reply keep data from
                    ' earlier, longer replies and end up in returndata too.
                    If inStream(y) = 0 Or inStream(y) = 1 Or inStream(y) = 3 Or inStream(y) = 255 Or inStream(y) = 251 Then
                        inStream(y) = 32 ' In TCP connections the xPico sends a lot of zeros, I have to remove them
                    End If
                Next
                ' Only the last Receive in the loop is kept, so a reply that arrives in two reads
                ' keeps just its second part.
                returndata = System.Text.Encoding.ASCII.GetString(inStream)
            Loop
            ' Display returndata in the RichTextBox4
            Call AppendRichTextBoxes(Start.RichTextBox4, returndata)
        Catch ex As Exception
        End Try
    End Sub

    '===================
    '     TELNET
    '===================

    ' Purpose: Connect to an xPico device via Telnet
    Public Sub Connect(IP As String, Port As String)
        Dim Address As String = ""
        Dim Port1 As String = ""

        Address = IP
        Port1 = Port

        Dim TNserver As String = String.Empty
        Dim TNoffset As Integer = 0

        remoteIPAddress = IPAddress.Parse(Address.Trim)
        ep = New IPEndPoint(remoteIPAddress, CInt(Port1.Trim))
        tnSocket = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
        ' The reads pass ReceiveBufferSize as their size, which must not exceed inStream; on Linux
        ' it is 131072 by default, so it is set small here.
        tnSocket.ReceiveBufferSize = 8192
        ' On failure, tnSocket stays unconnected. The first Send after this throws, which the
        ' callers' Try blocks turn into False or silence.
        Try
            ' Connect to the xPico with the defined IP address and port
            tnSocket.Connect(ep)
        Catch ex As SocketException
            MsgBox("No connection could be established! Please try it again.", MsgBoxStyle.Critical, "No connection possible!")
        End Try
    End Sub

    'Purpose: Sends the IP address and port to the DSP device
    Public Function setnewDSPIP() As Object
        ' If WhichEthernet is neither 1 nor 2, NewIP keeps four Nothing elements and Command keeps
        ' its previous value.
        Dim NewIP As String() = New String(3) {}

        Try
            If WhichEthernet = 1 Then
                ' The address is split on "." only, so it must already be in dotted form.
                NewIP = Split(IPDSPEth1, ".")
                EthProtocol = Eth1Protocol
                EthPort = Eth1Port
            ElseIf WhichEthernet = 2 Then
                NewIP = Split(IPDSPEth2, ".")
                EthProtocol = Eth2Protocol
                EthPort = Eth2Port
            End If

            ' Connect via telnet to the xPico
            Call Connect(IPSynora, "9999")

            Call SendCr9999()

            ' Wait 200 ms
            System.Threading.Thread.Sleep(200)

            ' Ethernet 1 = 1, Ethernet 2 = 2
            If WhichEthernet = 1 Then
                Command = "1" & Chr(13)
                ' Ethernet 2 = 2
            ElseIf WhichEthernet = 2 Then
                Command = "2" & Chr(13)
            End If
            ' Prepare to send data to the xPico
            SendBytes = System.Text.Encoding.ASCII.GetBytes(Command)
            ' Send data to the xPico
            tnSocket.Send(SendBytes, SendBytes.Length, SocketFlags.None)
            ' Wait 300 ms
            System.Threading.Thread.Sleep(300)
            returndata = ""
            Do While tnSocket.Available > 0
                ' Receive data from the xPico
                tnSocket.Receive(inStream, tnSocket.ReceiveBufferSize, SocketFlags.None)
                For y As Integer = 0 To 10000 Step +1
                    If inStream(y) = 0 Or inStream(y) = 1 Or inStream(y) = 3 Or inStream(y) = 255 Or inStream(y) = 251 Then
                        inStream(y) = 32 ' In TCP connections the xPico sends a lot of zeros, I have to remove them
                    End If
                Next
                returndata = System.Text.Encoding.ASCII.GetString(inStream)
            Loop
            ' Send carriage return (execute)
            For y As Integer = 1 To 4 Step +1
                Call SendCr9999()
            Next


            ' Set the connect mode
            Command = EthProtocol & Chr(13)
            ' Prepare to send data to the xPico
            SendBytes = System.Text.Encoding.ASCII.GetBytes(Command)
            ' Send data to the xPico
            tnSocket.Send(SendBytes, SendBytes.Length, SocketFlags.None)
            ' Wait 300 ms
            System.Threading.Thread.Sleep(300)
            returndata = ""
            Do While tnSocket.Available > 0
                ' Receive data from the xPico
                tnSocket.Receive(inStream, tnSocket.ReceiveBufferSize, SocketFlags.None)
                For y As Integer = 0 To 10000 Step +1
                    If inStream(y) = 0 Or inStream(y) = 1 Or inStream(y) = 3 Or inStream(y) = 255 Or inStream(y) = 251 Then
                        inStream(y) = 32 ' In TCP connections the xPico sends a lot of zeros, I have to remove them
                    End If
                Next
                returndata = System.Text.Encoding.ASCII.GetString(inStream)
            Loop
            ' C5 and C0 are followed by three prompts, each accepted with a CR, while CC asks for
            ' "01" first and then one CR. This keeps both paths at the remote IP prompt.
            If EthProtocol = "C5" Or EthProtocol = "C0" Then
                ' Send carriage return (execute)
                For y As Integer = 1 To 3 Step +1
                    Call SendCr9999()
                Next
            ElseIf EthProtocol = "CC" Then
                Command = "01" & Chr(13)
                ' Prepare to send data to the xPico
                SendBytes = System.Text.Encoding.ASCII.GetBytes(Command)
                ' Send data to the xPico
                tnSocket.Send(SendBytes, SendBytes.Length, SocketFlags.None)
                ' Wait 300 ms
                System.Threading.Thread.Sleep(300)
                returndata = ""
                Do While tnSocket.Available > 0
                    ' Receive data from the xPico
                    tnSocket.Receive(inStream, tnSocket.ReceiveBufferSize, SocketFlags.None)
                    For y As Integer = 0 To 10000 Step +1
                        If inStream(y) = 0 Or inStream(y) = 1 Or inStream(y) = 3 Or inStream(y) = 255 Or inStream(y) = 251 Then
                            inStream(y) = 32 ' In TCP connections the xPico sends a lot of zeros, I have to remove them
                        End If
                    Next
                    returndata = System.Text.Encoding.ASCII.GetString(inStream)
                Loop
                ' Send carriage return
                Call SendCr9999()
            End If
            ' Set the first byte of the IP address
            Command = NewIP(0) & Chr(13)
            ' Prepare to send data to the xPico
            SendBytes = System.Text.Encoding.ASCII.GetBytes(Command)
            ' Send data to the xPico
            tnSocket.Send(SendBytes, SendBytes.Length, SocketFlags.None)
            ' Wait 200 ms
            System.Threading.Thread.Sleep(200)
            returndata = ""
            Do While tnSocket.Available > 0
                ' Receive data from the xPico
                tnSocket.Receive(inStream, tnSocket.ReceiveBufferSize, SocketFlags.None)
                For y As Integer = 0 To 10000 Step +1
                    If inStream(y) = 0 Or inStream(y) = 1 Or inStream(y) = 3 Or inStream(y) = 255 Or inStream(y) = 251 Then
                        inStream(y) = 32 ' In TCP connections the xPico sends a lot of zeros, I have to remove them
                    End If
                Next
                returndata = System.Text.Encoding.ASCII.GetString(inStream)
            Loop

            ' Set the second byte of the IP address
            Command = NewIP(1) & Chr(13)
            ' Prepare to send data to the xPico
            SendBytes = System.Text.Encoding.ASCII.GetBytes(Command)
            ' Send data to the xPico
            tnSocket.Send(SendBytes, SendBytes.Length, SocketFlags.None)
            ' Wait 200 ms
            System.Threading.Thread.Sleep(200)
            returndata = ""
            Do While tnSocket.Available > 0
                ' Receive data from the xPico
                tnSocket.Receive(inStream, tnSocket.ReceiveBufferSize, SocketFlags.None)
                For y As Integer = 0 To 10000 Step +1
                    If inStream(y) = 0 Or inStream(y) = 1 Or inStream(y) = 3 Or inStream(y) = 255 Or inStream(y) = 251 Then
                        inStream(y) = 32 ' In TCP connections the xPico sends a lot of zeros, I have to remove them
                    End If
                Next
                returndata = System.Text.Encoding.ASCII.GetString(inStream)
            Loop

            ' Set the third byte of the IP address
            Command = NewIP(2) & Chr(13)
            ' Prepare to send data to the xPico
            SendBytes = System.Text.Encoding.ASCII.GetBytes(Command)
            ' Send data to the xPico
            tnSocket.Send(SendBytes, SendBytes.Length, SocketFlags.None)
            ' Wait 200 ms
            System.Threading.Thread.Sleep(200)
            returndata = ""
            Do While tnSocket.Available > 0
                ' Receive data from the xPico
                tnSocket.Receive(inStream, tnSocket.ReceiveBufferSize, SocketFlags.None)
                For y As Integer = 0 To 10000 Step +1
                    If inStream(y) = 0 Or inStream(y) = 1 Or inStream(y) = 3 Or inStream(y) = 255 Or inStream(y) = 251 Then
                        inStream(y) = 32 ' In TCP connections the xPico sends a lot of zeros, I have to remove them
                    End If
                Next
                returndata = System.Text.Encoding.ASCII.GetString(inStream)
            Loop

            ' Set the fourth byte of the IP address
            Command = NewIP(3) & Chr(13)
            ' Prepare to send data to the xPico
            SendBytes = System.Text.Encoding.ASCII.GetBytes(Command)
            ' Send data to the xPico
            tnSocket.Send(SendBytes, SendBytes.Length, SocketFlags.None)
            ' Wait 200 ms
            System.Threading.Thread.Sleep(200)
            returndata = ""
            Do While tnSocket.Available > 0
                ' Receive data from the xPico
                tnSocket.Receive(inStream, tnSocket.ReceiveBufferSize, SocketFlags.None)
                For y As Integer = 0 To 10000 Step +1
                    If inStream(y) = 0 Or inStream(y) = 1 Or inStream(y) = 3 Or inStream(y) = 255 Or inStream(y) = 251 Then
                        inStream(y) = 32 ' In TCP connections the xPico sends a lot of zeros, I have to remove them
                    End If
                Next
                returndata = System.Text.Encoding.ASCII.GetString(inStream)
            Loop

            ' Set the new TCP port
            Command = EthPort & Chr(13)
            ' Prepare to send data to the xPico
            SendBytes = System.Text.Encoding.ASCII.GetBytes(Command)
            ' Send data to the xPico
            tnSocket.Send(SendBytes, SendBytes.Length, SocketFlags.None)
            ' Wait 200 ms
            System.Threading.Thread.Sleep(200)
            returndata = ""
            Do While tnSocket.Available > 0
                ' Receive data from the xPico
                tnSocket.Receive(inStream, tnSocket.ReceiveBufferSize, SocketFlags.None)
                For y As Integer = 0 To 10000 Step +1
                    If inStream(y) = 0 Or inStream(y) = 1 Or inStream(y) = 3 Or inStream(y) = 255 Or inStream(y) = 251 Then
                        inStream(y) = 32 ' In TCP connections the xPico sends a lot of zeros, I have to remove them
                    End If
                Next
                returndata = System.Text.Encoding.ASCII.GetString(inStream)
            Loop

            ' The CR count differs by mode so that both paths reach the main menu before "9" is
            ' sent.
            If EthProtocol = "C5" Or EthProtocol = "C0" Then
                ' Send carriage return (execute)
                For y As Integer = 1 To 6 Step +1
                    Call SendCr9999()
                Next
            ElseIf EthProtocol = "CC" Then
                ' Send carriage return (execute)
                For y As Integer = 1 To 3 Step +1
                    Call SendCr9999()
                Next
            End If
            ' Send save command
            Command = "9" & Chr(13)
            ' Prepare to send data to the xPico
            SendBytes = System.Text.Encoding.ASCII.GetBytes(Command)
            ' Send data to the xPico
            tnSocket.Send(SendBytes, SendBytes.Length, SocketFlags.None)
            ' Wait 200 ms
            System.Threading.Thread.Sleep(200)
            returndata = ""
            Do While tnSocket.Available > 0
                ' Receive data from the xPico
                tnSocket.Receive(inStream, tnSocket.ReceiveBufferSize, SocketFlags.None)
                For y As Integer = 0 To 10000 Step +1
                    If inStream(y) = 0 Or inStream(y) = 1 Or inStream(y) = 3 Or inStream(y) = 255 Or inStream(y) = 251 Then
                        inStream(y) = 32 ' In TCP connections the xPico sends a lot of zeros, I have to remove them
                    End If
                Next
                returndata = System.Text.Encoding.ASCII.GetString(inStream)
            Loop

            If tnSocket.Connected = True Then
                ' Wait 1 ms
                System.Threading.Thread.Sleep(1)
            End If
            ' Send close command
            tnSocket.Close()

            ' The Function is declared As Object but always returns a Boolean, and False means
            ' some step threw.
            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function

    'Purpose: Get the IP address from the DSP device
    Public Sub getDSPIP(ByVal Form As Start)
        Dim i As Integer
        Dim startIP As Integer
        Dim IPserial As String
        Dim IPDSPGet(3) As String
        ' This local hides the variable Eth1Protocol used in setnewDSPIP, so that one is left
        ' unchanged. It holds the mode read for whichever channel WhichEthernet selects, including
        ' channel 2.
        Dim Eth1Protocol As String

        Try
            If WhichEthernet = 1 Then
                EthPort = Eth1Port
            ElseIf WhichEthernet = 2 Then
                EthPort = Eth2Port
            End If

            ' Connect via Telnet to the xPico
            Call Connect(IPSynora, "9999")

            Call SendCr9999()

            ' Ethernet 1 = 1, Ethernet 2 = 2
            If WhichEthernet = 1 Then
                Command = "1" & Chr(13)
                ' Ethernet 2 = 2
            ElseIf WhichEthernet = 2 Then
                Command = "2" & Chr(13)
            End If
            ' Prepare to send data to the xPico
            SendBytes = System.Text.Encoding.ASCII.GetBytes(Command)
            ' Send data to the xPico
            tnSocket.Send(SendBytes, SendBytes.Length, SocketFlags.None)
            ' Wait 200 ms
            System.Threading.Thread.Sleep(200)
            returndata = ""
            Do While tnSocket.Available > 0
                ' Receive data from the xPico
                tnSocket.Receive(inStream, tnSocket.ReceiveBufferSize, SocketFlags.None)
                For y As Integer = 0 To 10000 Step +1
                    If inStream(y) = 0 Or inStream(y) = 1 Or inStream(y) = 3 Or inStream(y) = 255 Or inStream(y) = 251 Then
                        inStream(y) = 32 ' In TCP connections the xPico sends a lot of zeros, I have to remove them
                    End If
                Next
                returndata = System.Text.Encoding.ASCII.GetString(inStream)
            Loop
            ' This shows the channel menu reply, and the connect mode is parsed from this same
            ' text after the four CRs.
            Call AppendRichTextBoxes(Start.RichTextBox4, returndata)
            For i = 1 To 4 Step +1
                Call SendCr9999()
            Next
            ' Get the search string for the connection mode
            startIP = InStr(returndata, "ConnectMode (") ' all characters which are in front of the connection mode
            ' InStr is 1-based and returns 0 when the text is missing. "ConnectMode (" is 13
            ' characters, so a match at position p puts the mode at 0-based index p + 12. For
            ' example, a match at 1 reads characters 13 and 14. A missing text reads from index 12
            ' instead.
            Eth1Protocol = returndata.Substring(startIP + 12, 2) ' Get the protocol of the Ethernet channel
            ' The combo box index order is C5/C0 = 0 and any other mode = 1. The CR counts 4 and 3
            ' mirror those in setnewDSPIP, so the next reply holds the remote IP prompt.
            If Eth1Protocol = "C5" Or Eth1Protocol = "C0" Then
                If WhichEthernet = 1 Then
                    Call AppendComboBoxes(Form.cbEth1ProtocolGet, 0)
                End If
                If WhichEthernet = 2 Then
                    Call AppendComboBoxes(Form.cbEth2ProtocolGet, 0)
                End If
                ' Send carriage return (execute) 4 times
                For i = 1 To 4 Step +1
                    Call SendCr9999()
                Next
            Else
                If WhichEthernet = 1 Then
                    Call AppendComboBoxes(Form.cbEth1ProtocolGet, 1)
                    Call VisibleComboBox(Form.cbTCPmodeEth1Get, False)
                End If
                If WhichEthernet = 2 Then
                    Call AppendComboBoxes(Form.cbEth2ProtocolGet, 1)
                    Call VisibleComboBox(Form.cbTCPmodeEth2Get, False)
                End If
                ' Send carriage return (execute) 3 times
                For i = 1 To 3 Step +1
                    Call SendCr9999()
                Next
            End If

            ' Get the search string for the IP1
            startIP = InStr(returndata, "Remote IP Address : (") ' all characters which are in front of the IP address
            ' "Remote IP Address : (" is 21 characters, so p + 20 is the first character after it.
            ' Three characters are taken, and any "(" , ")" or spaces in them are stripped later;
            ' for example, "10)" becomes "10".
            IPDSPGet(0) = returndata.Substring(startIP + 20, 3) ' Take the first byte of the IP address
            ' Send carriage return (execute)
            Command = Chr(13)
            ' Prepare to send data to the xPico
            SendBytes = System.Text.Encoding.ASCII.GetBytes(Command)
            ' Send data to the xPico
            tnSocket.Send(SendBytes, SendBytes.Length, SocketFlags.None)
            ' Wait 200 ms
            System.Threading.Thread.Sleep(200)
            returndata = ""
            Do While tnSocket.Available > 0
                ' Receive data from the xPico
                tnSocket.Receive(inStream, tnSocket.ReceiveBufferSize, SocketFlags.None)
                For y As Integer = 0 To 10000 Step +1
                    If inStream(y) = 0 Or inStream(y) = 1 Or inStream(y) = 3 Or inStream(y) = 255 Or inStream(y) = 251 Then
                        inStream(y) = 32 ' In TCP connections the xPico sends a lot of zeros, I have to remove them
                    End If
                Next
                returndata = System.Text.Encoding.ASCII.GetString(inStream)
            Loop
            ' Display returndata in the RichTextBox4
            Call AppendRichTextBoxes(Start.RichTextBox4, returndata)
            ' Get the second byte of the IP address
            IPDSPGet(1) = returndata.Substring(2, 3)
            ' Send carriage return (execute)
            Command = Chr(13)
            ' Prepare to send data to the xPico
            SendBytes = System.Text.Encoding.ASCII.GetBytes(Command)
            ' Send data to the xPico
            tnSocket.Send(SendBytes, SendBytes.Length, SocketFlags.None)
            ' Wait 200 ms
            System.Threading.Thread.Sleep(200)
            returndata = ""
            Do While tnSocket.Available > 0
                ' Receive data from the xPico
                tnSocket.Receive(inStream, tnSocket.ReceiveBufferSize, SocketFlags.None)
                For y As Integer = 0 To 10000 Step +1
                    If inStream(y) = 0 Or inStream(y) = 1 Or inStream(y) = 3 Or inStream(y) = 255 Or inStream(y) = 251 Then
                        inStream(y) = 32 ' In TCP connections the xPico sends a lot of zeros, I have to remove them
                    End If
                Next
                returndata = System.Text.Encoding.ASCII.GetString(inStream)
            Loop
            ' Display returndata in the RichTextBox4
            Call AppendRichTextBoxes(Start.RichTextBox4, returndata)
            ' Get the third byte of the IP address
            IPDSPGet(2) = returndata.Substring(2, 3)
            ' Send carriage return (execute)
            Command = Chr(13)
            ' Prepare to send data to the xPico
            SendBytes = System.Text.Encoding.ASCII.GetBytes(Command)
            ' Send data to the xPico
            tnSocket.Send(SendBytes, SendBytes.Length, SocketFlags.None)
            ' Wait 200 ms
            System.Threading.Thread.Sleep(200)
            returndata = ""
            Do While tnSocket.Available > 0
                ' Receive data from the xPico
                tnSocket.Receive(inStream, tnSocket.ReceiveBufferSize, SocketFlags.None)
                For y As Integer = 0 To 10000 Step +1
                    If inStream(y) = 0 Or inStream(y) = 1 Or inStream(y) = 3 Or inStream(y) = 255 Or inStream(y) = 251 Then
                        inStream(y) = 32 ' In TCP connections the xPico sends a lot of zeros, I have to remove them
                    End If
                Next
                returndata = System.Text.Encoding.ASCII.GetString(inStream)
            Loop
            ' Display returndata in the RichTextBox4
            Call AppendRichTextBoxes(Start.RichTextBox4, returndata)
            ' Get the fourth byte of the IP address
            IPDSPGet(3) = returndata.Substring(2, 3)
            ' Send carriage return (execute)
            Command = Chr(13)
            ' Prepare to send data to the xPico
            SendBytes = System.Text.Encoding.ASCII.GetBytes(Command)
            ' Send data to the xPico
            tnSocket.Send(SendBytes, SendBytes.Length, SocketFlags.None)
            ' Wait 200 ms
            System.Threading.Thread.Sleep(200)
            returndata = ""
            Do While tnSocket.Available > 0
                ' Receive data from the xPico
                tnSocket.Receive(inStream, tnSocket.ReceiveBufferSize, SocketFlags.None)
                For y As Integer = 0 To 10000 Step +1
                    If inStream(y) = 0 Or inStream(y) = 1 Or inStream(y) = 3 Or inStream(y) = 255 Or inStream(y) = 251 Then
                        inStream(y) = 32 ' In TCP connections the xPico sends a lot of zeros, I have to remove them
                    End If
                Next
                returndata = System.Text.Encoding.ASCII.GetString(inStream)
            Loop
            ' Display returndata in the RichTextBox4
            Call AppendRichTextBoxes(Start.RichTextBox4, returndata)
            ' Get the search string for the Port Number
            startIP = InStr(returndata, ")") - 1
            IPserial = returndata.Substring(17, startIP - 17)
            ' Send carriage return (execute)
            Command = Chr(13)
            ' Prepare to send data to the xPico
            SendBytes = System.Text.Encoding.ASCII.GetBytes(Command)
            ' Send data to the xPico
            tnSocket.Send(SendBytes, SendBytes.Length, SocketFlags.None)
            ' Wait 200 ms
            System.Threading.Thread.Sleep(200)
            returndata = ""
            Do While tnSocket.Available > 0
                ' Receive data from the xPico
                tnSocket.Receive(inStream, tnSocket.ReceiveBufferSize, SocketFlags.None)
                For y As Integer = 0 To 10000 Step +1
                    If inStream(y) = 0 Or inStream(y) = 1 Or inStream(y) = 3 Or inStream(y) = 255 Or inStream(y) = 251 Then
                        inStream(y) = 32 ' In TCP connections the xPico sends a lot of zeros, I have to remove them
                    End If
                Next
                returndata = System.Text.Encoding.ASCII.GetString(inStream)
            Loop
            ' Display returndata in the RichTextBox4
            Call AppendRichTextBoxes(Start.RichTextBox4, returndata)
            ' Send carriage return (execute)
            For y As Integer = 1 To 6 Step +1
                Call SendCr9999()
            Next
            ' Send getconfig command
            Command = "8" & Chr(13)
            ' Prepare to send data to the xPico
            SendBytes = System.Text.Encoding.ASCII.GetBytes(Command)
            ' Send data to the xPico
            tnSocket.Send(SendBytes, SendBytes.Length, SocketFlags.None)
            ' Wait 200 ms
            System.Threading.Thread.Sleep(200)
            returndata = ""
            Do While tnSocket.Available > 0
                ' Receive data from the xPico
                tnSocket.Receive(inStream, tnSocket.ReceiveBufferSize, SocketFlags.None)
                For y As Integer = 0 To 10000 Step +1
                    If inStream(y) = 0 Or inStream(y) = 1 Or inStream(y) = 3 Or inStream(y) = 255 Or inStream(y) = 251 Then
                        inStream(y) = 32 ' In TCP connections the xPico sends a lot of zeros, I have to remove them
                    End If
                Next
                returndata = System.Text.Encoding.ASCII.GetString(inStream)
            Loop
            ' Display returndata in the RichTextBox4
            Call AppendRichTextBoxes(Start.RichTextBox4, returndata)
            ' Send close command
            tnSocket.Close()

            ' The raw reads can hold "(" , ")" or spaces around the number, so these are stripped
            ' before the octets are joined.
            For i = 0 To 3 Step +1
                IPDSPGet(i) = IPDSPGet(i).Replace("(", "")
                IPDSPGet(i) = IPDSPGet(i).Replace(")", "")
                IPDSPGet(i) = IPDSPGet(i).Replace(" ", "")
            Next

            IPDSPSet = IPDSPGet(0) & "." & IPDSPGet(1) & "." & IPDSPGet(2) & "." & IPDSPGet(3)
            If WhichEthernet = 1 Then
                ' Display the new IP address in the application
                Call AppendTextBoxes(Form.tbEth1IPGet, IPDSPSet)
                Call AppendTextBoxes(Form.tbEth1PortGet, IPserial)
                ' C5 shows TCP mode index 0, C0 index 1, and CC hides the box. Any other text
                ' leaves the box as it is.
                If Eth1Protocol = "C5" Then
                    Call VisibleComboBox(Form.cbTCPmodeEth1Get, True)
                    Call AppendComboBoxes(Form.cbTCPmodeEth1Get, 0)
                ElseIf Eth1Protocol = "C0" Then
                    Call VisibleComboBox(Form.cbTCPmodeEth1Get, True)
                    Call AppendComboBoxes(Form.cbTCPmodeEth1Get, 1)
                ElseIf Eth1Protocol = "CC" Then
                    Call VisibleComboBox(Form.cbTCPmodeEth1Get, False)
                End If
            End If
            If WhichEthernet = 2 Then
                Call AppendTextBoxes(Form.tbEth2IPGet, IPDSPSet)
                Call AppendTextBoxes(Form.tbEth2PortGet, IPserial)
                If Eth1Protocol = "C5" Then
                    Call VisibleComboBox(Form.cbTCPmodeEth2Get, True)
                    Call AppendComboBoxes(Form.cbTCPmodeEth2Get, 0)
                ElseIf Eth1Protocol = "C0" Then
                    Call VisibleComboBox(Form.cbTCPmodeEth2Get, True)
                    Call AppendComboBoxes(Form.cbTCPmodeEth2Get, 1)
                ElseIf Eth1Protocol = "CC" Then
                    Call VisibleComboBox(Form.cbTCPmodeEth2Get, False)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

End Module
