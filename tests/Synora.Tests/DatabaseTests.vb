Imports System.Data.SqlClient
Imports System.Diagnostics
Imports Synora

''' <summary>
''' The database jobs from the program's start, against the SQL Server stand-in: each test opens
''' the main window, chooses its database file through Database -> Select Database and works the
''' program's own menus, buttons and lists.
''' </summary>
Public Class DatabaseTests
    Implements IClassFixture(Of DatabaseFixture), IDisposable

    ''' <summary>
    ''' The class fixture is shared by every test in this class, so one stub process serves them all
    ''' while each test creates its own database file.
    ''' </summary>
    Private ReadOnly db As DatabaseFixture
    ''' <summary>Answers (and records) every message box and file dialog while a test runs.</summary>
    Private ReadOnly d As New Dialogs()

    Public Sub New(db As DatabaseFixture)
        Me.db = db
    End Sub

    ''' <summary>Closes the windows the test left open; no database file stays chosen.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' DBPfad is emptied so the next test's main window starts with no database chosen. ToList
        ' copies the open forms first, because closing a form changes Application.OpenForms while
        ' the loop runs.
        d.Dispose()
        Synora.My.MySettings.Default("DBPfad") = ""
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
        Fresh()
    End Sub

    ''' <summary>The program's shared database state as a fresh start has it.</summary>
    Private Shared Sub Fresh()
        ' These shared per-port arrays and fields outlive the windows. Array.Clear sets each
        ' element back to its default, so one test's loaded commands cannot appear in the next
        ' test.
        For Each a In {Device1CmdName, Device2CmdName, Device3CmdName, Device4CmdName, Device1Cmd, Device2Cmd, Device3Cmd, Device4Cmd}
            Array.Clear(a, 0, a.Length)
        Next
        Device1CmdType = 0 : Device2CmdType = 0 : Device3CmdType = 0 : Device4CmdType = 0
        Kat1_old = 0 : Kat2_old = 0 : Kat3_old = 0 : Kat4_old = 0
        deviceid1_old = 0 : deviceid2_old = 0 : deviceid3_old = 0 : deviceid4_old = 0
        Dev1_selected = False : Dev2_selected = False : Dev3_selected = False : Dev4_selected = False
        DBconnected = False
    End Sub

    Private Shared Sub Exec(con As SqlConnection, sql As String, ParamArray values As Object())
        Using cmd As New SqlCommand(sql, con)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, If(values(i), DBNull.Value))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>A device with its commands given as name, command pairs.</summary>
    Private Shared Sub Device(con As SqlConnection, id As Integer, kat As Integer, herst As String, typ As String, hex As Integer, ParamArray cmds As String())
        Exec(con, "INSERT INTO Geräte (Id, KategorieNr, Hersteller, Typ) VALUES (@p0, @p1, @p2, @p3)", id, kat, herst, typ)
        Exec(con, "INSERT INTO BefehleTyp (IDGerät, BefehleTyp) VALUES (@p0, @p1)", id, hex)
        ' n runs from 1 to half the number of strings. With four strings, n is 1 and 2, ps is ",
        ' @p1, @p2", and the inserts name the columns NameBefehl1, NameBefehl2 and Befehl1,
        ' Befehl2.
        Dim n = Enumerable.Range(1, cmds.Length \ 2)
        Dim ps = String.Concat(n.Select(Function(i) ", @p" & i))
        ' Even-indexed strings are the names and go to BefehleName; odd-indexed strings are the
        ' commands and go to Befehle. In both inserts the device Id comes first as @p0.
        Exec(con, "INSERT INTO BefehleName (IDGerät" & String.Concat(n.Select(Function(i) ", NameBefehl" & i)) & ") VALUES (@p0" & ps & ")",
             {CObj(id)}.Concat(cmds.Where(Function(c, i) i Mod 2 = 0)).ToArray())
        Exec(con, "INSERT INTO Befehle (IDGerät" & String.Concat(n.Select(Function(i) ", Befehl" & i)) & ") VALUES (@p0" & ps & ")",
             {CObj(id)}.Concat(cmds.Where(Function(c, i) i Mod 2 = 1)).ToArray())
    End Sub

    ''' <summary>A catalogue whose category 2 was deleted once: Ids 1, 3 and 4.</summary>
    Private Shared Sub Catalogue(con As SqlConnection)
        ' Ids are given explicitly and leave out 2, so Audio sits at list position 1 but has Id 3.
        ' The tests use this gap to see that categories are matched by Id.
        Exec(con, "INSERT INTO Kategorie (Id, KategorieName) VALUES (1, @p0), (3, @p1), (4, @p2)", "Beamer", "Audio", "Switcher")
        ' Device 1 gets command type 1, and devices 2 and 3 get 0. The tests expect type 1 to tick
        ' the hex check boxes and type 0 to leave them clear.
        Device(con, 1, 1, "Sony", "VPL-2", 1, "Power on", "02 50 4F 57 52", "Power off", "PWR OFF")
        Device(con, 2, 1, "Epson", "EB-1", 0, "Power on", "PWR ON", "Power off", "PWR OFF", "Input", "SOURCE 30")
        Device(con, 3, 3, "Denon", "AVR-3", 0, "Volume up", "MVUP")
    End Sub

    ''' <summary>
    ''' Opens its own connection per query, apart from the program's connections, so it reads only
    ''' what the program has written to the file. Unlike Exec, it passes values unchanged, without
    ''' turning Nothing into DBNull.
    ''' </summary>
    Private Function Scalar(file As String, sql As String, ParamArray values As Object()) As Object
        Using con As New SqlConnection(DatabaseFixture.Server & ";AttachDbFilename=" & file), cmd As New SqlCommand(sql, con)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            con.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>
    ''' The main window as the program starts it with no database chosen yet (the shared state of a
    ''' fresh start), then Database -> Select Database with the given file.
    ''' </summary>
    Private Function OpenWith(file As String) As Start
        Fresh()
        Dim frm = ConfigWindow.Open()
        ' The file name is set only around this click, so only the Select Database file dialog is
        ' answered with this path.
        d.FileName = file
        frm.SettingsToolStripMenuItem.PerformClick()
        d.FileName = Nothing
        ' Any message box raised while selecting the file fails the test here, before the window
        ' is checked at all.
        Assert.Empty(d.Messages)
        Return frm
    End Function

    Private Shared Function Texts(cb As ComboBox) As String()
        Return cb.Items.Cast(Of Object)().Select(Function(x) cb.GetItemText(x)).ToArray()
    End Function

    Private Shared Sub Pick(cb As ComboBox, text As String)
        ' IndexOf gives -1 for a text that is missing, which clears the selection. The assert then
        ' fails with the expected text instead of silently picking some other item.
        cb.SelectedIndex = Array.IndexOf(Texts(cb), text)
        Assert.Equal(text, cb.Text)
    End Sub

    Private Shared Function PortBox(frm As Start, name As String) As ComboBox
        ' With searchAllChildren set to True, Find also looks through the General tab's nested
        ' containers. Indexing (0) throws if no control has that name.
        Return CType(frm.tpGeneral.Controls.Find(name, True)(0), ComboBox)
    End Function

    ''' <summary>Chooses one port's category and device in the main window's Port Settings.</summary>
    Private Shared Sub PickDevice(frm As Start, port As Integer, kat As String, dev As String)
        Pick(PortBox(frm, "cbKat" & port), kat)
        Pick(PortBox(frm, "cbDev" & port), dev)
    End Sub

    ''' <summary>
    ''' Answers DBcheckItem while the program waits for it: records its list and port and picks the
    ''' named device. After 10 s it lets the program's wait end, so a test cannot hang there.
    ''' </summary>
    Private Class DeviceChoice
        Implements IDisposable
        ''' <summary>
        ''' Written by the timer tick and read by the test after PerformClick returns.
        ''' </summary>
        Public Shown As String(), Port As String
        ''' <summary>
        ''' A Windows Forms timer ticks on the UI thread, so it can only reach DBcheckItem while the
        ''' program's wait is processing messages.
        ''' </summary>
        Private ReadOnly timer As New Timer With {.Interval = 100}
        Private ReadOnly since As Stopwatch = Stopwatch.StartNew()

        Public Sub New(choice As String)
            AddHandler timer.Tick,
                Sub()
                    ' Only a visible DBcheckItem counts, so a hidden instance left over from an
                    ' earlier question is not answered again.
                    Dim f = Application.OpenForms.OfType(Of DBcheckItem)().FirstOrDefault(Function(x) x.Visible)
                    If f IsNot Nothing Then
                        Shown = Texts(f.cbBootDBHersteller) : Port = f.lbPortName.Text
                        Pick(f.cbBootDBHersteller, choice)
                        f.btnSelect.PerformClick()
                    ElseIf since.ElapsedMilliseconds > 10000 Then
                        ' This branch is reached only when no form is visible, so the 10 s limit
                        ' never cuts off a question that did appear.
                        blnFlag = True
                    End If
                End Sub
            timer.Start()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Disposing the timer stops it, so it cannot answer questions in later steps or later
            ' tests.
            timer.Dispose()
        End Sub
    End Class

    <Fact>
    Public Sub SelectDatabaseFillsTheCategoriesAndEachPortListsItsCategorysDevices()
        Dim file = db.NewDatabase(AddressOf Catalogue)
        Dim frm = OpenWith(file)
        ' After a file is chosen, TextBox6 shows its path, lbDatabase is hidden, and both the edit
        ' menu and Save become enabled.
        Assert.Equal(file, frm.TextBox6.Text)
        Assert.False(frm.lbDatabase.Visible)
        Assert.True(frm.EditDatabaseToolStripMenuItem.Enabled And frm.btnSave.Enabled)
        ' All four ports have their own category and device boxes, and each one is filled from the
        ' same catalogue.
        For port = 1 To 4
            Dim kat = PortBox(frm, "cbKat" & port), dev = PortBox(frm, "cbDev" & port)
            Assert.Equal({"Beamer", "Audio", "Switcher"}, Texts(kat))
            Pick(kat, "Audio")
            Assert.Equal({"Denon AVR-3"}, Texts(dev))
            Pick(kat, "Beamer")
            ' The device list is in alphabetical order, not insert order: device 2 appears before
            ' device 1.
            Assert.Equal({"Epson EB-1", "Sony VPL-2"}, Texts(dev))
            Pick(kat, "Switcher")
            ' Category 4 has no devices, so switching to it must empty the list rather than keep
            ' the previous category's devices.
            Assert.Empty(Texts(dev))
        Next
    End Sub

    <Fact>
    Public Sub LoadDatabaseFillsTheCommandBoxesOfTheTabsAndResetClearsAPort()
        Dim frm = OpenWith(db.NewDatabase(AddressOf Catalogue))
        PickDevice(frm, 1, "Beamer", "Sony VPL-2")
        PickDevice(frm, 2, "Beamer", "Epson EB-1")
        PickDevice(frm, 4, "Audio", "Denon AVR-3")
        ' Clicking Save is what loads each port's device and commands; the labels and hex boxes
        ' checked below are the result.
        frm.btnSave.PerformClick()
        Assert.Equal("Sony VPL-2", frm.lbBootDevice1.Text)
        Assert.Equal("Epson EB-1", frm.lbShtdDevice2.Text)
        ' Port 1's device has command type 1 and port 2's device has type 0, so only the first hex
        ' box is ticked.
        Assert.True(frm.cbHexDev1.Checked) : Assert.False(frm.cbHexDev2.Checked)

        frm.tcSynora.SelectedTab = frm.tpBoot
        ' In a tab row, SelectedIndex picks the port, where index = port − 1. Index 0 gives port
        ' 1's two commands, shutdown index 1 gives port 2's three, and run index 3 gives port 4's
        ' one.
        frm.cbBoot1.SelectedIndex = 0
        Assert.Equal({"Power on", "Power off"}, Texts(frm.cbBootCommand1))
        frm.cbBootCommand1.SelectedIndex = 0
        ' The stored command text is shown as it is, and the row's hex box follows the command
        ' type of that device.
        Assert.Equal("02 50 4F 57 52", frm.tbBootCommand1.Text)
        Assert.True(frm.cbxBootHex1.Checked)
        frm.tcSynora.SelectedTab = frm.tpShtd
        frm.cbShtd1.SelectedIndex = 1
        Assert.Equal({"Power on", "Power off", "Input"}, Texts(frm.cbShtdCommand1))
        frm.cbShtdCommand1.SelectedIndex = 2
        Assert.Equal("SOURCE 30", frm.tbShtdCommand1.Text)
        Assert.False(frm.cbxShtdHex1.Checked)
        frm.tcSynora.SelectedTab = frm.tpRun
        frm.cbRun1.SelectedIndex = 3
        Assert.Equal({"Volume up"}, Texts(frm.cbRunCommand1))
        frm.cbRunCommand1.SelectedIndex = 0
        Assert.Equal("MVUP", frm.tbRunCommand1.Text)

        ' Reset of port 1 empties its category, device and commands, and the boot row that used it.
        frm.tcSynora.SelectedTab = frm.tpGeneral
        frm.btnClearDev1.PerformClick()
        Assert.Equal("", frm.cbKat1.Text & frm.cbDev1.Text)
        Assert.Equal(-1, frm.cbBoot1.SelectedIndex)
        Assert.Equal("", frm.tbBootCommand1.Text)
        Assert.Empty(Texts(frm.cbBootCommand1))
        ' Only rows that use port 1 are emptied; the shutdown and run rows point at ports 2 and 4
        ' and keep their commands.
        Assert.Equal("SOURCE 30", frm.tbShtdCommand1.Text)
        Assert.Equal("MVUP", frm.tbRunCommand1.Text)

        ' A new device on port 1 clears the sub command that used port 1 and keeps the main
        ' command of port 4.
        frm.tcSynora.SelectedTab = frm.tpRun
        ' cbSub1 index 0 links the sub command to port 1, in the same way as a main row's index.
        frm.cbxSub1.Checked = True : frm.cbSub1.SelectedIndex = 0 : frm.tbRunCommandSub1.Text = "PWR ON"
        frm.tcSynora.SelectedTab = frm.tpGeneral
        PickDevice(frm, 1, "Beamer", "Epson EB-1")
        frm.btnSave.PerformClick()
        ' After a new device on port 1 and Save, the run row on port 4 keeps MVUP, while the sub
        ' command that used port 1 is emptied.
        Assert.Equal({"MVUP", ""}, {frm.tbRunCommand1.Text, frm.tbRunCommandSub1.Text})
    End Sub

    <Fact>
    Public Sub EditCategoryAddsANewNameAndDeletesOnlyUnusedCategories()
        Dim file = db.NewDatabase(AddressOf Catalogue)
        Dim frm = OpenWith(file)
        frm.AddNewCategoryToolStripMenuItem.PerformClick()
        Dim f1 = Synora.My.MyProject.Forms.Form1
        f1.TbKategorie.Text = "Projector"
        f1.BtnAddKategorie.PerformClick()
        Assert.Empty(d.Messages)
        Assert.Equal({"Beamer", "Audio", "Switcher", "Projector"}, Texts(f1.cbKategorie))
        ' Three categories exist, so a count-based Id would be 4, which is already taken. The test
        ' expects 5, one above the highest Id.
        Assert.Equal(5, Scalar(file, "SELECT Id FROM Kategorie WHERE KategorieName = @p0", "Projector"))

        ' A name already there is refused whatever its case, as SQL Server compares names.
        f1.TbKategorie.Text = "AUDIO"
        f1.BtnAddKategorie.PerformClick()
        Assert.Equal({"Category Name exists already! Choose a different name."}, d.Messages)
        ' The count stays at 4, the three seeded names plus the new one, so the refused name wrote
        ' no row.
        Assert.Equal(4, Scalar(file, "SELECT COUNT(*) FROM Kategorie"))

        d.Messages.Clear()
        Pick(f1.cbKategorie, "Audio")
        f1.BtnDeleteKategorie.PerformClick()
        ' Audio holds device 3, so the program refuses the deletion with this message and removes
        ' nothing.
        Assert.Equal({"Category can't be deleted as there are still Devices in this Category! (Delete first the Devices from this Category!)"}, d.Messages)
        Pick(f1.cbKategorie, "Switcher")
        f1.BtnDeleteKategorie.PerformClick()
        ' Switcher has no devices. Assert.Single proves that deleting it added no second message.
        Assert.Single(d.Messages)
        Assert.Equal({"Beamer", "Audio", "Projector"}, Texts(f1.cbKategorie))
        Assert.Equal(0, Scalar(file, "SELECT COUNT(*) FROM Kategorie WHERE KategorieName = @p0", "Switcher"))
    End Sub

    <Fact>
    Public Sub ViewCategoriesAndDevicesListsEachDeviceWithItsCategoryName()
        Dim file = db.NewDatabase(AddressOf Catalogue)
        Dim frm = OpenWith(file)
        frm.ViewCategoriesAndDevicesToolStripMenuItem.PerformClick()
        Dim f3 = Synora.My.MyProject.Forms.Form3
        ' Each row's formatted cells are joined with spaces, so the first cell must show the
        ' category name rather than its Id.
        Dim rows = f3.GeräteDataGridView.Rows.Cast(Of DataGridViewRow)().Select(
            Function(r) String.Join(" ", r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.FormattedValue))))
        Assert.Equal({"Beamer Sony VPL-2", "Beamer Epson EB-1", "Audio Denon AVR-3"}, rows)
        ' The navigator's save writes an edited device back through the TableAdapterManager.
        f3.GeräteDataGridView.Rows(1).Cells(f3.DataGridViewTextBoxColumn3.Index).Value = "Epson Corp"
        f3.GeräteBindingNavigatorSaveItem.PerformClick()
        ' Rows are in Id order here, so row 1 is device 2; its edited manufacturer must reach the
        ' file.
        Assert.Equal("Epson Corp", Scalar(file, "SELECT Hersteller FROM Geräte WHERE Id = @p0", 2))
    End Sub

    <Fact>
    Public Sub EditDevicesShowsSavesAndDeletesADevicesCommands()
        Dim file = db.NewDatabase(AddressOf Catalogue)
        Dim frm = OpenWith(file)
        frm.EditDevicesToolStripMenuItem.PerformClick()
        Dim f5 = Synora.My.MyProject.Forms.Form5
        Pick(f5.cbKategorie, "Beamer")
        ' Manufacturers are listed in insert order here, unlike the sorted device list in the main
        ' window.
        Assert.Equal({"Sony", "Epson"}, Texts(f5.cbHersteller))
        Pick(f5.cbHersteller, "Epson")
        Pick(f5.cbTyp, "EB-1")
        ' Boxes beyond a device's own commands stay empty, up to box 20, the highest that is
        ' checked.
        Assert.Equal({"Power on", "Power off", "Input", ""}, {f5.tbNameCmd1.Text, f5.tbNameCmd2.Text, f5.tbNameCmd3.Text, f5.tbNameCmd4.Text})
        Assert.Equal({"PWR ON", "PWR OFF", "SOURCE 30", ""}, {f5.tbCmd1.Text, f5.tbCmd2.Text, f5.tbCmd3.Text, f5.tbCmd20.Text})
        Assert.False(f5.cbHex.Checked)

        ' Edit: command 2 emptied (stored as NULL), command 20 added, hex commands.
        f5.btnEdit.PerformClick()
        ' An emptied name and command must be stored as NULL, not as empty strings, as the queries
        ' below check.
        f5.tbNameCmd2.Text = "" : f5.tbCmd2.Text = ""
        f5.tbNameCmd20.Text = "Freeze" : f5.tbCmd20.Text = "46 52"
        f5.cbHex.Checked = True
        f5.btnSave.PerformClick()
        Assert.Empty(d.Messages)
        Assert.Equal("Device has been saved!", f5.lbDBstate.Text)
        Assert.Equal(DBNull.Value, Scalar(file, "SELECT Befehl2 FROM Befehle WHERE IDGerät = 2"))
        Assert.Equal(DBNull.Value, Scalar(file, "SELECT NameBefehl2 FROM BefehleName WHERE IDGerät = 2"))
        Assert.Equal("46 52", Scalar(file, "SELECT Befehl20 FROM Befehle WHERE IDGerät = 2"))
        Assert.Equal("Freeze", Scalar(file, "SELECT NameBefehl20 FROM BefehleName WHERE IDGerät = 2"))
        ' Ticking hex changed BefehleTyp for device 2 from 0 to 1.
        Assert.Equal(1, Scalar(file, "SELECT BefehleTyp FROM BefehleTyp WHERE IDGerät = 2"))

        f5.btnEdit.PerformClick()
        f5.btnDelete.PerformClick()
        Assert.Equal("Device has been deleted!", f5.lbDBstate.Text)
        ' Each entry is completed with " = 2", so all four tables are checked for rows left behind
        ' by device 2.
        For Each table In {"Geräte WHERE Id", "Befehle WHERE IDGerät", "BefehleName WHERE IDGerät", "BefehleTyp WHERE IDGerät"}
            Assert.Equal(0, Scalar(file, "SELECT COUNT(*) FROM " & table & " = 2"))
        Next
        ' Picking the category again reloads the manufacturer list from the database, which now
        ' lacks the deleted device.
        Pick(f5.cbKategorie, "Beamer")
        Assert.Equal({"Sony"}, Texts(f5.cbHersteller))
    End Sub

    <Fact>
    Public Sub AddNewDeviceAppearsInTheDeviceListsAndItsCommandsCanBeSaved()
        Dim file = db.NewDatabase(AddressOf Catalogue)
        Dim frm = OpenWith(file)
        frm.AddNewDeviceToolStripMenuItem.PerformClick()
        Dim f2 = Synora.My.MyProject.Forms.Form2
        Pick(f2.cbKategorie, "Beamer")
        ' cbHex is ticked, so the new device's command type is 1; Form5 and the boot tab check
        ' this later.
        f2.tbHersteller.Text = "Panasonic" : f2.tbTyp.Text = "PT-5" : f2.cbHex.Checked = True
        f2.btnSave.PerformClick()
        Assert.Equal("Device has been saved!", f2.lbDBstate.Text)
        ' The same device again, in other letter case, is refused.
        f2.tbHersteller.Text = "PANASONIC" : f2.tbTyp.Text = "pt-5"
        f2.btnSave.PerformClick()
        Assert.Equal({"Device exists already in this Category! Choose a different Manufacturer or Type."}, d.Messages)
        f2.btnClose.PerformClick()
        ' Exactly one row with this manufacturer shows that the copy with changed letter case was
        ' not written.
        Assert.Equal(1, Scalar(file, "SELECT COUNT(*) FROM Geräte WHERE Hersteller = @p0", "Panasonic"))

        Pick(frm.cbKat1, "Beamer")
        ' The new device sorts between the two existing Beamer devices.
        Assert.Equal({"Epson EB-1", "Panasonic PT-5", "Sony VPL-2"}, Texts(frm.cbDev1))

        frm.ViewCategoriesAndDevicesToolStripMenuItem.PerformClick()
        ' The new device is the last grid row, and its category cell shows the category name.
        Dim last = Synora.My.MyProject.Forms.Form3.GeräteDataGridView.Rows.Cast(Of DataGridViewRow)().Last()
        Assert.Equal("Beamer", last.Cells(0).FormattedValue)
        Synora.My.MyProject.Forms.Form3.Close()

        frm.EditDevicesToolStripMenuItem.PerformClick()
        Dim f5 = Synora.My.MyProject.Forms.Form5
        Pick(f5.cbKategorie, "Beamer")
        Pick(f5.cbHersteller, "Panasonic")
        Pick(f5.cbTyp, "PT-5")
        Assert.True(f5.cbHex.Checked)
        f5.btnEdit.PerformClick()
        f5.tbNameCmd1.Text = "Shutter" : f5.tbCmd1.Text = "53 48"
        f5.btnSave.PerformClick()
        f5.Close()
        PickDevice(frm, 1, "Beamer", "Panasonic PT-5")
        ' Save loads the command just stored in Form5 into the boot tab for port 1.
        frm.btnSave.PerformClick()
        frm.tcSynora.SelectedTab = frm.tpBoot
        frm.cbBoot1.SelectedIndex = 0
        Assert.Equal({"Shutter"}, Texts(frm.cbBootCommand1))
        frm.cbBootCommand1.SelectedIndex = 0
        Assert.Equal("53 48", frm.tbBootCommand1.Text)
        Assert.True(frm.cbxBootHex1.Checked)
    End Sub

    <Fact>
    Public Sub CheckCommandsFromDBFindsTheDevicesAndAsksWhereSeveralMatch()
        Dim frm = OpenWith(db.NewDatabase(
            Sub(con)
                Catalogue(con)
                ' A fourth device in category 3 shares SOURCE 30 with device 2, so that command
                ' matches two devices.
                Device(con, 4, 3, "Yamaha", "RX-1", 0, "Input", "SOURCE 30")
            End Sub))
        frm.tcSynora.SelectedTab = frm.tpBoot
        frm.cbBoot1.SelectedIndex = 0
        frm.tbBootCommand1.Text = "PWR OFF"
        frm.tcSynora.SelectedTab = frm.tpShtd
        frm.cbShtd1.SelectedIndex = 1
        frm.tbShtdCommand1.Text = "MVUP"
        frm.tcSynora.SelectedTab = frm.tpRun
        frm.cbRun1.SelectedIndex = 0
        frm.tbRunCommand1.Text = "PWR OFF"
        frm.tcSynora.SelectedTab = frm.tpGeneral
        ' DeviceChoice must exist before the click, because PerformClick returns only after the
        ' program's question has been answered.
        Using choice As New DeviceChoice("Epson EB-1")
            frm.btnMainCheckfromDB.PerformClick()
            ' Both devices that have PWR OFF are offered for port 1, in Id order.
            Assert.Equal({"Sony VPL-2", "Epson EB-1"}, choice.Shown)
            Assert.Equal("RS-Port 1", choice.Port)
        End Using
        Assert.Empty(d.Messages)
        ' Port 1: the chosen device; port 2: the only device with MVUP, in category Id 3.
        Assert.Equal("Beamer", frm.cbKat1.Text) : Assert.Equal("Epson EB-1", frm.cbDev1.Text)
        ' MVUP belongs only to device 3, so port 2 is filled without asking. Its category is found
        ' by Id 3, although Audio is at list position 1.
        Assert.Equal("Audio", frm.cbKat2.Text) : Assert.Equal("Denon AVR-3", frm.cbDev2.Text)
        Assert.Equal("Power off", frm.cbBootCommand1.Text)
        Assert.Equal("Power off", frm.cbRunCommand1.Text)
        Assert.Equal("Volume up", frm.cbShtdCommand1.Text)
        ' The chosen device has command type 0, so the boot row's hex box stays clear.
        Assert.False(frm.cbxBootHex1.Checked)

        ' Another command that several devices share asks again for port 1: the earlier choice's
        ' place in the other list is not taken over.
        frm.tbBootCommand1.Text = "SOURCE 30"
        Using choice As New DeviceChoice("Epson EB-1")
            frm.btnMainCheckfromDB.PerformClick()
            ' Devices 2 and 4 share SOURCE 30, so the program asks again, and the same device is
            ' chosen.
            Assert.Equal({"Epson EB-1", "Yamaha RX-1"}, choice.Shown)
        End Using
        Assert.Equal("Epson EB-1", frm.cbDev1.Text)
    End Sub

    <Fact>
    Public Sub DBChangeOpensAnotherDatabaseFileAndReloads()
        ' The second file's only device also has Id 1, the same Id as the device loaded from the
        ' first file.
        Dim file2 = db.NewDatabase(
            Sub(con)
                Exec(con, "INSERT INTO Kategorie (Id, KategorieName) VALUES (1, @p0)", "Display")
                Device(con, 1, 1, "Sharp", "XG-7", 0, "Standby", "STBY")
            End Sub)
        Dim frm = OpenWith(db.NewDatabase(AddressOf Catalogue))
        PickDevice(frm, 1, "Beamer", "Sony VPL-2")
        frm.btnSave.PerformClick()
        ' The window opens only from the debug group, which the program keeps hidden.
        frm.gbDebug.Visible = True : frm.Button11.Visible = True
        frm.Button11.PerformClick()
        Dim dc = Synora.My.MyProject.Forms.DB_Change
        d.FileName = file2
        dc.OpenNewDbToolStripMenuItem.PerformClick()
        ' The program shows the chosen path in a message box, which d records.
        Assert.Equal({file2}, d.Messages)
        dc.Button1.PerformClick()
        Assert.False(dc.Visible)
        ' After Button1, the window is hidden and the main window shows and lists the new file's
        ' contents.
        Assert.Equal(file2, frm.TextBox6.Text)
        Assert.Equal({"Display"}, Texts(frm.cbKat1))
        ' The new file's device has the Id of the one loaded before; its own commands load.
        PickDevice(frm, 1, "Display", "Sharp XG-7")
        frm.btnSave.PerformClick()
        frm.tcSynora.SelectedTab = frm.tpBoot
        frm.cbBoot1.SelectedIndex = 0
        ' Only the new file's command appears, not the commands of the first file's device with
        ' the same Id.
        Assert.Equal({"Standby"}, Texts(frm.cbBootCommand1))
    End Sub

    <Fact>
    Public Sub AChosenDatabaseFileThatIsGoneGivesTheProgramsMessage()
        ' Clearing the default instance makes the next access build a new Start window, which
        ' reads DBPfad while it loads.
        Synora.My.MyProject.Forms.Start = Nothing
        Synora.My.MySettings.Default("DBPfad") = db.MissingFile()
        Dim frm = Synora.My.MyProject.Forms.Start
        frm.Show()
        ' DoEvents processes pending messages, so a message box raised after Show is answered
        ' before the assertions run.
        Application.DoEvents()
        Assert.Equal({"Database file not found! Please choose a new file."}, d.Messages)
        ' With no file loaded, editing and Save stay disabled, while the menu used to choose a new
        ' file stays enabled.
        Assert.False(frm.EditDatabaseToolStripMenuItem.Enabled Or frm.btnSave.Enabled)
        Assert.True(frm.SettingsToolStripMenuItem.Enabled)
    End Sub
End Class
