<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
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
        Dim KategorieNrLabel As System.Windows.Forms.Label
        Dim HerstellerLabel As System.Windows.Forms.Label
        Dim TypLabel As System.Windows.Forms.Label
        Dim IDGerätLabel As System.Windows.Forms.Label
        Dim IdLabel As System.Windows.Forms.Label
        Dim NameBefehl1Label As System.Windows.Forms.Label
        Dim NameBefehl2Label As System.Windows.Forms.Label
        Dim NameBefehl3Label As System.Windows.Forms.Label
        Dim NameBefehl4Label As System.Windows.Forms.Label
        Dim NameBefehl5Label As System.Windows.Forms.Label
        Dim NameBefehl6Label As System.Windows.Forms.Label
        Dim NameBefehl7Label As System.Windows.Forms.Label
        Dim NameBefehl8Label As System.Windows.Forms.Label
        Dim NameBefehl9Label As System.Windows.Forms.Label
        Dim NameBefehl10Label As System.Windows.Forms.Label
        Dim Befehl1Label As System.Windows.Forms.Label
        Dim Befehl2Label As System.Windows.Forms.Label
        Dim Befehl3Label As System.Windows.Forms.Label
        Dim Befehl4Label As System.Windows.Forms.Label
        Dim Befehl5Label As System.Windows.Forms.Label
        Dim Befehl6Label As System.Windows.Forms.Label
        Dim Befehl7Label As System.Windows.Forms.Label
        Dim Befehl8Label As System.Windows.Forms.Label
        Dim Befehl9Label As System.Windows.Forms.Label
        Dim Befehl10Label As System.Windows.Forms.Label
        Dim IDGerätLabel1 As System.Windows.Forms.Label
        Dim NameBefehl11Label As System.Windows.Forms.Label
        Dim NameBefehl12Label As System.Windows.Forms.Label
        Dim NameBefehl13Label As System.Windows.Forms.Label
        Dim NameBefehl14Label As System.Windows.Forms.Label
        Dim NameBefehl15Label As System.Windows.Forms.Label
        Dim NameBefehl16Label As System.Windows.Forms.Label
        Dim NameBefehl17Label As System.Windows.Forms.Label
        Dim NameBefehl18Label As System.Windows.Forms.Label
        Dim NameBefehl19Label As System.Windows.Forms.Label
        Dim NameBefehl20Label As System.Windows.Forms.Label
        Dim Befehl11Label As System.Windows.Forms.Label
        Dim Befehl12Label As System.Windows.Forms.Label
        Dim Befehl13Label As System.Windows.Forms.Label
        Dim Befehl14Label As System.Windows.Forms.Label
        Dim Befehl15Label As System.Windows.Forms.Label
        Dim Befehl16Label As System.Windows.Forms.Label
        Dim Befehl17Label As System.Windows.Forms.Label
        Dim Befehl18Label As System.Windows.Forms.Label
        Dim Befehl19Label As System.Windows.Forms.Label
        Dim Befehl20Label As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form4))
        Me.GeräteBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.GeräteBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SynoraDB = New Synora.SynoraDB()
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
        Me.KategorieNrComboBox = New System.Windows.Forms.ComboBox()
        Me.KategorieBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.HerstellerComboBox = New System.Windows.Forms.ComboBox()
        Me.TypComboBox = New System.Windows.Forms.ComboBox()
        Me.BefehleNameBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.IDGerätTextBox = New System.Windows.Forms.TextBox()
        Me.IdTextBox = New System.Windows.Forms.TextBox()
        Me.NameBefehl1TextBox = New System.Windows.Forms.TextBox()
        Me.NameBefehl2TextBox = New System.Windows.Forms.TextBox()
        Me.NameBefehl3TextBox = New System.Windows.Forms.TextBox()
        Me.NameBefehl4TextBox = New System.Windows.Forms.TextBox()
        Me.NameBefehl5TextBox = New System.Windows.Forms.TextBox()
        Me.NameBefehl6TextBox = New System.Windows.Forms.TextBox()
        Me.NameBefehl7TextBox = New System.Windows.Forms.TextBox()
        Me.NameBefehl8TextBox = New System.Windows.Forms.TextBox()
        Me.NameBefehl9TextBox = New System.Windows.Forms.TextBox()
        Me.NameBefehl10TextBox = New System.Windows.Forms.TextBox()
        Me.BefehleBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Befehl1TextBox = New System.Windows.Forms.TextBox()
        Me.Befehl2TextBox = New System.Windows.Forms.TextBox()
        Me.Befehl3TextBox = New System.Windows.Forms.TextBox()
        Me.Befehl4TextBox = New System.Windows.Forms.TextBox()
        Me.Befehl5TextBox = New System.Windows.Forms.TextBox()
        Me.Befehl6TextBox = New System.Windows.Forms.TextBox()
        Me.Befehl7TextBox = New System.Windows.Forms.TextBox()
        Me.Befehl8TextBox = New System.Windows.Forms.TextBox()
        Me.Befehl9TextBox = New System.Windows.Forms.TextBox()
        Me.Befehl10TextBox = New System.Windows.Forms.TextBox()
        Me.IDGerätTextBox1 = New System.Windows.Forms.TextBox()
        Me.NameBefehl11TextBox = New System.Windows.Forms.TextBox()
        Me.NameBefehl12TextBox = New System.Windows.Forms.TextBox()
        Me.NameBefehl13TextBox = New System.Windows.Forms.TextBox()
        Me.NameBefehl14TextBox = New System.Windows.Forms.TextBox()
        Me.NameBefehl15TextBox = New System.Windows.Forms.TextBox()
        Me.NameBefehl16TextBox = New System.Windows.Forms.TextBox()
        Me.NameBefehl17TextBox = New System.Windows.Forms.TextBox()
        Me.NameBefehl18TextBox = New System.Windows.Forms.TextBox()
        Me.NameBefehl19TextBox = New System.Windows.Forms.TextBox()
        Me.NameBefehl20TextBox = New System.Windows.Forms.TextBox()
        Me.Befehl11TextBox = New System.Windows.Forms.TextBox()
        Me.Befehl12TextBox = New System.Windows.Forms.TextBox()
        Me.Befehl13TextBox = New System.Windows.Forms.TextBox()
        Me.Befehl14TextBox = New System.Windows.Forms.TextBox()
        Me.Befehl15TextBox = New System.Windows.Forms.TextBox()
        Me.Befehl16TextBox = New System.Windows.Forms.TextBox()
        Me.Befehl17TextBox = New System.Windows.Forms.TextBox()
        Me.Befehl18TextBox = New System.Windows.Forms.TextBox()
        Me.Befehl19TextBox = New System.Windows.Forms.TextBox()
        Me.Befehl20TextBox = New System.Windows.Forms.TextBox()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.cbHex = New System.Windows.Forms.CheckBox()
        Me.BefehleTypBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GeräteTableAdapter = New Synora.SynoraDBTableAdapters.GeräteTableAdapter()
        Me.TableAdapterManager = New Synora.SynoraDBTableAdapters.TableAdapterManager()
        Me.BefehleNameTableAdapter = New Synora.SynoraDBTableAdapters.BefehleNameTableAdapter()
        Me.BefehleTableAdapter = New Synora.SynoraDBTableAdapters.BefehleTableAdapter()
        Me.BefehleTypTableAdapter = New Synora.SynoraDBTableAdapters.BefehleTypTableAdapter()
        Me.KategorieTableAdapter = New Synora.SynoraDBTableAdapters.KategorieTableAdapter()
        Me.Button1 = New System.Windows.Forms.Button()
        KategorieNrLabel = New System.Windows.Forms.Label()
        HerstellerLabel = New System.Windows.Forms.Label()
        TypLabel = New System.Windows.Forms.Label()
        IDGerätLabel = New System.Windows.Forms.Label()
        IdLabel = New System.Windows.Forms.Label()
        NameBefehl1Label = New System.Windows.Forms.Label()
        NameBefehl2Label = New System.Windows.Forms.Label()
        NameBefehl3Label = New System.Windows.Forms.Label()
        NameBefehl4Label = New System.Windows.Forms.Label()
        NameBefehl5Label = New System.Windows.Forms.Label()
        NameBefehl6Label = New System.Windows.Forms.Label()
        NameBefehl7Label = New System.Windows.Forms.Label()
        NameBefehl8Label = New System.Windows.Forms.Label()
        NameBefehl9Label = New System.Windows.Forms.Label()
        NameBefehl10Label = New System.Windows.Forms.Label()
        Befehl1Label = New System.Windows.Forms.Label()
        Befehl2Label = New System.Windows.Forms.Label()
        Befehl3Label = New System.Windows.Forms.Label()
        Befehl4Label = New System.Windows.Forms.Label()
        Befehl5Label = New System.Windows.Forms.Label()
        Befehl6Label = New System.Windows.Forms.Label()
        Befehl7Label = New System.Windows.Forms.Label()
        Befehl8Label = New System.Windows.Forms.Label()
        Befehl9Label = New System.Windows.Forms.Label()
        Befehl10Label = New System.Windows.Forms.Label()
        IDGerätLabel1 = New System.Windows.Forms.Label()
        NameBefehl11Label = New System.Windows.Forms.Label()
        NameBefehl12Label = New System.Windows.Forms.Label()
        NameBefehl13Label = New System.Windows.Forms.Label()
        NameBefehl14Label = New System.Windows.Forms.Label()
        NameBefehl15Label = New System.Windows.Forms.Label()
        NameBefehl16Label = New System.Windows.Forms.Label()
        NameBefehl17Label = New System.Windows.Forms.Label()
        NameBefehl18Label = New System.Windows.Forms.Label()
        NameBefehl19Label = New System.Windows.Forms.Label()
        NameBefehl20Label = New System.Windows.Forms.Label()
        Befehl11Label = New System.Windows.Forms.Label()
        Befehl12Label = New System.Windows.Forms.Label()
        Befehl13Label = New System.Windows.Forms.Label()
        Befehl14Label = New System.Windows.Forms.Label()
        Befehl15Label = New System.Windows.Forms.Label()
        Befehl16Label = New System.Windows.Forms.Label()
        Befehl17Label = New System.Windows.Forms.Label()
        Befehl18Label = New System.Windows.Forms.Label()
        Befehl19Label = New System.Windows.Forms.Label()
        Befehl20Label = New System.Windows.Forms.Label()
        CType(Me.GeräteBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GeräteBindingNavigator.SuspendLayout()
        CType(Me.GeräteBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SynoraDB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KategorieBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BefehleNameBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BefehleBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BefehleTypBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'KategorieNrLabel
        '
        KategorieNrLabel.AutoSize = True
        KategorieNrLabel.Location = New System.Drawing.Point(67, 91)
        KategorieNrLabel.Name = "KategorieNrLabel"
        KategorieNrLabel.Size = New System.Drawing.Size(69, 13)
        KategorieNrLabel.TabIndex = 1
        KategorieNrLabel.Text = "Kategorie Nr:"
        '
        'HerstellerLabel
        '
        HerstellerLabel.AutoSize = True
        HerstellerLabel.Location = New System.Drawing.Point(82, 127)
        HerstellerLabel.Name = "HerstellerLabel"
        HerstellerLabel.Size = New System.Drawing.Size(54, 13)
        HerstellerLabel.TabIndex = 3
        HerstellerLabel.Text = "Hersteller:"
        '
        'TypLabel
        '
        TypLabel.AutoSize = True
        TypLabel.Location = New System.Drawing.Point(283, 127)
        TypLabel.Name = "TypLabel"
        TypLabel.Size = New System.Drawing.Size(28, 13)
        TypLabel.TabIndex = 5
        TypLabel.Text = "Typ:"
        '
        'IDGerätLabel
        '
        IDGerätLabel.AutoSize = True
        IDGerätLabel.Location = New System.Drawing.Point(89, 190)
        IDGerätLabel.Name = "IDGerätLabel"
        IDGerätLabel.Size = New System.Drawing.Size(47, 13)
        IDGerätLabel.TabIndex = 7
        IDGerätLabel.Text = "IDGerät:"
        '
        'IdLabel
        '
        IdLabel.AutoSize = True
        IdLabel.Location = New System.Drawing.Point(117, 53)
        IdLabel.Name = "IdLabel"
        IdLabel.Size = New System.Drawing.Size(19, 13)
        IdLabel.TabIndex = 9
        IdLabel.Text = "Id:"
        '
        'NameBefehl1Label
        '
        NameBefehl1Label.AutoSize = True
        NameBefehl1Label.Location = New System.Drawing.Point(59, 216)
        NameBefehl1Label.Name = "NameBefehl1Label"
        NameBefehl1Label.Size = New System.Drawing.Size(77, 13)
        NameBefehl1Label.TabIndex = 11
        NameBefehl1Label.Text = "Name Befehl1:"
        '
        'NameBefehl2Label
        '
        NameBefehl2Label.AutoSize = True
        NameBefehl2Label.Location = New System.Drawing.Point(59, 242)
        NameBefehl2Label.Name = "NameBefehl2Label"
        NameBefehl2Label.Size = New System.Drawing.Size(77, 13)
        NameBefehl2Label.TabIndex = 13
        NameBefehl2Label.Text = "Name Befehl2:"
        '
        'NameBefehl3Label
        '
        NameBefehl3Label.AutoSize = True
        NameBefehl3Label.Location = New System.Drawing.Point(59, 268)
        NameBefehl3Label.Name = "NameBefehl3Label"
        NameBefehl3Label.Size = New System.Drawing.Size(77, 13)
        NameBefehl3Label.TabIndex = 15
        NameBefehl3Label.Text = "Name Befehl3:"
        '
        'NameBefehl4Label
        '
        NameBefehl4Label.AutoSize = True
        NameBefehl4Label.Location = New System.Drawing.Point(59, 294)
        NameBefehl4Label.Name = "NameBefehl4Label"
        NameBefehl4Label.Size = New System.Drawing.Size(77, 13)
        NameBefehl4Label.TabIndex = 17
        NameBefehl4Label.Text = "Name Befehl4:"
        '
        'NameBefehl5Label
        '
        NameBefehl5Label.AutoSize = True
        NameBefehl5Label.Location = New System.Drawing.Point(59, 320)
        NameBefehl5Label.Name = "NameBefehl5Label"
        NameBefehl5Label.Size = New System.Drawing.Size(77, 13)
        NameBefehl5Label.TabIndex = 19
        NameBefehl5Label.Text = "Name Befehl5:"
        '
        'NameBefehl6Label
        '
        NameBefehl6Label.AutoSize = True
        NameBefehl6Label.Location = New System.Drawing.Point(59, 346)
        NameBefehl6Label.Name = "NameBefehl6Label"
        NameBefehl6Label.Size = New System.Drawing.Size(77, 13)
        NameBefehl6Label.TabIndex = 21
        NameBefehl6Label.Text = "Name Befehl6:"
        '
        'NameBefehl7Label
        '
        NameBefehl7Label.AutoSize = True
        NameBefehl7Label.Location = New System.Drawing.Point(59, 372)
        NameBefehl7Label.Name = "NameBefehl7Label"
        NameBefehl7Label.Size = New System.Drawing.Size(77, 13)
        NameBefehl7Label.TabIndex = 23
        NameBefehl7Label.Text = "Name Befehl7:"
        '
        'NameBefehl8Label
        '
        NameBefehl8Label.AutoSize = True
        NameBefehl8Label.Location = New System.Drawing.Point(59, 398)
        NameBefehl8Label.Name = "NameBefehl8Label"
        NameBefehl8Label.Size = New System.Drawing.Size(77, 13)
        NameBefehl8Label.TabIndex = 25
        NameBefehl8Label.Text = "Name Befehl8:"
        '
        'NameBefehl9Label
        '
        NameBefehl9Label.AutoSize = True
        NameBefehl9Label.Location = New System.Drawing.Point(59, 424)
        NameBefehl9Label.Name = "NameBefehl9Label"
        NameBefehl9Label.Size = New System.Drawing.Size(77, 13)
        NameBefehl9Label.TabIndex = 27
        NameBefehl9Label.Text = "Name Befehl9:"
        '
        'NameBefehl10Label
        '
        NameBefehl10Label.AutoSize = True
        NameBefehl10Label.Location = New System.Drawing.Point(53, 450)
        NameBefehl10Label.Name = "NameBefehl10Label"
        NameBefehl10Label.Size = New System.Drawing.Size(83, 13)
        NameBefehl10Label.TabIndex = 29
        NameBefehl10Label.Text = "Name Befehl10:"
        '
        'Befehl1Label
        '
        Befehl1Label.AutoSize = True
        Befehl1Label.Location = New System.Drawing.Point(257, 216)
        Befehl1Label.Name = "Befehl1Label"
        Befehl1Label.Size = New System.Drawing.Size(46, 13)
        Befehl1Label.TabIndex = 31
        Befehl1Label.Text = "Befehl1:"
        '
        'Befehl2Label
        '
        Befehl2Label.AutoSize = True
        Befehl2Label.Location = New System.Drawing.Point(257, 242)
        Befehl2Label.Name = "Befehl2Label"
        Befehl2Label.Size = New System.Drawing.Size(46, 13)
        Befehl2Label.TabIndex = 33
        Befehl2Label.Text = "Befehl2:"
        '
        'Befehl3Label
        '
        Befehl3Label.AutoSize = True
        Befehl3Label.Location = New System.Drawing.Point(257, 268)
        Befehl3Label.Name = "Befehl3Label"
        Befehl3Label.Size = New System.Drawing.Size(46, 13)
        Befehl3Label.TabIndex = 35
        Befehl3Label.Text = "Befehl3:"
        '
        'Befehl4Label
        '
        Befehl4Label.AutoSize = True
        Befehl4Label.Location = New System.Drawing.Point(257, 294)
        Befehl4Label.Name = "Befehl4Label"
        Befehl4Label.Size = New System.Drawing.Size(46, 13)
        Befehl4Label.TabIndex = 37
        Befehl4Label.Text = "Befehl4:"
        '
        'Befehl5Label
        '
        Befehl5Label.AutoSize = True
        Befehl5Label.Location = New System.Drawing.Point(257, 320)
        Befehl5Label.Name = "Befehl5Label"
        Befehl5Label.Size = New System.Drawing.Size(46, 13)
        Befehl5Label.TabIndex = 39
        Befehl5Label.Text = "Befehl5:"
        '
        'Befehl6Label
        '
        Befehl6Label.AutoSize = True
        Befehl6Label.Location = New System.Drawing.Point(257, 346)
        Befehl6Label.Name = "Befehl6Label"
        Befehl6Label.Size = New System.Drawing.Size(46, 13)
        Befehl6Label.TabIndex = 41
        Befehl6Label.Text = "Befehl6:"
        '
        'Befehl7Label
        '
        Befehl7Label.AutoSize = True
        Befehl7Label.Location = New System.Drawing.Point(257, 372)
        Befehl7Label.Name = "Befehl7Label"
        Befehl7Label.Size = New System.Drawing.Size(46, 13)
        Befehl7Label.TabIndex = 43
        Befehl7Label.Text = "Befehl7:"
        '
        'Befehl8Label
        '
        Befehl8Label.AutoSize = True
        Befehl8Label.Location = New System.Drawing.Point(257, 398)
        Befehl8Label.Name = "Befehl8Label"
        Befehl8Label.Size = New System.Drawing.Size(46, 13)
        Befehl8Label.TabIndex = 45
        Befehl8Label.Text = "Befehl8:"
        '
        'Befehl9Label
        '
        Befehl9Label.AutoSize = True
        Befehl9Label.Location = New System.Drawing.Point(257, 424)
        Befehl9Label.Name = "Befehl9Label"
        Befehl9Label.Size = New System.Drawing.Size(46, 13)
        Befehl9Label.TabIndex = 47
        Befehl9Label.Text = "Befehl9:"
        '
        'Befehl10Label
        '
        Befehl10Label.AutoSize = True
        Befehl10Label.Location = New System.Drawing.Point(251, 450)
        Befehl10Label.Name = "Befehl10Label"
        Befehl10Label.Size = New System.Drawing.Size(52, 13)
        Befehl10Label.TabIndex = 49
        Befehl10Label.Text = "Befehl10:"
        '
        'IDGerätLabel1
        '
        IDGerätLabel1.AutoSize = True
        IDGerätLabel1.Location = New System.Drawing.Point(256, 190)
        IDGerätLabel1.Name = "IDGerätLabel1"
        IDGerätLabel1.Size = New System.Drawing.Size(47, 13)
        IDGerätLabel1.TabIndex = 51
        IDGerätLabel1.Text = "IDGerät:"
        '
        'NameBefehl11Label
        '
        NameBefehl11Label.AutoSize = True
        NameBefehl11Label.Location = New System.Drawing.Point(574, 216)
        NameBefehl11Label.Name = "NameBefehl11Label"
        NameBefehl11Label.Size = New System.Drawing.Size(83, 13)
        NameBefehl11Label.TabIndex = 53
        NameBefehl11Label.Text = "Name Befehl11:"
        '
        'NameBefehl12Label
        '
        NameBefehl12Label.AutoSize = True
        NameBefehl12Label.Location = New System.Drawing.Point(574, 242)
        NameBefehl12Label.Name = "NameBefehl12Label"
        NameBefehl12Label.Size = New System.Drawing.Size(83, 13)
        NameBefehl12Label.TabIndex = 55
        NameBefehl12Label.Text = "Name Befehl12:"
        '
        'NameBefehl13Label
        '
        NameBefehl13Label.AutoSize = True
        NameBefehl13Label.Location = New System.Drawing.Point(574, 268)
        NameBefehl13Label.Name = "NameBefehl13Label"
        NameBefehl13Label.Size = New System.Drawing.Size(83, 13)
        NameBefehl13Label.TabIndex = 57
        NameBefehl13Label.Text = "Name Befehl13:"
        '
        'NameBefehl14Label
        '
        NameBefehl14Label.AutoSize = True
        NameBefehl14Label.Location = New System.Drawing.Point(574, 294)
        NameBefehl14Label.Name = "NameBefehl14Label"
        NameBefehl14Label.Size = New System.Drawing.Size(83, 13)
        NameBefehl14Label.TabIndex = 59
        NameBefehl14Label.Text = "Name Befehl14:"
        '
        'NameBefehl15Label
        '
        NameBefehl15Label.AutoSize = True
        NameBefehl15Label.Location = New System.Drawing.Point(574, 320)
        NameBefehl15Label.Name = "NameBefehl15Label"
        NameBefehl15Label.Size = New System.Drawing.Size(83, 13)
        NameBefehl15Label.TabIndex = 61
        NameBefehl15Label.Text = "Name Befehl15:"
        '
        'NameBefehl16Label
        '
        NameBefehl16Label.AutoSize = True
        NameBefehl16Label.Location = New System.Drawing.Point(574, 346)
        NameBefehl16Label.Name = "NameBefehl16Label"
        NameBefehl16Label.Size = New System.Drawing.Size(83, 13)
        NameBefehl16Label.TabIndex = 63
        NameBefehl16Label.Text = "Name Befehl16:"
        '
        'NameBefehl17Label
        '
        NameBefehl17Label.AutoSize = True
        NameBefehl17Label.Location = New System.Drawing.Point(574, 372)
        NameBefehl17Label.Name = "NameBefehl17Label"
        NameBefehl17Label.Size = New System.Drawing.Size(83, 13)
        NameBefehl17Label.TabIndex = 65
        NameBefehl17Label.Text = "Name Befehl17:"
        '
        'NameBefehl18Label
        '
        NameBefehl18Label.AutoSize = True
        NameBefehl18Label.Location = New System.Drawing.Point(574, 398)
        NameBefehl18Label.Name = "NameBefehl18Label"
        NameBefehl18Label.Size = New System.Drawing.Size(83, 13)
        NameBefehl18Label.TabIndex = 67
        NameBefehl18Label.Text = "Name Befehl18:"
        '
        'NameBefehl19Label
        '
        NameBefehl19Label.AutoSize = True
        NameBefehl19Label.Location = New System.Drawing.Point(574, 424)
        NameBefehl19Label.Name = "NameBefehl19Label"
        NameBefehl19Label.Size = New System.Drawing.Size(83, 13)
        NameBefehl19Label.TabIndex = 69
        NameBefehl19Label.Text = "Name Befehl19:"
        '
        'NameBefehl20Label
        '
        NameBefehl20Label.AutoSize = True
        NameBefehl20Label.Location = New System.Drawing.Point(574, 450)
        NameBefehl20Label.Name = "NameBefehl20Label"
        NameBefehl20Label.Size = New System.Drawing.Size(83, 13)
        NameBefehl20Label.TabIndex = 71
        NameBefehl20Label.Text = "Name Befehl20:"
        '
        'Befehl11Label
        '
        Befehl11Label.AutoSize = True
        Befehl11Label.Location = New System.Drawing.Point(778, 216)
        Befehl11Label.Name = "Befehl11Label"
        Befehl11Label.Size = New System.Drawing.Size(52, 13)
        Befehl11Label.TabIndex = 73
        Befehl11Label.Text = "Befehl11:"
        '
        'Befehl12Label
        '
        Befehl12Label.AutoSize = True
        Befehl12Label.Location = New System.Drawing.Point(778, 242)
        Befehl12Label.Name = "Befehl12Label"
        Befehl12Label.Size = New System.Drawing.Size(52, 13)
        Befehl12Label.TabIndex = 75
        Befehl12Label.Text = "Befehl12:"
        '
        'Befehl13Label
        '
        Befehl13Label.AutoSize = True
        Befehl13Label.Location = New System.Drawing.Point(778, 268)
        Befehl13Label.Name = "Befehl13Label"
        Befehl13Label.Size = New System.Drawing.Size(52, 13)
        Befehl13Label.TabIndex = 77
        Befehl13Label.Text = "Befehl13:"
        '
        'Befehl14Label
        '
        Befehl14Label.AutoSize = True
        Befehl14Label.Location = New System.Drawing.Point(778, 294)
        Befehl14Label.Name = "Befehl14Label"
        Befehl14Label.Size = New System.Drawing.Size(52, 13)
        Befehl14Label.TabIndex = 79
        Befehl14Label.Text = "Befehl14:"
        '
        'Befehl15Label
        '
        Befehl15Label.AutoSize = True
        Befehl15Label.Location = New System.Drawing.Point(778, 320)
        Befehl15Label.Name = "Befehl15Label"
        Befehl15Label.Size = New System.Drawing.Size(52, 13)
        Befehl15Label.TabIndex = 81
        Befehl15Label.Text = "Befehl15:"
        '
        'Befehl16Label
        '
        Befehl16Label.AutoSize = True
        Befehl16Label.Location = New System.Drawing.Point(778, 346)
        Befehl16Label.Name = "Befehl16Label"
        Befehl16Label.Size = New System.Drawing.Size(52, 13)
        Befehl16Label.TabIndex = 83
        Befehl16Label.Text = "Befehl16:"
        '
        'Befehl17Label
        '
        Befehl17Label.AutoSize = True
        Befehl17Label.Location = New System.Drawing.Point(778, 372)
        Befehl17Label.Name = "Befehl17Label"
        Befehl17Label.Size = New System.Drawing.Size(52, 13)
        Befehl17Label.TabIndex = 85
        Befehl17Label.Text = "Befehl17:"
        '
        'Befehl18Label
        '
        Befehl18Label.AutoSize = True
        Befehl18Label.Location = New System.Drawing.Point(778, 398)
        Befehl18Label.Name = "Befehl18Label"
        Befehl18Label.Size = New System.Drawing.Size(52, 13)
        Befehl18Label.TabIndex = 87
        Befehl18Label.Text = "Befehl18:"
        '
        'Befehl19Label
        '
        Befehl19Label.AutoSize = True
        Befehl19Label.Location = New System.Drawing.Point(778, 424)
        Befehl19Label.Name = "Befehl19Label"
        Befehl19Label.Size = New System.Drawing.Size(52, 13)
        Befehl19Label.TabIndex = 89
        Befehl19Label.Text = "Befehl19:"
        '
        'Befehl20Label
        '
        Befehl20Label.AutoSize = True
        Befehl20Label.Location = New System.Drawing.Point(778, 450)
        Befehl20Label.Name = "Befehl20Label"
        Befehl20Label.Size = New System.Drawing.Size(52, 13)
        Befehl20Label.TabIndex = 91
        Befehl20Label.Text = "Befehl20:"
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
        Me.GeräteBindingNavigator.Size = New System.Drawing.Size(1096, 25)
        Me.GeräteBindingNavigator.TabIndex = 0
        Me.GeräteBindingNavigator.Text = "BindingNavigator1"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewItem.Text = "Neu hinzufügen"
        Me.BindingNavigatorAddNewItem.Visible = False
        '
        'GeräteBindingSource
        '
        Me.GeräteBindingSource.DataMember = "Geräte"
        Me.GeräteBindingSource.DataSource = Me.SynoraDB
        '
        'SynoraDB
        '
        Me.SynoraDB.DataSetName = "SynoraDB"
        Me.SynoraDB.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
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
        Me.BindingNavigatorDeleteItem.Visible = False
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
        Me.GeräteBindingNavigatorSaveItem.Visible = False
        '
        'KategorieNrComboBox
        '
        Me.KategorieNrComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.GeräteBindingSource, "KategorieNr", True))
        Me.KategorieNrComboBox.DataSource = Me.KategorieBindingSource
        Me.KategorieNrComboBox.DisplayMember = "KategorieName"
        Me.KategorieNrComboBox.Enabled = False
        Me.KategorieNrComboBox.FormattingEnabled = True
        Me.KategorieNrComboBox.Location = New System.Drawing.Point(142, 88)
        Me.KategorieNrComboBox.Name = "KategorieNrComboBox"
        Me.KategorieNrComboBox.Size = New System.Drawing.Size(121, 21)
        Me.KategorieNrComboBox.TabIndex = 2
        Me.KategorieNrComboBox.ValueMember = "Id"
        '
        'KategorieBindingSource
        '
        Me.KategorieBindingSource.DataMember = "Kategorie"
        Me.KategorieBindingSource.DataSource = Me.SynoraDB
        '
        'HerstellerComboBox
        '
        Me.HerstellerComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GeräteBindingSource, "Hersteller", True))
        Me.HerstellerComboBox.Enabled = False
        Me.HerstellerComboBox.FormattingEnabled = True
        Me.HerstellerComboBox.Location = New System.Drawing.Point(142, 124)
        Me.HerstellerComboBox.Name = "HerstellerComboBox"
        Me.HerstellerComboBox.Size = New System.Drawing.Size(121, 21)
        Me.HerstellerComboBox.TabIndex = 4
        '
        'TypComboBox
        '
        Me.TypComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.GeräteBindingSource, "Id", True))
        Me.TypComboBox.DataSource = Me.GeräteBindingSource
        Me.TypComboBox.DisplayMember = "Typ"
        Me.TypComboBox.Enabled = False
        Me.TypComboBox.FormattingEnabled = True
        Me.TypComboBox.Location = New System.Drawing.Point(317, 124)
        Me.TypComboBox.Name = "TypComboBox"
        Me.TypComboBox.Size = New System.Drawing.Size(121, 21)
        Me.TypComboBox.TabIndex = 6
        Me.TypComboBox.ValueMember = "Id"
        '
        'BefehleNameBindingSource
        '
        Me.BefehleNameBindingSource.AllowNew = True
        Me.BefehleNameBindingSource.DataMember = "Geräte_BefehleName"
        Me.BefehleNameBindingSource.DataSource = Me.GeräteBindingSource
        '
        'IDGerätTextBox
        '
        Me.IDGerätTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleNameBindingSource, "IDGerät", True))
        Me.IDGerätTextBox.Enabled = False
        Me.IDGerätTextBox.Location = New System.Drawing.Point(142, 187)
        Me.IDGerätTextBox.Name = "IDGerätTextBox"
        Me.IDGerätTextBox.Size = New System.Drawing.Size(100, 20)
        Me.IDGerätTextBox.TabIndex = 8
        '
        'IdTextBox
        '
        Me.IdTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GeräteBindingSource, "Id", True))
        Me.IdTextBox.Enabled = False
        Me.IdTextBox.Location = New System.Drawing.Point(142, 50)
        Me.IdTextBox.Name = "IdTextBox"
        Me.IdTextBox.Size = New System.Drawing.Size(100, 20)
        Me.IdTextBox.TabIndex = 10
        '
        'NameBefehl1TextBox
        '
        Me.NameBefehl1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleNameBindingSource, "NameBefehl1", True))
        Me.NameBefehl1TextBox.Location = New System.Drawing.Point(142, 213)
        Me.NameBefehl1TextBox.Name = "NameBefehl1TextBox"
        Me.NameBefehl1TextBox.Size = New System.Drawing.Size(100, 20)
        Me.NameBefehl1TextBox.TabIndex = 12
        '
        'NameBefehl2TextBox
        '
        Me.NameBefehl2TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleNameBindingSource, "NameBefehl2", True))
        Me.NameBefehl2TextBox.Location = New System.Drawing.Point(142, 239)
        Me.NameBefehl2TextBox.Name = "NameBefehl2TextBox"
        Me.NameBefehl2TextBox.Size = New System.Drawing.Size(100, 20)
        Me.NameBefehl2TextBox.TabIndex = 14
        '
        'NameBefehl3TextBox
        '
        Me.NameBefehl3TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleNameBindingSource, "NameBefehl3", True))
        Me.NameBefehl3TextBox.Location = New System.Drawing.Point(142, 265)
        Me.NameBefehl3TextBox.Name = "NameBefehl3TextBox"
        Me.NameBefehl3TextBox.Size = New System.Drawing.Size(100, 20)
        Me.NameBefehl3TextBox.TabIndex = 16
        '
        'NameBefehl4TextBox
        '
        Me.NameBefehl4TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleNameBindingSource, "NameBefehl4", True))
        Me.NameBefehl4TextBox.Location = New System.Drawing.Point(142, 291)
        Me.NameBefehl4TextBox.Name = "NameBefehl4TextBox"
        Me.NameBefehl4TextBox.Size = New System.Drawing.Size(100, 20)
        Me.NameBefehl4TextBox.TabIndex = 18
        '
        'NameBefehl5TextBox
        '
        Me.NameBefehl5TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleNameBindingSource, "NameBefehl5", True))
        Me.NameBefehl5TextBox.Location = New System.Drawing.Point(142, 317)
        Me.NameBefehl5TextBox.Name = "NameBefehl5TextBox"
        Me.NameBefehl5TextBox.Size = New System.Drawing.Size(100, 20)
        Me.NameBefehl5TextBox.TabIndex = 20
        '
        'NameBefehl6TextBox
        '
        Me.NameBefehl6TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleNameBindingSource, "NameBefehl6", True))
        Me.NameBefehl6TextBox.Location = New System.Drawing.Point(142, 343)
        Me.NameBefehl6TextBox.Name = "NameBefehl6TextBox"
        Me.NameBefehl6TextBox.Size = New System.Drawing.Size(100, 20)
        Me.NameBefehl6TextBox.TabIndex = 22
        '
        'NameBefehl7TextBox
        '
        Me.NameBefehl7TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleNameBindingSource, "NameBefehl7", True))
        Me.NameBefehl7TextBox.Location = New System.Drawing.Point(142, 369)
        Me.NameBefehl7TextBox.Name = "NameBefehl7TextBox"
        Me.NameBefehl7TextBox.Size = New System.Drawing.Size(100, 20)
        Me.NameBefehl7TextBox.TabIndex = 24
        '
        'NameBefehl8TextBox
        '
        Me.NameBefehl8TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleNameBindingSource, "NameBefehl8", True))
        Me.NameBefehl8TextBox.Location = New System.Drawing.Point(142, 395)
        Me.NameBefehl8TextBox.Name = "NameBefehl8TextBox"
        Me.NameBefehl8TextBox.Size = New System.Drawing.Size(100, 20)
        Me.NameBefehl8TextBox.TabIndex = 26
        '
        'NameBefehl9TextBox
        '
        Me.NameBefehl9TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleNameBindingSource, "NameBefehl9", True))
        Me.NameBefehl9TextBox.Location = New System.Drawing.Point(142, 421)
        Me.NameBefehl9TextBox.Name = "NameBefehl9TextBox"
        Me.NameBefehl9TextBox.Size = New System.Drawing.Size(100, 20)
        Me.NameBefehl9TextBox.TabIndex = 28
        '
        'NameBefehl10TextBox
        '
        Me.NameBefehl10TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleNameBindingSource, "NameBefehl10", True))
        Me.NameBefehl10TextBox.Location = New System.Drawing.Point(142, 447)
        Me.NameBefehl10TextBox.Name = "NameBefehl10TextBox"
        Me.NameBefehl10TextBox.Size = New System.Drawing.Size(100, 20)
        Me.NameBefehl10TextBox.TabIndex = 30
        '
        'BefehleBindingSource
        '
        Me.BefehleBindingSource.DataMember = "Geräte_Befehle"
        Me.BefehleBindingSource.DataSource = Me.GeräteBindingSource
        '
        'Befehl1TextBox
        '
        Me.Befehl1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleBindingSource, "Befehl1", True))
        Me.Befehl1TextBox.Location = New System.Drawing.Point(309, 213)
        Me.Befehl1TextBox.Name = "Befehl1TextBox"
        Me.Befehl1TextBox.Size = New System.Drawing.Size(245, 20)
        Me.Befehl1TextBox.TabIndex = 32
        '
        'Befehl2TextBox
        '
        Me.Befehl2TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleBindingSource, "Befehl2", True))
        Me.Befehl2TextBox.Location = New System.Drawing.Point(309, 239)
        Me.Befehl2TextBox.Name = "Befehl2TextBox"
        Me.Befehl2TextBox.Size = New System.Drawing.Size(245, 20)
        Me.Befehl2TextBox.TabIndex = 34
        '
        'Befehl3TextBox
        '
        Me.Befehl3TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleBindingSource, "Befehl3", True))
        Me.Befehl3TextBox.Location = New System.Drawing.Point(309, 265)
        Me.Befehl3TextBox.Name = "Befehl3TextBox"
        Me.Befehl3TextBox.Size = New System.Drawing.Size(245, 20)
        Me.Befehl3TextBox.TabIndex = 36
        '
        'Befehl4TextBox
        '
        Me.Befehl4TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleBindingSource, "Befehl4", True))
        Me.Befehl4TextBox.Location = New System.Drawing.Point(309, 291)
        Me.Befehl4TextBox.Name = "Befehl4TextBox"
        Me.Befehl4TextBox.Size = New System.Drawing.Size(245, 20)
        Me.Befehl4TextBox.TabIndex = 38
        '
        'Befehl5TextBox
        '
        Me.Befehl5TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleBindingSource, "Befehl5", True))
        Me.Befehl5TextBox.Location = New System.Drawing.Point(309, 317)
        Me.Befehl5TextBox.Name = "Befehl5TextBox"
        Me.Befehl5TextBox.Size = New System.Drawing.Size(245, 20)
        Me.Befehl5TextBox.TabIndex = 40
        '
        'Befehl6TextBox
        '
        Me.Befehl6TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleBindingSource, "Befehl6", True))
        Me.Befehl6TextBox.Location = New System.Drawing.Point(309, 343)
        Me.Befehl6TextBox.Name = "Befehl6TextBox"
        Me.Befehl6TextBox.Size = New System.Drawing.Size(245, 20)
        Me.Befehl6TextBox.TabIndex = 42
        '
        'Befehl7TextBox
        '
        Me.Befehl7TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleBindingSource, "Befehl7", True))
        Me.Befehl7TextBox.Location = New System.Drawing.Point(309, 369)
        Me.Befehl7TextBox.Name = "Befehl7TextBox"
        Me.Befehl7TextBox.Size = New System.Drawing.Size(245, 20)
        Me.Befehl7TextBox.TabIndex = 44
        '
        'Befehl8TextBox
        '
        Me.Befehl8TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleBindingSource, "Befehl8", True))
        Me.Befehl8TextBox.Location = New System.Drawing.Point(309, 395)
        Me.Befehl8TextBox.Name = "Befehl8TextBox"
        Me.Befehl8TextBox.Size = New System.Drawing.Size(245, 20)
        Me.Befehl8TextBox.TabIndex = 46
        '
        'Befehl9TextBox
        '
        Me.Befehl9TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleBindingSource, "Befehl9", True))
        Me.Befehl9TextBox.Location = New System.Drawing.Point(309, 421)
        Me.Befehl9TextBox.Name = "Befehl9TextBox"
        Me.Befehl9TextBox.Size = New System.Drawing.Size(245, 20)
        Me.Befehl9TextBox.TabIndex = 48
        '
        'Befehl10TextBox
        '
        Me.Befehl10TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleBindingSource, "Befehl10", True))
        Me.Befehl10TextBox.Location = New System.Drawing.Point(309, 447)
        Me.Befehl10TextBox.Name = "Befehl10TextBox"
        Me.Befehl10TextBox.Size = New System.Drawing.Size(245, 20)
        Me.Befehl10TextBox.TabIndex = 50
        '
        'IDGerätTextBox1
        '
        Me.IDGerätTextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleBindingSource, "IDGerät", True))
        Me.IDGerätTextBox1.Enabled = False
        Me.IDGerätTextBox1.Location = New System.Drawing.Point(309, 187)
        Me.IDGerätTextBox1.Name = "IDGerätTextBox1"
        Me.IDGerätTextBox1.Size = New System.Drawing.Size(100, 20)
        Me.IDGerätTextBox1.TabIndex = 52
        '
        'NameBefehl11TextBox
        '
        Me.NameBefehl11TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleNameBindingSource, "NameBefehl11", True))
        Me.NameBefehl11TextBox.Location = New System.Drawing.Point(663, 213)
        Me.NameBefehl11TextBox.Name = "NameBefehl11TextBox"
        Me.NameBefehl11TextBox.Size = New System.Drawing.Size(100, 20)
        Me.NameBefehl11TextBox.TabIndex = 54
        '
        'NameBefehl12TextBox
        '
        Me.NameBefehl12TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleNameBindingSource, "NameBefehl12", True))
        Me.NameBefehl12TextBox.Location = New System.Drawing.Point(663, 239)
        Me.NameBefehl12TextBox.Name = "NameBefehl12TextBox"
        Me.NameBefehl12TextBox.Size = New System.Drawing.Size(100, 20)
        Me.NameBefehl12TextBox.TabIndex = 56
        '
        'NameBefehl13TextBox
        '
        Me.NameBefehl13TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleNameBindingSource, "NameBefehl13", True))
        Me.NameBefehl13TextBox.Location = New System.Drawing.Point(663, 265)
        Me.NameBefehl13TextBox.Name = "NameBefehl13TextBox"
        Me.NameBefehl13TextBox.Size = New System.Drawing.Size(100, 20)
        Me.NameBefehl13TextBox.TabIndex = 58
        '
        'NameBefehl14TextBox
        '
        Me.NameBefehl14TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleNameBindingSource, "NameBefehl14", True))
        Me.NameBefehl14TextBox.Location = New System.Drawing.Point(663, 291)
        Me.NameBefehl14TextBox.Name = "NameBefehl14TextBox"
        Me.NameBefehl14TextBox.Size = New System.Drawing.Size(100, 20)
        Me.NameBefehl14TextBox.TabIndex = 60
        '
        'NameBefehl15TextBox
        '
        Me.NameBefehl15TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleNameBindingSource, "NameBefehl15", True))
        Me.NameBefehl15TextBox.Location = New System.Drawing.Point(663, 317)
        Me.NameBefehl15TextBox.Name = "NameBefehl15TextBox"
        Me.NameBefehl15TextBox.Size = New System.Drawing.Size(100, 20)
        Me.NameBefehl15TextBox.TabIndex = 62
        '
        'NameBefehl16TextBox
        '
        Me.NameBefehl16TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleNameBindingSource, "NameBefehl16", True))
        Me.NameBefehl16TextBox.Location = New System.Drawing.Point(663, 343)
        Me.NameBefehl16TextBox.Name = "NameBefehl16TextBox"
        Me.NameBefehl16TextBox.Size = New System.Drawing.Size(100, 20)
        Me.NameBefehl16TextBox.TabIndex = 64
        '
        'NameBefehl17TextBox
        '
        Me.NameBefehl17TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleNameBindingSource, "NameBefehl17", True))
        Me.NameBefehl17TextBox.Location = New System.Drawing.Point(663, 369)
        Me.NameBefehl17TextBox.Name = "NameBefehl17TextBox"
        Me.NameBefehl17TextBox.Size = New System.Drawing.Size(100, 20)
        Me.NameBefehl17TextBox.TabIndex = 66
        '
        'NameBefehl18TextBox
        '
        Me.NameBefehl18TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleNameBindingSource, "NameBefehl18", True))
        Me.NameBefehl18TextBox.Location = New System.Drawing.Point(663, 395)
        Me.NameBefehl18TextBox.Name = "NameBefehl18TextBox"
        Me.NameBefehl18TextBox.Size = New System.Drawing.Size(100, 20)
        Me.NameBefehl18TextBox.TabIndex = 68
        '
        'NameBefehl19TextBox
        '
        Me.NameBefehl19TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleNameBindingSource, "NameBefehl19", True))
        Me.NameBefehl19TextBox.Location = New System.Drawing.Point(663, 421)
        Me.NameBefehl19TextBox.Name = "NameBefehl19TextBox"
        Me.NameBefehl19TextBox.Size = New System.Drawing.Size(100, 20)
        Me.NameBefehl19TextBox.TabIndex = 70
        '
        'NameBefehl20TextBox
        '
        Me.NameBefehl20TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleNameBindingSource, "NameBefehl20", True))
        Me.NameBefehl20TextBox.Location = New System.Drawing.Point(663, 447)
        Me.NameBefehl20TextBox.Name = "NameBefehl20TextBox"
        Me.NameBefehl20TextBox.Size = New System.Drawing.Size(100, 20)
        Me.NameBefehl20TextBox.TabIndex = 72
        '
        'Befehl11TextBox
        '
        Me.Befehl11TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleBindingSource, "Befehl11", True))
        Me.Befehl11TextBox.Location = New System.Drawing.Point(836, 213)
        Me.Befehl11TextBox.Name = "Befehl11TextBox"
        Me.Befehl11TextBox.Size = New System.Drawing.Size(245, 20)
        Me.Befehl11TextBox.TabIndex = 74
        '
        'Befehl12TextBox
        '
        Me.Befehl12TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleBindingSource, "Befehl12", True))
        Me.Befehl12TextBox.Location = New System.Drawing.Point(836, 239)
        Me.Befehl12TextBox.Name = "Befehl12TextBox"
        Me.Befehl12TextBox.Size = New System.Drawing.Size(245, 20)
        Me.Befehl12TextBox.TabIndex = 76
        '
        'Befehl13TextBox
        '
        Me.Befehl13TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleBindingSource, "Befehl13", True))
        Me.Befehl13TextBox.Location = New System.Drawing.Point(836, 265)
        Me.Befehl13TextBox.Name = "Befehl13TextBox"
        Me.Befehl13TextBox.Size = New System.Drawing.Size(245, 20)
        Me.Befehl13TextBox.TabIndex = 78
        '
        'Befehl14TextBox
        '
        Me.Befehl14TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleBindingSource, "Befehl14", True))
        Me.Befehl14TextBox.Location = New System.Drawing.Point(836, 291)
        Me.Befehl14TextBox.Name = "Befehl14TextBox"
        Me.Befehl14TextBox.Size = New System.Drawing.Size(245, 20)
        Me.Befehl14TextBox.TabIndex = 80
        '
        'Befehl15TextBox
        '
        Me.Befehl15TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleBindingSource, "Befehl15", True))
        Me.Befehl15TextBox.Location = New System.Drawing.Point(836, 317)
        Me.Befehl15TextBox.Name = "Befehl15TextBox"
        Me.Befehl15TextBox.Size = New System.Drawing.Size(245, 20)
        Me.Befehl15TextBox.TabIndex = 82
        '
        'Befehl16TextBox
        '
        Me.Befehl16TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleBindingSource, "Befehl16", True))
        Me.Befehl16TextBox.Location = New System.Drawing.Point(836, 343)
        Me.Befehl16TextBox.Name = "Befehl16TextBox"
        Me.Befehl16TextBox.Size = New System.Drawing.Size(245, 20)
        Me.Befehl16TextBox.TabIndex = 84
        '
        'Befehl17TextBox
        '
        Me.Befehl17TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleBindingSource, "Befehl17", True))
        Me.Befehl17TextBox.Location = New System.Drawing.Point(836, 369)
        Me.Befehl17TextBox.Name = "Befehl17TextBox"
        Me.Befehl17TextBox.Size = New System.Drawing.Size(245, 20)
        Me.Befehl17TextBox.TabIndex = 86
        '
        'Befehl18TextBox
        '
        Me.Befehl18TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleBindingSource, "Befehl18", True))
        Me.Befehl18TextBox.Location = New System.Drawing.Point(836, 395)
        Me.Befehl18TextBox.Name = "Befehl18TextBox"
        Me.Befehl18TextBox.Size = New System.Drawing.Size(245, 20)
        Me.Befehl18TextBox.TabIndex = 88
        '
        'Befehl19TextBox
        '
        Me.Befehl19TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleBindingSource, "Befehl19", True))
        Me.Befehl19TextBox.Location = New System.Drawing.Point(836, 421)
        Me.Befehl19TextBox.Name = "Befehl19TextBox"
        Me.Befehl19TextBox.Size = New System.Drawing.Size(245, 20)
        Me.Befehl19TextBox.TabIndex = 90
        '
        'Befehl20TextBox
        '
        Me.Befehl20TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BefehleBindingSource, "Befehl20", True))
        Me.Befehl20TextBox.Location = New System.Drawing.Point(836, 447)
        Me.Befehl20TextBox.Name = "Befehl20TextBox"
        Me.Befehl20TextBox.Size = New System.Drawing.Size(245, 20)
        Me.Befehl20TextBox.TabIndex = 92
        '
        'BtnSave
        '
        Me.BtnSave.Location = New System.Drawing.Point(779, 122)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(75, 23)
        Me.BtnSave.TabIndex = 93
        Me.BtnSave.Text = "Save"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'cbHex
        '
        Me.cbHex.AutoSize = True
        Me.cbHex.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.BefehleTypBindingSource, "BefehleTyp", True))
        Me.cbHex.Location = New System.Drawing.Point(317, 52)
        Me.cbHex.Name = "cbHex"
        Me.cbHex.Size = New System.Drawing.Size(100, 17)
        Me.cbHex.TabIndex = 94
        Me.cbHex.Text = "Hex-Commands"
        Me.cbHex.UseVisualStyleBackColor = True
        '
        'BefehleTypBindingSource
        '
        Me.BefehleTypBindingSource.DataMember = "Geräte_BefehleTyp"
        Me.BefehleTypBindingSource.DataSource = Me.GeräteBindingSource
        '
        'GeräteTableAdapter
        '
        Me.GeräteTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.BefehleNameTableAdapter = Me.BefehleNameTableAdapter
        Me.TableAdapterManager.BefehleTableAdapter = Me.BefehleTableAdapter
        Me.TableAdapterManager.BefehleTypTableAdapter = Me.BefehleTypTableAdapter
        Me.TableAdapterManager.GeräteTableAdapter = Me.GeräteTableAdapter
        Me.TableAdapterManager.KategorieTableAdapter = Nothing
        Me.TableAdapterManager.UpdateOrder = Synora.SynoraDBTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'BefehleNameTableAdapter
        '
        Me.BefehleNameTableAdapter.ClearBeforeFill = True
        '
        'BefehleTableAdapter
        '
        Me.BefehleTableAdapter.ClearBeforeFill = True
        '
        'BefehleTypTableAdapter
        '
        Me.BefehleTypTableAdapter.ClearBeforeFill = True
        '
        'KategorieTableAdapter
        '
        Me.KategorieTableAdapter.ClearBeforeFill = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(876, 122)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 95
        Me.Button1.Text = "Delete"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Form4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1096, 585)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.cbHex)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Befehl20Label)
        Me.Controls.Add(Me.Befehl20TextBox)
        Me.Controls.Add(Befehl19Label)
        Me.Controls.Add(Me.Befehl19TextBox)
        Me.Controls.Add(Befehl18Label)
        Me.Controls.Add(Me.Befehl18TextBox)
        Me.Controls.Add(Befehl17Label)
        Me.Controls.Add(Me.Befehl17TextBox)
        Me.Controls.Add(Befehl16Label)
        Me.Controls.Add(Me.Befehl16TextBox)
        Me.Controls.Add(Befehl15Label)
        Me.Controls.Add(Me.Befehl15TextBox)
        Me.Controls.Add(Befehl14Label)
        Me.Controls.Add(Me.Befehl14TextBox)
        Me.Controls.Add(Befehl13Label)
        Me.Controls.Add(Me.Befehl13TextBox)
        Me.Controls.Add(Befehl12Label)
        Me.Controls.Add(Me.Befehl12TextBox)
        Me.Controls.Add(Befehl11Label)
        Me.Controls.Add(Me.Befehl11TextBox)
        Me.Controls.Add(NameBefehl20Label)
        Me.Controls.Add(Me.NameBefehl20TextBox)
        Me.Controls.Add(NameBefehl19Label)
        Me.Controls.Add(Me.NameBefehl19TextBox)
        Me.Controls.Add(NameBefehl18Label)
        Me.Controls.Add(Me.NameBefehl18TextBox)
        Me.Controls.Add(NameBefehl17Label)
        Me.Controls.Add(Me.NameBefehl17TextBox)
        Me.Controls.Add(NameBefehl16Label)
        Me.Controls.Add(Me.NameBefehl16TextBox)
        Me.Controls.Add(NameBefehl15Label)
        Me.Controls.Add(Me.NameBefehl15TextBox)
        Me.Controls.Add(NameBefehl14Label)
        Me.Controls.Add(Me.NameBefehl14TextBox)
        Me.Controls.Add(NameBefehl13Label)
        Me.Controls.Add(Me.NameBefehl13TextBox)
        Me.Controls.Add(NameBefehl12Label)
        Me.Controls.Add(Me.NameBefehl12TextBox)
        Me.Controls.Add(NameBefehl11Label)
        Me.Controls.Add(Me.NameBefehl11TextBox)
        Me.Controls.Add(IDGerätLabel1)
        Me.Controls.Add(Me.IDGerätTextBox1)
        Me.Controls.Add(Befehl10Label)
        Me.Controls.Add(Me.Befehl10TextBox)
        Me.Controls.Add(Befehl9Label)
        Me.Controls.Add(Me.Befehl9TextBox)
        Me.Controls.Add(Befehl8Label)
        Me.Controls.Add(Me.Befehl8TextBox)
        Me.Controls.Add(Befehl7Label)
        Me.Controls.Add(Me.Befehl7TextBox)
        Me.Controls.Add(Befehl6Label)
        Me.Controls.Add(Me.Befehl6TextBox)
        Me.Controls.Add(Befehl5Label)
        Me.Controls.Add(Me.Befehl5TextBox)
        Me.Controls.Add(Befehl4Label)
        Me.Controls.Add(Me.Befehl4TextBox)
        Me.Controls.Add(Befehl3Label)
        Me.Controls.Add(Me.Befehl3TextBox)
        Me.Controls.Add(Befehl2Label)
        Me.Controls.Add(Me.Befehl2TextBox)
        Me.Controls.Add(Befehl1Label)
        Me.Controls.Add(Me.Befehl1TextBox)
        Me.Controls.Add(NameBefehl10Label)
        Me.Controls.Add(Me.NameBefehl10TextBox)
        Me.Controls.Add(NameBefehl9Label)
        Me.Controls.Add(Me.NameBefehl9TextBox)
        Me.Controls.Add(NameBefehl8Label)
        Me.Controls.Add(Me.NameBefehl8TextBox)
        Me.Controls.Add(NameBefehl7Label)
        Me.Controls.Add(Me.NameBefehl7TextBox)
        Me.Controls.Add(NameBefehl6Label)
        Me.Controls.Add(Me.NameBefehl6TextBox)
        Me.Controls.Add(NameBefehl5Label)
        Me.Controls.Add(Me.NameBefehl5TextBox)
        Me.Controls.Add(NameBefehl4Label)
        Me.Controls.Add(Me.NameBefehl4TextBox)
        Me.Controls.Add(NameBefehl3Label)
        Me.Controls.Add(Me.NameBefehl3TextBox)
        Me.Controls.Add(NameBefehl2Label)
        Me.Controls.Add(Me.NameBefehl2TextBox)
        Me.Controls.Add(NameBefehl1Label)
        Me.Controls.Add(Me.NameBefehl1TextBox)
        Me.Controls.Add(IdLabel)
        Me.Controls.Add(Me.IdTextBox)
        Me.Controls.Add(IDGerätLabel)
        Me.Controls.Add(Me.IDGerätTextBox)
        Me.Controls.Add(TypLabel)
        Me.Controls.Add(Me.TypComboBox)
        Me.Controls.Add(HerstellerLabel)
        Me.Controls.Add(Me.HerstellerComboBox)
        Me.Controls.Add(KategorieNrLabel)
        Me.Controls.Add(Me.KategorieNrComboBox)
        Me.Controls.Add(Me.GeräteBindingNavigator)
        Me.Name = "Form4"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Device List"
        CType(Me.GeräteBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GeräteBindingNavigator.ResumeLayout(False)
        Me.GeräteBindingNavigator.PerformLayout()
        CType(Me.GeräteBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SynoraDB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KategorieBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BefehleNameBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BefehleBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BefehleTypBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents SynoraDB As SynoraDB
    Friend WithEvents GeräteBindingSource As BindingSource
    Friend WithEvents GeräteTableAdapter As SynoraDBTableAdapters.GeräteTableAdapter
    Friend WithEvents TableAdapterManager As SynoraDBTableAdapters.TableAdapterManager
    Friend WithEvents GeräteBindingNavigator As BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem As ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As ToolStripSeparator
    Friend WithEvents GeräteBindingNavigatorSaveItem As ToolStripButton
    Friend WithEvents BefehleNameTableAdapter As SynoraDBTableAdapters.BefehleNameTableAdapter
    Friend WithEvents KategorieNrComboBox As ComboBox
    Friend WithEvents HerstellerComboBox As ComboBox
    Friend WithEvents TypComboBox As ComboBox
    Friend WithEvents BefehleNameBindingSource As BindingSource
    Friend WithEvents BefehleTableAdapter As SynoraDBTableAdapters.BefehleTableAdapter
    Friend WithEvents IDGerätTextBox As TextBox
    Friend WithEvents IdTextBox As TextBox
    Friend WithEvents NameBefehl1TextBox As TextBox
    Friend WithEvents NameBefehl2TextBox As TextBox
    Friend WithEvents NameBefehl3TextBox As TextBox
    Friend WithEvents NameBefehl4TextBox As TextBox
    Friend WithEvents NameBefehl5TextBox As TextBox
    Friend WithEvents NameBefehl6TextBox As TextBox
    Friend WithEvents NameBefehl7TextBox As TextBox
    Friend WithEvents NameBefehl8TextBox As TextBox
    Friend WithEvents NameBefehl9TextBox As TextBox
    Friend WithEvents NameBefehl10TextBox As TextBox
    Friend WithEvents BefehleBindingSource As BindingSource
    Friend WithEvents Befehl1TextBox As TextBox
    Friend WithEvents Befehl2TextBox As TextBox
    Friend WithEvents Befehl3TextBox As TextBox
    Friend WithEvents Befehl4TextBox As TextBox
    Friend WithEvents Befehl5TextBox As TextBox
    Friend WithEvents Befehl6TextBox As TextBox
    Friend WithEvents Befehl7TextBox As TextBox
    Friend WithEvents Befehl8TextBox As TextBox
    Friend WithEvents Befehl9TextBox As TextBox
    Friend WithEvents Befehl10TextBox As TextBox
    Friend WithEvents IDGerätTextBox1 As TextBox
    Friend WithEvents NameBefehl11TextBox As TextBox
    Friend WithEvents NameBefehl12TextBox As TextBox
    Friend WithEvents NameBefehl13TextBox As TextBox
    Friend WithEvents NameBefehl14TextBox As TextBox
    Friend WithEvents NameBefehl15TextBox As TextBox
    Friend WithEvents NameBefehl16TextBox As TextBox
    Friend WithEvents NameBefehl17TextBox As TextBox
    Friend WithEvents NameBefehl18TextBox As TextBox
    Friend WithEvents NameBefehl19TextBox As TextBox
    Friend WithEvents NameBefehl20TextBox As TextBox
    Friend WithEvents Befehl11TextBox As TextBox
    Friend WithEvents Befehl12TextBox As TextBox
    Friend WithEvents Befehl13TextBox As TextBox
    Friend WithEvents Befehl14TextBox As TextBox
    Friend WithEvents Befehl15TextBox As TextBox
    Friend WithEvents Befehl16TextBox As TextBox
    Friend WithEvents Befehl17TextBox As TextBox
    Friend WithEvents Befehl18TextBox As TextBox
    Friend WithEvents Befehl19TextBox As TextBox
    Friend WithEvents Befehl20TextBox As TextBox
    Friend WithEvents BtnSave As Button
    Friend WithEvents cbHex As CheckBox
    Friend WithEvents BefehleTypTableAdapter As SynoraDBTableAdapters.BefehleTypTableAdapter
    Friend WithEvents BefehleTypBindingSource As BindingSource
    Friend WithEvents KategorieTableAdapter As SynoraDBTableAdapters.KategorieTableAdapter
    Public WithEvents KategorieBindingSource As BindingSource
    Friend WithEvents Button1 As Button
End Class
