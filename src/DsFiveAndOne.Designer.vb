'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DsFiveAndOne"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DsFiveAndOne
    Inherits Global.System.Data.DataSet
    
    Private tableTbFiveAndOne As TbFiveAndOneDataTable
    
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
            If (Not (ds.Tables("TbFiveAndOne")) Is Nothing) Then
                MyBase.Tables.Add(New TbFiveAndOneDataTable(ds.Tables("TbFiveAndOne")))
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
    Public ReadOnly Property TbFiveAndOne() As TbFiveAndOneDataTable
        Get
            Return Me.tableTbFiveAndOne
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
        Dim cln As DsFiveAndOne = CType(MyBase.Clone,DsFiveAndOne)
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
            If (Not (ds.Tables("TbFiveAndOne")) Is Nothing) Then
                MyBase.Tables.Add(New TbFiveAndOneDataTable(ds.Tables("TbFiveAndOne")))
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
        Me.tableTbFiveAndOne = CType(MyBase.Tables("TbFiveAndOne"),TbFiveAndOneDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTbFiveAndOne) Is Nothing) Then
                Me.tableTbFiveAndOne.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DsFiveAndOne"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DsFiveAndOne.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableTbFiveAndOne = New TbFiveAndOneDataTable()
        MyBase.Tables.Add(Me.tableTbFiveAndOne)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTbFiveAndOne() As Boolean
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
        Dim ds As DsFiveAndOne = New DsFiveAndOne()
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
    
    Public Delegate Sub TbFiveAndOneRowChangeEventHandler(ByVal sender As Object, ByVal e As TbFiveAndOneRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class TbFiveAndOneDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private ColumnName_TbDetailFormFiveOne As Global.System.Data.DataColumn
        
        Private ColumnFiCurrentMonth_TbDetailFormFiveOne As Global.System.Data.DataColumn
        
        Private ColumnFiLastMonth_TbDetailFormFiveOne As Global.System.Data.DataColumn
        
        Private ColumnFiLastYear_TbDetailFormFiveOne As Global.System.Data.DataColumn
        
        Private ColumnSumAll_TbDetailFormFiveOne As Global.System.Data.DataColumn
        
        Private ColumnSumCurrentRow_TbDetailFormFiveOne As Global.System.Data.DataColumn
        
        Private ColumnCode As Global.System.Data.DataColumn
        
        Private ColumnName As Global.System.Data.DataColumn
        
        Private ColumnFamily As Global.System.Data.DataColumn
        
        Private ColumnNFather As Global.System.Data.DataColumn
        
        Private ColumnCMeli As Global.System.Data.DataColumn
        
        Private ColumnShSh As Global.System.Data.DataColumn
        
        Private ColumnMSodor As Global.System.Data.DataColumn
        
        Private ColumnShMostakhdem As Global.System.Data.DataColumn
        
        Private ColumnId_TbPrs As Global.System.Data.DataColumn
        
        Private columnMonth_TbDetailFormFiveOne As Global.System.Data.DataColumn
        
        Private columnYear_TbDetailFormFiveOne As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TbFiveAndOne"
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
        Public ReadOnly Property Name_TbDetailFormFiveOneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnName_TbDetailFormFiveOne
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FiCurrentMonth_TbDetailFormFiveOneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnFiCurrentMonth_TbDetailFormFiveOne
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FiLastMonth_TbDetailFormFiveOneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnFiLastMonth_TbDetailFormFiveOne
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FiLastYear_TbDetailFormFiveOneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnFiLastYear_TbDetailFormFiveOne
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumAll_TbDetailFormFiveOneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSumAll_TbDetailFormFiveOne
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumCurrentRow_TbDetailFormFiveOneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSumCurrentRow_TbDetailFormFiveOne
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
        Public ReadOnly Property MSodorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMSodor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShMostakhdemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnShMostakhdem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Id_TbPrsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnId_TbPrs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Month_TbDetailFormFiveOneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMonth_TbDetailFormFiveOne
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Year_TbDetailFormFiveOneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYear_TbDetailFormFiveOne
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TbFiveAndOneRow
            Get
                Return CType(Me.Rows(index),TbFiveAndOneRow)
            End Get
        End Property
        
        Public Event TbFiveAndOneRowChanging As TbFiveAndOneRowChangeEventHandler
        
        Public Event TbFiveAndOneRowChanged As TbFiveAndOneRowChangeEventHandler
        
        Public Event TbFiveAndOneRowDeleting As TbFiveAndOneRowChangeEventHandler
        
        Public Event TbFiveAndOneRowDeleted As TbFiveAndOneRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTbFiveAndOneRow(ByVal row As TbFiveAndOneRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTbFiveAndOneRow( _
                    ByVal Name_TbDetailFormFiveOne As String,  _
                    ByVal FiCurrentMonth_TbDetailFormFiveOne As Long,  _
                    ByVal FiLastMonth_TbDetailFormFiveOne As Long,  _
                    ByVal FiLastYear_TbDetailFormFiveOne As Long,  _
                    ByVal SumAll_TbDetailFormFiveOne As Long,  _
                    ByVal SumCurrentRow_TbDetailFormFiveOne As Long,  _
                    ByVal Code As String,  _
                    ByVal Name As String,  _
                    ByVal Family As String,  _
                    ByVal NFather As String,  _
                    ByVal CMeli As String,  _
                    ByVal ShSh As String,  _
                    ByVal MSodor As String,  _
                    ByVal ShMostakhdem As String,  _
                    ByVal Id_TbPrs As Long,  _
                    ByVal Month_TbDetailFormFiveOne As Integer,  _
                    ByVal Year_TbDetailFormFiveOne As ULong) As TbFiveAndOneRow
            Dim rowTbFiveAndOneRow As TbFiveAndOneRow = CType(Me.NewRow,TbFiveAndOneRow)
            Dim columnValuesArray() As Object = New Object() {Name_TbDetailFormFiveOne, FiCurrentMonth_TbDetailFormFiveOne, FiLastMonth_TbDetailFormFiveOne, FiLastYear_TbDetailFormFiveOne, SumAll_TbDetailFormFiveOne, SumCurrentRow_TbDetailFormFiveOne, Code, Name, Family, NFather, CMeli, ShSh, MSodor, ShMostakhdem, Id_TbPrs, Month_TbDetailFormFiveOne, Year_TbDetailFormFiveOne}
            rowTbFiveAndOneRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTbFiveAndOneRow)
            Return rowTbFiveAndOneRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TbFiveAndOneDataTable = CType(MyBase.Clone,TbFiveAndOneDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TbFiveAndOneDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.ColumnName_TbDetailFormFiveOne = MyBase.Columns("Name_TbDetailFormFiveOne")
            Me.ColumnFiCurrentMonth_TbDetailFormFiveOne = MyBase.Columns("FiCurrentMonth_TbDetailFormFiveOne")
            Me.ColumnFiLastMonth_TbDetailFormFiveOne = MyBase.Columns("FiLastMonth_TbDetailFormFiveOne")
            Me.ColumnFiLastYear_TbDetailFormFiveOne = MyBase.Columns("FiLastYear_TbDetailFormFiveOne")
            Me.ColumnSumAll_TbDetailFormFiveOne = MyBase.Columns("SumAll_TbDetailFormFiveOne")
            Me.ColumnSumCurrentRow_TbDetailFormFiveOne = MyBase.Columns("SumCurrentRow_TbDetailFormFiveOne")
            Me.ColumnCode = MyBase.Columns("Code")
            Me.ColumnName = MyBase.Columns("Name")
            Me.ColumnFamily = MyBase.Columns("Family")
            Me.ColumnNFather = MyBase.Columns("NFather")
            Me.ColumnCMeli = MyBase.Columns("CMeli")
            Me.ColumnShSh = MyBase.Columns("ShSh")
            Me.ColumnMSodor = MyBase.Columns("MSodor")
            Me.ColumnShMostakhdem = MyBase.Columns("ShMostakhdem")
            Me.ColumnId_TbPrs = MyBase.Columns("Id_TbPrs")
            Me.columnMonth_TbDetailFormFiveOne = MyBase.Columns("Month_TbDetailFormFiveOne")
            Me.columnYear_TbDetailFormFiveOne = MyBase.Columns("Year_TbDetailFormFiveOne")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.ColumnName_TbDetailFormFiveOne = New Global.System.Data.DataColumn("Name_TbDetailFormFiveOne", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnName_TbDetailFormFiveOne.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnName_TbDetailFormFiveOne")
            Me.ColumnName_TbDetailFormFiveOne.ExtendedProperties.Add("Generator_UserColumnName", "Name_TbDetailFormFiveOne")
            MyBase.Columns.Add(Me.ColumnName_TbDetailFormFiveOne)
            Me.ColumnFiCurrentMonth_TbDetailFormFiveOne = New Global.System.Data.DataColumn("FiCurrentMonth_TbDetailFormFiveOne", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFiCurrentMonth_TbDetailFormFiveOne.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFiCurrentMonth_TbDetailFormFiveOne")
            Me.ColumnFiCurrentMonth_TbDetailFormFiveOne.ExtendedProperties.Add("Generator_UserColumnName", "FiCurrentMonth_TbDetailFormFiveOne")
            MyBase.Columns.Add(Me.ColumnFiCurrentMonth_TbDetailFormFiveOne)
            Me.ColumnFiLastMonth_TbDetailFormFiveOne = New Global.System.Data.DataColumn("FiLastMonth_TbDetailFormFiveOne", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFiLastMonth_TbDetailFormFiveOne.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFiLastMonth_TbDetailFormFiveOne")
            Me.ColumnFiLastMonth_TbDetailFormFiveOne.ExtendedProperties.Add("Generator_UserColumnName", "FiLastMonth_TbDetailFormFiveOne")
            MyBase.Columns.Add(Me.ColumnFiLastMonth_TbDetailFormFiveOne)
            Me.ColumnFiLastYear_TbDetailFormFiveOne = New Global.System.Data.DataColumn("FiLastYear_TbDetailFormFiveOne", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFiLastYear_TbDetailFormFiveOne.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFiLastYear_TbDetailFormFiveOne")
            Me.ColumnFiLastYear_TbDetailFormFiveOne.ExtendedProperties.Add("Generator_UserColumnName", "FiLastYear_TbDetailFormFiveOne")
            MyBase.Columns.Add(Me.ColumnFiLastYear_TbDetailFormFiveOne)
            Me.ColumnSumAll_TbDetailFormFiveOne = New Global.System.Data.DataColumn("SumAll_TbDetailFormFiveOne", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSumAll_TbDetailFormFiveOne.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSumAll_TbDetailFormFiveOne")
            Me.ColumnSumAll_TbDetailFormFiveOne.ExtendedProperties.Add("Generator_UserColumnName", "SumAll_TbDetailFormFiveOne")
            MyBase.Columns.Add(Me.ColumnSumAll_TbDetailFormFiveOne)
            Me.ColumnSumCurrentRow_TbDetailFormFiveOne = New Global.System.Data.DataColumn("SumCurrentRow_TbDetailFormFiveOne", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSumCurrentRow_TbDetailFormFiveOne.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSumCurrentRow_TbDetailFormFiveOne")
            Me.ColumnSumCurrentRow_TbDetailFormFiveOne.ExtendedProperties.Add("Generator_UserColumnName", "SumCurrentRow_TbDetailFormFiveOne")
            MyBase.Columns.Add(Me.ColumnSumCurrentRow_TbDetailFormFiveOne)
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
            Me.ColumnMSodor = New Global.System.Data.DataColumn("MSodor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMSodor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMSodor")
            Me.ColumnMSodor.ExtendedProperties.Add("Generator_UserColumnName", "MSodor")
            MyBase.Columns.Add(Me.ColumnMSodor)
            Me.ColumnShMostakhdem = New Global.System.Data.DataColumn("ShMostakhdem", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnShMostakhdem.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnShMostakhdem")
            Me.ColumnShMostakhdem.ExtendedProperties.Add("Generator_UserColumnName", "ShMostakhdem")
            MyBase.Columns.Add(Me.ColumnShMostakhdem)
            Me.ColumnId_TbPrs = New Global.System.Data.DataColumn("Id_TbPrs", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnId_TbPrs.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnId_TbPrs")
            Me.ColumnId_TbPrs.ExtendedProperties.Add("Generator_UserColumnName", "Id_TbPrs")
            MyBase.Columns.Add(Me.ColumnId_TbPrs)
            Me.columnMonth_TbDetailFormFiveOne = New Global.System.Data.DataColumn("Month_TbDetailFormFiveOne", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMonth_TbDetailFormFiveOne)
            Me.columnYear_TbDetailFormFiveOne = New Global.System.Data.DataColumn("Year_TbDetailFormFiveOne", GetType(ULong), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYear_TbDetailFormFiveOne)
            Me.ColumnName_TbDetailFormFiveOne.DefaultValue = CType("""""",String)
            Me.ColumnFiCurrentMonth_TbDetailFormFiveOne.DefaultValue = CType(0,Long)
            Me.ColumnFiLastMonth_TbDetailFormFiveOne.DefaultValue = CType(0,Long)
            Me.ColumnFiLastYear_TbDetailFormFiveOne.DefaultValue = CType(0,Long)
            Me.ColumnSumAll_TbDetailFormFiveOne.DefaultValue = CType(0,Long)
            Me.ColumnSumCurrentRow_TbDetailFormFiveOne.DefaultValue = CType(0,Long)
            Me.ColumnCode.DefaultValue = CType("""""",String)
            Me.ColumnName.DefaultValue = CType("""""",String)
            Me.ColumnFamily.DefaultValue = CType("""""",String)
            Me.ColumnNFather.DefaultValue = CType("""""",String)
            Me.ColumnCMeli.DefaultValue = CType("""""",String)
            Me.ColumnShSh.DefaultValue = CType("""""",String)
            Me.ColumnMSodor.DefaultValue = CType("""""",String)
            Me.ColumnShMostakhdem.DefaultValue = CType("""""",String)
            Me.ColumnId_TbPrs.DefaultValue = CType(0,Long)
            Me.columnMonth_TbDetailFormFiveOne.DefaultValue = CType(0,Integer)
            Me.columnYear_TbDetailFormFiveOne.DefaultValue = CType(0,ULong)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTbFiveAndOneRow() As TbFiveAndOneRow
            Return CType(Me.NewRow,TbFiveAndOneRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TbFiveAndOneRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TbFiveAndOneRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TbFiveAndOneRowChangedEvent) Is Nothing) Then
                RaiseEvent TbFiveAndOneRowChanged(Me, New TbFiveAndOneRowChangeEvent(CType(e.Row,TbFiveAndOneRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TbFiveAndOneRowChangingEvent) Is Nothing) Then
                RaiseEvent TbFiveAndOneRowChanging(Me, New TbFiveAndOneRowChangeEvent(CType(e.Row,TbFiveAndOneRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TbFiveAndOneRowDeletedEvent) Is Nothing) Then
                RaiseEvent TbFiveAndOneRowDeleted(Me, New TbFiveAndOneRowChangeEvent(CType(e.Row,TbFiveAndOneRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TbFiveAndOneRowDeletingEvent) Is Nothing) Then
                RaiseEvent TbFiveAndOneRowDeleting(Me, New TbFiveAndOneRowChangeEvent(CType(e.Row,TbFiveAndOneRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTbFiveAndOneRow(ByVal row As TbFiveAndOneRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DsFiveAndOne = New DsFiveAndOne()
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
            attribute2.FixedValue = "TbFiveAndOneDataTable"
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
    Partial Public Class TbFiveAndOneRow
        Inherits Global.System.Data.DataRow
        
        Private tableTbFiveAndOne As TbFiveAndOneDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTbFiveAndOne = CType(Me.Table,TbFiveAndOneDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name_TbDetailFormFiveOne() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbFiveAndOne.Name_TbDetailFormFiveOneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name_TbDetailFormFiveOne' in table 'TbFiveAndOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbFiveAndOne.Name_TbDetailFormFiveOneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FiCurrentMonth_TbDetailFormFiveOne() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTbFiveAndOne.FiCurrentMonth_TbDetailFormFiveOneColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FiCurrentMonth_TbDetailFormFiveOne' in table 'TbFiveAndOne' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbFiveAndOne.FiCurrentMonth_TbDetailFormFiveOneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FiLastMonth_TbDetailFormFiveOne() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTbFiveAndOne.FiLastMonth_TbDetailFormFiveOneColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FiLastMonth_TbDetailFormFiveOne' in table 'TbFiveAndOne' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbFiveAndOne.FiLastMonth_TbDetailFormFiveOneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FiLastYear_TbDetailFormFiveOne() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTbFiveAndOne.FiLastYear_TbDetailFormFiveOneColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FiLastYear_TbDetailFormFiveOne' in table 'TbFiveAndOne' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbFiveAndOne.FiLastYear_TbDetailFormFiveOneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumAll_TbDetailFormFiveOne() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTbFiveAndOne.SumAll_TbDetailFormFiveOneColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumAll_TbDetailFormFiveOne' in table 'TbFiveAndOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbFiveAndOne.SumAll_TbDetailFormFiveOneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumCurrentRow_TbDetailFormFiveOne() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTbFiveAndOne.SumCurrentRow_TbDetailFormFiveOneColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumCurrentRow_TbDetailFormFiveOne' in table 'TbFiveAndOne' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbFiveAndOne.SumCurrentRow_TbDetailFormFiveOneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Code() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbFiveAndOne.CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Code' in table 'TbFiveAndOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbFiveAndOne.CodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbFiveAndOne.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'TbFiveAndOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbFiveAndOne.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Family() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbFiveAndOne.FamilyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Family' in table 'TbFiveAndOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbFiveAndOne.FamilyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NFather() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbFiveAndOne.NFatherColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NFather' in table 'TbFiveAndOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbFiveAndOne.NFatherColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CMeli() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbFiveAndOne.CMeliColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CMeli' in table 'TbFiveAndOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbFiveAndOne.CMeliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShSh() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbFiveAndOne.ShShColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShSh' in table 'TbFiveAndOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbFiveAndOne.ShShColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MSodor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbFiveAndOne.MSodorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MSodor' in table 'TbFiveAndOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbFiveAndOne.MSodorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShMostakhdem() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbFiveAndOne.ShMostakhdemColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShMostakhdem' in table 'TbFiveAndOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbFiveAndOne.ShMostakhdemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Id_TbPrs() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTbFiveAndOne.Id_TbPrsColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Id_TbPrs' in table 'TbFiveAndOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbFiveAndOne.Id_TbPrsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Month_TbDetailFormFiveOne() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTbFiveAndOne.Month_TbDetailFormFiveOneColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Month_TbDetailFormFiveOne' in table 'TbFiveAndOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbFiveAndOne.Month_TbDetailFormFiveOneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Year_TbDetailFormFiveOne() As ULong
            Get
                Try 
                    Return CType(Me(Me.tableTbFiveAndOne.Year_TbDetailFormFiveOneColumn),ULong)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Year_TbDetailFormFiveOne' in table 'TbFiveAndOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbFiveAndOne.Year_TbDetailFormFiveOneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsName_TbDetailFormFiveOneNull() As Boolean
            Return Me.IsNull(Me.tableTbFiveAndOne.Name_TbDetailFormFiveOneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetName_TbDetailFormFiveOneNull()
            Me(Me.tableTbFiveAndOne.Name_TbDetailFormFiveOneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFiCurrentMonth_TbDetailFormFiveOneNull() As Boolean
            Return Me.IsNull(Me.tableTbFiveAndOne.FiCurrentMonth_TbDetailFormFiveOneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFiCurrentMonth_TbDetailFormFiveOneNull()
            Me(Me.tableTbFiveAndOne.FiCurrentMonth_TbDetailFormFiveOneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFiLastMonth_TbDetailFormFiveOneNull() As Boolean
            Return Me.IsNull(Me.tableTbFiveAndOne.FiLastMonth_TbDetailFormFiveOneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFiLastMonth_TbDetailFormFiveOneNull()
            Me(Me.tableTbFiveAndOne.FiLastMonth_TbDetailFormFiveOneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFiLastYear_TbDetailFormFiveOneNull() As Boolean
            Return Me.IsNull(Me.tableTbFiveAndOne.FiLastYear_TbDetailFormFiveOneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFiLastYear_TbDetailFormFiveOneNull()
            Me(Me.tableTbFiveAndOne.FiLastYear_TbDetailFormFiveOneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumAll_TbDetailFormFiveOneNull() As Boolean
            Return Me.IsNull(Me.tableTbFiveAndOne.SumAll_TbDetailFormFiveOneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumAll_TbDetailFormFiveOneNull()
            Me(Me.tableTbFiveAndOne.SumAll_TbDetailFormFiveOneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumCurrentRow_TbDetailFormFiveOneNull() As Boolean
            Return Me.IsNull(Me.tableTbFiveAndOne.SumCurrentRow_TbDetailFormFiveOneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumCurrentRow_TbDetailFormFiveOneNull()
            Me(Me.tableTbFiveAndOne.SumCurrentRow_TbDetailFormFiveOneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodeNull() As Boolean
            Return Me.IsNull(Me.tableTbFiveAndOne.CodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodeNull()
            Me(Me.tableTbFiveAndOne.CodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableTbFiveAndOne.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableTbFiveAndOne.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFamilyNull() As Boolean
            Return Me.IsNull(Me.tableTbFiveAndOne.FamilyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFamilyNull()
            Me(Me.tableTbFiveAndOne.FamilyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNFatherNull() As Boolean
            Return Me.IsNull(Me.tableTbFiveAndOne.NFatherColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNFatherNull()
            Me(Me.tableTbFiveAndOne.NFatherColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCMeliNull() As Boolean
            Return Me.IsNull(Me.tableTbFiveAndOne.CMeliColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCMeliNull()
            Me(Me.tableTbFiveAndOne.CMeliColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShShNull() As Boolean
            Return Me.IsNull(Me.tableTbFiveAndOne.ShShColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShShNull()
            Me(Me.tableTbFiveAndOne.ShShColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMSodorNull() As Boolean
            Return Me.IsNull(Me.tableTbFiveAndOne.MSodorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMSodorNull()
            Me(Me.tableTbFiveAndOne.MSodorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShMostakhdemNull() As Boolean
            Return Me.IsNull(Me.tableTbFiveAndOne.ShMostakhdemColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShMostakhdemNull()
            Me(Me.tableTbFiveAndOne.ShMostakhdemColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsId_TbPrsNull() As Boolean
            Return Me.IsNull(Me.tableTbFiveAndOne.Id_TbPrsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetId_TbPrsNull()
            Me(Me.tableTbFiveAndOne.Id_TbPrsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMonth_TbDetailFormFiveOneNull() As Boolean
            Return Me.IsNull(Me.tableTbFiveAndOne.Month_TbDetailFormFiveOneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMonth_TbDetailFormFiveOneNull()
            Me(Me.tableTbFiveAndOne.Month_TbDetailFormFiveOneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsYear_TbDetailFormFiveOneNull() As Boolean
            Return Me.IsNull(Me.tableTbFiveAndOne.Year_TbDetailFormFiveOneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetYear_TbDetailFormFiveOneNull()
            Me(Me.tableTbFiveAndOne.Year_TbDetailFormFiveOneColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TbFiveAndOneRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TbFiveAndOneRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TbFiveAndOneRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As TbFiveAndOneRow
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
