' Reads device and command data from the SQL Server database named in
' My.Settings.DBConnectionString and pushes it into controls on the Start and Form5 forms and into
' device state held outside this module. Each loader comes in four near-identical copies, one per
' device slot 1 to 4. The cb loaders bind a category's devices to cbDevN. The HexAscii loaders set
' DeviceNCmdType and the hex checkbox. The CmdCombobox loaders copy twenty command names and
' twenty command strings into DeviceNCmdName and DeviceNCmd before listing the commands. Lookups
' refill whole typed tables on Start.SynoraDB through its table adapters and then find the device
' row by IDGerät, while Detach releases pooled connections for the same connection string.
Imports System.Data.SqlClient

Module DBModul

	''' <summary>
	''' Never opens a connection: the throwaway SqlConnection only carries the connection string so
	''' that ClearPool can tell which pool to empty, and Close on an unopened connection does
	''' nothing.
	''' </summary>
	Public Sub Detach()
		Dim con As New SqlConnection
		con.ConnectionString = My.Settings.DBConnectionString
		con.Close()
		' ClearPool discards the idle pooled physical connections for this exact connection string
		' and marks connections still in use to be discarded when they are returned, so afterwards
		' the client keeps no pooled sessions open for that string.
		SqlConnection.ClearPool(con)
		con.Dispose()
	End Sub


	''' <summary>
	''' Binds Start.cbDev1 to every Geräte row whose KategorieNr equals Value, showing manufacturer
	''' plus type and yielding Id as SelectedValue. Each call builds a fresh DataSet, so a rebound
	''' list never keeps rows from an earlier category.
	''' </summary>
	Public Sub LoadDevice1cb(Value As Integer)
		Dim da As New SqlDataAdapter
		Dim con As New SqlConnection
		Dim cmd As New SqlCommand
		Dim ds As New DataSet


		con.ConnectionString = My.Settings.DBConnectionString
		' The display text is Hersteller, a space, then Typ, e.g. 'ABC' and '100' give 'ABC 100';
		' under SQL Server's default CONCAT_NULL_YIELDS_NULL setting a NULL in either column makes
		' fullname NULL, which shows as a blank entry.
		cmd.CommandText = "SELECT Id, Hersteller + ' ' + Typ AS fullname  FROM Geräte Where KategorieNr=@KN"
		cmd.Connection = con
		' AddWithValue infers an int parameter from Value, and SqlClient matches the name KN
		' without its @ to @KN in the query text.
		cmd.Parameters.AddWithValue("KN", Value)

		da.SelectCommand = cmd

		' Fill opens the closed connection itself and closes it again afterwards, which is why con
		' is never opened here; naming the table Geräte lets it be fetched by name below.
		da.Fill(ds, "Geräte")
		' A DataTable set as DataSource is displayed through its DefaultView, so sorting the view
		' orders the combo items alphabetically by fullname rather than by Id; Tables(0) and
		' Tables("Geräte") are the same, only table in ds.
		ds.Tables(0).DefaultView.Sort = "fullname"

		With Start.cbDev1
			.DataSource = ds.Tables("Geräte")
			.DisplayMember = "fullname"
			.ValueMember = "Id"
			' Selects the first device in sorted order when the category has any; for an empty
			' category the list stays empty with no selection.
			If .Items.Count > 0 Then .SelectedIndex = 0
		End With

	End Sub
	''' <summary>
	''' Same as LoadDevice1cb, but binds Start.cbDev2.
	''' </summary>
	Public Sub LoadDevice2cb(Value As Integer)
		Dim da As New SqlDataAdapter
		Dim con As New SqlConnection
		Dim cmd As New SqlCommand
		Dim ds As New DataSet


		con.ConnectionString = My.Settings.DBConnectionString
		cmd.CommandText = "SELECT Id, Hersteller + ' ' + Typ AS fullname  FROM Geräte Where KategorieNr=@KN"
		cmd.Connection = con
		cmd.Parameters.AddWithValue("KN", Value)

		da.SelectCommand = cmd

		da.Fill(ds, "Geräte")
		ds.Tables(0).DefaultView.Sort = "fullname"

		With Start.cbDev2
			.DataSource = ds.Tables("Geräte")
			.DisplayMember = "fullname"
			.ValueMember = "Id"
			If .Items.Count > 0 Then .SelectedIndex = 0
		End With

	End Sub
	''' <summary>
	''' Same as LoadDevice1cb, but binds Start.cbDev3.
	''' </summary>
	Public Sub LoadDevice3cb(Value As Integer)
		Dim da As New SqlDataAdapter
		Dim con As New SqlConnection
		Dim cmd As New SqlCommand
		Dim ds As New DataSet


		con.ConnectionString = My.Settings.DBConnectionString
		cmd.CommandText = "SELECT Id, Hersteller + ' ' + Typ AS fullname  FROM Geräte Where KategorieNr=@KN"
		cmd.Connection = con
		cmd.Parameters.AddWithValue("KN", Value)

		da.SelectCommand = cmd

		da.Fill(ds, "Geräte")
		ds.Tables(0).DefaultView.Sort = "fullname"

		With Start.cbDev3
			.DataSource = ds.Tables("Geräte")
			.DisplayMember = "fullname"
			.ValueMember = "Id"
			If .Items.Count > 0 Then .SelectedIndex = 0
		End With

	End Sub
	''' <summary>
	''' Same as LoadDevice1cb, but binds Start.cbDev4.
	''' </summary>
	Public Sub LoadDevice4cb(Value As Integer)
		Dim da As New SqlDataAdapter
		Dim con As New SqlConnection
		Dim cmd As New SqlCommand
		Dim ds As New DataSet


		con.ConnectionString = My.Settings.DBConnectionString
		cmd.CommandText = "SELECT Id, Hersteller + ' ' + Typ AS fullname  FROM Geräte Where KategorieNr=@KN"
		cmd.Connection = con
		cmd.Parameters.AddWithValue("KN", Value)

		da.SelectCommand = cmd

		da.Fill(ds, "Geräte")
		ds.Tables(0).DefaultView.Sort = "fullname"

		With Start.cbDev4
			.DataSource = ds.Tables("Geräte")
			.DisplayMember = "fullname"
			.ValueMember = "Id"
			If .Items.Count > 0 Then .SelectedIndex = 0
		End With

	End Sub
	''' <summary>
	''' Sets Device1CmdType from the BefehleTyp row of device Value and mirrors it on
	''' Start.cbHexDev1 and Start.cbRS1Type. Device1CmdType is declared outside this method, so code
	''' that reads it afterwards sees the type of whichever device was last loaded for slot 1.
	''' </summary>
	Public Sub LoadDevice1HexAscii(Value As Integer)
		Dim da As New SqlDataAdapter
		Dim con As New SqlConnection
		Dim cmd As New SqlCommand
		Dim ds As New DataSet

		con.ConnectionString = My.Settings.DBConnectionString
		cmd.CommandText = "SELECT * FROM BefehleTyp Where IDGerät=@Id"
		cmd.Connection = con
		cmd.Parameters.AddWithValue("Id", Value)

		da.SelectCommand = cmd

		da.Fill(ds, "BefehleTyp")

		' Reloads the entire BefehleTyp table of Start.SynoraDB so the Find below sees rows added
		' since the last load; the cost grows with the size of the table, not with one device.
		Start.BefehleTypTableAdapter.Fill(Start.SynoraDB.BefehleTyp)
		' FindByIDGerät looks the row up by primary key and returns Nothing when device Value has
		' no BefehleTyp row, in which case the member access inside this With throws, so callers
		' need such a row to exist.
		With Start.SynoraDB.BefehleTyp.FindByIDGerät(Value)
			If Not .IsBefehleTypNull Then
				Device1CmdType = .BefehleTyp
			Else
				' A NULL type becomes 2, which matches neither branch below, so the hex checkbox
				' and the RS type selection keep whatever state they had before.
				Device1CmdType = 2
			End If
		End With
		' Only 0 and 1 change the controls: 0 unchecks cbHexDev1 and selects the first cbRS1Type
		' entry, 1 checks it and selects the second, keeping the two controls in step.
		If Device1CmdType = 0 Then
			Start.cbHexDev1.Checked = False
			Start.cbRS1Type.SelectedIndex = 0
		End If
		If Device1CmdType = 1 Then
			Start.cbHexDev1.Checked = True
			Start.cbRS1Type.SelectedIndex = 1
		End If
		' The RS type box is locked on every path, including type 2 where its selection was left
		' unchanged.
		Start.cbRS1Type.Enabled = False

	End Sub
	''' <summary>
	''' Same as LoadDevice1HexAscii, for Device2CmdType, cbHexDev2 and cbRS2Type.
	''' </summary>
	Public Sub LoadDevice2HexAscii(Value As Integer)
		Dim da As New SqlDataAdapter
		Dim con As New SqlConnection
		Dim cmd As New SqlCommand
		Dim ds As New DataSet

		con.ConnectionString = My.Settings.DBConnectionString
		cmd.CommandText = "SELECT * FROM BefehleTyp Where IDGerät=@Id"
		cmd.Connection = con
		cmd.Parameters.AddWithValue("Id", Value)

		da.SelectCommand = cmd

		da.Fill(ds, "BefehleTyp")

		Start.BefehleTypTableAdapter.Fill(Start.SynoraDB.BefehleTyp)
		With Start.SynoraDB.BefehleTyp.FindByIDGerät(Value)
			If Not .IsBefehleTypNull Then
				Device2CmdType = .BefehleTyp
			Else
				Device2CmdType = 2
			End If
		End With
		If Device2CmdType = 0 Then
			Start.cbHexDev2.Checked = False
			Start.cbRS2Type.SelectedIndex = 0
		End If
		If Device2CmdType = 1 Then
			Start.cbHexDev2.Checked = True
			Start.cbRS2Type.SelectedIndex = 1
		End If
		Start.cbRS2Type.Enabled = False

	End Sub
	''' <summary>
	''' Like LoadDevice1HexAscii for Device3CmdType and cbHexDev3, but no RS type combo box is
	''' touched, so only the checkbox reflects types 0 and 1.
	''' </summary>
	Public Sub LoadDevice3HexAscii(Value As Integer)
		Dim da As New SqlDataAdapter
		Dim con As New SqlConnection
		Dim cmd As New SqlCommand
		Dim ds As New DataSet

		con.ConnectionString = My.Settings.DBConnectionString
		cmd.CommandText = "SELECT * FROM BefehleTyp Where IDGerät=@Id"
		cmd.Connection = con
		cmd.Parameters.AddWithValue("Id", Value)

		da.SelectCommand = cmd

		da.Fill(ds, "BefehleTyp")

		Start.BefehleTypTableAdapter.Fill(Start.SynoraDB.BefehleTyp)
		With Start.SynoraDB.BefehleTyp.FindByIDGerät(Value)
			If Not .IsBefehleTypNull Then
				Device3CmdType = .BefehleTyp
			Else
				Device3CmdType = 2
			End If
		End With
		If Device3CmdType = 0 Then
			Start.cbHexDev3.Checked = False
		End If
		If Device3CmdType = 1 Then
			Start.cbHexDev3.Checked = True
		End If
	End Sub
	''' <summary>
	''' Like LoadDevice1HexAscii for Device4CmdType and cbHexDev4, again without any RS type combo
	''' box.
	''' </summary>
	Public Sub LoadDevice4HexAscii(Value As Integer)
		Dim da As New SqlDataAdapter
		Dim con As New SqlConnection
		Dim cmd As New SqlCommand
		Dim ds As New DataSet

		con.ConnectionString = My.Settings.DBConnectionString
		cmd.CommandText = "SELECT * FROM BefehleTyp Where IDGerät=@Id"
		cmd.Connection = con
		cmd.Parameters.AddWithValue("Id", Value)

		da.SelectCommand = cmd

		da.Fill(ds, "BefehleTyp")

		Start.BefehleTypTableAdapter.Fill(Start.SynoraDB.BefehleTyp)
		With Start.SynoraDB.BefehleTyp.FindByIDGerät(Value)
			If Not .IsBefehleTypNull Then
				Device4CmdType = .BefehleTyp
			Else
				Device4CmdType = 2
			End If
		End With
		If Device4CmdType = 0 Then
			Start.cbHexDev4.Checked = False
		End If
		If Device4CmdType = 1 Then
			Start.cbHexDev4.Checked = True
		End If
	End Sub
	''' <summary>
	''' Copies the twenty NameBefehl columns of device Value into Device1CmdName and the twenty
	''' Befehl columns into Device1Cmd, index i holding column i+1, then lists the commands in cb.
	''' Both arrays must accept indices 0 to 19. cb is typed Object, so Items.Clear and Items.Insert
	''' are bound late at run time and any control with such an Items collection works; the names
	''' are stored but not put into cb.
	''' </summary>
	Public Sub LoadDevice1CmdCombobox(Value As Integer, cb As Object)
		Dim da As New SqlDataAdapter
		Dim con As New SqlConnection
		Dim cmd As New SqlCommand
		Dim ds As New DataSet

		con.ConnectionString = My.Settings.DBConnectionString
		cmd.CommandText = "SELECT * FROM BefehleName Where IDGerät=@Id"
		cmd.Connection = con
		cmd.Parameters.AddWithValue("Id", Value)

		da.SelectCommand = cmd

		da.Fill(ds, "Befehlename")

		' Both typed tables are reloaded in full before the lookups so each Find sees current
		' data; the device needs a row in BefehleName and in Befehle, otherwise the With on a
		' Nothing row throws.
		Start.BefehleNameTableAdapter.Fill(Start.SynoraDB.BefehleName)
		Start.BefehleTableAdapter.Fill(Start.SynoraDB.Befehle)

		With Start.SynoraDB.BefehleName.FindByIDGerät(Value)
			' Each NULL column becomes an empty string, so every slot of the array is overwritten
			' and nothing survives from a device loaded earlier.
			If Not .IsNameBefehl1Null Then
				Device1CmdName(0) = .NameBefehl1
			Else
				Device1CmdName(0) = ""
			End If
			If Not .IsNameBefehl2Null Then
				Device1CmdName(1) = .NameBefehl2
			Else
				Device1CmdName(1) = ""
			End If
			If Not .IsNameBefehl3Null Then
				Device1CmdName(2) = .NameBefehl3
			Else
				Device1CmdName(2) = ""
			End If
			If Not .IsNameBefehl4Null Then
				Device1CmdName(3) = .NameBefehl4
			Else
				Device1CmdName(3) = ""
			End If
			If Not .IsNameBefehl5Null Then
				Device1CmdName(4) = .NameBefehl5
			Else
				Device1CmdName(4) = ""
			End If
			If Not .IsNameBefehl6Null Then
				Device1CmdName(5) = .NameBefehl6
			Else
				Device1CmdName(5) = ""
			End If
			If Not .IsNameBefehl7Null Then
				Device1CmdName(6) = .NameBefehl7
			Else
				Device1CmdName(6) = ""
			End If
			If Not .IsNameBefehl8Null Then
				Device1CmdName(7) = .NameBefehl8
			Else
				Device1CmdName(7) = ""
			End If
			If Not .IsNameBefehl9Null Then
				Device1CmdName(8) = .NameBefehl9
			Else
				Device1CmdName(8) = ""
			End If
			If Not .IsNameBefehl10Null Then
				Device1CmdName(9) = .NameBefehl10
			Else
				Device1CmdName(9) = ""
			End If
			If Not .IsNameBefehl11Null Then
				Device1CmdName(10) = .NameBefehl11
			Else
				Device1CmdName(10) = ""
			End If
			If Not .IsNameBefehl12Null Then
				Device1CmdName(11) = .NameBefehl12
			Else
				Device1CmdName(11) = ""
			End If
			If Not .IsNameBefehl13Null Then
				Device1CmdName(12) = .NameBefehl13
			Else
				Device1CmdName(12) = ""
			End If
			If Not .IsNameBefehl14Null Then
				Device1CmdName(13) = .NameBefehl14
			Else
				Device1CmdName(13) = ""
			End If
			If Not .IsNameBefehl15Null Then
				Device1CmdName(14) = .NameBefehl15
			Else
				Device1CmdName(14) = ""
			End If
			If Not .IsNameBefehl16Null Then
				Device1CmdName(15) = .NameBefehl16
			Else
				Device1CmdName(15) = ""
			End If
			If Not .IsNameBefehl17Null Then
				Device1CmdName(16) = .NameBefehl17
			Else
				Device1CmdName(16) = ""
			End If
			If Not .IsNameBefehl18Null Then
				Device1CmdName(17) = .NameBefehl18
			Else
				Device1CmdName(17) = ""
			End If
			If Not .IsNameBefehl19Null Then
				Device1CmdName(18) = .NameBefehl19
			Else
				Device1CmdName(18) = ""
			End If
			If Not .IsNameBefehl20Null Then
				Device1CmdName(19) = .NameBefehl20
			Else
				Device1CmdName(19) = ""
			End If

		End With



		' Command strings come from a separate Befehle row keyed by the same IDGerät, and they
		' pair up by index with the names read above.
		With Start.SynoraDB.Befehle.FindByIDGerät(Value)

			If Not .IsBefehl1Null Then
				Device1Cmd(0) = .Befehl1
			Else
				Device1Cmd(0) = ""
			End If
			If Not .IsBefehl2Null Then
				Device1Cmd(1) = .Befehl2
			Else
				Device1Cmd(1) = ""
			End If
			If Not .IsBefehl3Null Then
				Device1Cmd(2) = .Befehl3
			Else
				Device1Cmd(2) = ""
			End If
			If Not .IsBefehl4Null Then
				Device1Cmd(3) = .Befehl4
			Else
				Device1Cmd(3) = ""
			End If
			If Not .IsBefehl5Null Then
				Device1Cmd(4) = .Befehl5
			Else
				Device1Cmd(4) = ""
			End If
			If Not .IsBefehl6Null Then
				Device1Cmd(5) = .Befehl6
			Else
				Device1Cmd(5) = ""
			End If
			If Not .IsBefehl7Null Then
				Device1Cmd(6) = .Befehl7
			Else
				Device1Cmd(6) = ""
			End If
			If Not .IsBefehl8Null Then
				Device1Cmd(7) = .Befehl8
			Else
				Device1Cmd(7) = ""
			End If
			If Not .IsBefehl9Null Then
				Device1Cmd(8) = .Befehl9
			Else
				Device1Cmd(8) = ""
			End If
			If Not .IsBefehl10Null Then
				Device1Cmd(9) = .Befehl10
			Else
				Device1Cmd(9) = ""
			End If
			If Not .IsBefehl11Null Then
				Device1Cmd(10) = .Befehl11
			Else
				Device1Cmd(10) = ""
			End If
			If Not .IsBefehl12Null Then
				Device1Cmd(11) = .Befehl12
			Else
				Device1Cmd(11) = ""
			End If
			If Not .IsBefehl13Null Then
				Device1Cmd(12) = .Befehl13
			Else
				Device1Cmd(12) = ""
			End If
			If Not .IsBefehl14Null Then
				Device1Cmd(13) = .Befehl14
			Else
				Device1Cmd(13) = ""
			End If
			If Not .IsBefehl15Null Then
				Device1Cmd(14) = .Befehl15
			Else
				Device1Cmd(14) = ""
			End If
			If Not .IsBefehl16Null Then
				Device1Cmd(15) = .Befehl16
			Else
				Device1Cmd(15) = ""
			End If
			If Not .IsBefehl17Null Then
				Device1Cmd(16) = .Befehl17
			Else
				Device1Cmd(16) = ""
			End If
			If Not .IsBefehl18Null Then
				Device1Cmd(17) = .Befehl18
			Else
				Device1Cmd(17) = ""
			End If
			If Not .IsBefehl19Null Then
				Device1Cmd(18) = .Befehl19
			Else
				Device1Cmd(18) = ""
			End If
			If Not .IsBefehl20Null Then
				Device1Cmd(19) = .Befehl20
			Else
				Device1Cmd(19) = ""
			End If
		End With

		' Clearing first makes cb show only this device's commands.
		cb.Items.Clear()
		' Only the leading run of non-empty commands is listed: for Befehl1 'A', Befehl2 'B' and
		' Befehl3 NULL the items are 'A' and 'B', and nothing from Befehl4 onward is shown even if
		' it is set.
		For c As Integer = 0 To 19 Step 1
			If Device1Cmd(c) <> "" Then
				' Because listing stops at the first gap, c always equals the current item count,
				' so inserting at c appends the commands in order.
				cb.Items.Insert(c, Device1Cmd(c))
			Else
				' Setting the loop variable to its upper bound makes Next step it to 20, which
				' ends the loop at the first empty command.
				c = 19
			End If
		Next


	End Sub
	''' <summary>
	''' Same as LoadDevice1CmdCombobox, filling Device2CmdName and Device2Cmd and listing Device2Cmd
	''' in cb.
	''' </summary>
	Public Sub LoadDevice2CmdCombobox(Value As Integer, cb As Object)
		Dim da As New SqlDataAdapter
		Dim con As New SqlConnection
		Dim cmd As New SqlCommand
		Dim ds As New DataSet

		con.ConnectionString = My.Settings.DBConnectionString
		cmd.CommandText = "SELECT * FROM BefehleName Where IDGerät=@Id"
		cmd.Connection = con
		cmd.Parameters.AddWithValue("Id", Value)

		da.SelectCommand = cmd

		da.Fill(ds, "Befehlename")

		Start.BefehleNameTableAdapter.Fill(Start.SynoraDB.BefehleName)
		Start.BefehleTableAdapter.Fill(Start.SynoraDB.Befehle)

		With Start.SynoraDB.BefehleName.FindByIDGerät(Value)
			If Not .IsNameBefehl1Null Then
				Device2CmdName(0) = .NameBefehl1
			Else
				Device2CmdName(0) = ""
			End If
			If Not .IsNameBefehl2Null Then
				Device2CmdName(1) = .NameBefehl2
			Else
				Device2CmdName(1) = ""
			End If
			If Not .IsNameBefehl3Null Then
				Device2CmdName(2) = .NameBefehl3
			Else
				Device2CmdName(2) = ""
			End If
			If Not .IsNameBefehl4Null Then
				Device2CmdName(3) = .NameBefehl4
			Else
				Device2CmdName(3) = ""
			End If
			If Not .IsNameBefehl5Null Then
				Device2CmdName(4) = .NameBefehl5
			Else
				Device2CmdName(4) = ""
			End If
			If Not .IsNameBefehl6Null Then
				Device2CmdName(5) = .NameBefehl6
			Else
				Device2CmdName(5) = ""
			End If
			If Not .IsNameBefehl7Null Then
				Device2CmdName(6) = .NameBefehl7
			Else
				Device2CmdName(6) = ""
			End If
			If Not .IsNameBefehl8Null Then
				Device2CmdName(7) = .NameBefehl8
			Else
				Device2CmdName(7) = ""
			End If
			If Not .IsNameBefehl9Null Then
				Device2CmdName(8) = .NameBefehl9
			Else
				Device2CmdName(8) = ""
			End If
			If Not .IsNameBefehl10Null Then
				Device2CmdName(9) = .NameBefehl10
			Else
				Device2CmdName(9) = ""
			End If
			If Not .IsNameBefehl11Null Then
				Device2CmdName(10) = .NameBefehl11
			Else
				Device2CmdName(10) = ""
			End If
			If Not .IsNameBefehl12Null Then
				Device2CmdName(11) = .NameBefehl12
			Else
				Device2CmdName(11) = ""
			End If
			If Not .IsNameBefehl13Null Then
				Device2CmdName(12) = .NameBefehl13
			Else
				Device2CmdName(12) = ""
			End If
			If Not .IsNameBefehl14Null Then
				Device2CmdName(13) = .NameBefehl14
			Else
				Device2CmdName(13) = ""
			End If
			If Not .IsNameBefehl15Null Then
				Device2CmdName(14) = .NameBefehl15
			Else
				Device2CmdName(14) = ""
			End If
			If Not .IsNameBefehl16Null Then
				Device2CmdName(15) = .NameBefehl16
			Else
				Device2CmdName(15) = ""
			End If
			If Not .IsNameBefehl17Null Then
				Device2CmdName(16) = .NameBefehl17
			Else
				Device2CmdName(16) = ""
			End If
			If Not .IsNameBefehl18Null Then
				Device2CmdName(17) = .NameBefehl18
			Else
				Device2CmdName(17) = ""
			End If
			If Not .IsNameBefehl19Null Then
				Device2CmdName(18) = .NameBefehl19
			Else
				Device2CmdName(18) = ""
			End If
			If Not .IsNameBefehl20Null Then
				Device2CmdName(19) = .NameBefehl20
			Else
				Device2CmdName(19) = ""
			End If

		End With
		With Start.SynoraDB.Befehle.FindByIDGerät(Value)

			If Not .IsBefehl1Null Then
				Device2Cmd(0) = .Befehl1
			Else
				Device2Cmd(0) = ""
			End If
			If Not .IsBefehl2Null Then
				Device2Cmd(1) = .Befehl2
			Else
				Device2Cmd(1) = ""
			End If
			If Not .IsBefehl3Null Then
				Device2Cmd(2) = .Befehl3
			Else
				Device2Cmd(2) = ""
			End If
			If Not .IsBefehl4Null Then
				Device2Cmd(3) = .Befehl4
			Else
				Device2Cmd(3) = ""
			End If
			If Not .IsBefehl5Null Then
				Device2Cmd(4) = .Befehl5
			Else
				Device2Cmd(4) = ""
			End If
			If Not .IsBefehl6Null Then
				Device2Cmd(5) = .Befehl6
			Else
				Device2Cmd(5) = ""
			End If
			If Not .IsBefehl7Null Then
				Device2Cmd(6) = .Befehl7
			Else
				Device2Cmd(6) = ""
			End If
			If Not .IsBefehl8Null Then
				Device2Cmd(7) = .Befehl8
			Else
				Device2Cmd(7) = ""
			End If
			If Not .IsBefehl9Null Then
				Device2Cmd(8) = .Befehl9
			Else
				Device2Cmd(8) = ""
			End If
			If Not .IsBefehl10Null Then
				Device2Cmd(9) = .Befehl10
			Else
				Device2Cmd(9) = ""
			End If
			If Not .IsBefehl11Null Then
				Device2Cmd(10) = .Befehl11
			Else
				Device2Cmd(10) = ""
			End If
			If Not .IsBefehl12Null Then
				Device2Cmd(11) = .Befehl12
			Else
				Device2Cmd(11) = ""
			End If
			If Not .IsBefehl13Null Then
				Device2Cmd(12) = .Befehl13
			Else
				Device2Cmd(12) = ""
			End If
			If Not .IsBefehl14Null Then
				Device2Cmd(13) = .Befehl14
			Else
				Device2Cmd(13) = ""
			End If
			If Not .IsBefehl15Null Then
				Device2Cmd(14) = .Befehl15
			Else
				Device2Cmd(14) = ""
			End If
			If Not .IsBefehl16Null Then
				Device2Cmd(15) = .Befehl16
			Else
				Device2Cmd(15) = ""
			End If
			If Not .IsBefehl17Null Then
				Device2Cmd(16) = .Befehl17
			Else
				Device2Cmd(16) = ""
			End If
			If Not .IsBefehl18Null Then
				Device2Cmd(17) = .Befehl18
			Else
				Device2Cmd(17) = ""
			End If
			If Not .IsBefehl19Null Then
				Device2Cmd(18) = .Befehl19
			Else
				Device2Cmd(18) = ""
			End If
			If Not .IsBefehl20Null Then
				Device2Cmd(19) = .Befehl20
			Else
				Device2Cmd(19) = ""
			End If
		End With

		cb.Items.Clear()
		For c As Integer = 0 To 19 Step 1
			If Device2Cmd(c) <> "" Then
				cb.Items.Insert(c, Device2Cmd(c))
			Else
				c = 19
			End If
		Next


	End Sub
	''' <summary>
	''' Same as LoadDevice1CmdCombobox, filling Device3CmdName and Device3Cmd and listing Device3Cmd
	''' in cb.
	''' </summary>
	Public Sub LoadDevice3CmdCombobox(Value As Integer, cb As Object)
		Dim da As New SqlDataAdapter
		Dim con As New SqlConnection
		Dim cmd As New SqlCommand
		Dim ds As New DataSet

		con.ConnectionString = My.Settings.DBConnectionString
		cmd.CommandText = "SELECT * FROM BefehleName Where IDGerät=@Id"
		cmd.Connection = con
		cmd.Parameters.AddWithValue("Id", Value)

		da.SelectCommand = cmd

		da.Fill(ds, "Befehlename")

		Start.BefehleNameTableAdapter.Fill(Start.SynoraDB.BefehleName)
		Start.BefehleTableAdapter.Fill(Start.SynoraDB.Befehle)

		With Start.SynoraDB.BefehleName.FindByIDGerät(Value)
			If Not .IsNameBefehl1Null Then
				Device3CmdName(0) = .NameBefehl1
			Else
				Device3CmdName(0) = ""
			End If
			If Not .IsNameBefehl2Null Then
				Device3CmdName(1) = .NameBefehl2
			Else
				Device3CmdName(1) = ""
			End If
			If Not .IsNameBefehl3Null Then
				Device3CmdName(2) = .NameBefehl3
			Else
				Device3CmdName(2) = ""
			End If
			If Not .IsNameBefehl4Null Then
				Device3CmdName(3) = .NameBefehl4
			Else
				Device3CmdName(3) = ""
			End If
			If Not .IsNameBefehl5Null Then
				Device3CmdName(4) = .NameBefehl5
			Else
				Device3CmdName(4) = ""
			End If
			If Not .IsNameBefehl6Null Then
				Device3CmdName(5) = .NameBefehl6
			Else
				Device3CmdName(5) = ""
			End If
			If Not .IsNameBefehl7Null Then
				Device3CmdName(6) = .NameBefehl7
			Else
				Device3CmdName(6) = ""
			End If
			If Not .IsNameBefehl8Null Then
				Device3CmdName(7) = .NameBefehl8
			Else
				Device3CmdName(7) = ""
			End If
			If Not .IsNameBefehl9Null Then
				Device3CmdName(8) = .NameBefehl9
			Else
				Device3CmdName(8) = ""
			End If
			If Not .IsNameBefehl10Null Then
				Device3CmdName(9) = .NameBefehl10
			Else
				Device3CmdName(9) = ""
			End If
			If Not .IsNameBefehl11Null Then
				Device3CmdName(10) = .NameBefehl11
			Else
				Device3CmdName(10) = ""
			End If
			If Not .IsNameBefehl12Null Then
				Device3CmdName(11) = .NameBefehl12
			Else
				Device3CmdName(11) = ""
			End If
			If Not .IsNameBefehl13Null Then
				Device3CmdName(12) = .NameBefehl13
			Else
				Device3CmdName(12) = ""
			End If
			If Not .IsNameBefehl14Null Then
				Device3CmdName(13) = .NameBefehl14
			Else
				Device3CmdName(13) = ""
			End If
			If Not .IsNameBefehl15Null Then
				Device3CmdName(14) = .NameBefehl15
			Else
				Device3CmdName(14) = ""
			End If
			If Not .IsNameBefehl16Null Then
				Device3CmdName(15) = .NameBefehl16
			Else
				Device3CmdName(15) = ""
			End If
			If Not .IsNameBefehl17Null Then
				Device3CmdName(16) = .NameBefehl17
			Else
				Device3CmdName(16) = ""
			End If
			If Not .IsNameBefehl18Null Then
				Device3CmdName(17) = .NameBefehl18
			Else
				Device3CmdName(17) = ""
			End If
			If Not .IsNameBefehl19Null Then
				Device3CmdName(18) = .NameBefehl19
			Else
				Device3CmdName(18) = ""
			End If
			If Not .IsNameBefehl20Null Then
				Device3CmdName(19) = .NameBefehl20
			Else
				Device3CmdName(19) = ""
			End If

		End With
		With Start.SynoraDB.Befehle.FindByIDGerät(Value)

			If Not .IsBefehl1Null Then
				Device3Cmd(0) = .Befehl1
			Else
				Device3Cmd(0) = ""
			End If
			If Not .IsBefehl2Null Then
				Device3Cmd(1) = .Befehl2
			Else
				Device3Cmd(1) = ""
			End If
			If Not .IsBefehl3Null Then
				Device3Cmd(2) = .Befehl3
			Else
				Device3Cmd(2) = ""
			End If
			If Not .IsBefehl4Null Then
				Device3Cmd(3) = .Befehl4
			Else
				Device3Cmd(3) = ""
			End If
			If Not .IsBefehl5Null Then
				Device3Cmd(4) = .Befehl5
			Else
				Device3Cmd(4) = ""
			End If
			If Not .IsBefehl6Null Then
				Device3Cmd(5) = .Befehl6
			Else
				Device3Cmd(5) = ""
			End If
			If Not .IsBefehl7Null Then
				Device3Cmd(6) = .Befehl7
			Else
				Device3Cmd(6) = ""
			End If
			If Not .IsBefehl8Null Then
				Device3Cmd(7) = .Befehl8
			Else
				Device3Cmd(7) = ""
			End If
			If Not .IsBefehl9Null Then
				Device3Cmd(8) = .Befehl9
			Else
				Device3Cmd(8) = ""
			End If
			If Not .IsBefehl10Null Then
				Device3Cmd(9) = .Befehl10
			Else
				Device3Cmd(9) = ""
			End If
			If Not .IsBefehl11Null Then
				Device3Cmd(10) = .Befehl11
			Else
				Device3Cmd(10) = ""
			End If
			If Not .IsBefehl12Null Then
				Device3Cmd(11) = .Befehl12
			Else
				Device3Cmd(11) = ""
			End If
			If Not .IsBefehl13Null Then
				Device3Cmd(12) = .Befehl13
			Else
				Device3Cmd(12) = ""
			End If
			If Not .IsBefehl14Null Then
				Device3Cmd(13) = .Befehl14
			Else
				Device3Cmd(13) = ""
			End If
			If Not .IsBefehl15Null Then
				Device3Cmd(14) = .Befehl15
			Else
				Device3Cmd(14) = ""
			End If
			If Not .IsBefehl16Null Then
				Device3Cmd(15) = .Befehl16
			Else
				Device3Cmd(15) = ""
			End If
			If Not .IsBefehl17Null Then
				Device3Cmd(16) = .Befehl17
			Else
				Device3Cmd(16) = ""
			End If
			If Not .IsBefehl18Null Then
				Device3Cmd(17) = .Befehl18
			Else
				Device3Cmd(17) = ""
			End If
			If Not .IsBefehl19Null Then
				Device3Cmd(18) = .Befehl19
			Else
				Device3Cmd(18) = ""
			End If
			If Not .IsBefehl20Null Then
				Device3Cmd(19) = .Befehl20
			Else
				Device3Cmd(19) = ""
			End If
		End With

		cb.Items.Clear()
		For c As Integer = 0 To 19 Step 1
			If Device3Cmd(c) <> "" Then
				cb.Items.Insert(c, Device3Cmd(c))
			Else
				c = 19
			End If
		Next
	End Sub
	''' <summary>
	''' Same as LoadDevice1CmdCombobox, filling Device4CmdName and Device4Cmd and listing Device4Cmd
	''' in cb.
	''' </summary>
	Public Sub LoadDevice4CmdCombobox(Value As Integer, cb As Object)
		Dim da As New SqlDataAdapter
		Dim con As New SqlConnection
		Dim cmd As New SqlCommand
		Dim ds As New DataSet

		con.ConnectionString = My.Settings.DBConnectionString
		cmd.CommandText = "SELECT * FROM BefehleName Where IDGerät=@Id"
		cmd.Connection = con
		cmd.Parameters.AddWithValue("Id", Value)

		da.SelectCommand = cmd

		da.Fill(ds, "Befehlename")

		Start.BefehleNameTableAdapter.Fill(Start.SynoraDB.BefehleName)
		Start.BefehleTableAdapter.Fill(Start.SynoraDB.Befehle)

		With Start.SynoraDB.BefehleName.FindByIDGerät(Value)
			If Not .IsNameBefehl1Null Then
				Device4CmdName(0) = .NameBefehl1
			Else
				Device4CmdName(0) = ""
			End If
			If Not .IsNameBefehl2Null Then
				Device4CmdName(1) = .NameBefehl2
			Else
				Device4CmdName(1) = ""
			End If
			If Not .IsNameBefehl3Null Then
				Device4CmdName(2) = .NameBefehl3
			Else
				Device4CmdName(2) = ""
			End If
			If Not .IsNameBefehl4Null Then
				Device4CmdName(3) = .NameBefehl4
			Else
				Device4CmdName(3) = ""
			End If
			If Not .IsNameBefehl5Null Then
				Device4CmdName(4) = .NameBefehl5
			Else
				Device4CmdName(4) = ""
			End If
			If Not .IsNameBefehl6Null Then
				Device4CmdName(5) = .NameBefehl6
			Else
				Device4CmdName(5) = ""
			End If
			If Not .IsNameBefehl7Null Then
				Device4CmdName(6) = .NameBefehl7
			Else
				Device4CmdName(6) = ""
			End If
			If Not .IsNameBefehl8Null Then
				Device4CmdName(7) = .NameBefehl8
			Else
				Device4CmdName(7) = ""
			End If
			If Not .IsNameBefehl9Null Then
				Device4CmdName(8) = .NameBefehl9
			Else
				Device4CmdName(8) = ""
			End If
			If Not .IsNameBefehl10Null Then
				Device4CmdName(9) = .NameBefehl10
			Else
				Device4CmdName(9) = ""
			End If
			If Not .IsNameBefehl11Null Then
				Device4CmdName(10) = .NameBefehl11
			Else
				Device4CmdName(10) = ""
			End If
			If Not .IsNameBefehl12Null Then
				Device4CmdName(11) = .NameBefehl12
			Else
				Device4CmdName(11) = ""
			End If
			If Not .IsNameBefehl13Null Then
				Device4CmdName(12) = .NameBefehl13
			Else
				Device4CmdName(12) = ""
			End If
			If Not .IsNameBefehl14Null Then
				Device4CmdName(13) = .NameBefehl14
			Else
				Device4CmdName(13) = ""
			End If
			If Not .IsNameBefehl15Null Then
				Device4CmdName(14) = .NameBefehl15
			Else
				Device4CmdName(14) = ""
			End If
			If Not .IsNameBefehl16Null Then
				Device4CmdName(15) = .NameBefehl16
			Else
				Device4CmdName(15) = ""
			End If
			If Not .IsNameBefehl17Null Then
				Device4CmdName(16) = .NameBefehl17
			Else
				Device4CmdName(16) = ""
			End If
			If Not .IsNameBefehl18Null Then
				Device4CmdName(17) = .NameBefehl18
			Else
				Device4CmdName(17) = ""
			End If
			If Not .IsNameBefehl19Null Then
				Device4CmdName(18) = .NameBefehl19
			Else
				Device4CmdName(18) = ""
			End If
			If Not .IsNameBefehl20Null Then
				Device4CmdName(19) = .NameBefehl20
			Else
				Device4CmdName(19) = ""
			End If

		End With
		With Start.SynoraDB.Befehle.FindByIDGerät(Value)

			If Not .IsBefehl1Null Then
				Device4Cmd(0) = .Befehl1
			Else
				Device4Cmd(0) = ""
			End If
			If Not .IsBefehl2Null Then
				Device4Cmd(1) = .Befehl2
			Else
				Device4Cmd(1) = ""
			End If
			If Not .IsBefehl3Null Then
				Device4Cmd(2) = .Befehl3
			Else
				Device4Cmd(2) = ""
			End If
			If Not .IsBefehl4Null Then
				Device4Cmd(3) = .Befehl4
			Else
				Device4Cmd(3) = ""
			End If
			If Not .IsBefehl5Null Then
				Device4Cmd(4) = .Befehl5
			Else
				Device4Cmd(4) = ""
			End If
			If Not .IsBefehl6Null Then
				Device4Cmd(5) = .Befehl6
			Else
				Device4Cmd(5) = ""
			End If
			If Not .IsBefehl7Null Then
				Device4Cmd(6) = .Befehl7
			Else
				Device4Cmd(6) = ""
			End If
			If Not .IsBefehl8Null Then
				Device4Cmd(7) = .Befehl8
			Else
				Device4Cmd(7) = ""
			End If
			If Not .IsBefehl9Null Then
				Device4Cmd(8) = .Befehl9
			Else
				Device4Cmd(8) = ""
			End If
			If Not .IsBefehl10Null Then
				Device4Cmd(9) = .Befehl10
			Else
				Device4Cmd(9) = ""
			End If
			If Not .IsBefehl11Null Then
				Device4Cmd(10) = .Befehl11
			Else
				Device4Cmd(10) = ""
			End If
			If Not .IsBefehl12Null Then
				Device4Cmd(11) = .Befehl12
			Else
				Device4Cmd(11) = ""
			End If
			If Not .IsBefehl13Null Then
				Device4Cmd(12) = .Befehl13
			Else
				Device4Cmd(12) = ""
			End If
			If Not .IsBefehl14Null Then
				Device4Cmd(13) = .Befehl14
			Else
				Device4Cmd(13) = ""
			End If
			If Not .IsBefehl15Null Then
				Device4Cmd(14) = .Befehl15
			Else
				Device4Cmd(14) = ""
			End If
			If Not .IsBefehl16Null Then
				Device4Cmd(15) = .Befehl16
			Else
				Device4Cmd(15) = ""
			End If
			If Not .IsBefehl17Null Then
				Device4Cmd(16) = .Befehl17
			Else
				Device4Cmd(16) = ""
			End If
			If Not .IsBefehl18Null Then
				Device4Cmd(17) = .Befehl18
			Else
				Device4Cmd(17) = ""
			End If
			If Not .IsBefehl19Null Then
				Device4Cmd(18) = .Befehl19
			Else
				Device4Cmd(18) = ""
			End If
			If Not .IsBefehl20Null Then
				Device4Cmd(19) = .Befehl20
			Else
				Device4Cmd(19) = ""
			End If
		End With

		cb.Items.Clear()
		For c As Integer = 0 To 19 Step 1
			If Device4Cmd(c) <> "" Then
				cb.Items.Insert(c, Device4Cmd(c))
			Else
				c = 19
			End If
		Next
	End Sub
	''' <summary>
	''' Fills the twenty text boxes tbCmd1 to tbCmd20 on Form5 from the Befehle row of device Value,
	''' turning NULL columns into empty text so no box keeps text from an earlier device.
	''' </summary>
	Public Sub LoadCommands(Value As Integer, tb As Object)
		Dim da As New SqlDataAdapter
		Dim con As New SqlConnection
		Dim cmd As New SqlCommand
		Dim ds As New DataSet

		con.ConnectionString = My.Settings.DBConnectionString
		cmd.CommandText = "SELECT * FROM Befehle Where IDGerät=@ID"
		cmd.Connection = con
		cmd.Parameters.AddWithValue("ID", Value)

		da.SelectCommand = cmd

		da.Fill(ds, "Befehle")

		' Reloads the full Befehle table so the lookup sees current rows.
		Start.BefehleTableAdapter.Fill(Start.SynoraDB.Befehle)
		' Any exception inside is caught and ignored. When device Value has no Befehle row, the
		' Find returns Nothing and the first access throws, so every text box keeps its previous
		' text.
		Try
			With Start.SynoraDB.Befehle.FindByIDGerät(Value)

				' tbCmdN shows column BefehlN, the same column that fills index N-1 of the
				' DeviceNCmd arrays in the CmdCombobox loaders.
				If Not .IsBefehl1Null Then
					Form5.tbCmd1.Text = .Befehl1
				Else
					Form5.tbCmd1.Text = ""
				End If
				If Not .IsBefehl2Null Then
					Form5.tbCmd2.Text = .Befehl2
				Else
					Form5.tbCmd2.Text = ""
				End If
				If Not .IsBefehl3Null Then
					Form5.tbCmd3.Text = .Befehl3
				Else
					Form5.tbCmd3.Text = ""
				End If
				If Not .IsBefehl4Null Then
					Form5.tbCmd4.Text = .Befehl4
				Else
					Form5.tbCmd4.Text = ""
				End If
				If Not .IsBefehl5Null Then
					Form5.tbCmd5.Text = .Befehl5
				Else
					Form5.tbCmd5.Text = ""
				End If
				If Not .IsBefehl6Null Then
					Form5.tbCmd6.Text = .Befehl6
				Else
					Form5.tbCmd6.Text = ""
				End If
				If Not .IsBefehl7Null Then
					Form5.tbCmd7.Text = .Befehl7
				Else
					Form5.tbCmd7.Text = ""
				End If
				If Not .IsBefehl8Null Then
					Form5.tbCmd8.Text = .Befehl8
				Else
					Form5.tbCmd8.Text = ""
				End If
				If Not .IsBefehl9Null Then
					Form5.tbCmd9.Text = .Befehl9
				Else
					Form5.tbCmd9.Text = ""
				End If
				If Not .IsBefehl10Null Then
					Form5.tbCmd10.Text = .Befehl10
				Else
					Form5.tbCmd10.Text = ""
				End If
				If Not .IsBefehl11Null Then
					Form5.tbCmd11.Text = .Befehl11
				Else
					Form5.tbCmd11.Text = ""
				End If
				If Not .IsBefehl12Null Then
					Form5.tbCmd12.Text = .Befehl12
				Else
					Form5.tbCmd12.Text = ""
				End If
				If Not .IsBefehl13Null Then
					Form5.tbCmd13.Text = .Befehl13
				Else
					Form5.tbCmd13.Text = ""
				End If
				If Not .IsBefehl14Null Then
					Form5.tbCmd14.Text = .Befehl14
				Else
					Form5.tbCmd14.Text = ""
				End If
				If Not .IsBefehl15Null Then
					Form5.tbCmd15.Text = .Befehl15
				Else
					Form5.tbCmd15.Text = ""
				End If
				If Not .IsBefehl16Null Then
					Form5.tbCmd16.Text = .Befehl16
				Else
					Form5.tbCmd16.Text = ""
				End If
				If Not .IsBefehl17Null Then
					Form5.tbCmd17.Text = .Befehl17
				Else
					Form5.tbCmd17.Text = ""
				End If
				If Not .IsBefehl18Null Then
					Form5.tbCmd18.Text = .Befehl18
				Else
					Form5.tbCmd18.Text = ""
				End If
				If Not .IsBefehl19Null Then
					Form5.tbCmd19.Text = .Befehl19
				Else
					Form5.tbCmd19.Text = ""
				End If
				If Not .IsBefehl20Null Then
					Form5.tbCmd20.Text = .Befehl20
				Else
					Form5.tbCmd20.Text = ""
				End If
			End With
		Catch ex As Exception
		End Try

	End Sub
End Module
