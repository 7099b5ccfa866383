'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DsHistoryModiriat"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class DsHistoryModiriat
    Inherits Global.System.Data.DataSet
    
    Private tableTbHistoryModiriat As TbHistoryModiriatDataTable
    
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
            If (Not (ds.Tables("TbHistoryModiriat")) Is Nothing) Then
                MyBase.Tables.Add(New TbHistoryModiriatDataTable(ds.Tables("TbHistoryModiriat")))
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
    Public ReadOnly Property TbHistoryModiriat() As TbHistoryModiriatDataTable
        Get
            Return Me.tableTbHistoryModiriat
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
        Dim cln As DsHistoryModiriat = CType(MyBase.Clone,DsHistoryModiriat)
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
            If (Not (ds.Tables("TbHistoryModiriat")) Is Nothing) Then
                MyBase.Tables.Add(New TbHistoryModiriatDataTable(ds.Tables("TbHistoryModiriat")))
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
        Me.tableTbHistoryModiriat = CType(MyBase.Tables("TbHistoryModiriat"),TbHistoryModiriatDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTbHistoryModiriat) Is Nothing) Then
                Me.tableTbHistoryModiriat.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DsHistoryModiriat"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DsHistoryModiriat.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableTbHistoryModiriat = New TbHistoryModiriatDataTable()
        MyBase.Tables.Add(Me.tableTbHistoryModiriat)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTbHistoryModiriat() As Boolean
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
        Dim ds As DsHistoryModiriat = New DsHistoryModiriat()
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
    
    Public Delegate Sub TbHistoryModiriatRowChangeEventHandler(ByVal sender As Object, ByVal e As TbHistoryModiriatRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class TbHistoryModiriatDataTable
        Inherits Global.System.Data.TypedTableBase(Of TbHistoryModiriatRow)
        
        Private ColumnID_TbHeaderHistoryModiriat As Global.System.Data.DataColumn
        
        Private ColumnID_TbPrs As Global.System.Data.DataColumn
        
        Private ColumnName_TbDetailHistoryModiriat As Global.System.Data.DataColumn
        
        Private ColumnStartDate_TbDetailHistoryModiriat As Global.System.Data.DataColumn
        
        Private ColumnEndDate_TbDetailHistoryModiriat As Global.System.Data.DataColumn
        
        Private ColumnYear_TbDetailHistoryModiriat As Global.System.Data.DataColumn
        
        Private ColumnMonth_TbDetailHistoryModiriat As Global.System.Data.DataColumn
        
        Private ColumnDay_TbDetailHistoryModiriat As Global.System.Data.DataColumn
        
        Private ColumnSnHokm_TbDetailHistoryModiriat As Global.System.Data.DataColumn
        
        Private ColumnDateHokm_TbDetailHistoryModiriat As Global.System.Data.DataColumn
        
        Private ColumnOstan_TbDetailHistoryModiriat As Global.System.Data.DataColumn
        
        Private ColumnRegion_TbDetailHistoryModiriat As Global.System.Data.DataColumn
        
        Private ColumnType_TbHeaderHistoryModiriat As Global.System.Data.DataColumn
        
        Private ColumnStatus_TbHeaderHistoryModiriat As Global.System.Data.DataColumn
        
        Private ColumnName As Global.System.Data.DataColumn
        
        Private ColumnFamily As Global.System.Data.DataColumn
        
        Private ColumnSnDaftarKol As Global.System.Data.DataColumn
        
        Private ColumnCMeli As Global.System.Data.DataColumn
        
        Private ColumnID_TbDetailHistoryModiriat As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TbHistoryModiriat"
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
        Public ReadOnly Property ID_TbHeaderHistoryModiriatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnID_TbHeaderHistoryModiriat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_TbPrsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnID_TbPrs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Name_TbDetailHistoryModiriatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnName_TbDetailHistoryModiriat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StartDate_TbDetailHistoryModiriatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnStartDate_TbDetailHistoryModiriat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EndDate_TbDetailHistoryModiriatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnEndDate_TbDetailHistoryModiriat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Year_TbDetailHistoryModiriatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnYear_TbDetailHistoryModiriat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Month_TbDetailHistoryModiriatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMonth_TbDetailHistoryModiriat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Day_TbDetailHistoryModiriatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDay_TbDetailHistoryModiriat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SnHokm_TbDetailHistoryModiriatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSnHokm_TbDetailHistoryModiriat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateHokm_TbDetailHistoryModiriatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDateHokm_TbDetailHistoryModiriat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Ostan_TbDetailHistoryModiriatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnOstan_TbDetailHistoryModiriat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Region_TbDetailHistoryModiriatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnRegion_TbDetailHistoryModiriat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Type_TbHeaderHistoryModiriatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnType_TbHeaderHistoryModiriat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Status_TbHeaderHistoryModiriatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnStatus_TbHeaderHistoryModiriat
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
        Public ReadOnly Property CMeliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnCMeli
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_TbDetailHistoryModiriatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnID_TbDetailHistoryModiriat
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TbHistoryModiriatRow
            Get
                Return CType(Me.Rows(index),TbHistoryModiriatRow)
            End Get
        End Property
        
        Public Event TbHistoryModiriatRowChanging As TbHistoryModiriatRowChangeEventHandler
        
        Public Event TbHistoryModiriatRowChanged As TbHistoryModiriatRowChangeEventHandler
        
        Public Event TbHistoryModiriatRowDeleting As TbHistoryModiriatRowChangeEventHandler
        
        Public Event TbHistoryModiriatRowDeleted As TbHistoryModiriatRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTbHistoryModiriatRow(ByVal row As TbHistoryModiriatRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTbHistoryModiriatRow(ByVal ID_TbHeaderHistoryModiriat As Decimal, ByVal ID_TbPrs As Decimal, ByVal Name_TbDetailHistoryModiriat As String, ByVal StartDate_TbDetailHistoryModiriat As String, ByVal EndDate_TbDetailHistoryModiriat As String, ByVal Year_TbDetailHistoryModiriat As Decimal, ByVal Month_TbDetailHistoryModiriat As Decimal, ByVal Day_TbDetailHistoryModiriat As Decimal, ByVal SnHokm_TbDetailHistoryModiriat As String, ByVal DateHokm_TbDetailHistoryModiriat As String, ByVal Ostan_TbDetailHistoryModiriat As String, ByVal Region_TbDetailHistoryModiriat As String, ByVal Type_TbHeaderHistoryModiriat As Decimal, ByVal Status_TbHeaderHistoryModiriat As Decimal, ByVal Name As String, ByVal Family As String, ByVal SnDaftarKol As Decimal, ByVal CMeli As Decimal, ByVal ID_TbDetailHistoryModiriat As Decimal) As TbHistoryModiriatRow
            Dim rowTbHistoryModiriatRow As TbHistoryModiriatRow = CType(Me.NewRow,TbHistoryModiriatRow)
            Dim columnValuesArray() As Object = New Object() {ID_TbHeaderHistoryModiriat, ID_TbPrs, Name_TbDetailHistoryModiriat, StartDate_TbDetailHistoryModiriat, EndDate_TbDetailHistoryModiriat, Year_TbDetailHistoryModiriat, Month_TbDetailHistoryModiriat, Day_TbDetailHistoryModiriat, SnHokm_TbDetailHistoryModiriat, DateHokm_TbDetailHistoryModiriat, Ostan_TbDetailHistoryModiriat, Region_TbDetailHistoryModiriat, Type_TbHeaderHistoryModiriat, Status_TbHeaderHistoryModiriat, Name, Family, SnDaftarKol, CMeli, ID_TbDetailHistoryModiriat}
            rowTbHistoryModiriatRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTbHistoryModiriatRow)
            Return rowTbHistoryModiriatRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TbHistoryModiriatDataTable = CType(MyBase.Clone,TbHistoryModiriatDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TbHistoryModiriatDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.ColumnID_TbHeaderHistoryModiriat = MyBase.Columns("ID_TbHeaderHistoryModiriat")
            Me.ColumnID_TbPrs = MyBase.Columns("ID_TbPrs")
            Me.ColumnName_TbDetailHistoryModiriat = MyBase.Columns("Name_TbDetailHistoryModiriat")
            Me.ColumnStartDate_TbDetailHistoryModiriat = MyBase.Columns("StartDate_TbDetailHistoryModiriat")
            Me.ColumnEndDate_TbDetailHistoryModiriat = MyBase.Columns("EndDate_TbDetailHistoryModiriat")
            Me.ColumnYear_TbDetailHistoryModiriat = MyBase.Columns("Year_TbDetailHistoryModiriat")
            Me.ColumnMonth_TbDetailHistoryModiriat = MyBase.Columns("Month_TbDetailHistoryModiriat")
            Me.ColumnDay_TbDetailHistoryModiriat = MyBase.Columns("Day_TbDetailHistoryModiriat")
            Me.ColumnSnHokm_TbDetailHistoryModiriat = MyBase.Columns("SnHokm_TbDetailHistoryModiriat")
            Me.ColumnDateHokm_TbDetailHistoryModiriat = MyBase.Columns("DateHokm_TbDetailHistoryModiriat")
            Me.ColumnOstan_TbDetailHistoryModiriat = MyBase.Columns("Ostan_TbDetailHistoryModiriat")
            Me.ColumnRegion_TbDetailHistoryModiriat = MyBase.Columns("Region_TbDetailHistoryModiriat")
            Me.ColumnType_TbHeaderHistoryModiriat = MyBase.Columns("Type_TbHeaderHistoryModiriat")
            Me.ColumnStatus_TbHeaderHistoryModiriat = MyBase.Columns("Status_TbHeaderHistoryModiriat")
            Me.ColumnName = MyBase.Columns("Name")
            Me.ColumnFamily = MyBase.Columns("Family")
            Me.ColumnSnDaftarKol = MyBase.Columns("SnDaftarKol")
            Me.ColumnCMeli = MyBase.Columns("CMeli")
            Me.ColumnID_TbDetailHistoryModiriat = MyBase.Columns("ID_TbDetailHistoryModiriat")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.ColumnID_TbHeaderHistoryModiriat = New Global.System.Data.DataColumn("ID_TbHeaderHistoryModiriat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnID_TbHeaderHistoryModiriat.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnID_TbHeaderHistoryModiriat")
            Me.ColumnID_TbHeaderHistoryModiriat.ExtendedProperties.Add("Generator_UserColumnName", "ID_TbHeaderHistoryModiriat")
            MyBase.Columns.Add(Me.ColumnID_TbHeaderHistoryModiriat)
            Me.ColumnID_TbPrs = New Global.System.Data.DataColumn("ID_TbPrs", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnID_TbPrs.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnID_TbPrs")
            Me.ColumnID_TbPrs.ExtendedProperties.Add("Generator_UserColumnName", "ID_TbPrs")
            MyBase.Columns.Add(Me.ColumnID_TbPrs)
            Me.ColumnName_TbDetailHistoryModiriat = New Global.System.Data.DataColumn("Name_TbDetailHistoryModiriat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnName_TbDetailHistoryModiriat.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnName_TbDetailHistoryModiriat")
            Me.ColumnName_TbDetailHistoryModiriat.ExtendedProperties.Add("Generator_UserColumnName", "Name_TbDetailHistoryModiriat")
            MyBase.Columns.Add(Me.ColumnName_TbDetailHistoryModiriat)
            Me.ColumnStartDate_TbDetailHistoryModiriat = New Global.System.Data.DataColumn("StartDate_TbDetailHistoryModiriat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnStartDate_TbDetailHistoryModiriat.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnStartDate_TbDetailHistoryModiriat")
            Me.ColumnStartDate_TbDetailHistoryModiriat.ExtendedProperties.Add("Generator_UserColumnName", "StartDate_TbDetailHistoryModiriat")
            MyBase.Columns.Add(Me.ColumnStartDate_TbDetailHistoryModiriat)
            Me.ColumnEndDate_TbDetailHistoryModiriat = New Global.System.Data.DataColumn("EndDate_TbDetailHistoryModiriat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnEndDate_TbDetailHistoryModiriat.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnEndDate_TbDetailHistoryModiriat")
            Me.ColumnEndDate_TbDetailHistoryModiriat.ExtendedProperties.Add("Generator_UserColumnName", "EndDate_TbDetailHistoryModiriat")
            MyBase.Columns.Add(Me.ColumnEndDate_TbDetailHistoryModiriat)
            Me.ColumnYear_TbDetailHistoryModiriat = New Global.System.Data.DataColumn("Year_TbDetailHistoryModiriat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnYear_TbDetailHistoryModiriat.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnYear_TbDetailHistoryModiriat")
            Me.ColumnYear_TbDetailHistoryModiriat.ExtendedProperties.Add("Generator_UserColumnName", "Year_TbDetailHistoryModiriat")
            MyBase.Columns.Add(Me.ColumnYear_TbDetailHistoryModiriat)
            Me.ColumnMonth_TbDetailHistoryModiriat = New Global.System.Data.DataColumn("Month_TbDetailHistoryModiriat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMonth_TbDetailHistoryModiriat.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMonth_TbDetailHistoryModiriat")
            Me.ColumnMonth_TbDetailHistoryModiriat.ExtendedProperties.Add("Generator_UserColumnName", "Month_TbDetailHistoryModiriat")
            MyBase.Columns.Add(Me.ColumnMonth_TbDetailHistoryModiriat)
            Me.ColumnDay_TbDetailHistoryModiriat = New Global.System.Data.DataColumn("Day_TbDetailHistoryModiriat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDay_TbDetailHistoryModiriat.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDay_TbDetailHistoryModiriat")
            Me.ColumnDay_TbDetailHistoryModiriat.ExtendedProperties.Add("Generator_UserColumnName", "Day_TbDetailHistoryModiriat")
            MyBase.Columns.Add(Me.ColumnDay_TbDetailHistoryModiriat)
            Me.ColumnSnHokm_TbDetailHistoryModiriat = New Global.System.Data.DataColumn("SnHokm_TbDetailHistoryModiriat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSnHokm_TbDetailHistoryModiriat.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSnHokm_TbDetailHistoryModiriat")
            Me.ColumnSnHokm_TbDetailHistoryModiriat.ExtendedProperties.Add("Generator_UserColumnName", "SnHokm_TbDetailHistoryModiriat")
            MyBase.Columns.Add(Me.ColumnSnHokm_TbDetailHistoryModiriat)
            Me.ColumnDateHokm_TbDetailHistoryModiriat = New Global.System.Data.DataColumn("DateHokm_TbDetailHistoryModiriat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDateHokm_TbDetailHistoryModiriat.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDateHokm_TbDetailHistoryModiriat")
            Me.ColumnDateHokm_TbDetailHistoryModiriat.ExtendedProperties.Add("Generator_UserColumnName", "DateHokm_TbDetailHistoryModiriat")
            MyBase.Columns.Add(Me.ColumnDateHokm_TbDetailHistoryModiriat)
            Me.ColumnOstan_TbDetailHistoryModiriat = New Global.System.Data.DataColumn("Ostan_TbDetailHistoryModiriat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnOstan_TbDetailHistoryModiriat.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnOstan_TbDetailHistoryModiriat")
            Me.ColumnOstan_TbDetailHistoryModiriat.ExtendedProperties.Add("Generator_UserColumnName", "Ostan_TbDetailHistoryModiriat")
            MyBase.Columns.Add(Me.ColumnOstan_TbDetailHistoryModiriat)
            Me.ColumnRegion_TbDetailHistoryModiriat = New Global.System.Data.DataColumn("Region_TbDetailHistoryModiriat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnRegion_TbDetailHistoryModiriat.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnRegion_TbDetailHistoryModiriat")
            Me.ColumnRegion_TbDetailHistoryModiriat.ExtendedProperties.Add("Generator_UserColumnName", "Region_TbDetailHistoryModiriat")
            MyBase.Columns.Add(Me.ColumnRegion_TbDetailHistoryModiriat)
            Me.ColumnType_TbHeaderHistoryModiriat = New Global.System.Data.DataColumn("Type_TbHeaderHistoryModiriat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnType_TbHeaderHistoryModiriat.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnType_TbHeaderHistoryModiriat")
            Me.ColumnType_TbHeaderHistoryModiriat.ExtendedProperties.Add("Generator_UserColumnName", "Type_TbHeaderHistoryModiriat")
            MyBase.Columns.Add(Me.ColumnType_TbHeaderHistoryModiriat)
            Me.ColumnStatus_TbHeaderHistoryModiriat = New Global.System.Data.DataColumn("Status_TbHeaderHistoryModiriat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnStatus_TbHeaderHistoryModiriat.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnStatus_TbHeaderHistoryModiriat")
            Me.ColumnStatus_TbHeaderHistoryModiriat.ExtendedProperties.Add("Generator_UserColumnName", "Status_TbHeaderHistoryModiriat")
            MyBase.Columns.Add(Me.ColumnStatus_TbHeaderHistoryModiriat)
            Me.ColumnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnName.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnName")
            Me.ColumnName.ExtendedProperties.Add("Generator_UserColumnName", "Name")
            MyBase.Columns.Add(Me.ColumnName)
            Me.ColumnFamily = New Global.System.Data.DataColumn("Family", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFamily.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFamily")
            Me.ColumnFamily.ExtendedProperties.Add("Generator_UserColumnName", "Family")
            MyBase.Columns.Add(Me.ColumnFamily)
            Me.ColumnSnDaftarKol = New Global.System.Data.DataColumn("SnDaftarKol", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSnDaftarKol.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSnDaftarKol")
            Me.ColumnSnDaftarKol.ExtendedProperties.Add("Generator_UserColumnName", "SnDaftarKol")
            MyBase.Columns.Add(Me.ColumnSnDaftarKol)
            Me.ColumnCMeli = New Global.System.Data.DataColumn("CMeli", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnCMeli.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnCMeli")
            Me.ColumnCMeli.ExtendedProperties.Add("Generator_UserColumnName", "CMeli")
            MyBase.Columns.Add(Me.ColumnCMeli)
            Me.ColumnID_TbDetailHistoryModiriat = New Global.System.Data.DataColumn("ID_TbDetailHistoryModiriat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnID_TbDetailHistoryModiriat.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnID_TbDetailHistoryModiriat")
            Me.ColumnID_TbDetailHistoryModiriat.ExtendedProperties.Add("Generator_UserColumnName", "ID_TbDetailHistoryModiriat")
            MyBase.Columns.Add(Me.ColumnID_TbDetailHistoryModiriat)
            Me.ColumnID_TbHeaderHistoryModiriat.DefaultValue = CType(0,Decimal)
            Me.ColumnID_TbPrs.DefaultValue = CType(0,Decimal)
            Me.ColumnYear_TbDetailHistoryModiriat.DefaultValue = CType(0,Decimal)
            Me.ColumnMonth_TbDetailHistoryModiriat.DefaultValue = CType(0,Decimal)
            Me.ColumnDay_TbDetailHistoryModiriat.DefaultValue = CType(0,Decimal)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTbHistoryModiriatRow() As TbHistoryModiriatRow
            Return CType(Me.NewRow,TbHistoryModiriatRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TbHistoryModiriatRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TbHistoryModiriatRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TbHistoryModiriatRowChangedEvent) Is Nothing) Then
                RaiseEvent TbHistoryModiriatRowChanged(Me, New TbHistoryModiriatRowChangeEvent(CType(e.Row,TbHistoryModiriatRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TbHistoryModiriatRowChangingEvent) Is Nothing) Then
                RaiseEvent TbHistoryModiriatRowChanging(Me, New TbHistoryModiriatRowChangeEvent(CType(e.Row,TbHistoryModiriatRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TbHistoryModiriatRowDeletedEvent) Is Nothing) Then
                RaiseEvent TbHistoryModiriatRowDeleted(Me, New TbHistoryModiriatRowChangeEvent(CType(e.Row,TbHistoryModiriatRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TbHistoryModiriatRowDeletingEvent) Is Nothing) Then
                RaiseEvent TbHistoryModiriatRowDeleting(Me, New TbHistoryModiriatRowChangeEvent(CType(e.Row,TbHistoryModiriatRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTbHistoryModiriatRow(ByVal row As TbHistoryModiriatRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DsHistoryModiriat = New DsHistoryModiriat()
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
            attribute2.FixedValue = "TbHistoryModiriatDataTable"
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
    Public Class TbHistoryModiriatRow
        Inherits Global.System.Data.DataRow
        
        Private tableTbHistoryModiriat As TbHistoryModiriatDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTbHistoryModiriat = CType(Me.Table,TbHistoryModiriatDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbHeaderHistoryModiriat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbHistoryModiriat.ID_TbHeaderHistoryModiriatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbHeaderHistoryModiriat' in table 'TbHistoryModiriat' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHistoryModiriat.ID_TbHeaderHistoryModiriatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbPrs() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbHistoryModiriat.ID_TbPrsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbPrs' in table 'TbHistoryModiriat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHistoryModiriat.ID_TbPrsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name_TbDetailHistoryModiriat() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHistoryModiriat.Name_TbDetailHistoryModiriatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name_TbDetailHistoryModiriat' in table 'TbHistoryModiriat'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHistoryModiriat.Name_TbDetailHistoryModiriatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StartDate_TbDetailHistoryModiriat() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHistoryModiriat.StartDate_TbDetailHistoryModiriatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StartDate_TbDetailHistoryModiriat' in table 'TbHistoryModi"& _ 
                            "riat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHistoryModiriat.StartDate_TbDetailHistoryModiriatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EndDate_TbDetailHistoryModiriat() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHistoryModiriat.EndDate_TbDetailHistoryModiriatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EndDate_TbDetailHistoryModiriat' in table 'TbHistoryModiria"& _ 
                            "t' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHistoryModiriat.EndDate_TbDetailHistoryModiriatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Year_TbDetailHistoryModiriat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbHistoryModiriat.Year_TbDetailHistoryModiriatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Year_TbDetailHistoryModiriat' in table 'TbHistoryModiriat' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHistoryModiriat.Year_TbDetailHistoryModiriatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Month_TbDetailHistoryModiriat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbHistoryModiriat.Month_TbDetailHistoryModiriatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Month_TbDetailHistoryModiriat' in table 'TbHistoryModiriat"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHistoryModiriat.Month_TbDetailHistoryModiriatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Day_TbDetailHistoryModiriat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbHistoryModiriat.Day_TbDetailHistoryModiriatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Day_TbDetailHistoryModiriat' in table 'TbHistoryModiriat' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHistoryModiriat.Day_TbDetailHistoryModiriatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SnHokm_TbDetailHistoryModiriat() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHistoryModiriat.SnHokm_TbDetailHistoryModiriatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SnHokm_TbDetailHistoryModiriat' in table 'TbHistoryModiriat"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHistoryModiriat.SnHokm_TbDetailHistoryModiriatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateHokm_TbDetailHistoryModiriat() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHistoryModiriat.DateHokm_TbDetailHistoryModiriatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateHokm_TbDetailHistoryModiriat' in table 'TbHistoryModiria"& _ 
                            "t' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHistoryModiriat.DateHokm_TbDetailHistoryModiriatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ostan_TbDetailHistoryModiriat() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHistoryModiriat.Ostan_TbDetailHistoryModiriatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ostan_TbDetailHistoryModiriat' in table 'TbHistoryModiriat"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHistoryModiriat.Ostan_TbDetailHistoryModiriatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Region_TbDetailHistoryModiriat() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHistoryModiriat.Region_TbDetailHistoryModiriatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Region_TbDetailHistoryModiriat' in table 'TbHistoryModiriat"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHistoryModiriat.Region_TbDetailHistoryModiriatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Type_TbHeaderHistoryModiriat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbHistoryModiriat.Type_TbHeaderHistoryModiriatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Type_TbHeaderHistoryModiriat' in table 'TbHistoryModiriat' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHistoryModiriat.Type_TbHeaderHistoryModiriatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Status_TbHeaderHistoryModiriat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbHistoryModiriat.Status_TbHeaderHistoryModiriatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status_TbHeaderHistoryModiriat' in table 'TbHistoryModiriat"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHistoryModiriat.Status_TbHeaderHistoryModiriatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHistoryModiriat.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'TbHistoryModiriat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHistoryModiriat.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Family() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHistoryModiriat.FamilyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Family' in table 'TbHistoryModiriat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHistoryModiriat.FamilyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SnDaftarKol() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbHistoryModiriat.SnDaftarKolColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SnDaftarKol' in table 'TbHistoryModiriat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHistoryModiriat.SnDaftarKolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CMeli() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbHistoryModiriat.CMeliColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CMeli' in table 'TbHistoryModiriat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHistoryModiriat.CMeliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbDetailHistoryModiriat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbHistoryModiriat.ID_TbDetailHistoryModiriatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbDetailHistoryModiriat' in table 'TbHistoryModiriat' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHistoryModiriat.ID_TbDetailHistoryModiriatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbHeaderHistoryModiriatNull() As Boolean
            Return Me.IsNull(Me.tableTbHistoryModiriat.ID_TbHeaderHistoryModiriatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbHeaderHistoryModiriatNull()
            Me(Me.tableTbHistoryModiriat.ID_TbHeaderHistoryModiriatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbPrsNull() As Boolean
            Return Me.IsNull(Me.tableTbHistoryModiriat.ID_TbPrsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbPrsNull()
            Me(Me.tableTbHistoryModiriat.ID_TbPrsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsName_TbDetailHistoryModiriatNull() As Boolean
            Return Me.IsNull(Me.tableTbHistoryModiriat.Name_TbDetailHistoryModiriatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetName_TbDetailHistoryModiriatNull()
            Me(Me.tableTbHistoryModiriat.Name_TbDetailHistoryModiriatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStartDate_TbDetailHistoryModiriatNull() As Boolean
            Return Me.IsNull(Me.tableTbHistoryModiriat.StartDate_TbDetailHistoryModiriatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStartDate_TbDetailHistoryModiriatNull()
            Me(Me.tableTbHistoryModiriat.StartDate_TbDetailHistoryModiriatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEndDate_TbDetailHistoryModiriatNull() As Boolean
            Return Me.IsNull(Me.tableTbHistoryModiriat.EndDate_TbDetailHistoryModiriatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEndDate_TbDetailHistoryModiriatNull()
            Me(Me.tableTbHistoryModiriat.EndDate_TbDetailHistoryModiriatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsYear_TbDetailHistoryModiriatNull() As Boolean
            Return Me.IsNull(Me.tableTbHistoryModiriat.Year_TbDetailHistoryModiriatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetYear_TbDetailHistoryModiriatNull()
            Me(Me.tableTbHistoryModiriat.Year_TbDetailHistoryModiriatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMonth_TbDetailHistoryModiriatNull() As Boolean
            Return Me.IsNull(Me.tableTbHistoryModiriat.Month_TbDetailHistoryModiriatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMonth_TbDetailHistoryModiriatNull()
            Me(Me.tableTbHistoryModiriat.Month_TbDetailHistoryModiriatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDay_TbDetailHistoryModiriatNull() As Boolean
            Return Me.IsNull(Me.tableTbHistoryModiriat.Day_TbDetailHistoryModiriatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDay_TbDetailHistoryModiriatNull()
            Me(Me.tableTbHistoryModiriat.Day_TbDetailHistoryModiriatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSnHokm_TbDetailHistoryModiriatNull() As Boolean
            Return Me.IsNull(Me.tableTbHistoryModiriat.SnHokm_TbDetailHistoryModiriatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSnHokm_TbDetailHistoryModiriatNull()
            Me(Me.tableTbHistoryModiriat.SnHokm_TbDetailHistoryModiriatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateHokm_TbDetailHistoryModiriatNull() As Boolean
            Return Me.IsNull(Me.tableTbHistoryModiriat.DateHokm_TbDetailHistoryModiriatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateHokm_TbDetailHistoryModiriatNull()
            Me(Me.tableTbHistoryModiriat.DateHokm_TbDetailHistoryModiriatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOstan_TbDetailHistoryModiriatNull() As Boolean
            Return Me.IsNull(Me.tableTbHistoryModiriat.Ostan_TbDetailHistoryModiriatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOstan_TbDetailHistoryModiriatNull()
            Me(Me.tableTbHistoryModiriat.Ostan_TbDetailHistoryModiriatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRegion_TbDetailHistoryModiriatNull() As Boolean
            Return Me.IsNull(Me.tableTbHistoryModiriat.Region_TbDetailHistoryModiriatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRegion_TbDetailHistoryModiriatNull()
            Me(Me.tableTbHistoryModiriat.Region_TbDetailHistoryModiriatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsType_TbHeaderHistoryModiriatNull() As Boolean
            Return Me.IsNull(Me.tableTbHistoryModiriat.Type_TbHeaderHistoryModiriatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetType_TbHeaderHistoryModiriatNull()
            Me(Me.tableTbHistoryModiriat.Type_TbHeaderHistoryModiriatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStatus_TbHeaderHistoryModiriatNull() As Boolean
            Return Me.IsNull(Me.tableTbHistoryModiriat.Status_TbHeaderHistoryModiriatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStatus_TbHeaderHistoryModiriatNull()
            Me(Me.tableTbHistoryModiriat.Status_TbHeaderHistoryModiriatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableTbHistoryModiriat.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableTbHistoryModiriat.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFamilyNull() As Boolean
            Return Me.IsNull(Me.tableTbHistoryModiriat.FamilyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFamilyNull()
            Me(Me.tableTbHistoryModiriat.FamilyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSnDaftarKolNull() As Boolean
            Return Me.IsNull(Me.tableTbHistoryModiriat.SnDaftarKolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSnDaftarKolNull()
            Me(Me.tableTbHistoryModiriat.SnDaftarKolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCMeliNull() As Boolean
            Return Me.IsNull(Me.tableTbHistoryModiriat.CMeliColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCMeliNull()
            Me(Me.tableTbHistoryModiriat.CMeliColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbDetailHistoryModiriatNull() As Boolean
            Return Me.IsNull(Me.tableTbHistoryModiriat.ID_TbDetailHistoryModiriatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbDetailHistoryModiriatNull()
            Me(Me.tableTbHistoryModiriat.ID_TbDetailHistoryModiriatColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TbHistoryModiriatRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TbHistoryModiriatRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TbHistoryModiriatRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As TbHistoryModiriatRow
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
