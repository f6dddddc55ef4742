<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lbKategorie = New System.Windows.Forms.Label()
        Me.cbKategorie = New System.Windows.Forms.ComboBox()
        Me.KategorieBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SynoraDB = New Synora.SynoraDB()
        Me.lbHersteller = New System.Windows.Forms.Label()
        Me.tbHersteller = New System.Windows.Forms.TextBox()
        Me.lbTyp = New System.Windows.Forms.Label()
        Me.tbTyp = New System.Windows.Forms.TextBox()
        Me.cbHex = New System.Windows.Forms.CheckBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lbDBstate = New System.Windows.Forms.Label()
        Me.KategorieTableAdapter = New Synora.SynoraDBTableAdapters.KategorieTableAdapter()
        CType(Me.KategorieBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SynoraDB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbKategorie
        '
        Me.lbKategorie.AutoSize = True
        Me.lbKategorie.Location = New System.Drawing.Point(12, 15)
        Me.lbKategorie.Name = "lbKategorie"
        Me.lbKategorie.Size = New System.Drawing.Size(49, 13)
        Me.lbKategorie.TabIndex = 0
        Me.lbKategorie.Text = "Category"
        '
        'cbKategorie
        '
        Me.cbKategorie.DataSource = Me.KategorieBindingSource
        Me.cbKategorie.DisplayMember = "KategorieName"
        Me.cbKategorie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbKategorie.FormattingEnabled = True
        Me.cbKategorie.Location = New System.Drawing.Point(100, 12)
        Me.cbKategorie.Name = "cbKategorie"
        Me.cbKategorie.Size = New System.Drawing.Size(160, 21)
        Me.cbKategorie.TabIndex = 1
        Me.cbKategorie.ValueMember = "Id"
        '
        'KategorieBindingSource
        '
        Me.KategorieBindingSource.DataMember = "Kategorie"
        Me.KategorieBindingSource.DataSource = Me.SynoraDB
        '
        'SynoraDB
        '
        Me.SynoraDB.DataSetName = "SynoraDB"
        Me.SynoraDB.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lbHersteller
        '
        Me.lbHersteller.AutoSize = True
        Me.lbHersteller.Location = New System.Drawing.Point(12, 42)
        Me.lbHersteller.Name = "lbHersteller"
        Me.lbHersteller.Size = New System.Drawing.Size(70, 13)
        Me.lbHersteller.TabIndex = 2
        Me.lbHersteller.Text = "Manufacturer"
        '
        'tbHersteller
        '
        Me.tbHersteller.Location = New System.Drawing.Point(100, 39)
        Me.tbHersteller.MaxLength = 50
        Me.tbHersteller.Name = "tbHersteller"
        Me.tbHersteller.Size = New System.Drawing.Size(160, 20)
        Me.tbHersteller.TabIndex = 3
        '
        'lbTyp
        '
        Me.lbTyp.AutoSize = True
        Me.lbTyp.Location = New System.Drawing.Point(12, 68)
        Me.lbTyp.Name = "lbTyp"
        Me.lbTyp.Size = New System.Drawing.Size(31, 13)
        Me.lbTyp.TabIndex = 4
        Me.lbTyp.Text = "Type"
        '
        'tbTyp
        '
        Me.tbTyp.Location = New System.Drawing.Point(100, 65)
        Me.tbTyp.MaxLength = 50
        Me.tbTyp.Name = "tbTyp"
        Me.tbTyp.Size = New System.Drawing.Size(160, 20)
        Me.tbTyp.TabIndex = 5
        '
        'cbHex
        '
        Me.cbHex.AutoSize = True
        Me.cbHex.Location = New System.Drawing.Point(100, 91)
        Me.cbHex.Name = "cbHex"
        Me.cbHex.Size = New System.Drawing.Size(104, 17)
        Me.cbHex.TabIndex = 6
        Me.cbHex.Text = "Hex commands"
        Me.cbHex.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(100, 117)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 7
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(185, 117)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 8
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'lbDBstate
        '
        Me.lbDBstate.AutoSize = True
        Me.lbDBstate.Location = New System.Drawing.Point(12, 150)
        Me.lbDBstate.Name = "lbDBstate"
        Me.lbDBstate.Size = New System.Drawing.Size(0, 13)
        Me.lbDBstate.TabIndex = 9
        '
        'KategorieTableAdapter
        '
        Me.KategorieTableAdapter.ClearBeforeFill = True
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(274, 172)
        Me.Controls.Add(Me.lbDBstate)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.cbHex)
        Me.Controls.Add(Me.tbTyp)
        Me.Controls.Add(Me.lbTyp)
        Me.Controls.Add(Me.tbHersteller)
        Me.Controls.Add(Me.lbHersteller)
        Me.Controls.Add(Me.cbKategorie)
        Me.Controls.Add(Me.lbKategorie)
        Me.Name = "Form2"
        Me.Text = "Add New Device"
        CType(Me.KategorieBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SynoraDB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lbKategorie As System.Windows.Forms.Label
    Friend WithEvents cbKategorie As System.Windows.Forms.ComboBox
    Friend WithEvents KategorieBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SynoraDB As Synora.SynoraDB
    Friend WithEvents lbHersteller As System.Windows.Forms.Label
    Friend WithEvents tbHersteller As System.Windows.Forms.TextBox
    Friend WithEvents lbTyp As System.Windows.Forms.Label
    Friend WithEvents tbTyp As System.Windows.Forms.TextBox
    Friend WithEvents cbHex As System.Windows.Forms.CheckBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lbDBstate As System.Windows.Forms.Label
    Friend WithEvents KategorieTableAdapter As Synora.SynoraDBTableAdapters.KategorieTableAdapter
End Class
