'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(True),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DsPrsOut"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DsPrsOut
    Inherits Global.System.Data.DataSet
    
    Private tableTbPrs As TbPrsDataTable
    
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
            If (Not (ds.Tables("TbPrs")) Is Nothing) Then
                MyBase.Tables.Add(New TbPrsDataTable(ds.Tables("TbPrs")))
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
    Public ReadOnly Property TbPrs() As TbPrsDataTable
        Get
            Return Me.tableTbPrs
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
        Dim cln As DsPrsOut = CType(MyBase.Clone,DsPrsOut)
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
            If (Not (ds.Tables("TbPrs")) Is Nothing) Then
                MyBase.Tables.Add(New TbPrsDataTable(ds.Tables("TbPrs")))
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
        Me.tableTbPrs = CType(MyBase.Tables("TbPrs"),TbPrsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTbPrs) Is Nothing) Then
                Me.tableTbPrs.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DsPrsOut"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DsPrsOut.xsd"
        Me.EnforceConstraints = false
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableTbPrs = New TbPrsDataTable()
        MyBase.Tables.Add(Me.tableTbPrs)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTbPrs() As Boolean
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
        Dim ds As DsPrsOut = New DsPrsOut()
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
    
    Public Delegate Sub TbPrsRowChangeEventHandler(ByVal sender As Object, ByVal e As TbPrsRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class TbPrsDataTable
        Inherits Global.System.Data.TypedTableBase(Of TbPrsRow)
        
        Private ColumnID_TbPrs As Global.System.Data.DataColumn
        
        Private ColumnCode As Global.System.Data.DataColumn
        
        Private ColumnName As Global.System.Data.DataColumn
        
        Private ColumnFamily As Global.System.Data.DataColumn
        
        Private ColumnSnDaftarKol As Global.System.Data.DataColumn
        
        Private ColumnShHesab As Global.System.Data.DataColumn
        
        Private ColumnCshobe As Global.System.Data.DataColumn
        
        Private ColumnNshobe As Global.System.Data.DataColumn
        
        Private ColumnDtBorn As Global.System.Data.DataColumn
        
        Private ColumnNFather As Global.System.Data.DataColumn
        
        Private ColumnJensiat As Global.System.Data.DataColumn
        
        Private ColumnDt_Ejra As Global.System.Data.DataColumn
        
        Private ColumnShSh As Global.System.Data.DataColumn
        
        Private ColumnTel As Global.System.Data.DataColumn
        
        Private ColumnMob As Global.System.Data.DataColumn
        
        Private ColumnStatus_Taahol As Global.System.Data.DataColumn
        
        Private ColumnCMeli As Global.System.Data.DataColumn
        
        Private ColumnInsuranceOmr_TbPrs As Global.System.Data.DataColumn
        
        Private ColumnPrimary_TbInsurance As Global.System.Data.DataColumn
        
        Private Columnone_TbInsurance As Global.System.Data.DataColumn
        
        Private Columntwo_TbInsurance As Global.System.Data.DataColumn
        
        Private ColumnThree_TbInsurance As Global.System.Data.DataColumn
        
        Private ColumnIsar As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TbPrs"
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
        Public ReadOnly Property ID_TbPrsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnID_TbPrs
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
        Public ReadOnly Property SnDaftarKolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSnDaftarKol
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
        Public ReadOnly Property JensiatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnJensiat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dt_EjraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDt_Ejra
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShShColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnShSh
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnTel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MobColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMob
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Status_TaaholColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnStatus_Taahol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CMeliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnCMeli
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InsuranceOmr_TbPrsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnInsuranceOmr_TbPrs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Primary_TbInsuranceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnPrimary_TbInsurance
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property one_TbInsuranceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columnone_TbInsurance
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property two_TbInsuranceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columntwo_TbInsurance
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Three_TbInsuranceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnThree_TbInsurance
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnIsar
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TbPrsRow
            Get
                Return CType(Me.Rows(index),TbPrsRow)
            End Get
        End Property
        
        Public Event TbPrsRowChanging As TbPrsRowChangeEventHandler
        
        Public Event TbPrsRowChanged As TbPrsRowChangeEventHandler
        
        Public Event TbPrsRowDeleting As TbPrsRowChangeEventHandler
        
        Public Event TbPrsRowDeleted As TbPrsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTbPrsRow(ByVal row As TbPrsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTbPrsRow( _
                    ByVal ID_TbPrs As String,  _
                    ByVal Code As String,  _
                    ByVal Name As String,  _
                    ByVal Family As String,  _
                    ByVal SnDaftarKol As String,  _
                    ByVal ShHesab As String,  _
                    ByVal Cshobe As String,  _
                    ByVal Nshobe As String,  _
                    ByVal DtBorn As String,  _
                    ByVal NFather As String,  _
                    ByVal Jensiat As String,  _
                    ByVal Dt_Ejra As String,  _
                    ByVal ShSh As String,  _
                    ByVal Tel As String,  _
                    ByVal Mob As String,  _
                    ByVal Status_Taahol As String,  _
                    ByVal CMeli As String,  _
                    ByVal InsuranceOmr_TbPrs As String,  _
                    ByVal Primary_TbInsurance As String,  _
                    ByVal one_TbInsurance As String,  _
                    ByVal two_TbInsurance As String,  _
                    ByVal Three_TbInsurance As String,  _
                    ByVal Isar As String) As TbPrsRow
            Dim rowTbPrsRow As TbPrsRow = CType(Me.NewRow,TbPrsRow)
            Dim columnValuesArray() As Object = New Object() {ID_TbPrs, Code, Name, Family, SnDaftarKol, ShHesab, Cshobe, Nshobe, DtBorn, NFather, Jensiat, Dt_Ejra, ShSh, Tel, Mob, Status_Taahol, CMeli, InsuranceOmr_TbPrs, Primary_TbInsurance, one_TbInsurance, two_TbInsurance, Three_TbInsurance, Isar}
            rowTbPrsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTbPrsRow)
            Return rowTbPrsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TbPrsDataTable = CType(MyBase.Clone,TbPrsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TbPrsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.ColumnID_TbPrs = MyBase.Columns("ID_TbPrs")
            Me.ColumnCode = MyBase.Columns("Code")
            Me.ColumnName = MyBase.Columns("Name")
            Me.ColumnFamily = MyBase.Columns("Family")
            Me.ColumnSnDaftarKol = MyBase.Columns("SnDaftarKol")
            Me.ColumnShHesab = MyBase.Columns("ShHesab")
            Me.ColumnCshobe = MyBase.Columns("Cshobe")
            Me.ColumnNshobe = MyBase.Columns("Nshobe")
            Me.ColumnDtBorn = MyBase.Columns("DtBorn")
            Me.ColumnNFather = MyBase.Columns("NFather")
            Me.ColumnJensiat = MyBase.Columns("Jensiat")
            Me.ColumnDt_Ejra = MyBase.Columns("Dt_Ejra")
            Me.ColumnShSh = MyBase.Columns("ShSh")
            Me.ColumnTel = MyBase.Columns("Tel")
            Me.ColumnMob = MyBase.Columns("Mob")
            Me.ColumnStatus_Taahol = MyBase.Columns("Status_Taahol")
            Me.ColumnCMeli = MyBase.Columns("CMeli")
            Me.ColumnInsuranceOmr_TbPrs = MyBase.Columns("InsuranceOmr_TbPrs")
            Me.ColumnPrimary_TbInsurance = MyBase.Columns("Primary_TbInsurance")
            Me.Columnone_TbInsurance = MyBase.Columns("one_TbInsurance")
            Me.Columntwo_TbInsurance = MyBase.Columns("two_TbInsurance")
            Me.ColumnThree_TbInsurance = MyBase.Columns("Three_TbInsurance")
            Me.ColumnIsar = MyBase.Columns("Isar")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.ColumnID_TbPrs = New Global.System.Data.DataColumn("ID_TbPrs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnID_TbPrs.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnID_TbPrs")
            Me.ColumnID_TbPrs.ExtendedProperties.Add("Generator_UserColumnName", "ID_TbPrs")
            MyBase.Columns.Add(Me.ColumnID_TbPrs)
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
            Me.ColumnSnDaftarKol = New Global.System.Data.DataColumn("SnDaftarKol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSnDaftarKol.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSnDaftarKol")
            Me.ColumnSnDaftarKol.ExtendedProperties.Add("Generator_UserColumnName", "SnDaftarKol")
            MyBase.Columns.Add(Me.ColumnSnDaftarKol)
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
            Me.ColumnDtBorn = New Global.System.Data.DataColumn("DtBorn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtBorn.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtBorn")
            Me.ColumnDtBorn.ExtendedProperties.Add("Generator_UserColumnName", "DtBorn")
            MyBase.Columns.Add(Me.ColumnDtBorn)
            Me.ColumnNFather = New Global.System.Data.DataColumn("NFather", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnNFather.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnNFather")
            Me.ColumnNFather.ExtendedProperties.Add("Generator_UserColumnName", "NFather")
            MyBase.Columns.Add(Me.ColumnNFather)
            Me.ColumnJensiat = New Global.System.Data.DataColumn("Jensiat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnJensiat.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnJensiat")
            Me.ColumnJensiat.ExtendedProperties.Add("Generator_UserColumnName", "Jensiat")
            MyBase.Columns.Add(Me.ColumnJensiat)
            Me.ColumnDt_Ejra = New Global.System.Data.DataColumn("Dt_Ejra", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDt_Ejra.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDt_Ejra")
            Me.ColumnDt_Ejra.ExtendedProperties.Add("Generator_UserColumnName", "Dt_Ejra")
            MyBase.Columns.Add(Me.ColumnDt_Ejra)
            Me.ColumnShSh = New Global.System.Data.DataColumn("ShSh", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnShSh.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnShSh")
            Me.ColumnShSh.ExtendedProperties.Add("Generator_UserColumnName", "ShSh")
            MyBase.Columns.Add(Me.ColumnShSh)
            Me.ColumnTel = New Global.System.Data.DataColumn("Tel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnTel.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnTel")
            Me.ColumnTel.ExtendedProperties.Add("Generator_UserColumnName", "Tel")
            MyBase.Columns.Add(Me.ColumnTel)
            Me.ColumnMob = New Global.System.Data.DataColumn("Mob", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMob.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMob")
            Me.ColumnMob.ExtendedProperties.Add("Generator_UserColumnName", "Mob")
            MyBase.Columns.Add(Me.ColumnMob)
            Me.ColumnStatus_Taahol = New Global.System.Data.DataColumn("Status_Taahol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnStatus_Taahol.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnStatus_Taahol")
            Me.ColumnStatus_Taahol.ExtendedProperties.Add("Generator_UserColumnName", "Status_Taahol")
            MyBase.Columns.Add(Me.ColumnStatus_Taahol)
            Me.ColumnCMeli = New Global.System.Data.DataColumn("CMeli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnCMeli.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnCMeli")
            Me.ColumnCMeli.ExtendedProperties.Add("Generator_UserColumnName", "CMeli")
            MyBase.Columns.Add(Me.ColumnCMeli)
            Me.ColumnInsuranceOmr_TbPrs = New Global.System.Data.DataColumn("InsuranceOmr_TbPrs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnInsuranceOmr_TbPrs.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnInsuranceOmr_TbPrs")
            Me.ColumnInsuranceOmr_TbPrs.ExtendedProperties.Add("Generator_UserColumnName", "InsuranceOmr_TbPrs")
            MyBase.Columns.Add(Me.ColumnInsuranceOmr_TbPrs)
            Me.ColumnPrimary_TbInsurance = New Global.System.Data.DataColumn("Primary_TbInsurance", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnPrimary_TbInsurance.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnPrimary_TbInsurance")
            Me.ColumnPrimary_TbInsurance.ExtendedProperties.Add("Generator_UserColumnName", "Primary_TbInsurance")
            MyBase.Columns.Add(Me.ColumnPrimary_TbInsurance)
            Me.Columnone_TbInsurance = New Global.System.Data.DataColumn("one_TbInsurance", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columnone_TbInsurance.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "Columnone_TbInsurance")
            Me.Columnone_TbInsurance.ExtendedProperties.Add("Generator_UserColumnName", "one_TbInsurance")
            MyBase.Columns.Add(Me.Columnone_TbInsurance)
            Me.Columntwo_TbInsurance = New Global.System.Data.DataColumn("two_TbInsurance", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columntwo_TbInsurance.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "Columntwo_TbInsurance")
            Me.Columntwo_TbInsurance.ExtendedProperties.Add("Generator_UserColumnName", "two_TbInsurance")
            MyBase.Columns.Add(Me.Columntwo_TbInsurance)
            Me.ColumnThree_TbInsurance = New Global.System.Data.DataColumn("Three_TbInsurance", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnThree_TbInsurance.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnThree_TbInsurance")
            Me.ColumnThree_TbInsurance.ExtendedProperties.Add("Generator_UserColumnName", "Three_TbInsurance")
            MyBase.Columns.Add(Me.ColumnThree_TbInsurance)
            Me.ColumnIsar = New Global.System.Data.DataColumn("Isar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnIsar.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnIsar")
            Me.ColumnIsar.ExtendedProperties.Add("Generator_UserColumnName", "Isar")
            MyBase.Columns.Add(Me.ColumnIsar)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTbPrsRow() As TbPrsRow
            Return CType(Me.NewRow,TbPrsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TbPrsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TbPrsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TbPrsRowChangedEvent) Is Nothing) Then
                RaiseEvent TbPrsRowChanged(Me, New TbPrsRowChangeEvent(CType(e.Row,TbPrsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TbPrsRowChangingEvent) Is Nothing) Then
                RaiseEvent TbPrsRowChanging(Me, New TbPrsRowChangeEvent(CType(e.Row,TbPrsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TbPrsRowDeletedEvent) Is Nothing) Then
                RaiseEvent TbPrsRowDeleted(Me, New TbPrsRowChangeEvent(CType(e.Row,TbPrsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TbPrsRowDeletingEvent) Is Nothing) Then
                RaiseEvent TbPrsRowDeleting(Me, New TbPrsRowChangeEvent(CType(e.Row,TbPrsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTbPrsRow(ByVal row As TbPrsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DsPrsOut = New DsPrsOut()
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
            attribute2.FixedValue = "TbPrsDataTable"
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
    Partial Public Class TbPrsRow
        Inherits Global.System.Data.DataRow
        
        Private tableTbPrs As TbPrsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTbPrs = CType(Me.Table,TbPrsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbPrs() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPrs.ID_TbPrsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbPrs' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.ID_TbPrsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Code() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPrs.CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Code' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.CodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPrs.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Family() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPrs.FamilyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Family' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.FamilyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SnDaftarKol() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPrs.SnDaftarKolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SnDaftarKol' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.SnDaftarKolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShHesab() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPrs.ShHesabColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShHesab' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.ShHesabColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cshobe() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPrs.CshobeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cshobe' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.CshobeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Nshobe() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPrs.NshobeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nshobe' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.NshobeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtBorn() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPrs.DtBornColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtBorn' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.DtBornColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NFather() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPrs.NFatherColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NFather' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.NFatherColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Jensiat() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPrs.JensiatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Jensiat' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.JensiatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dt_Ejra() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPrs.Dt_EjraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dt_Ejra' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.Dt_EjraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShSh() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPrs.ShShColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShSh' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.ShShColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tel() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPrs.TelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tel' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.TelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mob() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPrs.MobColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mob' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.MobColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Status_Taahol() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPrs.Status_TaaholColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status_Taahol' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.Status_TaaholColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CMeli() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPrs.CMeliColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CMeli' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.CMeliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InsuranceOmr_TbPrs() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPrs.InsuranceOmr_TbPrsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InsuranceOmr_TbPrs' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.InsuranceOmr_TbPrsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Primary_TbInsurance() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPrs.Primary_TbInsuranceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Primary_TbInsurance' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.Primary_TbInsuranceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property one_TbInsurance() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPrs.one_TbInsuranceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'one_TbInsurance' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.one_TbInsuranceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property two_TbInsurance() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPrs.two_TbInsuranceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'two_TbInsurance' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.two_TbInsuranceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Three_TbInsurance() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPrs.Three_TbInsuranceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Three_TbInsurance' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.Three_TbInsuranceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Isar() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPrs.IsarColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Isar' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.IsarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbPrsNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.ID_TbPrsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbPrsNull()
            Me(Me.tableTbPrs.ID_TbPrsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodeNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.CodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodeNull()
            Me(Me.tableTbPrs.CodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableTbPrs.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFamilyNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.FamilyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFamilyNull()
            Me(Me.tableTbPrs.FamilyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSnDaftarKolNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.SnDaftarKolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSnDaftarKolNull()
            Me(Me.tableTbPrs.SnDaftarKolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShHesabNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.ShHesabColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShHesabNull()
            Me(Me.tableTbPrs.ShHesabColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCshobeNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.CshobeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCshobeNull()
            Me(Me.tableTbPrs.CshobeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNshobeNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.NshobeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNshobeNull()
            Me(Me.tableTbPrs.NshobeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtBornNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.DtBornColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtBornNull()
            Me(Me.tableTbPrs.DtBornColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNFatherNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.NFatherColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNFatherNull()
            Me(Me.tableTbPrs.NFatherColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsJensiatNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.JensiatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetJensiatNull()
            Me(Me.tableTbPrs.JensiatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDt_EjraNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.Dt_EjraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDt_EjraNull()
            Me(Me.tableTbPrs.Dt_EjraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShShNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.ShShColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShShNull()
            Me(Me.tableTbPrs.ShShColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTelNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.TelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTelNull()
            Me(Me.tableTbPrs.TelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMobNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.MobColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMobNull()
            Me(Me.tableTbPrs.MobColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStatus_TaaholNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.Status_TaaholColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStatus_TaaholNull()
            Me(Me.tableTbPrs.Status_TaaholColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCMeliNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.CMeliColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCMeliNull()
            Me(Me.tableTbPrs.CMeliColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInsuranceOmr_TbPrsNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.InsuranceOmr_TbPrsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInsuranceOmr_TbPrsNull()
            Me(Me.tableTbPrs.InsuranceOmr_TbPrsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrimary_TbInsuranceNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.Primary_TbInsuranceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrimary_TbInsuranceNull()
            Me(Me.tableTbPrs.Primary_TbInsuranceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isone_TbInsuranceNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.one_TbInsuranceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setone_TbInsuranceNull()
            Me(Me.tableTbPrs.one_TbInsuranceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istwo_TbInsuranceNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.two_TbInsuranceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settwo_TbInsuranceNull()
            Me(Me.tableTbPrs.two_TbInsuranceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsThree_TbInsuranceNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.Three_TbInsuranceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetThree_TbInsuranceNull()
            Me(Me.tableTbPrs.Three_TbInsuranceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsarNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.IsarColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsarNull()
            Me(Me.tableTbPrs.IsarColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TbPrsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TbPrsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TbPrsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As TbPrsRow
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
