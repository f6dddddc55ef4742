Imports System.Data.SqlClient
Public Class Form1

    ''' <summary>
    ''' Holds the row most recently created by SaveKategorie, so a failed insert can be rolled back
    ''' through RejectChanges.
    ''' </summary>
    Public newKategorieRow As SynoraDB.KategorieRow

    ''' <summary>
    ''' Binds the combo box to its own DataSet, separate from SynoraDB; Fill opens and closes the
    ''' connection itself.
    ''' </summary>
    Sub loadKategorie()
        Dim SqlAdp As New SqlDataAdapter
        Dim SqlConn As New SqlConnection
        Dim SqlCmd As New SqlCommand

        Dim SqlDs As New DataSet

        ' The form is resized to 285 by 150 on every call, including each reload after a save or
        ' delete.
        Size = New System.Drawing.Size(285, 150)

        'Set connection
        SqlConn.ConnectionString = My.Settings.DBConnectionString

        SqlCmd.CommandText = "SELECT KategorieName, Id FROM Kategorie"
        SqlCmd.Connection = SqlConn
        SqlAdp.SelectCommand = SqlCmd

        ' Fill puts the rows into a table named "Kategorie" inside SqlDs, which is the name the
        ' combo box's DataSource reads back on the next lines.
        SqlAdp.Fill(SqlDs, "Kategorie")

        With cbKategorie
            .DataSource = SqlDs.Tables("Kategorie")
            .DisplayMember = "KategorieName"
            .ValueMember = "Id"

        End With

    End Sub
    Sub SaveKategorie()
        Dim SqlAdp As New SqlDataAdapter
        Dim SqlBuild As New SqlCommandBuilder
        Dim SqlConn As New SqlConnection
        Dim SqlCmd As New SqlCommand

        'Set connection
        SqlConn.ConnectionString = My.Settings.DBConnectionString

        SqlCmd.CommandText = "SELECT * FROM Kategorie"
        SqlCmd.Connection = SqlConn
        SqlAdp.SelectCommand = SqlCmd

        ' The duplicate check looks only at rows already in SynoraDB.Kategorie through
        ' KategorieBindingSource, not at the database itself. Find returns -1 when no row matches.
        Dim result As Integer = KategorieBindingSource.Find("KategorieName", TbKategorie.Text)


        If result <> -1 Then
            MsgBox("Category Name exists already! Choose a different name.")
        Else
            ' The new Id is one more than the value GetLastAutoNumber returns: a result of 7 gives
            ' the new row the Id 8.
            Dim LastId = KategorieTableAdapter.GetLastAutoNumber()

            newKategorieRow = Me.SynoraDB.Kategorie.NewKategorieRow()
            newKategorieRow.Id = LastId + 1
            newKategorieRow.KategorieName = TbKategorie.Text

            ' Adding the row marks it as Added, so Update sends it as an insert, and later Find
            ' calls on the binding source see it.
            Me.SynoraDB.Kategorie.Rows.Add(newKategorieRow)

            Try
                Me.KategorieTableAdapter.Update(Me.SynoraDB.Kategorie)
            Catch ex As Exception
                ' Rejecting changes on an Added row removes it from the table, so a failed insert
                ' leaves no row behind to block that name in later duplicate checks.
                newKategorieRow.RejectChanges()
                MsgBox("Category could not be saved: " & ex.Message)
            End Try

        End If
        ' The text box is cleared and the combo box reloaded in both branches, including when the
        ' name was rejected as a duplicate.
        TbKategorie.Text = ""
        loadKategorie()

    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Both typed tables must be filled before use. DeleteKategorie checks devices against
            ' the Geräte table, and SaveKategorie checks names against Kategorie. If any fill
            ' fails, the form closes.
            Me.KategorieTableAdapter.Fill(Me.SynoraDB.Kategorie)
            Me.GeräteTableAdapter.Fill(Me.SynoraDB.Geräte)

            loadKategorie()

        Catch ex As Exception
            MsgBox("Database not found! Choose correct path!")
            Me.Close()
        End Try

    End Sub

    Private Sub BtnAddKategorie_Click(sender As Object, e As EventArgs) Handles BtnAddKategorie.Click
        ' Only an exactly empty name is refused, so a name of just spaces still reaches
        ' SaveKategorie.
        If TbKategorie.Text = "" Then
            MsgBox("Please enter a Category Name!")
        Else
            SaveKategorie()

        End If
    End Sub

    Private Sub BtnDeleteKategorie_Click(sender As Object, e As EventArgs) Handles BtnDeleteKategorie.Click
        DeleteKategorie()

    End Sub
    Sub DeleteKategorie()
        Dim DeleteConn As New SqlConnection
        Dim SqlConnSearch As New SqlConnection
        Dim SqlCmdSearch As New SqlCommand

        Dim SqlDs As New DataSet

        Dim SqlAdp As New SqlDataAdapter

        SqlConnSearch.ConnectionString = My.Settings.DBConnectionString

        SqlCmdSearch.CommandText = "SELECT * FROM Geräte"
        SqlCmdSearch.Connection = SqlConnSearch
        SqlAdp.SelectCommand = SqlCmdSearch

        ' Only devices loaded into SynoraDB.Geräte when the form opened are checked; that table
        ' is not refilled here.
        Dim result As Integer = GeräteBindingSource.Find("KategorieNr", cbKategorie.SelectedValue)

        If result <> -1 Then
            MsgBox("Category can't be deleted as there are still Devices in this Category! (Delete first the Devices from this Category!)")
        Else
            DeleteConn.ConnectionString = My.Settings.DBConnectionString
            DeleteConn.Open()
            Try
                ' The command object from the search is reused on the open connection, and its
                ' SELECT text is replaced by the DELETE.
                SqlCmdSearch.Connection = DeleteConn
                ' The delete matches on the displayed name rather than on the selected Id, so
                ' every Kategorie row with that name is removed.
                SqlCmdSearch.CommandText = "DELETE FROM Kategorie WHERE KategorieName= @KN"
                SqlCmdSearch.Parameters.Add(New SqlParameter("@KN", cbKategorie.Text))
                SqlCmdSearch.ExecuteNonQuery()
            Finally
                DeleteConn.Dispose()
            End Try

            ' SynoraDB.Kategorie is refilled so later duplicate checks no longer find the deleted
            ' name. loadKategorie then rebuilds the combo box list.
            Me.KategorieTableAdapter.Fill(Me.SynoraDB.Kategorie)
            loadKategorie()
        End If


    End Sub

    ''' <summary>
    ''' Each button shows the default instance of another form without waiting for it to close.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Form2.Show()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Form3.Show()

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Form4.Show()

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Form5.Show()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Form6.Show()
    End Sub

End Class
