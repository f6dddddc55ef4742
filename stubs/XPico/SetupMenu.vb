' Stand-in for the xPico network module for Synora: the setup menu on TCP port 9999.
'
' Enter opens the menu; 1 and 2 walk the prompts of channel 1 or 2, where Enter keeps the value
' shown in parentheses and any other input replaces it; 8 leaves without saving and 9 saves.
' The walk follows what xPico.getDSPIP and xPico.setnewDSPIP send:
'   Baudrate, I/F Mode, Flow, Port No, ConnectMode,
'   then for ConnectMode C0 or C5 three prompts, for other modes (CC is UDP) two, the first the
'   datagram type that Synora sets to 01,
'   then Remote IP Address as four prompts (the first after "Remote IP Address : (", the others
'   ".(" + value), then Remote Port with its value from character 17,
'   then for C0 or C5 six prompts, for other modes three, and the menu again.
Imports System.IO
Imports System.Net.Sockets
Imports System.Text

Public Class SetupMenu

    Private ReadOnly Stream As NetworkStream
    Private LastWasCr As Boolean

    Private Const Menu As String = vbCrLf & "Change Setup:" & vbCrLf &
        "  1 Channel 1" & vbCrLf &
        "  2 Channel 2" & vbCrLf &
        "  8 Exit without save" & vbCrLf &
        "  9 Save and exit            Your choice ? "

    Public Sub New(stream As NetworkStream)
        Me.Stream = stream
    End Sub

    Public Sub Run()
        Write("MAC address " & MacText("") & vbCrLf & vbCrLf & "Press Enter for Setup Mode " & vbCrLf)
        ReadLine()
        Dim work As Dictionary(Of String, String)() = CopyOfSaved()
        Write(Summary(work) & Menu)
        Do
            Dim choice As String = ReadLine().Trim()
            If choice = "1" OrElse choice = "2" Then
                EditChannel(work(CInt(choice)))
                Write(Menu)
            ElseIf choice = "8" Then
                Write(vbCrLf & "Exiting without save !" & vbCrLf)
                Return
            ElseIf choice = "9" Then
                Store(work)
                Write(vbCrLf & "Parameters stored ..." & vbCrLf)
                Return
            Else
                Write(Menu)
            End If
        Loop
    End Sub

    Private Sub EditChannel(c As Dictionary(Of String, String))
        Ask(c, "Baudrate", vbCrLf & vbCrLf & "Baudrate ({0}) ? ", AddressOf Number)
        Ask(c, "I/F Mode", vbCrLf & "I/F Mode ({0}) ? ", AddressOf HexByte)
        Ask(c, "Flow", vbCrLf & "Flow ({0}) ? ", AddressOf HexByte)
        Ask(c, "Port No", vbCrLf & vbCrLf & "Port No ({0}) ? ", AddressOf Port)
        Ask(c, "ConnectMode", vbCrLf & vbCrLf & "ConnectMode ({0}) ? ", AddressOf HexByte)
        Dim tcp As Boolean = c("ConnectMode") = "C0" OrElse c("ConnectMode") = "C5"
        If tcp Then
            Ask(c, "Modem Mode", vbCrLf & vbCrLf & "Send '+++' in Modem Mode  ({0}) ? ", AddressOf YesNo)
            Ask(c, "Show IP", vbCrLf & "Show IP addr after 'RING'  ({0}) ? ", AddressOf YesNo)
            Ask(c, "Auto increment", vbCrLf & "Auto increment source port  ({0}) ? ", AddressOf YesNo)
        Else
            Ask(c, "Datagram Type", vbCrLf & vbCrLf & "Datagram Type ({0}) ? ", AddressOf HexByte)
            Ask(c, "Send as Broadcast", vbCrLf & "Send as Broadcast ({0}) ? ", AddressOf YesNo)
        End If
        Ask(c, "Remote IP 1", vbCrLf & "Remote IP Address : ({0}) ", AddressOf Octet)
        Ask(c, "Remote IP 2", ".({0}) ", AddressOf Octet)
        Ask(c, "Remote IP 3", ".({0}) ", AddressOf Octet)
        Ask(c, "Remote IP 4", ".({0}) ", AddressOf Octet)
        Ask(c, "Remote Port", vbCrLf & "Remote Port   ({0}) ? ", AddressOf Port)
        If tcp Then
            Ask(c, "DisConnMode", vbCrLf & vbCrLf & "DisConnMode ({0}) ? ", AddressOf HexByte)
            Ask(c, "FlushMode", vbCrLf & "FlushMode   ({0}) ? ", AddressOf HexByte)
            Ask(c, "Pack Cntrl", vbCrLf & "Pack Cntrl  ({0}) ? ", AddressOf HexByte)
            Ask(c, "DisConnTime", vbCrLf & "DisConnTime ({0}) ? ", AddressOf Time)
            Ask(c, "SendChar 1", vbCrLf & "SendChar 1  ({0}) ? ", AddressOf HexByte)
            Ask(c, "SendChar 2", vbCrLf & "SendChar 2  ({0}) ? ", AddressOf HexByte)
        Else
            Ask(c, "Pack Cntrl", vbCrLf & vbCrLf & "Pack Cntrl  ({0}) ? ", AddressOf HexByte)
            Ask(c, "SendChar 1", vbCrLf & "SendChar 1  ({0}) ? ", AddressOf HexByte)
            Ask(c, "SendChar 2", vbCrLf & "SendChar 2  ({0}) ? ", AddressOf HexByte)
        End If
    End Sub

    ' Shows the prompt with the current value; an answer that the check turns into Nothing keeps it.
    Private Sub Ask(c As Dictionary(Of String, String), key As String, prompt As String, check As Func(Of String, String))
        Write(String.Format(prompt, c(key)))
        Dim answer As String = ReadLine().Trim().ToUpperInvariant()
        If answer <> "" AndAlso check(answer) IsNot Nothing Then c(key) = check(answer)
    End Sub

    Private Shared Function Summary(work As Dictionary(Of String, String)()) As String
        Dim text As New StringBuilder()
        For number As Integer = 1 To 2
            Dim c As Dictionary(Of String, String) = work(number)
            text.Append(vbCrLf & "*** Channel " & number & vbCrLf)
            text.Append("Baudrate " & c("Baudrate") & ", I/F Mode " & c("I/F Mode") & ", Flow " & c("Flow") & vbCrLf)
            text.Append("Port " & c("Port No") & vbCrLf)
            text.Append("Connect Mode : " & c("ConnectMode") & vbCrLf)
            text.Append("Remote IP Adr: " & c("Remote IP 1") & "." & c("Remote IP 2") & "." & c("Remote IP 3") & "." & c("Remote IP 4") & ", Port " & c("Remote Port") & vbCrLf)
        Next
        Return text.ToString()
    End Function

    Private Shared Function Number(text As String) As String
        Dim value As Integer
        If Integer.TryParse(text, value) AndAlso value > 0 Then Return value.ToString()
        Return Nothing
    End Function

    Private Shared Function Port(text As String) As String
        Dim value As Integer
        If Integer.TryParse(text, value) AndAlso value >= 0 AndAlso value <= 65535 Then Return value.ToString()
        Return Nothing
    End Function

    Private Shared Function Octet(text As String) As String
        Dim value As Integer
        If Integer.TryParse(text, value) AndAlso value >= 0 AndAlso value <= 255 Then Return value.ToString()
        Return Nothing
    End Function

    Private Shared Function HexByte(text As String) As String
        Dim value As Integer
        If text.Length <= 2 AndAlso Integer.TryParse(text, Globalization.NumberStyles.HexNumber, Nothing, value) Then Return value.ToString("X2")
        Return Nothing
    End Function

    Private Shared Function YesNo(text As String) As String
        If text = "Y" OrElse text = "N" Then Return text
        Return Nothing
    End Function

    Private Shared Function Time(text As String) As String
        Dim parts As String() = text.Split(":"c)
        Dim minutes, seconds As Integer
        If parts.Length = 2 AndAlso Integer.TryParse(parts(0), minutes) AndAlso Integer.TryParse(parts(1), seconds) AndAlso minutes < 100 AndAlso seconds < 60 Then
            Return minutes.ToString("00") & ":" & seconds.ToString("00")
        End If
        Return Nothing
    End Function

    Private Sub Write(text As String)
        Dim bytes As Byte() = Encoding.ASCII.GetBytes(text)
        Stream.Write(bytes, 0, bytes.Length)
    End Sub

    ' A line ends at CR or LF (a CR LF pair counts once). Telnet option bytes and other control
    ' characters are dropped. A closed connection ends the session.
    Private Function ReadLine() As String
        Dim line As New StringBuilder()
        Do
            Dim b As Integer = Stream.ReadByte()
            If b < 0 Then Throw New IOException("connection closed")
            If b = 10 AndAlso LastWasCr Then
                LastWasCr = False
                Continue Do
            End If
            LastWasCr = (b = 13)
            If b = 13 OrElse b = 10 Then Return line.ToString()
            If b = 255 Then
                b = Stream.ReadByte()
                If b >= 251 AndAlso b <= 254 Then Stream.ReadByte()
            ElseIf b >= 32 AndAlso b < 127 Then
                line.Append(ChrW(b))
            End If
        Loop
    End Function

End Class
