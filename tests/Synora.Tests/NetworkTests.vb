Imports Synora

''' <summary>
''' The xPico jobs (search, set IP, get and set Ethernet 1/2) against the xPico stand-in, and the
''' software-update check against the update-server stand-in, each from the program's start.
''' </summary>
Public Class NetworkTests
    Implements IDisposable

    Private ReadOnly Stubs As New List(Of Process)

    ' Opens the main window with every address pointed at this machine before anything can send
    ' (these jobs need no database), and opens the Ethernet page.
    Private Shared Function StartProgram(Optional updatePort As Integer = 1) As Synora.Start
        Synora.My.MySettings.Default("BroadcastAddress") = "127.255.255.255"
        Synora.My.MySettings.Default("UpdateAddress") = "http://127.0.0.1:" & updatePort & "/Synora.xml"
        Dim frm = ConfigWindow.Open()
        frm.tcSynora.SelectedTab = frm.tpEthernet
        Application.DoEvents()
        Return frm
    End Function

    ' This machine lists only its own non-loopback address as adapter, so the tests choose the
    ' loopback adapter as a user would on the network page of a machine that lists it.
    Private Shared Sub ChooseAdapter(frm As Synora.Start, address As String)
        GlobaleVariabeln.Multinetwork = True
        frm.lbNetworkAdapter.Items.Add(address)
        frm.lbNetworkAdapter.SelectedItem = address
    End Sub

    ' Starts a stand-in from the test output folder and waits until it prints its ready line.
    Private Function StartStub(exe As String, args As String, ready As String) As Process
        Dim info As New ProcessStartInfo("mono", exe & " " & args) With {
            .WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory, .UseShellExecute = False, .RedirectStandardOutput = True}
        Dim p = Process.Start(info)
        Stubs.Add(p)
        Dim line = p.StandardOutput.ReadLineAsync()
        Dim until = DateTime.Now.AddSeconds(15)
        Do While DateTime.Now < until
            If line.Wait(100) Then
                If line.Result Is Nothing Then Exit Do
                If line.Result.Contains(ready) Then Return p
                line = p.StandardOutput.ReadLineAsync()
            End If
        Loop
        Throw New TimeoutException(exe & " did not start")
    End Function

    Private Function StartDevice(Optional address As String = "127.0.0.2", Optional mac As String = "00:80:A3:12:3F:0A") As Process
        Return StartStub("XPicoStub.exe", address & " " & mac, "hearing")
    End Function

    ' Types into a box: the text, then the key release that the program's KeyUp handlers read.
    Private Shared Sub Type(box As Control, text As String)
        box.Text = text
        GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {New KeyEventArgs(Keys.Enter)})
    End Sub

    ' Mono's BeginInvoke keeps an exception of a RunWorkerCompleted handler to itself, where .NET
    ' shows it to the user; this context hands the handlers to the form the same way and keeps
    ' their exceptions for the test.
    Private Class ReportingContext
        Inherits Threading.SynchronizationContext
        Public ReadOnly Errors As New List(Of Exception)
        Private ReadOnly Ui As Control
        Public Sub New(ui As Control)
            Me.Ui = ui
        End Sub
        Public Overrides Sub Post(d As Threading.SendOrPostCallback, state As Object)
            Ui.BeginInvoke(Sub()
                               Try
                                   d(state)
                               Catch ex As Exception
                                   Errors.Add(ex)
                               End Try
                           End Sub)
        End Sub
    End Class

    ' Presses a button whose work runs on a BackgroundWorker, and waits until it is done.
    Private Shared Sub PressAndWait(button As Button, worker As ComponentModel.BackgroundWorker)
        Dim own = Threading.SynchronizationContext.Current
        Dim context As New ReportingContext(button)
        Threading.SynchronizationContext.SetSynchronizationContext(context)
        Try
            button.PerformClick()
        Finally
            Threading.SynchronizationContext.SetSynchronizationContext(own)
        End Try
        ConfigWindow.WaitFor(worker)
        Assert.Empty(context.Errors)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
        For Each p In Stubs
            If Not p.HasExited Then p.Kill()
            p.WaitForExit(5000)
        Next
    End Sub

    <Fact>
    Public Sub SearchSaysNoneWasFoundThenListsEachDeviceWithItsAddressAndMac()
        Dim frm = StartProgram()
        Using d As New Dialogs()
            frm.btnSearchSynora.PerformClick()
            Assert.Equal({"No Contoso Synora has been found in your network!"}, d.Messages)
        End Using
        Assert.Empty(frm.lbSynora.Items)
        Assert.False(frm.btnGetEth1.Enabled)

        StartDevice()
        StartDevice("127.0.0.4", "00:80:A3:00:0B:01")
        frm.btnSearchSynora.PerformClick()
        ' Each MAC byte is two hex digits, with the leading zero that Hex leaves off.
        Assert.Equal({"127.0.0.2          MAC: 00:80:A3:12:3F:0A", "127.0.0.4          MAC: 00:80:A3:00:0B:01"}, frm.lbSynora.Items.Cast(Of String))
        Assert.Equal("127.0.0.2", GlobaleVariabeln.IPSynora)
        Assert.True(frm.btnGetEth1.Enabled)
        Assert.True(frm.btnGetEth2.Enabled)
    End Sub

    <Fact>
    Public Sub SetIPMovesTheDeviceAndTheNextSearchShowsTheNewAddress()
        StartDevice()
        Dim frm = StartProgram()
        Type(frm.mtbIPxPicoNew, "127000000003")
        frm.btnSearchSynora.PerformClick()
        Assert.True(frm.btnSetxPicoIP.Enabled)
        ' A pasted address releases no key, so the box's own check has not seen it.
        frm.mtbIPxPicoNew.Text = "300000000003"
        Using d As New Dialogs()
            frm.btnSetxPicoIP.PerformClick()
            Assert.Equal({"IP address is not valid!"}, d.Messages)
        End Using
        Type(frm.mtbIPxPicoNew, "127000000003")
        frm.btnSetxPicoIP.PerformClick()
        Assert.Equal({"127.0.0.3          MAC: 00:80:A3:12:3F:0A"}, frm.lbSynora.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub GetEthernetShowsModeTargetAddressAndPort()
        StartDevice()
        Dim frm = StartProgram()
        ChooseAdapter(frm, "127.0.0.1")
        frm.btnSearchSynora.PerformClick()
        Using d As New Dialogs()
            PressAndWait(frm.btnGetEth1, frm.BWGetEth)
            Assert.Empty(d.Messages)
        End Using
        ' The stand-in's channel 1 starts as a TCP server (ConnectMode C0) with no target.
        Assert.Equal("TCP", frm.cbEth1ProtocolGet.Text)
        Assert.Equal("Server", frm.cbTCPmodeEth1Get.Text)
        Assert.True(frm.cbTCPmodeEth1Get.Visible)
        Assert.False(frm.cbTCPmodeEth1Get.InvokeRequired)
        Assert.Equal("0.0.0.0", frm.tbEth1IPGet.Text)
        Assert.Equal("0", frm.tbEth1PortGet.Text)
    End Sub

    <Fact>
    Public Sub SetEthernet1And2ThenGetShowsTheNewValues()
        StartDevice()
        Dim frm = StartProgram()
        ChooseAdapter(frm, "127.0.0.1")
        frm.cbProtocolEth1.SelectedIndex = 0 ' TCP
        frm.cbTCPmodeEth1.SelectedIndex = 0 ' Client
        Type(frm.mtbIPDSPEth1New, "127000000009")
        Type(frm.mtbPortEth1, "5000")
        frm.cbProtocolEth2.SelectedIndex = 1 ' UDP
        Type(frm.mtbIPDSPEth2New, "127000000010")
        Type(frm.mtbPortEth2, "6000")
        frm.btnSearchSynora.PerformClick()
        Using d As New Dialogs()
            PressAndWait(frm.btnSetEth1new, frm.BWSetEth)
            PressAndWait(frm.btnSetEth2new, frm.BWSetEth)
            PressAndWait(frm.btnGetEth1, frm.BWGetEth)
            PressAndWait(frm.btnGetEth2, frm.BWGetEth)
            Assert.Empty(d.Messages)
        End Using
        Assert.Equal("TCP", frm.cbEth1ProtocolGet.Text)
        Assert.Equal("Client", frm.cbTCPmodeEth1Get.Text)
        Assert.Equal("127.0.0.9", frm.tbEth1IPGet.Text)
        Assert.Equal("5000", frm.tbEth1PortGet.Text)
        Assert.Equal("UDP", frm.cbEth2ProtocolGet.Text)
        Assert.Equal("127.0.0.10", frm.tbEth2IPGet.Text)
        Assert.Equal("6000", frm.tbEth2PortGet.Text)
    End Sub

    <Fact>
    Public Sub GetAndSetTellWhenTheDeviceIsOutsideTheAdaptersRangeOrDoesNotAnswer()
        Dim device = StartDevice()
        Dim frm = StartProgram()
        ChooseAdapter(frm, "127.0.1.1")
        Type(frm.mtbIPDSPEth1New, "127000000009")
        Type(frm.mtbPortEth1, "5000")
        frm.btnSearchSynora.PerformClick()
        Using d As New Dialogs()
            PressAndWait(frm.btnGetEth1, frm.BWGetEth)
            PressAndWait(frm.btnSetEth1new, frm.BWSetEth)
            Assert.Equal(2, d.Messages.Count)
            Assert.All(d.Messages, Sub(m) Assert.StartsWith("The selected SYNORA is either in the wrong IP-range or you've selected the wrong network adapter", m))
        End Using
        Assert.Equal("", frm.tbEth1IPGet.Text)

        ChooseAdapter(frm, "127.0.0.1")
        device.Kill()
        device.WaitForExit()
        Using d As New Dialogs()
            PressAndWait(frm.btnSetEth1new, frm.BWSetEth)
            Assert.Equal({"No connection could be established! Please try it again."}, d.Messages)
        End Using
        Assert.True(frm.btnGetEth1.Enabled)
    End Sub

    <Fact>
    Public Sub AddressesAreCheckedAndWrittenInDottedForm()
        Dim frm = StartProgram()
        Using d As New Dialogs()
            Assert.True(frm.IsValidIPAddress("192.168.001.010"))
            Assert.Equal("192.168.1.10", frm.IPmodify("192.168.001.010"))
            ' A box that shows commas as separators gives the same address.
            Assert.True(frm.IsValidIPAddress("192,168,001,010"))
            Assert.Equal("192.168.1.10", frm.IPmodify("192,168,001,010"))
            Assert.Empty(d.Messages)
            Assert.False(frm.IsValidIPAddress("255.001.001.001"))
            Assert.False(frm.IsValidIPAddress("000.001.001.001"))
            Assert.False(frm.IsValidIPAddress("192.168.001.256"))
            Assert.False(frm.IsValidIPAddress("192.168.001"))
            Assert.Equal(4, d.Messages.Count)
            Assert.All(d.Messages, Sub(m) Assert.Equal("IP address is not valid!", m))
        End Using
    End Sub

    <Fact>
    Public Sub UpdateCheckSaysUpToDateOrOffersTheDownload()
        Dim port = FreePort()
        StartStub("UpdateServerStub.exe", port & " 1.4.4.0", "serving")
        Dim frm = StartProgram(port)
        Using d As New Dialogs() With {.Answer = DialogResult.No}
            frm.CheckForSWUpdateToolStripMenuItem.PerformClick()
            Assert.Equal({"SYNORA configuration Software is up to date!"}, d.Messages)
        End Using

        Dim newer = FreePort()
        StartStub("UpdateServerStub.exe", newer & " 1.4.5.0", "serving")
        Synora.My.MySettings.Default("UpdateAddress") = "http://127.0.0.1:" & newer & "/Synora.xml"
        frm.AboutToolStripMenuItem.PerformClick()
        Application.DoEvents()
        Dim about = Synora.My.MyProject.Forms.About
        Assert.True(about.Visible)
        Using d As New Dialogs() With {.Answer = DialogResult.No}
            about.btnCheckUpdate.PerformClick()
            Assert.Equal({"Do you want to download the new version?"}, d.Messages)
        End Using
        about.btnClose.PerformClick()
        Assert.False(about.Visible)

        ' No server: the check says so instead of failing.
        Synora.My.MySettings.Default("UpdateAddress") = "http://127.0.0.1:" & FreePort() & "/Synora.xml"
        Using d As New Dialogs()
            frm.CheckForSWUpdateToolStripMenuItem.PerformClick()
            Assert.Equal({"Could not check Software version, please make sure that you've got a working internet connection."}, d.Messages)
        End Using
    End Sub

    Private Shared Function FreePort() As Integer
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        FreePort = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
    End Function
End Class
