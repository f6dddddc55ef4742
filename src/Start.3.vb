Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Net.NetworkInformation


Partial Public Class Start
    Inherits System.Windows.Forms.Form

    Public WithEvents BWSendRS As System.ComponentModel.BackgroundWorker
    Public WithEvents BWSendBoot As System.ComponentModel.BackgroundWorker
    Public WithEvents BWSendRunning As System.ComponentModel.BackgroundWorker
    Public WithEvents BWSendShtd As System.ComponentModel.BackgroundWorker
    Public WithEvents BWGetAllCmd As System.ComponentModel.BackgroundWorker
    Public WithEvents BWGetShtd As System.ComponentModel.BackgroundWorker
    Public WithEvents BWGetRunning As System.ComponentModel.BackgroundWorker
    Public WithEvents BWGetBoot As System.ComponentModel.BackgroundWorker
    Public WithEvents BWGetInfo As System.ComponentModel.BackgroundWorker
    Public WithEvents cbBootDBcheck As System.Windows.Forms.ComboBox
    Public WithEvents cbShtdDBcheck As System.Windows.Forms.ComboBox
    Public WithEvents cbRunDBcheck As System.Windows.Forms.ComboBox
    Public WithEvents cbRunSubDBcheck As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Any failure (connection, status or read error) returns an empty string. A caller cannot tell
    ''' an empty page from an error.
    ''' </summary>
    Public Function GetWebPage(ByVal URL As String) As String

        ' First we create the request. The specified URL must include either http:// or https://
        ' in order to be processed correctly.
        Dim wRq As HttpWebRequest = HttpWebRequest.Create(New Uri(URL))

        ' These properties are optional, with some defaults.
        With wRq
            .Method = "GET"
            .MaximumAutomaticRedirections = 4
            ' This limit is in kilobytes, not bytes.
            .MaximumResponseHeadersLength = 4
            .ContentLength = 0
        End With

        ' Dimension and set to nothing these three objects we plan on using.
        Dim wStrm As StreamReader = Nothing, wResp As HttpWebResponse = Nothing, StrInput As String = String.Empty

        ' You don't need both a stream and a reader to access information from the HttpWebRequest, but it is
        ' much more convenient. 
        Try
            ' Get response to connection.
            wResp = wRq.GetResponse
            ' Get stream from response connection for reading.
            Dim rStrm As Stream = wResp.GetResponseStream
            ' Open stream as a StreamReader with encoding as UTF8.
            wStrm = New StreamReader(rStrm, Encoding.UTF8)
            ' Read stream to end as a string.
            StrInput = wStrm.ReadToEnd

            'If the program execution reaches here, your webserver is most probably up and running!
        Catch ex As Exception
            StrInput = String.Empty
            Dim webEx As WebException = TryCast(ex, WebException)
            If webEx IsNot Nothing AndAlso webEx.Response IsNot Nothing Then webEx.Response.Close()
        Finally
            If wStrm IsNot Nothing Then wStrm.Close()
            If wResp IsNot Nothing Then wResp.Close()
        End Try

        ' Return website html data as a string.
        Return StrInput
    End Function

    ''' <summary>
    ''' Returns how many IPv4 addresses the host has and lists them in lbNetworkAdapter. For
    ''' example, two addresses build "a\rb\r", which splits into 3 items, so the return value is 2.
    ''' With no IPv4 address, the list ends up empty and the return value is 0.
    ''' </summary>
    Public Function CheckNetworkAdapter() As Integer
        Dim localIP As IPAddress() = Dns.GetHostEntry(Dns.GetHostName()).AddressList
        Dim addr As IPAddress
        Dim nwAdaptersUsable As String = ""

        lbNetworkAdapter.Items.Clear()

        For Each addr In localIP
            ' Both sides give the name "InterNetwork", so only IPv4 addresses are kept and IPv6
            ' ones are skipped.
            If addr.AddressFamily.ToString() = System.Net.Sockets.ProtocolFamily.InterNetwork.ToString() Then
                nwAdaptersUsable &= addr.ToString & vbCr
            End If
        Next
        ' Every address is followed by vbCr, so Split always yields one trailing empty element.
        Dim tempsplit As String() = Split(nwAdaptersUsable.ToString, vbCr)
        lbNetworkAdapter.Items.AddRange(tempsplit)
        Dim i As Integer = lbNetworkAdapter.Items.Count - 1
        ' The last item is always that empty element. It is selected so that it can be removed.
        lbNetworkAdapter.SelectedIndex = i
        lbNetworkAdapter.Items.Remove(lbNetworkAdapter.SelectedItem)

        Return i
    End Function

    Public Sub GetSerialPortNames()
        'Fill Combobox with COM ports
        Dim serial As String
        ' The list is cleared first so that calling this again does not add the same ports twice.
        cbSerialPort.Items.Clear()
        For Each serial In My.Computer.Ports.SerialPortNames
            cbSerialPort.Items.Add(serial)
        Next
    End Sub


    Public Sub Start_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim workingRectangle = My.Computer.Screen.WorkingArea
        ' The form is shrunk to the working area only when it does not fit. AutoScroll keeps the
        ' controls that fall outside the area reachable.
        If (workingRectangle.Width < Width OrElse workingRectangle.Height < Height) Then
            Me.Size = New Size(workingRectangle.Width, workingRectangle.Height)
            AutoScroll = True
            ToolStripStatusLabel1.Size = New Size(897, 23)
        Else
            AutoScroll = False
        End If

        Dim ip = CheckNetworkAdapter()

        ' A value of 2 or more means the host has at least two IPv4 addresses, so the user must
        ' pick an adapter.
        If ip >= 2 Then
            btnRefreshNetwork.Visible = True
            Multinetwork = True
            ' Removing the selected item cleared the selection, so the first real adapter is
            ' selected here.
            lbNetworkAdapter.SelectedIndex = 0
            gbNetworkSetup.Visible = True
            gbNetworkAdapter.Visible = True
        Else
            Multinetwork = False
        End If

        rtbSerial1.Visible = False
        rtbSerial2.Visible = False
        rtbEth1.Visible = False
        rtbEth2.Visible = False
        lbGPO1.Visible = False
        lbGPO2.Visible = False

        cbRS1Type.SelectedIndex = 0
        cbRS2Type.SelectedIndex = 0

        ' A fixed culture is used so the separators in the masked boxes do not depend on the PC's
        ' regional settings.
        cultInfo = System.Globalization.CultureInfo.CreateSpecificCulture("de-ch")
        mtbIPxPicoNew.Culture = cultInfo
        mtbIPxPicoNew.Culture = cultInfo
        mtbIPDSPEth1New.Culture = cultInfo

        '-------------> Connect db
        Try
            If My.Settings.DBPfad = "" Then
                DBconnected = False
                lbDatabase.Visible = True
                EditDatabaseToolStripMenuItem.Enabled = False
                btnSave.Enabled = False
                btnMainCheckfromDB.Visible = False
            Else
                DBPfad = My.Settings.DBPfad
                If DBPfad IsNot "" Then
                    ' This override must be set before the adapters read
                    ' My.Settings.DBConnectionString below. Otherwise they would open the file
                    ' stored previously.
                    My.Settings.SetUserOverride("DBConnectionString", My.Settings.DBServer & ";AttachDbFilename=" & DBPfad & ";Connect Timeout=15")
                Else

                End If

                TextBox6.Text = DBPfad

                ' Each adapter gets the connection string before its own Fill. DBconnected becomes
                ' True only if all three Fills succeed.
                Me.GeräteTableAdapter.Connection.ConnectionString = My.Settings.DBConnectionString
                Me.GeräteTableAdapter.Fill(Me.SynoraDB.Geräte)
                Me.BefehleTypTableAdapter.Connection.ConnectionString = My.Settings.DBConnectionString
                Me.BefehleTypTableAdapter.Fill(Me.SynoraDB.BefehleTyp)
                Me.KategorieTableAdapter.Connection.ConnectionString = My.Settings.DBConnectionString
                Me.KategorieTableAdapter.Fill(Me.SynoraDB.Kategorie)
                ' The command adapters are filled later (DBModul); they too must read the file
                ' chosen now, not the one their connection was first made for.
                Me.BefehleTableAdapter.Connection.ConnectionString = My.Settings.DBConnectionString
                Me.BefehleNameTableAdapter.Connection.ConnectionString = My.Settings.DBConnectionString

                lbDatabase.Visible = False
                DBconnected = True
                ' Another file may use the same device Ids, so Load Database must not take a device
                ' chosen now for the one whose commands it loaded from the file before.
                deviceid1_old = 0 : deviceid2_old = 0 : deviceid3_old = 0 : deviceid4_old = 0

                EditDatabaseToolStripMenuItem.Enabled = True
                btnSave.Enabled = True
                btnMainCheckfromDB.Visible = True
            End If
        Catch ex As SqlClient.SqlException
            ' For 948 and 15350, Settings stays enabled, in line with the message asking the user
            ' to choose another file.
            If ex.Number = 948 Then
                EditDatabaseToolStripMenuItem.Enabled = False
                btnSave.Enabled = False
                MsgBox("Database version not compatible! Choose a different file.", MsgBoxStyle.Critical, "Could not open database!")
            ElseIf ex.Number = 15350 Then
                EditDatabaseToolStripMenuItem.Enabled = False
                btnSave.Enabled = False
                MsgBox("Database file not found! Please choose a new file.", MsgBoxStyle.Critical, "Database not found!")
            ElseIf ex.Number = 2 Then
                EditDatabaseToolStripMenuItem.Enabled = False
                SettingsToolStripMenuItem.Enabled = False
                btnSave.Enabled = False
                MsgBox("Database could not be opened! Have you installed Microsoft SQL Server Express 2014 LocalDB?", MsgBoxStyle.Critical, "Could not open database!")
            Else
                EditDatabaseToolStripMenuItem.Enabled = False
                SettingsToolStripMenuItem.Enabled = False
                btnSave.Enabled = False
                MsgBox("SQL Error " & ex.Number)
            End If
        Catch ex As Exception
            MsgBox("Error")
        End Try

        GetSerialPortNames()

        ' ResetText and the later SelectedIndex = -1 leave every category box empty, even after
        ' its list has been filled.
        cbKat1.ResetText()
        cbKat2.ResetText()
        cbKat3.ResetText()
        cbKat4.ResetText()
        cbLanguage.SelectedIndex = 0
        cbDispRotation.SelectedIndex = 0
        cbVolSerialPort.SelectedIndex = 0
        cbBuzzer.SelectedIndex = 0
        cbDisplay.SelectedIndex = 0
        cbVolLinLog.SelectedIndex = 0
        cbAutoShutdownTime.SelectedIndex = 0

        ' Selecting 1 here and 0 at the end makes the final assignment a real change, so
        ' SelectedIndexChanged is raised at that point.
        cbProtocolEth1.SelectedIndex = 1
        cbProtocolEth2.SelectedIndex = 1
        ' Each idle text line takes at most 20 characters.
        mtbIdleText1.MaxLength = 20
        mtbIdleText2.MaxLength = 20

        cbKat1.SelectedIndex = -1
        cbKat2.SelectedIndex = -1
        cbKat3.SelectedIndex = -1
        cbKat4.SelectedIndex = -1
        ' Mono clears a bound box's index when its table is refilled without raising
        ' SelectedIndexChanged, so the -1s above change nothing there; the handlers run here so that,
        ' as on Windows, no category counts as chosen and the device lists are empty.
        cbKat1_SelectedIndexChanged(cbKat1, EventArgs.Empty) : cbKat2_SelectedIndexChanged(cbKat2, EventArgs.Empty)
        cbKat3_SelectedIndexChanged(cbKat3, EventArgs.Empty) : cbKat4_SelectedIndexChanged(cbKat4, EventArgs.Empty)
        Refresh()

        cbAnzCh.SelectedIndex = 0
        cbProtocolEth1.SelectedIndex = 0
        cbProtocolEth2.SelectedIndex = 0
    End Sub

End Class
