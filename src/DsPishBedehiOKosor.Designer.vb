'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DsPishBedehiOKosor"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class DsPishBedehiOKosor
    Inherits Global.System.Data.DataSet
    
    Private tableTbPishBedehiOkosor As TbPishBedehiOkosorDataTable
    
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
            If (Not (ds.Tables("TbPishBedehiOkosor")) Is Nothing) Then
                MyBase.Tables.Add(New TbPishBedehiOkosorDataTable(ds.Tables("TbPishBedehiOkosor")))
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
    Public ReadOnly Property TbPishBedehiOkosor() As TbPishBedehiOkosorDataTable
        Get
            Return Me.tableTbPishBedehiOkosor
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
        Dim cln As DsPishBedehiOKosor = CType(MyBase.Clone,DsPishBedehiOKosor)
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
            If (Not (ds.Tables("TbPishBedehiOkosor")) Is Nothing) Then
                MyBase.Tables.Add(New TbPishBedehiOkosorDataTable(ds.Tables("TbPishBedehiOkosor")))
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
        Me.tableTbPishBedehiOkosor = CType(MyBase.Tables("TbPishBedehiOkosor"),TbPishBedehiOkosorDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTbPishBedehiOkosor) Is Nothing) Then
                Me.tableTbPishBedehiOkosor.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DsPishBedehiOKosor"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DsPishBedehiOKosor.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableTbPishBedehiOkosor = New TbPishBedehiOkosorDataTable()
        MyBase.Tables.Add(Me.tableTbPishBedehiOkosor)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTbPishBedehiOkosor() As Boolean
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
        Dim ds As DsPishBedehiOKosor = New DsPishBedehiOKosor()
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
    
    Public Delegate Sub TbPishBedehiOkosorRowChangeEventHandler(ByVal sender As Object, ByVal e As TbPishBedehiOkosorRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TbPishBedehiOkosorDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private ColumnID_TbHBedehiKosor As Global.System.Data.DataColumn
        
        Private ColumnID_TBPrs As Global.System.Data.DataColumn
        
        Private ColumnID_TbHokms As Global.System.Data.DataColumn
        
        Private ColumnMabna As Global.System.Data.DataColumn
        
        Private ColumnID_Log_TbHBedehiKosor As Global.System.Data.DataColumn
        
        Private ColumnSahm_Mostakhdem As Global.System.Data.DataColumn
        
        Private Columnsal As Global.System.Data.DataColumn
        
        Private Columnmah As Global.System.Data.DataColumn
        
        Private Columnroz As Global.System.Data.DataColumn
        
        Private ColumnType_Bedhi As Global.System.Data.DataColumn
        
        Private ColumnTedadGhest As Global.System.Data.DataColumn
        
        Private ColumnFiGhest As Global.System.Data.DataColumn
        
        Private ColumnName As Global.System.Data.DataColumn
        
        Private ColumnFamily As Global.System.Data.DataColumn
        
        Private ColumnCode As Global.System.Data.DataColumn
        
        Private ColumnNFather As Global.System.Data.DataColumn
        
        Private ColumnCMeli As Global.System.Data.DataColumn
        
        Private ColumnShSh As Global.System.Data.DataColumn
        
        Private ColumnShMostakhdem As Global.System.Data.DataColumn
        
        Private ColumnDtBorn As Global.System.Data.DataColumn
        
        Private Columnmadrak As Global.System.Data.DataColumn
        
        Private ColumnReshte_Madrak As Global.System.Data.DataColumn
        
        Private ColumnTypeEstekhdam As Global.System.Data.DataColumn
        
        Private ColumnMSodor As Global.System.Data.DataColumn
        
        Private ColumnDtEjra As Global.System.Data.DataColumn
        
        Private ColumnDtSodor As Global.System.Data.DataColumn
        
        Private ColumnGoroh As Global.System.Data.DataColumn
        
        Private ColumnSn_HBedehiKosor As Global.System.Data.DataColumn
        
        Private ColumnDt_HBedehiKosor As Global.System.Data.DataColumn
        
        Private ColumnDtSodor_HBedehiKosor As Global.System.Data.DataColumn
        
        Private ColumnSnHokm As Global.System.Data.DataColumn
        
        Private ColumnDtStart As Global.System.Data.DataColumn
        
        Private ColumnDtEnd As Global.System.Data.DataColumn
        
        Private ColumnID_TbDBedehiKosor As Global.System.Data.DataColumn
        
        Private ColumnSharhe As Global.System.Data.DataColumn
        
        Private Columnsal_TbDBedehiKosor As Global.System.Data.DataColumn
        
        Private Columnmah_TbDBedehiKosor As Global.System.Data.DataColumn
        
        Private Columnroz_TbDBedehiKosor As Global.System.Data.DataColumn
        
        Private ColumnType As Global.System.Data.DataColumn
        
        Private ColumnDt_Register As Global.System.Data.DataColumn
        
        Private ColumnID_Log_TbDBedehiKosor As Global.System.Data.DataColumn
        
        Private ColumnSn_Govahi As Global.System.Data.DataColumn
        
        Private ColumnDt_Sodor_Govahi As Global.System.Data.DataColumn
        
        Private ColumnMaghta As Global.System.Data.DataColumn
        
        Private ColumnDt As Global.System.Data.DataColumn
        
        Private ColumnSn As Global.System.Data.DataColumn
        
        Private ColumnModir As Global.System.Data.DataColumn
        
        Private ColumnPostModir As Global.System.Data.DataColumn
        
        Private ColumnNoskhe As Global.System.Data.DataColumn
        
        Private ColumnPaye As Global.System.Data.DataColumn
        
        Private columnFor_TypeBedehi As Global.System.Data.DataColumn
        
        Private columnSum_Fi_Hokm As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TbPishBedehiOkosor"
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
        Public ReadOnly Property ID_TbHBedehiKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnID_TbHBedehiKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_TBPrsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnID_TBPrs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_TbHokmsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnID_TbHokms
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MabnaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMabna
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_Log_TbHBedehiKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnID_Log_TbHBedehiKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sahm_MostakhdemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSahm_Mostakhdem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property salColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columnsal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mahColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columnmah
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property rozColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columnroz
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Type_BedhiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnType_Bedhi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TedadGhestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnTedadGhest
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FiGhestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnFiGhest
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
        Public ReadOnly Property CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NFatherColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnNFather
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CMeliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnCMeli
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShShColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnShSh
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShMostakhdemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnShMostakhdem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtBornColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDtBorn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property madrakColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columnmadrak
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Reshte_MadrakColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnReshte_Madrak
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TypeEstekhdamColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnTypeEstekhdam
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MSodorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMSodor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtEjraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDtEjra
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtSodorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDtSodor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GorohColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnGoroh
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sn_HBedehiKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSn_HBedehiKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dt_HBedehiKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDt_HBedehiKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtSodor_HBedehiKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDtSodor_HBedehiKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SnHokmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSnHokm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtStartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDtStart
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtEndColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDtEnd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_TbDBedehiKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnID_TbDBedehiKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SharheColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSharhe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sal_TbDBedehiKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columnsal_TbDBedehiKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mah_TbDBedehiKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columnmah_TbDBedehiKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property roz_TbDBedehiKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columnroz_TbDBedehiKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dt_RegisterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDt_Register
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_Log_TbDBedehiKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnID_Log_TbDBedehiKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sn_GovahiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSn_Govahi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dt_Sodor_GovahiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDt_Sodor_Govahi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaghtaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMaghta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ModirColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnModir
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PostModirColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnPostModir
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NoskheColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnNoskhe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PayeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnPaye
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property For_TypeBedehiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFor_TypeBedehi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sum_Fi_HokmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSum_Fi_Hokm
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TbPishBedehiOkosorRow
            Get
                Return CType(Me.Rows(index),TbPishBedehiOkosorRow)
            End Get
        End Property
        
        Public Event TbPishBedehiOkosorRowChanging As TbPishBedehiOkosorRowChangeEventHandler
        
        Public Event TbPishBedehiOkosorRowChanged As TbPishBedehiOkosorRowChangeEventHandler
        
        Public Event TbPishBedehiOkosorRowDeleting As TbPishBedehiOkosorRowChangeEventHandler
        
        Public Event TbPishBedehiOkosorRowDeleted As TbPishBedehiOkosorRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTbPishBedehiOkosorRow(ByVal row As TbPishBedehiOkosorRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTbPishBedehiOkosorRow( _
                    ByVal ID_TbHBedehiKosor As String,  _
                    ByVal ID_TBPrs As String,  _
                    ByVal ID_TbHokms As String,  _
                    ByVal Mabna As String,  _
                    ByVal ID_Log_TbHBedehiKosor As String,  _
                    ByVal Sahm_Mostakhdem As String,  _
                    ByVal sal As String,  _
                    ByVal mah As String,  _
                    ByVal roz As String,  _
                    ByVal Type_Bedhi As String,  _
                    ByVal TedadGhest As String,  _
                    ByVal FiGhest As String,  _
                    ByVal Name As String,  _
                    ByVal Family As String,  _
                    ByVal Code As String,  _
                    ByVal NFather As String,  _
                    ByVal CMeli As String,  _
                    ByVal ShSh As String,  _
                    ByVal ShMostakhdem As String,  _
                    ByVal DtBorn As String,  _
                    ByVal madrak As String,  _
                    ByVal Reshte_Madrak As String,  _
                    ByVal TypeEstekhdam As String,  _
                    ByVal MSodor As String,  _
                    ByVal DtEjra As String,  _
                    ByVal DtSodor As String,  _
                    ByVal Goroh As String,  _
                    ByVal Sn_HBedehiKosor As String,  _
                    ByVal Dt_HBedehiKosor As String,  _
                    ByVal DtSodor_HBedehiKosor As String,  _
                    ByVal SnHokm As String,  _
                    ByVal DtStart As String,  _
                    ByVal DtEnd As String,  _
                    ByVal ID_TbDBedehiKosor As String,  _
                    ByVal Sharhe As String,  _
                    ByVal sal_TbDBedehiKosor As String,  _
                    ByVal mah_TbDBedehiKosor As String,  _
                    ByVal roz_TbDBedehiKosor As String,  _
                    ByVal Type As String,  _
                    ByVal Dt_Register As String,  _
                    ByVal ID_Log_TbDBedehiKosor As String,  _
                    ByVal Sn_Govahi As String,  _
                    ByVal Dt_Sodor_Govahi As String,  _
                    ByVal Maghta As String,  _
                    ByVal Dt As String,  _
                    ByVal Sn As String,  _
                    ByVal Modir As String,  _
                    ByVal PostModir As String,  _
                    ByVal Noskhe As String,  _
                    ByVal Paye As String,  _
                    ByVal For_TypeBedehi As String,  _
                    ByVal Sum_Fi_Hokm As String) As TbPishBedehiOkosorRow
            Dim rowTbPishBedehiOkosorRow As TbPishBedehiOkosorRow = CType(Me.NewRow,TbPishBedehiOkosorRow)
            Dim columnValuesArray() As Object = New Object() {ID_TbHBedehiKosor, ID_TBPrs, ID_TbHokms, Mabna, ID_Log_TbHBedehiKosor, Sahm_Mostakhdem, sal, mah, roz, Type_Bedhi, TedadGhest, FiGhest, Name, Family, Code, NFather, CMeli, ShSh, ShMostakhdem, DtBorn, madrak, Reshte_Madrak, TypeEstekhdam, MSodor, DtEjra, DtSodor, Goroh, Sn_HBedehiKosor, Dt_HBedehiKosor, DtSodor_HBedehiKosor, SnHokm, DtStart, DtEnd, ID_TbDBedehiKosor, Sharhe, sal_TbDBedehiKosor, mah_TbDBedehiKosor, roz_TbDBedehiKosor, Type, Dt_Register, ID_Log_TbDBedehiKosor, Sn_Govahi, Dt_Sodor_Govahi, Maghta, Dt, Sn, Modir, PostModir, Noskhe, Paye, For_TypeBedehi, Sum_Fi_Hokm}
            rowTbPishBedehiOkosorRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTbPishBedehiOkosorRow)
            Return rowTbPishBedehiOkosorRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TbPishBedehiOkosorDataTable = CType(MyBase.Clone,TbPishBedehiOkosorDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TbPishBedehiOkosorDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.ColumnID_TbHBedehiKosor = MyBase.Columns("ID_TbHBedehiKosor")
            Me.ColumnID_TBPrs = MyBase.Columns("ID_TBPrs")
            Me.ColumnID_TbHokms = MyBase.Columns("ID_TbHokms")
            Me.ColumnMabna = MyBase.Columns("Mabna")
            Me.ColumnID_Log_TbHBedehiKosor = MyBase.Columns("ID_Log_TbHBedehiKosor")
            Me.ColumnSahm_Mostakhdem = MyBase.Columns("Sahm_Mostakhdem")
            Me.Columnsal = MyBase.Columns("sal")
            Me.Columnmah = MyBase.Columns("mah")
            Me.Columnroz = MyBase.Columns("roz")
            Me.ColumnType_Bedhi = MyBase.Columns("Type_Bedhi")
            Me.ColumnTedadGhest = MyBase.Columns("TedadGhest")
            Me.ColumnFiGhest = MyBase.Columns("FiGhest")
            Me.ColumnName = MyBase.Columns("Name")
            Me.ColumnFamily = MyBase.Columns("Family")
            Me.ColumnCode = MyBase.Columns("Code")
            Me.ColumnNFather = MyBase.Columns("NFather")
            Me.ColumnCMeli = MyBase.Columns("CMeli")
            Me.ColumnShSh = MyBase.Columns("ShSh")
            Me.ColumnShMostakhdem = MyBase.Columns("ShMostakhdem")
            Me.ColumnDtBorn = MyBase.Columns("DtBorn")
            Me.Columnmadrak = MyBase.Columns("madrak")
            Me.ColumnReshte_Madrak = MyBase.Columns("Reshte_Madrak")
            Me.ColumnTypeEstekhdam = MyBase.Columns("TypeEstekhdam")
            Me.ColumnMSodor = MyBase.Columns("MSodor")
            Me.ColumnDtEjra = MyBase.Columns("DtEjra")
            Me.ColumnDtSodor = MyBase.Columns("DtSodor")
            Me.ColumnGoroh = MyBase.Columns("Goroh")
            Me.ColumnSn_HBedehiKosor = MyBase.Columns("Sn_HBedehiKosor")
            Me.ColumnDt_HBedehiKosor = MyBase.Columns("Dt_HBedehiKosor")
            Me.ColumnDtSodor_HBedehiKosor = MyBase.Columns("DtSodor_HBedehiKosor")
            Me.ColumnSnHokm = MyBase.Columns("SnHokm")
            Me.ColumnDtStart = MyBase.Columns("DtStart")
            Me.ColumnDtEnd = MyBase.Columns("DtEnd")
            Me.ColumnID_TbDBedehiKosor = MyBase.Columns("ID_TbDBedehiKosor")
            Me.ColumnSharhe = MyBase.Columns("Sharhe")
            Me.Columnsal_TbDBedehiKosor = MyBase.Columns("sal_TbDBedehiKosor")
            Me.Columnmah_TbDBedehiKosor = MyBase.Columns("mah_TbDBedehiKosor")
            Me.Columnroz_TbDBedehiKosor = MyBase.Columns("roz_TbDBedehiKosor")
            Me.ColumnType = MyBase.Columns("Type")
            Me.ColumnDt_Register = MyBase.Columns("Dt_Register")
            Me.ColumnID_Log_TbDBedehiKosor = MyBase.Columns("ID_Log_TbDBedehiKosor")
            Me.ColumnSn_Govahi = MyBase.Columns("Sn_Govahi")
            Me.ColumnDt_Sodor_Govahi = MyBase.Columns("Dt_Sodor_Govahi")
            Me.ColumnMaghta = MyBase.Columns("Maghta")
            Me.ColumnDt = MyBase.Columns("Dt")
            Me.ColumnSn = MyBase.Columns("Sn")
            Me.ColumnModir = MyBase.Columns("Modir")
            Me.ColumnPostModir = MyBase.Columns("PostModir")
            Me.ColumnNoskhe = MyBase.Columns("Noskhe")
            Me.ColumnPaye = MyBase.Columns("Paye")
            Me.columnFor_TypeBedehi = MyBase.Columns("For_TypeBedehi")
            Me.columnSum_Fi_Hokm = MyBase.Columns("Sum_Fi_Hokm")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.ColumnID_TbHBedehiKosor = New Global.System.Data.DataColumn("ID_TbHBedehiKosor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnID_TbHBedehiKosor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnID_TbHBedehiKosor")
            Me.ColumnID_TbHBedehiKosor.ExtendedProperties.Add("Generator_UserColumnName", "ID_TbHBedehiKosor")
            MyBase.Columns.Add(Me.ColumnID_TbHBedehiKosor)
            Me.ColumnID_TBPrs = New Global.System.Data.DataColumn("ID_TBPrs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnID_TBPrs.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnID_TBPrs")
            Me.ColumnID_TBPrs.ExtendedProperties.Add("Generator_UserColumnName", "ID_TBPrs")
            MyBase.Columns.Add(Me.ColumnID_TBPrs)
            Me.ColumnID_TbHokms = New Global.System.Data.DataColumn("ID_TbHokms", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnID_TbHokms.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnID_TbHokms")
            Me.ColumnID_TbHokms.ExtendedProperties.Add("Generator_UserColumnName", "ID_TbHokms")
            MyBase.Columns.Add(Me.ColumnID_TbHokms)
            Me.ColumnMabna = New Global.System.Data.DataColumn("Mabna", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMabna.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMabna")
            Me.ColumnMabna.ExtendedProperties.Add("Generator_UserColumnName", "Mabna")
            MyBase.Columns.Add(Me.ColumnMabna)
            Me.ColumnID_Log_TbHBedehiKosor = New Global.System.Data.DataColumn("ID_Log_TbHBedehiKosor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnID_Log_TbHBedehiKosor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnID_Log_TbHBedehiKosor")
            Me.ColumnID_Log_TbHBedehiKosor.ExtendedProperties.Add("Generator_UserColumnName", "ID_Log_TbHBedehiKosor")
            MyBase.Columns.Add(Me.ColumnID_Log_TbHBedehiKosor)
            Me.ColumnSahm_Mostakhdem = New Global.System.Data.DataColumn("Sahm_Mostakhdem", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSahm_Mostakhdem.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSahm_Mostakhdem")
            Me.ColumnSahm_Mostakhdem.ExtendedProperties.Add("Generator_UserColumnName", "Sahm_Mostakhdem")
            MyBase.Columns.Add(Me.ColumnSahm_Mostakhdem)
            Me.Columnsal = New Global.System.Data.DataColumn("sal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columnsal.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "Columnsal")
            Me.Columnsal.ExtendedProperties.Add("Generator_UserColumnName", "sal")
            MyBase.Columns.Add(Me.Columnsal)
            Me.Columnmah = New Global.System.Data.DataColumn("mah", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columnmah.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "Columnmah")
            Me.Columnmah.ExtendedProperties.Add("Generator_UserColumnName", "mah")
            MyBase.Columns.Add(Me.Columnmah)
            Me.Columnroz = New Global.System.Data.DataColumn("roz", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columnroz.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "Columnroz")
            Me.Columnroz.ExtendedProperties.Add("Generator_UserColumnName", "roz")
            MyBase.Columns.Add(Me.Columnroz)
            Me.ColumnType_Bedhi = New Global.System.Data.DataColumn("Type_Bedhi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnType_Bedhi.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnType_Bedhi")
            Me.ColumnType_Bedhi.ExtendedProperties.Add("Generator_UserColumnName", "Type_Bedhi")
            MyBase.Columns.Add(Me.ColumnType_Bedhi)
            Me.ColumnTedadGhest = New Global.System.Data.DataColumn("TedadGhest", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnTedadGhest.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnTedadGhest")
            Me.ColumnTedadGhest.ExtendedProperties.Add("Generator_UserColumnName", "TedadGhest")
            MyBase.Columns.Add(Me.ColumnTedadGhest)
            Me.ColumnFiGhest = New Global.System.Data.DataColumn("FiGhest", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFiGhest.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFiGhest")
            Me.ColumnFiGhest.ExtendedProperties.Add("Generator_UserColumnName", "FiGhest")
            MyBase.Columns.Add(Me.ColumnFiGhest)
            Me.ColumnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnName.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnName")
            Me.ColumnName.ExtendedProperties.Add("Generator_UserColumnName", "Name")
            MyBase.Columns.Add(Me.ColumnName)
            Me.ColumnFamily = New Global.System.Data.DataColumn("Family", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFamily.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFamily")
            Me.ColumnFamily.ExtendedProperties.Add("Generator_UserColumnName", "Family")
            MyBase.Columns.Add(Me.ColumnFamily)
            Me.ColumnCode = New Global.System.Data.DataColumn("Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnCode.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnCode")
            Me.ColumnCode.ExtendedProperties.Add("Generator_UserColumnName", "Code")
            MyBase.Columns.Add(Me.ColumnCode)
            Me.ColumnNFather = New Global.System.Data.DataColumn("NFather", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnNFather.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnNFather")
            Me.ColumnNFather.ExtendedProperties.Add("Generator_UserColumnName", "NFather")
            MyBase.Columns.Add(Me.ColumnNFather)
            Me.ColumnCMeli = New Global.System.Data.DataColumn("CMeli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnCMeli.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnCMeli")
            Me.ColumnCMeli.ExtendedProperties.Add("Generator_UserColumnName", "CMeli")
            MyBase.Columns.Add(Me.ColumnCMeli)
            Me.ColumnShSh = New Global.System.Data.DataColumn("ShSh", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnShSh.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnShSh")
            Me.ColumnShSh.ExtendedProperties.Add("Generator_UserColumnName", "ShSh")
            MyBase.Columns.Add(Me.ColumnShSh)
            Me.ColumnShMostakhdem = New Global.System.Data.DataColumn("ShMostakhdem", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnShMostakhdem.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnShMostakhdem")
            Me.ColumnShMostakhdem.ExtendedProperties.Add("Generator_UserColumnName", "ShMostakhdem")
            MyBase.Columns.Add(Me.ColumnShMostakhdem)
            Me.ColumnDtBorn = New Global.System.Data.DataColumn("DtBorn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtBorn.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtBorn")
            Me.ColumnDtBorn.ExtendedProperties.Add("Generator_UserColumnName", "DtBorn")
            MyBase.Columns.Add(Me.ColumnDtBorn)
            Me.Columnmadrak = New Global.System.Data.DataColumn("madrak", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columnmadrak.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "Columnmadrak")
            Me.Columnmadrak.ExtendedProperties.Add("Generator_UserColumnName", "madrak")
            MyBase.Columns.Add(Me.Columnmadrak)
            Me.ColumnReshte_Madrak = New Global.System.Data.DataColumn("Reshte_Madrak", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnReshte_Madrak.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnReshte_Madrak")
            Me.ColumnReshte_Madrak.ExtendedProperties.Add("Generator_UserColumnName", "Reshte_Madrak")
            MyBase.Columns.Add(Me.ColumnReshte_Madrak)
            Me.ColumnTypeEstekhdam = New Global.System.Data.DataColumn("TypeEstekhdam", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnTypeEstekhdam.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnTypeEstekhdam")
            Me.ColumnTypeEstekhdam.ExtendedProperties.Add("Generator_UserColumnName", "TypeEstekhdam")
            MyBase.Columns.Add(Me.ColumnTypeEstekhdam)
            Me.ColumnMSodor = New Global.System.Data.DataColumn("MSodor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMSodor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMSodor")
            Me.ColumnMSodor.ExtendedProperties.Add("Generator_UserColumnName", "MSodor")
            MyBase.Columns.Add(Me.ColumnMSodor)
            Me.ColumnDtEjra = New Global.System.Data.DataColumn("DtEjra", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtEjra.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtEjra")
            Me.ColumnDtEjra.ExtendedProperties.Add("Generator_UserColumnName", "DtEjra")
            MyBase.Columns.Add(Me.ColumnDtEjra)
            Me.ColumnDtSodor = New Global.System.Data.DataColumn("DtSodor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtSodor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtSodor")
            Me.ColumnDtSodor.ExtendedProperties.Add("Generator_UserColumnName", "DtSodor")
            MyBase.Columns.Add(Me.ColumnDtSodor)
            Me.ColumnGoroh = New Global.System.Data.DataColumn("Goroh", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnGoroh.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnGoroh")
            Me.ColumnGoroh.ExtendedProperties.Add("Generator_UserColumnName", "Goroh")
            MyBase.Columns.Add(Me.ColumnGoroh)
            Me.ColumnSn_HBedehiKosor = New Global.System.Data.DataColumn("Sn_HBedehiKosor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSn_HBedehiKosor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSn_HBedehiKosor")
            Me.ColumnSn_HBedehiKosor.ExtendedProperties.Add("Generator_UserColumnName", "Sn_HBedehiKosor")
            MyBase.Columns.Add(Me.ColumnSn_HBedehiKosor)
            Me.ColumnDt_HBedehiKosor = New Global.System.Data.DataColumn("Dt_HBedehiKosor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDt_HBedehiKosor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDt_HBedehiKosor")
            Me.ColumnDt_HBedehiKosor.ExtendedProperties.Add("Generator_UserColumnName", "Dt_HBedehiKosor")
            MyBase.Columns.Add(Me.ColumnDt_HBedehiKosor)
            Me.ColumnDtSodor_HBedehiKosor = New Global.System.Data.DataColumn("DtSodor_HBedehiKosor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtSodor_HBedehiKosor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtSodor_HBedehiKosor")
            Me.ColumnDtSodor_HBedehiKosor.ExtendedProperties.Add("Generator_UserColumnName", "DtSodor_HBedehiKosor")
            MyBase.Columns.Add(Me.ColumnDtSodor_HBedehiKosor)
            Me.ColumnSnHokm = New Global.System.Data.DataColumn("SnHokm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSnHokm.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSnHokm")
            Me.ColumnSnHokm.ExtendedProperties.Add("Generator_UserColumnName", "SnHokm")
            MyBase.Columns.Add(Me.ColumnSnHokm)
            Me.ColumnDtStart = New Global.System.Data.DataColumn("DtStart", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtStart.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtStart")
            Me.ColumnDtStart.ExtendedProperties.Add("Generator_UserColumnName", "DtStart")
            MyBase.Columns.Add(Me.ColumnDtStart)
            Me.ColumnDtEnd = New Global.System.Data.DataColumn("DtEnd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtEnd.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtEnd")
            Me.ColumnDtEnd.ExtendedProperties.Add("Generator_UserColumnName", "DtEnd")
            MyBase.Columns.Add(Me.ColumnDtEnd)
            Me.ColumnID_TbDBedehiKosor = New Global.System.Data.DataColumn("ID_TbDBedehiKosor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnID_TbDBedehiKosor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnID_TbDBedehiKosor")
            Me.ColumnID_TbDBedehiKosor.ExtendedProperties.Add("Generator_UserColumnName", "ID_TbDBedehiKosor")
            MyBase.Columns.Add(Me.ColumnID_TbDBedehiKosor)
            Me.ColumnSharhe = New Global.System.Data.DataColumn("Sharhe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSharhe.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSharhe")
            Me.ColumnSharhe.ExtendedProperties.Add("Generator_UserColumnName", "Sharhe")
            MyBase.Columns.Add(Me.ColumnSharhe)
            Me.Columnsal_TbDBedehiKosor = New Global.System.Data.DataColumn("sal_TbDBedehiKosor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columnsal_TbDBedehiKosor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "Columnsal_TbDBedehiKosor")
            Me.Columnsal_TbDBedehiKosor.ExtendedProperties.Add("Generator_UserColumnName", "sal_TbDBedehiKosor")
            MyBase.Columns.Add(Me.Columnsal_TbDBedehiKosor)
            Me.Columnmah_TbDBedehiKosor = New Global.System.Data.DataColumn("mah_TbDBedehiKosor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columnmah_TbDBedehiKosor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "Columnmah_TbDBedehiKosor")
            Me.Columnmah_TbDBedehiKosor.ExtendedProperties.Add("Generator_UserColumnName", "mah_TbDBedehiKosor")
            MyBase.Columns.Add(Me.Columnmah_TbDBedehiKosor)
            Me.Columnroz_TbDBedehiKosor = New Global.System.Data.DataColumn("roz_TbDBedehiKosor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columnroz_TbDBedehiKosor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "Columnroz_TbDBedehiKosor")
            Me.Columnroz_TbDBedehiKosor.ExtendedProperties.Add("Generator_UserColumnName", "roz_TbDBedehiKosor")
            MyBase.Columns.Add(Me.Columnroz_TbDBedehiKosor)
            Me.ColumnType = New Global.System.Data.DataColumn("Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnType.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnType")
            Me.ColumnType.ExtendedProperties.Add("Generator_UserColumnName", "Type")
            MyBase.Columns.Add(Me.ColumnType)
            Me.ColumnDt_Register = New Global.System.Data.DataColumn("Dt_Register", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDt_Register.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDt_Register")
            Me.ColumnDt_Register.ExtendedProperties.Add("Generator_UserColumnName", "Dt_Register")
            MyBase.Columns.Add(Me.ColumnDt_Register)
            Me.ColumnID_Log_TbDBedehiKosor = New Global.System.Data.DataColumn("ID_Log_TbDBedehiKosor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnID_Log_TbDBedehiKosor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnID_Log_TbDBedehiKosor")
            Me.ColumnID_Log_TbDBedehiKosor.ExtendedProperties.Add("Generator_UserColumnName", "ID_Log_TbDBedehiKosor")
            MyBase.Columns.Add(Me.ColumnID_Log_TbDBedehiKosor)
            Me.ColumnSn_Govahi = New Global.System.Data.DataColumn("Sn_Govahi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSn_Govahi.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSn_Govahi")
            Me.ColumnSn_Govahi.ExtendedProperties.Add("Generator_UserColumnName", "Sn_Govahi")
            MyBase.Columns.Add(Me.ColumnSn_Govahi)
            Me.ColumnDt_Sodor_Govahi = New Global.System.Data.DataColumn("Dt_Sodor_Govahi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDt_Sodor_Govahi.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDt_Sodor_Govahi")
            Me.ColumnDt_Sodor_Govahi.ExtendedProperties.Add("Generator_UserColumnName", "Dt_Sodor_Govahi")
            MyBase.Columns.Add(Me.ColumnDt_Sodor_Govahi)
            Me.ColumnMaghta = New Global.System.Data.DataColumn("Maghta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMaghta.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMaghta")
            Me.ColumnMaghta.ExtendedProperties.Add("Generator_UserColumnName", "Maghta")
            MyBase.Columns.Add(Me.ColumnMaghta)
            Me.ColumnDt = New Global.System.Data.DataColumn("Dt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDt.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDt")
            Me.ColumnDt.ExtendedProperties.Add("Generator_UserColumnName", "Dt")
            MyBase.Columns.Add(Me.ColumnDt)
            Me.ColumnSn = New Global.System.Data.DataColumn("Sn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSn.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSn")
            Me.ColumnSn.ExtendedProperties.Add("Generator_UserColumnName", "Sn")
            MyBase.Columns.Add(Me.ColumnSn)
            Me.ColumnModir = New Global.System.Data.DataColumn("Modir", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnModir.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnModir")
            Me.ColumnModir.ExtendedProperties.Add("Generator_UserColumnName", "Modir")
            MyBase.Columns.Add(Me.ColumnModir)
            Me.ColumnPostModir = New Global.System.Data.DataColumn("PostModir", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnPostModir.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnPostModir")
            Me.ColumnPostModir.ExtendedProperties.Add("Generator_UserColumnName", "PostModir")
            MyBase.Columns.Add(Me.ColumnPostModir)
            Me.ColumnNoskhe = New Global.System.Data.DataColumn("Noskhe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnNoskhe.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnNoskhe")
            Me.ColumnNoskhe.ExtendedProperties.Add("Generator_UserColumnName", "Noskhe")
            MyBase.Columns.Add(Me.ColumnNoskhe)
            Me.ColumnPaye = New Global.System.Data.DataColumn("Paye", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnPaye.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnPaye")
            Me.ColumnPaye.ExtendedProperties.Add("Generator_UserColumnName", "Paye")
            MyBase.Columns.Add(Me.ColumnPaye)
            Me.columnFor_TypeBedehi = New Global.System.Data.DataColumn("For_TypeBedehi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFor_TypeBedehi)
            Me.columnSum_Fi_Hokm = New Global.System.Data.DataColumn("Sum_Fi_Hokm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSum_Fi_Hokm)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTbPishBedehiOkosorRow() As TbPishBedehiOkosorRow
            Return CType(Me.NewRow,TbPishBedehiOkosorRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TbPishBedehiOkosorRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TbPishBedehiOkosorRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent TbPishBedehiOkosorRowChanged(Me, New TbPishBedehiOkosorRowChangeEvent(CType(e.Row,TbPishBedehiOkosorRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent TbPishBedehiOkosorRowChanging(Me, New TbPishBedehiOkosorRowChangeEvent(CType(e.Row,TbPishBedehiOkosorRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent TbPishBedehiOkosorRowDeleted(Me, New TbPishBedehiOkosorRowChangeEvent(CType(e.Row,TbPishBedehiOkosorRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent TbPishBedehiOkosorRowDeleting(Me, New TbPishBedehiOkosorRowChangeEvent(CType(e.Row,TbPishBedehiOkosorRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTbPishBedehiOkosorRow(ByVal row As TbPishBedehiOkosorRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DsPishBedehiOKosor = New DsPishBedehiOKosor()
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
            attribute2.FixedValue = "TbPishBedehiOkosorDataTable"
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
    Public Class TbPishBedehiOkosorRow
        Inherits Global.System.Data.DataRow
        
        Private tableTbPishBedehiOkosor As TbPishBedehiOkosorDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTbPishBedehiOkosor = CType(Me.Table,TbPishBedehiOkosorDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbHBedehiKosor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.ID_TbHBedehiKosorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbHBedehiKosor' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.ID_TbHBedehiKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TBPrs() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.ID_TBPrsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TBPrs' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.ID_TBPrsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbHokms() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.ID_TbHokmsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbHokms' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.ID_TbHokmsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mabna() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.MabnaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mabna' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.MabnaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_Log_TbHBedehiKosor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.ID_Log_TbHBedehiKosorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_Log_TbHBedehiKosor' in table 'TbPishBedehiOkosor' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.ID_Log_TbHBedehiKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sahm_Mostakhdem() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.Sahm_MostakhdemColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sahm_Mostakhdem' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.Sahm_MostakhdemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sal() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.salColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sal' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.salColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mah() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.mahColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mah' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.mahColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property roz() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.rozColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'roz' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.rozColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Type_Bedhi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.Type_BedhiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Type_Bedhi' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.Type_BedhiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TedadGhest() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.TedadGhestColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TedadGhest' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.TedadGhestColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FiGhest() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.FiGhestColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FiGhest' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.FiGhestColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Family() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.FamilyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Family' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.FamilyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Code() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Code' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.CodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NFather() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.NFatherColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NFather' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.NFatherColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CMeli() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.CMeliColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CMeli' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.CMeliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShSh() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.ShShColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShSh' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.ShShColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShMostakhdem() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.ShMostakhdemColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShMostakhdem' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.ShMostakhdemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtBorn() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.DtBornColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtBorn' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.DtBornColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property madrak() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.madrakColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'madrak' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.madrakColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Reshte_Madrak() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.Reshte_MadrakColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Reshte_Madrak' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.Reshte_MadrakColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TypeEstekhdam() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.TypeEstekhdamColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TypeEstekhdam' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.TypeEstekhdamColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MSodor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.MSodorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MSodor' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.MSodorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtEjra() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.DtEjraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtEjra' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.DtEjraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtSodor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.DtSodorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtSodor' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.DtSodorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Goroh() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.GorohColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Goroh' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.GorohColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sn_HBedehiKosor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.Sn_HBedehiKosorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sn_HBedehiKosor' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.Sn_HBedehiKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dt_HBedehiKosor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.Dt_HBedehiKosorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dt_HBedehiKosor' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.Dt_HBedehiKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtSodor_HBedehiKosor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.DtSodor_HBedehiKosorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtSodor_HBedehiKosor' in table 'TbPishBedehiOkosor' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.DtSodor_HBedehiKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SnHokm() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.SnHokmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SnHokm' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.SnHokmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtStart() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.DtStartColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtStart' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.DtStartColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtEnd() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.DtEndColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtEnd' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.DtEndColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbDBedehiKosor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.ID_TbDBedehiKosorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbDBedehiKosor' in table 'TbPishBedehiOkosor' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.ID_TbDBedehiKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sharhe() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.SharheColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sharhe' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.SharheColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sal_TbDBedehiKosor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.sal_TbDBedehiKosorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sal_TbDBedehiKosor' in table 'TbPishBedehiOkosor' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.sal_TbDBedehiKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mah_TbDBedehiKosor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.mah_TbDBedehiKosorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mah_TbDBedehiKosor' in table 'TbPishBedehiOkosor' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.mah_TbDBedehiKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property roz_TbDBedehiKosor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.roz_TbDBedehiKosorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'roz_TbDBedehiKosor' in table 'TbPishBedehiOkosor' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.roz_TbDBedehiKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Type' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dt_Register() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.Dt_RegisterColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dt_Register' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.Dt_RegisterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_Log_TbDBedehiKosor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.ID_Log_TbDBedehiKosorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_Log_TbDBedehiKosor' in table 'TbPishBedehiOkosor' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.ID_Log_TbDBedehiKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sn_Govahi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.Sn_GovahiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sn_Govahi' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.Sn_GovahiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dt_Sodor_Govahi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.Dt_Sodor_GovahiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dt_Sodor_Govahi' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.Dt_Sodor_GovahiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Maghta() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.MaghtaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Maghta' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.MaghtaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dt() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.DtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dt' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.DtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sn() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.SnColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sn' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.SnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Modir() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.ModirColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Modir' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.ModirColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PostModir() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.PostModirColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PostModir' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.PostModirColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Noskhe() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.NoskheColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Noskhe' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.NoskheColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Paye() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.PayeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Paye' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.PayeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property For_TypeBedehi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.For_TypeBedehiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'For_TypeBedehi' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.For_TypeBedehiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sum_Fi_Hokm() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbPishBedehiOkosor.Sum_Fi_HokmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sum_Fi_Hokm' in table 'TbPishBedehiOkosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPishBedehiOkosor.Sum_Fi_HokmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbHBedehiKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.ID_TbHBedehiKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbHBedehiKosorNull()
            Me(Me.tableTbPishBedehiOkosor.ID_TbHBedehiKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TBPrsNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.ID_TBPrsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TBPrsNull()
            Me(Me.tableTbPishBedehiOkosor.ID_TBPrsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbHokmsNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.ID_TbHokmsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbHokmsNull()
            Me(Me.tableTbPishBedehiOkosor.ID_TbHokmsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMabnaNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.MabnaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMabnaNull()
            Me(Me.tableTbPishBedehiOkosor.MabnaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_Log_TbHBedehiKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.ID_Log_TbHBedehiKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_Log_TbHBedehiKosorNull()
            Me(Me.tableTbPishBedehiOkosor.ID_Log_TbHBedehiKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSahm_MostakhdemNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.Sahm_MostakhdemColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSahm_MostakhdemNull()
            Me(Me.tableTbPishBedehiOkosor.Sahm_MostakhdemColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssalNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.salColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsalNull()
            Me(Me.tableTbPishBedehiOkosor.salColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmahNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.mahColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmahNull()
            Me(Me.tableTbPishBedehiOkosor.mahColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsrozNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.rozColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetrozNull()
            Me(Me.tableTbPishBedehiOkosor.rozColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsType_BedhiNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.Type_BedhiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetType_BedhiNull()
            Me(Me.tableTbPishBedehiOkosor.Type_BedhiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTedadGhestNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.TedadGhestColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTedadGhestNull()
            Me(Me.tableTbPishBedehiOkosor.TedadGhestColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFiGhestNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.FiGhestColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFiGhestNull()
            Me(Me.tableTbPishBedehiOkosor.FiGhestColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableTbPishBedehiOkosor.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFamilyNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.FamilyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFamilyNull()
            Me(Me.tableTbPishBedehiOkosor.FamilyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodeNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.CodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodeNull()
            Me(Me.tableTbPishBedehiOkosor.CodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNFatherNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.NFatherColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNFatherNull()
            Me(Me.tableTbPishBedehiOkosor.NFatherColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCMeliNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.CMeliColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCMeliNull()
            Me(Me.tableTbPishBedehiOkosor.CMeliColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShShNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.ShShColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShShNull()
            Me(Me.tableTbPishBedehiOkosor.ShShColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShMostakhdemNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.ShMostakhdemColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShMostakhdemNull()
            Me(Me.tableTbPishBedehiOkosor.ShMostakhdemColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtBornNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.DtBornColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtBornNull()
            Me(Me.tableTbPishBedehiOkosor.DtBornColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmadrakNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.madrakColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmadrakNull()
            Me(Me.tableTbPishBedehiOkosor.madrakColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReshte_MadrakNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.Reshte_MadrakColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReshte_MadrakNull()
            Me(Me.tableTbPishBedehiOkosor.Reshte_MadrakColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeEstekhdamNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.TypeEstekhdamColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeEstekhdamNull()
            Me(Me.tableTbPishBedehiOkosor.TypeEstekhdamColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMSodorNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.MSodorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMSodorNull()
            Me(Me.tableTbPishBedehiOkosor.MSodorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtEjraNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.DtEjraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtEjraNull()
            Me(Me.tableTbPishBedehiOkosor.DtEjraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtSodorNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.DtSodorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtSodorNull()
            Me(Me.tableTbPishBedehiOkosor.DtSodorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGorohNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.GorohColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGorohNull()
            Me(Me.tableTbPishBedehiOkosor.GorohColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSn_HBedehiKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.Sn_HBedehiKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSn_HBedehiKosorNull()
            Me(Me.tableTbPishBedehiOkosor.Sn_HBedehiKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDt_HBedehiKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.Dt_HBedehiKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDt_HBedehiKosorNull()
            Me(Me.tableTbPishBedehiOkosor.Dt_HBedehiKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtSodor_HBedehiKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.DtSodor_HBedehiKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtSodor_HBedehiKosorNull()
            Me(Me.tableTbPishBedehiOkosor.DtSodor_HBedehiKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSnHokmNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.SnHokmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSnHokmNull()
            Me(Me.tableTbPishBedehiOkosor.SnHokmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtStartNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.DtStartColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtStartNull()
            Me(Me.tableTbPishBedehiOkosor.DtStartColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtEndNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.DtEndColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtEndNull()
            Me(Me.tableTbPishBedehiOkosor.DtEndColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbDBedehiKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.ID_TbDBedehiKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbDBedehiKosorNull()
            Me(Me.tableTbPishBedehiOkosor.ID_TbDBedehiKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSharheNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.SharheColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSharheNull()
            Me(Me.tableTbPishBedehiOkosor.SharheColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Issal_TbDBedehiKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.sal_TbDBedehiKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setsal_TbDBedehiKosorNull()
            Me(Me.tableTbPishBedehiOkosor.sal_TbDBedehiKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismah_TbDBedehiKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.mah_TbDBedehiKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmah_TbDBedehiKosorNull()
            Me(Me.tableTbPishBedehiOkosor.mah_TbDBedehiKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isroz_TbDBedehiKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.roz_TbDBedehiKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setroz_TbDBedehiKosorNull()
            Me(Me.tableTbPishBedehiOkosor.roz_TbDBedehiKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.TypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeNull()
            Me(Me.tableTbPishBedehiOkosor.TypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDt_RegisterNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.Dt_RegisterColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDt_RegisterNull()
            Me(Me.tableTbPishBedehiOkosor.Dt_RegisterColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_Log_TbDBedehiKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.ID_Log_TbDBedehiKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_Log_TbDBedehiKosorNull()
            Me(Me.tableTbPishBedehiOkosor.ID_Log_TbDBedehiKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSn_GovahiNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.Sn_GovahiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSn_GovahiNull()
            Me(Me.tableTbPishBedehiOkosor.Sn_GovahiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDt_Sodor_GovahiNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.Dt_Sodor_GovahiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDt_Sodor_GovahiNull()
            Me(Me.tableTbPishBedehiOkosor.Dt_Sodor_GovahiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaghtaNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.MaghtaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaghtaNull()
            Me(Me.tableTbPishBedehiOkosor.MaghtaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.DtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtNull()
            Me(Me.tableTbPishBedehiOkosor.DtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSnNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.SnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSnNull()
            Me(Me.tableTbPishBedehiOkosor.SnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsModirNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.ModirColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetModirNull()
            Me(Me.tableTbPishBedehiOkosor.ModirColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPostModirNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.PostModirColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPostModirNull()
            Me(Me.tableTbPishBedehiOkosor.PostModirColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoskheNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.NoskheColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoskheNull()
            Me(Me.tableTbPishBedehiOkosor.NoskheColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPayeNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.PayeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPayeNull()
            Me(Me.tableTbPishBedehiOkosor.PayeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFor_TypeBedehiNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.For_TypeBedehiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFor_TypeBedehiNull()
            Me(Me.tableTbPishBedehiOkosor.For_TypeBedehiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSum_Fi_HokmNull() As Boolean
            Return Me.IsNull(Me.tableTbPishBedehiOkosor.Sum_Fi_HokmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSum_Fi_HokmNull()
            Me(Me.tableTbPishBedehiOkosor.Sum_Fi_HokmColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TbPishBedehiOkosorRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TbPishBedehiOkosorRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TbPishBedehiOkosorRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As TbPishBedehiOkosorRow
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
