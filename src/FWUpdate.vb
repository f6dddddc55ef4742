Imports System.IO.Ports
''' <summary>
''' Form that writes a firmware (.hex) or EEPROM (.eep) file to the device by driving avrdude
''' through a hidden cmd shell.
''' </summary>
Public Class FWUpdate
    Private FWpath As String
    Private FWname As String
    Private FWdisk As String

    Private EEPROMpath As String
    Private EEPROMname As String
    Private EEPROMdisk As String

    ''' <summary>
    ''' Set before the shell starts and cleared when avrdude reports success or a port failure.
    ''' </summary>
    Private Running As Boolean

    ''' <summary>
    ''' The shell started by the last update click.
    ''' </summary>
    Private UpdateProcess As Process

    ''' <summary>
    ''' Set when avrdude reports a line containing "failed" during the current update.
    ''' </summary>
    Private FlashFailed As Boolean

    Private Sub Test1()

        Dim process As New Process()
        Dim processSettings As New ProcessStartInfo

        process.StartInfo.FileName = "cmd.exe"
        process.StartInfo.RedirectStandardInput = True
        process.StartInfo.RedirectStandardOutput = True

        process.StartInfo.CreateNoWindow = False
        process.StartInfo.UseShellExecute = False
        process.Start()
        process.StandardInput.WriteLine("arp")
        process.StandardInput.Flush()
        process.StandardInput.Close()
        process.WaitForExit()
        Console.WriteLine(process.StandardOutput.ReadToEnd)

    End Sub

    Private Sub StartConsoleProcess()
        Dim output As String = Nothing
        Using process As New Process
            process.StartInfo.CreateNoWindow = True
            process.StartInfo.FileName = "cmd.exe"
            process.StartInfo.RedirectStandardOutput = True
            process.StartInfo.RedirectStandardInput = True
            process.StartInfo.UseShellExecute = False
            process.Start()
            process.StandardInput.WriteLine("ipconfig")
            process.StandardInput.WriteLine("exit")
            process.WaitForExit()
            output = process.StandardOutput.ReadToEnd
        End Using
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles btnSelectFWFile.Click

        Dim file As New OpenFileDialog() 'Dialog wie im GUI
        file.Filter = "Synora Firmware |*.hex" 'Welche dateiendungen werden akzeptiert?
        file.Title = "Load Synora Firmware File" 'Titel der Dialogsbox
        file.ShowDialog() 'Zeigt die Box an

        Dim dateipfad, dateiname, dateilaufwerk As String
        Dim Zahl, Zahl2 As Integer

        ' A cancelled dialog leaves FileName empty, so the start button is disabled again.
        If Not file.FileName = "" Then : dateipfad = file.FileName : End If

        If Not String.IsNullOrEmpty(dateipfad) Then
            ' For "C:\fw\a.hex", Zahl = 6 (last backslash) and Zahl2 = 3 (first backslash). This
            ' gives FWpath "C:\fw\", FWname "a.hex" and FWdisk "C:".
            Zahl = InStrRev(dateipfad, "\")
            Zahl2 = InStr(dateipfad, "\")
            FWpath = Microsoft.VisualBasic.Left(dateipfad, Zahl)
            FWname = Microsoft.VisualBasic.Mid(dateipfad, Zahl + 1)
            FWdisk = Microsoft.VisualBasic.Left(dateipfad, Zahl2 - 1)
            tbFWname.Text = FWname 'Nachdem Pfad zur Datei festgestellt wurde, wird die Datei angehangen
            btnStartFWUpdate.Enabled = True 'und der Button aktiviert
        Else
            btnStartFWUpdate.Enabled = False 'Ansonsten gleibt die Taste deaktiviert
            tbFWname.Text = ""
        End If

    End Sub

    Sub GetData(ByVal sender As Object, ByVal e As DataReceivedEventArgs)
        UpdateTextBox(e.Data)
    End Sub

    Private Delegate Sub UpdateTextBoxDelegate(ByVal Text As String)
    Private Delegate Sub InvokeWithString(ByVal [text] As String)

    ''' <summary>
    ''' Calls from other threads are re-invoked on the UI thread before the text box is touched.
    ''' </summary>
    Private Sub UpdateTextBox(ByVal Tex As String)
        If Me.InvokeRequired Then
            Dim d As New UpdateTextBoxDelegate(AddressOf UpdateTextBox)
            Dim Args(0) As Object
            Args(0) = Tex
            Me.Invoke(d, Args)
        Else
            TextBox1.Text += Tex + Environment.NewLine
        End If
    End Sub

    Public Sub btnStartFWUpdate_Click(sender As Object, e As EventArgs) Handles btnStartFWUpdate.Click
        GlobaleVariabeln.time = 0
        Timer1.Start()
        ' The close button stays hidden while flashing and only returns in Sync_Output once a
        ' final line has been seen or the shell has ended.
        ControlBox = False

        Dim TextBox5 As String = Nothing
        Dim encoding_ As System.Text.Encoding

        Dim p As New Process  '' Creates a new Proccess  
        Dim processSettings As New ProcessStartInfo
        processSettings.WindowStyle = ProcessWindowStyle.Hidden

        p.StartInfo.FileName = "cmd.exe"            '' Sets the Programm wich will be lanched
        p.StartInfo.RedirectStandardError = True    '' Redirects the Errors (At True errors will be sent to t he Programm)
        p.StartInfo.StandardErrorEncoding = encoding_       '' Default encoding for the error stream
        p.StartInfo.StandardOutputEncoding = encoding_      '' Default encoding for the output stream
        p.StartInfo.RedirectStandardInput = True    '' Redirects so the Programm can receive Data from the console/cmd
        p.StartInfo.RedirectStandardOutput = True   '' Redirects so the Programm can send Data to the console/cmd
        p.StartInfo.CreateNoWindow = True           '' If set to true, no window of any kind will appear (And therefore not be able to see it) 
        p.StartInfo.UseShellExecute = False         '' No system shell will be used to start the programm
        p.EnableRaisingEvents = True                '' Process exited Event can Raise
        ''Both Events that Display the Data given from the Programm
        AddHandler p.OutputDataReceived, AddressOf Async_Data_Received
        AddHandler p.ErrorDataReceived, AddressOf Async_Data_Received

        Running = True  '' Sets the Boolean to say the Programm is now running
        p.Start()       '' Starts the Programm

        p.BeginOutputReadLine()    '' Receives Data from the Programm
        p.BeginErrorReadLine()

        '' Importing / Sending the Data to the Programm
        Dim programdir = Application.StartupPath
        UpdateProcess = p
        FlashFailed = False
        ' These text boxes are hidden and only mirror the values used for the commands.
        tbProgramDir.Text = programdir
        tbFWDir.Text = FWpath
        tbFWdisk.Text = FWdisk
        tbFWname.Text = FWname

        Threading.Thread.Sleep(200)
        ' In cmd, "cd" alone does not switch drives, so the drive letter (for example "C:") is
        ' written first.
        p.StandardInput.WriteLine(FWdisk)
        Threading.Thread.Sleep(200)
        p.StandardInput.WriteLine("cd """ & FWpath & """")

        Try
        If Start.spSynora.IsOpen Then
        Else
            Start.spSynora.Open()
        End If
        ' Three DTR pulses of 200 ms reset the board before avrdude connects. The port is closed
        ' afterwards because avrdude must open the same COM port itself.
        Start.spSynora.DtrEnable = True
        Threading.Thread.Sleep(200)
        Start.spSynora.DtrEnable = False
        Start.spSynora.DtrEnable = True
        Threading.Thread.Sleep(200)
        Start.spSynora.DtrEnable = False
        Start.spSynora.DtrEnable = True
        Threading.Thread.Sleep(200)
        Start.spSynora.DtrEnable = False
        Start.spSynora.Close()
        Catch ex As Exception
            Dim message = MsgBox("COM-Port could not be opened. Please reconnect the SYNORA to your computer and try it again.", MsgBoxStyle.Exclamation, "COM-Port couldn't be opened!")
            p.StandardInput.WriteLine("exit")
            Return
        End Try

        ' avrdude targets the ATmega2560 (-p m2560) over the STK500v2 protocol, prints verbose
        ' output (-v) and skips the read-back verify (-V). FWname is a bare file name, so it
        ' resolves only because the shell was moved into FWpath just before.
        p.StandardInput.WriteLine("""" & programdir & "\Resources\avrdude.exe"" % avrdude -p m2560 -c stk500v2 -v -V -P " & GlobaleVariabeln.COMPort & " -U flash:w:""" & FWname & """")
        p.StandardInput.WriteLine("exit")

    End Sub

    Private Sub Async_Data_Received(ByVal sender As Object, ByVal e As DataReceivedEventArgs)
        ' Output events arrive on a pool thread, so each line is passed to the UI thread. Invoke
        ' blocks the reader until that line is handled.
        Me.Invoke(New InvokeWithString(AddressOf Sync_Output), New Object() {e.Data})
    End Sub


    Sub Sync_Output(ByVal [text] As String)
        Dim timeout As String = "timeout"
        Dim done As String = "done."
        Dim noavrdude As String = "can't open device"

        ' e.Data is Nothing when a redirected stream closes, so such calls only restore the window.
        If Not (text Is Nothing) Then
            ' Lines without any of the three markers are only shown, and one containing "failed" is
            ' remembered. A line containing "done." counts as success unless such a line came
            ' before, and "timeout" or "can't open device" count as failure.
            If text.Contains(timeout) = False And text.Contains(done) = False And text.Contains(noavrdude) = False Then
                If text.Contains("failed") Then FlashFailed = True
                TextBox1.AppendText([text] + Environment.NewLine)
                TextBox1.ScrollToCaret()
            Else
                If text.Contains(timeout) Or text.Contains(noavrdude) = True Then
                    Dim message = MsgBox("COM-Port could not be opened. Please reconnect the SYNORA to your computer and try it again.", MsgBoxStyle.Exclamation, "COM-Port couldn't be opened!")
                Else
                    If text.Contains(noavrdude) = True Then
                        Dim message = MsgBox("COM-Port could not be opened. Please reconnect the SYNORA to your computer and try it again.", MsgBoxStyle.Exclamation, "COM-Port couldn't be opened!")
                    Else
                        If text.Contains(done) = True And FlashFailed Then
                            Dim message = MsgBox("The new firmware could not be flashed. Please check the output and try it again.", MsgBoxStyle.Exclamation, "SYNORA could not be flashed!")
                        ElseIf text.Contains(done) = True Then
                            Dim message = MsgBox("The new firmware has been successfully flashed.", MsgBoxStyle.Information, "SYNORA successfully flashed.")
                        End If
                    End If
                End If
                TextBox1.AppendText([text] + Environment.NewLine)
                TextBox1.ScrollToCaret()
                ' Clearing Running makes the block below end the shell and avrdude, then restore
                ' the window.
                Running = False
            End If

            If Not Running Then      '' If the Programm is not Running
                For Each clsProcess As Process In Process.GetProcesses   '' Kill all child processes
                    If (clsProcess.ProcessName = "cmd" AndAlso UpdateProcess IsNot Nothing AndAlso clsProcess.Id = UpdateProcess.Id) Or clsProcess.ProcessName = "avrdude" Then
                        Try
                            ' Kill errors are ignored so a process that has already exited does
                            ' not stop the loop.
                            clsProcess.Kill()
                        Catch ex As Exception
                        End Try
                    End If
                Next

                ControlBox = True
                Timer1.Stop()
                pbProgressBar.Value = 0

            End If
        Else
            ControlBox = True
            Timer1.Stop()
            pbProgressBar.Value = 0
        End If
        Running = True
    End Sub

    ''' <summary>
    ''' The main serial port is closed here so this form and avrdude can use it. The EEPROM tab is
    ''' taken out, so only the firmware tab is shown.
    ''' </summary>
    Private Sub FWUpdate_Load(sender As Object, e As EventArgs) Handles Me.Load
        Start.spSynora.Close()
        Start.BtnSerialPort.Text = "Open Serial Port"
        tcUpdate.TabPages.Remove(tpEEPROM)
    End Sub

    ''' <summary>
    ''' Progress is time-based, not read from avrdude. At 350 ms per tick, the bar reaches 100 after
    ''' about 35 s and then stops, so Value never goes past 100.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        GlobaleVariabeln.time = GlobaleVariabeln.time + 1
        pbProgressBar.Value = GlobaleVariabeln.time
        If pbProgressBar.Value = 100 Then
            Timer1.Enabled = False
            GlobaleVariabeln.time = 0
            Timer1.Stop()
        End If
    End Sub

    ''' <summary>
    ''' Same path split as for the firmware file. The chosen name is shown only once the update
    ''' starts.
    ''' </summary>
    Private Sub btnSelectEEPROMFile_Click(sender As Object, e As EventArgs) Handles btnSelectEEPROMFile.Click

        Dim file As New OpenFileDialog() 'Dialog wie im GUI
        file.Filter = "Synora EEPROM |*.eep" 'Welche dateiendungen werden akzeptiert?
        file.Title = "Load Synora EEPROM File" 'Titel der Dialogsbox
        file.ShowDialog() 'Zeigt die Box an

        Dim dateipfad, dateiname, dateilaufwerk As String
        Dim Zahl, Zahl2 As Integer

        If Not file.FileName = "" Then : dateipfad = file.FileName : End If

        If Not String.IsNullOrEmpty(dateipfad) Then
            Zahl = InStrRev(dateipfad, "\")
            Zahl2 = InStr(dateipfad, "\")
            EEPROMpath = Microsoft.VisualBasic.Left(dateipfad, Zahl)
            EEPROMname = Microsoft.VisualBasic.Mid(dateipfad, Zahl + 1)
            EEPROMdisk = Microsoft.VisualBasic.Left(dateipfad, Zahl2 - 1)
            btnStartEEPROMUpdate.Enabled = True 'und der Button aktiviert
        Else
            btnStartEEPROMUpdate.Enabled = False 'Ansonsten gleibt die Taste deaktiviert
        End If

    End Sub

    ''' <summary>
    ''' Same sequence as the firmware update, but avrdude writes the EEPROM with -U eeprom:w.
    ''' </summary>
    Private Sub btnStartEEPROMUpdate_Click(sender As Object, e As EventArgs) Handles btnStartEEPROMUpdate.Click
        GlobaleVariabeln.time = 0
        Timer1.Start()
        ControlBox = False

        Dim TextBox5 As String = Nothing
        Dim encoding_ As System.Text.Encoding

        Dim p As New Process  '' Creates a new Proccess  
        Dim processSettings As New ProcessStartInfo
        processSettings.WindowStyle = ProcessWindowStyle.Hidden

        p.StartInfo.FileName = "cmd.exe"            '' Sets the Programm wich will be lanched
        p.StartInfo.RedirectStandardError = True    '' Redirects the Errors (At True errors will be sent to t he Programm)
        p.StartInfo.StandardErrorEncoding = encoding_       '' Default encoding for the error stream
        p.StartInfo.StandardOutputEncoding = encoding_      '' Default encoding for the output stream
        p.StartInfo.RedirectStandardInput = True    '' Redirects so the Programm can receive Data from the console/cmd
        p.StartInfo.RedirectStandardOutput = True   '' Redirects so the Programm can send Data to the console/cmd
        p.StartInfo.CreateNoWindow = True           '' If set to true, no window of any kind will appear (And therefore not be able to see it) 
        p.StartInfo.UseShellExecute = False         '' No system shell will be used to start the programm
        p.EnableRaisingEvents = True                '' Process exited Event can Raise
        ''Both Events that Display the Data given from the Programm
        AddHandler p.OutputDataReceived, AddressOf Async_Data_Received
        AddHandler p.ErrorDataReceived, AddressOf Async_Data_Received

        Running = True  '' Sets the Boolean to say the Programm is now running
        p.Start()       '' Starts the Programm

        p.BeginOutputReadLine()    '' Receives Data from the Programm
        p.BeginErrorReadLine()

        '' Importing / Sending the Data to the Programm
        Dim programdir = Application.StartupPath
        UpdateProcess = p
        FlashFailed = False
        tbEEPROMProgramDir.Text = programdir
        tbEEPROMDir.Text = EEPROMpath
        tbEEPROMdisk.Text = EEPROMdisk
        tbEEPROMname.Text = EEPROMname

        Threading.Thread.Sleep(200)
        p.StandardInput.WriteLine(EEPROMdisk)
        Threading.Thread.Sleep(200)
        p.StandardInput.WriteLine("cd """ & EEPROMpath & """")

        If Start.spSynora.IsOpen Then
        Else
            Start.spSynora.Open()
        End If
        Start.spSynora.DtrEnable = True
        Threading.Thread.Sleep(200)
        Start.spSynora.DtrEnable = False
        Start.spSynora.DtrEnable = True
        Threading.Thread.Sleep(200)
        Start.spSynora.DtrEnable = False
        Start.spSynora.DtrEnable = True
        Threading.Thread.Sleep(200)
        Start.spSynora.DtrEnable = False
        Start.spSynora.Close()

        p.StandardInput.WriteLine("""" & programdir & "\Resources\avrdude.exe"" % avrdude -p m2560 -c stk500v2 -v -V -P " & GlobaleVariabeln.COMPort & " -U eeprom:w:""" & EEPROMname & """")
        p.StandardInput.WriteLine("exit")


    End Sub

    ''' <summary>
    ''' Sends the GetFW command, opening the port first if it is closed. A port that cannot be
    ''' opened is reported in a message box.
    ''' </summary>
    Private Sub btnGetFWVersion_Click(sender As Object, e As EventArgs) Handles btnGetFWVersion.Click
        tbFWVersion.Text = ""
        If Start.spSynora.IsOpen Then
            Start.spSynora.WriteLine(GlobaleVariabeln.GetFW)
            Threading.Thread.Sleep(20)
        Else
            Try
                Start.spSynora.Open()
                Start.spSynora.WriteLine(GlobaleVariabeln.GetFW)
                Threading.Thread.Sleep(20)
            Catch ex As Exception
                Dim message = MsgBox("Serial Port could not be opened!", MsgBoxStyle.Exclamation, "COM-Port couldn't be opened!")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The port is reopened on close so the main form's button text "Close Serial Port" matches its
    ''' state.
    ''' </summary>
    Private Sub FWUpdate_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Start.spSynora.IsOpen Then
                Start.BtnSerialPort.Text = "Close Serial Port"
            Else
                Start.spSynora.Open()
                Start.BtnSerialPort.Text = "Close Serial Port"
            End If
        Catch ex As Exception
            Dim message = MsgBox("Serial Port could not be opened!", MsgBoxStyle.Exclamation, "COM-Port couldn't be opened!")
        End Try
    End Sub
End Class
