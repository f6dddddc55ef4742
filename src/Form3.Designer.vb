<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form3))
        Me.SynoraDB = New Synora.SynoraDB()
        Me.GeräteBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GeräteTableAdapter = New Synora.SynoraDBTableAdapters.GeräteTableAdapter()
        Me.TableAdapterManager = New Synora.SynoraDBTableAdapters.TableAdapterManager()
        Me.KategorieTableAdapter = New Synora.SynoraDBTableAdapters.KategorieTableAdapter()
        Me.GeräteBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.GeräteBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
        Me.GeräteDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.KategorieBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.SynoraDB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GeräteBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GeräteBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GeräteBindingNavigator.SuspendLayout()
        CType(Me.GeräteDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KategorieBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SynoraDB
        '
        Me.SynoraDB.DataSetName = "SynoraDB"
        Me.SynoraDB.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GeräteBindingSource
        '
        Me.GeräteBindingSource.DataMember = "Geräte"
        Me.GeräteBindingSource.DataSource = Me.SynoraDB
        '
        'GeräteTableAdapter
        '
        Me.GeräteTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.BefehleNameTableAdapter = Nothing
        Me.TableAdapterManager.BefehleTableAdapter = Nothing
        Me.TableAdapterManager.BefehleTypTableAdapter = Nothing
        Me.TableAdapterManager.GeräteTableAdapter = Me.GeräteTableAdapter
        Me.TableAdapterManager.KategorieTableAdapter = Me.KategorieTableAdapter
        Me.TableAdapterManager.UpdateOrder = Synora.SynoraDBTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'KategorieTableAdapter
        '
        Me.KategorieTableAdapter.ClearBeforeFill = True
        '
        'GeräteBindingNavigator
        '
        Me.GeräteBindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.GeräteBindingNavigator.BindingSource = Me.GeräteBindingSource
        Me.GeräteBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.GeräteBindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.GeräteBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.GeräteBindingNavigatorSaveItem})
        Me.GeräteBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.GeräteBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.GeräteBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.GeräteBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.GeräteBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.GeräteBindingNavigator.Name = "GeräteBindingNavigator"
        Me.GeräteBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.GeräteBindingNavigator.Size = New System.Drawing.Size(863, 25)
        Me.GeräteBindingNavigator.TabIndex = 0
        Me.GeräteBindingNavigator.Text = "BindingNavigator1"
        Me.GeräteBindingNavigator.Visible = False
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewItem.Text = "Neu hinzufügen"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(44, 22)
        Me.BindingNavigatorCountItem.Text = "von {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Die Gesamtanzahl der Elemente."
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorDeleteItem.Text = "Löschen"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "Erste verschieben"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "Vorherige verschieben"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 23)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Aktuelle Position"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "Nächste verschieben"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "Letzte verschieben"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'GeräteBindingNavigatorSaveItem
        '
        Me.GeräteBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.GeräteBindingNavigatorSaveItem.Image = CType(resources.GetObject("GeräteBindingNavigatorSaveItem.Image"), System.Drawing.Image)
        Me.GeräteBindingNavigatorSaveItem.Name = "GeräteBindingNavigatorSaveItem"
        Me.GeräteBindingNavigatorSaveItem.Size = New System.Drawing.Size(23, 22)
        Me.GeräteBindingNavigatorSaveItem.Text = "Daten speichern"
        '
        'GeräteDataGridView
        '
        Me.GeräteDataGridView.AllowUserToAddRows = False
        Me.GeräteDataGridView.AllowUserToDeleteRows = False
        Me.GeräteDataGridView.AutoGenerateColumns = False
        Me.GeräteDataGridView.BackgroundColor = System.Drawing.Color.White
        Me.GeräteDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GeräteDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4})
        Me.GeräteDataGridView.DataSource = Me.GeräteBindingSource
        Me.GeräteDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GeräteDataGridView.Location = New System.Drawing.Point(0, 0)
        Me.GeräteDataGridView.Name = "GeräteDataGridView"
        Me.GeräteDataGridView.Size = New System.Drawing.Size(404, 306)
        Me.GeräteDataGridView.TabIndex = 1
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "KategorieNr"
        Me.DataGridViewTextBoxColumn2.DataSource = Me.KategorieBindingSource
        Me.DataGridViewTextBoxColumn2.DisplayMember = "KategorieName"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Category"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewTextBoxColumn2.ValueMember = "Id"
        '
        'KategorieBindingSource
        '
        Me.KategorieBindingSource.DataMember = "Kategorie"
        Me.KategorieBindingSource.DataSource = Me.SynoraDB
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Hersteller"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Manufacturer"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Typ"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Type"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(404, 306)
        Me.Controls.Add(Me.GeräteDataGridView)
        Me.Controls.Add(Me.GeräteBindingNavigator)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Category and Device List"
        CType(Me.SynoraDB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GeräteBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GeräteBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GeräteBindingNavigator.ResumeLayout(False)
        Me.GeräteBindingNavigator.PerformLayout()
        CType(Me.GeräteDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KategorieBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents SynoraDB As Synora.SynoraDB
    Friend WithEvents GeräteBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents GeräteTableAdapter As Synora.SynoraDBTableAdapters.GeräteTableAdapter
    Friend WithEvents TableAdapterManager As Synora.SynoraDBTableAdapters.TableAdapterManager
    Friend WithEvents GeräteBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GeräteBindingNavigatorSaveItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents GeräteDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents KategorieTableAdapter As Synora.SynoraDBTableAdapters.KategorieTableAdapter
    Friend WithEvents KategorieBindingSource As BindingSource
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
End Class
