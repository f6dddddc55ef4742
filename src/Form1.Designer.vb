<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.cbKategorie = New System.Windows.Forms.ComboBox()
        Me.BtnAddKategorie = New System.Windows.Forms.Button()
        Me.TbKategorie = New System.Windows.Forms.TextBox()
        Me.SynoraDB = New Synora.SynoraDB()
        Me.KategorieTableAdapter = New Synora.SynoraDBTableAdapters.KategorieTableAdapter()
        Me.KategorieBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BtnDeleteKategorie = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GeräteTableAdapter = New Synora.SynoraDBTableAdapters.GeräteTableAdapter()
        Me.GeräteBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        CType(Me.SynoraDB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KategorieBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GeräteBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cbKategorie
        '
        Me.cbKategorie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbKategorie.FormattingEnabled = True
        Me.cbKategorie.Location = New System.Drawing.Point(11, 21)
        Me.cbKategorie.Name = "cbKategorie"
        Me.cbKategorie.Size = New System.Drawing.Size(121, 21)
        Me.cbKategorie.TabIndex = 0
        '
        'BtnAddKategorie
        '
        Me.BtnAddKategorie.Location = New System.Drawing.Point(149, 64)
        Me.BtnAddKategorie.Name = "BtnAddKategorie"
        Me.BtnAddKategorie.Size = New System.Drawing.Size(103, 23)
        Me.BtnAddKategorie.TabIndex = 1
        Me.BtnAddKategorie.Text = "Add Category"
        Me.BtnAddKategorie.UseVisualStyleBackColor = True
        '
        'TbKategorie
        '
        Me.TbKategorie.Location = New System.Drawing.Point(11, 66)
        Me.TbKategorie.Name = "TbKategorie"
        Me.TbKategorie.Size = New System.Drawing.Size(121, 20)
        Me.TbKategorie.TabIndex = 2
        '
        'SynoraDB
        '
        Me.SynoraDB.DataSetName = "SynoraDB"
        Me.SynoraDB.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'KategorieTableAdapter
        '
        Me.KategorieTableAdapter.ClearBeforeFill = True
        '
        'KategorieBindingSource
        '
        Me.KategorieBindingSource.DataMember = "Kategorie"
        Me.KategorieBindingSource.DataSource = Me.SynoraDB
        '
        'BtnDeleteKategorie
        '
        Me.BtnDeleteKategorie.Location = New System.Drawing.Point(149, 19)
        Me.BtnDeleteKategorie.Name = "BtnDeleteKategorie"
        Me.BtnDeleteKategorie.Size = New System.Drawing.Size(103, 23)
        Me.BtnDeleteKategorie.TabIndex = 3
        Me.BtnDeleteKategorie.Text = "Delete Category"
        Me.BtnDeleteKategorie.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Enabled = False
        Me.Button1.Location = New System.Drawing.Point(24, 187)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(178, 23)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "Add new Device"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GeräteTableAdapter
        '
        Me.GeräteTableAdapter.ClearBeforeFill = True
        '
        'GeräteBindingSource
        '
        Me.GeräteBindingSource.DataMember = "Geräte"
        Me.GeräteBindingSource.DataSource = Me.SynoraDB
        '
        'Button2
        '
        Me.Button2.Enabled = False
        Me.Button2.Location = New System.Drawing.Point(24, 216)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(178, 23)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "View Categories and Devices"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Enabled = False
        Me.Button3.Location = New System.Drawing.Point(24, 245)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(178, 23)
        Me.Button3.TabIndex = 6
        Me.Button3.Text = "View Device List"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Enabled = False
        Me.Button4.Location = New System.Drawing.Point(24, 274)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(178, 23)
        Me.Button4.TabIndex = 7
        Me.Button4.Text = "Edit Devices"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Enabled = False
        Me.Button5.Location = New System.Drawing.Point(24, 303)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(178, 23)
        Me.Button5.TabIndex = 8
        Me.Button5.Text = "Gerät Port Zuweisung"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(265, 438)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.BtnDeleteKategorie)
        Me.Controls.Add(Me.TbKategorie)
        Me.Controls.Add(Me.BtnAddKategorie)
        Me.Controls.Add(Me.cbKategorie)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit  Category"
        CType(Me.SynoraDB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KategorieBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GeräteBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cbKategorie As System.Windows.Forms.ComboBox
    Friend WithEvents BtnAddKategorie As System.Windows.Forms.Button
    Friend WithEvents TbKategorie As System.Windows.Forms.TextBox
    Friend WithEvents BtnDeleteKategorie As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Public WithEvents SynoraDB As Synora.SynoraDB
    Public WithEvents KategorieTableAdapter As Synora.SynoraDBTableAdapters.KategorieTableAdapter
    Public WithEvents KategorieBindingSource As System.Windows.Forms.BindingSource
    Public WithEvents GeräteTableAdapter As Synora.SynoraDBTableAdapters.GeräteTableAdapter
    Public WithEvents GeräteBindingSource As System.Windows.Forms.BindingSource
End Class
