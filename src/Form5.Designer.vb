<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form5
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form5))
        Me.SynoraDB = New Synora.SynoraDB()
        Me.cbHersteller = New System.Windows.Forms.ComboBox()
        Me.GeräteBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GeräteTableAdapter = New Synora.SynoraDBTableAdapters.GeräteTableAdapter()
        Me.KategorieTableAdapter = New Synora.SynoraDBTableAdapters.KategorieTableAdapter()
        Me.cbKategorie = New System.Windows.Forms.ComboBox()
        Me.KategorieBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GeräteTableAdapterNew = New Synora.SynoraDBTableAdapters.GeräteTableAdapter()
        Me.cbTyp = New System.Windows.Forms.ComboBox()
        Me.tbCmd1 = New System.Windows.Forms.TextBox()
        Me.tbCmd2 = New System.Windows.Forms.TextBox()
        Me.tbCmd3 = New System.Windows.Forms.TextBox()
        Me.BefehleTableAdapter = New Synora.SynoraDBTableAdapters.BefehleTableAdapter()
        Me.BefehleNameTableAdapter = New Synora.SynoraDBTableAdapters.BefehleNameTableAdapter()
        Me.tbCmd6 = New System.Windows.Forms.TextBox()
        Me.tbCmd5 = New System.Windows.Forms.TextBox()
        Me.tbCmd4 = New System.Windows.Forms.TextBox()
        Me.tbCmd9 = New System.Windows.Forms.TextBox()
        Me.tbCmd8 = New System.Windows.Forms.TextBox()
        Me.tbCmd7 = New System.Windows.Forms.TextBox()
        Me.tbCmd10 = New System.Windows.Forms.TextBox()
        Me.tbCmd20 = New System.Windows.Forms.TextBox()
        Me.tbCmd19 = New System.Windows.Forms.TextBox()
        Me.tbCmd18 = New System.Windows.Forms.TextBox()
        Me.tbCmd17 = New System.Windows.Forms.TextBox()
        Me.tbCmd16 = New System.Windows.Forms.TextBox()
        Me.tbCmd15 = New System.Windows.Forms.TextBox()
        Me.tbCmd14 = New System.Windows.Forms.TextBox()
        Me.tbCmd13 = New System.Windows.Forms.TextBox()
        Me.tbCmd12 = New System.Windows.Forms.TextBox()
        Me.tbCmd11 = New System.Windows.Forms.TextBox()
        Me.tbNameCmd10 = New System.Windows.Forms.TextBox()
        Me.tbNameCmd9 = New System.Windows.Forms.TextBox()
        Me.tbNameCmd8 = New System.Windows.Forms.TextBox()
        Me.tbNameCmd7 = New System.Windows.Forms.TextBox()
        Me.tbNameCmd6 = New System.Windows.Forms.TextBox()
        Me.tbNameCmd5 = New System.Windows.Forms.TextBox()
        Me.tbNameCmd4 = New System.Windows.Forms.TextBox()
        Me.tbNameCmd3 = New System.Windows.Forms.TextBox()
        Me.tbNameCmd2 = New System.Windows.Forms.TextBox()
        Me.tbNameCmd1 = New System.Windows.Forms.TextBox()
        Me.tbNameCmd20 = New System.Windows.Forms.TextBox()
        Me.tbNameCmd19 = New System.Windows.Forms.TextBox()
        Me.tbNameCmd18 = New System.Windows.Forms.TextBox()
        Me.tbNameCmd17 = New System.Windows.Forms.TextBox()
        Me.tbNameCmd16 = New System.Windows.Forms.TextBox()
        Me.tbNameCmd15 = New System.Windows.Forms.TextBox()
        Me.tbNameCmd14 = New System.Windows.Forms.TextBox()
        Me.tbNameCmd13 = New System.Windows.Forms.TextBox()
        Me.tbNameCmd12 = New System.Windows.Forms.TextBox()
        Me.tbNameCmd11 = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.cbHex = New System.Windows.Forms.CheckBox()
        Me.BefehleTypBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BefehleTypTableAdapter = New Synora.SynoraDBTableAdapters.BefehleTypTableAdapter()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lbNameCmd10 = New System.Windows.Forms.Label()
        Me.lbNameCmd9 = New System.Windows.Forms.Label()
        Me.lbNameCmd8 = New System.Windows.Forms.Label()
        Me.lbNameCmd7 = New System.Windows.Forms.Label()
        Me.lbNameCmd6 = New System.Windows.Forms.Label()
        Me.lbNameCmd5 = New System.Windows.Forms.Label()
        Me.lbNameCmd4 = New System.Windows.Forms.Label()
        Me.lbNameCmd3 = New System.Windows.Forms.Label()
        Me.lbNameCmd2 = New System.Windows.Forms.Label()
        Me.lbNameCmd1 = New System.Windows.Forms.Label()
        Me.lbNameCmd20 = New System.Windows.Forms.Label()
        Me.lbNameCmd19 = New System.Windows.Forms.Label()
        Me.lbNameCmd18 = New System.Windows.Forms.Label()
        Me.lbNameCmd17 = New System.Windows.Forms.Label()
        Me.lbNameCmd16 = New System.Windows.Forms.Label()
        Me.lbNameCmd15 = New System.Windows.Forms.Label()
        Me.lbNameCmd14 = New System.Windows.Forms.Label()
        Me.lbNameCmd13 = New System.Windows.Forms.Label()
        Me.lbNameCmd12 = New System.Windows.Forms.Label()
        Me.lbNameCmd11 = New System.Windows.Forms.Label()
        Me.lbCmd20 = New System.Windows.Forms.Label()
        Me.lbCmd19 = New System.Windows.Forms.Label()
        Me.lbCmd18 = New System.Windows.Forms.Label()
        Me.lbCmd17 = New System.Windows.Forms.Label()
        Me.lbCmd16 = New System.Windows.Forms.Label()
        Me.lbCmd15 = New System.Windows.Forms.Label()
        Me.lbCmd14 = New System.Windows.Forms.Label()
        Me.lbCmd13 = New System.Windows.Forms.Label()
        Me.lbCmd12 = New System.Windows.Forms.Label()
        Me.lbCmd11 = New System.Windows.Forms.Label()
        Me.lbCmd10 = New System.Windows.Forms.Label()
        Me.lbCmd9 = New System.Windows.Forms.Label()
        Me.lbCmd8 = New System.Windows.Forms.Label()
        Me.lbCmd7 = New System.Windows.Forms.Label()
        Me.lbCmd6 = New System.Windows.Forms.Label()
        Me.lbCmd5 = New System.Windows.Forms.Label()
        Me.lbCmd4 = New System.Windows.Forms.Label()
        Me.lbCmd3 = New System.Windows.Forms.Label()
        Me.lbCmd2 = New System.Windows.Forms.Label()
        Me.lbCmd1 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.lbHexExample = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.lbDBstate = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.SynoraDB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GeräteBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KategorieBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BefehleTypBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SynoraDB
        '
        Me.SynoraDB.DataSetName = "SynoraDB"
        Me.SynoraDB.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'cbHersteller
        '
        Me.cbHersteller.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbHersteller.Enabled = False
        Me.cbHersteller.FormattingEnabled = True
        Me.cbHersteller.Location = New System.Drawing.Point(82, 63)
        Me.cbHersteller.Name = "cbHersteller"
        Me.cbHersteller.Size = New System.Drawing.Size(121, 21)
        Me.cbHersteller.TabIndex = 1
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
        'KategorieTableAdapter
        '
        Me.KategorieTableAdapter.ClearBeforeFill = True
        '
        'cbKategorie
        '
        Me.cbKategorie.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.GeräteBindingSource, "KategorieNr", True))
        Me.cbKategorie.DataSource = Me.KategorieBindingSource
        Me.cbKategorie.DisplayMember = "KategorieName"
        Me.cbKategorie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbKategorie.FormattingEnabled = True
        Me.cbKategorie.Location = New System.Drawing.Point(82, 36)
        Me.cbKategorie.Name = "cbKategorie"
        Me.cbKategorie.Size = New System.Drawing.Size(121, 21)
        Me.cbKategorie.TabIndex = 3
        Me.cbKategorie.ValueMember = "Id"
        '
        'KategorieBindingSource
        '
        Me.KategorieBindingSource.DataMember = "Kategorie"
        Me.KategorieBindingSource.DataSource = Me.SynoraDB
        '
        'GeräteTableAdapterNew
        '
        Me.GeräteTableAdapterNew.ClearBeforeFill = True
        '
        'cbTyp
        '
        Me.cbTyp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTyp.Enabled = False
        Me.cbTyp.FormattingEnabled = True
        Me.cbTyp.Location = New System.Drawing.Point(82, 90)
        Me.cbTyp.Name = "cbTyp"
        Me.cbTyp.Size = New System.Drawing.Size(121, 21)
        Me.cbTyp.TabIndex = 4
        '
        'tbCmd1
        '
        Me.tbCmd1.Enabled = False
        Me.tbCmd1.Location = New System.Drawing.Point(361, 145)
        Me.tbCmd1.MaxLength = 40
        Me.tbCmd1.Multiline = True
        Me.tbCmd1.Name = "tbCmd1"
        Me.tbCmd1.Size = New System.Drawing.Size(245, 20)
        Me.tbCmd1.TabIndex = 5
        '
        'tbCmd2
        '
        Me.tbCmd2.Enabled = False
        Me.tbCmd2.Location = New System.Drawing.Point(361, 171)
        Me.tbCmd2.MaxLength = 40
        Me.tbCmd2.Multiline = True
        Me.tbCmd2.Name = "tbCmd2"
        Me.tbCmd2.Size = New System.Drawing.Size(245, 20)
        Me.tbCmd2.TabIndex = 6
        '
        'tbCmd3
        '
        Me.tbCmd3.Enabled = False
        Me.tbCmd3.Location = New System.Drawing.Point(361, 197)
        Me.tbCmd3.MaxLength = 40
        Me.tbCmd3.Multiline = True
        Me.tbCmd3.Name = "tbCmd3"
        Me.tbCmd3.Size = New System.Drawing.Size(245, 20)
        Me.tbCmd3.TabIndex = 7
        '
        'BefehleTableAdapter
        '
        Me.BefehleTableAdapter.ClearBeforeFill = True
        '
        'BefehleNameTableAdapter
        '
        Me.BefehleNameTableAdapter.ClearBeforeFill = True
        '
        'tbCmd6
        '
        Me.tbCmd6.Enabled = False
        Me.tbCmd6.Location = New System.Drawing.Point(361, 275)
        Me.tbCmd6.MaxLength = 40
        Me.tbCmd6.Multiline = True
        Me.tbCmd6.Name = "tbCmd6"
        Me.tbCmd6.Size = New System.Drawing.Size(245, 20)
        Me.tbCmd6.TabIndex = 13
        '
        'tbCmd5
        '
        Me.tbCmd5.Enabled = False
        Me.tbCmd5.Location = New System.Drawing.Point(361, 249)
        Me.tbCmd5.MaxLength = 40
        Me.tbCmd5.Multiline = True
        Me.tbCmd5.Name = "tbCmd5"
        Me.tbCmd5.Size = New System.Drawing.Size(245, 20)
        Me.tbCmd5.TabIndex = 12
        '
        'tbCmd4
        '
        Me.tbCmd4.Enabled = False
        Me.tbCmd4.Location = New System.Drawing.Point(361, 223)
        Me.tbCmd4.MaxLength = 40
        Me.tbCmd4.Multiline = True
        Me.tbCmd4.Name = "tbCmd4"
        Me.tbCmd4.Size = New System.Drawing.Size(245, 20)
        Me.tbCmd4.TabIndex = 11
        '
        'tbCmd9
        '
        Me.tbCmd9.Enabled = False
        Me.tbCmd9.Location = New System.Drawing.Point(361, 353)
        Me.tbCmd9.MaxLength = 40
        Me.tbCmd9.Multiline = True
        Me.tbCmd9.Name = "tbCmd9"
        Me.tbCmd9.Size = New System.Drawing.Size(245, 20)
        Me.tbCmd9.TabIndex = 16
        '
        'tbCmd8
        '
        Me.tbCmd8.Enabled = False
        Me.tbCmd8.Location = New System.Drawing.Point(361, 327)
        Me.tbCmd8.MaxLength = 40
        Me.tbCmd8.Multiline = True
        Me.tbCmd8.Name = "tbCmd8"
        Me.tbCmd8.Size = New System.Drawing.Size(245, 20)
        Me.tbCmd8.TabIndex = 15
        '
        'tbCmd7
        '
        Me.tbCmd7.Enabled = False
        Me.tbCmd7.Location = New System.Drawing.Point(361, 301)
        Me.tbCmd7.MaxLength = 40
        Me.tbCmd7.Multiline = True
        Me.tbCmd7.Name = "tbCmd7"
        Me.tbCmd7.Size = New System.Drawing.Size(245, 20)
        Me.tbCmd7.TabIndex = 14
        '
        'tbCmd10
        '
        Me.tbCmd10.Enabled = False
        Me.tbCmd10.Location = New System.Drawing.Point(361, 379)
        Me.tbCmd10.MaxLength = 40
        Me.tbCmd10.Multiline = True
        Me.tbCmd10.Name = "tbCmd10"
        Me.tbCmd10.Size = New System.Drawing.Size(245, 20)
        Me.tbCmd10.TabIndex = 17
        '
        'tbCmd20
        '
        Me.tbCmd20.Enabled = False
        Me.tbCmd20.Location = New System.Drawing.Point(361, 639)
        Me.tbCmd20.MaxLength = 40
        Me.tbCmd20.Multiline = True
        Me.tbCmd20.Name = "tbCmd20"
        Me.tbCmd20.Size = New System.Drawing.Size(245, 20)
        Me.tbCmd20.TabIndex = 27
        '
        'tbCmd19
        '
        Me.tbCmd19.Enabled = False
        Me.tbCmd19.Location = New System.Drawing.Point(361, 613)
        Me.tbCmd19.MaxLength = 40
        Me.tbCmd19.Multiline = True
        Me.tbCmd19.Name = "tbCmd19"
        Me.tbCmd19.Size = New System.Drawing.Size(245, 20)
        Me.tbCmd19.TabIndex = 26
        '
        'tbCmd18
        '
        Me.tbCmd18.Enabled = False
        Me.tbCmd18.Location = New System.Drawing.Point(361, 587)
        Me.tbCmd18.MaxLength = 40
        Me.tbCmd18.Multiline = True
        Me.tbCmd18.Name = "tbCmd18"
        Me.tbCmd18.Size = New System.Drawing.Size(245, 20)
        Me.tbCmd18.TabIndex = 25
        '
        'tbCmd17
        '
        Me.tbCmd17.Enabled = False
        Me.tbCmd17.Location = New System.Drawing.Point(361, 561)
        Me.tbCmd17.MaxLength = 40
        Me.tbCmd17.Multiline = True
        Me.tbCmd17.Name = "tbCmd17"
        Me.tbCmd17.Size = New System.Drawing.Size(245, 20)
        Me.tbCmd17.TabIndex = 24
        '
        'tbCmd16
        '
        Me.tbCmd16.Enabled = False
        Me.tbCmd16.Location = New System.Drawing.Point(361, 535)
        Me.tbCmd16.MaxLength = 40
        Me.tbCmd16.Multiline = True
        Me.tbCmd16.Name = "tbCmd16"
        Me.tbCmd16.Size = New System.Drawing.Size(245, 20)
        Me.tbCmd16.TabIndex = 23
        '
        'tbCmd15
        '
        Me.tbCmd15.Enabled = False
        Me.tbCmd15.Location = New System.Drawing.Point(361, 509)
        Me.tbCmd15.MaxLength = 40
        Me.tbCmd15.Multiline = True
        Me.tbCmd15.Name = "tbCmd15"
        Me.tbCmd15.Size = New System.Drawing.Size(245, 20)
        Me.tbCmd15.TabIndex = 22
        '
        'tbCmd14
        '
        Me.tbCmd14.Enabled = False
        Me.tbCmd14.Location = New System.Drawing.Point(361, 483)
        Me.tbCmd14.MaxLength = 40
        Me.tbCmd14.Multiline = True
        Me.tbCmd14.Name = "tbCmd14"
        Me.tbCmd14.Size = New System.Drawing.Size(245, 20)
        Me.tbCmd14.TabIndex = 21
        '
        'tbCmd13
        '
        Me.tbCmd13.Enabled = False
        Me.tbCmd13.Location = New System.Drawing.Point(361, 457)
        Me.tbCmd13.MaxLength = 40
        Me.tbCmd13.Multiline = True
        Me.tbCmd13.Name = "tbCmd13"
        Me.tbCmd13.Size = New System.Drawing.Size(245, 20)
        Me.tbCmd13.TabIndex = 20
        '
        'tbCmd12
        '
        Me.tbCmd12.Enabled = False
        Me.tbCmd12.Location = New System.Drawing.Point(361, 431)
        Me.tbCmd12.MaxLength = 40
        Me.tbCmd12.Multiline = True
        Me.tbCmd12.Name = "tbCmd12"
        Me.tbCmd12.Size = New System.Drawing.Size(245, 20)
        Me.tbCmd12.TabIndex = 19
        '
        'tbCmd11
        '
        Me.tbCmd11.Enabled = False
        Me.tbCmd11.Location = New System.Drawing.Point(361, 405)
        Me.tbCmd11.MaxLength = 40
        Me.tbCmd11.Multiline = True
        Me.tbCmd11.Name = "tbCmd11"
        Me.tbCmd11.Size = New System.Drawing.Size(245, 20)
        Me.tbCmd11.TabIndex = 18
        '
        'tbNameCmd10
        '
        Me.tbNameCmd10.Enabled = False
        Me.tbNameCmd10.Location = New System.Drawing.Point(119, 379)
        Me.tbNameCmd10.MaxLength = 30
        Me.tbNameCmd10.Name = "tbNameCmd10"
        Me.tbNameCmd10.Size = New System.Drawing.Size(121, 20)
        Me.tbNameCmd10.TabIndex = 37
        '
        'tbNameCmd9
        '
        Me.tbNameCmd9.Enabled = False
        Me.tbNameCmd9.Location = New System.Drawing.Point(119, 353)
        Me.tbNameCmd9.MaxLength = 30
        Me.tbNameCmd9.Name = "tbNameCmd9"
        Me.tbNameCmd9.Size = New System.Drawing.Size(121, 20)
        Me.tbNameCmd9.TabIndex = 36
        '
        'tbNameCmd8
        '
        Me.tbNameCmd8.Enabled = False
        Me.tbNameCmd8.Location = New System.Drawing.Point(119, 327)
        Me.tbNameCmd8.MaxLength = 30
        Me.tbNameCmd8.Name = "tbNameCmd8"
        Me.tbNameCmd8.Size = New System.Drawing.Size(121, 20)
        Me.tbNameCmd8.TabIndex = 35
        '
        'tbNameCmd7
        '
        Me.tbNameCmd7.Enabled = False
        Me.tbNameCmd7.Location = New System.Drawing.Point(119, 301)
        Me.tbNameCmd7.MaxLength = 30
        Me.tbNameCmd7.Name = "tbNameCmd7"
        Me.tbNameCmd7.Size = New System.Drawing.Size(121, 20)
        Me.tbNameCmd7.TabIndex = 34
        '
        'tbNameCmd6
        '
        Me.tbNameCmd6.Enabled = False
        Me.tbNameCmd6.Location = New System.Drawing.Point(119, 275)
        Me.tbNameCmd6.MaxLength = 30
        Me.tbNameCmd6.Name = "tbNameCmd6"
        Me.tbNameCmd6.Size = New System.Drawing.Size(121, 20)
        Me.tbNameCmd6.TabIndex = 33
        '
        'tbNameCmd5
        '
        Me.tbNameCmd5.Enabled = False
        Me.tbNameCmd5.Location = New System.Drawing.Point(119, 249)
        Me.tbNameCmd5.MaxLength = 30
        Me.tbNameCmd5.Name = "tbNameCmd5"
        Me.tbNameCmd5.Size = New System.Drawing.Size(121, 20)
        Me.tbNameCmd5.TabIndex = 32
        '
        'tbNameCmd4
        '
        Me.tbNameCmd4.Enabled = False
        Me.tbNameCmd4.Location = New System.Drawing.Point(119, 223)
        Me.tbNameCmd4.MaxLength = 30
        Me.tbNameCmd4.Name = "tbNameCmd4"
        Me.tbNameCmd4.Size = New System.Drawing.Size(121, 20)
        Me.tbNameCmd4.TabIndex = 31
        '
        'tbNameCmd3
        '
        Me.tbNameCmd3.Enabled = False
        Me.tbNameCmd3.Location = New System.Drawing.Point(119, 197)
        Me.tbNameCmd3.MaxLength = 30
        Me.tbNameCmd3.Name = "tbNameCmd3"
        Me.tbNameCmd3.Size = New System.Drawing.Size(121, 20)
        Me.tbNameCmd3.TabIndex = 30
        '
        'tbNameCmd2
        '
        Me.tbNameCmd2.Enabled = False
        Me.tbNameCmd2.Location = New System.Drawing.Point(119, 171)
        Me.tbNameCmd2.MaxLength = 30
        Me.tbNameCmd2.Name = "tbNameCmd2"
        Me.tbNameCmd2.Size = New System.Drawing.Size(121, 20)
        Me.tbNameCmd2.TabIndex = 29
        '
        'tbNameCmd1
        '
        Me.tbNameCmd1.Enabled = False
        Me.tbNameCmd1.Location = New System.Drawing.Point(119, 145)
        Me.tbNameCmd1.MaxLength = 30
        Me.tbNameCmd1.Name = "tbNameCmd1"
        Me.tbNameCmd1.Size = New System.Drawing.Size(121, 20)
        Me.tbNameCmd1.TabIndex = 28
        '
        'tbNameCmd20
        '
        Me.tbNameCmd20.Enabled = False
        Me.tbNameCmd20.Location = New System.Drawing.Point(119, 639)
        Me.tbNameCmd20.MaxLength = 30
        Me.tbNameCmd20.Name = "tbNameCmd20"
        Me.tbNameCmd20.Size = New System.Drawing.Size(121, 20)
        Me.tbNameCmd20.TabIndex = 47
        '
        'tbNameCmd19
        '
        Me.tbNameCmd19.Enabled = False
        Me.tbNameCmd19.Location = New System.Drawing.Point(119, 613)
        Me.tbNameCmd19.MaxLength = 30
        Me.tbNameCmd19.Name = "tbNameCmd19"
        Me.tbNameCmd19.Size = New System.Drawing.Size(121, 20)
        Me.tbNameCmd19.TabIndex = 46
        '
        'tbNameCmd18
        '
        Me.tbNameCmd18.Enabled = False
        Me.tbNameCmd18.Location = New System.Drawing.Point(119, 587)
        Me.tbNameCmd18.MaxLength = 30
        Me.tbNameCmd18.Name = "tbNameCmd18"
        Me.tbNameCmd18.Size = New System.Drawing.Size(121, 20)
        Me.tbNameCmd18.TabIndex = 45
        '
        'tbNameCmd17
        '
        Me.tbNameCmd17.Enabled = False
        Me.tbNameCmd17.Location = New System.Drawing.Point(119, 561)
        Me.tbNameCmd17.MaxLength = 30
        Me.tbNameCmd17.Name = "tbNameCmd17"
        Me.tbNameCmd17.Size = New System.Drawing.Size(121, 20)
        Me.tbNameCmd17.TabIndex = 44
        '
        'tbNameCmd16
        '
        Me.tbNameCmd16.Enabled = False
        Me.tbNameCmd16.Location = New System.Drawing.Point(119, 535)
        Me.tbNameCmd16.MaxLength = 30
        Me.tbNameCmd16.Name = "tbNameCmd16"
        Me.tbNameCmd16.Size = New System.Drawing.Size(121, 20)
        Me.tbNameCmd16.TabIndex = 43
        '
        'tbNameCmd15
        '
        Me.tbNameCmd15.Enabled = False
        Me.tbNameCmd15.Location = New System.Drawing.Point(119, 509)
        Me.tbNameCmd15.MaxLength = 30
        Me.tbNameCmd15.Name = "tbNameCmd15"
        Me.tbNameCmd15.Size = New System.Drawing.Size(121, 20)
        Me.tbNameCmd15.TabIndex = 42
        '
        'tbNameCmd14
        '
        Me.tbNameCmd14.Enabled = False
        Me.tbNameCmd14.Location = New System.Drawing.Point(119, 483)
        Me.tbNameCmd14.MaxLength = 30
        Me.tbNameCmd14.Name = "tbNameCmd14"
        Me.tbNameCmd14.Size = New System.Drawing.Size(121, 20)
        Me.tbNameCmd14.TabIndex = 41
        '
        'tbNameCmd13
        '
        Me.tbNameCmd13.Enabled = False
        Me.tbNameCmd13.Location = New System.Drawing.Point(119, 457)
        Me.tbNameCmd13.MaxLength = 30
        Me.tbNameCmd13.Name = "tbNameCmd13"
        Me.tbNameCmd13.Size = New System.Drawing.Size(121, 20)
        Me.tbNameCmd13.TabIndex = 40
        '
        'tbNameCmd12
        '
        Me.tbNameCmd12.Enabled = False
        Me.tbNameCmd12.Location = New System.Drawing.Point(119, 431)
        Me.tbNameCmd12.MaxLength = 30
        Me.tbNameCmd12.Name = "tbNameCmd12"
        Me.tbNameCmd12.Size = New System.Drawing.Size(121, 20)
        Me.tbNameCmd12.TabIndex = 39
        '
        'tbNameCmd11
        '
        Me.tbNameCmd11.Enabled = False
        Me.tbNameCmd11.Location = New System.Drawing.Point(119, 405)
        Me.tbNameCmd11.MaxLength = 30
        Me.tbNameCmd11.Name = "tbNameCmd11"
        Me.tbNameCmd11.Size = New System.Drawing.Size(121, 20)
        Me.tbNameCmd11.TabIndex = 38
        '
        'btnSave
        '
        Me.btnSave.Enabled = False
        Me.btnSave.Location = New System.Drawing.Point(385, 61)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 48
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Enabled = False
        Me.btnDelete.Location = New System.Drawing.Point(385, 34)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(84, 23)
        Me.btnDelete.TabIndex = 49
        Me.btnDelete.Text = "Delete Device"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'cbHex
        '
        Me.cbHex.AutoSize = True
        Me.cbHex.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.BefehleTypBindingSource, "BefehleTyp", True))
        Me.cbHex.Enabled = False
        Me.cbHex.Location = New System.Drawing.Point(16, 117)
        Me.cbHex.Name = "cbHex"
        Me.cbHex.Size = New System.Drawing.Size(100, 17)
        Me.cbHex.TabIndex = 95
        Me.cbHex.Text = "Hex-Commands"
        Me.cbHex.UseVisualStyleBackColor = True
        '
        'BefehleTypBindingSource
        '
        Me.BefehleTypBindingSource.DataMember = "Geräte_BefehleTyp"
        Me.BefehleTypBindingSource.DataSource = Me.GeräteBindingSource
        '
        'BefehleTypTableAdapter
        '
        Me.BefehleTypTableAdapter.ClearBeforeFill = True
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(289, 34)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnEdit.TabIndex = 96
        Me.btnEdit.Text = "Edit"
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Enabled = False
        Me.btnCancel.Location = New System.Drawing.Point(289, 61)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 97
        Me.btnCancel.Text = "Cancel Edit"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lbNameCmd10
        '
        Me.lbNameCmd10.AutoSize = True
        Me.lbNameCmd10.Location = New System.Drawing.Point(13, 382)
        Me.lbNameCmd10.Name = "lbNameCmd10"
        Me.lbNameCmd10.Size = New System.Drawing.Size(100, 13)
        Me.lbNameCmd10.TabIndex = 107
        Me.lbNameCmd10.Text = "Command Name 10"
        '
        'lbNameCmd9
        '
        Me.lbNameCmd9.AutoSize = True
        Me.lbNameCmd9.Location = New System.Drawing.Point(13, 356)
        Me.lbNameCmd9.Name = "lbNameCmd9"
        Me.lbNameCmd9.Size = New System.Drawing.Size(94, 13)
        Me.lbNameCmd9.TabIndex = 106
        Me.lbNameCmd9.Text = "Command Name 9"
        '
        'lbNameCmd8
        '
        Me.lbNameCmd8.AutoSize = True
        Me.lbNameCmd8.Location = New System.Drawing.Point(13, 330)
        Me.lbNameCmd8.Name = "lbNameCmd8"
        Me.lbNameCmd8.Size = New System.Drawing.Size(94, 13)
        Me.lbNameCmd8.TabIndex = 105
        Me.lbNameCmd8.Text = "Command Name 8"
        '
        'lbNameCmd7
        '
        Me.lbNameCmd7.AutoSize = True
        Me.lbNameCmd7.Location = New System.Drawing.Point(13, 304)
        Me.lbNameCmd7.Name = "lbNameCmd7"
        Me.lbNameCmd7.Size = New System.Drawing.Size(94, 13)
        Me.lbNameCmd7.TabIndex = 104
        Me.lbNameCmd7.Text = "Command Name 7"
        '
        'lbNameCmd6
        '
        Me.lbNameCmd6.AutoSize = True
        Me.lbNameCmd6.Location = New System.Drawing.Point(13, 278)
        Me.lbNameCmd6.Name = "lbNameCmd6"
        Me.lbNameCmd6.Size = New System.Drawing.Size(94, 13)
        Me.lbNameCmd6.TabIndex = 103
        Me.lbNameCmd6.Text = "Command Name 6"
        '
        'lbNameCmd5
        '
        Me.lbNameCmd5.AutoSize = True
        Me.lbNameCmd5.Location = New System.Drawing.Point(13, 252)
        Me.lbNameCmd5.Name = "lbNameCmd5"
        Me.lbNameCmd5.Size = New System.Drawing.Size(94, 13)
        Me.lbNameCmd5.TabIndex = 102
        Me.lbNameCmd5.Text = "Command Name 5"
        '
        'lbNameCmd4
        '
        Me.lbNameCmd4.AutoSize = True
        Me.lbNameCmd4.Location = New System.Drawing.Point(13, 226)
        Me.lbNameCmd4.Name = "lbNameCmd4"
        Me.lbNameCmd4.Size = New System.Drawing.Size(94, 13)
        Me.lbNameCmd4.TabIndex = 101
        Me.lbNameCmd4.Text = "Command Name 4"
        '
        'lbNameCmd3
        '
        Me.lbNameCmd3.AutoSize = True
        Me.lbNameCmd3.Location = New System.Drawing.Point(13, 200)
        Me.lbNameCmd3.Name = "lbNameCmd3"
        Me.lbNameCmd3.Size = New System.Drawing.Size(94, 13)
        Me.lbNameCmd3.TabIndex = 100
        Me.lbNameCmd3.Text = "Command Name 3"
        '
        'lbNameCmd2
        '
        Me.lbNameCmd2.AutoSize = True
        Me.lbNameCmd2.Location = New System.Drawing.Point(13, 174)
        Me.lbNameCmd2.Name = "lbNameCmd2"
        Me.lbNameCmd2.Size = New System.Drawing.Size(94, 13)
        Me.lbNameCmd2.TabIndex = 99
        Me.lbNameCmd2.Text = "Command Name 2"
        '
        'lbNameCmd1
        '
        Me.lbNameCmd1.AutoSize = True
        Me.lbNameCmd1.Location = New System.Drawing.Point(13, 148)
        Me.lbNameCmd1.Name = "lbNameCmd1"
        Me.lbNameCmd1.Size = New System.Drawing.Size(94, 13)
        Me.lbNameCmd1.TabIndex = 98
        Me.lbNameCmd1.Text = "Command Name 1"
        '
        'lbNameCmd20
        '
        Me.lbNameCmd20.AutoSize = True
        Me.lbNameCmd20.Location = New System.Drawing.Point(13, 642)
        Me.lbNameCmd20.Name = "lbNameCmd20"
        Me.lbNameCmd20.Size = New System.Drawing.Size(100, 13)
        Me.lbNameCmd20.TabIndex = 117
        Me.lbNameCmd20.Text = "Command Name 20"
        '
        'lbNameCmd19
        '
        Me.lbNameCmd19.AutoSize = True
        Me.lbNameCmd19.Location = New System.Drawing.Point(13, 616)
        Me.lbNameCmd19.Name = "lbNameCmd19"
        Me.lbNameCmd19.Size = New System.Drawing.Size(100, 13)
        Me.lbNameCmd19.TabIndex = 116
        Me.lbNameCmd19.Text = "Command Name 19"
        '
        'lbNameCmd18
        '
        Me.lbNameCmd18.AutoSize = True
        Me.lbNameCmd18.Location = New System.Drawing.Point(13, 590)
        Me.lbNameCmd18.Name = "lbNameCmd18"
        Me.lbNameCmd18.Size = New System.Drawing.Size(100, 13)
        Me.lbNameCmd18.TabIndex = 115
        Me.lbNameCmd18.Text = "Command Name 18"
        '
        'lbNameCmd17
        '
        Me.lbNameCmd17.AutoSize = True
        Me.lbNameCmd17.Location = New System.Drawing.Point(13, 564)
        Me.lbNameCmd17.Name = "lbNameCmd17"
        Me.lbNameCmd17.Size = New System.Drawing.Size(100, 13)
        Me.lbNameCmd17.TabIndex = 114
        Me.lbNameCmd17.Text = "Command Name 17"
        '
        'lbNameCmd16
        '
        Me.lbNameCmd16.AutoSize = True
        Me.lbNameCmd16.Location = New System.Drawing.Point(13, 538)
        Me.lbNameCmd16.Name = "lbNameCmd16"
        Me.lbNameCmd16.Size = New System.Drawing.Size(100, 13)
        Me.lbNameCmd16.TabIndex = 113
        Me.lbNameCmd16.Text = "Command Name 16"
        '
        'lbNameCmd15
        '
        Me.lbNameCmd15.AutoSize = True
        Me.lbNameCmd15.Location = New System.Drawing.Point(13, 512)
        Me.lbNameCmd15.Name = "lbNameCmd15"
        Me.lbNameCmd15.Size = New System.Drawing.Size(100, 13)
        Me.lbNameCmd15.TabIndex = 112
        Me.lbNameCmd15.Text = "Command Name 15"
        '
        'lbNameCmd14
        '
        Me.lbNameCmd14.AutoSize = True
        Me.lbNameCmd14.Location = New System.Drawing.Point(13, 486)
        Me.lbNameCmd14.Name = "lbNameCmd14"
        Me.lbNameCmd14.Size = New System.Drawing.Size(100, 13)
        Me.lbNameCmd14.TabIndex = 111
        Me.lbNameCmd14.Text = "Command Name 14"
        '
        'lbNameCmd13
        '
        Me.lbNameCmd13.AutoSize = True
        Me.lbNameCmd13.Location = New System.Drawing.Point(13, 460)
        Me.lbNameCmd13.Name = "lbNameCmd13"
        Me.lbNameCmd13.Size = New System.Drawing.Size(100, 13)
        Me.lbNameCmd13.TabIndex = 110
        Me.lbNameCmd13.Text = "Command Name 13"
        '
        'lbNameCmd12
        '
        Me.lbNameCmd12.AutoSize = True
        Me.lbNameCmd12.Location = New System.Drawing.Point(13, 434)
        Me.lbNameCmd12.Name = "lbNameCmd12"
        Me.lbNameCmd12.Size = New System.Drawing.Size(100, 13)
        Me.lbNameCmd12.TabIndex = 109
        Me.lbNameCmd12.Text = "Command Name 12"
        '
        'lbNameCmd11
        '
        Me.lbNameCmd11.AutoSize = True
        Me.lbNameCmd11.Location = New System.Drawing.Point(13, 408)
        Me.lbNameCmd11.Name = "lbNameCmd11"
        Me.lbNameCmd11.Size = New System.Drawing.Size(100, 13)
        Me.lbNameCmd11.TabIndex = 108
        Me.lbNameCmd11.Text = "Command Name 11"
        '
        'lbCmd20
        '
        Me.lbCmd20.AutoSize = True
        Me.lbCmd20.Location = New System.Drawing.Point(286, 642)
        Me.lbCmd20.Name = "lbCmd20"
        Me.lbCmd20.Size = New System.Drawing.Size(69, 13)
        Me.lbCmd20.TabIndex = 137
        Me.lbCmd20.Text = "Command 20"
        '
        'lbCmd19
        '
        Me.lbCmd19.AutoSize = True
        Me.lbCmd19.Location = New System.Drawing.Point(286, 616)
        Me.lbCmd19.Name = "lbCmd19"
        Me.lbCmd19.Size = New System.Drawing.Size(69, 13)
        Me.lbCmd19.TabIndex = 136
        Me.lbCmd19.Text = "Command 19"
        '
        'lbCmd18
        '
        Me.lbCmd18.AutoSize = True
        Me.lbCmd18.Location = New System.Drawing.Point(286, 590)
        Me.lbCmd18.Name = "lbCmd18"
        Me.lbCmd18.Size = New System.Drawing.Size(69, 13)
        Me.lbCmd18.TabIndex = 135
        Me.lbCmd18.Text = "Command 18"
        '
        'lbCmd17
        '
        Me.lbCmd17.AutoSize = True
        Me.lbCmd17.Location = New System.Drawing.Point(286, 564)
        Me.lbCmd17.Name = "lbCmd17"
        Me.lbCmd17.Size = New System.Drawing.Size(69, 13)
        Me.lbCmd17.TabIndex = 134
        Me.lbCmd17.Text = "Command 17"
        '
        'lbCmd16
        '
        Me.lbCmd16.AutoSize = True
        Me.lbCmd16.Location = New System.Drawing.Point(286, 538)
        Me.lbCmd16.Name = "lbCmd16"
        Me.lbCmd16.Size = New System.Drawing.Size(69, 13)
        Me.lbCmd16.TabIndex = 133
        Me.lbCmd16.Text = "Command 16"
        '
        'lbCmd15
        '
        Me.lbCmd15.AutoSize = True
        Me.lbCmd15.Location = New System.Drawing.Point(286, 512)
        Me.lbCmd15.Name = "lbCmd15"
        Me.lbCmd15.Size = New System.Drawing.Size(69, 13)
        Me.lbCmd15.TabIndex = 132
        Me.lbCmd15.Text = "Command 15"
        '
        'lbCmd14
        '
        Me.lbCmd14.AutoSize = True
        Me.lbCmd14.Location = New System.Drawing.Point(286, 486)
        Me.lbCmd14.Name = "lbCmd14"
        Me.lbCmd14.Size = New System.Drawing.Size(69, 13)
        Me.lbCmd14.TabIndex = 131
        Me.lbCmd14.Text = "Command 14"
        '
        'lbCmd13
        '
        Me.lbCmd13.AutoSize = True
        Me.lbCmd13.Location = New System.Drawing.Point(286, 460)
        Me.lbCmd13.Name = "lbCmd13"
        Me.lbCmd13.Size = New System.Drawing.Size(69, 13)
        Me.lbCmd13.TabIndex = 130
        Me.lbCmd13.Text = "Command 13"
        '
        'lbCmd12
        '
        Me.lbCmd12.AutoSize = True
        Me.lbCmd12.Location = New System.Drawing.Point(286, 434)
        Me.lbCmd12.Name = "lbCmd12"
        Me.lbCmd12.Size = New System.Drawing.Size(69, 13)
        Me.lbCmd12.TabIndex = 129
        Me.lbCmd12.Text = "Command 12"
        '
        'lbCmd11
        '
        Me.lbCmd11.AutoSize = True
        Me.lbCmd11.Location = New System.Drawing.Point(286, 408)
        Me.lbCmd11.Name = "lbCmd11"
        Me.lbCmd11.Size = New System.Drawing.Size(69, 13)
        Me.lbCmd11.TabIndex = 128
        Me.lbCmd11.Text = "Command 11"
        '
        'lbCmd10
        '
        Me.lbCmd10.AutoSize = True
        Me.lbCmd10.Location = New System.Drawing.Point(286, 382)
        Me.lbCmd10.Name = "lbCmd10"
        Me.lbCmd10.Size = New System.Drawing.Size(69, 13)
        Me.lbCmd10.TabIndex = 127
        Me.lbCmd10.Text = "Command 10"
        '
        'lbCmd9
        '
        Me.lbCmd9.AutoSize = True
        Me.lbCmd9.Location = New System.Drawing.Point(286, 356)
        Me.lbCmd9.Name = "lbCmd9"
        Me.lbCmd9.Size = New System.Drawing.Size(63, 13)
        Me.lbCmd9.TabIndex = 126
        Me.lbCmd9.Text = "Command 9"
        '
        'lbCmd8
        '
        Me.lbCmd8.AutoSize = True
        Me.lbCmd8.Location = New System.Drawing.Point(286, 330)
        Me.lbCmd8.Name = "lbCmd8"
        Me.lbCmd8.Size = New System.Drawing.Size(63, 13)
        Me.lbCmd8.TabIndex = 125
        Me.lbCmd8.Text = "Command 8"
        '
        'lbCmd7
        '
        Me.lbCmd7.AutoSize = True
        Me.lbCmd7.Location = New System.Drawing.Point(286, 304)
        Me.lbCmd7.Name = "lbCmd7"
        Me.lbCmd7.Size = New System.Drawing.Size(63, 13)
        Me.lbCmd7.TabIndex = 124
        Me.lbCmd7.Text = "Command 7"
        '
        'lbCmd6
        '
        Me.lbCmd6.AutoSize = True
        Me.lbCmd6.Location = New System.Drawing.Point(286, 278)
        Me.lbCmd6.Name = "lbCmd6"
        Me.lbCmd6.Size = New System.Drawing.Size(63, 13)
        Me.lbCmd6.TabIndex = 123
        Me.lbCmd6.Text = "Command 6"
        '
        'lbCmd5
        '
        Me.lbCmd5.AutoSize = True
        Me.lbCmd5.Location = New System.Drawing.Point(286, 252)
        Me.lbCmd5.Name = "lbCmd5"
        Me.lbCmd5.Size = New System.Drawing.Size(63, 13)
        Me.lbCmd5.TabIndex = 122
        Me.lbCmd5.Text = "Command 5"
        '
        'lbCmd4
        '
        Me.lbCmd4.AutoSize = True
        Me.lbCmd4.Location = New System.Drawing.Point(286, 226)
        Me.lbCmd4.Name = "lbCmd4"
        Me.lbCmd4.Size = New System.Drawing.Size(63, 13)
        Me.lbCmd4.TabIndex = 121
        Me.lbCmd4.Text = "Command 4"
        '
        'lbCmd3
        '
        Me.lbCmd3.AutoSize = True
        Me.lbCmd3.Location = New System.Drawing.Point(286, 200)
        Me.lbCmd3.Name = "lbCmd3"
        Me.lbCmd3.Size = New System.Drawing.Size(63, 13)
        Me.lbCmd3.TabIndex = 120
        Me.lbCmd3.Text = "Command 3"
        '
        'lbCmd2
        '
        Me.lbCmd2.AutoSize = True
        Me.lbCmd2.Location = New System.Drawing.Point(286, 174)
        Me.lbCmd2.Name = "lbCmd2"
        Me.lbCmd2.Size = New System.Drawing.Size(63, 13)
        Me.lbCmd2.TabIndex = 119
        Me.lbCmd2.Text = "Command 2"
        '
        'lbCmd1
        '
        Me.lbCmd1.AutoSize = True
        Me.lbCmd1.Location = New System.Drawing.Point(286, 148)
        Me.lbCmd1.Name = "lbCmd1"
        Me.lbCmd1.Size = New System.Drawing.Size(63, 13)
        Me.lbCmd1.TabIndex = 118
        Me.lbCmd1.Text = "Command 1"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(6, 39)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(49, 13)
        Me.Label41.TabIndex = 138
        Me.Label41.Text = "Category"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(6, 66)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(70, 13)
        Me.Label42.TabIndex = 139
        Me.Label42.Text = "Manufacturer"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(6, 93)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(31, 13)
        Me.Label43.TabIndex = 140
        Me.Label43.Text = "Type"
        '
        'lbHexExample
        '
        Me.lbHexExample.AutoSize = True
        Me.lbHexExample.Enabled = False
        Me.lbHexExample.Location = New System.Drawing.Point(286, 117)
        Me.lbHexExample.Name = "lbHexExample"
        Me.lbHexExample.Size = New System.Drawing.Size(218, 13)
        Me.lbHexExample.TabIndex = 141
        Me.lbHexExample.Text = "Layout Hex-Commands: 0xFF 0x80 0x10 etc."
        Me.lbHexExample.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(658, 24)
        Me.MenuStrip1.TabIndex = 142
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'lbDBstate
        '
        Me.lbDBstate.AutoSize = True
        Me.lbDBstate.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.lbDBstate.ForeColor = System.Drawing.Color.White
        Me.lbDBstate.Location = New System.Drawing.Point(7, 5)
        Me.lbDBstate.Name = "lbDBstate"
        Me.lbDBstate.Size = New System.Drawing.Size(0, 13)
        Me.lbDBstate.TabIndex = 143
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'Form5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(658, 667)
        Me.Controls.Add(Me.lbDBstate)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.lbHexExample)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.lbCmd20)
        Me.Controls.Add(Me.lbCmd19)
        Me.Controls.Add(Me.lbCmd18)
        Me.Controls.Add(Me.lbCmd17)
        Me.Controls.Add(Me.lbCmd16)
        Me.Controls.Add(Me.lbCmd15)
        Me.Controls.Add(Me.lbCmd14)
        Me.Controls.Add(Me.lbCmd13)
        Me.Controls.Add(Me.lbCmd12)
        Me.Controls.Add(Me.lbCmd11)
        Me.Controls.Add(Me.lbCmd10)
        Me.Controls.Add(Me.lbCmd9)
        Me.Controls.Add(Me.lbCmd8)
        Me.Controls.Add(Me.lbCmd7)
        Me.Controls.Add(Me.lbCmd6)
        Me.Controls.Add(Me.lbCmd5)
        Me.Controls.Add(Me.lbCmd4)
        Me.Controls.Add(Me.lbCmd3)
        Me.Controls.Add(Me.lbCmd2)
        Me.Controls.Add(Me.lbCmd1)
        Me.Controls.Add(Me.lbNameCmd20)
        Me.Controls.Add(Me.lbNameCmd19)
        Me.Controls.Add(Me.lbNameCmd18)
        Me.Controls.Add(Me.lbNameCmd17)
        Me.Controls.Add(Me.lbNameCmd16)
        Me.Controls.Add(Me.lbNameCmd15)
        Me.Controls.Add(Me.lbNameCmd14)
        Me.Controls.Add(Me.lbNameCmd13)
        Me.Controls.Add(Me.lbNameCmd12)
        Me.Controls.Add(Me.lbNameCmd11)
        Me.Controls.Add(Me.lbNameCmd10)
        Me.Controls.Add(Me.lbNameCmd9)
        Me.Controls.Add(Me.lbNameCmd8)
        Me.Controls.Add(Me.lbNameCmd7)
        Me.Controls.Add(Me.lbNameCmd6)
        Me.Controls.Add(Me.lbNameCmd5)
        Me.Controls.Add(Me.lbNameCmd4)
        Me.Controls.Add(Me.lbNameCmd3)
        Me.Controls.Add(Me.lbNameCmd2)
        Me.Controls.Add(Me.lbNameCmd1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.cbHex)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.tbNameCmd20)
        Me.Controls.Add(Me.tbNameCmd19)
        Me.Controls.Add(Me.tbNameCmd18)
        Me.Controls.Add(Me.tbNameCmd17)
        Me.Controls.Add(Me.tbNameCmd16)
        Me.Controls.Add(Me.tbNameCmd15)
        Me.Controls.Add(Me.tbNameCmd14)
        Me.Controls.Add(Me.tbNameCmd13)
        Me.Controls.Add(Me.tbNameCmd12)
        Me.Controls.Add(Me.tbNameCmd11)
        Me.Controls.Add(Me.tbNameCmd10)
        Me.Controls.Add(Me.tbNameCmd9)
        Me.Controls.Add(Me.tbNameCmd8)
        Me.Controls.Add(Me.tbNameCmd7)
        Me.Controls.Add(Me.tbNameCmd6)
        Me.Controls.Add(Me.tbNameCmd5)
        Me.Controls.Add(Me.tbNameCmd4)
        Me.Controls.Add(Me.tbNameCmd3)
        Me.Controls.Add(Me.tbNameCmd2)
        Me.Controls.Add(Me.tbNameCmd1)
        Me.Controls.Add(Me.tbCmd20)
        Me.Controls.Add(Me.tbCmd19)
        Me.Controls.Add(Me.tbCmd18)
        Me.Controls.Add(Me.tbCmd17)
        Me.Controls.Add(Me.tbCmd16)
        Me.Controls.Add(Me.tbCmd15)
        Me.Controls.Add(Me.tbCmd14)
        Me.Controls.Add(Me.tbCmd13)
        Me.Controls.Add(Me.tbCmd12)
        Me.Controls.Add(Me.tbCmd11)
        Me.Controls.Add(Me.tbCmd10)
        Me.Controls.Add(Me.tbCmd9)
        Me.Controls.Add(Me.tbCmd8)
        Me.Controls.Add(Me.tbCmd7)
        Me.Controls.Add(Me.tbCmd6)
        Me.Controls.Add(Me.tbCmd5)
        Me.Controls.Add(Me.tbCmd4)
        Me.Controls.Add(Me.tbCmd3)
        Me.Controls.Add(Me.tbCmd2)
        Me.Controls.Add(Me.tbCmd1)
        Me.Controls.Add(Me.cbTyp)
        Me.Controls.Add(Me.cbKategorie)
        Me.Controls.Add(Me.cbHersteller)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form5"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit Device"
        CType(Me.SynoraDB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GeräteBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KategorieBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BefehleTypBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cbHersteller As ComboBox
    Friend WithEvents SynoraDB1 As SynoraDB
    Friend WithEvents cbKategorie As ComboBox
    Friend WithEvents cbTyp As ComboBox
    Friend WithEvents tbCmd2 As TextBox
    Friend WithEvents tbCmd3 As TextBox
    Friend WithEvents tbCmd1 As TextBox
    Public WithEvents SynoraDB As SynoraDB
    Public WithEvents GeräteTableAdapter As SynoraDBTableAdapters.GeräteTableAdapter
    Public WithEvents KategorieTableAdapter As SynoraDBTableAdapters.KategorieTableAdapter
    Public WithEvents GeräteBindingSource As BindingSource
    Public WithEvents KategorieBindingSource As BindingSource
    Public WithEvents GeräteTableAdapterNew As SynoraDBTableAdapters.GeräteTableAdapter
    Friend WithEvents tbCmd6 As TextBox
    Friend WithEvents tbCmd5 As TextBox
    Friend WithEvents tbCmd4 As TextBox
    Friend WithEvents tbCmd9 As TextBox
    Friend WithEvents tbCmd8 As TextBox
    Friend WithEvents tbCmd7 As TextBox
    Friend WithEvents tbCmd10 As TextBox
    Friend WithEvents tbCmd20 As TextBox
    Friend WithEvents tbCmd19 As TextBox
    Friend WithEvents tbCmd18 As TextBox
    Friend WithEvents tbCmd17 As TextBox
    Friend WithEvents tbCmd16 As TextBox
    Friend WithEvents tbCmd15 As TextBox
    Friend WithEvents tbCmd14 As TextBox
    Friend WithEvents tbCmd13 As TextBox
    Friend WithEvents tbCmd12 As TextBox
    Friend WithEvents tbCmd11 As TextBox
    Friend WithEvents tbNameCmd10 As TextBox
    Friend WithEvents tbNameCmd9 As TextBox
    Friend WithEvents tbNameCmd8 As TextBox
    Friend WithEvents tbNameCmd7 As TextBox
    Friend WithEvents tbNameCmd6 As TextBox
    Friend WithEvents tbNameCmd5 As TextBox
    Friend WithEvents tbNameCmd4 As TextBox
    Friend WithEvents tbNameCmd3 As TextBox
    Friend WithEvents tbNameCmd2 As TextBox
    Friend WithEvents tbNameCmd1 As TextBox
    Friend WithEvents tbNameCmd20 As TextBox
    Friend WithEvents tbNameCmd19 As TextBox
    Friend WithEvents tbNameCmd18 As TextBox
    Friend WithEvents tbNameCmd17 As TextBox
    Friend WithEvents tbNameCmd16 As TextBox
    Friend WithEvents tbNameCmd15 As TextBox
    Friend WithEvents tbNameCmd14 As TextBox
    Friend WithEvents tbNameCmd13 As TextBox
    Friend WithEvents tbNameCmd12 As TextBox
    Friend WithEvents tbNameCmd11 As TextBox
    Friend WithEvents btnSave As Button
    Public WithEvents BefehleTableAdapter As SynoraDBTableAdapters.BefehleTableAdapter
    Public WithEvents BefehleNameTableAdapter As SynoraDBTableAdapters.BefehleNameTableAdapter
    Friend WithEvents btnDelete As Button
    Friend WithEvents cbHex As CheckBox
    Friend WithEvents BefehleTypBindingSource As BindingSource
    Friend WithEvents BefehleTypTableAdapter As SynoraDBTableAdapters.BefehleTypTableAdapter
    Friend WithEvents btnEdit As Button
    Friend WithEvents btnCancel As Button
    Friend WithEvents lbNameCmd10 As Label
    Friend WithEvents lbNameCmd9 As Label
    Friend WithEvents lbNameCmd8 As Label
    Friend WithEvents lbNameCmd7 As Label
    Friend WithEvents lbNameCmd6 As Label
    Friend WithEvents lbNameCmd5 As Label
    Friend WithEvents lbNameCmd4 As Label
    Friend WithEvents lbNameCmd3 As Label
    Friend WithEvents lbNameCmd2 As Label
    Friend WithEvents lbNameCmd1 As Label
    Friend WithEvents lbNameCmd20 As Label
    Friend WithEvents lbNameCmd19 As Label
    Friend WithEvents lbNameCmd18 As Label
    Friend WithEvents lbNameCmd17 As Label
    Friend WithEvents lbNameCmd16 As Label
    Friend WithEvents lbNameCmd15 As Label
    Friend WithEvents lbNameCmd14 As Label
    Friend WithEvents lbNameCmd13 As Label
    Friend WithEvents lbNameCmd12 As Label
    Friend WithEvents lbNameCmd11 As Label
    Friend WithEvents lbCmd20 As Label
    Friend WithEvents lbCmd19 As Label
    Friend WithEvents lbCmd18 As Label
    Friend WithEvents lbCmd17 As Label
    Friend WithEvents lbCmd16 As Label
    Friend WithEvents lbCmd15 As Label
    Friend WithEvents lbCmd14 As Label
    Friend WithEvents lbCmd13 As Label
    Friend WithEvents lbCmd12 As Label
    Friend WithEvents lbCmd11 As Label
    Friend WithEvents lbCmd10 As Label
    Friend WithEvents lbCmd9 As Label
    Friend WithEvents lbCmd8 As Label
    Friend WithEvents lbCmd7 As Label
    Friend WithEvents lbCmd6 As Label
    Friend WithEvents lbCmd5 As Label
    Friend WithEvents lbCmd4 As Label
    Friend WithEvents lbCmd3 As Label
    Friend WithEvents lbCmd2 As Label
    Friend WithEvents lbCmd1 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents lbHexExample As Label
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents lbDBstate As Label
    Friend WithEvents Timer1 As Timer
End Class
