''' <summary>
''' Reads and writes device and command data in a SQL Server database for two forms, filling their
''' combo boxes and text boxes and saving edits back. On Form5, selection runs from category to
''' manufacturer to type, and the type's Id is the key for three per-device tables: twenty command
''' strings, twenty command names and one numeric type flag. Form5's load and save routines share
''' its typed dataset SynoraDB and its table adapters, so each save refills the relevant table
''' before editing the row found by device Id. On Form6, two device combo boxes lead to command-name
''' lists held in GlobaleVariabeln.Device1Cmd and Device2Cmd, whose zero-based positions the string
''' loaders turn back into column numbers by adding one. Every query built here takes its connection
''' string from My.Settings.DBConnectionString.
''' </summary>
Module DBModulTest

    ''' <summary>
    ''' Lists each manufacturer once for the given category number, because DISTINCT drops repeats.
    ''' It binds Form5.cbHersteller so that both the shown text and SelectedValue are the
    ''' manufacturer name, which is what LoadTypCombobox expects as Herst. Unlike the type and
    ''' device loaders, no item is preselected here.
    ''' </summary>
    Sub LoadHerstellerCombobox(Value As Integer)
        Dim da As New SqlClient.SqlDataAdapter
        Dim cn As New SqlClient.SqlConnection
        Dim cmd As New SqlClient.SqlCommand
        Dim ds As New DataSet

        ' The connection is never opened in this method: SqlDataAdapter.Fill opens a closed
        ' connection for the duration of the query and closes it again.
        cn.ConnectionString = My.Settings.DBConnectionString

        cmd.CommandText = "SELECT DISTINCT Hersteller FROM Geräte Where KategorieNr=@KN"
        cmd.Connection = cn
        ' The category number is passed as a parameter rather than concatenated into the SQL text,
        ' so it travels as data.
        cmd.Parameters.AddWithValue("KN", Value)
        da.SelectCommand = cmd

        ' The table name given here is only the key used to read the table back from ds below; it
        ' need not match the database table.
        da.Fill(ds, "Geräte")


        ' The filled DataTable is disconnected, so it stays usable as the DataSource after the
        ' adapter and connection go out of scope.
        With Form5.cbHersteller
            .DataSource = ds.Tables("Geräte")
            .DisplayMember = "Hersteller"
            .ValueMember = "Hersteller"
        End With

    End Sub

    ''' <summary>
    ''' Fills Form5.cbTyp with every device of one category and manufacturer. It shows Typ, while
    ''' SelectedValue yields the device Id that the command routines take as Value. Two devices with
    ''' the same Typ both appear and differ only by Id.
    ''' </summary>
    Sub LoadTypCombobox(Value As Integer, Herst As String)
        Dim da As New SqlClient.SqlDataAdapter
        Dim cn As New SqlClient.SqlConnection
        Dim cmd As New SqlClient.SqlCommand
        Dim ds As New DataSet

        cn.ConnectionString = My.Settings.DBConnectionString

        ' Selecting Id alongside Typ keeps each device's key available as the combo box value
        ' without a second query.
        cmd.CommandText = "SELECT Typ,Id  FROM Geräte Where KategorieNr=@KN and Hersteller=@Herst"
        cmd.Connection = cn
        cmd.Parameters.AddWithValue("KN", Value)
        cmd.Parameters.AddWithValue("Herst", Herst)
        da.SelectCommand = cmd

        da.Fill(ds, "Geräte")


        With Form5.cbTyp
            .DataSource = ds.Tables("Geräte")
            .DisplayMember = "Typ"
            .ValueMember = "Id"
            ' Preselecting the first entry makes SelectedValue hold a device Id at once. Setting
            ' SelectedIndex raises the combo box's change events, so any handler attached to them
            ' runs during this call. With no matching devices the list is empty and nothing is
            ' selected.
            If .Items.Count > 0 Then .SelectedIndex = 0
        End With

    End Sub
    ''' <summary>
    ''' Shows the stored data of one device on Form5: the twenty command strings in tbCmd1 to
    ''' tbCmd20, the twenty command names in tbNameCmd1 to tbNameCmd20, and the BefehleTyp value as
    ''' the cbHex check state. Value is the device Id, which FindByIDGerät looks up as the key in
    ''' each typed table.
    ''' </summary>
    Sub LoadCommands_test(Value As Integer)
        Dim da As New SqlClient.SqlDataAdapter
        Dim cn As New SqlClient.SqlConnection
        Dim cmd As New SqlClient.SqlCommand
        Dim ds As New DataSet

        cn.ConnectionString = My.Settings.DBConnectionString

        cmd.CommandText = "SELECT * FROM Befehle Where IDGerät=@ID"
        cmd.Connection = cn
        cmd.Parameters.AddWithValue("ID", Value)
        da.SelectCommand = cmd

        da.Fill(ds, "Befehle")

        ' Both typed tables are refilled through Form5's table adapters before the lookups, so the
        ' rows read below are fetched from the database in this call.
        Form5.BefehleTableAdapter.Fill(Form5.SynoraDB.Befehle)
        Form5.BefehleNameTableAdapter.Fill(Form5.SynoraDB.BefehleName)

        Try
            Dim BefehleRow As SynoraDB.BefehleRow
            ' FindByIDGerät searches by primary key and returns Nothing when the device has no
            ' Befehle row. The first property access then throws, and the Catch at the end ends
            ' the method silently, so every box and the check box keep what they showed before.
            BefehleRow = Form5.SynoraDB.Befehle.FindByIDGerät(Value)


            ' Typed rows throw when a DBNull column is read through its property, so each of the
            ' twenty columns is tested with its IsBefehlNNull method first. A null column clears
            ' the matching box instead of leaving the previous device's text in it.
            If BefehleRow.IsBefehl1Null = False Then
                Form5.tbCmd1.Text = BefehleRow.Befehl1
            Else
                Form5.tbCmd1.Text = ""
            End If

            If BefehleRow.IsBefehl2Null = False Then
                Form5.tbCmd2.Text = BefehleRow.Befehl2
            Else
                Form5.tbCmd2.Text = ""
            End If

            If BefehleRow.IsBefehl3Null = False Then
                Form5.tbCmd3.Text = BefehleRow.Befehl3
            Else
                Form5.tbCmd3.Text = ""
            End If

            If BefehleRow.IsBefehl4Null = False Then
                Form5.tbCmd4.Text = BefehleRow.Befehl4
            Else
                Form5.tbCmd4.Text = ""
            End If

            If BefehleRow.IsBefehl5Null = False Then
                Form5.tbCmd5.Text = BefehleRow.Befehl5
            Else
                Form5.tbCmd5.Text = ""
            End If

            If BefehleRow.IsBefehl6Null = False Then
                Form5.tbCmd6.Text = BefehleRow.Befehl6
            Else
                Form5.tbCmd6.Text = ""
            End If

            If BefehleRow.IsBefehl7Null = False Then
                Form5.tbCmd7.Text = BefehleRow.Befehl7
            Else
                Form5.tbCmd7.Text = ""
            End If

            If BefehleRow.IsBefehl8Null = False Then
                Form5.tbCmd8.Text = BefehleRow.Befehl8
            Else
                Form5.tbCmd8.Text = ""
            End If

            If BefehleRow.IsBefehl9Null = False Then
                Form5.tbCmd9.Text = BefehleRow.Befehl9
            Else
                Form5.tbCmd9.Text = ""
            End If

            ' Column and box numbers match one to one, so Befehl10 goes to tbCmd10; SaveCmd reads
            ' the boxes back with the same numbering.
            If BefehleRow.IsBefehl10Null = False Then
                Form5.tbCmd10.Text = BefehleRow.Befehl10
            Else
                Form5.tbCmd10.Text = ""
            End If

            If BefehleRow.IsBefehl11Null = False Then
                Form5.tbCmd11.Text = BefehleRow.Befehl11
            Else
                Form5.tbCmd11.Text = ""
            End If

            If BefehleRow.IsBefehl12Null = False Then
                Form5.tbCmd12.Text = BefehleRow.Befehl12
            Else
                Form5.tbCmd12.Text = ""
            End If

            If BefehleRow.IsBefehl13Null = False Then
                Form5.tbCmd13.Text = BefehleRow.Befehl13
            Else
                Form5.tbCmd13.Text = ""
            End If

            If BefehleRow.IsBefehl14Null = False Then
                Form5.tbCmd14.Text = BefehleRow.Befehl14
            Else
                Form5.tbCmd14.Text = ""
            End If

            If BefehleRow.IsBefehl15Null = False Then
                Form5.tbCmd15.Text = BefehleRow.Befehl15
            Else
                Form5.tbCmd15.Text = ""
            End If

            If BefehleRow.IsBefehl16Null = False Then
                Form5.tbCmd16.Text = BefehleRow.Befehl16
            Else
                Form5.tbCmd16.Text = ""
            End If

            If BefehleRow.IsBefehl17Null = False Then
                Form5.tbCmd17.Text = BefehleRow.Befehl17
            Else
                Form5.tbCmd17.Text = ""
            End If

            If BefehleRow.IsBefehl18Null = False Then
                Form5.tbCmd18.Text = BefehleRow.Befehl18
            Else
                Form5.tbCmd18.Text = ""
            End If


            If BefehleRow.IsBefehl19Null = False Then
                Form5.tbCmd19.Text = BefehleRow.Befehl19
            Else
                Form5.tbCmd19.Text = ""
            End If

            If BefehleRow.IsBefehl20Null = False Then
                Form5.tbCmd20.Text = BefehleRow.Befehl20
            Else
                Form5.tbCmd20.Text = ""
            End If

            ' The name row is looked up separately. If only this row is missing, the command boxes
            ' above already show the new device while the name boxes keep the old text, because
            ' the exception skips everything that follows.
            Dim BefehleNameRow As SynoraDB.BefehleNameRow
            BefehleNameRow = Form5.SynoraDB.BefehleName.FindByIDGerät(Value)


            ' Uses the same null guard as the command columns: NameBefehlN fills tbNameCmdN, and a
            ' null name empties the box.
            If BefehleNameRow.IsNameBefehl1Null = False Then
                Form5.tbNameCmd1.Text = BefehleNameRow.NameBefehl1
            Else
                Form5.tbNameCmd1.Text = ""
            End If

            If BefehleNameRow.IsNameBefehl2Null = False Then
                Form5.tbNameCmd2.Text = BefehleNameRow.NameBefehl2
            Else
                Form5.tbNameCmd2.Text = ""
            End If

            If BefehleNameRow.IsNameBefehl3Null = False Then
                Form5.tbNameCmd3.Text = BefehleNameRow.NameBefehl3
            Else
                Form5.tbNameCmd3.Text = ""
            End If

            If BefehleNameRow.IsNameBefehl4Null = False Then
                Form5.tbNameCmd4.Text = BefehleNameRow.NameBefehl4
            Else
                Form5.tbNameCmd4.Text = ""
            End If

            If BefehleNameRow.IsNameBefehl5Null = False Then
                Form5.tbNameCmd5.Text = BefehleNameRow.NameBefehl5
            Else
                Form5.tbNameCmd5.Text = ""
            End If

            If BefehleNameRow.IsNameBefehl6Null = False Then
                Form5.tbNameCmd6.Text = BefehleNameRow.NameBefehl6
            Else
                Form5.tbNameCmd6.Text = ""
            End If

            If BefehleNameRow.IsNameBefehl7Null = False Then
                Form5.tbNameCmd7.Text = BefehleNameRow.NameBefehl7
            Else
                Form5.tbNameCmd7.Text = ""
            End If

            If BefehleNameRow.IsNameBefehl8Null = False Then
                Form5.tbNameCmd8.Text = BefehleNameRow.NameBefehl8
            Else
                Form5.tbNameCmd8.Text = ""
            End If

            If BefehleNameRow.IsNameBefehl9Null = False Then
                Form5.tbNameCmd9.Text = BefehleNameRow.NameBefehl9
            Else
                Form5.tbNameCmd9.Text = ""
            End If

            If BefehleNameRow.IsNameBefehl10Null = False Then
                Form5.tbNameCmd10.Text = BefehleNameRow.NameBefehl10
            Else
                Form5.tbNameCmd10.Text = ""
            End If

            If BefehleNameRow.IsNameBefehl11Null = False Then
                Form5.tbNameCmd11.Text = BefehleNameRow.NameBefehl11
            Else
                Form5.tbNameCmd11.Text = ""
            End If

            If BefehleNameRow.IsNameBefehl12Null = False Then
                Form5.tbNameCmd12.Text = BefehleNameRow.NameBefehl12
            Else
                Form5.tbNameCmd12.Text = ""
            End If

            If BefehleNameRow.IsNameBefehl13Null = False Then
                Form5.tbNameCmd13.Text = BefehleNameRow.NameBefehl13
            Else
                Form5.tbNameCmd13.Text = ""
            End If

            If BefehleNameRow.IsNameBefehl14Null = False Then
                Form5.tbNameCmd14.Text = BefehleNameRow.NameBefehl14
            Else
                Form5.tbNameCmd14.Text = ""
            End If

            If BefehleNameRow.IsNameBefehl15Null = False Then
                Form5.tbNameCmd15.Text = BefehleNameRow.NameBefehl15
            Else
                Form5.tbNameCmd15.Text = ""
            End If

            If BefehleNameRow.IsNameBefehl16Null = False Then
                Form5.tbNameCmd16.Text = BefehleNameRow.NameBefehl16
            Else
                Form5.tbNameCmd16.Text = ""
            End If

            If BefehleNameRow.IsNameBefehl17Null = False Then
                Form5.tbNameCmd17.Text = BefehleNameRow.NameBefehl17
            Else
                Form5.tbNameCmd17.Text = ""
            End If

            If BefehleNameRow.IsNameBefehl18Null = False Then
                Form5.tbNameCmd18.Text = BefehleNameRow.NameBefehl18
            Else
                Form5.tbNameCmd18.Text = ""
            End If


            If BefehleNameRow.IsNameBefehl19Null = False Then
                Form5.tbNameCmd19.Text = BefehleNameRow.NameBefehl19
            Else
                Form5.tbNameCmd19.Text = ""
            End If

            If BefehleNameRow.IsNameBefehl20Null = False Then
                Form5.tbNameCmd20.Text = BefehleNameRow.NameBefehl20
            Else
                Form5.tbNameCmd20.Text = ""
            End If

            ' The same adapter, command and connection are reused for the type table. The ID
            ' parameter added at the top is still in cmd.Parameters, so only the command text has
            ' to change.
            cn.ConnectionString = My.Settings.DBConnectionString
            cmd.CommandText = "SELECT * FROM BefehleTyp Where IDGerät=@ID"
            cmd.Connection = cn
            da.SelectCommand = cmd

            da.Fill(ds, "BefehleTyp")


            ' The lookup below reads the typed BefehleTyp table that Form5's adapter has just
            ' refilled.
            Form5.BefehleTypTableAdapter.Fill(Form5.SynoraDB.BefehleTyp)


            Dim BefehleTypRow As SynoraDB.BefehleTypRow
            ' A missing BefehleTyp row throws on the next line and is swallowed like the others,
            ' leaving cbHex unchanged.
            BefehleTypRow = Form5.SynoraDB.BefehleTyp.FindByIDGerät(Value)


            ' Zero leaves the box unchecked and any other stored number checks it: 0 gives False,
            ' 1 gives True, and 7 would also give True. SaveCmdType writes back only 0 or 1, so a
            ' stored 7 becomes 1 after the next save.
            If BefehleTypRow.BefehleTyp = 0 Then
                Form5.cbHex.Checked = False
            Else
                Form5.cbHex.Checked = True
            End If


        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Writes tbCmd1 to tbCmd20 from Form5 into the Befehle row of device Value and saves that row.
    ''' The row must already exist, because the method edits the row FindByIDGerät returns and never
    ''' adds one. A device without a Befehle row therefore gets an error message instead of a save.
    ''' </summary>
    Sub SaveCmd(Value As Integer)
        Dim da As New SqlClient.SqlDataAdapter
        Dim Cb As New SqlClient.SqlCommandBuilder
        Dim cn As New SqlClient.SqlConnection
        Dim cmd As New SqlClient.SqlCommand

        cn.ConnectionString = My.Settings.DBConnectionString
        cmd.CommandText = "SELECT * FROM Befehle WHERE IDGerät=@ID"
        cmd.Parameters.AddWithValue("ID", Value)
        cmd.Connection = cn
        da.SelectCommand = cmd

        ' Both fills run outside the Try blocks, so a connection or query error here propagates to
        ' the caller instead of being shown in a message box.
        da.Fill(Form5.SynoraDB)
        ' Befehle is refilled right before the edit, and rows count as unchanged after a fill. The
        ' later Update therefore sends only the row edited here.
        Form5.BefehleTableAdapter.Fill(Form5.SynoraDB.Befehle)


        Try

            Dim BefehleRow As SynoraDB.BefehleRow
            BefehleRow = Form5.SynoraDB.Befehle.FindByIDGerät(Value)


            ' In VB, comparing a string with vbNullString treats Nothing and the empty string
            ' alike, so this test is True only for a box holding at least one character. A box
            ' holding only a space counts as filled and is stored as a space. An empty box sets
            ' the column to Nothing rather than to an empty string.
            If Form5.tbCmd1.Text <> vbNullString Then
                BefehleRow.Befehl1 = Form5.tbCmd1.Text
            Else
                BefehleRow.Befehl1 = Nothing
            End If

            If Form5.tbCmd1.Text <> vbNullString Then
                BefehleRow.Befehl1 = Form5.tbCmd1.Text
            Else
                BefehleRow.Befehl1 = Nothing
            End If

            If Form5.tbCmd2.Text <> vbNullString Then
                BefehleRow.Befehl2 = Form5.tbCmd2.Text
            Else
                BefehleRow.Befehl2 = Nothing
            End If

            If Form5.tbCmd3.Text <> vbNullString Then
                BefehleRow.Befehl3 = Form5.tbCmd3.Text
            Else
                BefehleRow.Befehl3 = Nothing
            End If

            If Form5.tbCmd4.Text <> vbNullString Then
                BefehleRow.Befehl4 = Form5.tbCmd4.Text
            Else
                BefehleRow.Befehl4 = Nothing
            End If

            If Form5.tbCmd5.Text <> vbNullString Then
                BefehleRow.Befehl5 = Form5.tbCmd5.Text
            Else
                BefehleRow.Befehl5 = Nothing
            End If

            If Form5.tbCmd6.Text <> vbNullString Then
                BefehleRow.Befehl6 = Form5.tbCmd6.Text
            Else
                BefehleRow.Befehl6 = Nothing
            End If

            If Form5.tbCmd7.Text <> vbNullString Then
                BefehleRow.Befehl7 = Form5.tbCmd7.Text
            Else
                BefehleRow.Befehl7 = Nothing
            End If

            If Form5.tbCmd8.Text <> vbNullString Then
                BefehleRow.Befehl8 = Form5.tbCmd8.Text
            Else
                BefehleRow.Befehl8 = Nothing
            End If

            If Form5.tbCmd9.Text <> vbNullString Then
                BefehleRow.Befehl9 = Form5.tbCmd9.Text
            Else
                BefehleRow.Befehl9 = Nothing
            End If

            ' Box and column numbers match here as in LoadCommands_test, so tbCmd10 is saved to
            ' Befehl10.
            If Form5.tbCmd10.Text <> vbNullString Then
                BefehleRow.Befehl10 = Form5.tbCmd10.Text
            Else
                BefehleRow.Befehl10 = Nothing
            End If

            If Form5.tbCmd11.Text <> vbNullString Then
                BefehleRow.Befehl11 = Form5.tbCmd11.Text
            Else
                BefehleRow.Befehl11 = Nothing
            End If

            If Form5.tbCmd12.Text <> vbNullString Then
                BefehleRow.Befehl12 = Form5.tbCmd12.Text
            Else
                BefehleRow.Befehl12 = Nothing
            End If

            If Form5.tbCmd13.Text <> vbNullString Then
                BefehleRow.Befehl13 = Form5.tbCmd13.Text
            Else
                BefehleRow.Befehl13 = Nothing
            End If

            If Form5.tbCmd14.Text <> vbNullString Then
                BefehleRow.Befehl14 = Form5.tbCmd14.Text
            Else
                BefehleRow.Befehl14 = Nothing
            End If

            If Form5.tbCmd15.Text <> vbNullString Then
                BefehleRow.Befehl15 = Form5.tbCmd15.Text
            Else
                BefehleRow.Befehl15 = Nothing
            End If

            If Form5.tbCmd16.Text <> vbNullString Then
                BefehleRow.Befehl16 = Form5.tbCmd16.Text
            Else
                BefehleRow.Befehl16 = Nothing
            End If

            If Form5.tbCmd17.Text <> vbNullString Then
                BefehleRow.Befehl17 = Form5.tbCmd17.Text
            Else
                BefehleRow.Befehl17 = Nothing
            End If

            If Form5.tbCmd18.Text <> vbNullString Then
                BefehleRow.Befehl18 = Form5.tbCmd18.Text
            Else
                BefehleRow.Befehl18 = Nothing
            End If

            If Form5.tbCmd19.Text <> vbNullString Then
                BefehleRow.Befehl19 = Form5.tbCmd19.Text
            Else
                BefehleRow.Befehl19 = Nothing
            End If

            If Form5.tbCmd20.Text <> vbNullString Then
                BefehleRow.Befehl20 = Form5.tbCmd20.Text
            Else
                BefehleRow.Befehl20 = Nothing
            End If

            ' Once it is attached, SqlCommandBuilder derives the UPDATE, INSERT and DELETE
            ' statements from the adapter's SELECT, which requires that SELECT to return the
            ' table's primary key or a unique column. da.Update then sends every added, changed or
            ' deleted row of Form5.SynoraDB.Befehle, opening the connection itself.
            Try
                Cb.DataAdapter = da
                da.Update(Form5.SynoraDB.Befehle)

            Catch ex As Exception
                ' A failed save is shown to the user and ends the method. The edited values remain
                ' in the typed row, which stays marked as modified until the table is refilled.
                MsgBox(ex.Message)
            End Try


        Catch ex As Exception
            ' This outer handler catches failures while editing the row, most directly the null
            ' reference when no Befehle row exists for the Id.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Does for the twenty command names what SaveCmd does for the commands: tbNameCmdN goes to
    ''' NameBefehlN of the BefehleName row of device Value, using the same refill, edit and update
    ''' sequence.
    ''' </summary>
    Sub SaveCmdName(Value As Integer)
        Dim da As New SqlClient.SqlDataAdapter
        Dim Cb As New SqlClient.SqlCommandBuilder
        Dim cn As New SqlClient.SqlConnection
        Dim cmd As New SqlClient.SqlCommand

        cn.ConnectionString = My.Settings.DBConnectionString
        cmd.CommandText = "SELECT * FROM BefehleName WHERE IDGerät=@ID"
        cmd.Parameters.AddWithValue("ID", Value)
        cmd.Connection = cn
        da.SelectCommand = cmd

        ' As in SaveCmd, these fills are not guarded. BefehleName is refilled so that only the
        ' edit made below is pending when Update runs.
        da.Fill(Form5.SynoraDB)
        Form5.BefehleNameTableAdapter.Fill(Form5.SynoraDB.BefehleName)


        Try

            Dim BefehleNameRow As SynoraDB.BefehleNameRow
            BefehleNameRow = Form5.SynoraDB.BefehleName.FindByIDGerät(Value)

            ' An empty box stores Nothing; any non-empty text, spaces included, is stored as
            ' typed.
            If Form5.tbNameCmd1.Text <> vbNullString Then
                BefehleNameRow.NameBefehl1 = Form5.tbNameCmd1.Text
            Else
                BefehleNameRow.NameBefehl1 = Nothing
            End If

            If Form5.tbNameCmd2.Text <> vbNullString Then
                BefehleNameRow.NameBefehl2 = Form5.tbNameCmd2.Text
            Else
                BefehleNameRow.NameBefehl2 = Nothing
            End If

            If Form5.tbNameCmd3.Text <> vbNullString Then
                BefehleNameRow.NameBefehl3 = Form5.tbNameCmd3.Text
            Else
                BefehleNameRow.NameBefehl3 = Nothing
            End If

            If Form5.tbNameCmd4.Text <> vbNullString Then
                BefehleNameRow.NameBefehl4 = Form5.tbNameCmd4.Text
            Else
                BefehleNameRow.NameBefehl4 = Nothing
            End If

            If Form5.tbNameCmd5.Text <> vbNullString Then
                BefehleNameRow.NameBefehl5 = Form5.tbNameCmd5.Text
            Else
                BefehleNameRow.NameBefehl5 = Nothing
            End If

            If Form5.tbNameCmd6.Text <> vbNullString Then
                BefehleNameRow.NameBefehl6 = Form5.tbNameCmd6.Text
            Else
                BefehleNameRow.NameBefehl6 = Nothing
            End If

            If Form5.tbNameCmd7.Text <> vbNullString Then
                BefehleNameRow.NameBefehl7 = Form5.tbNameCmd7.Text
            Else
                BefehleNameRow.NameBefehl7 = Nothing
            End If

            If Form5.tbNameCmd8.Text <> vbNullString Then
                BefehleNameRow.NameBefehl8 = Form5.tbNameCmd8.Text
            Else
                BefehleNameRow.NameBefehl8 = Nothing
            End If

            If Form5.tbNameCmd9.Text <> vbNullString Then
                BefehleNameRow.NameBefehl9 = Form5.tbNameCmd9.Text
            Else
                BefehleNameRow.NameBefehl9 = Nothing
            End If

            If Form5.tbNameCmd10.Text <> vbNullString Then
                BefehleNameRow.NameBefehl10 = Form5.tbNameCmd10.Text
            Else
                BefehleNameRow.NameBefehl10 = Nothing
            End If

            If Form5.tbNameCmd11.Text <> vbNullString Then
                BefehleNameRow.NameBefehl11 = Form5.tbNameCmd11.Text
            Else
                BefehleNameRow.NameBefehl11 = Nothing
            End If

            If Form5.tbNameCmd12.Text <> vbNullString Then
                BefehleNameRow.NameBefehl12 = Form5.tbNameCmd12.Text
            Else
                BefehleNameRow.NameBefehl12 = Nothing
            End If

            If Form5.tbNameCmd13.Text <> vbNullString Then
                BefehleNameRow.NameBefehl13 = Form5.tbNameCmd13.Text
            Else
                BefehleNameRow.NameBefehl13 = Nothing
            End If

            If Form5.tbNameCmd14.Text <> vbNullString Then
                BefehleNameRow.NameBefehl14 = Form5.tbNameCmd14.Text
            Else
                BefehleNameRow.NameBefehl14 = Nothing
            End If

            If Form5.tbNameCmd15.Text <> vbNullString Then
                BefehleNameRow.NameBefehl15 = Form5.tbNameCmd15.Text
            Else
                BefehleNameRow.NameBefehl15 = Nothing
            End If

            If Form5.tbNameCmd16.Text <> vbNullString Then
                BefehleNameRow.NameBefehl16 = Form5.tbNameCmd16.Text
            Else
                BefehleNameRow.NameBefehl16 = Nothing
            End If

            If Form5.tbNameCmd17.Text <> vbNullString Then
                BefehleNameRow.NameBefehl17 = Form5.tbNameCmd17.Text
            Else
                BefehleNameRow.NameBefehl17 = Nothing
            End If

            If Form5.tbNameCmd18.Text <> vbNullString Then
                BefehleNameRow.NameBefehl18 = Form5.tbNameCmd18.Text
            Else
                BefehleNameRow.NameBefehl18 = Nothing
            End If

            If Form5.tbNameCmd19.Text <> vbNullString Then
                BefehleNameRow.NameBefehl19 = Form5.tbNameCmd19.Text
            Else
                BefehleNameRow.NameBefehl19 = Nothing
            End If

            If Form5.tbNameCmd20.Text <> vbNullString Then
                BefehleNameRow.NameBefehl20 = Form5.tbNameCmd20.Text
            Else
                BefehleNameRow.NameBefehl20 = Nothing
            End If

            ' The command builder generates the write statements from the SELECT on BefehleName,
            ' and Update sends the modified row of that typed table.
            Try
                Cb.DataAdapter = da
                da.Update(Form5.SynoraDB.BefehleName)

            Catch ex As Exception
                ' An update error is reported to the user, and the typed row keeps its unsaved
                ' values.
                MsgBox(ex.Message)
            End Try

        Catch ex As Exception
            ' Reached mainly when the device has no BefehleName row, so the first assignment above
            ' fails on Nothing.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the cbHex check state as the BefehleTyp value of device Value: checked stores 1 and
    ''' unchecked stores 0, the two values LoadCommands_test maps back to the check box.
    ''' </summary>
    Sub SaveCmdType(Value As Integer)
        Dim da As New SqlClient.SqlDataAdapter
        Dim Cb As New SqlClient.SqlCommandBuilder
        Dim cn As New SqlClient.SqlConnection
        Dim cmd As New SqlClient.SqlCommand

        cn.ConnectionString = My.Settings.DBConnectionString
        cmd.CommandText = "SELECT * FROM BefehleTyp WHERE IDGerät=@ID"
        cmd.Parameters.AddWithValue("ID", Value)
        cmd.Connection = cn
        da.SelectCommand = cmd

        da.Fill(Form5.SynoraDB)
        ' The type table is refilled first, so the only pending change when Update runs is the one
        ' made below.
        Form5.BefehleTypTableAdapter.Fill(Form5.SynoraDB.BefehleTyp)


        Try

            Dim BefehleTypRow As SynoraDB.BefehleTypRow
            ' A device with no BefehleTyp row makes the assignment below fail. The outer Catch
            ' shows that error, and nothing is saved.
            BefehleTypRow = Form5.SynoraDB.BefehleTyp.FindByIDGerät(Value)


            If Form5.cbHex.Checked = True Then
                BefehleTypRow.BefehleTyp = 1
            Else

                BefehleTypRow.BefehleTyp = 0
            End If


            Try
                Cb.DataAdapter = da
                ' As in the other save routines, the builder supplies the UPDATE statement that
                ' Update needs for the changed BefehleTyp row.
                da.Update(Form5.SynoraDB.BefehleTyp)

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Binds every category to Form5.cbKategorie, showing KategorieName with the category Id as
    ''' SelectedValue. That Id is the number LoadHerstellerCombobox and the device loaders take as
    ''' Value.
    ''' </summary>
    Sub loadKategorieComboBox()
        Dim da As New SqlClient.SqlDataAdapter
        Dim cn As New SqlClient.SqlConnection
        Dim cmd As New SqlClient.SqlCommand
        Dim ds As New DataSet

        cn.ConnectionString = My.Settings.DBConnectionString

        cmd.CommandText = "SELECT KategorieName, Id FROM Kategorie"
        cmd.Connection = cn
        da.SelectCommand = cmd

        da.Fill(ds, "Kategorie")

        With Form5.cbKategorie
            .DataSource = ds.Tables("Kategorie")
            .DisplayMember = "KategorieName"
            .ValueMember = "Id"
        End With

        ' The bound table holds its rows independently of the connection, and Fill has already
        ' closed the connection it opened. Disposing the command and connection here therefore
        ' does not affect the combo box.
        cmd.Dispose()
        cn.Close()
        cn.Dispose()

    End Sub

    ''' <summary>
    ''' Fills Form6.cbDev1 with the devices of one category, each shown as manufacturer and type
    ''' joined by a space, with the device Id as SelectedValue.
    ''' </summary>
    Sub LoadDevice1Combobox(Value As Integer)
        Dim da As New SqlClient.SqlDataAdapter
        Dim cn As New SqlClient.SqlConnection
        Dim cmd As New SqlClient.SqlCommand
        Dim ds As New DataSet

        cn.ConnectionString = My.Settings.DBConnectionString

        ' In SQL Server, + with a NULL operand gives NULL under the default settings, so a device
        ' whose Hersteller or Typ is NULL is listed with an empty name. For example, Hersteller
        ' 'A' and Typ 'B' give 'A B'.
        cmd.CommandText = "SELECT Id, Hersteller + ' ' + Typ AS fullname  FROM Geräte Where KategorieNr=@KN"
        cmd.Connection = cn
        cmd.Parameters.AddWithValue("KN", Value)
        da.SelectCommand = cmd

        da.Fill(ds, "Geräte")


        With Form6.cbDev1
            .DataSource = ds.Tables("Geräte")
            .DisplayMember = "fullname"
            .ValueMember = "Id"
            ' The first device is preselected when any exist, which raises the combo box's
            ' selection events as in LoadTypCombobox.
            If .Items.Count > 0 Then .SelectedIndex = 0
        End With

    End Sub

    ''' <summary>
    ''' Uses the same query and binding as LoadDevice1Combobox, aimed at Form6.cbDev2, so the two
    ''' device lists can be filled from the same category or from different ones.
    ''' </summary>
    Sub LoadDevice2Combobox(Value As Integer)
        Dim da As New SqlClient.SqlDataAdapter
        Dim cn As New SqlClient.SqlConnection
        Dim cmd As New SqlClient.SqlCommand
        Dim ds As New DataSet

        cn.ConnectionString = My.Settings.DBConnectionString

        cmd.CommandText = "SELECT Id, Hersteller + ' ' + Typ AS fullname  FROM Geräte Where KategorieNr=@KN"
        cmd.Connection = cn
        cmd.Parameters.AddWithValue("KN", Value)
        da.SelectCommand = cmd

        da.Fill(ds, "Geräte")


        With Form6.cbDev2
            .DataSource = ds.Tables("Geräte")
            .DisplayMember = "fullname"
            .ValueMember = "Id"
            If .Items.Count > 0 Then .SelectedIndex = 0
        End With

    End Sub

    ''' <summary>
    ''' Removes device Value from Geräte, then its rows in Befehle, BefehleName and BefehleTyp. The
    ''' four statements run one after another on one open connection without a transaction. If a
    ''' later statement fails, rows already deleted stay deleted, and the exception reaches the
    ''' caller after the Finally has closed the connection.
    ''' </summary>
    Sub DeleteDevice(Value As Integer)
        Dim Verbindung As New SqlClient.SqlConnection
        Dim cn As New SqlClient.SqlConnection
        Dim cmd As New SqlClient.SqlCommand
        Dim ds As New DataSet
        Dim d As New SqlClient.SqlDataAdapter


        Verbindung.ConnectionString = My.Settings.DBConnectionString

        ' ExecuteNonQuery needs an open connection, unlike the adapter-based methods, so it is
        ' opened explicitly here. This call sits before the Try, so a failure to open is not
        ' covered by the Finally.
        Verbindung.Open()

        Try
        cmd.Connection = Verbindung

        cmd.CommandText = "DELETE FROM Geräte WHERE Id=@Id"

        ' The @Id parameter is added once and stays in cmd.Parameters when CommandText changes, so
        ' all four DELETE statements use the same Id.
        cmd.Parameters.Add(New Data.SqlClient.SqlParameter("@Id", Value))

        cmd.ExecuteNonQuery()

        ' A DELETE that matches no rows is not an error; it affects zero rows, so a device without
        ' command rows is still removed without error.
        cmd.CommandText = "DELETE FROM Befehle WHERE IdGerät=@Id"

        cmd.ExecuteNonQuery()

        cmd.CommandText = "DELETE FROM BefehleName WHERE IdGerät=@Id"
        cmd.ExecuteNonQuery()

        cmd.CommandText = "DELETE FROM BefehleTyp WHERE IdGerät=@Id"
        cmd.ExecuteNonQuery()
        Finally
            ' Runs on success and failure alike, releasing the connection opened above.
            Verbindung.Close()
            Verbindung.Dispose()
        End Try
    End Sub


    ''' <summary>
    ''' Loads the twenty command names of device Value into GlobaleVariabeln.Device1Cmd and lists
    ''' them in Form6.cbCmdDev1, so list position N corresponds to command column N+1. There is no
    ''' Try here: if the device has no BefehleName row, FindByIDGerät returns Nothing and the first
    ''' property access throws to the caller.
    ''' </summary>
    Sub LoadDevice1CmdCombobox_Test(Value As Integer)
        Dim da As New SqlClient.SqlDataAdapter
        Dim cn As New SqlClient.SqlConnection
        Dim cmd As New SqlClient.SqlCommand
        Dim ds As New DataSet

        cn.ConnectionString = My.Settings.DBConnectionString

        cmd.CommandText = "SELECT * FROM BefehleName Where IDGerät=@Id"
        cmd.Connection = cn
        cmd.Parameters.AddWithValue("Id", Value)
        da.SelectCommand = cmd

        da.Fill(ds, "Befehlename")

        ' The name table is refilled through Form6's adapter, so the lookup below reads rows
        ' fetched in this call.
        Form6.BefehleNameTableAdapter.Fill(Form6.SynoraDB.BefehleName)
        Dim BefehleNameRow As SynoraDB.BefehleNameRow
        BefehleNameRow = Form6.SynoraDB.BefehleName.FindByIDGerät(Value)


        ' NameBefehlN goes into Device1Cmd(N-1), and a null name becomes the empty string, which
        ' the loop below treats as the end of the list.
        If BefehleNameRow.IsNameBefehl1Null = False Then
            GlobaleVariabeln.Device1Cmd(0) = BefehleNameRow.NameBefehl1
        Else
            GlobaleVariabeln.Device1Cmd(0) = ""
        End If

        If BefehleNameRow.IsNameBefehl2Null = False Then
            GlobaleVariabeln.Device1Cmd(1) = BefehleNameRow.NameBefehl2
        Else
            GlobaleVariabeln.Device1Cmd(1) = ""
        End If

        If BefehleNameRow.IsNameBefehl3Null = False Then
            GlobaleVariabeln.Device1Cmd(2) = BefehleNameRow.NameBefehl3
        Else
            GlobaleVariabeln.Device1Cmd(2) = ""
        End If

        If BefehleNameRow.IsNameBefehl4Null = False Then
            GlobaleVariabeln.Device1Cmd(3) = BefehleNameRow.NameBefehl4
        Else
            GlobaleVariabeln.Device1Cmd(3) = ""
        End If

        If BefehleNameRow.IsNameBefehl5Null = False Then
            GlobaleVariabeln.Device1Cmd(4) = BefehleNameRow.NameBefehl5
        Else
            GlobaleVariabeln.Device1Cmd(4) = ""
        End If

        If BefehleNameRow.IsNameBefehl6Null = False Then
            GlobaleVariabeln.Device1Cmd(5) = BefehleNameRow.NameBefehl6
        Else
            GlobaleVariabeln.Device1Cmd(5) = ""
        End If

        If BefehleNameRow.IsNameBefehl7Null = False Then
            GlobaleVariabeln.Device1Cmd(6) = BefehleNameRow.NameBefehl7
        Else
            GlobaleVariabeln.Device1Cmd(6) = ""
        End If

        If BefehleNameRow.IsNameBefehl8Null = False Then
            GlobaleVariabeln.Device1Cmd(7) = BefehleNameRow.NameBefehl8
        Else
            GlobaleVariabeln.Device1Cmd(7) = ""
        End If

        If BefehleNameRow.IsNameBefehl9Null = False Then
            GlobaleVariabeln.Device1Cmd(8) = BefehleNameRow.NameBefehl9
        Else
            GlobaleVariabeln.Device1Cmd(8) = ""
        End If

        If BefehleNameRow.IsNameBefehl10Null = False Then
            GlobaleVariabeln.Device1Cmd(9) = BefehleNameRow.NameBefehl10
        Else
            GlobaleVariabeln.Device1Cmd(9) = ""
        End If

        If BefehleNameRow.IsNameBefehl11Null = False Then
            GlobaleVariabeln.Device1Cmd(10) = BefehleNameRow.NameBefehl11
        Else
            GlobaleVariabeln.Device1Cmd(10) = ""
        End If

        If BefehleNameRow.IsNameBefehl12Null = False Then
            GlobaleVariabeln.Device1Cmd(11) = BefehleNameRow.NameBefehl12
        Else
            GlobaleVariabeln.Device1Cmd(11) = ""
        End If

        If BefehleNameRow.IsNameBefehl13Null = False Then
            GlobaleVariabeln.Device1Cmd(12) = BefehleNameRow.NameBefehl13
        Else
            GlobaleVariabeln.Device1Cmd(12) = ""
        End If

        If BefehleNameRow.IsNameBefehl14Null = False Then
            GlobaleVariabeln.Device1Cmd(13) = BefehleNameRow.NameBefehl14
        Else
            GlobaleVariabeln.Device1Cmd(13) = ""
        End If

        If BefehleNameRow.IsNameBefehl15Null = False Then
            GlobaleVariabeln.Device1Cmd(14) = BefehleNameRow.NameBefehl15
        Else
            GlobaleVariabeln.Device1Cmd(14) = ""
        End If


        If BefehleNameRow.IsNameBefehl16Null = False Then
            GlobaleVariabeln.Device1Cmd(15) = BefehleNameRow.NameBefehl16
        Else
            GlobaleVariabeln.Device1Cmd(15) = ""
        End If

        If BefehleNameRow.IsNameBefehl17Null = False Then
            GlobaleVariabeln.Device1Cmd(16) = BefehleNameRow.NameBefehl17
        Else
            GlobaleVariabeln.Device1Cmd(16) = ""
        End If


        If BefehleNameRow.IsNameBefehl18Null = False Then
            GlobaleVariabeln.Device1Cmd(17) = BefehleNameRow.NameBefehl18
        Else
            GlobaleVariabeln.Device1Cmd(17) = ""
        End If


        If BefehleNameRow.IsNameBefehl19Null = False Then
            GlobaleVariabeln.Device1Cmd(18) = BefehleNameRow.NameBefehl19
        Else
            GlobaleVariabeln.Device1Cmd(18) = ""
        End If

        If BefehleNameRow.IsNameBefehl20Null = False Then
            GlobaleVariabeln.Device1Cmd(19) = BefehleNameRow.NameBefehl20
        Else
            GlobaleVariabeln.Device1Cmd(19) = ""
        End If


        Form6.cbCmdDev1.Items.Clear()
        For I = 0 To 19 Step 1
            If GlobaleVariabeln.Device1Cmd(I) <> "" Then
                Form6.cbCmdDev1.Items.Insert(I, GlobaleVariabeln.Device1Cmd(I))
            Else
                I = 19
            End If
        Next
    End Sub

    ''' <summary>
    ''' Does for the second device what LoadDevice1CmdCombobox_Test does for the first, filling
    ''' GlobaleVariabeln.Device2Cmd and Form6.cbCmdDev2. A missing name row throws to the caller in
    ''' the same way.
    ''' </summary>
    Sub LoadDevice2CmdCombobox_Test(Value As Integer)
        Dim da As New SqlClient.SqlDataAdapter
        Dim cn As New SqlClient.SqlConnection
        Dim cmd As New SqlClient.SqlCommand
        Dim ds As New DataSet

        cn.ConnectionString = My.Settings.DBConnectionString

        cmd.CommandText = "SELECT * FROM BefehleName Where IDGerät=@Id"
        cmd.Connection = cn
        cmd.Parameters.AddWithValue("Id", Value)
        da.SelectCommand = cmd

        da.Fill(ds, "Befehlename")

        Form6.BefehleNameTableAdapter.Fill(Form6.SynoraDB.BefehleName)
        Dim BefehleNameRow As SynoraDB.BefehleNameRow
        BefehleNameRow = Form6.SynoraDB.BefehleName.FindByIDGerät(Value)


        ' The index mapping matches the first device: NameBefehlN lands in Device2Cmd(N-1), with a
        ' null name stored as an empty string.
        If BefehleNameRow.IsNameBefehl1Null = False Then
            GlobaleVariabeln.Device2Cmd(0) = BefehleNameRow.NameBefehl1
        Else
            GlobaleVariabeln.Device2Cmd(0) = ""
        End If

        If BefehleNameRow.IsNameBefehl2Null = False Then
            GlobaleVariabeln.Device2Cmd(1) = BefehleNameRow.NameBefehl2
        Else
            GlobaleVariabeln.Device2Cmd(1) = ""
        End If

        If BefehleNameRow.IsNameBefehl3Null = False Then
            GlobaleVariabeln.Device2Cmd(2) = BefehleNameRow.NameBefehl3
        Else
            GlobaleVariabeln.Device2Cmd(2) = ""
        End If

        If BefehleNameRow.IsNameBefehl4Null = False Then
            GlobaleVariabeln.Device2Cmd(3) = BefehleNameRow.NameBefehl4
        Else
            GlobaleVariabeln.Device2Cmd(3) = ""
        End If

        If BefehleNameRow.IsNameBefehl5Null = False Then
            GlobaleVariabeln.Device2Cmd(4) = BefehleNameRow.NameBefehl5
        Else
            GlobaleVariabeln.Device2Cmd(4) = ""
        End If

        If BefehleNameRow.IsNameBefehl6Null = False Then
            GlobaleVariabeln.Device2Cmd(5) = BefehleNameRow.NameBefehl6
        Else
            GlobaleVariabeln.Device2Cmd(5) = ""
        End If

        If BefehleNameRow.IsNameBefehl7Null = False Then
            GlobaleVariabeln.Device2Cmd(6) = BefehleNameRow.NameBefehl7
        Else
            GlobaleVariabeln.Device2Cmd(6) = ""
        End If

        If BefehleNameRow.IsNameBefehl8Null = False Then
            GlobaleVariabeln.Device2Cmd(7) = BefehleNameRow.NameBefehl8
        Else
            GlobaleVariabeln.Device2Cmd(7) = ""
        End If

        If BefehleNameRow.IsNameBefehl9Null = False Then
            GlobaleVariabeln.Device2Cmd(8) = BefehleNameRow.NameBefehl9
        Else
            GlobaleVariabeln.Device2Cmd(8) = ""
        End If

        If BefehleNameRow.IsNameBefehl10Null = False Then
            GlobaleVariabeln.Device2Cmd(9) = BefehleNameRow.NameBefehl10
        Else
            GlobaleVariabeln.Device2Cmd(9) = ""
        End If

        If BefehleNameRow.IsNameBefehl11Null = False Then
            GlobaleVariabeln.Device2Cmd(10) = BefehleNameRow.NameBefehl11
        Else
            GlobaleVariabeln.Device2Cmd(10) = ""
        End If

        If BefehleNameRow.IsNameBefehl12Null = False Then
            GlobaleVariabeln.Device2Cmd(11) = BefehleNameRow.NameBefehl12
        Else
            GlobaleVariabeln.Device2Cmd(11) = ""
        End If

        If BefehleNameRow.IsNameBefehl13Null = False Then
            GlobaleVariabeln.Device2Cmd(12) = BefehleNameRow.NameBefehl13
        Else
            GlobaleVariabeln.Device2Cmd(12) = ""
        End If

        If BefehleNameRow.IsNameBefehl14Null = False Then
            GlobaleVariabeln.Device2Cmd(13) = BefehleNameRow.NameBefehl14
        Else
            GlobaleVariabeln.Device2Cmd(13) = ""
        End If

        If BefehleNameRow.IsNameBefehl15Null = False Then
            GlobaleVariabeln.Device2Cmd(14) = BefehleNameRow.NameBefehl15
        Else
            GlobaleVariabeln.Device2Cmd(14) = ""
        End If


        If BefehleNameRow.IsNameBefehl16Null = False Then
            GlobaleVariabeln.Device2Cmd(15) = BefehleNameRow.NameBefehl16
        Else
            GlobaleVariabeln.Device2Cmd(15) = ""
        End If


        If BefehleNameRow.IsNameBefehl17Null = False Then
            GlobaleVariabeln.Device2Cmd(16) = BefehleNameRow.NameBefehl17
        Else
            GlobaleVariabeln.Device2Cmd(16) = ""
        End If


        If BefehleNameRow.IsNameBefehl18Null = False Then
            GlobaleVariabeln.Device2Cmd(17) = BefehleNameRow.NameBefehl18
        Else
            GlobaleVariabeln.Device2Cmd(17) = ""
        End If


        If BefehleNameRow.IsNameBefehl19Null = False Then
            GlobaleVariabeln.Device2Cmd(18) = BefehleNameRow.NameBefehl19
        Else
            GlobaleVariabeln.Device2Cmd(18) = ""
        End If

        If BefehleNameRow.IsNameBefehl20Null = False Then
            GlobaleVariabeln.Device2Cmd(19) = BefehleNameRow.NameBefehl20
        Else
            GlobaleVariabeln.Device2Cmd(19) = ""
        End If


        ' Stops at the first empty name like the first device's loop, so a gap in the names hides
        ' every later command from the list.
        Form6.cbCmdDev2.Items.Clear()
        For I = 0 To 19 Step 1
            If GlobaleVariabeln.Device2Cmd(I) <> "" Then
                Form6.cbCmdDev2.Items.Insert(I, GlobaleVariabeln.Device2Cmd(I))
            Else
                I = 19
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shows one command string of device Value in Form6.tbCmdDev1. Nr is the zero-based position
    ''' in cbCmdDev1, matching how LoadDevice1CmdCombobox_Test filled that list.
    ''' </summary>
    Sub LoadDevice1CmdString(Value As Integer, Nr As Integer)
        Dim da As New SqlClient.SqlDataAdapter
        Dim cn As New SqlClient.SqlConnection
        Dim cmd As New SqlClient.SqlCommand
        Dim ds As New DataSet

        cn.ConnectionString = My.Settings.DBConnectionString

        cmd.CommandText = "SELECT * FROM Befehle Where IDGerät=@Id"
        cmd.Connection = cn
        cmd.Parameters.AddWithValue("Id", Value)
        da.SelectCommand = cmd

        da.Fill(ds, "Befehle")

        ' Form6's typed Befehle table is refilled on each call, so every selection reads current
        ' database values. If the Id has no row, BefehlRow is Nothing and the matching Case below
        ' throws a null reference to the caller.
        Form6.BefehleTableAdapter.Fill(Form6.SynoraDB.Befehle)
        ' Nr is passed ByVal, so this increment stays local; it turns the zero-based list position
        ' into the one-based column number. Position 0 selects Befehl1 and position 19 selects
        ' Befehl20. Any Nr below 0 or above 19 matches no Case and leaves the text box as it was;
        ' -1, the SelectedIndex of a combo box with nothing selected, is one such value.
        Nr = Nr + 1


        Dim BefehlRow As SynoraDB.BefehleRow
        BefehlRow = Form6.SynoraDB.Befehle.FindByIDGerät(Value)
        Select Case Nr
            Case 1
                ' A null column blanks the text box, since reading a DBNull column through the
                ' typed property would throw.
                If BefehlRow.IsBefehl1Null = False Then
                    Form6.tbCmdDev1.Text = BefehlRow.Befehl1
                Else
                    Form6.tbCmdDev1.Text = ""
                End If
            Case 2
                If BefehlRow.IsBefehl2Null = False Then
                    Form6.tbCmdDev1.Text = BefehlRow.Befehl2
                Else
                    Form6.tbCmdDev1.Text = ""
                End If
            Case 3
                If BefehlRow.IsBefehl3Null = False Then
                    Form6.tbCmdDev1.Text = BefehlRow.Befehl3
                Else
                    Form6.tbCmdDev1.Text = ""
                End If
            Case 4
                If BefehlRow.IsBefehl4Null = False Then
                    Form6.tbCmdDev1.Text = BefehlRow.Befehl4
                Else
                    Form6.tbCmdDev1.Text = ""
                End If
            Case 5
                If BefehlRow.IsBefehl5Null = False Then
                    Form6.tbCmdDev1.Text = BefehlRow.Befehl5
                Else
                    Form6.tbCmdDev1.Text = ""
                End If
            Case 6
                If BefehlRow.IsBefehl6Null = False Then
                    Form6.tbCmdDev1.Text = BefehlRow.Befehl6
                Else
                    Form6.tbCmdDev1.Text = ""
                End If
            Case 7
                If BefehlRow.IsBefehl7Null = False Then
                    Form6.tbCmdDev1.Text = BefehlRow.Befehl7
                Else
                    Form6.tbCmdDev1.Text = ""
                End If
            Case 8
                If BefehlRow.IsBefehl8Null = False Then
                    Form6.tbCmdDev1.Text = BefehlRow.Befehl8
                Else
                    Form6.tbCmdDev1.Text = ""
                End If
            Case 9
                If BefehlRow.IsBefehl9Null = False Then
                    Form6.tbCmdDev1.Text = BefehlRow.Befehl9
                Else
                    Form6.tbCmdDev1.Text = ""
                End If
            Case 10
                If BefehlRow.IsBefehl10Null = False Then
                    Form6.tbCmdDev1.Text = BefehlRow.Befehl10
                Else
                    Form6.tbCmdDev1.Text = ""
                End If
            Case 11
                If BefehlRow.IsBefehl11Null = False Then
                    Form6.tbCmdDev1.Text = BefehlRow.Befehl11
                Else
                    Form6.tbCmdDev1.Text = ""
                End If
            Case 12
                If BefehlRow.IsBefehl12Null = False Then
                    Form6.tbCmdDev1.Text = BefehlRow.Befehl12
                Else
                    Form6.tbCmdDev1.Text = ""
                End If
            Case 13
                If BefehlRow.IsBefehl13Null = False Then
                    Form6.tbCmdDev1.Text = BefehlRow.Befehl13
                Else
                    Form6.tbCmdDev1.Text = ""
                End If
            Case 14
                If BefehlRow.IsBefehl14Null = False Then
                    Form6.tbCmdDev1.Text = BefehlRow.Befehl14
                Else
                    Form6.tbCmdDev1.Text = ""
                End If
            Case 15
                If BefehlRow.IsBefehl15Null = False Then
                    Form6.tbCmdDev1.Text = BefehlRow.Befehl15
                Else
                    Form6.tbCmdDev1.Text = ""
                End If
            Case 16
                If BefehlRow.IsBefehl16Null = False Then
                    Form6.tbCmdDev1.Text = BefehlRow.Befehl16
                Else
                    Form6.tbCmdDev1.Text = ""
                End If
            Case 17
                If BefehlRow.IsBefehl17Null = False Then
                    Form6.tbCmdDev1.Text = BefehlRow.Befehl17
                Else
                    Form6.tbCmdDev1.Text = ""
                End If
            Case 18
                If BefehlRow.IsBefehl18Null = False Then
                    Form6.tbCmdDev1.Text = BefehlRow.Befehl18
                Else
                    Form6.tbCmdDev1.Text = ""
                End If
            Case 19
                If BefehlRow.IsBefehl19Null = False Then
                    Form6.tbCmdDev1.Text = BefehlRow.Befehl19
                Else
                    Form6.tbCmdDev1.Text = ""
                End If
            Case 20
                If BefehlRow.IsBefehl20Null = False Then
                    Form6.tbCmdDev1.Text = BefehlRow.Befehl20
                Else
                    Form6.tbCmdDev1.Text = ""
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Does for the second device what LoadDevice1CmdString does for the first: position Nr in
    ''' cbCmdDev2 plus one picks the Befehl column, which is shown in Form6.tbCmdDev2.
    ''' </summary>
    Sub LoadDevice2CmdString(Value As Integer, Nr As Integer)
        Dim da As New SqlClient.SqlDataAdapter
        Dim cn As New SqlClient.SqlConnection
        Dim cmd As New SqlClient.SqlCommand
        Dim ds As New DataSet

        cn.ConnectionString = My.Settings.DBConnectionString

        cmd.CommandText = "SELECT * FROM Befehle Where IDGerät=@Id"
        cmd.Connection = cn
        cmd.Parameters.AddWithValue("Id", Value)
        da.SelectCommand = cmd

        da.Fill(ds, "Befehle")

        Form6.BefehleTableAdapter.Fill(Form6.SynoraDB.Befehle)
        ' For example, Nr 4 becomes 5 and shows Befehl5; values outside 0 to 19 leave tbCmdDev2
        ' unchanged.
        Nr = Nr + 1


        Dim BefehlRow As SynoraDB.BefehleRow
        BefehlRow = Form6.SynoraDB.Befehle.FindByIDGerät(Value)
        Select Case Nr
            Case 1
                ' As for the first device, a null column empties tbCmdDev2 instead of throwing.
                If BefehlRow.IsBefehl1Null = False Then
                    Form6.tbCmdDev2.Text = BefehlRow.Befehl1
                Else
                    Form6.tbCmdDev2.Text = ""
                End If
            Case 2
                If BefehlRow.IsBefehl2Null = False Then
                    Form6.tbCmdDev2.Text = BefehlRow.Befehl2
                Else
                    Form6.tbCmdDev2.Text = ""
                End If
            Case 3
                If BefehlRow.IsBefehl3Null = False Then
                    Form6.tbCmdDev2.Text = BefehlRow.Befehl3
                Else
                    Form6.tbCmdDev2.Text = ""
                End If
            Case 4
                If BefehlRow.IsBefehl4Null = False Then
                    Form6.tbCmdDev2.Text = BefehlRow.Befehl4
                Else
                    Form6.tbCmdDev2.Text = ""
                End If
            Case 5
                If BefehlRow.IsBefehl5Null = False Then
                    Form6.tbCmdDev2.Text = BefehlRow.Befehl5
                Else
                    Form6.tbCmdDev2.Text = ""
                End If
            Case 6
                If BefehlRow.IsBefehl6Null = False Then
                    Form6.tbCmdDev2.Text = BefehlRow.Befehl6
                Else
                    Form6.tbCmdDev2.Text = ""
                End If
            Case 7
                If BefehlRow.IsBefehl7Null = False Then
                    Form6.tbCmdDev2.Text = BefehlRow.Befehl7
                Else
                    Form6.tbCmdDev2.Text = ""
                End If
            Case 8
                If BefehlRow.IsBefehl8Null = False Then
                    Form6.tbCmdDev2.Text = BefehlRow.Befehl8
                Else
                    Form6.tbCmdDev2.Text = ""
                End If
            Case 9
                If BefehlRow.IsBefehl9Null = False Then
                    Form6.tbCmdDev2.Text = BefehlRow.Befehl9
                Else
                    Form6.tbCmdDev2.Text = ""
                End If
            Case 10
                If BefehlRow.IsBefehl10Null = False Then
                    Form6.tbCmdDev2.Text = BefehlRow.Befehl10
                Else
                    Form6.tbCmdDev2.Text = ""
                End If
            Case 11
                If BefehlRow.IsBefehl11Null = False Then
                    Form6.tbCmdDev2.Text = BefehlRow.Befehl11
                Else
                    Form6.tbCmdDev2.Text = ""
                End If
            Case 12
                If BefehlRow.IsBefehl12Null = False Then
                    Form6.tbCmdDev2.Text = BefehlRow.Befehl12
                Else
                    Form6.tbCmdDev2.Text = ""
                End If
            Case 13
                If BefehlRow.IsBefehl13Null = False Then
                    Form6.tbCmdDev2.Text = BefehlRow.Befehl13
                Else
                    Form6.tbCmdDev2.Text = ""
                End If
            Case 14
                If BefehlRow.IsBefehl14Null = False Then
                    Form6.tbCmdDev2.Text = BefehlRow.Befehl14
                Else
                    Form6.tbCmdDev2.Text = ""
                End If
            Case 15
                If BefehlRow.IsBefehl15Null = False Then
                    Form6.tbCmdDev2.Text = BefehlRow.Befehl15
                Else
                    Form6.tbCmdDev2.Text = ""
                End If
            Case 16
                If BefehlRow.IsBefehl16Null = False Then
                    Form6.tbCmdDev2.Text = BefehlRow.Befehl16
                Else
                    Form6.tbCmdDev2.Text = ""
                End If
            Case 17
                If BefehlRow.IsBefehl17Null = False Then
                    Form6.tbCmdDev2.Text = BefehlRow.Befehl17
                Else
                    Form6.tbCmdDev2.Text = ""
                End If
            Case 18
                If BefehlRow.IsBefehl18Null = False Then
                    Form6.tbCmdDev2.Text = BefehlRow.Befehl18
                Else
                    Form6.tbCmdDev2.Text = ""
                End If
            Case 19
                If BefehlRow.IsBefehl19Null = False Then
                    Form6.tbCmdDev2.Text = BefehlRow.Befehl19
                Else
                    Form6.tbCmdDev2.Text = ""
                End If
            Case 20
                If BefehlRow.IsBefehl20Null = False Then
                    Form6.tbCmdDev2.Text = BefehlRow.Befehl20
                Else
                    Form6.tbCmdDev2.Text = ""
                End If
        End Select
    End Sub


End Module
