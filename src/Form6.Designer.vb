<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form6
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
        Me.SynoraDB = New Synora.SynoraDB()
        Me.GeräteTableAdapter = New Synora.SynoraDBTableAdapters.GeräteTableAdapter()
        Me.cbKatDev1 = New System.Windows.Forms.ComboBox()
        Me.GeräteBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.KategorieBindingSourceDev1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.KategorieTableAdapter = New Synora.SynoraDBTableAdapters.KategorieTableAdapter()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cbKatDev2 = New System.Windows.Forms.ComboBox()
        Me.KategorieBindingSourceDev2 = New System.Windows.Forms.BindingSource(Me.components)
        Me.cbDev1 = New System.Windows.Forms.ComboBox()
        Me.cbDev2 = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cbCmdDev1 = New System.Windows.Forms.ComboBox()
        Me.cbCmdDev2 = New System.Windows.Forms.ComboBox()
        Me.BefehleNameTableAdapter = New Synora.SynoraDBTableAdapters.BefehleNameTableAdapter()
        Me.tbCmdDev1 = New System.Windows.Forms.TextBox()
        Me.tbCmdDev2 = New System.Windows.Forms.TextBox()
        Me.BefehleTableAdapter = New Synora.SynoraDBTableAdapters.BefehleTableAdapter()
        CType(Me.SynoraDB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GeräteBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KategorieBindingSourceDev1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KategorieBindingSourceDev2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SynoraDB
        '
        Me.SynoraDB.DataSetName = "SynoraDB"
        Me.SynoraDB.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GeräteTableAdapter
        '
        Me.GeräteTableAdapter.ClearBeforeFill = True
        '
        'cbKatDev1
        '
        Me.cbKatDev1.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.GeräteBindingSource, "KategorieNr", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.cbKatDev1.DataSource = Me.KategorieBindingSourceDev1
        Me.cbKatDev1.DisplayMember = "KategorieName"
        Me.cbKatDev1.FormattingEnabled = True
        Me.cbKatDev1.Location = New System.Drawing.Point(110, 26)
        Me.cbKatDev1.Name = "cbKatDev1"
        Me.cbKatDev1.Size = New System.Drawing.Size(121, 21)
        Me.cbKatDev1.TabIndex = 0
        Me.cbKatDev1.ValueMember = "Id"
        '
        'GeräteBindingSource
        '
        Me.GeräteBindingSource.DataMember = "Geräte"
        Me.GeräteBindingSource.DataSource = Me.SynoraDB
        '
        'KategorieBindingSourceDev1
        '
        Me.KategorieBindingSourceDev1.DataMember = "Kategorie"
        Me.KategorieBindingSourceDev1.DataSource = Me.SynoraDB
        '
        'KategorieTableAdapter
        '
        Me.KategorieTableAdapter.ClearBeforeFill = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Device 1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 126)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Device 2"
        '
        'cbKatDev2
        '
        Me.cbKatDev2.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.GeräteBindingSource, "KategorieNr", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.cbKatDev2.DataSource = Me.KategorieBindingSourceDev2
        Me.cbKatDev2.DisplayMember = "KategorieName"
        Me.cbKatDev2.FormattingEnabled = True
        Me.cbKatDev2.Location = New System.Drawing.Point(110, 123)
        Me.cbKatDev2.Name = "cbKatDev2"
        Me.cbKatDev2.Size = New System.Drawing.Size(121, 21)
        Me.cbKatDev2.TabIndex = 3
        Me.cbKatDev2.ValueMember = "Id"
        '
        'KategorieBindingSourceDev2
        '
        Me.KategorieBindingSourceDev2.DataMember = "Kategorie"
        Me.KategorieBindingSourceDev2.DataSource = Me.SynoraDB
        '
        'cbDev1
        '
        Me.cbDev1.FormattingEnabled = True
        Me.cbDev1.Location = New System.Drawing.Point(110, 53)
        Me.cbDev1.Name = "cbDev1"
        Me.cbDev1.Size = New System.Drawing.Size(270, 21)
        Me.cbDev1.TabIndex = 6
        '
        'cbDev2
        '
        Me.cbDev2.FormattingEnabled = True
        Me.cbDev2.Location = New System.Drawing.Point(110, 150)
        Me.cbDev2.Name = "cbDev2"
        Me.cbDev2.Size = New System.Drawing.Size(270, 21)
        Me.cbDev2.TabIndex = 7
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(550, 150)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "Save"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(468, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Label3"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(468, 153)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Label4"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 270)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Device 1"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 357)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(50, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Device 2"
        '
        'cbCmdDev1
        '
        Me.cbCmdDev1.FormattingEnabled = True
        Me.cbCmdDev1.Location = New System.Drawing.Point(110, 267)
        Me.cbCmdDev1.Name = "cbCmdDev1"
        Me.cbCmdDev1.Size = New System.Drawing.Size(270, 21)
        Me.cbCmdDev1.TabIndex = 13
        '
        'cbCmdDev2
        '
        Me.cbCmdDev2.FormattingEnabled = True
        Me.cbCmdDev2.Location = New System.Drawing.Point(110, 354)
        Me.cbCmdDev2.Name = "cbCmdDev2"
        Me.cbCmdDev2.Size = New System.Drawing.Size(270, 21)
        Me.cbCmdDev2.TabIndex = 14
        '
        'BefehleNameTableAdapter
        '
        Me.BefehleNameTableAdapter.ClearBeforeFill = True
        '
        'tbCmdDev1
        '
        Me.tbCmdDev1.Location = New System.Drawing.Point(407, 267)
        Me.tbCmdDev1.Name = "tbCmdDev1"
        Me.tbCmdDev1.Size = New System.Drawing.Size(227, 20)
        Me.tbCmdDev1.TabIndex = 15
        '
        'tbCmdDev2
        '
        Me.tbCmdDev2.Location = New System.Drawing.Point(407, 354)
        Me.tbCmdDev2.Name = "tbCmdDev2"
        Me.tbCmdDev2.Size = New System.Drawing.Size(227, 20)
        Me.tbCmdDev2.TabIndex = 16
        '
        'BefehleTableAdapter
        '
        Me.BefehleTableAdapter.ClearBeforeFill = True
        '
        'Form6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(664, 475)
        Me.Controls.Add(Me.tbCmdDev2)
        Me.Controls.Add(Me.tbCmdDev1)
        Me.Controls.Add(Me.cbCmdDev2)
        Me.Controls.Add(Me.cbCmdDev1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.cbDev2)
        Me.Controls.Add(Me.cbDev1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cbKatDev2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbKatDev1)
        Me.Name = "Form6"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form6"
        CType(Me.SynoraDB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GeräteBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KategorieBindingSourceDev1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KategorieBindingSourceDev2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Public WithEvents SynoraDB As Synora.SynoraDB
    Public WithEvents GeräteTableAdapter As Synora.SynoraDBTableAdapters.GeräteTableAdapter
    Friend WithEvents cbKatDev1 As System.Windows.Forms.ComboBox
    Public WithEvents GeräteBindingSource As System.Windows.Forms.BindingSource
    Public WithEvents KategorieBindingSourceDev1 As System.Windows.Forms.BindingSource
    Friend WithEvents KategorieTableAdapter As Synora.SynoraDBTableAdapters.KategorieTableAdapter
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents cbKatDev2 As ComboBox
    Public WithEvents KategorieBindingSourceDev2 As BindingSource
    Friend WithEvents cbDev1 As ComboBox
    Friend WithEvents cbDev2 As ComboBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents cbCmdDev2 As ComboBox
    Public WithEvents cbCmdDev1 As ComboBox
    Public WithEvents BefehleNameTableAdapter As Synora.SynoraDBTableAdapters.BefehleNameTableAdapter
    Friend WithEvents tbCmdDev1 As TextBox
    Friend WithEvents tbCmdDev2 As TextBox
    Public WithEvents BefehleTableAdapter As Synora.SynoraDBTableAdapters.BefehleTableAdapter
End Class
