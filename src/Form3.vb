Public Class Form3
    Private Sub GeräteBindingNavigatorSaveItem_Click(sender As Object, e As EventArgs) Handles GeräteBindingNavigatorSaveItem.Click
        Me.Validate()
        Me.GeräteBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.SynoraDB)

    End Sub

    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Categories load first so the category column can map each device's KategorieNr to a
        ' name.
        Me.KategorieTableAdapter.Fill(Me.SynoraDB.Kategorie)
        Me.GeräteTableAdapter.Fill(Me.SynoraDB.Geräte)

    End Sub

End Class
