'------------------------------------------------------------------------------
' Typed DataSet SynoraDB, written in the style of the Visual Studio TypedDataSetGenerator
' output (SynoraDB.xsd). It holds only the tables, columns, relations and members that the
' program uses. The database schema it mirrors is SynoraDB.sql.
'------------------------------------------------------------------------------

Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class SynoraDB
    Inherits Global.System.Data.DataSet
    
    Private tableGeräte As GeräteDataTable
    
    Private tableKategorie As KategorieDataTable
    
    Private tableBefehle As BefehleDataTable
    
    Private tableBefehleName As BefehleNameDataTable
    
    Private tableBefehleTyp As BefehleTypDataTable
    
    Private relationGeräte_Befehle As Global.System.Data.DataRelation
    
    Private relationGeräte_BefehleName As Global.System.Data.DataRelation
    
    Private relationGeräte_BefehleTyp As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Geräte() As GeräteDataTable
        Get
            Return Me.tableGeräte
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Kategorie() As KategorieDataTable
        Get
            Return Me.tableKategorie
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Befehle() As BefehleDataTable
        Get
            Return Me.tableBefehle
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property BefehleName() As BefehleNameDataTable
        Get
            Return Me.tableBefehleName
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property BefehleTyp() As BefehleTypDataTable
        Get
            Return Me.tableBefehleTyp
        End Get
    End Property
    
    <Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As SynoraDB = CType(MyBase.Clone,SynoraDB)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    Friend Sub InitVars()
        Me.tableGeräte = CType(MyBase.Tables("Geräte"),GeräteDataTable)
        If (Not (Me.tableGeräte) Is Nothing) Then
            Me.tableGeräte.InitVars
        End If
        Me.tableKategorie = CType(MyBase.Tables("Kategorie"),KategorieDataTable)
        If (Not (Me.tableKategorie) Is Nothing) Then
            Me.tableKategorie.InitVars
        End If
        Me.tableBefehle = CType(MyBase.Tables("Befehle"),BefehleDataTable)
        If (Not (Me.tableBefehle) Is Nothing) Then
            Me.tableBefehle.InitVars
        End If
        Me.tableBefehleName = CType(MyBase.Tables("BefehleName"),BefehleNameDataTable)
        If (Not (Me.tableBefehleName) Is Nothing) Then
            Me.tableBefehleName.InitVars
        End If
        Me.tableBefehleTyp = CType(MyBase.Tables("BefehleTyp"),BefehleTypDataTable)
        If (Not (Me.tableBefehleTyp) Is Nothing) Then
            Me.tableBefehleTyp.InitVars
        End If
        Me.relationGeräte_Befehle = Me.Relations("Geräte_Befehle")
        Me.relationGeräte_BefehleName = Me.Relations("Geräte_BefehleName")
        Me.relationGeräte_BefehleTyp = Me.Relations("Geräte_BefehleTyp")
    End Sub
    
    Private Sub InitClass()
        Me.DataSetName = "SynoraDB"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/SynoraDB.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableGeräte = New GeräteDataTable()
        MyBase.Tables.Add(Me.tableGeräte)
        Me.tableKategorie = New KategorieDataTable()
        MyBase.Tables.Add(Me.tableKategorie)
        Me.tableBefehle = New BefehleDataTable()
        MyBase.Tables.Add(Me.tableBefehle)
        Me.tableBefehleName = New BefehleNameDataTable()
        MyBase.Tables.Add(Me.tableBefehleName)
        Me.tableBefehleTyp = New BefehleTypDataTable()
        MyBase.Tables.Add(Me.tableBefehleTyp)
        'Relations only (no foreign key constraints), so each child table can be filled and
        'saved on its own, in any order, and a device may lack rows in some child tables.
        Me.relationGeräte_Befehle = New Global.System.Data.DataRelation("Geräte_Befehle", New Global.System.Data.DataColumn() {Me.tableGeräte.IdColumn}, New Global.System.Data.DataColumn() {Me.tableBefehle.IDGerätColumn}, false)
        Me.Relations.Add(Me.relationGeräte_Befehle)
        Me.relationGeräte_BefehleName = New Global.System.Data.DataRelation("Geräte_BefehleName", New Global.System.Data.DataColumn() {Me.tableGeräte.IdColumn}, New Global.System.Data.DataColumn() {Me.tableBefehleName.IDGerätColumn}, false)
        Me.Relations.Add(Me.relationGeräte_BefehleName)
        Me.relationGeräte_BefehleTyp = New Global.System.Data.DataRelation("Geräte_BefehleTyp", New Global.System.Data.DataColumn() {Me.tableGeräte.IdColumn}, New Global.System.Data.DataColumn() {Me.tableBefehleTyp.IDGerätColumn}, false)
        Me.Relations.Add(Me.relationGeräte_BefehleTyp)
    End Sub
    
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class GeräteDataTable
        Inherits Global.System.Data.TypedTableBase(Of GeräteRow)
        
        Private columnId As Global.System.Data.DataColumn
        
        Private columnKategorieNr As Global.System.Data.DataColumn
        
        Private columnHersteller As Global.System.Data.DataColumn
        
        Private columnTyp As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Geräte"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnId
            End Get
        End Property
        
        Public ReadOnly Property KategorieNrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKategorieNr
            End Get
        End Property
        
        Public ReadOnly Property HerstellerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHersteller
            End Get
        End Property
        
        Public ReadOnly Property TypColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTyp
            End Get
        End Property
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As GeräteDataTable = CType(MyBase.Clone,GeräteDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New GeräteDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnId = MyBase.Columns("Id")
            Me.columnKategorieNr = MyBase.Columns("KategorieNr")
            Me.columnHersteller = MyBase.Columns("Hersteller")
            Me.columnTyp = MyBase.Columns("Typ")
        End Sub
        
        Private Sub InitClass()
            Me.columnId = New Global.System.Data.DataColumn("Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnId)
            Me.columnKategorieNr = New Global.System.Data.DataColumn("KategorieNr", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKategorieNr)
            Me.columnHersteller = New Global.System.Data.DataColumn("Hersteller", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHersteller)
            Me.columnTyp = New Global.System.Data.DataColumn("Typ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTyp)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnId}, true))
            Me.columnId.AllowDBNull = false
            Me.columnId.Unique = true
            Me.columnHersteller.MaxLength = 50
            Me.columnTyp.MaxLength = 50
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New GeräteRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(GeräteRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class KategorieDataTable
        Inherits Global.System.Data.TypedTableBase(Of KategorieRow)
        
        Private columnId As Global.System.Data.DataColumn
        
        Private columnKategorieName As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Kategorie"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnId
            End Get
        End Property
        
        Public ReadOnly Property KategorieNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKategorieName
            End Get
        End Property
        
        Public Function NewKategorieRow() As KategorieRow
            Return CType(Me.NewRow,KategorieRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As KategorieDataTable = CType(MyBase.Clone,KategorieDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New KategorieDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnId = MyBase.Columns("Id")
            Me.columnKategorieName = MyBase.Columns("KategorieName")
        End Sub
        
        Private Sub InitClass()
            Me.columnId = New Global.System.Data.DataColumn("Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnId)
            Me.columnKategorieName = New Global.System.Data.DataColumn("KategorieName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKategorieName)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnId}, true))
            Me.columnId.AllowDBNull = false
            Me.columnId.Unique = true
            Me.columnKategorieName.MaxLength = 50
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New KategorieRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(KategorieRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class BefehleDataTable
        Inherits Global.System.Data.TypedTableBase(Of BefehleRow)
        
        Private columnIDGerät As Global.System.Data.DataColumn
        
        Private columnBefehl1 As Global.System.Data.DataColumn
        
        Private columnBefehl2 As Global.System.Data.DataColumn
        
        Private columnBefehl3 As Global.System.Data.DataColumn
        
        Private columnBefehl4 As Global.System.Data.DataColumn
        
        Private columnBefehl5 As Global.System.Data.DataColumn
        
        Private columnBefehl6 As Global.System.Data.DataColumn
        
        Private columnBefehl7 As Global.System.Data.DataColumn
        
        Private columnBefehl8 As Global.System.Data.DataColumn
        
        Private columnBefehl9 As Global.System.Data.DataColumn
        
        Private columnBefehl10 As Global.System.Data.DataColumn
        
        Private columnBefehl11 As Global.System.Data.DataColumn
        
        Private columnBefehl12 As Global.System.Data.DataColumn
        
        Private columnBefehl13 As Global.System.Data.DataColumn
        
        Private columnBefehl14 As Global.System.Data.DataColumn
        
        Private columnBefehl15 As Global.System.Data.DataColumn
        
        Private columnBefehl16 As Global.System.Data.DataColumn
        
        Private columnBefehl17 As Global.System.Data.DataColumn
        
        Private columnBefehl18 As Global.System.Data.DataColumn
        
        Private columnBefehl19 As Global.System.Data.DataColumn
        
        Private columnBefehl20 As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Befehle"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property IDGerätColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDGerät
            End Get
        End Property
        
        Public ReadOnly Property Befehl1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBefehl1
            End Get
        End Property
        
        Public ReadOnly Property Befehl2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBefehl2
            End Get
        End Property
        
        Public ReadOnly Property Befehl3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBefehl3
            End Get
        End Property
        
        Public ReadOnly Property Befehl4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBefehl4
            End Get
        End Property
        
        Public ReadOnly Property Befehl5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBefehl5
            End Get
        End Property
        
        Public ReadOnly Property Befehl6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBefehl6
            End Get
        End Property
        
        Public ReadOnly Property Befehl7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBefehl7
            End Get
        End Property
        
        Public ReadOnly Property Befehl8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBefehl8
            End Get
        End Property
        
        Public ReadOnly Property Befehl9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBefehl9
            End Get
        End Property
        
        Public ReadOnly Property Befehl10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBefehl10
            End Get
        End Property
        
        Public ReadOnly Property Befehl11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBefehl11
            End Get
        End Property
        
        Public ReadOnly Property Befehl12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBefehl12
            End Get
        End Property
        
        Public ReadOnly Property Befehl13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBefehl13
            End Get
        End Property
        
        Public ReadOnly Property Befehl14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBefehl14
            End Get
        End Property
        
        Public ReadOnly Property Befehl15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBefehl15
            End Get
        End Property
        
        Public ReadOnly Property Befehl16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBefehl16
            End Get
        End Property
        
        Public ReadOnly Property Befehl17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBefehl17
            End Get
        End Property
        
        Public ReadOnly Property Befehl18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBefehl18
            End Get
        End Property
        
        Public ReadOnly Property Befehl19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBefehl19
            End Get
        End Property
        
        Public ReadOnly Property Befehl20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBefehl20
            End Get
        End Property
        
        Public Function FindByIDGerät(ByVal IDGerät As Integer) As BefehleRow
            Return CType(Me.Rows.Find(New Object() {IDGerät}),BefehleRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As BefehleDataTable = CType(MyBase.Clone,BefehleDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BefehleDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnIDGerät = MyBase.Columns("IDGerät")
            Me.columnBefehl1 = MyBase.Columns("Befehl1")
            Me.columnBefehl2 = MyBase.Columns("Befehl2")
            Me.columnBefehl3 = MyBase.Columns("Befehl3")
            Me.columnBefehl4 = MyBase.Columns("Befehl4")
            Me.columnBefehl5 = MyBase.Columns("Befehl5")
            Me.columnBefehl6 = MyBase.Columns("Befehl6")
            Me.columnBefehl7 = MyBase.Columns("Befehl7")
            Me.columnBefehl8 = MyBase.Columns("Befehl8")
            Me.columnBefehl9 = MyBase.Columns("Befehl9")
            Me.columnBefehl10 = MyBase.Columns("Befehl10")
            Me.columnBefehl11 = MyBase.Columns("Befehl11")
            Me.columnBefehl12 = MyBase.Columns("Befehl12")
            Me.columnBefehl13 = MyBase.Columns("Befehl13")
            Me.columnBefehl14 = MyBase.Columns("Befehl14")
            Me.columnBefehl15 = MyBase.Columns("Befehl15")
            Me.columnBefehl16 = MyBase.Columns("Befehl16")
            Me.columnBefehl17 = MyBase.Columns("Befehl17")
            Me.columnBefehl18 = MyBase.Columns("Befehl18")
            Me.columnBefehl19 = MyBase.Columns("Befehl19")
            Me.columnBefehl20 = MyBase.Columns("Befehl20")
        End Sub
        
        Private Sub InitClass()
            Me.columnIDGerät = New Global.System.Data.DataColumn("IDGerät", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDGerät)
            Me.columnBefehl1 = New Global.System.Data.DataColumn("Befehl1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBefehl1)
            Me.columnBefehl2 = New Global.System.Data.DataColumn("Befehl2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBefehl2)
            Me.columnBefehl3 = New Global.System.Data.DataColumn("Befehl3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBefehl3)
            Me.columnBefehl4 = New Global.System.Data.DataColumn("Befehl4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBefehl4)
            Me.columnBefehl5 = New Global.System.Data.DataColumn("Befehl5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBefehl5)
            Me.columnBefehl6 = New Global.System.Data.DataColumn("Befehl6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBefehl6)
            Me.columnBefehl7 = New Global.System.Data.DataColumn("Befehl7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBefehl7)
            Me.columnBefehl8 = New Global.System.Data.DataColumn("Befehl8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBefehl8)
            Me.columnBefehl9 = New Global.System.Data.DataColumn("Befehl9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBefehl9)
            Me.columnBefehl10 = New Global.System.Data.DataColumn("Befehl10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBefehl10)
            Me.columnBefehl11 = New Global.System.Data.DataColumn("Befehl11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBefehl11)
            Me.columnBefehl12 = New Global.System.Data.DataColumn("Befehl12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBefehl12)
            Me.columnBefehl13 = New Global.System.Data.DataColumn("Befehl13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBefehl13)
            Me.columnBefehl14 = New Global.System.Data.DataColumn("Befehl14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBefehl14)
            Me.columnBefehl15 = New Global.System.Data.DataColumn("Befehl15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBefehl15)
            Me.columnBefehl16 = New Global.System.Data.DataColumn("Befehl16", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBefehl16)
            Me.columnBefehl17 = New Global.System.Data.DataColumn("Befehl17", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBefehl17)
            Me.columnBefehl18 = New Global.System.Data.DataColumn("Befehl18", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBefehl18)
            Me.columnBefehl19 = New Global.System.Data.DataColumn("Befehl19", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBefehl19)
            Me.columnBefehl20 = New Global.System.Data.DataColumn("Befehl20", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBefehl20)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDGerät}, true))
            Me.columnIDGerät.AllowDBNull = false
            Me.columnIDGerät.Unique = true
            Me.columnBefehl1.MaxLength = 2147483647
            Me.columnBefehl2.MaxLength = 2147483647
            Me.columnBefehl3.MaxLength = 2147483647
            Me.columnBefehl4.MaxLength = 2147483647
            Me.columnBefehl5.MaxLength = 2147483647
            Me.columnBefehl6.MaxLength = 2147483647
            Me.columnBefehl7.MaxLength = 2147483647
            Me.columnBefehl8.MaxLength = 2147483647
            Me.columnBefehl9.MaxLength = 2147483647
            Me.columnBefehl10.MaxLength = 2147483647
            Me.columnBefehl11.MaxLength = 2147483647
            Me.columnBefehl12.MaxLength = 2147483647
            Me.columnBefehl13.MaxLength = 2147483647
            Me.columnBefehl14.MaxLength = 2147483647
            Me.columnBefehl15.MaxLength = 2147483647
            Me.columnBefehl16.MaxLength = 2147483647
            Me.columnBefehl17.MaxLength = 2147483647
            Me.columnBefehl18.MaxLength = 2147483647
            Me.columnBefehl19.MaxLength = 2147483647
            Me.columnBefehl20.MaxLength = 2147483647
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BefehleRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BefehleRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class BefehleNameDataTable
        Inherits Global.System.Data.TypedTableBase(Of BefehleNameRow)
        
        Private columnIDGerät As Global.System.Data.DataColumn
        
        Private columnNameBefehl1 As Global.System.Data.DataColumn
        
        Private columnNameBefehl2 As Global.System.Data.DataColumn
        
        Private columnNameBefehl3 As Global.System.Data.DataColumn
        
        Private columnNameBefehl4 As Global.System.Data.DataColumn
        
        Private columnNameBefehl5 As Global.System.Data.DataColumn
        
        Private columnNameBefehl6 As Global.System.Data.DataColumn
        
        Private columnNameBefehl7 As Global.System.Data.DataColumn
        
        Private columnNameBefehl8 As Global.System.Data.DataColumn
        
        Private columnNameBefehl9 As Global.System.Data.DataColumn
        
        Private columnNameBefehl10 As Global.System.Data.DataColumn
        
        Private columnNameBefehl11 As Global.System.Data.DataColumn
        
        Private columnNameBefehl12 As Global.System.Data.DataColumn
        
        Private columnNameBefehl13 As Global.System.Data.DataColumn
        
        Private columnNameBefehl14 As Global.System.Data.DataColumn
        
        Private columnNameBefehl15 As Global.System.Data.DataColumn
        
        Private columnNameBefehl16 As Global.System.Data.DataColumn
        
        Private columnNameBefehl17 As Global.System.Data.DataColumn
        
        Private columnNameBefehl18 As Global.System.Data.DataColumn
        
        Private columnNameBefehl19 As Global.System.Data.DataColumn
        
        Private columnNameBefehl20 As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "BefehleName"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property IDGerätColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDGerät
            End Get
        End Property
        
        Public ReadOnly Property NameBefehl1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNameBefehl1
            End Get
        End Property
        
        Public ReadOnly Property NameBefehl2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNameBefehl2
            End Get
        End Property
        
        Public ReadOnly Property NameBefehl3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNameBefehl3
            End Get
        End Property
        
        Public ReadOnly Property NameBefehl4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNameBefehl4
            End Get
        End Property
        
        Public ReadOnly Property NameBefehl5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNameBefehl5
            End Get
        End Property
        
        Public ReadOnly Property NameBefehl6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNameBefehl6
            End Get
        End Property
        
        Public ReadOnly Property NameBefehl7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNameBefehl7
            End Get
        End Property
        
        Public ReadOnly Property NameBefehl8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNameBefehl8
            End Get
        End Property
        
        Public ReadOnly Property NameBefehl9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNameBefehl9
            End Get
        End Property
        
        Public ReadOnly Property NameBefehl10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNameBefehl10
            End Get
        End Property
        
        Public ReadOnly Property NameBefehl11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNameBefehl11
            End Get
        End Property
        
        Public ReadOnly Property NameBefehl12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNameBefehl12
            End Get
        End Property
        
        Public ReadOnly Property NameBefehl13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNameBefehl13
            End Get
        End Property
        
        Public ReadOnly Property NameBefehl14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNameBefehl14
            End Get
        End Property
        
        Public ReadOnly Property NameBefehl15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNameBefehl15
            End Get
        End Property
        
        Public ReadOnly Property NameBefehl16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNameBefehl16
            End Get
        End Property
        
        Public ReadOnly Property NameBefehl17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNameBefehl17
            End Get
        End Property
        
        Public ReadOnly Property NameBefehl18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNameBefehl18
            End Get
        End Property
        
        Public ReadOnly Property NameBefehl19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNameBefehl19
            End Get
        End Property
        
        Public ReadOnly Property NameBefehl20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNameBefehl20
            End Get
        End Property
        
        Public Function FindByIDGerät(ByVal IDGerät As Integer) As BefehleNameRow
            Return CType(Me.Rows.Find(New Object() {IDGerät}),BefehleNameRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As BefehleNameDataTable = CType(MyBase.Clone,BefehleNameDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BefehleNameDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnIDGerät = MyBase.Columns("IDGerät")
            Me.columnNameBefehl1 = MyBase.Columns("NameBefehl1")
            Me.columnNameBefehl2 = MyBase.Columns("NameBefehl2")
            Me.columnNameBefehl3 = MyBase.Columns("NameBefehl3")
            Me.columnNameBefehl4 = MyBase.Columns("NameBefehl4")
            Me.columnNameBefehl5 = MyBase.Columns("NameBefehl5")
            Me.columnNameBefehl6 = MyBase.Columns("NameBefehl6")
            Me.columnNameBefehl7 = MyBase.Columns("NameBefehl7")
            Me.columnNameBefehl8 = MyBase.Columns("NameBefehl8")
            Me.columnNameBefehl9 = MyBase.Columns("NameBefehl9")
            Me.columnNameBefehl10 = MyBase.Columns("NameBefehl10")
            Me.columnNameBefehl11 = MyBase.Columns("NameBefehl11")
            Me.columnNameBefehl12 = MyBase.Columns("NameBefehl12")
            Me.columnNameBefehl13 = MyBase.Columns("NameBefehl13")
            Me.columnNameBefehl14 = MyBase.Columns("NameBefehl14")
            Me.columnNameBefehl15 = MyBase.Columns("NameBefehl15")
            Me.columnNameBefehl16 = MyBase.Columns("NameBefehl16")
            Me.columnNameBefehl17 = MyBase.Columns("NameBefehl17")
            Me.columnNameBefehl18 = MyBase.Columns("NameBefehl18")
            Me.columnNameBefehl19 = MyBase.Columns("NameBefehl19")
            Me.columnNameBefehl20 = MyBase.Columns("NameBefehl20")
        End Sub
        
        Private Sub InitClass()
            Me.columnIDGerät = New Global.System.Data.DataColumn("IDGerät", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDGerät)
            Me.columnNameBefehl1 = New Global.System.Data.DataColumn("NameBefehl1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNameBefehl1)
            Me.columnNameBefehl2 = New Global.System.Data.DataColumn("NameBefehl2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNameBefehl2)
            Me.columnNameBefehl3 = New Global.System.Data.DataColumn("NameBefehl3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNameBefehl3)
            Me.columnNameBefehl4 = New Global.System.Data.DataColumn("NameBefehl4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNameBefehl4)
            Me.columnNameBefehl5 = New Global.System.Data.DataColumn("NameBefehl5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNameBefehl5)
            Me.columnNameBefehl6 = New Global.System.Data.DataColumn("NameBefehl6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNameBefehl6)
            Me.columnNameBefehl7 = New Global.System.Data.DataColumn("NameBefehl7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNameBefehl7)
            Me.columnNameBefehl8 = New Global.System.Data.DataColumn("NameBefehl8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNameBefehl8)
            Me.columnNameBefehl9 = New Global.System.Data.DataColumn("NameBefehl9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNameBefehl9)
            Me.columnNameBefehl10 = New Global.System.Data.DataColumn("NameBefehl10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNameBefehl10)
            Me.columnNameBefehl11 = New Global.System.Data.DataColumn("NameBefehl11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNameBefehl11)
            Me.columnNameBefehl12 = New Global.System.Data.DataColumn("NameBefehl12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNameBefehl12)
            Me.columnNameBefehl13 = New Global.System.Data.DataColumn("NameBefehl13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNameBefehl13)
            Me.columnNameBefehl14 = New Global.System.Data.DataColumn("NameBefehl14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNameBefehl14)
            Me.columnNameBefehl15 = New Global.System.Data.DataColumn("NameBefehl15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNameBefehl15)
            Me.columnNameBefehl16 = New Global.System.Data.DataColumn("NameBefehl16", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNameBefehl16)
            Me.columnNameBefehl17 = New Global.System.Data.DataColumn("NameBefehl17", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNameBefehl17)
            Me.columnNameBefehl18 = New Global.System.Data.DataColumn("NameBefehl18", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNameBefehl18)
            Me.columnNameBefehl19 = New Global.System.Data.DataColumn("NameBefehl19", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNameBefehl19)
            Me.columnNameBefehl20 = New Global.System.Data.DataColumn("NameBefehl20", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNameBefehl20)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDGerät}, true))
            Me.columnIDGerät.AllowDBNull = false
            Me.columnIDGerät.Unique = true
            Me.columnNameBefehl1.MaxLength = 50
            Me.columnNameBefehl2.MaxLength = 50
            Me.columnNameBefehl3.MaxLength = 50
            Me.columnNameBefehl4.MaxLength = 50
            Me.columnNameBefehl5.MaxLength = 50
            Me.columnNameBefehl6.MaxLength = 50
            Me.columnNameBefehl7.MaxLength = 50
            Me.columnNameBefehl8.MaxLength = 50
            Me.columnNameBefehl9.MaxLength = 50
            Me.columnNameBefehl10.MaxLength = 50
            Me.columnNameBefehl11.MaxLength = 50
            Me.columnNameBefehl12.MaxLength = 50
            Me.columnNameBefehl13.MaxLength = 50
            Me.columnNameBefehl14.MaxLength = 50
            Me.columnNameBefehl15.MaxLength = 50
            Me.columnNameBefehl16.MaxLength = 50
            Me.columnNameBefehl17.MaxLength = 50
            Me.columnNameBefehl18.MaxLength = 50
            Me.columnNameBefehl19.MaxLength = 50
            Me.columnNameBefehl20.MaxLength = 50
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BefehleNameRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BefehleNameRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class BefehleTypDataTable
        Inherits Global.System.Data.TypedTableBase(Of BefehleTypRow)
        
        Private columnIDGerät As Global.System.Data.DataColumn
        
        Private columnBefehleTyp As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "BefehleTyp"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property IDGerätColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDGerät
            End Get
        End Property
        
        Public ReadOnly Property BefehleTypColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBefehleTyp
            End Get
        End Property
        
        Public Function FindByIDGerät(ByVal IDGerät As Integer) As BefehleTypRow
            Return CType(Me.Rows.Find(New Object() {IDGerät}),BefehleTypRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As BefehleTypDataTable = CType(MyBase.Clone,BefehleTypDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BefehleTypDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnIDGerät = MyBase.Columns("IDGerät")
            Me.columnBefehleTyp = MyBase.Columns("BefehleTyp")
        End Sub
        
        Private Sub InitClass()
            Me.columnIDGerät = New Global.System.Data.DataColumn("IDGerät", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDGerät)
            Me.columnBefehleTyp = New Global.System.Data.DataColumn("BefehleTyp", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBefehleTyp)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDGerät}, true))
            Me.columnIDGerät.AllowDBNull = false
            Me.columnIDGerät.Unique = true
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BefehleTypRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BefehleTypRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class GeräteRow
        Inherits Global.System.Data.DataRow
        
        Private tableGeräte As GeräteDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableGeräte = CType(Me.Table,GeräteDataTable)
        End Sub
        
        Public Property Id() As Integer
            Get
                Return CType(Me(Me.tableGeräte.IdColumn),Integer)
            End Get
            Set
                Me(Me.tableGeräte.IdColumn) = value
            End Set
        End Property
        
        Public Property KategorieNr() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGeräte.KategorieNrColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KategorieNr' in table 'Geräte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGeräte.KategorieNrColumn) = value
            End Set
        End Property
        
        Public Property Hersteller() As String
            Get
                Try 
                    Return CType(Me(Me.tableGeräte.HerstellerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Hersteller' in table 'Geräte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGeräte.HerstellerColumn) = value
            End Set
        End Property
        
        Public Property Typ() As String
            Get
                Try 
                    Return CType(Me(Me.tableGeräte.TypColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Typ' in table 'Geräte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGeräte.TypColumn) = value
            End Set
        End Property
        
        Public Function IsKategorieNrNull() As Boolean
            Return Me.IsNull(Me.tableGeräte.KategorieNrColumn)
        End Function
        
        Public Function IsHerstellerNull() As Boolean
            Return Me.IsNull(Me.tableGeräte.HerstellerColumn)
        End Function
        
        Public Function IsTypNull() As Boolean
            Return Me.IsNull(Me.tableGeräte.TypColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class KategorieRow
        Inherits Global.System.Data.DataRow
        
        Private tableKategorie As KategorieDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableKategorie = CType(Me.Table,KategorieDataTable)
        End Sub
        
        Public Property Id() As Integer
            Get
                Return CType(Me(Me.tableKategorie.IdColumn),Integer)
            End Get
            Set
                Me(Me.tableKategorie.IdColumn) = value
            End Set
        End Property
        
        Public Property KategorieName() As String
            Get
                Try 
                    Return CType(Me(Me.tableKategorie.KategorieNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KategorieName' in table 'Kategorie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKategorie.KategorieNameColumn) = value
            End Set
        End Property
        
        Public Function IsKategorieNameNull() As Boolean
            Return Me.IsNull(Me.tableKategorie.KategorieNameColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class BefehleRow
        Inherits Global.System.Data.DataRow
        
        Private tableBefehle As BefehleDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBefehle = CType(Me.Table,BefehleDataTable)
        End Sub
        
        Public Property IDGerät() As Integer
            Get
                Return CType(Me(Me.tableBefehle.IDGerätColumn),Integer)
            End Get
            Set
                Me(Me.tableBefehle.IDGerätColumn) = value
            End Set
        End Property
        
        Public Property Befehl1() As String
            Get
                Try 
                    Return CType(Me(Me.tableBefehle.Befehl1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Befehl1' in table 'Befehle' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBefehle.Befehl1Column) = value
            End Set
        End Property
        
        Public Property Befehl2() As String
            Get
                Try 
                    Return CType(Me(Me.tableBefehle.Befehl2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Befehl2' in table 'Befehle' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBefehle.Befehl2Column) = value
            End Set
        End Property
        
        Public Property Befehl3() As String
            Get
                Try 
                    Return CType(Me(Me.tableBefehle.Befehl3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Befehl3' in table 'Befehle' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBefehle.Befehl3Column) = value
            End Set
        End Property
        
        Public Property Befehl4() As String
            Get
                Try 
                    Return CType(Me(Me.tableBefehle.Befehl4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Befehl4' in table 'Befehle' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBefehle.Befehl4Column) = value
            End Set
        End Property
        
        Public Property Befehl5() As String
            Get
                Try 
                    Return CType(Me(Me.tableBefehle.Befehl5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Befehl5' in table 'Befehle' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBefehle.Befehl5Column) = value
            End Set
        End Property
        
        Public Property Befehl6() As String
            Get
                Try 
                    Return CType(Me(Me.tableBefehle.Befehl6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Befehl6' in table 'Befehle' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBefehle.Befehl6Column) = value
            End Set
        End Property
        
        Public Property Befehl7() As String
            Get
                Try 
                    Return CType(Me(Me.tableBefehle.Befehl7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Befehl7' in table 'Befehle' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBefehle.Befehl7Column) = value
            End Set
        End Property
        
        Public Property Befehl8() As String
            Get
                Try 
                    Return CType(Me(Me.tableBefehle.Befehl8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Befehl8' in table 'Befehle' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBefehle.Befehl8Column) = value
            End Set
        End Property
        
        Public Property Befehl9() As String
            Get
                Try 
                    Return CType(Me(Me.tableBefehle.Befehl9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Befehl9' in table 'Befehle' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBefehle.Befehl9Column) = value
            End Set
        End Property
        
        Public Property Befehl10() As String
            Get
                Try 
                    Return CType(Me(Me.tableBefehle.Befehl10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Befehl10' in table 'Befehle' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBefehle.Befehl10Column) = value
            End Set
        End Property
        
        Public Property Befehl11() As String
            Get
                Try 
                    Return CType(Me(Me.tableBefehle.Befehl11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Befehl11' in table 'Befehle' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBefehle.Befehl11Column) = value
            End Set
        End Property
        
        Public Property Befehl12() As String
            Get
                Try 
                    Return CType(Me(Me.tableBefehle.Befehl12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Befehl12' in table 'Befehle' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBefehle.Befehl12Column) = value
            End Set
        End Property
        
        Public Property Befehl13() As String
            Get
                Try 
                    Return CType(Me(Me.tableBefehle.Befehl13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Befehl13' in table 'Befehle' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBefehle.Befehl13Column) = value
            End Set
        End Property
        
        Public Property Befehl14() As String
            Get
                Try 
                    Return CType(Me(Me.tableBefehle.Befehl14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Befehl14' in table 'Befehle' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBefehle.Befehl14Column) = value
            End Set
        End Property
        
        Public Property Befehl15() As String
            Get
                Try 
                    Return CType(Me(Me.tableBefehle.Befehl15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Befehl15' in table 'Befehle' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBefehle.Befehl15Column) = value
            End Set
        End Property
        
        Public Property Befehl16() As String
            Get
                Try 
                    Return CType(Me(Me.tableBefehle.Befehl16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Befehl16' in table 'Befehle' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBefehle.Befehl16Column) = value
            End Set
        End Property
        
        Public Property Befehl17() As String
            Get
                Try 
                    Return CType(Me(Me.tableBefehle.Befehl17Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Befehl17' in table 'Befehle' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBefehle.Befehl17Column) = value
            End Set
        End Property
        
        Public Property Befehl18() As String
            Get
                Try 
                    Return CType(Me(Me.tableBefehle.Befehl18Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Befehl18' in table 'Befehle' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBefehle.Befehl18Column) = value
            End Set
        End Property
        
        Public Property Befehl19() As String
            Get
                Try 
                    Return CType(Me(Me.tableBefehle.Befehl19Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Befehl19' in table 'Befehle' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBefehle.Befehl19Column) = value
            End Set
        End Property
        
        Public Property Befehl20() As String
            Get
                Try 
                    Return CType(Me(Me.tableBefehle.Befehl20Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Befehl20' in table 'Befehle' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBefehle.Befehl20Column) = value
            End Set
        End Property
        
        Public Function IsBefehl1Null() As Boolean
            Return Me.IsNull(Me.tableBefehle.Befehl1Column)
        End Function
        
        Public Function IsBefehl2Null() As Boolean
            Return Me.IsNull(Me.tableBefehle.Befehl2Column)
        End Function
        
        Public Function IsBefehl3Null() As Boolean
            Return Me.IsNull(Me.tableBefehle.Befehl3Column)
        End Function
        
        Public Function IsBefehl4Null() As Boolean
            Return Me.IsNull(Me.tableBefehle.Befehl4Column)
        End Function
        
        Public Function IsBefehl5Null() As Boolean
            Return Me.IsNull(Me.tableBefehle.Befehl5Column)
        End Function
        
        Public Function IsBefehl6Null() As Boolean
            Return Me.IsNull(Me.tableBefehle.Befehl6Column)
        End Function
        
        Public Function IsBefehl7Null() As Boolean
            Return Me.IsNull(Me.tableBefehle.Befehl7Column)
        End Function
        
        Public Function IsBefehl8Null() As Boolean
            Return Me.IsNull(Me.tableBefehle.Befehl8Column)
        End Function
        
        Public Function IsBefehl9Null() As Boolean
            Return Me.IsNull(Me.tableBefehle.Befehl9Column)
        End Function
        
        Public Function IsBefehl10Null() As Boolean
            Return Me.IsNull(Me.tableBefehle.Befehl10Column)
        End Function
        
        Public Function IsBefehl11Null() As Boolean
            Return Me.IsNull(Me.tableBefehle.Befehl11Column)
        End Function
        
        Public Function IsBefehl12Null() As Boolean
            Return Me.IsNull(Me.tableBefehle.Befehl12Column)
        End Function
        
        Public Function IsBefehl13Null() As Boolean
            Return Me.IsNull(Me.tableBefehle.Befehl13Column)
        End Function
        
        Public Function IsBefehl14Null() As Boolean
            Return Me.IsNull(Me.tableBefehle.Befehl14Column)
        End Function
        
        Public Function IsBefehl15Null() As Boolean
            Return Me.IsNull(Me.tableBefehle.Befehl15Column)
        End Function
        
        Public Function IsBefehl16Null() As Boolean
            Return Me.IsNull(Me.tableBefehle.Befehl16Column)
        End Function
        
        Public Function IsBefehl17Null() As Boolean
            Return Me.IsNull(Me.tableBefehle.Befehl17Column)
        End Function
        
        Public Function IsBefehl18Null() As Boolean
            Return Me.IsNull(Me.tableBefehle.Befehl18Column)
        End Function
        
        Public Function IsBefehl19Null() As Boolean
            Return Me.IsNull(Me.tableBefehle.Befehl19Column)
        End Function
        
        Public Function IsBefehl20Null() As Boolean
            Return Me.IsNull(Me.tableBefehle.Befehl20Column)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class BefehleNameRow
        Inherits Global.System.Data.DataRow
        
        Private tableBefehleName As BefehleNameDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBefehleName = CType(Me.Table,BefehleNameDataTable)
        End Sub
        
        Public Property IDGerät() As Integer
            Get
                Return CType(Me(Me.tableBefehleName.IDGerätColumn),Integer)
            End Get
            Set
                Me(Me.tableBefehleName.IDGerätColumn) = value
            End Set
        End Property
        
        Public Property NameBefehl1() As String
            Get
                Try 
                    Return CType(Me(Me.tableBefehleName.NameBefehl1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NameBefehl1' in table 'BefehleName' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBefehleName.NameBefehl1Column) = value
            End Set
        End Property
        
        Public Property NameBefehl2() As String
            Get
                Try 
                    Return CType(Me(Me.tableBefehleName.NameBefehl2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NameBefehl2' in table 'BefehleName' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBefehleName.NameBefehl2Column) = value
            End Set
        End Property
        
        Public Property NameBefehl3() As String
            Get
                Try 
                    Return CType(Me(Me.tableBefehleName.NameBefehl3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NameBefehl3' in table 'BefehleName' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBefehleName.NameBefehl3Column) = value
            End Set
        End Property
        
        Public Property NameBefehl4() As String
            Get
                Try 
                    Return CType(Me(Me.tableBefehleName.NameBefehl4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NameBefehl4' in table 'BefehleName' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBefehleName.NameBefehl4Column) = value
            End Set
        End Property
        
        Public Property NameBefehl5() As String
            Get
                Try 
                    Return CType(Me(Me.tableBefehleName.NameBefehl5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NameBefehl5' in table 'BefehleName' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBefehleName.NameBefehl5Column) = value
            End Set
        End Property
        
        Public Property NameBefehl6() As String
            Get
                Try 
                    Return CType(Me(Me.tableBefehleName.NameBefehl6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NameBefehl6' in table 'BefehleName' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBefehleName.NameBefehl6Column) = value
            End Set
        End Property
        
        Public Property NameBefehl7() As String
            Get
                Try 
                    Return CType(Me(Me.tableBefehleName.NameBefehl7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NameBefehl7' in table 'BefehleName' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBefehleName.NameBefehl7Column) = value
            End Set
        End Property
        
        Public Property NameBefehl8() As String
            Get
                Try 
                    Return CType(Me(Me.tableBefehleName.NameBefehl8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NameBefehl8' in table 'BefehleName' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBefehleName.NameBefehl8Column) = value
            End Set
        End Property
        
        Public Property NameBefehl9() As String
            Get
                Try 
                    Return CType(Me(Me.tableBefehleName.NameBefehl9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NameBefehl9' in table 'BefehleName' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBefehleName.NameBefehl9Column) = value
            End Set
        End Property
        
        Public Property NameBefehl10() As String
            Get
                Try 
                    Return CType(Me(Me.tableBefehleName.NameBefehl10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NameBefehl10' in table 'BefehleName' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBefehleName.NameBefehl10Column) = value
            End Set
        End Property
        
        Public Property NameBefehl11() As String
            Get
                Try 
                    Return CType(Me(Me.tableBefehleName.NameBefehl11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NameBefehl11' in table 'BefehleName' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBefehleName.NameBefehl11Column) = value
            End Set
        End Property
        
        Public Property NameBefehl12() As String
            Get
                Try 
                    Return CType(Me(Me.tableBefehleName.NameBefehl12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NameBefehl12' in table 'BefehleName' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBefehleName.NameBefehl12Column) = value
            End Set
        End Property
        
        Public Property NameBefehl13() As String
            Get
                Try 
                    Return CType(Me(Me.tableBefehleName.NameBefehl13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NameBefehl13' in table 'BefehleName' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBefehleName.NameBefehl13Column) = value
            End Set
        End Property
        
        Public Property NameBefehl14() As String
            Get
                Try 
                    Return CType(Me(Me.tableBefehleName.NameBefehl14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NameBefehl14' in table 'BefehleName' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBefehleName.NameBefehl14Column) = value
            End Set
        End Property
        
        Public Property NameBefehl15() As String
            Get
                Try 
                    Return CType(Me(Me.tableBefehleName.NameBefehl15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NameBefehl15' in table 'BefehleName' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBefehleName.NameBefehl15Column) = value
            End Set
        End Property
        
        Public Property NameBefehl16() As String
            Get
                Try 
                    Return CType(Me(Me.tableBefehleName.NameBefehl16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NameBefehl16' in table 'BefehleName' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBefehleName.NameBefehl16Column) = value
            End Set
        End Property
        
        Public Property NameBefehl17() As String
            Get
                Try 
                    Return CType(Me(Me.tableBefehleName.NameBefehl17Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NameBefehl17' in table 'BefehleName' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBefehleName.NameBefehl17Column) = value
            End Set
        End Property
        
        Public Property NameBefehl18() As String
            Get
                Try 
                    Return CType(Me(Me.tableBefehleName.NameBefehl18Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NameBefehl18' in table 'BefehleName' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBefehleName.NameBefehl18Column) = value
            End Set
        End Property
        
        Public Property NameBefehl19() As String
            Get
                Try 
                    Return CType(Me(Me.tableBefehleName.NameBefehl19Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NameBefehl19' in table 'BefehleName' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBefehleName.NameBefehl19Column) = value
            End Set
        End Property
        
        Public Property NameBefehl20() As String
            Get
                Try 
                    Return CType(Me(Me.tableBefehleName.NameBefehl20Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NameBefehl20' in table 'BefehleName' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBefehleName.NameBefehl20Column) = value
            End Set
        End Property
        
        Public Function IsNameBefehl1Null() As Boolean
            Return Me.IsNull(Me.tableBefehleName.NameBefehl1Column)
        End Function
        
        Public Function IsNameBefehl2Null() As Boolean
            Return Me.IsNull(Me.tableBefehleName.NameBefehl2Column)
        End Function
        
        Public Function IsNameBefehl3Null() As Boolean
            Return Me.IsNull(Me.tableBefehleName.NameBefehl3Column)
        End Function
        
        Public Function IsNameBefehl4Null() As Boolean
            Return Me.IsNull(Me.tableBefehleName.NameBefehl4Column)
        End Function
        
        Public Function IsNameBefehl5Null() As Boolean
            Return Me.IsNull(Me.tableBefehleName.NameBefehl5Column)
        End Function
        
        Public Function IsNameBefehl6Null() As Boolean
            Return Me.IsNull(Me.tableBefehleName.NameBefehl6Column)
        End Function
        
        Public Function IsNameBefehl7Null() As Boolean
            Return Me.IsNull(Me.tableBefehleName.NameBefehl7Column)
        End Function
        
        Public Function IsNameBefehl8Null() As Boolean
            Return Me.IsNull(Me.tableBefehleName.NameBefehl8Column)
        End Function
        
        Public Function IsNameBefehl9Null() As Boolean
            Return Me.IsNull(Me.tableBefehleName.NameBefehl9Column)
        End Function
        
        Public Function IsNameBefehl10Null() As Boolean
            Return Me.IsNull(Me.tableBefehleName.NameBefehl10Column)
        End Function
        
        Public Function IsNameBefehl11Null() As Boolean
            Return Me.IsNull(Me.tableBefehleName.NameBefehl11Column)
        End Function
        
        Public Function IsNameBefehl12Null() As Boolean
            Return Me.IsNull(Me.tableBefehleName.NameBefehl12Column)
        End Function
        
        Public Function IsNameBefehl13Null() As Boolean
            Return Me.IsNull(Me.tableBefehleName.NameBefehl13Column)
        End Function
        
        Public Function IsNameBefehl14Null() As Boolean
            Return Me.IsNull(Me.tableBefehleName.NameBefehl14Column)
        End Function
        
        Public Function IsNameBefehl15Null() As Boolean
            Return Me.IsNull(Me.tableBefehleName.NameBefehl15Column)
        End Function
        
        Public Function IsNameBefehl16Null() As Boolean
            Return Me.IsNull(Me.tableBefehleName.NameBefehl16Column)
        End Function
        
        Public Function IsNameBefehl17Null() As Boolean
            Return Me.IsNull(Me.tableBefehleName.NameBefehl17Column)
        End Function
        
        Public Function IsNameBefehl18Null() As Boolean
            Return Me.IsNull(Me.tableBefehleName.NameBefehl18Column)
        End Function
        
        Public Function IsNameBefehl19Null() As Boolean
            Return Me.IsNull(Me.tableBefehleName.NameBefehl19Column)
        End Function
        
        Public Function IsNameBefehl20Null() As Boolean
            Return Me.IsNull(Me.tableBefehleName.NameBefehl20Column)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class BefehleTypRow
        Inherits Global.System.Data.DataRow
        
        Private tableBefehleTyp As BefehleTypDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBefehleTyp = CType(Me.Table,BefehleTypDataTable)
        End Sub
        
        Public Property IDGerät() As Integer
            Get
                Return CType(Me(Me.tableBefehleTyp.IDGerätColumn),Integer)
            End Get
            Set
                Me(Me.tableBefehleTyp.IDGerätColumn) = value
            End Set
        End Property
        
        Public Property BefehleTyp() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableBefehleTyp.BefehleTypColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BefehleTyp' in table 'BefehleTyp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBefehleTyp.BefehleTypColumn) = value
            End Set
        End Property
        
        Public Function IsBefehleTypNull() As Boolean
            Return Me.IsNull(Me.tableBefehleTyp.BefehleTypColumn)
        End Function
        
    End Class
    
End Class
