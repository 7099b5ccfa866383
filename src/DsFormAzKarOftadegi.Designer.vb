'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DsFormAzKarOftadegi"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class DsFormAzKarOftadegi
    Inherits Global.System.Data.DataSet
    
    Private tableTbHFormAzKarOftadegi As TbHFormAzKarOftadegiDataTable
    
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
            If (Not (ds.Tables("TbHFormAzKarOftadegi")) Is Nothing) Then
                MyBase.Tables.Add(New TbHFormAzKarOftadegiDataTable(ds.Tables("TbHFormAzKarOftadegi")))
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
    Public ReadOnly Property TbHFormAzKarOftadegi() As TbHFormAzKarOftadegiDataTable
        Get
            Return Me.tableTbHFormAzKarOftadegi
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
        Dim cln As DsFormAzKarOftadegi = CType(MyBase.Clone,DsFormAzKarOftadegi)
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
            If (Not (ds.Tables("TbHFormAzKarOftadegi")) Is Nothing) Then
                MyBase.Tables.Add(New TbHFormAzKarOftadegiDataTable(ds.Tables("TbHFormAzKarOftadegi")))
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
        Me.tableTbHFormAzKarOftadegi = CType(MyBase.Tables("TbHFormAzKarOftadegi"),TbHFormAzKarOftadegiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTbHFormAzKarOftadegi) Is Nothing) Then
                Me.tableTbHFormAzKarOftadegi.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DsFormAzKarOftadegi"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DsFormAzKarOftadegi.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableTbHFormAzKarOftadegi = New TbHFormAzKarOftadegiDataTable()
        MyBase.Tables.Add(Me.tableTbHFormAzKarOftadegi)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTbHFormAzKarOftadegi() As Boolean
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
        Dim ds As DsFormAzKarOftadegi = New DsFormAzKarOftadegi()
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
    
    Public Delegate Sub TbHFormAzKarOftadegiRowChangeEventHandler(ByVal sender As Object, ByVal e As TbHFormAzKarOftadegiRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class TbHFormAzKarOftadegiDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID_TbHFormAzKarOftadegi As Global.System.Data.DataColumn
        
        Private columnDtEjra_TbHFormAzKarOftadegi As Global.System.Data.DataColumn
        
        Private columnID_TbPrs As Global.System.Data.DataColumn
        
        Private columnSnForm_TbHFormAzKarOftadegi As Global.System.Data.DataColumn
        
        Private columnDtForm_TbHFormAzKarOftadegi As Global.System.Data.DataColumn
        
        Private columnTedadOlad_TbHFormAzKarOftadegi As Global.System.Data.DataColumn
        
        Private columnName_TbHFormAzKarOftadegi As Global.System.Data.DataColumn
        
        Private columnYearKhedmat_TbHFormAzKarOftadegi As Global.System.Data.DataColumn
        
        Private columnMonthKhedmat_TbHFormAzKarOftadegi As Global.System.Data.DataColumn
        
        Private columnDayKhedmat_TbHFormAzKarOftadegi As Global.System.Data.DataColumn
        
        Private columnFamily_TbHFormAzKarOftadegi As Global.System.Data.DataColumn
        
        Private columnNFather_TbHFormAzKarOftadegi As Global.System.Data.DataColumn
        
        Private columnShSh_TbHFormAzKarOftadegi As Global.System.Data.DataColumn
        
        Private columnDtBorn_TbHFormAzKarOftadegi As Global.System.Data.DataColumn
        
        Private columnStatusTaahol_TbHFormAzKarOftadegi As Global.System.Data.DataColumn
        
        Private columnAddress_TbHFormAzKarOftadegi As Global.System.Data.DataColumn
        
        Private columnNamePost_TbHFormAzKarOftadegi As Global.System.Data.DataColumn
        
        Private columnTypeMade_TbHFormAzKarOftadegi As Global.System.Data.DataColumn
        
        Private columnCmeli_TbHFormAzKarOftadegi As Global.System.Data.DataColumn
        
        Private columnName_TypeBimari_TbHFormAzKarOftadegi As Global.System.Data.DataColumn
        
        Private columnDtBimari_TbHFormAzKarOftadegi As Global.System.Data.DataColumn
        
        Private columnName_TypeNazarShoraieOstan_TbHFormAzKarOftadegi As Global.System.Data.DataColumn
        
        Private columnName_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi As Global.System.Data.DataColumn
        
        Private columnEstehghaghi_TbHFormAzKarOftadegi As Global.System.Data.DataColumn
        
        Private columnEstelagi_TbHFormAzKarOftadegi As Global.System.Data.DataColumn
        
        Private columnBedonHoghogh_TbHFormAzKarOftadegi As Global.System.Data.DataColumn
        
        Private columnSumHokm_TbHFormAzKarOftadegi As Global.System.Data.DataColumn
        
        Private columnNoskhe As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TbHFormAzKarOftadegi"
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
        Public ReadOnly Property ID_TbHFormAzKarOftadegiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_TbHFormAzKarOftadegi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtEjra_TbHFormAzKarOftadegiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDtEjra_TbHFormAzKarOftadegi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_TbPrsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_TbPrs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SnForm_TbHFormAzKarOftadegiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSnForm_TbHFormAzKarOftadegi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtForm_TbHFormAzKarOftadegiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDtForm_TbHFormAzKarOftadegi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TedadOlad_TbHFormAzKarOftadegiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTedadOlad_TbHFormAzKarOftadegi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Name_TbHFormAzKarOftadegiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName_TbHFormAzKarOftadegi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property YearKhedmat_TbHFormAzKarOftadegiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYearKhedmat_TbHFormAzKarOftadegi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MonthKhedmat_TbHFormAzKarOftadegiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMonthKhedmat_TbHFormAzKarOftadegi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DayKhedmat_TbHFormAzKarOftadegiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDayKhedmat_TbHFormAzKarOftadegi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Family_TbHFormAzKarOftadegiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFamily_TbHFormAzKarOftadegi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NFather_TbHFormAzKarOftadegiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNFather_TbHFormAzKarOftadegi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShSh_TbHFormAzKarOftadegiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShSh_TbHFormAzKarOftadegi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtBorn_TbHFormAzKarOftadegiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDtBorn_TbHFormAzKarOftadegi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StatusTaahol_TbHFormAzKarOftadegiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatusTaahol_TbHFormAzKarOftadegi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Address_TbHFormAzKarOftadegiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress_TbHFormAzKarOftadegi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NamePost_TbHFormAzKarOftadegiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNamePost_TbHFormAzKarOftadegi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TypeMade_TbHFormAzKarOftadegiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTypeMade_TbHFormAzKarOftadegi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Cmeli_TbHFormAzKarOftadegiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCmeli_TbHFormAzKarOftadegi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Name_TypeBimari_TbHFormAzKarOftadegiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName_TypeBimari_TbHFormAzKarOftadegi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtBimari_TbHFormAzKarOftadegiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDtBimari_TbHFormAzKarOftadegi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName_TypeNazarShoraieOstan_TbHFormAzKarOftadegi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Estehghaghi_TbHFormAzKarOftadegiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEstehghaghi_TbHFormAzKarOftadegi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Estelagi_TbHFormAzKarOftadegiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEstelagi_TbHFormAzKarOftadegi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BedonHoghogh_TbHFormAzKarOftadegiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBedonHoghogh_TbHFormAzKarOftadegi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumHokm_TbHFormAzKarOftadegiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumHokm_TbHFormAzKarOftadegi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NoskheColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNoskhe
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TbHFormAzKarOftadegiRow
            Get
                Return CType(Me.Rows(index),TbHFormAzKarOftadegiRow)
            End Get
        End Property
        
        Public Event TbHFormAzKarOftadegiRowChanging As TbHFormAzKarOftadegiRowChangeEventHandler
        
        Public Event TbHFormAzKarOftadegiRowChanged As TbHFormAzKarOftadegiRowChangeEventHandler
        
        Public Event TbHFormAzKarOftadegiRowDeleting As TbHFormAzKarOftadegiRowChangeEventHandler
        
        Public Event TbHFormAzKarOftadegiRowDeleted As TbHFormAzKarOftadegiRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTbHFormAzKarOftadegiRow(ByVal row As TbHFormAzKarOftadegiRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTbHFormAzKarOftadegiRow( _
                    ByVal ID_TbHFormAzKarOftadegi As Short,  _
                    ByVal DtEjra_TbHFormAzKarOftadegi As String,  _
                    ByVal ID_TbPrs As String,  _
                    ByVal SnForm_TbHFormAzKarOftadegi As String,  _
                    ByVal DtForm_TbHFormAzKarOftadegi As String,  _
                    ByVal TedadOlad_TbHFormAzKarOftadegi As Short,  _
                    ByVal Name_TbHFormAzKarOftadegi As String,  _
                    ByVal YearKhedmat_TbHFormAzKarOftadegi As Short,  _
                    ByVal MonthKhedmat_TbHFormAzKarOftadegi As Long,  _
                    ByVal DayKhedmat_TbHFormAzKarOftadegi As Short,  _
                    ByVal Family_TbHFormAzKarOftadegi As String,  _
                    ByVal NFather_TbHFormAzKarOftadegi As String,  _
                    ByVal ShSh_TbHFormAzKarOftadegi As String,  _
                    ByVal DtBorn_TbHFormAzKarOftadegi As String,  _
                    ByVal StatusTaahol_TbHFormAzKarOftadegi As String,  _
                    ByVal Address_TbHFormAzKarOftadegi As String,  _
                    ByVal NamePost_TbHFormAzKarOftadegi As String,  _
                    ByVal TypeMade_TbHFormAzKarOftadegi As String,  _
                    ByVal Cmeli_TbHFormAzKarOftadegi As String,  _
                    ByVal Name_TypeBimari_TbHFormAzKarOftadegi As String,  _
                    ByVal DtBimari_TbHFormAzKarOftadegi As String,  _
                    ByVal Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi As String,  _
                    ByVal Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi As String,  _
                    ByVal Estehghaghi_TbHFormAzKarOftadegi As Long,  _
                    ByVal Estelagi_TbHFormAzKarOftadegi As Long,  _
                    ByVal BedonHoghogh_TbHFormAzKarOftadegi As Long,  _
                    ByVal SumHokm_TbHFormAzKarOftadegi As Long,  _
                    ByVal Noskhe As String) As TbHFormAzKarOftadegiRow
            Dim rowTbHFormAzKarOftadegiRow As TbHFormAzKarOftadegiRow = CType(Me.NewRow,TbHFormAzKarOftadegiRow)
            Dim columnValuesArray() As Object = New Object() {ID_TbHFormAzKarOftadegi, DtEjra_TbHFormAzKarOftadegi, ID_TbPrs, SnForm_TbHFormAzKarOftadegi, DtForm_TbHFormAzKarOftadegi, TedadOlad_TbHFormAzKarOftadegi, Name_TbHFormAzKarOftadegi, YearKhedmat_TbHFormAzKarOftadegi, MonthKhedmat_TbHFormAzKarOftadegi, DayKhedmat_TbHFormAzKarOftadegi, Family_TbHFormAzKarOftadegi, NFather_TbHFormAzKarOftadegi, ShSh_TbHFormAzKarOftadegi, DtBorn_TbHFormAzKarOftadegi, StatusTaahol_TbHFormAzKarOftadegi, Address_TbHFormAzKarOftadegi, NamePost_TbHFormAzKarOftadegi, TypeMade_TbHFormAzKarOftadegi, Cmeli_TbHFormAzKarOftadegi, Name_TypeBimari_TbHFormAzKarOftadegi, DtBimari_TbHFormAzKarOftadegi, Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi, Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi, Estehghaghi_TbHFormAzKarOftadegi, Estelagi_TbHFormAzKarOftadegi, BedonHoghogh_TbHFormAzKarOftadegi, SumHokm_TbHFormAzKarOftadegi, Noskhe}
            rowTbHFormAzKarOftadegiRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTbHFormAzKarOftadegiRow)
            Return rowTbHFormAzKarOftadegiRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TbHFormAzKarOftadegiDataTable = CType(MyBase.Clone,TbHFormAzKarOftadegiDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TbHFormAzKarOftadegiDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID_TbHFormAzKarOftadegi = MyBase.Columns("ID_TbHFormAzKarOftadegi")
            Me.columnDtEjra_TbHFormAzKarOftadegi = MyBase.Columns("DtEjra_TbHFormAzKarOftadegi")
            Me.columnID_TbPrs = MyBase.Columns("ID_TbPrs")
            Me.columnSnForm_TbHFormAzKarOftadegi = MyBase.Columns("SnForm_TbHFormAzKarOftadegi")
            Me.columnDtForm_TbHFormAzKarOftadegi = MyBase.Columns("DtForm_TbHFormAzKarOftadegi")
            Me.columnTedadOlad_TbHFormAzKarOftadegi = MyBase.Columns("TedadOlad_TbHFormAzKarOftadegi")
            Me.columnName_TbHFormAzKarOftadegi = MyBase.Columns("Name_TbHFormAzKarOftadegi")
            Me.columnYearKhedmat_TbHFormAzKarOftadegi = MyBase.Columns("YearKhedmat_TbHFormAzKarOftadegi")
            Me.columnMonthKhedmat_TbHFormAzKarOftadegi = MyBase.Columns("MonthKhedmat_TbHFormAzKarOftadegi")
            Me.columnDayKhedmat_TbHFormAzKarOftadegi = MyBase.Columns("DayKhedmat_TbHFormAzKarOftadegi")
            Me.columnFamily_TbHFormAzKarOftadegi = MyBase.Columns("Family_TbHFormAzKarOftadegi")
            Me.columnNFather_TbHFormAzKarOftadegi = MyBase.Columns("NFather_TbHFormAzKarOftadegi")
            Me.columnShSh_TbHFormAzKarOftadegi = MyBase.Columns("ShSh_TbHFormAzKarOftadegi")
            Me.columnDtBorn_TbHFormAzKarOftadegi = MyBase.Columns("DtBorn_TbHFormAzKarOftadegi")
            Me.columnStatusTaahol_TbHFormAzKarOftadegi = MyBase.Columns("StatusTaahol_TbHFormAzKarOftadegi")
            Me.columnAddress_TbHFormAzKarOftadegi = MyBase.Columns("Address_TbHFormAzKarOftadegi")
            Me.columnNamePost_TbHFormAzKarOftadegi = MyBase.Columns("NamePost_TbHFormAzKarOftadegi")
            Me.columnTypeMade_TbHFormAzKarOftadegi = MyBase.Columns("TypeMade_TbHFormAzKarOftadegi")
            Me.columnCmeli_TbHFormAzKarOftadegi = MyBase.Columns("Cmeli_TbHFormAzKarOftadegi")
            Me.columnName_TypeBimari_TbHFormAzKarOftadegi = MyBase.Columns("Name_TypeBimari_TbHFormAzKarOftadegi")
            Me.columnDtBimari_TbHFormAzKarOftadegi = MyBase.Columns("DtBimari_TbHFormAzKarOftadegi")
            Me.columnName_TypeNazarShoraieOstan_TbHFormAzKarOftadegi = MyBase.Columns("Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi")
            Me.columnName_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi = MyBase.Columns("Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi")
            Me.columnEstehghaghi_TbHFormAzKarOftadegi = MyBase.Columns("Estehghaghi_TbHFormAzKarOftadegi")
            Me.columnEstelagi_TbHFormAzKarOftadegi = MyBase.Columns("Estelagi_TbHFormAzKarOftadegi")
            Me.columnBedonHoghogh_TbHFormAzKarOftadegi = MyBase.Columns("BedonHoghogh_TbHFormAzKarOftadegi")
            Me.columnSumHokm_TbHFormAzKarOftadegi = MyBase.Columns("SumHokm_TbHFormAzKarOftadegi")
            Me.columnNoskhe = MyBase.Columns("Noskhe")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID_TbHFormAzKarOftadegi = New Global.System.Data.DataColumn("ID_TbHFormAzKarOftadegi", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_TbHFormAzKarOftadegi)
            Me.columnDtEjra_TbHFormAzKarOftadegi = New Global.System.Data.DataColumn("DtEjra_TbHFormAzKarOftadegi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDtEjra_TbHFormAzKarOftadegi)
            Me.columnID_TbPrs = New Global.System.Data.DataColumn("ID_TbPrs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_TbPrs)
            Me.columnSnForm_TbHFormAzKarOftadegi = New Global.System.Data.DataColumn("SnForm_TbHFormAzKarOftadegi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSnForm_TbHFormAzKarOftadegi)
            Me.columnDtForm_TbHFormAzKarOftadegi = New Global.System.Data.DataColumn("DtForm_TbHFormAzKarOftadegi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDtForm_TbHFormAzKarOftadegi)
            Me.columnTedadOlad_TbHFormAzKarOftadegi = New Global.System.Data.DataColumn("TedadOlad_TbHFormAzKarOftadegi", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTedadOlad_TbHFormAzKarOftadegi)
            Me.columnName_TbHFormAzKarOftadegi = New Global.System.Data.DataColumn("Name_TbHFormAzKarOftadegi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName_TbHFormAzKarOftadegi)
            Me.columnYearKhedmat_TbHFormAzKarOftadegi = New Global.System.Data.DataColumn("YearKhedmat_TbHFormAzKarOftadegi", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYearKhedmat_TbHFormAzKarOftadegi)
            Me.columnMonthKhedmat_TbHFormAzKarOftadegi = New Global.System.Data.DataColumn("MonthKhedmat_TbHFormAzKarOftadegi", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMonthKhedmat_TbHFormAzKarOftadegi)
            Me.columnDayKhedmat_TbHFormAzKarOftadegi = New Global.System.Data.DataColumn("DayKhedmat_TbHFormAzKarOftadegi", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDayKhedmat_TbHFormAzKarOftadegi)
            Me.columnFamily_TbHFormAzKarOftadegi = New Global.System.Data.DataColumn("Family_TbHFormAzKarOftadegi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFamily_TbHFormAzKarOftadegi)
            Me.columnNFather_TbHFormAzKarOftadegi = New Global.System.Data.DataColumn("NFather_TbHFormAzKarOftadegi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNFather_TbHFormAzKarOftadegi)
            Me.columnShSh_TbHFormAzKarOftadegi = New Global.System.Data.DataColumn("ShSh_TbHFormAzKarOftadegi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShSh_TbHFormAzKarOftadegi)
            Me.columnDtBorn_TbHFormAzKarOftadegi = New Global.System.Data.DataColumn("DtBorn_TbHFormAzKarOftadegi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDtBorn_TbHFormAzKarOftadegi)
            Me.columnStatusTaahol_TbHFormAzKarOftadegi = New Global.System.Data.DataColumn("StatusTaahol_TbHFormAzKarOftadegi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatusTaahol_TbHFormAzKarOftadegi)
            Me.columnAddress_TbHFormAzKarOftadegi = New Global.System.Data.DataColumn("Address_TbHFormAzKarOftadegi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress_TbHFormAzKarOftadegi)
            Me.columnNamePost_TbHFormAzKarOftadegi = New Global.System.Data.DataColumn("NamePost_TbHFormAzKarOftadegi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNamePost_TbHFormAzKarOftadegi)
            Me.columnTypeMade_TbHFormAzKarOftadegi = New Global.System.Data.DataColumn("TypeMade_TbHFormAzKarOftadegi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTypeMade_TbHFormAzKarOftadegi)
            Me.columnCmeli_TbHFormAzKarOftadegi = New Global.System.Data.DataColumn("Cmeli_TbHFormAzKarOftadegi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCmeli_TbHFormAzKarOftadegi)
            Me.columnName_TypeBimari_TbHFormAzKarOftadegi = New Global.System.Data.DataColumn("Name_TypeBimari_TbHFormAzKarOftadegi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName_TypeBimari_TbHFormAzKarOftadegi)
            Me.columnDtBimari_TbHFormAzKarOftadegi = New Global.System.Data.DataColumn("DtBimari_TbHFormAzKarOftadegi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDtBimari_TbHFormAzKarOftadegi)
            Me.columnName_TypeNazarShoraieOstan_TbHFormAzKarOftadegi = New Global.System.Data.DataColumn("Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName_TypeNazarShoraieOstan_TbHFormAzKarOftadegi)
            Me.columnName_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi = New Global.System.Data.DataColumn("Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi)
            Me.columnEstehghaghi_TbHFormAzKarOftadegi = New Global.System.Data.DataColumn("Estehghaghi_TbHFormAzKarOftadegi", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstehghaghi_TbHFormAzKarOftadegi)
            Me.columnEstelagi_TbHFormAzKarOftadegi = New Global.System.Data.DataColumn("Estelagi_TbHFormAzKarOftadegi", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstelagi_TbHFormAzKarOftadegi)
            Me.columnBedonHoghogh_TbHFormAzKarOftadegi = New Global.System.Data.DataColumn("BedonHoghogh_TbHFormAzKarOftadegi", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBedonHoghogh_TbHFormAzKarOftadegi)
            Me.columnSumHokm_TbHFormAzKarOftadegi = New Global.System.Data.DataColumn("SumHokm_TbHFormAzKarOftadegi", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumHokm_TbHFormAzKarOftadegi)
            Me.columnNoskhe = New Global.System.Data.DataColumn("Noskhe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoskhe)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTbHFormAzKarOftadegiRow() As TbHFormAzKarOftadegiRow
            Return CType(Me.NewRow,TbHFormAzKarOftadegiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TbHFormAzKarOftadegiRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TbHFormAzKarOftadegiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TbHFormAzKarOftadegiRowChangedEvent) Is Nothing) Then
                RaiseEvent TbHFormAzKarOftadegiRowChanged(Me, New TbHFormAzKarOftadegiRowChangeEvent(CType(e.Row,TbHFormAzKarOftadegiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TbHFormAzKarOftadegiRowChangingEvent) Is Nothing) Then
                RaiseEvent TbHFormAzKarOftadegiRowChanging(Me, New TbHFormAzKarOftadegiRowChangeEvent(CType(e.Row,TbHFormAzKarOftadegiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TbHFormAzKarOftadegiRowDeletedEvent) Is Nothing) Then
                RaiseEvent TbHFormAzKarOftadegiRowDeleted(Me, New TbHFormAzKarOftadegiRowChangeEvent(CType(e.Row,TbHFormAzKarOftadegiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TbHFormAzKarOftadegiRowDeletingEvent) Is Nothing) Then
                RaiseEvent TbHFormAzKarOftadegiRowDeleting(Me, New TbHFormAzKarOftadegiRowChangeEvent(CType(e.Row,TbHFormAzKarOftadegiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTbHFormAzKarOftadegiRow(ByVal row As TbHFormAzKarOftadegiRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DsFormAzKarOftadegi = New DsFormAzKarOftadegi()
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
            attribute2.FixedValue = "TbHFormAzKarOftadegiDataTable"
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
    Public Class TbHFormAzKarOftadegiRow
        Inherits Global.System.Data.DataRow
        
        Private tableTbHFormAzKarOftadegi As TbHFormAzKarOftadegiDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTbHFormAzKarOftadegi = CType(Me.Table,TbHFormAzKarOftadegiDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbHFormAzKarOftadegi() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTbHFormAzKarOftadegi.ID_TbHFormAzKarOftadegiColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbHFormAzKarOftadegi' in table 'TbHFormAzKarOftadegi' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHFormAzKarOftadegi.ID_TbHFormAzKarOftadegiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtEjra_TbHFormAzKarOftadegi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHFormAzKarOftadegi.DtEjra_TbHFormAzKarOftadegiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtEjra_TbHFormAzKarOftadegi' in table 'TbHFormAzKarOftadegi'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHFormAzKarOftadegi.DtEjra_TbHFormAzKarOftadegiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbPrs() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHFormAzKarOftadegi.ID_TbPrsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbPrs' in table 'TbHFormAzKarOftadegi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHFormAzKarOftadegi.ID_TbPrsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SnForm_TbHFormAzKarOftadegi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHFormAzKarOftadegi.SnForm_TbHFormAzKarOftadegiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SnForm_TbHFormAzKarOftadegi' in table 'TbHFormAzKarOftadegi'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHFormAzKarOftadegi.SnForm_TbHFormAzKarOftadegiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtForm_TbHFormAzKarOftadegi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHFormAzKarOftadegi.DtForm_TbHFormAzKarOftadegiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtForm_TbHFormAzKarOftadegi' in table 'TbHFormAzKarOftadegi' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHFormAzKarOftadegi.DtForm_TbHFormAzKarOftadegiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TedadOlad_TbHFormAzKarOftadegi() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTbHFormAzKarOftadegi.TedadOlad_TbHFormAzKarOftadegiColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TedadOlad_TbHFormAzKarOftadegi' in table 'TbHFormAzKarOftadegi"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHFormAzKarOftadegi.TedadOlad_TbHFormAzKarOftadegiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name_TbHFormAzKarOftadegi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHFormAzKarOftadegi.Name_TbHFormAzKarOftadegiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name_TbHFormAzKarOftadegi' in table 'TbHFormAzKarOftadegi' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHFormAzKarOftadegi.Name_TbHFormAzKarOftadegiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property YearKhedmat_TbHFormAzKarOftadegi() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTbHFormAzKarOftadegi.YearKhedmat_TbHFormAzKarOftadegiColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'YearKhedmat_TbHFormAzKarOftadegi' in table 'TbHFormAzKarOftade"& _ 
                            "gi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHFormAzKarOftadegi.YearKhedmat_TbHFormAzKarOftadegiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MonthKhedmat_TbHFormAzKarOftadegi() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTbHFormAzKarOftadegi.MonthKhedmat_TbHFormAzKarOftadegiColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MonthKhedmat_TbHFormAzKarOftadegi' in table 'TbHFormAzKarOftade"& _ 
                            "gi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHFormAzKarOftadegi.MonthKhedmat_TbHFormAzKarOftadegiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DayKhedmat_TbHFormAzKarOftadegi() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTbHFormAzKarOftadegi.DayKhedmat_TbHFormAzKarOftadegiColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DayKhedmat_TbHFormAzKarOftadegi' in table 'TbHFormAzKarOftadegi"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHFormAzKarOftadegi.DayKhedmat_TbHFormAzKarOftadegiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Family_TbHFormAzKarOftadegi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHFormAzKarOftadegi.Family_TbHFormAzKarOftadegiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Family_TbHFormAzKarOftadegi' in table 'TbHFormAzKarOftadegi' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHFormAzKarOftadegi.Family_TbHFormAzKarOftadegiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NFather_TbHFormAzKarOftadegi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHFormAzKarOftadegi.NFather_TbHFormAzKarOftadegiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NFather_TbHFormAzKarOftadegi' in table 'TbHFormAzKarOftadegi' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHFormAzKarOftadegi.NFather_TbHFormAzKarOftadegiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShSh_TbHFormAzKarOftadegi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHFormAzKarOftadegi.ShSh_TbHFormAzKarOftadegiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShSh_TbHFormAzKarOftadegi' in table 'TbHFormAzKarOftadegi' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHFormAzKarOftadegi.ShSh_TbHFormAzKarOftadegiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtBorn_TbHFormAzKarOftadegi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHFormAzKarOftadegi.DtBorn_TbHFormAzKarOftadegiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtBorn_TbHFormAzKarOftadegi' in table 'TbHFormAzKarOftadegi' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHFormAzKarOftadegi.DtBorn_TbHFormAzKarOftadegiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StatusTaahol_TbHFormAzKarOftadegi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHFormAzKarOftadegi.StatusTaahol_TbHFormAzKarOftadegiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StatusTaahol_TbHFormAzKarOftadegi' in table 'TbHFormAzKarOftad"& _ 
                            "egi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHFormAzKarOftadegi.StatusTaahol_TbHFormAzKarOftadegiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Address_TbHFormAzKarOftadegi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHFormAzKarOftadegi.Address_TbHFormAzKarOftadegiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Address_TbHFormAzKarOftadegi' in table 'TbHFormAzKarOftadegi' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHFormAzKarOftadegi.Address_TbHFormAzKarOftadegiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NamePost_TbHFormAzKarOftadegi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHFormAzKarOftadegi.NamePost_TbHFormAzKarOftadegiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NamePost_TbHFormAzKarOftadegi' in table 'TbHFormAzKarOftadegi'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHFormAzKarOftadegi.NamePost_TbHFormAzKarOftadegiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TypeMade_TbHFormAzKarOftadegi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHFormAzKarOftadegi.TypeMade_TbHFormAzKarOftadegiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TypeMade_TbHFormAzKarOftadegi' in table 'TbHFormAzKarOftadegi'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHFormAzKarOftadegi.TypeMade_TbHFormAzKarOftadegiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cmeli_TbHFormAzKarOftadegi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHFormAzKarOftadegi.Cmeli_TbHFormAzKarOftadegiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cmeli_TbHFormAzKarOftadegi' in table 'TbHFormAzKarOftadegi' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHFormAzKarOftadegi.Cmeli_TbHFormAzKarOftadegiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name_TypeBimari_TbHFormAzKarOftadegi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHFormAzKarOftadegi.Name_TypeBimari_TbHFormAzKarOftadegiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name_TypeBimari_TbHFormAzKarOftadegi' in table 'TbHFormAzKarOftad"& _ 
                            "egi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHFormAzKarOftadegi.Name_TypeBimari_TbHFormAzKarOftadegiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtBimari_TbHFormAzKarOftadegi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHFormAzKarOftadegi.DtBimari_TbHFormAzKarOftadegiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtBimari_TbHFormAzKarOftadegi' in table 'TbHFormAzKarOftadegi' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHFormAzKarOftadegi.DtBimari_TbHFormAzKarOftadegiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHFormAzKarOftadegi.Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi' in table 'TbH"& _ 
                            "FormAzKarOftadegi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHFormAzKarOftadegi.Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHFormAzKarOftadegi.Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi' in table 'TbHF"& _ 
                            "ormAzKarOftadegi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHFormAzKarOftadegi.Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Estehghaghi_TbHFormAzKarOftadegi() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTbHFormAzKarOftadegi.Estehghaghi_TbHFormAzKarOftadegiColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Estehghaghi_TbHFormAzKarOftadegi' in table 'TbHFormAzKarOftadegi"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHFormAzKarOftadegi.Estehghaghi_TbHFormAzKarOftadegiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Estelagi_TbHFormAzKarOftadegi() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTbHFormAzKarOftadegi.Estelagi_TbHFormAzKarOftadegiColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Estelagi_TbHFormAzKarOftadegi' in table 'TbHFormAzKarOftadegi' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHFormAzKarOftadegi.Estelagi_TbHFormAzKarOftadegiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BedonHoghogh_TbHFormAzKarOftadegi() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTbHFormAzKarOftadegi.BedonHoghogh_TbHFormAzKarOftadegiColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BedonHoghogh_TbHFormAzKarOftadegi' in table 'TbHFormAzKarOftadeg"& _ 
                            "i' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHFormAzKarOftadegi.BedonHoghogh_TbHFormAzKarOftadegiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumHokm_TbHFormAzKarOftadegi() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTbHFormAzKarOftadegi.SumHokm_TbHFormAzKarOftadegiColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumHokm_TbHFormAzKarOftadegi' in table 'TbHFormAzKarOftadegi' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHFormAzKarOftadegi.SumHokm_TbHFormAzKarOftadegiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Noskhe() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHFormAzKarOftadegi.NoskheColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Noskhe' in table 'TbHFormAzKarOftadegi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHFormAzKarOftadegi.NoskheColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbHFormAzKarOftadegiNull() As Boolean
            Return Me.IsNull(Me.tableTbHFormAzKarOftadegi.ID_TbHFormAzKarOftadegiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbHFormAzKarOftadegiNull()
            Me(Me.tableTbHFormAzKarOftadegi.ID_TbHFormAzKarOftadegiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtEjra_TbHFormAzKarOftadegiNull() As Boolean
            Return Me.IsNull(Me.tableTbHFormAzKarOftadegi.DtEjra_TbHFormAzKarOftadegiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtEjra_TbHFormAzKarOftadegiNull()
            Me(Me.tableTbHFormAzKarOftadegi.DtEjra_TbHFormAzKarOftadegiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbPrsNull() As Boolean
            Return Me.IsNull(Me.tableTbHFormAzKarOftadegi.ID_TbPrsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbPrsNull()
            Me(Me.tableTbHFormAzKarOftadegi.ID_TbPrsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSnForm_TbHFormAzKarOftadegiNull() As Boolean
            Return Me.IsNull(Me.tableTbHFormAzKarOftadegi.SnForm_TbHFormAzKarOftadegiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSnForm_TbHFormAzKarOftadegiNull()
            Me(Me.tableTbHFormAzKarOftadegi.SnForm_TbHFormAzKarOftadegiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtForm_TbHFormAzKarOftadegiNull() As Boolean
            Return Me.IsNull(Me.tableTbHFormAzKarOftadegi.DtForm_TbHFormAzKarOftadegiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtForm_TbHFormAzKarOftadegiNull()
            Me(Me.tableTbHFormAzKarOftadegi.DtForm_TbHFormAzKarOftadegiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTedadOlad_TbHFormAzKarOftadegiNull() As Boolean
            Return Me.IsNull(Me.tableTbHFormAzKarOftadegi.TedadOlad_TbHFormAzKarOftadegiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTedadOlad_TbHFormAzKarOftadegiNull()
            Me(Me.tableTbHFormAzKarOftadegi.TedadOlad_TbHFormAzKarOftadegiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsName_TbHFormAzKarOftadegiNull() As Boolean
            Return Me.IsNull(Me.tableTbHFormAzKarOftadegi.Name_TbHFormAzKarOftadegiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetName_TbHFormAzKarOftadegiNull()
            Me(Me.tableTbHFormAzKarOftadegi.Name_TbHFormAzKarOftadegiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsYearKhedmat_TbHFormAzKarOftadegiNull() As Boolean
            Return Me.IsNull(Me.tableTbHFormAzKarOftadegi.YearKhedmat_TbHFormAzKarOftadegiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetYearKhedmat_TbHFormAzKarOftadegiNull()
            Me(Me.tableTbHFormAzKarOftadegi.YearKhedmat_TbHFormAzKarOftadegiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMonthKhedmat_TbHFormAzKarOftadegiNull() As Boolean
            Return Me.IsNull(Me.tableTbHFormAzKarOftadegi.MonthKhedmat_TbHFormAzKarOftadegiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMonthKhedmat_TbHFormAzKarOftadegiNull()
            Me(Me.tableTbHFormAzKarOftadegi.MonthKhedmat_TbHFormAzKarOftadegiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDayKhedmat_TbHFormAzKarOftadegiNull() As Boolean
            Return Me.IsNull(Me.tableTbHFormAzKarOftadegi.DayKhedmat_TbHFormAzKarOftadegiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDayKhedmat_TbHFormAzKarOftadegiNull()
            Me(Me.tableTbHFormAzKarOftadegi.DayKhedmat_TbHFormAzKarOftadegiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFamily_TbHFormAzKarOftadegiNull() As Boolean
            Return Me.IsNull(Me.tableTbHFormAzKarOftadegi.Family_TbHFormAzKarOftadegiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFamily_TbHFormAzKarOftadegiNull()
            Me(Me.tableTbHFormAzKarOftadegi.Family_TbHFormAzKarOftadegiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNFather_TbHFormAzKarOftadegiNull() As Boolean
            Return Me.IsNull(Me.tableTbHFormAzKarOftadegi.NFather_TbHFormAzKarOftadegiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNFather_TbHFormAzKarOftadegiNull()
            Me(Me.tableTbHFormAzKarOftadegi.NFather_TbHFormAzKarOftadegiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShSh_TbHFormAzKarOftadegiNull() As Boolean
            Return Me.IsNull(Me.tableTbHFormAzKarOftadegi.ShSh_TbHFormAzKarOftadegiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShSh_TbHFormAzKarOftadegiNull()
            Me(Me.tableTbHFormAzKarOftadegi.ShSh_TbHFormAzKarOftadegiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtBorn_TbHFormAzKarOftadegiNull() As Boolean
            Return Me.IsNull(Me.tableTbHFormAzKarOftadegi.DtBorn_TbHFormAzKarOftadegiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtBorn_TbHFormAzKarOftadegiNull()
            Me(Me.tableTbHFormAzKarOftadegi.DtBorn_TbHFormAzKarOftadegiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStatusTaahol_TbHFormAzKarOftadegiNull() As Boolean
            Return Me.IsNull(Me.tableTbHFormAzKarOftadegi.StatusTaahol_TbHFormAzKarOftadegiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStatusTaahol_TbHFormAzKarOftadegiNull()
            Me(Me.tableTbHFormAzKarOftadegi.StatusTaahol_TbHFormAzKarOftadegiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAddress_TbHFormAzKarOftadegiNull() As Boolean
            Return Me.IsNull(Me.tableTbHFormAzKarOftadegi.Address_TbHFormAzKarOftadegiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAddress_TbHFormAzKarOftadegiNull()
            Me(Me.tableTbHFormAzKarOftadegi.Address_TbHFormAzKarOftadegiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNamePost_TbHFormAzKarOftadegiNull() As Boolean
            Return Me.IsNull(Me.tableTbHFormAzKarOftadegi.NamePost_TbHFormAzKarOftadegiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNamePost_TbHFormAzKarOftadegiNull()
            Me(Me.tableTbHFormAzKarOftadegi.NamePost_TbHFormAzKarOftadegiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeMade_TbHFormAzKarOftadegiNull() As Boolean
            Return Me.IsNull(Me.tableTbHFormAzKarOftadegi.TypeMade_TbHFormAzKarOftadegiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeMade_TbHFormAzKarOftadegiNull()
            Me(Me.tableTbHFormAzKarOftadegi.TypeMade_TbHFormAzKarOftadegiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCmeli_TbHFormAzKarOftadegiNull() As Boolean
            Return Me.IsNull(Me.tableTbHFormAzKarOftadegi.Cmeli_TbHFormAzKarOftadegiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCmeli_TbHFormAzKarOftadegiNull()
            Me(Me.tableTbHFormAzKarOftadegi.Cmeli_TbHFormAzKarOftadegiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsName_TypeBimari_TbHFormAzKarOftadegiNull() As Boolean
            Return Me.IsNull(Me.tableTbHFormAzKarOftadegi.Name_TypeBimari_TbHFormAzKarOftadegiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetName_TypeBimari_TbHFormAzKarOftadegiNull()
            Me(Me.tableTbHFormAzKarOftadegi.Name_TypeBimari_TbHFormAzKarOftadegiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtBimari_TbHFormAzKarOftadegiNull() As Boolean
            Return Me.IsNull(Me.tableTbHFormAzKarOftadegi.DtBimari_TbHFormAzKarOftadegiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtBimari_TbHFormAzKarOftadegiNull()
            Me(Me.tableTbHFormAzKarOftadegi.DtBimari_TbHFormAzKarOftadegiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsName_TypeNazarShoraieOstan_TbHFormAzKarOftadegiNull() As Boolean
            Return Me.IsNull(Me.tableTbHFormAzKarOftadegi.Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetName_TypeNazarShoraieOstan_TbHFormAzKarOftadegiNull()
            Me(Me.tableTbHFormAzKarOftadegi.Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsName_TypeNazarMahalKhedmat_TbHFormAzKarOftadegiNull() As Boolean
            Return Me.IsNull(Me.tableTbHFormAzKarOftadegi.Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetName_TypeNazarMahalKhedmat_TbHFormAzKarOftadegiNull()
            Me(Me.tableTbHFormAzKarOftadegi.Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEstehghaghi_TbHFormAzKarOftadegiNull() As Boolean
            Return Me.IsNull(Me.tableTbHFormAzKarOftadegi.Estehghaghi_TbHFormAzKarOftadegiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEstehghaghi_TbHFormAzKarOftadegiNull()
            Me(Me.tableTbHFormAzKarOftadegi.Estehghaghi_TbHFormAzKarOftadegiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEstelagi_TbHFormAzKarOftadegiNull() As Boolean
            Return Me.IsNull(Me.tableTbHFormAzKarOftadegi.Estelagi_TbHFormAzKarOftadegiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEstelagi_TbHFormAzKarOftadegiNull()
            Me(Me.tableTbHFormAzKarOftadegi.Estelagi_TbHFormAzKarOftadegiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBedonHoghogh_TbHFormAzKarOftadegiNull() As Boolean
            Return Me.IsNull(Me.tableTbHFormAzKarOftadegi.BedonHoghogh_TbHFormAzKarOftadegiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBedonHoghogh_TbHFormAzKarOftadegiNull()
            Me(Me.tableTbHFormAzKarOftadegi.BedonHoghogh_TbHFormAzKarOftadegiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumHokm_TbHFormAzKarOftadegiNull() As Boolean
            Return Me.IsNull(Me.tableTbHFormAzKarOftadegi.SumHokm_TbHFormAzKarOftadegiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumHokm_TbHFormAzKarOftadegiNull()
            Me(Me.tableTbHFormAzKarOftadegi.SumHokm_TbHFormAzKarOftadegiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoskheNull() As Boolean
            Return Me.IsNull(Me.tableTbHFormAzKarOftadegi.NoskheColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoskheNull()
            Me(Me.tableTbHFormAzKarOftadegi.NoskheColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TbHFormAzKarOftadegiRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TbHFormAzKarOftadegiRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TbHFormAzKarOftadegiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As TbHFormAzKarOftadegiRow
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
