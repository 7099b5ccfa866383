Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DSDetailHokmPadash"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class DSDetailHokmPadash
    Inherits Global.System.Data.DataSet
    
    Private tableTbDetailHokmPadash As TbDetailHokmPadashDataTable
    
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
            If (Not (ds.Tables("TbDetailHokmPadash")) Is Nothing) Then
                MyBase.Tables.Add(New TbDetailHokmPadashDataTable(ds.Tables("TbDetailHokmPadash")))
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
     Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TbDetailHokmPadash() As TbDetailHokmPadashDataTable
        Get
            Return Me.tableTbDetailHokmPadash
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
        Dim cln As DSDetailHokmPadash = CType(MyBase.Clone,DSDetailHokmPadash)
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
            If (Not (ds.Tables("TbDetailHokmPadash")) Is Nothing) Then
                MyBase.Tables.Add(New TbDetailHokmPadashDataTable(ds.Tables("TbDetailHokmPadash")))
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
        Me.tableTbDetailHokmPadash = CType(MyBase.Tables("TbDetailHokmPadash"),TbDetailHokmPadashDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTbDetailHokmPadash) Is Nothing) Then
                Me.tableTbDetailHokmPadash.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DSDetailHokmPadash"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSDetailHokmPadash.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableTbDetailHokmPadash = New TbDetailHokmPadashDataTable()
        MyBase.Tables.Add(Me.tableTbDetailHokmPadash)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTbDetailHokmPadash() As Boolean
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
        Dim ds As DSDetailHokmPadash = New DSDetailHokmPadash()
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
    
    Public Delegate Sub TbDetailHokmPadashRowChangeEventHandler(ByVal sender As Object, ByVal e As TbDetailHokmPadashRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class TbDetailHokmPadashDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As Global.System.Data.DataColumn
        
        Private columnID_TbHPadashPaianKhedmatVaZakhireMorkhasi As Global.System.Data.DataColumn
        
        Private columnFiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As Global.System.Data.DataColumn
        
        Private columnScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As Global.System.Data.DataColumn
        
        Private columnCodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As Global.System.Data.DataColumn
        
        Private columnSharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As Global.System.Data.DataColumn
        
        Private columnIsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As Global.System.Data.DataColumn
        
        Private columnIsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As Global.System.Data.DataColumn
        
        Private columnIsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TbDetailHokmPadash"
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
        Public ReadOnly Property ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_TbHPadashPaianKhedmatVaZakhireMorkhasi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TbDetailHokmPadashRow
            Get
                Return CType(Me.Rows(index),TbDetailHokmPadashRow)
            End Get
        End Property
        
        Public Event TbDetailHokmPadashRowChanging As TbDetailHokmPadashRowChangeEventHandler
        
        Public Event TbDetailHokmPadashRowChanged As TbDetailHokmPadashRowChangeEventHandler
        
        Public Event TbDetailHokmPadashRowDeleting As TbDetailHokmPadashRowChangeEventHandler
        
        Public Event TbDetailHokmPadashRowDeleted As TbDetailHokmPadashRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTbDetailHokmPadashRow(ByVal row As TbDetailHokmPadashRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTbDetailHokmPadashRow( _
                    ByVal ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String,  _
                    ByVal ID_TbHPadashPaianKhedmatVaZakhireMorkhasi As String,  _
                    ByVal FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As Long,  _
                    ByVal ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As Double,  _
                    ByVal CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String,  _
                    ByVal SharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String,  _
                    ByVal IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String,  _
                    ByVal IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String,  _
                    ByVal IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String) As TbDetailHokmPadashRow
            Dim rowTbDetailHokmPadashRow As TbDetailHokmPadashRow = CType(Me.NewRow,TbDetailHokmPadashRow)
            Dim columnValuesArray() As Object = New Object() {ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, ID_TbHPadashPaianKhedmatVaZakhireMorkhasi, FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, SharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi}
            rowTbDetailHokmPadashRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTbDetailHokmPadashRow)
            Return rowTbDetailHokmPadashRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TbDetailHokmPadashDataTable = CType(MyBase.Clone,TbDetailHokmPadashDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TbDetailHokmPadashDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = MyBase.Columns("ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
            Me.columnID_TbHPadashPaianKhedmatVaZakhireMorkhasi = MyBase.Columns("ID_TbHPadashPaianKhedmatVaZakhireMorkhasi")
            Me.columnFiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = MyBase.Columns("FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
            Me.columnScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = MyBase.Columns("ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
            Me.columnCodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = MyBase.Columns("CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
            Me.columnSharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = MyBase.Columns("SharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
            Me.columnIsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = MyBase.Columns("IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
            Me.columnIsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = MyBase.Columns("IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
            Me.columnIsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = MyBase.Columns("IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = New Global.System.Data.DataColumn("ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
            Me.columnID_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Global.System.Data.DataColumn("ID_TbHPadashPaianKhedmatVaZakhireMorkhasi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_TbHPadashPaianKhedmatVaZakhireMorkhasi)
            Me.columnFiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = New Global.System.Data.DataColumn("FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
            Me.columnScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = New Global.System.Data.DataColumn("ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
            Me.columnCodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = New Global.System.Data.DataColumn("CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
            Me.columnSharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = New Global.System.Data.DataColumn("SharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
            Me.columnIsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = New Global.System.Data.DataColumn("IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
            Me.columnIsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = New Global.System.Data.DataColumn("IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
            Me.columnIsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = New Global.System.Data.DataColumn("IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTbDetailHokmPadashRow() As TbDetailHokmPadashRow
            Return CType(Me.NewRow,TbDetailHokmPadashRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TbDetailHokmPadashRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TbDetailHokmPadashRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent TbDetailHokmPadashRowChanged(Me, New TbDetailHokmPadashRowChangeEvent(CType(e.Row,TbDetailHokmPadashRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent TbDetailHokmPadashRowChanging(Me, New TbDetailHokmPadashRowChangeEvent(CType(e.Row,TbDetailHokmPadashRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent TbDetailHokmPadashRowDeleted(Me, New TbDetailHokmPadashRowChangeEvent(CType(e.Row,TbDetailHokmPadashRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent TbDetailHokmPadashRowDeleting(Me, New TbDetailHokmPadashRowChangeEvent(CType(e.Row,TbDetailHokmPadashRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTbDetailHokmPadashRow(ByVal row As TbDetailHokmPadashRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DSDetailHokmPadash = New DSDetailHokmPadash()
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
            attribute2.FixedValue = "TbDetailHokmPadashDataTable"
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
    Partial Public Class TbDetailHokmPadashRow
        Inherits Global.System.Data.DataRow
        
        Private tableTbDetailHokmPadash As TbDetailHokmPadashDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTbDetailHokmPadash = CType(Me.Table,TbDetailHokmPadashDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbDetailHokmPadash.ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi' in ta"& _ 
                            "ble 'TbDetailHokmPadash' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbDetailHokmPadash.ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbHPadashPaianKhedmatVaZakhireMorkhasi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbDetailHokmPadash.ID_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbHPadashPaianKhedmatVaZakhireMorkhasi' in table '"& _ 
                            "TbDetailHokmPadash' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbDetailHokmPadash.ID_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTbDetailHokmPadash.FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi' in"& _ 
                            " table 'TbDetailHokmPadash' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbDetailHokmPadash.FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTbDetailHokmPadash.ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"& _ 
                            "' in table 'TbDetailHokmPadash' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbDetailHokmPadash.ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbDetailHokmPadash.CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkha"& _ 
                            "si' in table 'TbDetailHokmPadash' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbDetailHokmPadash.CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbDetailHokmPadash.SharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMor"& _ 
                            "khasi' in table 'TbDetailHokmPadash' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbDetailHokmPadash.SharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbDetailHokmPadash.IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi' "& _ 
                            "in table 'TbDetailHokmPadash' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbDetailHokmPadash.IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbDetailHokmPadash.IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"& _ 
                            "' in table 'TbDetailHokmPadash' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbDetailHokmPadash.IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbDetailHokmPadash.IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"& _ 
                            "' in table 'TbDetailHokmPadash' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbDetailHokmPadash.IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiNull() As Boolean
            Return Me.IsNull(Me.tableTbDetailHokmPadash.ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiNull()
            Me(Me.tableTbDetailHokmPadash.ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbHPadashPaianKhedmatVaZakhireMorkhasiNull() As Boolean
            Return Me.IsNull(Me.tableTbDetailHokmPadash.ID_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbHPadashPaianKhedmatVaZakhireMorkhasiNull()
            Me(Me.tableTbDetailHokmPadash.ID_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiNull() As Boolean
            Return Me.IsNull(Me.tableTbDetailHokmPadash.FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiNull()
            Me(Me.tableTbDetailHokmPadash.FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiNull() As Boolean
            Return Me.IsNull(Me.tableTbDetailHokmPadash.ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiNull()
            Me(Me.tableTbDetailHokmPadash.ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiNull() As Boolean
            Return Me.IsNull(Me.tableTbDetailHokmPadash.CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiNull()
            Me(Me.tableTbDetailHokmPadash.CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiNull() As Boolean
            Return Me.IsNull(Me.tableTbDetailHokmPadash.SharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiNull()
            Me(Me.tableTbDetailHokmPadash.SharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiNull() As Boolean
            Return Me.IsNull(Me.tableTbDetailHokmPadash.IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiNull()
            Me(Me.tableTbDetailHokmPadash.IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiNull() As Boolean
            Return Me.IsNull(Me.tableTbDetailHokmPadash.IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiNull()
            Me(Me.tableTbDetailHokmPadash.IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiNull() As Boolean
            Return Me.IsNull(Me.tableTbDetailHokmPadash.IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiNull()
            Me(Me.tableTbDetailHokmPadash.IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasiColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TbDetailHokmPadashRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TbDetailHokmPadashRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TbDetailHokmPadashRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As TbDetailHokmPadashRow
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
