Namespace SynoraDBTableAdapters
    
    '''<summary>
    '''TableAdapterManager is used to coordinate TableAdapters in the dataset to enable Hierarchical Update scenarios
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapterManager")>  _
    Partial Public Class TableAdapterManager
        Inherits Global.System.ComponentModel.Component
        
        Private _updateOrder As UpdateOrderOption
        
        Private _kategorieTableAdapter As KategorieTableAdapter
        
        Private _geräteTableAdapter As GeräteTableAdapter
        
        Private _befehleTableAdapter As BefehleTableAdapter
        
        Private _befehleNameTableAdapter As BefehleNameTableAdapter
        
        Private _befehleTypTableAdapter As BefehleTypTableAdapter
        
        Private _backupDataSetBeforeUpdate As Boolean
        
        Public Property UpdateOrder() As UpdateOrderOption
            Get
                Return Me._updateOrder
            End Get
            Set
                Me._updateOrder = value
            End Set
        End Property
        
        <Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property KategorieTableAdapter() As KategorieTableAdapter
            Get
                Return Me._kategorieTableAdapter
            End Get
            Set
                Me._kategorieTableAdapter = value
            End Set
        End Property
        
        <Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property GeräteTableAdapter() As GeräteTableAdapter
            Get
                Return Me._geräteTableAdapter
            End Get
            Set
                Me._geräteTableAdapter = value
            End Set
        End Property
        
        <Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property BefehleTableAdapter() As BefehleTableAdapter
            Get
                Return Me._befehleTableAdapter
            End Get
            Set
                Me._befehleTableAdapter = value
            End Set
        End Property
        
        <Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property BefehleNameTableAdapter() As BefehleNameTableAdapter
            Get
                Return Me._befehleNameTableAdapter
            End Get
            Set
                Me._befehleNameTableAdapter = value
            End Set
        End Property
        
        <Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property BefehleTypTableAdapter() As BefehleTypTableAdapter
            Get
                Return Me._befehleTypTableAdapter
            End Get
            Set
                Me._befehleTypTableAdapter = value
            End Set
        End Property
        
        Public Property BackupDataSetBeforeUpdate() As Boolean
            Get
                Return Me._backupDataSetBeforeUpdate
            End Get
            Set
                Me._backupDataSetBeforeUpdate = value
            End Set
        End Property
        
        '''<summary>
        '''The connection of the first TableAdapter that is set; UpdateAll runs every adapter on it.
        '''</summary>
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Connection() As Global.System.Data.IDbConnection
            Get
                If ((Not (Me._kategorieTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._kategorieTableAdapter.Connection) Is Nothing)) Then
                    Return Me._kategorieTableAdapter.Connection
                End If
                If ((Not (Me._geräteTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._geräteTableAdapter.Connection) Is Nothing)) Then
                    Return Me._geräteTableAdapter.Connection
                End If
                If ((Not (Me._befehleTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._befehleTableAdapter.Connection) Is Nothing)) Then
                    Return Me._befehleTableAdapter.Connection
                End If
                If ((Not (Me._befehleNameTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._befehleNameTableAdapter.Connection) Is Nothing)) Then
                    Return Me._befehleNameTableAdapter.Connection
                End If
                If ((Not (Me._befehleTypTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._befehleTypTableAdapter.Connection) Is Nothing)) Then
                    Return Me._befehleTypTableAdapter.Connection
                End If
                Return Nothing
            End Get
        End Property
        
        '''<summary>
        '''Update rows in top-down order.
        '''</summary>
        Private Function UpdateUpdatedRows(ByVal dataSet As Global.Synora.SynoraDB, ByVal allChangedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow), ByVal allAddedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)) As Integer
            Dim result As Integer = 0
            If (Not (Me._kategorieTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.Kategorie.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._kategorieTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._geräteTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.Geräte.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._geräteTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._befehleTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.Befehle.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._befehleTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._befehleNameTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.BefehleName.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._befehleNameTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._befehleTypTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.BefehleTyp.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._befehleTypTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            Return result
        End Function
        
        '''<summary>
        '''Insert rows in top-down order.
        '''</summary>
        Private Function UpdateInsertedRows(ByVal dataSet As Global.Synora.SynoraDB, ByVal allAddedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)) As Integer
            Dim result As Integer = 0
            If (Not (Me._kategorieTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.Kategorie.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._kategorieTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._geräteTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.Geräte.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._geräteTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._befehleTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.Befehle.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._befehleTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._befehleNameTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.BefehleName.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._befehleNameTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._befehleTypTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.BefehleTyp.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._befehleTypTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            Return result
        End Function
        
        '''<summary>
        '''Delete rows in bottom-up order.
        '''</summary>
        Private Function UpdateDeletedRows(ByVal dataSet As Global.Synora.SynoraDB, ByVal allChangedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)) As Integer
            Dim result As Integer = 0
            If (Not (Me._befehleTypTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.BefehleTyp.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._befehleTypTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._befehleNameTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.BefehleName.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._befehleNameTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._befehleTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.Befehle.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._befehleTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._geräteTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.Geräte.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._geräteTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._kategorieTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.Kategorie.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._kategorieTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            Return result
        End Function
        
        '''<summary>
        '''Remove inserted rows that become updated rows after calling TableAdapter.Update(inserted rows) first
        '''</summary>
        Private Function GetRealUpdatedRows(ByVal updatedRows() As Global.System.Data.DataRow, ByVal allAddedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)) As Global.System.Data.DataRow()
            If ((updatedRows Is Nothing)  _
                        OrElse (updatedRows.Length < 1)) Then
                Return updatedRows
            End If
            If ((allAddedRows Is Nothing)  _
                        OrElse (allAddedRows.Count < 1)) Then
                Return updatedRows
            End If
            Dim realUpdatedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow) = New Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)()
            Dim i As Integer = 0
            Do While (i < updatedRows.Length)
                Dim row As Global.System.Data.DataRow = updatedRows(i)
                If (allAddedRows.Contains(row) = false) Then
                    realUpdatedRows.Add(row)
                End If
                i = (i + 1)
            Loop
            Return realUpdatedRows.ToArray
        End Function
        
        '''<summary>
        '''Update all changes to the dataset: in one transaction over one connection, inserts and
        '''updates go parents before children, deletes children before parents. Tables whose
        '''adapter is not set are left alone.
        '''</summary>
        Public Overridable Function UpdateAll(ByVal dataSet As Global.Synora.SynoraDB) As Integer
            If (dataSet Is Nothing) Then
                Throw New Global.System.ArgumentNullException("dataSet")
            End If
            If (dataSet.HasChanges = false) Then
                Return 0
            End If
            Dim workConnection As Global.System.Data.SqlClient.SqlConnection = CType(Me.Connection,Global.System.Data.SqlClient.SqlConnection)
            If (workConnection Is Nothing) Then
                Throw New Global.System.ApplicationException("TableAdapterManager contains no connection information. Set each TableAdapterMana"& _ 
                        "ger TableAdapter property to a valid TableAdapter instance.")
            End If
            If ((Not (Me._kategorieTableAdapter) Is Nothing)  _
                        AndAlso (Not String.Equals(Me._kategorieTableAdapter.Connection.ConnectionString, workConnection.ConnectionString, Global.System.StringComparison.Ordinal))) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._geräteTableAdapter) Is Nothing)  _
                        AndAlso (Not String.Equals(Me._geräteTableAdapter.Connection.ConnectionString, workConnection.ConnectionString, Global.System.StringComparison.Ordinal))) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._befehleTableAdapter) Is Nothing)  _
                        AndAlso (Not String.Equals(Me._befehleTableAdapter.Connection.ConnectionString, workConnection.ConnectionString, Global.System.StringComparison.Ordinal))) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._befehleNameTableAdapter) Is Nothing)  _
                        AndAlso (Not String.Equals(Me._befehleNameTableAdapter.Connection.ConnectionString, workConnection.ConnectionString, Global.System.StringComparison.Ordinal))) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._befehleTypTableAdapter) Is Nothing)  _
                        AndAlso (Not String.Equals(Me._befehleTypTableAdapter.Connection.ConnectionString, workConnection.ConnectionString, Global.System.StringComparison.Ordinal))) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            Dim workConnOpened As Boolean = false
            If ((workConnection.State And Global.System.Data.ConnectionState.Broken)  _
                        = Global.System.Data.ConnectionState.Broken) Then
                workConnection.Close
            End If
            If (workConnection.State = Global.System.Data.ConnectionState.Closed) Then
                workConnection.Open
                workConnOpened = true
            End If
            Dim workTransaction As Global.System.Data.SqlClient.SqlTransaction = workConnection.BeginTransaction
            Dim allChangedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow) = New Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)()
            Dim allAddedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow) = New Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)()
            Dim adaptersWithAcceptChangesDuringUpdate As Global.System.Collections.Generic.List(Of Global.System.Data.Common.DataAdapter) = New Global.System.Collections.Generic.List(Of Global.System.Data.Common.DataAdapter)()
            Dim revertConnections As Global.System.Collections.Generic.Dictionary(Of Object, Global.System.Data.SqlClient.SqlConnection) = New Global.System.Collections.Generic.Dictionary(Of Object, Global.System.Data.SqlClient.SqlConnection)()
            Dim result As Integer = 0
            Dim backupDataSet As Global.System.Data.DataSet = Nothing
            If Me.BackupDataSetBeforeUpdate Then
                backupDataSet = New Global.System.Data.DataSet()
                backupDataSet.Merge(dataSet)
            End If
            Try 
                '---- Prepare for update -----------
                '
                If (Not (Me._kategorieTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._kategorieTableAdapter, Me._kategorieTableAdapter.Connection)
                    Me._kategorieTableAdapter.Connection = workConnection
                    Me._kategorieTableAdapter.Transaction = workTransaction
                    If Me._kategorieTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._kategorieTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._kategorieTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._geräteTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._geräteTableAdapter, Me._geräteTableAdapter.Connection)
                    Me._geräteTableAdapter.Connection = workConnection
                    Me._geräteTableAdapter.Transaction = workTransaction
                    If Me._geräteTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._geräteTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._geräteTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._befehleTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._befehleTableAdapter, Me._befehleTableAdapter.Connection)
                    Me._befehleTableAdapter.Connection = workConnection
                    Me._befehleTableAdapter.Transaction = workTransaction
                    If Me._befehleTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._befehleTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._befehleTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._befehleNameTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._befehleNameTableAdapter, Me._befehleNameTableAdapter.Connection)
                    Me._befehleNameTableAdapter.Connection = workConnection
                    Me._befehleNameTableAdapter.Transaction = workTransaction
                    If Me._befehleNameTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._befehleNameTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._befehleNameTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._befehleTypTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._befehleTypTableAdapter, Me._befehleTypTableAdapter.Connection)
                    Me._befehleTypTableAdapter.Connection = workConnection
                    Me._befehleTypTableAdapter.Transaction = workTransaction
                    If Me._befehleTypTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._befehleTypTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._befehleTypTableAdapter.Adapter)
                    End If
                End If
                '
                '---- Perform updates -----------
                '
                If (Me.UpdateOrder = UpdateOrderOption.UpdateInsertDelete) Then
                    result = (result + Me.UpdateUpdatedRows(dataSet, allChangedRows, allAddedRows))
                    result = (result + Me.UpdateInsertedRows(dataSet, allAddedRows))
                Else
                    result = (result + Me.UpdateInsertedRows(dataSet, allAddedRows))
                    result = (result + Me.UpdateUpdatedRows(dataSet, allChangedRows, allAddedRows))
                End If
                result = (result + Me.UpdateDeletedRows(dataSet, allChangedRows))
                '
                '---- Commit updates -----------
                '
                workTransaction.Commit
                For Each row As Global.System.Data.DataRow In allAddedRows.ToArray
                    row.AcceptChanges
                Next
                For Each row As Global.System.Data.DataRow In allChangedRows.ToArray
                    row.AcceptChanges
                Next
            Catch ex As Global.System.Exception
                workTransaction.Rollback
                '---- Restore the dataset -----------
                If Me.BackupDataSetBeforeUpdate Then
                    dataSet.Clear
                    dataSet.Merge(backupDataSet)
                Else
                    For Each row As Global.System.Data.DataRow In allAddedRows.ToArray
                        row.AcceptChanges
                        row.SetAdded
                    Next
                End If
                Throw
            Finally
                If workConnOpened Then
                    workConnection.Close
                End If
                If (Not (Me._kategorieTableAdapter) Is Nothing) Then
                    Me._kategorieTableAdapter.Connection = revertConnections(Me._kategorieTableAdapter)
                    Me._kategorieTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._geräteTableAdapter) Is Nothing) Then
                    Me._geräteTableAdapter.Connection = revertConnections(Me._geräteTableAdapter)
                    Me._geräteTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._befehleTableAdapter) Is Nothing) Then
                    Me._befehleTableAdapter.Connection = revertConnections(Me._befehleTableAdapter)
                    Me._befehleTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._befehleNameTableAdapter) Is Nothing) Then
                    Me._befehleNameTableAdapter.Connection = revertConnections(Me._befehleNameTableAdapter)
                    Me._befehleNameTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._befehleTypTableAdapter) Is Nothing) Then
                    Me._befehleTypTableAdapter.Connection = revertConnections(Me._befehleTypTableAdapter)
                    Me._befehleTypTableAdapter.Transaction = Nothing
                End If
                For Each adapter As Global.System.Data.Common.DataAdapter In adaptersWithAcceptChangesDuringUpdate
                    adapter.AcceptChangesDuringUpdate = true
                Next
            End Try
            Return result
        End Function
        
        '''<summary>
        '''Update Order Option
        '''</summary>
        Public Enum UpdateOrderOption
            
            InsertUpdateDelete = 0
            
            UpdateInsertDelete = 1
        End Enum
    End Class
End Namespace
