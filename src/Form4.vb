' Loads category, command-type, device, command and command-name tables into one shared typed
' dataset when the form opens, lets the user edit them through bound controls, and writes pending
' changes back through the table adapter manager when either save button is clicked.
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports System.Net.WebRequestMethods

Public Class Form4
    Private Sub Form4_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each Fill loads database rows into the matching table of SynoraDB, which the bound
        ' controls read.
        Me.KategorieTableAdapter.Fill(Me.SynoraDB.Kategorie)
        Me.BefehleTypTableAdapter.Fill(Me.SynoraDB.BefehleTyp)
        Me.GeräteTableAdapter.Fill(Me.SynoraDB.Geräte)
        Me.BefehleTableAdapter.Fill(Me.SynoraDB.Befehle)
        Me.GeräteTableAdapter.Fill(Me.SynoraDB.Geräte)
        Me.GeräteTableAdapter.Fill(Me.SynoraDB.Geräte)
        Me.GeräteTableAdapter.Fill(Me.SynoraDB.Geräte)
        Me.BefehleTypTableAdapter.Fill(Me.SynoraDB.BefehleTyp)
        Me.BefehleTableAdapter.Fill(Me.SynoraDB.Befehle)
        Me.BefehleNameTableAdapter.Fill(Me.SynoraDB.BefehleName)
        Me.GeräteTableAdapter.Fill(Me.SynoraDB.Geräte)

    End Sub
    Private Sub GeräteBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GeräteBindingNavigatorSaveItem.Click
        ' Validate runs first so a control still being edited commits its value before EndEdit and
        ' UpdateAll.
        Me.Validate()
        Me.GeräteBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.SynoraDB)

    End Sub

    Private Sub FillByToolStripButton_Click(sender As Object, e As EventArgs)
        Try
            ' A failed query is caught and its message shown, so the form stays open.
            Me.GeräteTableAdapter.FillBy(Me.SynoraDB.Geräte)
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Me.Validate()

        If Befehl11TextBox.Text = "" Then
            Befehl11TextBox.Text = Nothing

        End If

        ' Every binding source ends its edit before UpdateAll so pending changes reach the dataset
        ' and get saved together.
        Me.BefehleNameBindingSource.EndEdit()
        Me.BefehleBindingSource.EndEdit()
        Me.GeräteBindingSource.EndEdit()
        Me.BefehleTypBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.SynoraDB)

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim id As Integer
        ' With no selection, SelectedItem is Nothing and CInt gives 0; an item that cannot be
        ' converted raises an exception.
        id = CInt(TypComboBox.SelectedItem)

    End Sub
End Class
