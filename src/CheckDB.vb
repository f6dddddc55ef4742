' Looks up a command string in the device database and copies the matching device's data into
' shared arrays and the Start form. Each public function runs the same three-table join, which
' returns every device whose twenty command columns contain the string. Each function then reads a
' row by column position: 0 and 1 are Hersteller and Typ, 2 is the device Id, 3–22 are the
' commands, 23–42 their names and, in two of the queries, 43 is KategorieNr. CheckDevice binds the
' device to one of four ports, while CheckBoot, CheckRunning and CheckShtd resolve the command to
' its name and list it on Start. When DBcheckItem is shown, the code waits on the shared blnFlag
' and then reads the row given by the shared DeviceNr.
Imports System.Data.SqlClient
Module CheckDB
    ''' <summary>
    ''' Binds the device owning command Value to port Port (0–3). It selects the device's category
    ''' and device in that port's combo boxes on Start and remembers which result row was used. It
    ''' copies that row's commands and names into both the shared arrays and the port's own arrays.
    ''' If no device has the command, it returns " " and changes nothing else.
    ''' </summary>
    Public Function CheckDevice(ByVal Value As String, ByVal Port As Integer) As String
        Dim cmdText2 As String
        '---------------------------------Create Object-----------------------------------
        Dim Mydataadapter = New SqlDataAdapter
        Dim Myconnection = New SqlConnection
        Dim Mycommand = New SqlCommand
        Dim DS = New DataSet
        '-------------------------------Create Connection--------------------------------------
        With Myconnection
            ' All four functions read the same connection string from the application settings, so
            ' they always query the same database.
            .ConnectionString = My.Settings.DBConnectionString
        End With
        With Mycommand
            '-------------------------------Preper SQL Command-------------------------------------
            .CommandText = "SELECT       Geräte.Hersteller, Geräte.Typ, Befehle.IDGerät, 
                                        Befehle.Befehl1, 
                                        Befehle.Befehl2, 
                                        Befehle.Befehl3, 
                                        Befehle.Befehl4, 
                                        Befehle.Befehl5, 
                                        Befehle.Befehl6, 
                                        Befehle.Befehl7, 
                                        Befehle.Befehl8, 
                                        Befehle.Befehl9, 
                                        Befehle.Befehl10,
                                        Befehle.Befehl11, 
                                        Befehle.Befehl12, 
                                        Befehle.Befehl13, 
                                        Befehle.Befehl14, 
                                        Befehle.Befehl15, 
                                        Befehle.Befehl16, 
                                        Befehle.Befehl17, 
                                        Befehle.Befehl18, 
                                        Befehle.Befehl19, 
                                        Befehle.Befehl20, 
                                        BefehleName.NameBefehl1, 
                                        BefehleName.NameBefehl2, 
                                        BefehleName.NameBefehl3, 
                                        BefehleName.NameBefehl4, 
                                        BefehleName.NameBefehl5, 
                                        BefehleName.NameBefehl6, 
                                        BefehleName.NameBefehl7, 
                                        BefehleName.NameBefehl8, 
                                        BefehleName.NameBefehl9, 
                                        BefehleName.NameBefehl10, 
                                        BefehleName.NameBefehl11, 
                                        BefehleName.NameBefehl12, 
                                        BefehleName.NameBefehl13, 
                                        BefehleName.NameBefehl14, 
                                        BefehleName.NameBefehl15, 
                                        BefehleName.NameBefehl16, 
                                        BefehleName.NameBefehl17, 
                                        BefehleName.NameBefehl18, 
                                        BefehleName.NameBefehl19, 
                                        BefehleName.NameBefehl20,
                                        Geräte.KategorieNr
                            FROM        Befehle INNER JOIN
                                        Geräte ON Befehle.IDGerät = Geräte.Id INNER JOIN
                                        BefehleName ON Befehle.IDGerät = BefehleName.IDGerät
                            WHERE       (Befehle.Befehl1 = @Befehl) OR (Befehle.Befehl2 = @Befehl) OR (Befehle.Befehl3 = @Befehl) OR
                                        (Befehle.Befehl4 = @Befehl) OR (Befehle.Befehl5 = @Befehl) OR (Befehle.Befehl6 = @Befehl) OR
                                        (Befehle.Befehl7 = @Befehl) OR (Befehle.Befehl8 = @Befehl) OR (Befehle.Befehl9 = @Befehl) OR
                                        (Befehle.Befehl10 = @Befehl) OR (Befehle.Befehl11 = @Befehl) OR (Befehle.Befehl12 = @Befehl) OR
                                        (Befehle.Befehl13 = @Befehl) OR (Befehle.Befehl14 = @Befehl) OR (Befehle.Befehl15 = @Befehl) OR
                                        (Befehle.Befehl16 = @Befehl) OR (Befehle.Befehl17 = @Befehl) OR (Befehle.Befehl18 = @Befehl) OR
                                        (Befehle.Befehl19 = @Befehl) OR (Befehle.Befehl20 = @Befehl)"
            'Verbindung mit Datenbank herstellen
            .Connection = Myconnection
            '-------------------------------Create SQL Values-------------------------------------
            .Parameters.AddWithValue("Befehl", Value)
        End With
        ' Fill loads every matching row into the table "DBCheck", with columns in SELECT-list
        ' order. Every ItemArray index below depends on that order, so reordering or inserting
        ' columns in the query would shift all of them.
        With Mydataadapter
            .SelectCommand = Mycommand
            .Fill(DS, "DBCheck")
        End With

        'Variablendeklaration

        Dim dtDBCheck As DataTable
        Dim drDBCheck() As DataRow
        Dim dsDBCheck As DataSet
        Dim cnt As Integer

        Dim Index_i As Integer
        'Variabeln zuweisung
        dsDBCheck = DS
        dtDBCheck = dsDBCheck.Tables("DBCheck")
        ' Select with no filter returns all rows of the table as an array, in the order Fill added
        ' them. The same position therefore names the same row in the label loop, in the stored
        ' DevN_DeviceNr values and in DeviceNr.
        drDBCheck = dtDBCheck.Select

        ' With no match, the message box blocks until it is dismissed and " " is returned. Ports,
        ' shared arrays and the Start form stay as they were.
        If drDBCheck.Length = 0 Then
            MsgBox("Couldn't find command in database!")
            CheckDevice = " "
            cmdText2 = CheckDevice
            Return cmdText2
        Else
            ' More than one row means several devices carry this command string. One label per row
            ' is built so that the user can tell them apart.
            If drDBCheck.Length > 1 Then
                For cnt = 0 To drDBCheck.Length - 1
                    ' Each label is "Hersteller Typ", from columns 0 and 1. For example,
                    ' Hersteller "A" and Typ "B" give "A B". DBcheckIdenticalCmd must have at
                    ' least as many slots as there are matching rows.
                    DBcheckIdenticalCmd(cnt) = drDBCheck(cnt).ItemArray(0).ToString
                    DBcheckIdenticalCmd(cnt) = DBcheckIdenticalCmd(cnt) & " " & drDBCheck(cnt).ItemArray(1).ToString
                    ' Labels are appended in row order. When the list starts empty, list position
                    ' k therefore describes row k of drDBCheck.
                    DBcheckItem.cbBootDBHersteller.Items.Add(DBcheckIdenticalCmd(cnt))
                Next
                ' Each port remembers whether it already resolved a device and which row was
                ' chosen. A repeated ambiguous command on the same port then reuses that row
                ' instead of asking again, provided the row still belongs to the port's device.
                Select Case Port
                    Case 0
                        ' The earlier row is reused only if RowMatchesDevice confirms it. The
                        ' stored index must exist in this result, and its Id must equal the device
                        ' currently selected in cbDev1. For example, if port 0 earlier used row 1
                        ' with Id 7, a new two-row result whose row 1 also has Id 7, while cbDev1
                        ' shows 7, is reused without asking. Otherwise the dialog is shown.
                        If Dev1_selected = True AndAlso RowMatchesDevice(drDBCheck, Dev1_DeviceNr, Start.cbDev1.SelectedValue) Then
                            Dev_already_selected = True
                            DeviceNr = Dev1_DeviceNr
                        End If
                        ' The label tells the user which port the choice is for. It only matters
                        ' when the dialog is shown below.
                        DBcheckItem.lbPortName.Text = "RS-Port 1"
                        ' This is set after the check, so the first ambiguous command on a port
                        ' always asks the user. Only later commands on that port can reuse the
                        ' row.
                        Dev1_selected = True
                    Case 1
                        ' Port 1 follows the same rule as port 0, using Dev2_selected,
                        ' Dev2_DeviceNr and cbDev2.
                        If Dev2_selected = True AndAlso RowMatchesDevice(drDBCheck, Dev2_DeviceNr, Start.cbDev2.SelectedValue) Then
                            Dev_already_selected = True
                            DeviceNr = Dev2_DeviceNr
                        End If
                        DBcheckItem.lbPortName.Text = "RS-Port 2"
                        Dev2_selected = True
                    Case 2
                        ' Port 2 follows the same rule, using Dev3_selected, Dev3_DeviceNr and
                        ' cbDev3.
                        If Dev3_selected = True AndAlso RowMatchesDevice(drDBCheck, Dev3_DeviceNr, Start.cbDev3.SelectedValue) Then
                            Dev_already_selected = True
                            DeviceNr = Dev3_DeviceNr
                        End If
                        DBcheckItem.lbPortName.Text = "Ethernet Port 1"
                        Dev3_selected = True
                    Case 3
                        ' Port 3 follows the same rule, using Dev4_selected, Dev4_DeviceNr and
                        ' cbDev4.
                        If Dev4_selected = True AndAlso RowMatchesDevice(drDBCheck, Dev4_DeviceNr, Start.cbDev4.SelectedValue) Then
                            Dev_already_selected = True
                            DeviceNr = Dev4_DeviceNr
                        End If
                        DBcheckItem.lbPortName.Text = "Ethernet Port 2"
                        Dev4_selected = True
                End Select
                ' The Then branch is empty. When a row is reused, nothing is shown, because
                ' DeviceNr already holds the stored row index.
                If Dev_already_selected Then
                Else
                    ' The dialog is shown without blocking. ResetText clears the combo box's text
                    ' so that no earlier entry appears as the current choice.
                    DBcheckItem.Show()
                    DBcheckItem.cbBootDBHersteller.ResetText()
                    ' Application.DoEvents keeps processing window messages, so the dialog and the
                    ' rest of the UI respond while this call has not returned. The loop leaves
                    ' only once blnFlag is True, and the value of DeviceNr at that moment selects
                    ' the row used below.
                    Do Until blnFlag = True
                        Application.DoEvents()
                    Loop
                    ' blnFlag is cleared so that the next wait blocks again. Without this, the
                    ' next ambiguous lookup would skip the dialog and use whatever DeviceNr held.
                    blnFlag = False
                End If

                ' Dev_already_selected is a one-shot flag. Clearing it here means every call
                ' starts with it False.
                Dev_already_selected = False
            Else
                ' With exactly one match there is nothing to choose. The port is marked as
                ' resolved, and the only row, index 0, is used.
                Select Case Port
                    Case 0
                        Dev1_selected = True
                    Case 1
                        Dev2_selected = True
                    Case 2
                        Dev3_selected = True
                    Case 3
                        Dev4_selected = True
                End Select
                DeviceNr = 0
            End If
            '---------------------------------DEV in Startform ändern--------------------------------
            Select Case Port
                ' The chosen row is written into port 0's controls on Start. Index_i then selects
                ' port 0's own arrays in the copy loop. Dev1_DeviceNr keeps the row index for the
                ' reuse check in a later call.
                Case 0
                    ' The category is selected by its Id (cbKatN's value member), not by position:
                    ' deleted categories leave gaps, so KategorieNr - 1 is not its index.
                    Start.cbKat1.SelectedValue = drDBCheck(DeviceNr).ItemArray(43)
                    ' This selects the device by its IDGerät, which requires cbDevN to be bound
                    ' with IDGerät as its value member. The Id is passed as the number it is: Mono's
                    ' lookup does not convert its text to the key's type.
                    Start.cbDev1.SelectedValue = drDBCheck(DeviceNr).ItemArray(2)
                    ' Index_i carries the port into the copy loop, where it picks one of the four
                    ' per-port array sets.
                    Index_i = 0
                    ' The stored index refers to this call's row order. A later call accepts it
                    ' only if the row at that index in its own result has the same Id.
                    Dev1_DeviceNr = DeviceNr
                Case 1
                    ' Port 1 uses the same steps as port 0, with its own category and device
                    ' combos and Dev2_DeviceNr.
                    Start.cbKat2.SelectedValue = drDBCheck(DeviceNr).ItemArray(43)
                    Start.cbDev2.SelectedValue = drDBCheck(DeviceNr).ItemArray(2)
                    Index_i = 1
                    Dev2_DeviceNr = DeviceNr
                Case 2
                    ' Port 2 uses the same steps, with cbKat3, cbDev3 and Dev3_DeviceNr.
                    Start.cbKat3.SelectedValue = drDBCheck(DeviceNr).ItemArray(43)
                    Start.cbDev3.SelectedValue = drDBCheck(DeviceNr).ItemArray(2)
                    Index_i = 2
                    Dev3_DeviceNr = DeviceNr
                Case 3
                    ' Port 3 uses the same steps, with cbKat4, cbDev4 and Dev4_DeviceNr.
                    Start.cbKat4.SelectedValue = drDBCheck(DeviceNr).ItemArray(43)
                    Start.cbDev4.SelectedValue = drDBCheck(DeviceNr).ItemArray(2)
                    Index_i = 3
                    Dev4_DeviceNr = DeviceNr
            End Select

            '-------------------------------------------Items von ersten Device kopieren-----------------------------------
            For i = 0 To 43

                Select Case i
                    Case Is < 3
                        ' Hersteller, Typ and the device Id go to slots 0 to 2. These slots are
                        ' not per port and are overwritten by every lookup.
                        DBcheckIDHerstellerTyp(i) = drDBCheck(DeviceNr).ItemArray(i).ToString
                    Case Is < 23
                        ' The per-port copy keeps each port's command list separate, so each
                        ' port's list reflects the last device bound to that port.
                        Select Case Index_i
                            Case 0
                                DBcheckBefehl1(i - 3) = drDBCheck(DeviceNr).ItemArray(i).ToString
                            Case 1
                                DBcheckBefehl2(i - 3) = drDBCheck(DeviceNr).ItemArray(i).ToString
                            Case 2
                                DBcheckBefehl3(i - 3) = drDBCheck(DeviceNr).ItemArray(i).ToString
                            Case 3
                                DBcheckBefehl4(i - 3) = drDBCheck(DeviceNr).ItemArray(i).ToString
                        End Select
                        ' DBcheckBefehl is shared with the other three functions. Any later lookup
                        ' overwrites it, so it reflects only the most recent call.
                        DBcheckBefehl(i - 3) = drDBCheck(DeviceNr).ItemArray(i).ToString

                    Case Is < 43
                        Select Case Index_i
                            Case 0
                                ' Names are shifted by 23, so NameBefehl1 at column 23 lands in
                                ' slot 0, in line with Befehl1 at slot 0 of the command arrays.
                                DBcheckBefehlName1(i - 23) = drDBCheck(DeviceNr).ItemArray(i).ToString
                            Case 1
                                DBcheckBefehlName2(i - 23) = drDBCheck(DeviceNr).ItemArray(i).ToString
                            Case 2
                                DBcheckBefehlName3(i - 23) = drDBCheck(DeviceNr).ItemArray(i).ToString
                            Case 3
                                DBcheckBefehlName4(i - 23) = drDBCheck(DeviceNr).ItemArray(i).ToString
                        End Select
                        ' The shared name array is overwritten the same way as DBcheckBefehl, by
                        ' any of the four functions.
                        DBcheckBefehlName(i - 23) = drDBCheck(DeviceNr).ItemArray(i).ToString
                End Select
            Next
        End If
    End Function
    ''' <summary>
    ''' Returns the zero-based position (0–19) of command Value in the chosen device's command list
    ''' and appends that command's name to Start.cbBootDBcheck. It returns -1 when no device has the
    ''' command. Unlike CheckDevice, it shows DBcheckItem whenever at least one row matches, and it
    ''' binds no port and touches no per-port arrays.
    ''' </summary>
    Public Function CheckBoot(ByVal Value As String) As Integer

        '---------------------------------Create Object-----------------------------------
        Dim Mydataadapter = New SqlDataAdapter
        Dim Myconnection = New SqlConnection
        Dim Mycommand = New SqlCommand
        Dim DS = New DataSet
        '-------------------------------Create Connection--------------------------------------
        With Myconnection
            .ConnectionString = My.Settings.DBConnectionString
        End With
        With Mycommand
            '-------------------------------Preper SQL Command-------------------------------------
            .CommandText = "SELECT       Geräte.Hersteller, Geräte.Typ, Befehle.IDGerät, 
                                        Befehle.Befehl1, 
                                        Befehle.Befehl2, 
                                        Befehle.Befehl3, 
                                        Befehle.Befehl4, 
                                        Befehle.Befehl5, 
                                        Befehle.Befehl6, 
                                        Befehle.Befehl7, 
                                        Befehle.Befehl8, 
                                        Befehle.Befehl9, 
                                        Befehle.Befehl10,
                                        Befehle.Befehl11, 
                                        Befehle.Befehl12, 
                                        Befehle.Befehl13, 
                                        Befehle.Befehl14, 
                                        Befehle.Befehl15, 
                                        Befehle.Befehl16, 
                                        Befehle.Befehl17, 
                                        Befehle.Befehl18, 
                                        Befehle.Befehl19, 
                                        Befehle.Befehl20, 
                                        BefehleName.NameBefehl1, 
                                        BefehleName.NameBefehl2, 
                                        BefehleName.NameBefehl3, 
                                        BefehleName.NameBefehl4, 
                                        BefehleName.NameBefehl5, 
                                        BefehleName.NameBefehl6, 
                                        BefehleName.NameBefehl7, 
                                        BefehleName.NameBefehl8, 
                                        BefehleName.NameBefehl9, 
                                        BefehleName.NameBefehl10, 
                                        BefehleName.NameBefehl11, 
                                        BefehleName.NameBefehl12, 
                                        BefehleName.NameBefehl13, 
                                        BefehleName.NameBefehl14, 
                                        BefehleName.NameBefehl15, 
                                        BefehleName.NameBefehl16, 
                                        BefehleName.NameBefehl17, 
                                        BefehleName.NameBefehl18, 
                                        BefehleName.NameBefehl19, 
                                        BefehleName.NameBefehl20,
                                        Geräte.KategorieNr
                            FROM        Befehle INNER JOIN
                                        Geräte ON Befehle.IDGerät = Geräte.Id INNER JOIN
                                        BefehleName ON Befehle.IDGerät = BefehleName.IDGerät
                            WHERE       (Befehle.Befehl1 = @Befehl) OR (Befehle.Befehl2 = @Befehl) OR (Befehle.Befehl3 = @Befehl) OR
                                        (Befehle.Befehl4 = @Befehl) OR (Befehle.Befehl5 = @Befehl) OR (Befehle.Befehl6 = @Befehl) OR
                                        (Befehle.Befehl7 = @Befehl) OR (Befehle.Befehl8 = @Befehl) OR (Befehle.Befehl9 = @Befehl) OR
                                        (Befehle.Befehl10 = @Befehl) OR (Befehle.Befehl11 = @Befehl) OR (Befehle.Befehl12 = @Befehl) OR
                                        (Befehle.Befehl13 = @Befehl) OR (Befehle.Befehl14 = @Befehl) OR (Befehle.Befehl15 = @Befehl) OR
                                        (Befehle.Befehl16 = @Befehl) OR (Befehle.Befehl17 = @Befehl) OR (Befehle.Befehl18 = @Befehl) OR
                                        (Befehle.Befehl19 = @Befehl) OR (Befehle.Befehl20 = @Befehl)"
            'Verbindung mit Datenbank herstellen
            .Connection = Myconnection
            '-------------------------------Create SQL Values-------------------------------------
            .Parameters.AddWithValue("Befehl", Value)
        End With
        With Mydataadapter
            .SelectCommand = Mycommand
            ' Fill runs the same query as CheckDevice, including KategorieNr at column 43,
            ' although this function never reads that column.
            .Fill(DS, "DBCheck")
        End With

        'Variablendeklaration

        Dim dtDBCheck As DataTable
        Dim drDBCheck() As DataRow
        Dim dsDBCheck As DataSet
        Dim cnt As Integer
        Dim Index_Iterator As Integer
        'Variabeln zuweisung
        dsDBCheck = DS
        dtDBCheck = dsDBCheck.Tables("DBCheck")
        drDBCheck = dtDBCheck.Select
        ' -1 lies outside the valid positions 0 to 19, so callers can tell "not found" apart from
        ' the first slot.
        If drDBCheck.Length = 0 Then
            MsgBox("Couldn't find Command in Database!")
            CheckBoot = -1
        Else
            If drDBCheck.Length > 1 Then
                'Falls im Boot sowie im Program Befehle doppelt sind
                For cnt = 0 To drDBCheck.Length - 1
                    ' Labels are built and listed exactly as in CheckDevice, in row order.
                    DBcheckIdenticalCmd(cnt) = drDBCheck(cnt).ItemArray(0).ToString
                    DBcheckIdenticalCmd(cnt) = DBcheckIdenticalCmd(cnt) & " " & drDBCheck(cnt).ItemArray(1).ToString
                    DBcheckItem.cbBootDBHersteller.Items.Add(DBcheckIdenticalCmd(cnt))
                Next
            End If

            ' The dialog is shown even when only one row matched. In that case its list receives
            ' no new labels from this call.
            DBcheckItem.Show()
            DBcheckItem.cbBootDBHersteller.ResetText()
            ' The wait works as in CheckDevice. DeviceNr is not assigned in this function, so the
            ' row read below is whatever DeviceNr holds when blnFlag becomes True.
            Do Until blnFlag = True
                Application.DoEvents()
            Loop
            ' blnFlag is cleared so that the next wait, here or in CheckDevice, blocks again.
            blnFlag = False

            ' Only the shared arrays are filled. Columns 0–2 go to DBcheckIDHerstellerTyp, 3–22 to
            ' DBcheckBefehl and 23–42 to DBcheckBefehlName, and column 43 is skipped.
            For i = 0 To 43
                Select Case i
                    Case Is < 3
                        DBcheckIDHerstellerTyp(i) = drDBCheck(DeviceNr).ItemArray(i).ToString
                    Case Is < 23
                        DBcheckBefehl(i - 3) = drDBCheck(DeviceNr).ItemArray(i).ToString
                    Case Is < 43
                        DBcheckBefehlName(i - 23) = drDBCheck(DeviceNr).ItemArray(i).ToString
                End Select
            Next

            ' FindIndex returns the first slot whose command equals Value exactly. For example, if
            ' Value equals Befehl5, the result is 4, and slot 4 of DBcheckBefehlName holds
            ' NameBefehl5. If the same string sits in two slots, the lower slot wins.
            Index_Iterator = Array.FindIndex(DBcheckBefehl, Function(s As String)
                                                                Return s = Value
                                                            End Function)
            ' Names are appended, so repeated lookups of the same command add repeated entries to
            ' the list.
            Start.cbBootDBcheck.Items.Add(DBcheckBefehlName(Index_Iterator))

            Return Index_Iterator

        End If
    End Function
    ''' <summary>
    ''' Resolves command Value to its name without asking the user. It always takes the first
    ''' matching row and copies it into the shared arrays. It appends the name to one of two Start
    ''' lists, chosen by SubCmd, and returns the name, or " " when no device has the command.
    ''' </summary>
    Public Function CheckRunning(ByVal Value As String, ByVal SubCmd As Boolean) As String

        '---------------------------------Create Object-----------------------------------
        Dim Mydataadapter = New SqlDataAdapter
        Dim Myconnection = New SqlConnection
        Dim Mycommand = New SqlCommand
        Dim DS = New DataSet
        '-------------------------------Create Connection--------------------------------------
        With Myconnection
            .ConnectionString = My.Settings.DBConnectionString
        End With
        ' This query ends at NameBefehl20 and has no KategorieNr column, so the result has columns
        ' 0 to 42.
        With Mycommand
            '-------------------------------Preper SQL Command-------------------------------------
            .CommandText = "SELECT       Geräte.Hersteller, Geräte.Typ, Befehle.IDGerät, 
                                        Befehle.Befehl1, 
                                        Befehle.Befehl2, 
                                        Befehle.Befehl3, 
                                        Befehle.Befehl4, 
                                        Befehle.Befehl5, 
                                        Befehle.Befehl6, 
                                        Befehle.Befehl7, 
                                        Befehle.Befehl8, 
                                        Befehle.Befehl9, 
                                        Befehle.Befehl10,
                                        Befehle.Befehl11, 
                                        Befehle.Befehl12, 
                                        Befehle.Befehl13, 
                                        Befehle.Befehl14, 
                                        Befehle.Befehl15, 
                                        Befehle.Befehl16, 
                                        Befehle.Befehl17, 
                                        Befehle.Befehl18, 
                                        Befehle.Befehl19, 
                                        Befehle.Befehl20, 
                                        BefehleName.NameBefehl1, 
                                        BefehleName.NameBefehl2, 
                                        BefehleName.NameBefehl3, 
                                        BefehleName.NameBefehl4, 
                                        BefehleName.NameBefehl5, 
                                        BefehleName.NameBefehl6, 
                                        BefehleName.NameBefehl7, 
                                        BefehleName.NameBefehl8, 
                                        BefehleName.NameBefehl9, 
                                        BefehleName.NameBefehl10, 
                                        BefehleName.NameBefehl11, 
                                        BefehleName.NameBefehl12, 
                                        BefehleName.NameBefehl13, 
                                        BefehleName.NameBefehl14, 
                                        BefehleName.NameBefehl15, 
                                        BefehleName.NameBefehl16, 
                                        BefehleName.NameBefehl17, 
                                        BefehleName.NameBefehl18, 
                                        BefehleName.NameBefehl19, 
                                        BefehleName.NameBefehl20
                            FROM        Befehle INNER JOIN
                                        Geräte ON Befehle.IDGerät = Geräte.Id INNER JOIN
                                        BefehleName ON Befehle.IDGerät = BefehleName.IDGerät
                            WHERE       (Befehle.Befehl1 = @Befehl) OR (Befehle.Befehl2 = @Befehl) OR (Befehle.Befehl3 = @Befehl) OR
                                        (Befehle.Befehl4 = @Befehl) OR (Befehle.Befehl5 = @Befehl) OR (Befehle.Befehl6 = @Befehl) OR
                                        (Befehle.Befehl7 = @Befehl) OR (Befehle.Befehl8 = @Befehl) OR (Befehle.Befehl9 = @Befehl) OR
                                        (Befehle.Befehl10 = @Befehl) OR (Befehle.Befehl11 = @Befehl) OR (Befehle.Befehl12 = @Befehl) OR
                                        (Befehle.Befehl13 = @Befehl) OR (Befehle.Befehl14 = @Befehl) OR (Befehle.Befehl15 = @Befehl) OR
                                        (Befehle.Befehl16 = @Befehl) OR (Befehle.Befehl17 = @Befehl) OR (Befehle.Befehl18 = @Befehl) OR
                                        (Befehle.Befehl19 = @Befehl) OR (Befehle.Befehl20 = @Befehl)"
            'Verbindung mit Datenbank herstellen
            .Connection = Myconnection
            '-------------------------------Create SQL Values-------------------------------------
            .Parameters.AddWithValue("Befehl", Value)
        End With
        With Mydataadapter
            .SelectCommand = Mycommand
            .Fill(DS, "DBCheck")
        End With

        'Variablendeklaration

        Dim dtDBCheck As DataTable
        Dim drDBCheck() As DataRow
        Dim dsDBCheck As DataSet

        'Variabeln zuweisung
        dsDBCheck = DS
        dtDBCheck = dsDBCheck.Tables("DBCheck")
        drDBCheck = dtDBCheck.Select
        ' With no match, the message is shown, " " is returned, and no list or array is touched.
        If drDBCheck.Length = 0 Then
            MsgBox("Couldn't find Command in Database!")
            CheckRunning = " "
        Else

            ' The loop still runs up to 43, but i = 43 fails every case. The column that this
            ' result lacks is therefore never read.
            For i = 0 To 43
                Select Case i
                    Case Is < 3
                        ' Row 0 is used even when several devices share the command. Since the
                        ' query has no ORDER BY, which device that is depends on the order the
                        ' database returns.
                        DBcheckIDHerstellerTyp(i) = drDBCheck(0).ItemArray(i).ToString
                    Case Is < 23
                        DBcheckBefehl(i - 3) = drDBCheck(0).ItemArray(i).ToString
                    Case Is < 43
                        DBcheckBefehlName(i - 23) = drDBCheck(0).ItemArray(i).ToString
                End Select
            Next

            Dim Index_Iterator As Integer

            ' The same first-match lookup as in CheckBoot finds the name that pairs with Value's
            ' slot.
            Index_Iterator = Array.FindIndex(DBcheckBefehl, Function(s As String)
                                                                Return s = Value
                                                            End Function)
            ' SubCmd only picks the target list: False uses cbRunDBcheck and True uses
            ' cbRunSubDBcheck. The returned name is the same either way.
            If SubCmd = False Then
                Start.cbRunDBcheck.Items.Add(DBcheckBefehlName(Index_Iterator))
                CheckRunning = DBcheckBefehlName(Index_Iterator)

            Else
                Start.cbRunSubDBcheck.Items.Add(DBcheckBefehlName(Index_Iterator))
                CheckRunning = DBcheckBefehlName(Index_Iterator)

            End If
        End If


    End Function
    ''' <summary>
    ''' Follows the same steps as CheckRunning: first matching row, shared arrays, first-match slot
    ''' lookup. The name goes to Start.cbShtdDBcheck and is returned, or " " comes back when no
    ''' device has the command.
    ''' </summary>
    Public Function CheckShtd(ByVal Value As String) As String

        '---------------------------------Create Object-----------------------------------
        Dim Mydataadapter = New SqlDataAdapter
        Dim Myconnection = New SqlConnection
        Dim Mycommand = New SqlCommand
        Dim DS = New DataSet
        '-------------------------------Create Connection--------------------------------------
        With Myconnection
            .ConnectionString = My.Settings.DBConnectionString
        End With
        ' Like CheckRunning's query, this one has no KategorieNr, so its rows end at column 42.
        With Mycommand
            '-------------------------------Preper SQL Command-------------------------------------
            .CommandText = "SELECT       Geräte.Hersteller, Geräte.Typ, Befehle.IDGerät, 
                                        Befehle.Befehl1, 
                                        Befehle.Befehl2, 
                                        Befehle.Befehl3, 
                                        Befehle.Befehl4, 
                                        Befehle.Befehl5, 
                                        Befehle.Befehl6, 
                                        Befehle.Befehl7, 
                                        Befehle.Befehl8, 
                                        Befehle.Befehl9, 
                                        Befehle.Befehl10,
                                        Befehle.Befehl11, 
                                        Befehle.Befehl12, 
                                        Befehle.Befehl13, 
                                        Befehle.Befehl14, 
                                        Befehle.Befehl15, 
                                        Befehle.Befehl16, 
                                        Befehle.Befehl17, 
                                        Befehle.Befehl18, 
                                        Befehle.Befehl19, 
                                        Befehle.Befehl20, 
                                        BefehleName.NameBefehl1, 
                                        BefehleName.NameBefehl2, 
                                        BefehleName.NameBefehl3, 
                                        BefehleName.NameBefehl4, 
                                        BefehleName.NameBefehl5, 
                                        BefehleName.NameBefehl6, 
                                        BefehleName.NameBefehl7, 
                                        BefehleName.NameBefehl8, 
                                        BefehleName.NameBefehl9, 
                                        BefehleName.NameBefehl10, 
                                        BefehleName.NameBefehl11, 
                                        BefehleName.NameBefehl12, 
                                        BefehleName.NameBefehl13, 
                                        BefehleName.NameBefehl14, 
                                        BefehleName.NameBefehl15, 
                                        BefehleName.NameBefehl16, 
                                        BefehleName.NameBefehl17, 
                                        BefehleName.NameBefehl18, 
                                        BefehleName.NameBefehl19, 
                                        BefehleName.NameBefehl20
                            FROM        Befehle INNER JOIN
                                        Geräte ON Befehle.IDGerät = Geräte.Id INNER JOIN
                                        BefehleName ON Befehle.IDGerät = BefehleName.IDGerät
                            WHERE       (Befehle.Befehl1 = @Befehl) OR (Befehle.Befehl2 = @Befehl) OR (Befehle.Befehl3 = @Befehl) OR
                                        (Befehle.Befehl4 = @Befehl) OR (Befehle.Befehl5 = @Befehl) OR (Befehle.Befehl6 = @Befehl) OR
                                        (Befehle.Befehl7 = @Befehl) OR (Befehle.Befehl8 = @Befehl) OR (Befehle.Befehl9 = @Befehl) OR
                                        (Befehle.Befehl10 = @Befehl) OR (Befehle.Befehl11 = @Befehl) OR (Befehle.Befehl12 = @Befehl) OR
                                        (Befehle.Befehl13 = @Befehl) OR (Befehle.Befehl14 = @Befehl) OR (Befehle.Befehl15 = @Befehl) OR
                                        (Befehle.Befehl16 = @Befehl) OR (Befehle.Befehl17 = @Befehl) OR (Befehle.Befehl18 = @Befehl) OR
                                        (Befehle.Befehl19 = @Befehl) OR (Befehle.Befehl20 = @Befehl)"
            'Verbindung mit Datenbank herstellen
            .Connection = Myconnection
            '-------------------------------Create SQL Values-------------------------------------
            .Parameters.AddWithValue("Befehl", Value)
        End With
        With Mydataadapter
            .SelectCommand = Mycommand
            .Fill(DS, "DBCheck")
        End With

        'Variablendeklaration

        Dim dtDBCheck As DataTable
        Dim drDBCheck() As DataRow
        Dim dsDBCheck As DataSet

        'Variabeln zuweisung
        dsDBCheck = DS
        dtDBCheck = dsDBCheck.Tables("DBCheck")
        drDBCheck = dtDBCheck.Select
        ' With no match, " " is returned and nothing else changes.
        If drDBCheck.Length = 0 Then
            MsgBox("Couldn't find Command in Database!")
            CheckShtd = " "
        Else
            ' As in CheckRunning, i = 43 matches no case, so only columns 0 to 42 are read.
            For i = 0 To 43
                Select Case i
                    Case Is < 3
                        DBcheckIDHerstellerTyp(i) = drDBCheck(0).ItemArray(i).ToString
                    Case Is < 23
                        DBcheckBefehl(i - 3) = drDBCheck(0).ItemArray(i).ToString
                    Case Is < 43
                        DBcheckBefehlName(i - 23) = drDBCheck(0).ItemArray(i).ToString
                End Select
            Next

            Dim Index_Iterator As Integer

            ' This finds the first slot holding Value. For example, a match at Befehl12 gives 11,
            ' which selects NameBefehl12.
            Index_Iterator = Array.FindIndex(DBcheckBefehl, Function(s As String)
                                                                Return s = Value
                                                            End Function)



            ' Each call appends one entry, even when the same name is already listed.
            Start.cbShtdDBcheck.Items.Add(DBcheckBefehlName(Index_Iterator))

            CheckShtd = DBcheckBefehlName(Index_Iterator)


        End If

    End Function

    ''' <summary>
    ''' Returns True only when device is not Nothing, row is a valid index into rows, and that row's
    ''' Id column (2) has the same text as device. AndAlso stops at the first False, so the bounds
    ''' check runs before rows(row) is read. For example, with two rows where rows(1) has Id 7 and
    ''' device is 7, row 1 gives True, while row 2 gives False without indexing. Comparing ToString
    ''' text means the Id's column type and the boxed type of the combo's SelectedValue need not be
    ''' the same.
    ''' </summary>
    Private Function RowMatchesDevice(ByVal rows() As DataRow, ByVal row As Integer, ByVal device As Object) As Boolean
        Return device IsNot Nothing AndAlso row >= 0 AndAlso row < rows.Length AndAlso
            rows(row).ItemArray(2).ToString = device.ToString
    End Function

End Module
