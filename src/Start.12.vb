' Refreshes the command rows on the Boot, Shtd and Run tab pages after data is reloaded from the
' database. CheckCommandsfromDB first runs CheckfromDB and LoadDBwithoutClear. It then copies the
' four device combo selections into the deviceid fields and their _old copies. Next it walks four
' row groups, finding each row's controls by building names from a prefix and the row number. In
' each row, the selected index of the row's device combo chooses which device's command names fill
' the command combo, whether the hex box is ticked, and whether the command controls or the GPO
' combo are shown.
Imports System.IO.Ports

Partial Public Class Start
    Inherits System.Windows.Forms.Form

    Public Sub CheckCommandsfromDB()

        ' Both loads run before any combo is read, so the selections and command lists below
        ' reflect the freshly loaded data.
        CheckfromDB()
        LoadDBwithoutClear()

        ' SelectedValue is converted with CInt, so each device combo needs a value that converts
        ' to an integer.
        deviceid1 = CInt(cbDev1.SelectedValue)
        deviceid2 = CInt(cbDev2.SelectedValue)
        deviceid3 = CInt(cbDev3.SelectedValue)
        deviceid4 = CInt(cbDev4.SelectedValue)

        ' After a refresh, the _old copies match the current device ids.
        deviceid1_old = deviceid1
        deviceid2_old = deviceid2
        deviceid3_old = deviceid3
        deviceid4_old = deviceid4

        Dim i As Integer = 0
        Dim Startart As String
        Dim laufe As Integer

        ' i runs from 0 to 3, one pass per row group: Boot, Shtd, Run, then the Sub rows on the
        ' Run page. The Sub pass takes its row count from LaufnummerRun.
        Do While (i <= 3)
            Select Case i
                Case 0
                    laufe = LaufnummerBoot
                    Startart = "Boot"
                Case 1
                    laufe = LaufnummerShtd
                    Startart = "Shtd"
                Case 2
                    laufe = LaufnummerRun
                    Startart = "Run"
                Case 3
                    laufe = LaufnummerRun
                    Startart = "Sub"
            End Select

            Dim n As Integer = 1
            Dim name2 As String
            ' Rows are numbered from 1. A row count of 0 skips the group.
            Do While (n <= laufe)

                ' For example, i = 0 and n = 3 give the names "cbBootCommand3", "tbBootCommand3",
                ' "cbxBootHex3" and "mtbBootDelay3".
                name2 = n.ToString

                Dim cb1 As ComboBox
                Dim tb1 As TextBox
                Dim cbh1 As CheckBox
                Dim mtbd1 As MaskedTextBox
                Dim lbd1 As Label
                Dim lbms1 As Label
                Dim cbg1 As ComboBox
                Dim cbdev As ComboBox
                Dim dev As String
                Dim cbRUN As CheckBox

                Select Case i
                    Case 0
                        ' Controls(name) searches only the tab page's direct children. Every
                        ' composed name must exist there, because the result is used below without
                        ' a Nothing check.
                        cb1 = tpBoot.Controls("cb" & Startart & "Command" & name2)
                        tb1 = tpBoot.Controls("tb" & Startart & "Command" & name2)
                        cbh1 = tpBoot.Controls("cbx" & Startart & "Hex" & name2)
                        mtbd1 = tpBoot.Controls("mtb" & Startart & "Delay" & name2)
                        lbd1 = tpBoot.Controls("lb" & Startart & "Delay" & name2)
                        lbms1 = tpBoot.Controls("lb" & Startart & "ms" & name2)
                        cbg1 = tpBoot.Controls("cb" & Startart & "GPO" & name2)
                        cbdev = tpBoot.Controls("cb" & Startart & name2)
                    Case 1
                        cb1 = tpShtd.Controls("cb" & Startart & "Command" & name2)
                        tb1 = tpShtd.Controls("tb" & Startart & "Command" & name2)
                        cbh1 = tpShtd.Controls("cbx" & Startart & "Hex" & name2)
                        mtbd1 = tpShtd.Controls("mtb" & Startart & "Delay" & name2)
                        lbd1 = tpShtd.Controls("lb" & Startart & "Delay" & name2)
                        lbms1 = tpShtd.Controls("lb" & Startart & "ms" & name2)
                        cbg1 = tpShtd.Controls("cb" & Startart & "GPO" & name2)
                        cbdev = tpShtd.Controls("cb" & Startart & name2)
                    Case 2
                        ' Run rows have no delay textbox or labels, so mtbd1, lbd1 and lbms1 are
                        ' touched below only for Boot and Shtd.
                        cb1 = tpRun.Controls("cb" & Startart & "Command" & name2)
                        tb1 = tpRun.Controls("tb" & Startart & "Command" & name2)
                        cbh1 = tpRun.Controls("cbx" & Startart & "Hex" & name2)
                        cbg1 = tpRun.Controls("cb" & Startart & "GPO" & name2)
                        cbRUN = tpRun.Controls("cbxSub" & name2)
                        cbdev = tpRun.Controls("cb" & Startart & name2)
                    Case 3
                        ' Sub rows use fixed prefixes that end in "Sub", while their device combo
                        ' is found as "cbSub" plus the row number.
                        cb1 = tpRun.Controls("cbRunCommandSub" & name2)
                        tb1 = tpRun.Controls("tbRunCommandSub" & name2)
                        cbh1 = tpRun.Controls("cbxRunHexSub" & name2)
                        cbg1 = tpRun.Controls("cbRunSubGPO" & name2)
                        cbdev = tpRun.Controls("cb" & Startart & name2)
                End Select

                ' SelectedIndex is compared as text. An index of -1 (no selection) matches none of
                ' the cases below, so the row keeps its current visibility and its command list
                ' stays empty.
                dev = cbdev.SelectedIndex.ToString

                Select Case dev
                    Case "0"
                        ' A device whose command type equals 1 ticks the hex box. Any other value
                        ' clears it.
                        If Device1CmdType = 1 Then cbh1.Checked = True Else cbh1.Checked = False
                    Case "1"
                        If Device2CmdType = 1 Then cbh1.Checked = True Else cbh1.Checked = False
                    Case "2"
                        If Device3CmdType = 1 Then cbh1.Checked = True Else cbh1.Checked = False
                    Case "3"
                        If Device4CmdType = 1 Then cbh1.Checked = True Else cbh1.Checked = False
                End Select

                ' The command combo is emptied before it is refilled, so names from the previously
                ' selected device do not remain.
                cb1.ResetText()
                cb1.Items.Clear()

                Dim wc As Integer
                Dim cc As Integer

                If (dev = "0") Then
                    ' Up to 20 names are inserted in order, stopping at the first empty entry. For
                    ' example, names "A", "B", "" fill two items.
                    For iin As Integer = 0 To 19
                        If Device1CmdName(iin) <> "" Then cb1.Items.Insert(iin, Device1CmdName(iin)) Else Exit For
                    Next

                    ' FindIndex returns the first position in DBcheckBefehl1 whose text equals the
                    ' row's textbox, or -1. That position is used directly as the combo index, so
                    ' the check array must line up with the name list. If the textbox holds the
                    ' third entry, index 2 selects the third name.
                    wc = Array.FindIndex(DBcheckBefehl1, Function(s As String) s = tb1.Text)

                    ' An empty textbox leaves the combo with no selection.
                    If tb1.Text = "" Then
                    Else
                        cb1.SelectedIndex = wc
                    End If
                End If

                If dev = "1" Then
                    cb1.ResetText()
                    cb1.Items.Clear()

                    For iin As Integer = 0 To 19
                        If Device2CmdName(iin) <> "" Then cb1.Items.Insert(iin, Device2CmdName(iin)) Else Exit For
                    Next

                    cc = Array.FindIndex(DBcheckBefehl2, Function(s As String) s = tb1.Text)

                    If tb1.Text = "" Then
                    Else
                        cb1.SelectedIndex = cc
                    End If
                End If

                If dev = "2" Then
                    cb1.ResetText()
                    cb1.Items.Clear()

                    For iin As Integer = 0 To 19
                        If Device3CmdName(iin) <> "" Then cb1.Items.Insert(iin, Device3CmdName(iin)) Else Exit For
                    Next

                    Dim wc2 As Integer
                    wc2 = Array.FindIndex(DBcheckBefehl3, Function(s As String) s = tb1.Text)

                    If tb1.Text = "" Then
                    Else
                        cb1.SelectedIndex = wc2
                    End If
                End If

                If dev = "3" Then
                    cb1.ResetText()
                    cb1.Items.Clear()

                    For iin As Integer = 0 To 19
                        If Device4CmdName(iin) <> "" Then cb1.Items.Insert(iin, Device4CmdName(iin)) Else Exit For
                    Next

                    Dim wc2 As Integer
                    wc2 = Array.FindIndex(DBcheckBefehl4, Function(s As String) s = tb1.Text)

                    If tb1.Text = "" Then
                    Else
                        cb1.SelectedIndex = wc2
                    End If
                End If


                ' Device indices 0 to 3 show the command combo, textbox and hex box and hide the
                ' GPO combo. Boot and Shtd rows also show their delay field and labels.
                If dev = "0" Or dev = "1" Or dev = "2" Or dev = "3" Then
                    If Startart = "Boot" Then
                        cb1.Visible = True
                        tb1.Visible = True
                        cbh1.Visible = True
                        mtbd1.Visible = True
                        lbd1.Visible = True
                        lbms1.Visible = True
                        cbg1.Visible = False
                    ElseIf Startart = "Shtd" Then
                        cb1.Visible = True
                        tb1.Visible = True
                        cbh1.Visible = True
                        mtbd1.Visible = True
                        lbd1.Visible = True
                        lbms1.Visible = True
                        cbg1.Visible = False
                    ElseIf Startart = "Run" Then
                        cb1.Visible = True
                        tb1.Visible = True
                        cbh1.Visible = True
                        cbg1.Visible = False
                        ' The sub-command checkbox of a Run row is enabled whichever device kind
                        ' is selected.
                        cbRUN.Enabled = True
                    ElseIf Startart = "Sub" Then
                        cb1.Visible = True
                        tb1.Visible = True
                        cbh1.Visible = True
                        cbg1.Visible = False
                        ' Sub rows allow editing of the textbox and hex box only while EditRunning
                        ' is True.
                        If EditRunning = True Then tb1.Enabled = True : cbh1.Enabled = True Else tb1.Enabled = False : cbh1.Enabled = False
                    End If
                End If

                ' Device indices 4 and 5 swap the layout: the command controls are hidden and only
                ' the GPO combo shows.
                If (dev = "4" Or dev = "5") Then
                    If Startart = "Boot" Then
                        cb1.Visible = False
                        tb1.Visible = False
                        cbh1.Visible = False
                        mtbd1.Visible = False
                        lbd1.Visible = False
                        lbms1.Visible = False
                        cbg1.Visible = True
                    ElseIf Startart = "Shtd" Then
                        cb1.Visible = False
                        tb1.Visible = False
                        cbh1.Visible = False
                        mtbd1.Visible = False
                        lbd1.Visible = False
                        lbms1.Visible = False
                        cbg1.Visible = True
                    ElseIf Startart = "Run" Then
                        cb1.Visible = False
                        tb1.Visible = False
                        cbh1.Visible = False
                        cbg1.Visible = True
                        cbRUN.Enabled = True
                    ElseIf Startart = "Sub" Then
                        cb1.Visible = False
                        tb1.Visible = False
                        cbh1.Visible = False
                        cbg1.Visible = True
                    End If
                End If
                ' After the last row of a group, control returns to the outer loop for the next
                ' group.
                n = n + 1
            Loop
            i = i + 1
        Loop

    End Sub

    ''' <summary>
    ''' Setting DBCheckWhich to "all" before the refresh lets the database check cover every group.
    ''' </summary>
    Private Sub btnMainCheckfromDB_Click(sender As Object, e As EventArgs) Handles btnMainCheckfromDB.Click
        DBCheckWhich = "all"
        CheckCommandsfromDB()
    End Sub

End Class
