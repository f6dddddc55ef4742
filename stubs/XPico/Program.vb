' Stand-in for the xPico network module for Synora. It answers Synora's UDP search on port 30718,
' takes the IP-SETUP packet addressed to its MAC tail and moves to the new address, and holds the
' setup menu on TCP port 9999 (SetupMenu.vb). Loopback addresses (127.x.x.x) only.
'
' Usage: mono XPicoStub.exe [address] [MAC]
'   address  the module's own address, default 127.0.0.2
'   MAC      six hex bytes, e.g. 00:80:A3:12:34:56 (the default); "-" or no separator also work
'
' Synora broadcasts to its BroadcastAddress setting; the stand-in hears 127.255.255.255:30718.
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Module Program

    Const UdpPort As Integer = 30718
    Const SetupPort As Integer = 9999
    ReadOnly HearAddress As IPAddress = IPAddress.Parse("127.255.255.255")

    ReadOnly Lock As New Object
    Dim Address As IPAddress
    Dim Listener As TcpListener
    Public Mac As Byte() = {&H0, &H80, &HA3, &H12, &H34, &H56}

    ' Index 1 and 2 are the channels of the setup menu. A session edits a copy, and "9" stores it.
    Dim Saved As Dictionary(Of String, String)() = {Nothing, NewChannel("10001"), NewChannel("10002")}

    Sub Main(args As String())
        Dim start As IPAddress = IPAddress.Parse("127.0.0.2")
        Try
            If args.Length > 0 Then start = IPAddress.Parse(args(0))
            If args.Length > 1 Then Mac = ParseMac(args(1))
        Catch ex As FormatException
            Console.Error.WriteLine("Usage: mono XPicoStub.exe [address 127.x.x.x] [MAC aa:bb:cc:dd:ee:ff]")
            Environment.Exit(2)
        End Try
        If Not MoveTo(start) Then Environment.Exit(1)

        ' Synora's own socket is bound to 0.0.0.0:30718 while it searches. Sharing the port needs
        ' SO_REUSEADDR on both sockets; Mono sets it on every socket it makes, and it is set here
        ' explicitly as well.
        Dim hear As New Socket(AddressFamily.InterNetwork, SocketType.Dgram, ProtocolType.Udp)
        hear.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReuseAddress, True)
        hear.Bind(New IPEndPoint(HearAddress, UdpPort))
        Log("MAC " & MacText(":") & ", hearing " & HearAddress.ToString & ":" & UdpPort)

        Dim packet(1499) As Byte
        Do
            Dim sender As EndPoint = New IPEndPoint(IPAddress.Any, 0)
            Dim length As Integer = hear.ReceiveFrom(packet, sender)
            Dim searcher As IPEndPoint = CType(sender, IPEndPoint)
            If length = 4 AndAlso packet(0) = 0 AndAlso packet(1) = 0 AndAlso packet(2) = 0 AndAlso packet(3) = &HF6 Then
                Answer(searcher)
            ElseIf length = 20 AndAlso packet(3) = &HFC AndAlso Encoding.ASCII.GetString(packet, 4, 8) = "IP-SETUP" Then
                ' Bytes 14 and 15 are the last two MAC bytes, 16 to 19 the new address.
                If packet(14) = Mac(4) AndAlso packet(15) = Mac(5) Then
                    Dim target As New IPAddress(New Byte() {packet(16), packet(17), packet(18), packet(19)})
                    Log("IP-SETUP from " & searcher.ToString & ": " & target.ToString)
                    MoveTo(target)
                Else
                    Log("IP-SETUP for MAC tail " & packet(14).ToString("X2") & ":" & packet(15).ToString("X2") & " is not for this module")
                End If
            Else
                Log("ignored " & length & " bytes from " & searcher.ToString)
            End If
        Loop
    End Sub

    ' The answer is 30 bytes; Synora reads only bytes 24 to 29, the MAC. It goes to the searcher's
    ' address and port from an ephemeral port of the module's address: Synora lists the sender's
    ' address only, and a socket of ours on port 30718 could take answers meant for Synora.
    Sub Answer(searcher As IPEndPoint)
        If Not IPAddress.IsLoopback(searcher.Address) Then Return
        Dim reply(29) As Byte
        reply(3) = &HF7
        Array.Copy(Mac, 0, reply, 24, 6)
        Dim from As IPAddress
        SyncLock Lock
            from = Address
        End SyncLock
        Using sock As New UdpClient(New IPEndPoint(from, 0))
            sock.Send(reply, reply.Length, searcher)
        End Using
        Log("search from " & searcher.ToString & " answered from " & from.ToString)
    End Sub

    ' Listens for the setup menu at the new address, then drops the old listener. An address that
    ' is not loopback, or cannot be bound, is refused and the module stays where it is.
    Function MoveTo(target As IPAddress) As Boolean
        If Not IPAddress.IsLoopback(target) OrElse target.AddressFamily <> AddressFamily.InterNetwork Then
            Log("refused " & target.ToString & ": only loopback addresses (127.x.x.x) are usable here")
            Return False
        End If
        SyncLock Lock
            If target.Equals(Address) Then
                Log("already at " & target.ToString)
                Return True
            End If
        End SyncLock
        Dim newListener As New TcpListener(target, SetupPort)
        Try
            newListener.Start()
        Catch ex As SocketException
            Log("refused " & target.ToString & ": " & ex.Message)
            Return False
        End Try
        SyncLock Lock
            If Listener IsNot Nothing Then Listener.Stop()
            Listener = newListener
            Address = target
        End SyncLock
        Dim acceptThread As New Thread(AddressOf AcceptLoop) With {.IsBackground = True}
        acceptThread.Start(newListener)
        Log("at " & target.ToString & ", setup menu on port " & SetupPort)
        Return True
    End Function

    Sub AcceptLoop(state As Object)
        Dim own As TcpListener = CType(state, TcpListener)
        Do
            Dim client As TcpClient
            Try
                client = own.AcceptTcpClient()
            Catch ex As Exception
                Return ' the listener was stopped by a move
            End Try
            Dim session As New Thread(AddressOf Serve) With {.IsBackground = True}
            session.Start(client)
        Loop
    End Sub

    Sub Serve(state As Object)
        Using client As TcpClient = CType(state, TcpClient)
            Dim peer As String = client.Client.RemoteEndPoint.ToString
            Log("setup session from " & peer)
            Try
                Dim menu As New SetupMenu(client.GetStream())
                menu.Run()
            Catch ex As Exception When TypeOf ex Is IO.IOException OrElse TypeOf ex Is SocketException
            End Try
            Log("setup session from " & peer & " closed")
        End Using
    End Sub

    Function NewChannel(port As String) As Dictionary(Of String, String)
        Dim channel As New Dictionary(Of String, String)
        channel("Baudrate") = "9600"
        channel("I/F Mode") = "4C"
        channel("Flow") = "00"
        channel("Port No") = port
        channel("ConnectMode") = "C0"
        channel("Modem Mode") = "N"
        channel("Show IP") = "N"
        channel("Auto increment") = "N"
        channel("Datagram Type") = "00"
        channel("Send as Broadcast") = "N"
        channel("Remote IP 1") = "0"
        channel("Remote IP 2") = "0"
        channel("Remote IP 3") = "0"
        channel("Remote IP 4") = "0"
        channel("Remote Port") = "0"
        channel("DisConnMode") = "00"
        channel("FlushMode") = "00"
        channel("Pack Cntrl") = "00"
        channel("DisConnTime") = "00:00"
        channel("SendChar 1") = "00"
        channel("SendChar 2") = "00"
        Return channel
    End Function

    Function CopyOfSaved() As Dictionary(Of String, String)()
        SyncLock Lock
            Return {Nothing, New Dictionary(Of String, String)(Saved(1)), New Dictionary(Of String, String)(Saved(2))}
        End SyncLock
    End Function

    Sub Store(channels As Dictionary(Of String, String)())
        SyncLock Lock
            Saved = channels
        End SyncLock
        For number As Integer = 1 To 2
            Dim c As Dictionary(Of String, String) = channels(number)
            Log("stored channel " & number & ": ConnectMode " & c("ConnectMode") & ", Remote IP " & c("Remote IP 1") & "." & c("Remote IP 2") & "." & c("Remote IP 3") & "." & c("Remote IP 4") & ", Remote Port " & c("Remote Port"))
        Next
    End Sub

    Function ParseMac(text As String) As Byte()
        Dim digits As String = text.Replace(":", "").Replace("-", "")
        If digits.Length <> 12 Then Throw New FormatException("MAC needs six bytes")
        Dim bytes(5) As Byte
        For i As Integer = 0 To 5
            bytes(i) = Convert.ToByte(digits.Substring(i * 2, 2), 16)
        Next
        Return bytes
    End Function

    Function MacText(separator As String) As String
        Return String.Join(separator, Array.ConvertAll(Mac, Function(b) b.ToString("X2")))
    End Function

    Sub Log(text As String)
        Console.WriteLine(DateTime.Now.ToString("HH:mm:ss.fff") & " xPico " & text)
    End Sub

End Module
