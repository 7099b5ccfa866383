Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DsVaghfeHesab"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class DsVaghfeHesab
    Inherits Global.System.Data.DataSet
    
    Private tableTbVaghfeHesab As TbVaghfeHesabDataTable
    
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("TbVaghfeHesab")) Is Nothing) Then
                MyBase.Tables.Add(New TbVaghfeHesabDataTable(ds.Tables("TbVaghfeHesab")))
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
    Public ReadOnly Property TbVaghfeHesab() As TbVaghfeHesabDataTable
        Get
            Return Me.tableTbVaghfeHesab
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
        Dim cln As DsVaghfeHesab = CType(MyBase.Clone,DsVaghfeHesab)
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXml(reader)
            If (Not (ds.Tables("TbVaghfeHesab")) Is Nothing) Then
                MyBase.Tables.Add(New TbVaghfeHesabDataTable(ds.Tables("TbVaghfeHesab")))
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
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
        Me.tableTbVaghfeHesab = CType(MyBase.Tables("TbVaghfeHesab"),TbVaghfeHesabDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTbVaghfeHesab) Is Nothing) Then
                Me.tableTbVaghfeHesab.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DsVaghfeHesab"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DsVaghfeHesab.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableTbVaghfeHesab = New TbVaghfeHesabDataTable
        MyBase.Tables.Add(Me.tableTbVaghfeHesab)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTbVaghfeHesab() As Boolean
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
        Dim ds As DsVaghfeHesab = New DsVaghfeHesab
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    
    Public Delegate Sub TbVaghfeHesabRowChangeEventHandler(ByVal sender As Object, ByVal e As TbVaghfeHesabRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TbVaghfeHesabDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private ColumnTypeHokm_1 As Global.System.Data.DataColumn
        
        Private ColumnTypeHokm_2 As Global.System.Data.DataColumn
        
        Private ColumnTypeHokm_3 As Global.System.Data.DataColumn
        
        Private ColumnTypeHokm_4 As Global.System.Data.DataColumn
        
        Private ColumnTypeHokm_5 As Global.System.Data.DataColumn
        
        Private ColumnTypeHokm_6 As Global.System.Data.DataColumn
        
        Private ColumnTypeHokm_7 As Global.System.Data.DataColumn
        
        Private ColumnTypeHokm_8 As Global.System.Data.DataColumn
        
        Private ColumnTypeHokm_9 As Global.System.Data.DataColumn
        
        Private ColumnDtEjra_1 As Global.System.Data.DataColumn
        
        Private ColumnDtEjra_2 As Global.System.Data.DataColumn
        
        Private ColumnDtEjra_3 As Global.System.Data.DataColumn
        
        Private ColumnDtEjra_4 As Global.System.Data.DataColumn
        
        Private ColumnDtEjra_5 As Global.System.Data.DataColumn
        
        Private ColumnDtEjra_6 As Global.System.Data.DataColumn
        
        Private ColumnDtEjra_7 As Global.System.Data.DataColumn
        
        Private ColumnDtEjra_8 As Global.System.Data.DataColumn
        
        Private ColumnDtEjra_9 As Global.System.Data.DataColumn
        
        Private ColumnSharh As Global.System.Data.DataColumn
        
        Private ColumnFiOld_1 As Global.System.Data.DataColumn
        
        Private ColumnFiOld_2 As Global.System.Data.DataColumn
        
        Private ColumnFiOld_3 As Global.System.Data.DataColumn
        
        Private ColumnFiOld_4 As Global.System.Data.DataColumn
        
        Private ColumnFiOld_5 As Global.System.Data.DataColumn
        
        Private ColumnFiOld_6 As Global.System.Data.DataColumn
        
        Private ColumnFiOld_7 As Global.System.Data.DataColumn
        
        Private ColumnFiOld_8 As Global.System.Data.DataColumn
        
        Private ColumnFiOld_9 As Global.System.Data.DataColumn
        
        Private ColumnFiNew_1 As Global.System.Data.DataColumn
        
        Private ColumnFiNew_2 As Global.System.Data.DataColumn
        
        Private ColumnFiNew_3 As Global.System.Data.DataColumn
        
        Private ColumnFiNew_4 As Global.System.Data.DataColumn
        
        Private ColumnFiNew_5 As Global.System.Data.DataColumn
        
        Private ColumnFiNew_6 As Global.System.Data.DataColumn
        
        Private ColumnFiNew_7 As Global.System.Data.DataColumn
        
        Private ColumnFiNew_8 As Global.System.Data.DataColumn
        
        Private ColumnFiNew_9 As Global.System.Data.DataColumn
        
        Private ColumnName As Global.System.Data.DataColumn
        
        Private ColumnFamily As Global.System.Data.DataColumn
        
        Private ColumnNFather As Global.System.Data.DataColumn
        
        Private ColumnCode As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TbVaghfeHesab"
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
        Public ReadOnly Property TypeHokm_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnTypeHokm_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TypeHokm_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnTypeHokm_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TypeHokm_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnTypeHokm_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TypeHokm_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnTypeHokm_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TypeHokm_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnTypeHokm_5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TypeHokm_6Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnTypeHokm_6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TypeHokm_7Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnTypeHokm_7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TypeHokm_8Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnTypeHokm_8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TypeHokm_9Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnTypeHokm_9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtEjra_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDtEjra_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtEjra_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDtEjra_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtEjra_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDtEjra_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtEjra_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDtEjra_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtEjra_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDtEjra_5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtEjra_6Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDtEjra_6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtEjra_7Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDtEjra_7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtEjra_8Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDtEjra_8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtEjra_9Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDtEjra_9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SharhColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSharh
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FiOld_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnFiOld_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FiOld_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnFiOld_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FiOld_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnFiOld_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FiOld_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnFiOld_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FiOld_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnFiOld_5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FiOld_6Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnFiOld_6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FiOld_7Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnFiOld_7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FiOld_8Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnFiOld_8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FiOld_9Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnFiOld_9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FiNew_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnFiNew_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FiNew_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnFiNew_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FiNew_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnFiNew_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FiNew_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnFiNew_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FiNew_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnFiNew_5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FiNew_6Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnFiNew_6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FiNew_7Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnFiNew_7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FiNew_8Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnFiNew_8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FiNew_9Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnFiNew_9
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
        Public ReadOnly Property CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnCode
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TbVaghfeHesabRow
            Get
                Return CType(Me.Rows(index),TbVaghfeHesabRow)
            End Get
        End Property
        
        Public Event TbVaghfeHesabRowChanging As TbVaghfeHesabRowChangeEventHandler
        
        Public Event TbVaghfeHesabRowChanged As TbVaghfeHesabRowChangeEventHandler
        
        Public Event TbVaghfeHesabRowDeleting As TbVaghfeHesabRowChangeEventHandler
        
        Public Event TbVaghfeHesabRowDeleted As TbVaghfeHesabRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTbVaghfeHesabRow(ByVal row As TbVaghfeHesabRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTbVaghfeHesabRow( _
                    ByVal TypeHokm_1 As String,  _
                    ByVal TypeHokm_2 As String,  _
                    ByVal TypeHokm_3 As String,  _
                    ByVal TypeHokm_4 As String,  _
                    ByVal TypeHokm_5 As String,  _
                    ByVal TypeHokm_6 As String,  _
                    ByVal TypeHokm_7 As String,  _
                    ByVal TypeHokm_8 As String,  _
                    ByVal TypeHokm_9 As String,  _
                    ByVal DtEjra_1 As String,  _
                    ByVal DtEjra_2 As String,  _
                    ByVal DtEjra_3 As String,  _
                    ByVal DtEjra_4 As String,  _
                    ByVal DtEjra_5 As String,  _
                    ByVal DtEjra_6 As String,  _
                    ByVal DtEjra_7 As String,  _
                    ByVal DtEjra_8 As String,  _
                    ByVal DtEjra_9 As String,  _
                    ByVal Sharh As String,  _
                    ByVal FiOld_1 As Decimal,  _
                    ByVal FiOld_2 As Decimal,  _
                    ByVal FiOld_3 As Decimal,  _
                    ByVal FiOld_4 As Decimal,  _
                    ByVal FiOld_5 As Decimal,  _
                    ByVal FiOld_6 As Decimal,  _
                    ByVal FiOld_7 As Decimal,  _
                    ByVal FiOld_8 As Decimal,  _
                    ByVal FiOld_9 As Decimal,  _
                    ByVal FiNew_1 As Decimal,  _
                    ByVal FiNew_2 As Decimal,  _
                    ByVal FiNew_3 As Decimal,  _
                    ByVal FiNew_4 As Decimal,  _
                    ByVal FiNew_5 As Decimal,  _
                    ByVal FiNew_6 As Decimal,  _
                    ByVal FiNew_7 As Decimal,  _
                    ByVal FiNew_8 As Decimal,  _
                    ByVal FiNew_9 As Decimal,  _
                    ByVal Name As String,  _
                    ByVal Family As String,  _
                    ByVal NFather As String,  _
                    ByVal Code As String) As TbVaghfeHesabRow
            Dim rowTbVaghfeHesabRow As TbVaghfeHesabRow = CType(Me.NewRow,TbVaghfeHesabRow)
            Dim columnValuesArray() As Object = New Object() {TypeHokm_1, TypeHokm_2, TypeHokm_3, TypeHokm_4, TypeHokm_5, TypeHokm_6, TypeHokm_7, TypeHokm_8, TypeHokm_9, DtEjra_1, DtEjra_2, DtEjra_3, DtEjra_4, DtEjra_5, DtEjra_6, DtEjra_7, DtEjra_8, DtEjra_9, Sharh, FiOld_1, FiOld_2, FiOld_3, FiOld_4, FiOld_5, FiOld_6, FiOld_7, FiOld_8, FiOld_9, FiNew_1, FiNew_2, FiNew_3, FiNew_4, FiNew_5, FiNew_6, FiNew_7, FiNew_8, FiNew_9, Name, Family, NFather, Code}
            rowTbVaghfeHesabRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTbVaghfeHesabRow)
            Return rowTbVaghfeHesabRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TbVaghfeHesabDataTable = CType(MyBase.Clone,TbVaghfeHesabDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TbVaghfeHesabDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.ColumnTypeHokm_1 = MyBase.Columns("TypeHokm_1")
            Me.ColumnTypeHokm_2 = MyBase.Columns("TypeHokm_2")
            Me.ColumnTypeHokm_3 = MyBase.Columns("TypeHokm_3")
            Me.ColumnTypeHokm_4 = MyBase.Columns("TypeHokm_4")
            Me.ColumnTypeHokm_5 = MyBase.Columns("TypeHokm_5")
            Me.ColumnTypeHokm_6 = MyBase.Columns("TypeHokm_6")
            Me.ColumnTypeHokm_7 = MyBase.Columns("TypeHokm_7")
            Me.ColumnTypeHokm_8 = MyBase.Columns("TypeHokm_8")
            Me.ColumnTypeHokm_9 = MyBase.Columns("TypeHokm_9")
            Me.ColumnDtEjra_1 = MyBase.Columns("DtEjra_1")
            Me.ColumnDtEjra_2 = MyBase.Columns("DtEjra_2")
            Me.ColumnDtEjra_3 = MyBase.Columns("DtEjra_3")
            Me.ColumnDtEjra_4 = MyBase.Columns("DtEjra_4")
            Me.ColumnDtEjra_5 = MyBase.Columns("DtEjra_5")
            Me.ColumnDtEjra_6 = MyBase.Columns("DtEjra_6")
            Me.ColumnDtEjra_7 = MyBase.Columns("DtEjra_7")
            Me.ColumnDtEjra_8 = MyBase.Columns("DtEjra_8")
            Me.ColumnDtEjra_9 = MyBase.Columns("DtEjra_9")
            Me.ColumnSharh = MyBase.Columns("Sharh")
            Me.ColumnFiOld_1 = MyBase.Columns("FiOld_1")
            Me.ColumnFiOld_2 = MyBase.Columns("FiOld_2")
            Me.ColumnFiOld_3 = MyBase.Columns("FiOld_3")
            Me.ColumnFiOld_4 = MyBase.Columns("FiOld_4")
            Me.ColumnFiOld_5 = MyBase.Columns("FiOld_5")
            Me.ColumnFiOld_6 = MyBase.Columns("FiOld_6")
            Me.ColumnFiOld_7 = MyBase.Columns("FiOld_7")
            Me.ColumnFiOld_8 = MyBase.Columns("FiOld_8")
            Me.ColumnFiOld_9 = MyBase.Columns("FiOld_9")
            Me.ColumnFiNew_1 = MyBase.Columns("FiNew_1")
            Me.ColumnFiNew_2 = MyBase.Columns("FiNew_2")
            Me.ColumnFiNew_3 = MyBase.Columns("FiNew_3")
            Me.ColumnFiNew_4 = MyBase.Columns("FiNew_4")
            Me.ColumnFiNew_5 = MyBase.Columns("FiNew_5")
            Me.ColumnFiNew_6 = MyBase.Columns("FiNew_6")
            Me.ColumnFiNew_7 = MyBase.Columns("FiNew_7")
            Me.ColumnFiNew_8 = MyBase.Columns("FiNew_8")
            Me.ColumnFiNew_9 = MyBase.Columns("FiNew_9")
            Me.ColumnName = MyBase.Columns("Name")
            Me.ColumnFamily = MyBase.Columns("Family")
            Me.ColumnNFather = MyBase.Columns("NFather")
            Me.ColumnCode = MyBase.Columns("Code")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.ColumnTypeHokm_1 = New Global.System.Data.DataColumn("TypeHokm_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnTypeHokm_1.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnTypeHokm_1")
            Me.ColumnTypeHokm_1.ExtendedProperties.Add("Generator_UserColumnName", "TypeHokm_1")
            MyBase.Columns.Add(Me.ColumnTypeHokm_1)
            Me.ColumnTypeHokm_2 = New Global.System.Data.DataColumn("TypeHokm_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnTypeHokm_2.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnTypeHokm_2")
            Me.ColumnTypeHokm_2.ExtendedProperties.Add("Generator_UserColumnName", "TypeHokm_2")
            MyBase.Columns.Add(Me.ColumnTypeHokm_2)
            Me.ColumnTypeHokm_3 = New Global.System.Data.DataColumn("TypeHokm_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnTypeHokm_3.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnTypeHokm_3")
            Me.ColumnTypeHokm_3.ExtendedProperties.Add("Generator_UserColumnName", "TypeHokm_3")
            MyBase.Columns.Add(Me.ColumnTypeHokm_3)
            Me.ColumnTypeHokm_4 = New Global.System.Data.DataColumn("TypeHokm_4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnTypeHokm_4.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnTypeHokm_4")
            Me.ColumnTypeHokm_4.ExtendedProperties.Add("Generator_UserColumnName", "TypeHokm_4")
            MyBase.Columns.Add(Me.ColumnTypeHokm_4)
            Me.ColumnTypeHokm_5 = New Global.System.Data.DataColumn("TypeHokm_5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnTypeHokm_5.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnTypeHokm_5")
            Me.ColumnTypeHokm_5.ExtendedProperties.Add("Generator_UserColumnName", "TypeHokm_5")
            MyBase.Columns.Add(Me.ColumnTypeHokm_5)
            Me.ColumnTypeHokm_6 = New Global.System.Data.DataColumn("TypeHokm_6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnTypeHokm_6.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnTypeHokm_6")
            Me.ColumnTypeHokm_6.ExtendedProperties.Add("Generator_UserColumnName", "TypeHokm_6")
            MyBase.Columns.Add(Me.ColumnTypeHokm_6)
            Me.ColumnTypeHokm_7 = New Global.System.Data.DataColumn("TypeHokm_7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnTypeHokm_7.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnTypeHokm_7")
            Me.ColumnTypeHokm_7.ExtendedProperties.Add("Generator_UserColumnName", "TypeHokm_7")
            MyBase.Columns.Add(Me.ColumnTypeHokm_7)
            Me.ColumnTypeHokm_8 = New Global.System.Data.DataColumn("TypeHokm_8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnTypeHokm_8.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnTypeHokm_8")
            Me.ColumnTypeHokm_8.ExtendedProperties.Add("Generator_UserColumnName", "TypeHokm_8")
            MyBase.Columns.Add(Me.ColumnTypeHokm_8)
            Me.ColumnTypeHokm_9 = New Global.System.Data.DataColumn("TypeHokm_9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnTypeHokm_9.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnTypeHokm_9")
            Me.ColumnTypeHokm_9.ExtendedProperties.Add("Generator_UserColumnName", "TypeHokm_9")
            MyBase.Columns.Add(Me.ColumnTypeHokm_9)
            Me.ColumnDtEjra_1 = New Global.System.Data.DataColumn("DtEjra_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtEjra_1.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtEjra_1")
            Me.ColumnDtEjra_1.ExtendedProperties.Add("Generator_UserColumnName", "DtEjra_1")
            MyBase.Columns.Add(Me.ColumnDtEjra_1)
            Me.ColumnDtEjra_2 = New Global.System.Data.DataColumn("DtEjra_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtEjra_2.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtEjra_2")
            Me.ColumnDtEjra_2.ExtendedProperties.Add("Generator_UserColumnName", "DtEjra_2")
            MyBase.Columns.Add(Me.ColumnDtEjra_2)
            Me.ColumnDtEjra_3 = New Global.System.Data.DataColumn("DtEjra_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtEjra_3.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtEjra_3")
            Me.ColumnDtEjra_3.ExtendedProperties.Add("Generator_UserColumnName", "DtEjra_3")
            MyBase.Columns.Add(Me.ColumnDtEjra_3)
            Me.ColumnDtEjra_4 = New Global.System.Data.DataColumn("DtEjra_4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtEjra_4.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtEjra_4")
            Me.ColumnDtEjra_4.ExtendedProperties.Add("Generator_UserColumnName", "DtEjra_4")
            MyBase.Columns.Add(Me.ColumnDtEjra_4)
            Me.ColumnDtEjra_5 = New Global.System.Data.DataColumn("DtEjra_5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtEjra_5.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtEjra_5")
            Me.ColumnDtEjra_5.ExtendedProperties.Add("Generator_UserColumnName", "DtEjra_5")
            MyBase.Columns.Add(Me.ColumnDtEjra_5)
            Me.ColumnDtEjra_6 = New Global.System.Data.DataColumn("DtEjra_6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtEjra_6.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtEjra_6")
            Me.ColumnDtEjra_6.ExtendedProperties.Add("Generator_UserColumnName", "DtEjra_6")
            MyBase.Columns.Add(Me.ColumnDtEjra_6)
            Me.ColumnDtEjra_7 = New Global.System.Data.DataColumn("DtEjra_7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtEjra_7.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtEjra_7")
            Me.ColumnDtEjra_7.ExtendedProperties.Add("Generator_UserColumnName", "DtEjra_7")
            MyBase.Columns.Add(Me.ColumnDtEjra_7)
            Me.ColumnDtEjra_8 = New Global.System.Data.DataColumn("DtEjra_8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtEjra_8.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtEjra_8")
            Me.ColumnDtEjra_8.ExtendedProperties.Add("Generator_UserColumnName", "DtEjra_8")
            MyBase.Columns.Add(Me.ColumnDtEjra_8)
            Me.ColumnDtEjra_9 = New Global.System.Data.DataColumn("DtEjra_9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtEjra_9.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtEjra_9")
            Me.ColumnDtEjra_9.ExtendedProperties.Add("Generator_UserColumnName", "DtEjra_9")
            MyBase.Columns.Add(Me.ColumnDtEjra_9)
            Me.ColumnSharh = New Global.System.Data.DataColumn("Sharh", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSharh.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSharh")
            Me.ColumnSharh.ExtendedProperties.Add("Generator_UserColumnName", "Sharh")
            MyBase.Columns.Add(Me.ColumnSharh)
            Me.ColumnFiOld_1 = New Global.System.Data.DataColumn("FiOld_1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFiOld_1.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFiOld_1")
            Me.ColumnFiOld_1.ExtendedProperties.Add("Generator_UserColumnName", "FiOld_1")
            MyBase.Columns.Add(Me.ColumnFiOld_1)
            Me.ColumnFiOld_2 = New Global.System.Data.DataColumn("FiOld_2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFiOld_2.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFiOld_2")
            Me.ColumnFiOld_2.ExtendedProperties.Add("Generator_UserColumnName", "FiOld_2")
            MyBase.Columns.Add(Me.ColumnFiOld_2)
            Me.ColumnFiOld_3 = New Global.System.Data.DataColumn("FiOld_3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFiOld_3.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFiOld_3")
            Me.ColumnFiOld_3.ExtendedProperties.Add("Generator_UserColumnName", "FiOld_3")
            MyBase.Columns.Add(Me.ColumnFiOld_3)
            Me.ColumnFiOld_4 = New Global.System.Data.DataColumn("FiOld_4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFiOld_4.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFiOld_4")
            Me.ColumnFiOld_4.ExtendedProperties.Add("Generator_UserColumnName", "FiOld_4")
            MyBase.Columns.Add(Me.ColumnFiOld_4)
            Me.ColumnFiOld_5 = New Global.System.Data.DataColumn("FiOld_5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFiOld_5.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFiOld_5")
            Me.ColumnFiOld_5.ExtendedProperties.Add("Generator_UserColumnName", "FiOld_5")
            MyBase.Columns.Add(Me.ColumnFiOld_5)
            Me.ColumnFiOld_6 = New Global.System.Data.DataColumn("FiOld_6", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFiOld_6.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFiOld_6")
            Me.ColumnFiOld_6.ExtendedProperties.Add("Generator_UserColumnName", "FiOld_6")
            MyBase.Columns.Add(Me.ColumnFiOld_6)
            Me.ColumnFiOld_7 = New Global.System.Data.DataColumn("FiOld_7", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFiOld_7.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFiOld_7")
            Me.ColumnFiOld_7.ExtendedProperties.Add("Generator_UserColumnName", "FiOld_7")
            MyBase.Columns.Add(Me.ColumnFiOld_7)
            Me.ColumnFiOld_8 = New Global.System.Data.DataColumn("FiOld_8", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFiOld_8.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFiOld_8")
            Me.ColumnFiOld_8.ExtendedProperties.Add("Generator_UserColumnName", "FiOld_8")
            MyBase.Columns.Add(Me.ColumnFiOld_8)
            Me.ColumnFiOld_9 = New Global.System.Data.DataColumn("FiOld_9", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFiOld_9.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFiOld_9")
            Me.ColumnFiOld_9.ExtendedProperties.Add("Generator_UserColumnName", "FiOld_9")
            MyBase.Columns.Add(Me.ColumnFiOld_9)
            Me.ColumnFiNew_1 = New Global.System.Data.DataColumn("FiNew_1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFiNew_1.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFiNew_1")
            Me.ColumnFiNew_1.ExtendedProperties.Add("Generator_UserColumnName", "FiNew_1")
            MyBase.Columns.Add(Me.ColumnFiNew_1)
            Me.ColumnFiNew_2 = New Global.System.Data.DataColumn("FiNew_2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFiNew_2.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFiNew_2")
            Me.ColumnFiNew_2.ExtendedProperties.Add("Generator_UserColumnName", "FiNew_2")
            MyBase.Columns.Add(Me.ColumnFiNew_2)
            Me.ColumnFiNew_3 = New Global.System.Data.DataColumn("FiNew_3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFiNew_3.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFiNew_3")
            Me.ColumnFiNew_3.ExtendedProperties.Add("Generator_UserColumnName", "FiNew_3")
            MyBase.Columns.Add(Me.ColumnFiNew_3)
            Me.ColumnFiNew_4 = New Global.System.Data.DataColumn("FiNew_4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFiNew_4.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFiNew_4")
            Me.ColumnFiNew_4.ExtendedProperties.Add("Generator_UserColumnName", "FiNew_4")
            MyBase.Columns.Add(Me.ColumnFiNew_4)
            Me.ColumnFiNew_5 = New Global.System.Data.DataColumn("FiNew_5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFiNew_5.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFiNew_5")
            Me.ColumnFiNew_5.ExtendedProperties.Add("Generator_UserColumnName", "FiNew_5")
            MyBase.Columns.Add(Me.ColumnFiNew_5)
            Me.ColumnFiNew_6 = New Global.System.Data.DataColumn("FiNew_6", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFiNew_6.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFiNew_6")
            Me.ColumnFiNew_6.ExtendedProperties.Add("Generator_UserColumnName", "FiNew_6")
            MyBase.Columns.Add(Me.ColumnFiNew_6)
            Me.ColumnFiNew_7 = New Global.System.Data.DataColumn("FiNew_7", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFiNew_7.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFiNew_7")
            Me.ColumnFiNew_7.ExtendedProperties.Add("Generator_UserColumnName", "FiNew_7")
            MyBase.Columns.Add(Me.ColumnFiNew_7)
            Me.ColumnFiNew_8 = New Global.System.Data.DataColumn("FiNew_8", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFiNew_8.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFiNew_8")
            Me.ColumnFiNew_8.ExtendedProperties.Add("Generator_UserColumnName", "FiNew_8")
            MyBase.Columns.Add(Me.ColumnFiNew_8)
            Me.ColumnFiNew_9 = New Global.System.Data.DataColumn("FiNew_9", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFiNew_9.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFiNew_9")
            Me.ColumnFiNew_9.ExtendedProperties.Add("Generator_UserColumnName", "FiNew_9")
            MyBase.Columns.Add(Me.ColumnFiNew_9)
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
            Me.ColumnCode = New Global.System.Data.DataColumn("Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnCode.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnCode")
            Me.ColumnCode.ExtendedProperties.Add("Generator_UserColumnName", "Code")
            MyBase.Columns.Add(Me.ColumnCode)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTbVaghfeHesabRow() As TbVaghfeHesabRow
            Return CType(Me.NewRow,TbVaghfeHesabRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TbVaghfeHesabRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TbVaghfeHesabRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TbVaghfeHesabRowChangedEvent) Is Nothing) Then
                RaiseEvent TbVaghfeHesabRowChanged(Me, New TbVaghfeHesabRowChangeEvent(CType(e.Row,TbVaghfeHesabRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TbVaghfeHesabRowChangingEvent) Is Nothing) Then
                RaiseEvent TbVaghfeHesabRowChanging(Me, New TbVaghfeHesabRowChangeEvent(CType(e.Row,TbVaghfeHesabRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TbVaghfeHesabRowDeletedEvent) Is Nothing) Then
                RaiseEvent TbVaghfeHesabRowDeleted(Me, New TbVaghfeHesabRowChangeEvent(CType(e.Row,TbVaghfeHesabRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TbVaghfeHesabRowDeletingEvent) Is Nothing) Then
                RaiseEvent TbVaghfeHesabRowDeleting(Me, New TbVaghfeHesabRowChangeEvent(CType(e.Row,TbVaghfeHesabRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTbVaghfeHesabRow(ByVal row As TbVaghfeHesabRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DsVaghfeHesab = New DsVaghfeHesab
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "TbVaghfeHesabDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    Public Class TbVaghfeHesabRow
        Inherits Global.System.Data.DataRow
        
        Private tableTbVaghfeHesab As TbVaghfeHesabDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTbVaghfeHesab = CType(Me.Table,TbVaghfeHesabDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TypeHokm_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbVaghfeHesab.TypeHokm_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TypeHokm_1' in table 'TbVaghfeHesab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbVaghfeHesab.TypeHokm_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TypeHokm_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbVaghfeHesab.TypeHokm_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TypeHokm_2' in table 'TbVaghfeHesab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbVaghfeHesab.TypeHokm_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TypeHokm_3() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbVaghfeHesab.TypeHokm_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TypeHokm_3' in table 'TbVaghfeHesab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbVaghfeHesab.TypeHokm_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TypeHokm_4() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbVaghfeHesab.TypeHokm_4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TypeHokm_4' in table 'TbVaghfeHesab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbVaghfeHesab.TypeHokm_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TypeHokm_5() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbVaghfeHesab.TypeHokm_5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TypeHokm_5' in table 'TbVaghfeHesab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbVaghfeHesab.TypeHokm_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TypeHokm_6() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbVaghfeHesab.TypeHokm_6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TypeHokm_6' in table 'TbVaghfeHesab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbVaghfeHesab.TypeHokm_6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TypeHokm_7() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbVaghfeHesab.TypeHokm_7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TypeHokm_7' in table 'TbVaghfeHesab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbVaghfeHesab.TypeHokm_7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TypeHokm_8() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbVaghfeHesab.TypeHokm_8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TypeHokm_8' in table 'TbVaghfeHesab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbVaghfeHesab.TypeHokm_8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TypeHokm_9() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbVaghfeHesab.TypeHokm_9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TypeHokm_9' in table 'TbVaghfeHesab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbVaghfeHesab.TypeHokm_9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtEjra_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbVaghfeHesab.DtEjra_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtEjra_1' in table 'TbVaghfeHesab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbVaghfeHesab.DtEjra_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtEjra_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbVaghfeHesab.DtEjra_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtEjra_2' in table 'TbVaghfeHesab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbVaghfeHesab.DtEjra_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtEjra_3() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbVaghfeHesab.DtEjra_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtEjra_3' in table 'TbVaghfeHesab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbVaghfeHesab.DtEjra_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtEjra_4() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbVaghfeHesab.DtEjra_4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtEjra_4' in table 'TbVaghfeHesab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbVaghfeHesab.DtEjra_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtEjra_5() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbVaghfeHesab.DtEjra_5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtEjra_5' in table 'TbVaghfeHesab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbVaghfeHesab.DtEjra_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtEjra_6() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbVaghfeHesab.DtEjra_6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtEjra_6' in table 'TbVaghfeHesab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbVaghfeHesab.DtEjra_6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtEjra_7() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbVaghfeHesab.DtEjra_7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtEjra_7' in table 'TbVaghfeHesab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbVaghfeHesab.DtEjra_7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtEjra_8() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbVaghfeHesab.DtEjra_8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtEjra_8' in table 'TbVaghfeHesab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbVaghfeHesab.DtEjra_8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtEjra_9() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbVaghfeHesab.DtEjra_9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtEjra_9' in table 'TbVaghfeHesab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbVaghfeHesab.DtEjra_9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sharh() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbVaghfeHesab.SharhColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sharh' in table 'TbVaghfeHesab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbVaghfeHesab.SharhColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FiOld_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbVaghfeHesab.FiOld_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FiOld_1' in table 'TbVaghfeHesab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbVaghfeHesab.FiOld_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FiOld_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbVaghfeHesab.FiOld_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FiOld_2' in table 'TbVaghfeHesab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbVaghfeHesab.FiOld_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FiOld_3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbVaghfeHesab.FiOld_3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FiOld_3' in table 'TbVaghfeHesab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbVaghfeHesab.FiOld_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FiOld_4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbVaghfeHesab.FiOld_4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FiOld_4' in table 'TbVaghfeHesab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbVaghfeHesab.FiOld_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FiOld_5() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbVaghfeHesab.FiOld_5Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FiOld_5' in table 'TbVaghfeHesab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbVaghfeHesab.FiOld_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FiOld_6() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbVaghfeHesab.FiOld_6Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FiOld_6' in table 'TbVaghfeHesab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbVaghfeHesab.FiOld_6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FiOld_7() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbVaghfeHesab.FiOld_7Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FiOld_7' in table 'TbVaghfeHesab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbVaghfeHesab.FiOld_7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FiOld_8() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbVaghfeHesab.FiOld_8Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FiOld_8' in table 'TbVaghfeHesab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbVaghfeHesab.FiOld_8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FiOld_9() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbVaghfeHesab.FiOld_9Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FiOld_9' in table 'TbVaghfeHesab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbVaghfeHesab.FiOld_9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FiNew_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbVaghfeHesab.FiNew_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FiNew_1' in table 'TbVaghfeHesab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbVaghfeHesab.FiNew_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FiNew_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbVaghfeHesab.FiNew_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FiNew_2' in table 'TbVaghfeHesab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbVaghfeHesab.FiNew_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FiNew_3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbVaghfeHesab.FiNew_3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FiNew_3' in table 'TbVaghfeHesab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbVaghfeHesab.FiNew_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FiNew_4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbVaghfeHesab.FiNew_4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FiNew_4' in table 'TbVaghfeHesab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbVaghfeHesab.FiNew_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FiNew_5() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbVaghfeHesab.FiNew_5Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FiNew_5' in table 'TbVaghfeHesab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbVaghfeHesab.FiNew_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FiNew_6() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbVaghfeHesab.FiNew_6Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FiNew_6' in table 'TbVaghfeHesab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbVaghfeHesab.FiNew_6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FiNew_7() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbVaghfeHesab.FiNew_7Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FiNew_7' in table 'TbVaghfeHesab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbVaghfeHesab.FiNew_7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FiNew_8() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbVaghfeHesab.FiNew_8Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FiNew_8' in table 'TbVaghfeHesab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbVaghfeHesab.FiNew_8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FiNew_9() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbVaghfeHesab.FiNew_9Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FiNew_9' in table 'TbVaghfeHesab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbVaghfeHesab.FiNew_9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbVaghfeHesab.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'TbVaghfeHesab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbVaghfeHesab.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Family() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbVaghfeHesab.FamilyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Family' in table 'TbVaghfeHesab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbVaghfeHesab.FamilyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NFather() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbVaghfeHesab.NFatherColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NFather' in table 'TbVaghfeHesab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbVaghfeHesab.NFatherColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Code() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbVaghfeHesab.CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Code' in table 'TbVaghfeHesab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbVaghfeHesab.CodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeHokm_1Null() As Boolean
            Return Me.IsNull(Me.tableTbVaghfeHesab.TypeHokm_1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeHokm_1Null()
            Me(Me.tableTbVaghfeHesab.TypeHokm_1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeHokm_2Null() As Boolean
            Return Me.IsNull(Me.tableTbVaghfeHesab.TypeHokm_2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeHokm_2Null()
            Me(Me.tableTbVaghfeHesab.TypeHokm_2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeHokm_3Null() As Boolean
            Return Me.IsNull(Me.tableTbVaghfeHesab.TypeHokm_3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeHokm_3Null()
            Me(Me.tableTbVaghfeHesab.TypeHokm_3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeHokm_4Null() As Boolean
            Return Me.IsNull(Me.tableTbVaghfeHesab.TypeHokm_4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeHokm_4Null()
            Me(Me.tableTbVaghfeHesab.TypeHokm_4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeHokm_5Null() As Boolean
            Return Me.IsNull(Me.tableTbVaghfeHesab.TypeHokm_5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeHokm_5Null()
            Me(Me.tableTbVaghfeHesab.TypeHokm_5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeHokm_6Null() As Boolean
            Return Me.IsNull(Me.tableTbVaghfeHesab.TypeHokm_6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeHokm_6Null()
            Me(Me.tableTbVaghfeHesab.TypeHokm_6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeHokm_7Null() As Boolean
            Return Me.IsNull(Me.tableTbVaghfeHesab.TypeHokm_7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeHokm_7Null()
            Me(Me.tableTbVaghfeHesab.TypeHokm_7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeHokm_8Null() As Boolean
            Return Me.IsNull(Me.tableTbVaghfeHesab.TypeHokm_8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeHokm_8Null()
            Me(Me.tableTbVaghfeHesab.TypeHokm_8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeHokm_9Null() As Boolean
            Return Me.IsNull(Me.tableTbVaghfeHesab.TypeHokm_9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeHokm_9Null()
            Me(Me.tableTbVaghfeHesab.TypeHokm_9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtEjra_1Null() As Boolean
            Return Me.IsNull(Me.tableTbVaghfeHesab.DtEjra_1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtEjra_1Null()
            Me(Me.tableTbVaghfeHesab.DtEjra_1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtEjra_2Null() As Boolean
            Return Me.IsNull(Me.tableTbVaghfeHesab.DtEjra_2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtEjra_2Null()
            Me(Me.tableTbVaghfeHesab.DtEjra_2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtEjra_3Null() As Boolean
            Return Me.IsNull(Me.tableTbVaghfeHesab.DtEjra_3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtEjra_3Null()
            Me(Me.tableTbVaghfeHesab.DtEjra_3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtEjra_4Null() As Boolean
            Return Me.IsNull(Me.tableTbVaghfeHesab.DtEjra_4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtEjra_4Null()
            Me(Me.tableTbVaghfeHesab.DtEjra_4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtEjra_5Null() As Boolean
            Return Me.IsNull(Me.tableTbVaghfeHesab.DtEjra_5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtEjra_5Null()
            Me(Me.tableTbVaghfeHesab.DtEjra_5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtEjra_6Null() As Boolean
            Return Me.IsNull(Me.tableTbVaghfeHesab.DtEjra_6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtEjra_6Null()
            Me(Me.tableTbVaghfeHesab.DtEjra_6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtEjra_7Null() As Boolean
            Return Me.IsNull(Me.tableTbVaghfeHesab.DtEjra_7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtEjra_7Null()
            Me(Me.tableTbVaghfeHesab.DtEjra_7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtEjra_8Null() As Boolean
            Return Me.IsNull(Me.tableTbVaghfeHesab.DtEjra_8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtEjra_8Null()
            Me(Me.tableTbVaghfeHesab.DtEjra_8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtEjra_9Null() As Boolean
            Return Me.IsNull(Me.tableTbVaghfeHesab.DtEjra_9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtEjra_9Null()
            Me(Me.tableTbVaghfeHesab.DtEjra_9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSharhNull() As Boolean
            Return Me.IsNull(Me.tableTbVaghfeHesab.SharhColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSharhNull()
            Me(Me.tableTbVaghfeHesab.SharhColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFiOld_1Null() As Boolean
            Return Me.IsNull(Me.tableTbVaghfeHesab.FiOld_1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFiOld_1Null()
            Me(Me.tableTbVaghfeHesab.FiOld_1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFiOld_2Null() As Boolean
            Return Me.IsNull(Me.tableTbVaghfeHesab.FiOld_2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFiOld_2Null()
            Me(Me.tableTbVaghfeHesab.FiOld_2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFiOld_3Null() As Boolean
            Return Me.IsNull(Me.tableTbVaghfeHesab.FiOld_3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFiOld_3Null()
            Me(Me.tableTbVaghfeHesab.FiOld_3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFiOld_4Null() As Boolean
            Return Me.IsNull(Me.tableTbVaghfeHesab.FiOld_4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFiOld_4Null()
            Me(Me.tableTbVaghfeHesab.FiOld_4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFiOld_5Null() As Boolean
            Return Me.IsNull(Me.tableTbVaghfeHesab.FiOld_5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFiOld_5Null()
            Me(Me.tableTbVaghfeHesab.FiOld_5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFiOld_6Null() As Boolean
            Return Me.IsNull(Me.tableTbVaghfeHesab.FiOld_6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFiOld_6Null()
            Me(Me.tableTbVaghfeHesab.FiOld_6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFiOld_7Null() As Boolean
            Return Me.IsNull(Me.tableTbVaghfeHesab.FiOld_7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFiOld_7Null()
            Me(Me.tableTbVaghfeHesab.FiOld_7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFiOld_8Null() As Boolean
            Return Me.IsNull(Me.tableTbVaghfeHesab.FiOld_8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFiOld_8Null()
            Me(Me.tableTbVaghfeHesab.FiOld_8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFiOld_9Null() As Boolean
            Return Me.IsNull(Me.tableTbVaghfeHesab.FiOld_9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFiOld_9Null()
            Me(Me.tableTbVaghfeHesab.FiOld_9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFiNew_1Null() As Boolean
            Return Me.IsNull(Me.tableTbVaghfeHesab.FiNew_1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFiNew_1Null()
            Me(Me.tableTbVaghfeHesab.FiNew_1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFiNew_2Null() As Boolean
            Return Me.IsNull(Me.tableTbVaghfeHesab.FiNew_2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFiNew_2Null()
            Me(Me.tableTbVaghfeHesab.FiNew_2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFiNew_3Null() As Boolean
            Return Me.IsNull(Me.tableTbVaghfeHesab.FiNew_3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFiNew_3Null()
            Me(Me.tableTbVaghfeHesab.FiNew_3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFiNew_4Null() As Boolean
            Return Me.IsNull(Me.tableTbVaghfeHesab.FiNew_4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFiNew_4Null()
            Me(Me.tableTbVaghfeHesab.FiNew_4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFiNew_5Null() As Boolean
            Return Me.IsNull(Me.tableTbVaghfeHesab.FiNew_5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFiNew_5Null()
            Me(Me.tableTbVaghfeHesab.FiNew_5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFiNew_6Null() As Boolean
            Return Me.IsNull(Me.tableTbVaghfeHesab.FiNew_6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFiNew_6Null()
            Me(Me.tableTbVaghfeHesab.FiNew_6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFiNew_7Null() As Boolean
            Return Me.IsNull(Me.tableTbVaghfeHesab.FiNew_7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFiNew_7Null()
            Me(Me.tableTbVaghfeHesab.FiNew_7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFiNew_8Null() As Boolean
            Return Me.IsNull(Me.tableTbVaghfeHesab.FiNew_8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFiNew_8Null()
            Me(Me.tableTbVaghfeHesab.FiNew_8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFiNew_9Null() As Boolean
            Return Me.IsNull(Me.tableTbVaghfeHesab.FiNew_9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFiNew_9Null()
            Me(Me.tableTbVaghfeHesab.FiNew_9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableTbVaghfeHesab.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableTbVaghfeHesab.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFamilyNull() As Boolean
            Return Me.IsNull(Me.tableTbVaghfeHesab.FamilyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFamilyNull()
            Me(Me.tableTbVaghfeHesab.FamilyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNFatherNull() As Boolean
            Return Me.IsNull(Me.tableTbVaghfeHesab.NFatherColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNFatherNull()
            Me(Me.tableTbVaghfeHesab.NFatherColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodeNull() As Boolean
            Return Me.IsNull(Me.tableTbVaghfeHesab.CodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodeNull()
            Me(Me.tableTbVaghfeHesab.CodeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TbVaghfeHesabRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TbVaghfeHesabRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TbVaghfeHesabRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As TbVaghfeHesabRow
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
