'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DSFormTwo_Three"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class DSFormTwo_Three
    Inherits Global.System.Data.DataSet
    
    Private tableDTPrsInsurance As DTPrsInsuranceDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("DTPrsInsurance")) Is Nothing) Then
                MyBase.Tables.Add(New DTPrsInsuranceDataTable(ds.Tables("DTPrsInsurance")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DTPrsInsurance() As DTPrsInsuranceDataTable
        Get
            Return Me.tableDTPrsInsurance
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DSFormTwo_Three = CType(MyBase.Clone,DSFormTwo_Three)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("DTPrsInsurance")) Is Nothing) Then
                MyBase.Tables.Add(New DTPrsInsuranceDataTable(ds.Tables("DTPrsInsurance")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableDTPrsInsurance = CType(MyBase.Tables("DTPrsInsurance"),DTPrsInsuranceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTPrsInsurance) Is Nothing) Then
                Me.tableDTPrsInsurance.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DSFormTwo_Three"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSFormTwo_Three.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableDTPrsInsurance = New DTPrsInsuranceDataTable()
        MyBase.Tables.Add(Me.tableDTPrsInsurance)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDTPrsInsurance() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As DSFormTwo_Three = New DSFormTwo_Three()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    Public Delegate Sub DTPrsInsuranceRowChangeEventHandler(ByVal sender As Object, ByVal e As DTPrsInsuranceRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DTPrsInsuranceDataTable
        Inherits Global.System.Data.TypedTableBase(Of DTPrsInsuranceRow)
        
        Private ColumnCMeli As Global.System.Data.DataColumn
        
        Private ColumnCode As Global.System.Data.DataColumn
        
        Private ColumnName As Global.System.Data.DataColumn
        
        Private ColumnFamily As Global.System.Data.DataColumn
        
        Private ColumnId_TbPrs As Global.System.Data.DataColumn
        
        Private ColumnJensiat As Global.System.Data.DataColumn
        
        Private ColumnStatus_Taahol As Global.System.Data.DataColumn
        
        Private ColumnStatusWife_TbPrs As Global.System.Data.DataColumn
        
        Private ColumnRegionShahrdari_TbPrs As Global.System.Data.DataColumn
        
        Private ColumnIsar As Global.System.Data.DataColumn
        
        Private ColumnSnDaftarKol As Global.System.Data.DataColumn
        
        Private ColumnAddress As Global.System.Data.DataColumn
        
        Private ColumnkPosti As Global.System.Data.DataColumn
        
        Private ColumnMob As Global.System.Data.DataColumn
        
        Private ColumnTel As Global.System.Data.DataColumn
        
        Private ColumnShHesab As Global.System.Data.DataColumn
        
        Private ColumnCshobe As Global.System.Data.DataColumn
        
        Private ColumnNshobe As Global.System.Data.DataColumn
        
        Private ColumnInsuranceOmr_TbPrs As Global.System.Data.DataColumn
        
        Private ColumnDt_Ejra As Global.System.Data.DataColumn
        
        Private ColumnPrimary_TbInsurance As Global.System.Data.DataColumn
        
        Private ColumnOne_TbInsurance As Global.System.Data.DataColumn
        
        Private ColumnTwo_TbInsurance As Global.System.Data.DataColumn
        
        Private ColumnThree_TbInsurance As Global.System.Data.DataColumn
        
        Private ColumnID_TbInsurance As Global.System.Data.DataColumn
        
        Private ColumnName_Mantaghe As Global.System.Data.DataColumn
        
        Private ColumnDtBorn As Global.System.Data.DataColumn
        
        Private ColumnNFather As Global.System.Data.DataColumn
        
        Private ColumnKhatab As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DTPrsInsurance"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CMeliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnCMeli
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FamilyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnFamily
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Id_TbPrsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnId_TbPrs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property JensiatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnJensiat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Status_TaaholColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnStatus_Taahol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StatusWife_TbPrsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnStatusWife_TbPrs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RegionShahrdari_TbPrsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnRegionShahrdari_TbPrs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnIsar
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SnDaftarKolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSnDaftarKol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnAddress
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property kPostiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnkPosti
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MobColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMob
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnTel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShHesabColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnShHesab
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CshobeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnCshobe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NshobeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnNshobe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InsuranceOmr_TbPrsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnInsuranceOmr_TbPrs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dt_EjraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDt_Ejra
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Primary_TbInsuranceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnPrimary_TbInsurance
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property One_TbInsuranceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnOne_TbInsurance
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Two_TbInsuranceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnTwo_TbInsurance
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Three_TbInsuranceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnThree_TbInsurance
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_TbInsuranceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnID_TbInsurance
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Name_MantagheColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnName_Mantaghe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtBornColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDtBorn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NFatherColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnNFather
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property KhatabColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnKhatab
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DTPrsInsuranceRow
            Get
                Return CType(Me.Rows(index),DTPrsInsuranceRow)
            End Get
        End Property
        
        Public Event DTPrsInsuranceRowChanging As DTPrsInsuranceRowChangeEventHandler
        
        Public Event DTPrsInsuranceRowChanged As DTPrsInsuranceRowChangeEventHandler
        
        Public Event DTPrsInsuranceRowDeleting As DTPrsInsuranceRowChangeEventHandler
        
        Public Event DTPrsInsuranceRowDeleted As DTPrsInsuranceRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDTPrsInsuranceRow(ByVal row As DTPrsInsuranceRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDTPrsInsuranceRow( _
                    ByVal CMeli As String,  _
                    ByVal Code As String,  _
                    ByVal Name As String,  _
                    ByVal Family As String,  _
                    ByVal Id_TbPrs As String,  _
                    ByVal Jensiat As String,  _
                    ByVal Status_Taahol As String,  _
                    ByVal StatusWife_TbPrs As String,  _
                    ByVal RegionShahrdari_TbPrs As String,  _
                    ByVal Isar As String,  _
                    ByVal SnDaftarKol As String,  _
                    ByVal Address As String,  _
                    ByVal kPosti As String,  _
                    ByVal Mob As String,  _
                    ByVal Tel As String,  _
                    ByVal ShHesab As String,  _
                    ByVal Cshobe As String,  _
                    ByVal Nshobe As String,  _
                    ByVal InsuranceOmr_TbPrs As String,  _
                    ByVal Dt_Ejra As String,  _
                    ByVal Primary_TbInsurance As String,  _
                    ByVal One_TbInsurance As String,  _
                    ByVal Two_TbInsurance As String,  _
                    ByVal Three_TbInsurance As String,  _
                    ByVal ID_TbInsurance As String,  _
                    ByVal Name_Mantaghe As String,  _
                    ByVal DtBorn As String,  _
                    ByVal NFather As String,  _
                    ByVal Khatab As String) As DTPrsInsuranceRow
            Dim rowDTPrsInsuranceRow As DTPrsInsuranceRow = CType(Me.NewRow,DTPrsInsuranceRow)
            Dim columnValuesArray() As Object = New Object() {CMeli, Code, Name, Family, Id_TbPrs, Jensiat, Status_Taahol, StatusWife_TbPrs, RegionShahrdari_TbPrs, Isar, SnDaftarKol, Address, kPosti, Mob, Tel, ShHesab, Cshobe, Nshobe, InsuranceOmr_TbPrs, Dt_Ejra, Primary_TbInsurance, One_TbInsurance, Two_TbInsurance, Three_TbInsurance, ID_TbInsurance, Name_Mantaghe, DtBorn, NFather, Khatab}
            rowDTPrsInsuranceRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDTPrsInsuranceRow)
            Return rowDTPrsInsuranceRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DTPrsInsuranceDataTable = CType(MyBase.Clone,DTPrsInsuranceDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DTPrsInsuranceDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.ColumnCMeli = MyBase.Columns("CMeli")
            Me.ColumnCode = MyBase.Columns("Code")
            Me.ColumnName = MyBase.Columns("Name")
            Me.ColumnFamily = MyBase.Columns("Family")
            Me.ColumnId_TbPrs = MyBase.Columns("Id_TbPrs")
            Me.ColumnJensiat = MyBase.Columns("Jensiat")
            Me.ColumnStatus_Taahol = MyBase.Columns("Status_Taahol")
            Me.ColumnStatusWife_TbPrs = MyBase.Columns("StatusWife_TbPrs")
            Me.ColumnRegionShahrdari_TbPrs = MyBase.Columns("RegionShahrdari_TbPrs")
            Me.ColumnIsar = MyBase.Columns("Isar")
            Me.ColumnSnDaftarKol = MyBase.Columns("SnDaftarKol")
            Me.ColumnAddress = MyBase.Columns("Address")
            Me.ColumnkPosti = MyBase.Columns("kPosti")
            Me.ColumnMob = MyBase.Columns("Mob")
            Me.ColumnTel = MyBase.Columns("Tel")
            Me.ColumnShHesab = MyBase.Columns("ShHesab")
            Me.ColumnCshobe = MyBase.Columns("Cshobe")
            Me.ColumnNshobe = MyBase.Columns("Nshobe")
            Me.ColumnInsuranceOmr_TbPrs = MyBase.Columns("InsuranceOmr_TbPrs")
            Me.ColumnDt_Ejra = MyBase.Columns("Dt_Ejra")
            Me.ColumnPrimary_TbInsurance = MyBase.Columns("Primary_TbInsurance")
            Me.ColumnOne_TbInsurance = MyBase.Columns("One_TbInsurance")
            Me.ColumnTwo_TbInsurance = MyBase.Columns("Two_TbInsurance")
            Me.ColumnThree_TbInsurance = MyBase.Columns("Three_TbInsurance")
            Me.ColumnID_TbInsurance = MyBase.Columns("ID_TbInsurance")
            Me.ColumnName_Mantaghe = MyBase.Columns("Name_Mantaghe")
            Me.ColumnDtBorn = MyBase.Columns("DtBorn")
            Me.ColumnNFather = MyBase.Columns("NFather")
            Me.ColumnKhatab = MyBase.Columns("Khatab")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.ColumnCMeli = New Global.System.Data.DataColumn("CMeli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnCMeli.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnCMeli")
            Me.ColumnCMeli.ExtendedProperties.Add("Generator_UserColumnName", "CMeli")
            MyBase.Columns.Add(Me.ColumnCMeli)
            Me.ColumnCode = New Global.System.Data.DataColumn("Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnCode.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnCode")
            Me.ColumnCode.ExtendedProperties.Add("Generator_UserColumnName", "Code")
            MyBase.Columns.Add(Me.ColumnCode)
            Me.ColumnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnName.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnName")
            Me.ColumnName.ExtendedProperties.Add("Generator_UserColumnName", "Name")
            MyBase.Columns.Add(Me.ColumnName)
            Me.ColumnFamily = New Global.System.Data.DataColumn("Family", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFamily.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFamily")
            Me.ColumnFamily.ExtendedProperties.Add("Generator_UserColumnName", "Family")
            MyBase.Columns.Add(Me.ColumnFamily)
            Me.ColumnId_TbPrs = New Global.System.Data.DataColumn("Id_TbPrs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnId_TbPrs.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnId_TbPrs")
            Me.ColumnId_TbPrs.ExtendedProperties.Add("Generator_UserColumnName", "Id_TbPrs")
            MyBase.Columns.Add(Me.ColumnId_TbPrs)
            Me.ColumnJensiat = New Global.System.Data.DataColumn("Jensiat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnJensiat.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnJensiat")
            Me.ColumnJensiat.ExtendedProperties.Add("Generator_UserColumnName", "Jensiat")
            MyBase.Columns.Add(Me.ColumnJensiat)
            Me.ColumnStatus_Taahol = New Global.System.Data.DataColumn("Status_Taahol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnStatus_Taahol.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnStatus_Taahol")
            Me.ColumnStatus_Taahol.ExtendedProperties.Add("Generator_UserColumnName", "Status_Taahol")
            MyBase.Columns.Add(Me.ColumnStatus_Taahol)
            Me.ColumnStatusWife_TbPrs = New Global.System.Data.DataColumn("StatusWife_TbPrs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnStatusWife_TbPrs.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnStatusWife_TbPrs")
            Me.ColumnStatusWife_TbPrs.ExtendedProperties.Add("Generator_UserColumnName", "StatusWife_TbPrs")
            MyBase.Columns.Add(Me.ColumnStatusWife_TbPrs)
            Me.ColumnRegionShahrdari_TbPrs = New Global.System.Data.DataColumn("RegionShahrdari_TbPrs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnRegionShahrdari_TbPrs.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnRegionShahrdari_TbPrs")
            Me.ColumnRegionShahrdari_TbPrs.ExtendedProperties.Add("Generator_UserColumnName", "RegionShahrdari_TbPrs")
            MyBase.Columns.Add(Me.ColumnRegionShahrdari_TbPrs)
            Me.ColumnIsar = New Global.System.Data.DataColumn("Isar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnIsar.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnIsar")
            Me.ColumnIsar.ExtendedProperties.Add("Generator_UserColumnName", "Isar")
            MyBase.Columns.Add(Me.ColumnIsar)
            Me.ColumnSnDaftarKol = New Global.System.Data.DataColumn("SnDaftarKol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSnDaftarKol.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSnDaftarKol")
            Me.ColumnSnDaftarKol.ExtendedProperties.Add("Generator_UserColumnName", "SnDaftarKol")
            MyBase.Columns.Add(Me.ColumnSnDaftarKol)
            Me.ColumnAddress = New Global.System.Data.DataColumn("Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnAddress.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnAddress")
            Me.ColumnAddress.ExtendedProperties.Add("Generator_UserColumnName", "Address")
            MyBase.Columns.Add(Me.ColumnAddress)
            Me.ColumnkPosti = New Global.System.Data.DataColumn("kPosti", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnkPosti.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnkPosti")
            Me.ColumnkPosti.ExtendedProperties.Add("Generator_UserColumnName", "kPosti")
            MyBase.Columns.Add(Me.ColumnkPosti)
            Me.ColumnMob = New Global.System.Data.DataColumn("Mob", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMob.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMob")
            Me.ColumnMob.ExtendedProperties.Add("Generator_UserColumnName", "Mob")
            MyBase.Columns.Add(Me.ColumnMob)
            Me.ColumnTel = New Global.System.Data.DataColumn("Tel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnTel.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnTel")
            Me.ColumnTel.ExtendedProperties.Add("Generator_UserColumnName", "Tel")
            MyBase.Columns.Add(Me.ColumnTel)
            Me.ColumnShHesab = New Global.System.Data.DataColumn("ShHesab", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnShHesab.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnShHesab")
            Me.ColumnShHesab.ExtendedProperties.Add("Generator_UserColumnName", "ShHesab")
            MyBase.Columns.Add(Me.ColumnShHesab)
            Me.ColumnCshobe = New Global.System.Data.DataColumn("Cshobe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnCshobe.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnCshobe")
            Me.ColumnCshobe.ExtendedProperties.Add("Generator_UserColumnName", "Cshobe")
            MyBase.Columns.Add(Me.ColumnCshobe)
            Me.ColumnNshobe = New Global.System.Data.DataColumn("Nshobe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnNshobe.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnNshobe")
            Me.ColumnNshobe.ExtendedProperties.Add("Generator_UserColumnName", "Nshobe")
            MyBase.Columns.Add(Me.ColumnNshobe)
            Me.ColumnInsuranceOmr_TbPrs = New Global.System.Data.DataColumn("InsuranceOmr_TbPrs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnInsuranceOmr_TbPrs.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnInsuranceOmr_TbPrs")
            Me.ColumnInsuranceOmr_TbPrs.ExtendedProperties.Add("Generator_UserColumnName", "InsuranceOmr_TbPrs")
            MyBase.Columns.Add(Me.ColumnInsuranceOmr_TbPrs)
            Me.ColumnDt_Ejra = New Global.System.Data.DataColumn("Dt_Ejra", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDt_Ejra.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDt_Ejra")
            Me.ColumnDt_Ejra.ExtendedProperties.Add("Generator_UserColumnName", "Dt_Ejra")
            MyBase.Columns.Add(Me.ColumnDt_Ejra)
            Me.ColumnPrimary_TbInsurance = New Global.System.Data.DataColumn("Primary_TbInsurance", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnPrimary_TbInsurance.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnPrimary_TbInsurance")
            Me.ColumnPrimary_TbInsurance.ExtendedProperties.Add("Generator_UserColumnName", "Primary_TbInsurance")
            MyBase.Columns.Add(Me.ColumnPrimary_TbInsurance)
            Me.ColumnOne_TbInsurance = New Global.System.Data.DataColumn("One_TbInsurance", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnOne_TbInsurance.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnOne_TbInsurance")
            Me.ColumnOne_TbInsurance.ExtendedProperties.Add("Generator_UserColumnName", "One_TbInsurance")
            MyBase.Columns.Add(Me.ColumnOne_TbInsurance)
            Me.ColumnTwo_TbInsurance = New Global.System.Data.DataColumn("Two_TbInsurance", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnTwo_TbInsurance.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnTwo_TbInsurance")
            Me.ColumnTwo_TbInsurance.ExtendedProperties.Add("Generator_UserColumnName", "Two_TbInsurance")
            MyBase.Columns.Add(Me.ColumnTwo_TbInsurance)
            Me.ColumnThree_TbInsurance = New Global.System.Data.DataColumn("Three_TbInsurance", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnThree_TbInsurance.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnThree_TbInsurance")
            Me.ColumnThree_TbInsurance.ExtendedProperties.Add("Generator_UserColumnName", "Three_TbInsurance")
            MyBase.Columns.Add(Me.ColumnThree_TbInsurance)
            Me.ColumnID_TbInsurance = New Global.System.Data.DataColumn("ID_TbInsurance", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnID_TbInsurance.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnID_TbInsurance")
            Me.ColumnID_TbInsurance.ExtendedProperties.Add("Generator_UserColumnName", "ID_TbInsurance")
            MyBase.Columns.Add(Me.ColumnID_TbInsurance)
            Me.ColumnName_Mantaghe = New Global.System.Data.DataColumn("Name_Mantaghe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnName_Mantaghe.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnName_Mantaghe")
            Me.ColumnName_Mantaghe.ExtendedProperties.Add("Generator_UserColumnName", "Name_Mantaghe")
            MyBase.Columns.Add(Me.ColumnName_Mantaghe)
            Me.ColumnDtBorn = New Global.System.Data.DataColumn("DtBorn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtBorn.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtBorn")
            Me.ColumnDtBorn.ExtendedProperties.Add("Generator_UserColumnName", "DtBorn")
            MyBase.Columns.Add(Me.ColumnDtBorn)
            Me.ColumnNFather = New Global.System.Data.DataColumn("NFather", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnNFather.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnNFather")
            Me.ColumnNFather.ExtendedProperties.Add("Generator_UserColumnName", "NFather")
            MyBase.Columns.Add(Me.ColumnNFather)
            Me.ColumnKhatab = New Global.System.Data.DataColumn("Khatab", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnKhatab.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnKhatab")
            Me.ColumnKhatab.ExtendedProperties.Add("Generator_UserColumnName", "Khatab")
            MyBase.Columns.Add(Me.ColumnKhatab)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewDTPrsInsuranceRow() As DTPrsInsuranceRow
            Return CType(Me.NewRow,DTPrsInsuranceRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DTPrsInsuranceRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DTPrsInsuranceRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DTPrsInsuranceRowChangedEvent) Is Nothing) Then
                RaiseEvent DTPrsInsuranceRowChanged(Me, New DTPrsInsuranceRowChangeEvent(CType(e.Row,DTPrsInsuranceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DTPrsInsuranceRowChangingEvent) Is Nothing) Then
                RaiseEvent DTPrsInsuranceRowChanging(Me, New DTPrsInsuranceRowChangeEvent(CType(e.Row,DTPrsInsuranceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DTPrsInsuranceRowDeletedEvent) Is Nothing) Then
                RaiseEvent DTPrsInsuranceRowDeleted(Me, New DTPrsInsuranceRowChangeEvent(CType(e.Row,DTPrsInsuranceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DTPrsInsuranceRowDeletingEvent) Is Nothing) Then
                RaiseEvent DTPrsInsuranceRowDeleting(Me, New DTPrsInsuranceRowChangeEvent(CType(e.Row,DTPrsInsuranceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveDTPrsInsuranceRow(ByVal row As DTPrsInsuranceRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DSFormTwo_Three = New DSFormTwo_Three()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "DTPrsInsuranceDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DTPrsInsuranceRow
        Inherits Global.System.Data.DataRow
        
        Private tableDTPrsInsurance As DTPrsInsuranceDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDTPrsInsurance = CType(Me.Table,DTPrsInsuranceDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CMeli() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTPrsInsurance.CMeliColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CMeli' in table 'DTPrsInsurance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTPrsInsurance.CMeliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Code() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTPrsInsurance.CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Code' in table 'DTPrsInsurance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTPrsInsurance.CodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTPrsInsurance.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'DTPrsInsurance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTPrsInsurance.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Family() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTPrsInsurance.FamilyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Family' in table 'DTPrsInsurance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTPrsInsurance.FamilyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Id_TbPrs() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTPrsInsurance.Id_TbPrsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Id_TbPrs' in table 'DTPrsInsurance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTPrsInsurance.Id_TbPrsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Jensiat() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTPrsInsurance.JensiatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Jensiat' in table 'DTPrsInsurance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTPrsInsurance.JensiatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Status_Taahol() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTPrsInsurance.Status_TaaholColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status_Taahol' in table 'DTPrsInsurance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTPrsInsurance.Status_TaaholColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StatusWife_TbPrs() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTPrsInsurance.StatusWife_TbPrsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StatusWife_TbPrs' in table 'DTPrsInsurance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTPrsInsurance.StatusWife_TbPrsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RegionShahrdari_TbPrs() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTPrsInsurance.RegionShahrdari_TbPrsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RegionShahrdari_TbPrs' in table 'DTPrsInsurance' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTPrsInsurance.RegionShahrdari_TbPrsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Isar() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTPrsInsurance.IsarColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Isar' in table 'DTPrsInsurance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTPrsInsurance.IsarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SnDaftarKol() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTPrsInsurance.SnDaftarKolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SnDaftarKol' in table 'DTPrsInsurance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTPrsInsurance.SnDaftarKolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Address() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTPrsInsurance.AddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Address' in table 'DTPrsInsurance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTPrsInsurance.AddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property kPosti() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTPrsInsurance.kPostiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kPosti' in table 'DTPrsInsurance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTPrsInsurance.kPostiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mob() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTPrsInsurance.MobColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mob' in table 'DTPrsInsurance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTPrsInsurance.MobColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tel() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTPrsInsurance.TelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tel' in table 'DTPrsInsurance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTPrsInsurance.TelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShHesab() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTPrsInsurance.ShHesabColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShHesab' in table 'DTPrsInsurance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTPrsInsurance.ShHesabColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cshobe() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTPrsInsurance.CshobeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cshobe' in table 'DTPrsInsurance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTPrsInsurance.CshobeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Nshobe() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTPrsInsurance.NshobeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nshobe' in table 'DTPrsInsurance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTPrsInsurance.NshobeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InsuranceOmr_TbPrs() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTPrsInsurance.InsuranceOmr_TbPrsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InsuranceOmr_TbPrs' in table 'DTPrsInsurance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTPrsInsurance.InsuranceOmr_TbPrsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dt_Ejra() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTPrsInsurance.Dt_EjraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dt_Ejra' in table 'DTPrsInsurance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTPrsInsurance.Dt_EjraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Primary_TbInsurance() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTPrsInsurance.Primary_TbInsuranceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Primary_TbInsurance' in table 'DTPrsInsurance' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDTPrsInsurance.Primary_TbInsuranceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property One_TbInsurance() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTPrsInsurance.One_TbInsuranceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'One_TbInsurance' in table 'DTPrsInsurance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTPrsInsurance.One_TbInsuranceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Two_TbInsurance() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTPrsInsurance.Two_TbInsuranceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Two_TbInsurance' in table 'DTPrsInsurance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTPrsInsurance.Two_TbInsuranceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Three_TbInsurance() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTPrsInsurance.Three_TbInsuranceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Three_TbInsurance' in table 'DTPrsInsurance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTPrsInsurance.Three_TbInsuranceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbInsurance() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTPrsInsurance.ID_TbInsuranceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbInsurance' in table 'DTPrsInsurance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTPrsInsurance.ID_TbInsuranceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name_Mantaghe() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTPrsInsurance.Name_MantagheColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name_Mantaghe' in table 'DTPrsInsurance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTPrsInsurance.Name_MantagheColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtBorn() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTPrsInsurance.DtBornColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtBorn' in table 'DTPrsInsurance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTPrsInsurance.DtBornColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NFather() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTPrsInsurance.NFatherColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NFather' in table 'DTPrsInsurance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTPrsInsurance.NFatherColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Khatab() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTPrsInsurance.KhatabColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Khatab' in table 'DTPrsInsurance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTPrsInsurance.KhatabColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCMeliNull() As Boolean
            Return Me.IsNull(Me.tableDTPrsInsurance.CMeliColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCMeliNull()
            Me(Me.tableDTPrsInsurance.CMeliColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodeNull() As Boolean
            Return Me.IsNull(Me.tableDTPrsInsurance.CodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodeNull()
            Me(Me.tableDTPrsInsurance.CodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableDTPrsInsurance.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableDTPrsInsurance.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFamilyNull() As Boolean
            Return Me.IsNull(Me.tableDTPrsInsurance.FamilyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFamilyNull()
            Me(Me.tableDTPrsInsurance.FamilyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsId_TbPrsNull() As Boolean
            Return Me.IsNull(Me.tableDTPrsInsurance.Id_TbPrsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetId_TbPrsNull()
            Me(Me.tableDTPrsInsurance.Id_TbPrsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsJensiatNull() As Boolean
            Return Me.IsNull(Me.tableDTPrsInsurance.JensiatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetJensiatNull()
            Me(Me.tableDTPrsInsurance.JensiatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStatus_TaaholNull() As Boolean
            Return Me.IsNull(Me.tableDTPrsInsurance.Status_TaaholColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStatus_TaaholNull()
            Me(Me.tableDTPrsInsurance.Status_TaaholColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStatusWife_TbPrsNull() As Boolean
            Return Me.IsNull(Me.tableDTPrsInsurance.StatusWife_TbPrsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStatusWife_TbPrsNull()
            Me(Me.tableDTPrsInsurance.StatusWife_TbPrsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRegionShahrdari_TbPrsNull() As Boolean
            Return Me.IsNull(Me.tableDTPrsInsurance.RegionShahrdari_TbPrsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRegionShahrdari_TbPrsNull()
            Me(Me.tableDTPrsInsurance.RegionShahrdari_TbPrsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsarNull() As Boolean
            Return Me.IsNull(Me.tableDTPrsInsurance.IsarColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsarNull()
            Me(Me.tableDTPrsInsurance.IsarColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSnDaftarKolNull() As Boolean
            Return Me.IsNull(Me.tableDTPrsInsurance.SnDaftarKolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSnDaftarKolNull()
            Me(Me.tableDTPrsInsurance.SnDaftarKolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAddressNull() As Boolean
            Return Me.IsNull(Me.tableDTPrsInsurance.AddressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAddressNull()
            Me(Me.tableDTPrsInsurance.AddressColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IskPostiNull() As Boolean
            Return Me.IsNull(Me.tableDTPrsInsurance.kPostiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetkPostiNull()
            Me(Me.tableDTPrsInsurance.kPostiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMobNull() As Boolean
            Return Me.IsNull(Me.tableDTPrsInsurance.MobColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMobNull()
            Me(Me.tableDTPrsInsurance.MobColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTelNull() As Boolean
            Return Me.IsNull(Me.tableDTPrsInsurance.TelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTelNull()
            Me(Me.tableDTPrsInsurance.TelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShHesabNull() As Boolean
            Return Me.IsNull(Me.tableDTPrsInsurance.ShHesabColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShHesabNull()
            Me(Me.tableDTPrsInsurance.ShHesabColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCshobeNull() As Boolean
            Return Me.IsNull(Me.tableDTPrsInsurance.CshobeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCshobeNull()
            Me(Me.tableDTPrsInsurance.CshobeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNshobeNull() As Boolean
            Return Me.IsNull(Me.tableDTPrsInsurance.NshobeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNshobeNull()
            Me(Me.tableDTPrsInsurance.NshobeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInsuranceOmr_TbPrsNull() As Boolean
            Return Me.IsNull(Me.tableDTPrsInsurance.InsuranceOmr_TbPrsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInsuranceOmr_TbPrsNull()
            Me(Me.tableDTPrsInsurance.InsuranceOmr_TbPrsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDt_EjraNull() As Boolean
            Return Me.IsNull(Me.tableDTPrsInsurance.Dt_EjraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDt_EjraNull()
            Me(Me.tableDTPrsInsurance.Dt_EjraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrimary_TbInsuranceNull() As Boolean
            Return Me.IsNull(Me.tableDTPrsInsurance.Primary_TbInsuranceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrimary_TbInsuranceNull()
            Me(Me.tableDTPrsInsurance.Primary_TbInsuranceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOne_TbInsuranceNull() As Boolean
            Return Me.IsNull(Me.tableDTPrsInsurance.One_TbInsuranceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOne_TbInsuranceNull()
            Me(Me.tableDTPrsInsurance.One_TbInsuranceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTwo_TbInsuranceNull() As Boolean
            Return Me.IsNull(Me.tableDTPrsInsurance.Two_TbInsuranceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTwo_TbInsuranceNull()
            Me(Me.tableDTPrsInsurance.Two_TbInsuranceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsThree_TbInsuranceNull() As Boolean
            Return Me.IsNull(Me.tableDTPrsInsurance.Three_TbInsuranceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetThree_TbInsuranceNull()
            Me(Me.tableDTPrsInsurance.Three_TbInsuranceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbInsuranceNull() As Boolean
            Return Me.IsNull(Me.tableDTPrsInsurance.ID_TbInsuranceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbInsuranceNull()
            Me(Me.tableDTPrsInsurance.ID_TbInsuranceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsName_MantagheNull() As Boolean
            Return Me.IsNull(Me.tableDTPrsInsurance.Name_MantagheColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetName_MantagheNull()
            Me(Me.tableDTPrsInsurance.Name_MantagheColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtBornNull() As Boolean
            Return Me.IsNull(Me.tableDTPrsInsurance.DtBornColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtBornNull()
            Me(Me.tableDTPrsInsurance.DtBornColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNFatherNull() As Boolean
            Return Me.IsNull(Me.tableDTPrsInsurance.NFatherColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNFatherNull()
            Me(Me.tableDTPrsInsurance.NFatherColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsKhatabNull() As Boolean
            Return Me.IsNull(Me.tableDTPrsInsurance.KhatabColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetKhatabNull()
            Me(Me.tableDTPrsInsurance.KhatabColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DTPrsInsuranceRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DTPrsInsuranceRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DTPrsInsuranceRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DTPrsInsuranceRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
