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

    ''' <summary>
    ''' Mono's combo box cells show the stored KategorieNr instead of the DisplayMember; the
    ''' category column gets the name here, as Windows shows it.
    ''' </summary>
    Private Sub GeräteDataGridView_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles GeräteDataGridView.CellFormatting
        If e.ColumnIndex = DataGridViewTextBoxColumn2.Index AndAlso TypeOf e.Value Is Integer Then
            Dim row = SynoraDB.Kategorie.Rows.Find(e.Value)
            If row IsNot Nothing Then e.Value = row("KategorieName") : e.FormattingApplied = True
        End If
    End Sub

End Class
