Public Class Form5
    Public Sub Form5_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Both tables are filled before the combo boxes are loaded, so the loaders can read
        ' category and command-type rows from this dataset.
        KategorieTableAdapter.Fill(SynoraDB.Kategorie)
        BefehleTypTableAdapter.Fill(SynoraDB.BefehleTyp)

        DBModulTest.loadKategorieComboBox()

        ' Manufacturers are loaded for whatever category the freshly bound list selects, and the
        ' selections are cleared right after, so nothing starts out chosen.
        DBModulTest.LoadHerstellerCombobox(cbKategorie.SelectedValue)

        ' Setting SelectedIndex to -1 raises the SelectedIndexChanged handlers below, which clear
        ' the text boxes and keep the dependent controls disabled.
        cbKategorie.SelectedIndex = -1
        cbHersteller.SelectedIndex = -1
        cbTyp.SelectedIndex = -1
        cbHersteller.Enabled = False
        cbTyp.Enabled = False
        btnEdit.Enabled = False
    End Sub

    Public Sub cbKategorie_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbKategorie.SelectedIndexChanged
        ' Manufacturer and type are reset before anything else, so a type from the previous
        ' category never stays selected.
        cbHersteller.SelectedIndex = -1
        cbTyp.SelectedIndex = -1
        If cbKategorie.SelectedIndex = -1 Then
            cbTyp.Enabled = False
            cbHersteller.Enabled = False
            btnEdit.Enabled = False
            DeleteTextBoxes()
        Else
            Try
                ' If loading throws, the exception is swallowed before the next line runs, so
                ' cbHersteller stays disabled.
                DBModulTest.LoadHerstellerCombobox(cbKategorie.SelectedValue)
                cbHersteller.Enabled = True
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' This handler is wired to both SelectedIndexChanged and SelectedValueChanged, so one user
    ''' change can reload the type list twice.
    ''' </summary>
    Public Sub cbHersteller_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbHersteller.SelectedIndexChanged, cbHersteller.SelectedValueChanged

        If cbHersteller.SelectedIndex = -1 Then
            cbTyp.Enabled = False
            btnEdit.Enabled = False
            DeleteTextBoxes()
        Else
            cbTyp.Enabled = True
            ' Edit becomes available as soon as a manufacturer is chosen, even before a type is
            ' picked.
            btnEdit.Enabled = True
            Try
                ' Types are filtered by both the category and the manufacturer value; a failed
                ' load is ignored, but cbTyp has already been enabled.
                DBModulTest.LoadTypCombobox(cbKategorie.SelectedValue, cbHersteller.SelectedValue)
            Catch ex As Exception
            End Try
        End If

    End Sub

    Public Sub cbTyp_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbTyp.SelectedIndexChanged, cbTyp.SelectedValueChanged
        Try
            ' Errors are ignored here, so the command boxes keep whatever text they held before.
            DBModulTest.LoadCommands_test(cbTyp.SelectedValue)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

    ' Saving only proceeds when every name/command row is either fully filled or fully empty.
    If CheckTB() Then
        ' If any save throws, the later saves are skipped, the error is shown and the form
        ' stays in edit mode.
        Try
            ' All three saves use the selected type's value as their key and run in this order.
            DBModulTest.SaveCmd(cbTyp.SelectedValue)
            DBModulTest.SaveCmdName(cbTyp.SelectedValue)
            DBModulTest.SaveCmdType(cbTyp.SelectedValue)
            lbDBstate.Text = "Device has been saved!"
            Timer1.Enabled = True
            StartState()

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

    Else
            MsgBox("Command Name and Command Field needs both a value or need to be empty!")
    End If
    End Sub

    ''' <summary>
    ''' This builds one filled/empty flag per row for the names and another for the commands, then
    ''' compares them. For example, tbNameCmd3 = "Power" with an empty tbCmd3 makes row 3 differ, so
    ''' the result is False. Every control from tbNameCmd1..20 and tbCmd1..20 must sit directly on
    ''' the form, or the lookup returns Nothing.
    ''' </summary>
    Private Function CheckTB()

        Dim tbName As TextBox
        Dim tbCmd As TextBox
        ' Index 0 of these arrays is never used, because the rows are numbered 1 to 20.
        Dim TextboxName(20) As Boolean
        Dim TextboxCmd(20) As Boolean
        Dim MatchCmd As Boolean = True

        For i As Integer = 1 To 20
            tbName = Controls("tbNameCmd" & i)
            If tbName.Text <> "" Then
                TextboxName(i) = True
            Else
                TextboxName(i) = False
            End If
        Next

        For i As Integer = 1 To 20
            tbCmd = Controls("tbCmd" & i)
            If tbCmd.Text <> "" Then
                TextboxCmd(i) = True
            Else
                TextboxCmd(i) = False
            End If
        Next

       For i As Integer = 1 To 20
            If TextboxCmd(i) = TextboxName(i) Then
            Else
                MatchCmd = False
            End If
       Next

        Return MatchCmd
    End Function

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        ' This call is not inside a Try, so an exception leaves the click handler before any field
        ' is cleared.
        DBModulTest.DeleteDevice(cbTyp.SelectedValue)
        Dim tbName As New TextBox
        For i As Integer = 1 To 20
            tbName = Controls("tbNameCmd" + i.ToString)
            tbName.Text = ""
            tbName = Controls("tbCmd" + i.ToString)
            tbName.Text = ""
        Next

        lbDBstate.Text = "Device has been deleted!"
        Timer1.Enabled = True

        ' StartState enables cbHersteller and cbTyp. Clearing cbKategorie afterward fires its
        ' handler, which disables them again.
        StartState()
        cbHersteller.ResetText()
        cbTyp.ResetText()
        cbKategorie.SelectedIndex = -1
        cbHersteller.SelectedIndex = -1
        cbTyp.SelectedIndex = -1
    End Sub

    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        EditState()
    End Sub

    Public Sub EnableDisableTextBox(State As Boolean)
        Dim tbName As New TextBox
        For i As Integer = 1 To 20
            tbName = Controls("tbNameCmd" + i.ToString)
            tbName.Enabled = State
            tbName = Controls("tbCmd" + i.ToString)
            tbName.Enabled = State
        Next
        cbHex.Enabled = State
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        StartState()
    End Sub

    ''' <summary>
    ''' This is the browse mode: the selectors are usable, the edit fields are locked, and the save,
    ''' delete and cancel buttons are off. EditState is its exact mirror.
    ''' </summary>
    Sub StartState()

        EnableDisableTextBox(False)

        btnSave.Enabled = False
        btnDelete.Enabled = False
        btnCancel.Enabled = False

        cbKategorie.Enabled = True
        cbHersteller.Enabled = True
        cbTyp.Enabled = True
        btnEdit.Enabled = True
        lbHexExample.Enabled = False

    End Sub

    Sub EditState()
        EnableDisableTextBox(True)

        btnSave.Enabled = True
        btnDelete.Enabled = True
        btnCancel.Enabled = True

        ' The selectors are locked while editing, so the type key used by save and delete cannot
        ' change partway through.
        cbKategorie.Enabled = False
        cbHersteller.Enabled = False
        cbTyp.Enabled = False
        btnEdit.Enabled = False
        lbHexExample.Enabled = True
    End Sub
    ''' <summary>
    ''' This clears every TextBox placed directly on the form, not only the 20 command pairs.
    ''' </summary>
    Private Sub DeleteTextBoxes()
        For Each obj As Control In Controls
            If TypeOf obj Is TextBox Then
                TryCast(obj, TextBox).Text = ""
            End If
        Next
    End Sub

    Private Sub cbHex_CheckedChanged(sender As Object, e As EventArgs) Handles cbHex.CheckedChanged

        Dim tbName As TextBox
        Dim lbName As Label

        ' These are row pitches in pixels. In hex mode rows are 86 px apart, so there is room for
        ' 80 px command boxes; row 3 then sits at y = 145 + 2*86 = 317. In normal mode the pitch
        ' is 26, giving y = 145 + 52 = 197.
        Dim StartPointLabel As Integer = 26
        Dim StartPointTextBox As Integer = 86

        If cbHex.Checked = True Then

            For Each obj As Control In Controls
                If TypeOf obj Is TextBox Then
                    ' Hex mode raises the input limit on every text box from 40 to 200 characters.
                    TryCast(obj, TextBox).MaxLength = 200
                    lbHexExample.Visible = True
                End If
            Next

            For i As Integer = 1 To 20
                lbName = Controls("lbNameCmd" & i)
                ' Labels sit 3 px lower than their text boxes (148 versus 145), so they line up
                ' with the text.
                lbName.Location = New Point(13, 148 + (i - 1) * StartPointTextBox)
            Next
            For i As Integer = 1 To 20
                tbName = Controls("tbNameCmd" & i)
                tbName.Height = 20
                tbName.Location() = New Point(119, 145 + (i - 1) * StartPointTextBox)
            Next
            For i As Integer = 1 To 20
                lbName = Controls("lbCmd" & i)
                lbName.Location = New Point(286, 148 + (i - 1) * StartPointTextBox)
            Next
            For i As Integer = 1 To 20
                tbName = Controls("tbCmd" & i)
                tbName.Height = 80
                tbName.Location() = New Point(361, 145 + (i - 1) * StartPointTextBox)
            Next

        Else

            For Each obj As Control In Controls
                If TypeOf obj Is TextBox Then
                    TryCast(obj, TextBox).MaxLength = 40
                    lbHexExample.Visible = False

                End If
            Next

            For i As Integer = 1 To 20
                lbName = Controls("lbNameCmd" & i)
                lbName.Location = New Point(13, 148 + (i - 1) * StartPointLabel)
            Next
            For i As Integer = 1 To 20
                tbName = Controls("tbNameCmd" & i)
                tbName.Height = 20
                tbName.Location() = New Point(119, 145 + (i - 1) * StartPointLabel)
            Next
            For i As Integer = 1 To 20
                lbName = Controls("lbCmd" & i)
                lbName.Location = New Point(286, 148 + (i - 1) * StartPointLabel)
            Next
            For i As Integer = 1 To 20
                tbName = Controls("tbCmd" & i)
                tbName.Height = 20
                tbName.Location() = New Point(361, 145 + (i - 1) * StartPointLabel)
            Next
        End If

    End Sub

    ''' <summary>
    ''' The counter grows by 10 per tick. Starting from 0, the tenth tick reaches 100, which clears
    ''' the status message and stops the timer until the next save or delete starts it again.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        time = time + 10

        If time = 100 Then
            Timer1.Enabled = False
            time = 0
            Timer1.Stop()
            lbDBstate.Text = ""
        End If
    End Sub
End Class
