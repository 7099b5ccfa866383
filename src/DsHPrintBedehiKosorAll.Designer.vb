Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DsHPrintBedehiKosorAll"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class DsHPrintBedehiKosorAll
    Inherits Global.System.Data.DataSet
    
    Private tableTbHPrintBedehiKosorAll As TbHPrintBedehiKosorAllDataTable
    
    Private tableTbHDBedehiKosor_For_Print_All As TbHDBedehiKosor_For_Print_AllDataTable
    
    Private relationTbHPrintBedehiKosorAll_TbHDBedehiKosor_For_Print_All As Global.System.Data.DataRelation
    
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
            If (Not (ds.Tables("TbHPrintBedehiKosorAll")) Is Nothing) Then
                MyBase.Tables.Add(New TbHPrintBedehiKosorAllDataTable(ds.Tables("TbHPrintBedehiKosorAll")))
            End If
            If (Not (ds.Tables("TbHDBedehiKosor_For_Print_All")) Is Nothing) Then
                MyBase.Tables.Add(New TbHDBedehiKosor_For_Print_AllDataTable(ds.Tables("TbHDBedehiKosor_For_Print_All")))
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
    Public ReadOnly Property TbHPrintBedehiKosorAll() As TbHPrintBedehiKosorAllDataTable
        Get
            Return Me.tableTbHPrintBedehiKosorAll
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TbHDBedehiKosor_For_Print_All() As TbHDBedehiKosor_For_Print_AllDataTable
        Get
            Return Me.tableTbHDBedehiKosor_For_Print_All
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
        Dim cln As DsHPrintBedehiKosorAll = CType(MyBase.Clone,DsHPrintBedehiKosorAll)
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
            If (Not (ds.Tables("TbHPrintBedehiKosorAll")) Is Nothing) Then
                MyBase.Tables.Add(New TbHPrintBedehiKosorAllDataTable(ds.Tables("TbHPrintBedehiKosorAll")))
            End If
            If (Not (ds.Tables("TbHDBedehiKosor_For_Print_All")) Is Nothing) Then
                MyBase.Tables.Add(New TbHDBedehiKosor_For_Print_AllDataTable(ds.Tables("TbHDBedehiKosor_For_Print_All")))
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
        Me.tableTbHPrintBedehiKosorAll = CType(MyBase.Tables("TbHPrintBedehiKosorAll"),TbHPrintBedehiKosorAllDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTbHPrintBedehiKosorAll) Is Nothing) Then
                Me.tableTbHPrintBedehiKosorAll.InitVars
            End If
        End If
        Me.tableTbHDBedehiKosor_For_Print_All = CType(MyBase.Tables("TbHDBedehiKosor_For_Print_All"),TbHDBedehiKosor_For_Print_AllDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTbHDBedehiKosor_For_Print_All) Is Nothing) Then
                Me.tableTbHDBedehiKosor_For_Print_All.InitVars
            End If
        End If
        Me.relationTbHPrintBedehiKosorAll_TbHDBedehiKosor_For_Print_All = Me.Relations("TbHPrintBedehiKosorAll_TbHDBedehiKosor_For_Print_All")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DsHPrintBedehiKosorAll"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DsHPrintBedehiKosorAll.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableTbHPrintBedehiKosorAll = New TbHPrintBedehiKosorAllDataTable
        MyBase.Tables.Add(Me.tableTbHPrintBedehiKosorAll)
        Me.tableTbHDBedehiKosor_For_Print_All = New TbHDBedehiKosor_For_Print_AllDataTable
        MyBase.Tables.Add(Me.tableTbHDBedehiKosor_For_Print_All)
        Dim fkc As Global.System.Data.ForeignKeyConstraint
        fkc = New Global.System.Data.ForeignKeyConstraint("TbHPrintBedehiKosorAll_TbHDBedehiKosor_For_Print_All", New Global.System.Data.DataColumn() {Me.tableTbHPrintBedehiKosorAll.ID_TbHBedehiKosorColumn}, New Global.System.Data.DataColumn() {Me.tableTbHDBedehiKosor_For_Print_All.ID_TbHBedehiKosorColumn})
        Me.tableTbHDBedehiKosor_For_Print_All.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.None
        fkc.UpdateRule = Global.System.Data.Rule.None
        Me.relationTbHPrintBedehiKosorAll_TbHDBedehiKosor_For_Print_All = New Global.System.Data.DataRelation("TbHPrintBedehiKosorAll_TbHDBedehiKosor_For_Print_All", New Global.System.Data.DataColumn() {Me.tableTbHPrintBedehiKosorAll.ID_TbHBedehiKosorColumn}, New Global.System.Data.DataColumn() {Me.tableTbHDBedehiKosor_For_Print_All.ID_TbHBedehiKosorColumn}, false)
        Me.relationTbHPrintBedehiKosorAll_TbHDBedehiKosor_For_Print_All.Nested = true
        Me.Relations.Add(Me.relationTbHPrintBedehiKosorAll_TbHDBedehiKosor_For_Print_All)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTbHPrintBedehiKosorAll() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTbHDBedehiKosor_For_Print_All() As Boolean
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
        Dim ds As DsHPrintBedehiKosorAll = New DsHPrintBedehiKosorAll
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
    
    Public Delegate Sub TbHPrintBedehiKosorAllRowChangeEventHandler(ByVal sender As Object, ByVal e As TbHPrintBedehiKosorAllRowChangeEvent)
    
    Public Delegate Sub TbHDBedehiKosor_For_Print_AllRowChangeEventHandler(ByVal sender As Object, ByVal e As TbHDBedehiKosor_For_Print_AllRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class TbHPrintBedehiKosorAllDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID_TbHBedehiKosor As Global.System.Data.DataColumn
        
        Private columnID_TbPrs As Global.System.Data.DataColumn
        
        Private columnType As Global.System.Data.DataColumn
        
        Private columnSn_HBedehiKosor As Global.System.Data.DataColumn
        
        Private columnDt_HBedehiKosor As Global.System.Data.DataColumn
        
        Private columnNoskhe As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnFamily As Global.System.Data.DataColumn
        
        Private columnNFather As Global.System.Data.DataColumn
        
        Private columnCMeli As Global.System.Data.DataColumn
        
        Private columnShMostakhdem As Global.System.Data.DataColumn
        
        Private columnShSh As Global.System.Data.DataColumn
        
        Private columnMSodor As Global.System.Data.DataColumn
        
        Private columnDtBorn As Global.System.Data.DataColumn
        
        Private columnMBorn As Global.System.Data.DataColumn
        
        Private columnTypeEstekhdam As Global.System.Data.DataColumn
        
        Private columnMadrak As Global.System.Data.DataColumn
        
        Private columnReshte_Madrak As Global.System.Data.DataColumn
        
        Private columnDtEjra_TbHBedehiKosor As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TbHPrintBedehiKosorAll"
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
                Return Me.columnID_TbHBedehiKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_TbPrsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_TbPrs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sn_HBedehiKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSn_HBedehiKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dt_HBedehiKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDt_HBedehiKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NoskheColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNoskhe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FamilyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFamily
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NFatherColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNFather
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CMeliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCMeli
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShMostakhdemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShMostakhdem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShShColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShSh
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MSodorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMSodor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtBornColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDtBorn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MBornColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMBorn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TypeEstekhdamColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTypeEstekhdam
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MadrakColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMadrak
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Reshte_MadrakColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReshte_Madrak
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtEjra_TbHBedehiKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDtEjra_TbHBedehiKosor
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TbHPrintBedehiKosorAllRow
            Get
                Return CType(Me.Rows(index),TbHPrintBedehiKosorAllRow)
            End Get
        End Property
        
        Public Event TbHPrintBedehiKosorAllRowChanging As TbHPrintBedehiKosorAllRowChangeEventHandler
        
        Public Event TbHPrintBedehiKosorAllRowChanged As TbHPrintBedehiKosorAllRowChangeEventHandler
        
        Public Event TbHPrintBedehiKosorAllRowDeleting As TbHPrintBedehiKosorAllRowChangeEventHandler
        
        Public Event TbHPrintBedehiKosorAllRowDeleted As TbHPrintBedehiKosorAllRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTbHPrintBedehiKosorAllRow(ByVal row As TbHPrintBedehiKosorAllRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTbHPrintBedehiKosorAllRow(ByVal ID_TbHBedehiKosor As String, ByVal ID_TbPrs As String, ByVal Type As String, ByVal Sn_HBedehiKosor As String, ByVal Dt_HBedehiKosor As String, ByVal Noskhe As String, ByVal Name As String, ByVal Family As String, ByVal NFather As String, ByVal CMeli As String, ByVal ShMostakhdem As String, ByVal ShSh As String, ByVal MSodor As String, ByVal DtBorn As String, ByVal MBorn As String, ByVal TypeEstekhdam As String, ByVal Madrak As String, ByVal Reshte_Madrak As String, ByVal DtEjra_TbHBedehiKosor As String) As TbHPrintBedehiKosorAllRow
            Dim rowTbHPrintBedehiKosorAllRow As TbHPrintBedehiKosorAllRow = CType(Me.NewRow,TbHPrintBedehiKosorAllRow)
            Dim columnValuesArray() As Object = New Object() {ID_TbHBedehiKosor, ID_TbPrs, Type, Sn_HBedehiKosor, Dt_HBedehiKosor, Noskhe, Name, Family, NFather, CMeli, ShMostakhdem, ShSh, MSodor, DtBorn, MBorn, TypeEstekhdam, Madrak, Reshte_Madrak, DtEjra_TbHBedehiKosor}
            rowTbHPrintBedehiKosorAllRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTbHPrintBedehiKosorAllRow)
            Return rowTbHPrintBedehiKosorAllRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TbHPrintBedehiKosorAllDataTable = CType(MyBase.Clone,TbHPrintBedehiKosorAllDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TbHPrintBedehiKosorAllDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID_TbHBedehiKosor = MyBase.Columns("ID_TbHBedehiKosor")
            Me.columnID_TbPrs = MyBase.Columns("ID_TbPrs")
            Me.columnType = MyBase.Columns("Type")
            Me.columnSn_HBedehiKosor = MyBase.Columns("Sn_HBedehiKosor")
            Me.columnDt_HBedehiKosor = MyBase.Columns("Dt_HBedehiKosor")
            Me.columnNoskhe = MyBase.Columns("Noskhe")
            Me.columnName = MyBase.Columns("Name")
            Me.columnFamily = MyBase.Columns("Family")
            Me.columnNFather = MyBase.Columns("NFather")
            Me.columnCMeli = MyBase.Columns("CMeli")
            Me.columnShMostakhdem = MyBase.Columns("ShMostakhdem")
            Me.columnShSh = MyBase.Columns("ShSh")
            Me.columnMSodor = MyBase.Columns("MSodor")
            Me.columnDtBorn = MyBase.Columns("DtBorn")
            Me.columnMBorn = MyBase.Columns("MBorn")
            Me.columnTypeEstekhdam = MyBase.Columns("TypeEstekhdam")
            Me.columnMadrak = MyBase.Columns("Madrak")
            Me.columnReshte_Madrak = MyBase.Columns("Reshte_Madrak")
            Me.columnDtEjra_TbHBedehiKosor = MyBase.Columns("DtEjra_TbHBedehiKosor")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID_TbHBedehiKosor = New Global.System.Data.DataColumn("ID_TbHBedehiKosor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_TbHBedehiKosor)
            Me.columnID_TbPrs = New Global.System.Data.DataColumn("ID_TbPrs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_TbPrs)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnSn_HBedehiKosor = New Global.System.Data.DataColumn("Sn_HBedehiKosor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSn_HBedehiKosor)
            Me.columnDt_HBedehiKosor = New Global.System.Data.DataColumn("Dt_HBedehiKosor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDt_HBedehiKosor)
            Me.columnNoskhe = New Global.System.Data.DataColumn("Noskhe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoskhe)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnFamily = New Global.System.Data.DataColumn("Family", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFamily)
            Me.columnNFather = New Global.System.Data.DataColumn("NFather", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNFather)
            Me.columnCMeli = New Global.System.Data.DataColumn("CMeli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCMeli)
            Me.columnShMostakhdem = New Global.System.Data.DataColumn("ShMostakhdem", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShMostakhdem)
            Me.columnShSh = New Global.System.Data.DataColumn("ShSh", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShSh)
            Me.columnMSodor = New Global.System.Data.DataColumn("MSodor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMSodor)
            Me.columnDtBorn = New Global.System.Data.DataColumn("DtBorn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDtBorn)
            Me.columnMBorn = New Global.System.Data.DataColumn("MBorn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMBorn)
            Me.columnTypeEstekhdam = New Global.System.Data.DataColumn("TypeEstekhdam", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTypeEstekhdam)
            Me.columnMadrak = New Global.System.Data.DataColumn("Madrak", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMadrak)
            Me.columnReshte_Madrak = New Global.System.Data.DataColumn("Reshte_Madrak", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReshte_Madrak)
            Me.columnDtEjra_TbHBedehiKosor = New Global.System.Data.DataColumn("DtEjra_TbHBedehiKosor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDtEjra_TbHBedehiKosor)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID_TbHBedehiKosor}, false))
            Me.columnID_TbHBedehiKosor.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTbHPrintBedehiKosorAllRow() As TbHPrintBedehiKosorAllRow
            Return CType(Me.NewRow,TbHPrintBedehiKosorAllRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TbHPrintBedehiKosorAllRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TbHPrintBedehiKosorAllRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TbHPrintBedehiKosorAllRowChangedEvent) Is Nothing) Then
                RaiseEvent TbHPrintBedehiKosorAllRowChanged(Me, New TbHPrintBedehiKosorAllRowChangeEvent(CType(e.Row,TbHPrintBedehiKosorAllRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TbHPrintBedehiKosorAllRowChangingEvent) Is Nothing) Then
                RaiseEvent TbHPrintBedehiKosorAllRowChanging(Me, New TbHPrintBedehiKosorAllRowChangeEvent(CType(e.Row,TbHPrintBedehiKosorAllRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TbHPrintBedehiKosorAllRowDeletedEvent) Is Nothing) Then
                RaiseEvent TbHPrintBedehiKosorAllRowDeleted(Me, New TbHPrintBedehiKosorAllRowChangeEvent(CType(e.Row,TbHPrintBedehiKosorAllRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TbHPrintBedehiKosorAllRowDeletingEvent) Is Nothing) Then
                RaiseEvent TbHPrintBedehiKosorAllRowDeleting(Me, New TbHPrintBedehiKosorAllRowChangeEvent(CType(e.Row,TbHPrintBedehiKosorAllRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTbHPrintBedehiKosorAllRow(ByVal row As TbHPrintBedehiKosorAllRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DsHPrintBedehiKosorAll = New DsHPrintBedehiKosorAll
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
            attribute2.FixedValue = "TbHPrintBedehiKosorAllDataTable"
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class TbHDBedehiKosor_For_Print_AllDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID_TbHBedehiKosor As Global.System.Data.DataColumn
        
        Private columnID_TbDBedehiKosor As Global.System.Data.DataColumn
        
        Private columnID_TbHokms As Global.System.Data.DataColumn
        
        Private columnType As Global.System.Data.DataColumn
        
        Private columnType_For_Print As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TbHDBedehiKosor_For_Print_All"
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
                Return Me.columnID_TbHBedehiKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_TbDBedehiKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_TbDBedehiKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_TbHokmsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_TbHokms
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Type_For_PrintColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType_For_Print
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TbHDBedehiKosor_For_Print_AllRow
            Get
                Return CType(Me.Rows(index),TbHDBedehiKosor_For_Print_AllRow)
            End Get
        End Property
        
        Public Event TbHDBedehiKosor_For_Print_AllRowChanging As TbHDBedehiKosor_For_Print_AllRowChangeEventHandler
        
        Public Event TbHDBedehiKosor_For_Print_AllRowChanged As TbHDBedehiKosor_For_Print_AllRowChangeEventHandler
        
        Public Event TbHDBedehiKosor_For_Print_AllRowDeleting As TbHDBedehiKosor_For_Print_AllRowChangeEventHandler
        
        Public Event TbHDBedehiKosor_For_Print_AllRowDeleted As TbHDBedehiKosor_For_Print_AllRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTbHDBedehiKosor_For_Print_AllRow(ByVal row As TbHDBedehiKosor_For_Print_AllRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTbHDBedehiKosor_For_Print_AllRow(ByVal parentTbHPrintBedehiKosorAllRowByTbHPrintBedehiKosorAll_TbHDBedehiKosor_For_Print_All As TbHPrintBedehiKosorAllRow, ByVal ID_TbDBedehiKosor As String, ByVal ID_TbHokms As String, ByVal Type As String, ByVal Type_For_Print As String) As TbHDBedehiKosor_For_Print_AllRow
            Dim rowTbHDBedehiKosor_For_Print_AllRow As TbHDBedehiKosor_For_Print_AllRow = CType(Me.NewRow,TbHDBedehiKosor_For_Print_AllRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, ID_TbDBedehiKosor, ID_TbHokms, Type, Type_For_Print}
            If (Not (parentTbHPrintBedehiKosorAllRowByTbHPrintBedehiKosorAll_TbHDBedehiKosor_For_Print_All) Is Nothing) Then
                columnValuesArray(0) = parentTbHPrintBedehiKosorAllRowByTbHPrintBedehiKosorAll_TbHDBedehiKosor_For_Print_All(0)
            End If
            rowTbHDBedehiKosor_For_Print_AllRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTbHDBedehiKosor_For_Print_AllRow)
            Return rowTbHDBedehiKosor_For_Print_AllRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TbHDBedehiKosor_For_Print_AllDataTable = CType(MyBase.Clone,TbHDBedehiKosor_For_Print_AllDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TbHDBedehiKosor_For_Print_AllDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID_TbHBedehiKosor = MyBase.Columns("ID_TbHBedehiKosor")
            Me.columnID_TbDBedehiKosor = MyBase.Columns("ID_TbDBedehiKosor")
            Me.columnID_TbHokms = MyBase.Columns("ID_TbHokms")
            Me.columnType = MyBase.Columns("Type")
            Me.columnType_For_Print = MyBase.Columns("Type_For_Print")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID_TbHBedehiKosor = New Global.System.Data.DataColumn("ID_TbHBedehiKosor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_TbHBedehiKosor)
            Me.columnID_TbDBedehiKosor = New Global.System.Data.DataColumn("ID_TbDBedehiKosor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_TbDBedehiKosor)
            Me.columnID_TbHokms = New Global.System.Data.DataColumn("ID_TbHokms", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_TbHokms)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnType_For_Print = New Global.System.Data.DataColumn("Type_For_Print", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType_For_Print)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTbHDBedehiKosor_For_Print_AllRow() As TbHDBedehiKosor_For_Print_AllRow
            Return CType(Me.NewRow,TbHDBedehiKosor_For_Print_AllRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TbHDBedehiKosor_For_Print_AllRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TbHDBedehiKosor_For_Print_AllRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TbHDBedehiKosor_For_Print_AllRowChangedEvent) Is Nothing) Then
                RaiseEvent TbHDBedehiKosor_For_Print_AllRowChanged(Me, New TbHDBedehiKosor_For_Print_AllRowChangeEvent(CType(e.Row,TbHDBedehiKosor_For_Print_AllRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TbHDBedehiKosor_For_Print_AllRowChangingEvent) Is Nothing) Then
                RaiseEvent TbHDBedehiKosor_For_Print_AllRowChanging(Me, New TbHDBedehiKosor_For_Print_AllRowChangeEvent(CType(e.Row,TbHDBedehiKosor_For_Print_AllRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TbHDBedehiKosor_For_Print_AllRowDeletedEvent) Is Nothing) Then
                RaiseEvent TbHDBedehiKosor_For_Print_AllRowDeleted(Me, New TbHDBedehiKosor_For_Print_AllRowChangeEvent(CType(e.Row,TbHDBedehiKosor_For_Print_AllRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TbHDBedehiKosor_For_Print_AllRowDeletingEvent) Is Nothing) Then
                RaiseEvent TbHDBedehiKosor_For_Print_AllRowDeleting(Me, New TbHDBedehiKosor_For_Print_AllRowChangeEvent(CType(e.Row,TbHDBedehiKosor_For_Print_AllRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTbHDBedehiKosor_For_Print_AllRow(ByVal row As TbHDBedehiKosor_For_Print_AllRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DsHPrintBedehiKosorAll = New DsHPrintBedehiKosorAll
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
            attribute2.FixedValue = "TbHDBedehiKosor_For_Print_AllDataTable"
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
    Partial Public Class TbHPrintBedehiKosorAllRow
        Inherits Global.System.Data.DataRow
        
        Private tableTbHPrintBedehiKosorAll As TbHPrintBedehiKosorAllDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTbHPrintBedehiKosorAll = CType(Me.Table,TbHPrintBedehiKosorAllDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbHBedehiKosor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPrintBedehiKosorAll.ID_TbHBedehiKosorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbHBedehiKosor' in table 'TbHPrintBedehiKosorAll' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPrintBedehiKosorAll.ID_TbHBedehiKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbPrs() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPrintBedehiKosorAll.ID_TbPrsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbPrs' in table 'TbHPrintBedehiKosorAll' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPrintBedehiKosorAll.ID_TbPrsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPrintBedehiKosorAll.TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Type' in table 'TbHPrintBedehiKosorAll' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPrintBedehiKosorAll.TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sn_HBedehiKosor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPrintBedehiKosorAll.Sn_HBedehiKosorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sn_HBedehiKosor' in table 'TbHPrintBedehiKosorAll' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPrintBedehiKosorAll.Sn_HBedehiKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dt_HBedehiKosor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPrintBedehiKosorAll.Dt_HBedehiKosorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dt_HBedehiKosor' in table 'TbHPrintBedehiKosorAll' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPrintBedehiKosorAll.Dt_HBedehiKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Noskhe() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPrintBedehiKosorAll.NoskheColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Noskhe' in table 'TbHPrintBedehiKosorAll' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPrintBedehiKosorAll.NoskheColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPrintBedehiKosorAll.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'TbHPrintBedehiKosorAll' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPrintBedehiKosorAll.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Family() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPrintBedehiKosorAll.FamilyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Family' in table 'TbHPrintBedehiKosorAll' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPrintBedehiKosorAll.FamilyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NFather() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPrintBedehiKosorAll.NFatherColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NFather' in table 'TbHPrintBedehiKosorAll' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPrintBedehiKosorAll.NFatherColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CMeli() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPrintBedehiKosorAll.CMeliColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CMeli' in table 'TbHPrintBedehiKosorAll' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPrintBedehiKosorAll.CMeliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShMostakhdem() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPrintBedehiKosorAll.ShMostakhdemColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShMostakhdem' in table 'TbHPrintBedehiKosorAll' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPrintBedehiKosorAll.ShMostakhdemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShSh() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPrintBedehiKosorAll.ShShColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShSh' in table 'TbHPrintBedehiKosorAll' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPrintBedehiKosorAll.ShShColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MSodor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPrintBedehiKosorAll.MSodorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MSodor' in table 'TbHPrintBedehiKosorAll' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPrintBedehiKosorAll.MSodorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtBorn() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPrintBedehiKosorAll.DtBornColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtBorn' in table 'TbHPrintBedehiKosorAll' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPrintBedehiKosorAll.DtBornColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MBorn() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPrintBedehiKosorAll.MBornColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MBorn' in table 'TbHPrintBedehiKosorAll' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPrintBedehiKosorAll.MBornColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TypeEstekhdam() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPrintBedehiKosorAll.TypeEstekhdamColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TypeEstekhdam' in table 'TbHPrintBedehiKosorAll' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPrintBedehiKosorAll.TypeEstekhdamColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Madrak() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPrintBedehiKosorAll.MadrakColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Madrak' in table 'TbHPrintBedehiKosorAll' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPrintBedehiKosorAll.MadrakColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Reshte_Madrak() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPrintBedehiKosorAll.Reshte_MadrakColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Reshte_Madrak' in table 'TbHPrintBedehiKosorAll' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPrintBedehiKosorAll.Reshte_MadrakColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtEjra_TbHBedehiKosor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPrintBedehiKosorAll.DtEjra_TbHBedehiKosorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtEjra_TbHBedehiKosor' in table 'TbHPrintBedehiKosorAll' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPrintBedehiKosorAll.DtEjra_TbHBedehiKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbHBedehiKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbHPrintBedehiKosorAll.ID_TbHBedehiKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbHBedehiKosorNull()
            Me(Me.tableTbHPrintBedehiKosorAll.ID_TbHBedehiKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbPrsNull() As Boolean
            Return Me.IsNull(Me.tableTbHPrintBedehiKosorAll.ID_TbPrsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbPrsNull()
            Me(Me.tableTbHPrintBedehiKosorAll.ID_TbPrsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableTbHPrintBedehiKosorAll.TypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeNull()
            Me(Me.tableTbHPrintBedehiKosorAll.TypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSn_HBedehiKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbHPrintBedehiKosorAll.Sn_HBedehiKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSn_HBedehiKosorNull()
            Me(Me.tableTbHPrintBedehiKosorAll.Sn_HBedehiKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDt_HBedehiKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbHPrintBedehiKosorAll.Dt_HBedehiKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDt_HBedehiKosorNull()
            Me(Me.tableTbHPrintBedehiKosorAll.Dt_HBedehiKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoskheNull() As Boolean
            Return Me.IsNull(Me.tableTbHPrintBedehiKosorAll.NoskheColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoskheNull()
            Me(Me.tableTbHPrintBedehiKosorAll.NoskheColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableTbHPrintBedehiKosorAll.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableTbHPrintBedehiKosorAll.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFamilyNull() As Boolean
            Return Me.IsNull(Me.tableTbHPrintBedehiKosorAll.FamilyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFamilyNull()
            Me(Me.tableTbHPrintBedehiKosorAll.FamilyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNFatherNull() As Boolean
            Return Me.IsNull(Me.tableTbHPrintBedehiKosorAll.NFatherColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNFatherNull()
            Me(Me.tableTbHPrintBedehiKosorAll.NFatherColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCMeliNull() As Boolean
            Return Me.IsNull(Me.tableTbHPrintBedehiKosorAll.CMeliColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCMeliNull()
            Me(Me.tableTbHPrintBedehiKosorAll.CMeliColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShMostakhdemNull() As Boolean
            Return Me.IsNull(Me.tableTbHPrintBedehiKosorAll.ShMostakhdemColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShMostakhdemNull()
            Me(Me.tableTbHPrintBedehiKosorAll.ShMostakhdemColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShShNull() As Boolean
            Return Me.IsNull(Me.tableTbHPrintBedehiKosorAll.ShShColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShShNull()
            Me(Me.tableTbHPrintBedehiKosorAll.ShShColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMSodorNull() As Boolean
            Return Me.IsNull(Me.tableTbHPrintBedehiKosorAll.MSodorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMSodorNull()
            Me(Me.tableTbHPrintBedehiKosorAll.MSodorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtBornNull() As Boolean
            Return Me.IsNull(Me.tableTbHPrintBedehiKosorAll.DtBornColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtBornNull()
            Me(Me.tableTbHPrintBedehiKosorAll.DtBornColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMBornNull() As Boolean
            Return Me.IsNull(Me.tableTbHPrintBedehiKosorAll.MBornColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMBornNull()
            Me(Me.tableTbHPrintBedehiKosorAll.MBornColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeEstekhdamNull() As Boolean
            Return Me.IsNull(Me.tableTbHPrintBedehiKosorAll.TypeEstekhdamColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeEstekhdamNull()
            Me(Me.tableTbHPrintBedehiKosorAll.TypeEstekhdamColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMadrakNull() As Boolean
            Return Me.IsNull(Me.tableTbHPrintBedehiKosorAll.MadrakColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMadrakNull()
            Me(Me.tableTbHPrintBedehiKosorAll.MadrakColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReshte_MadrakNull() As Boolean
            Return Me.IsNull(Me.tableTbHPrintBedehiKosorAll.Reshte_MadrakColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReshte_MadrakNull()
            Me(Me.tableTbHPrintBedehiKosorAll.Reshte_MadrakColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtEjra_TbHBedehiKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbHPrintBedehiKosorAll.DtEjra_TbHBedehiKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtEjra_TbHBedehiKosorNull()
            Me(Me.tableTbHPrintBedehiKosorAll.DtEjra_TbHBedehiKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetTbHDBedehiKosor_For_Print_AllRows() As TbHDBedehiKosor_For_Print_AllRow()
            If (Me.Table.ChildRelations("TbHPrintBedehiKosorAll_TbHDBedehiKosor_For_Print_All") Is Nothing) Then
                Return New TbHDBedehiKosor_For_Print_AllRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("TbHPrintBedehiKosorAll_TbHDBedehiKosor_For_Print_All")),TbHDBedehiKosor_For_Print_AllRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class TbHDBedehiKosor_For_Print_AllRow
        Inherits Global.System.Data.DataRow
        
        Private tableTbHDBedehiKosor_For_Print_All As TbHDBedehiKosor_For_Print_AllDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTbHDBedehiKosor_For_Print_All = CType(Me.Table,TbHDBedehiKosor_For_Print_AllDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbHBedehiKosor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHDBedehiKosor_For_Print_All.ID_TbHBedehiKosorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbHBedehiKosor' in table 'TbHDBedehiKosor_For_Print_All"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHDBedehiKosor_For_Print_All.ID_TbHBedehiKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbDBedehiKosor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHDBedehiKosor_For_Print_All.ID_TbDBedehiKosorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbDBedehiKosor' in table 'TbHDBedehiKosor_For_Print_All"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHDBedehiKosor_For_Print_All.ID_TbDBedehiKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbHokms() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHDBedehiKosor_For_Print_All.ID_TbHokmsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbHokms' in table 'TbHDBedehiKosor_For_Print_All' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHDBedehiKosor_For_Print_All.ID_TbHokmsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHDBedehiKosor_For_Print_All.TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Type' in table 'TbHDBedehiKosor_For_Print_All' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHDBedehiKosor_For_Print_All.TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Type_For_Print() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHDBedehiKosor_For_Print_All.Type_For_PrintColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Type_For_Print' in table 'TbHDBedehiKosor_For_Print_All" & _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHDBedehiKosor_For_Print_All.Type_For_PrintColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TbHPrintBedehiKosorAllRow() As TbHPrintBedehiKosorAllRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("TbHPrintBedehiKosorAll_TbHDBedehiKosor_For_Print_All")),TbHPrintBedehiKosorAllRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("TbHPrintBedehiKosorAll_TbHDBedehiKosor_For_Print_All"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbHBedehiKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbHDBedehiKosor_For_Print_All.ID_TbHBedehiKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbHBedehiKosorNull()
            Me(Me.tableTbHDBedehiKosor_For_Print_All.ID_TbHBedehiKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbDBedehiKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbHDBedehiKosor_For_Print_All.ID_TbDBedehiKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbDBedehiKosorNull()
            Me(Me.tableTbHDBedehiKosor_For_Print_All.ID_TbDBedehiKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbHokmsNull() As Boolean
            Return Me.IsNull(Me.tableTbHDBedehiKosor_For_Print_All.ID_TbHokmsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbHokmsNull()
            Me(Me.tableTbHDBedehiKosor_For_Print_All.ID_TbHokmsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableTbHDBedehiKosor_For_Print_All.TypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeNull()
            Me(Me.tableTbHDBedehiKosor_For_Print_All.TypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsType_For_PrintNull() As Boolean
            Return Me.IsNull(Me.tableTbHDBedehiKosor_For_Print_All.Type_For_PrintColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetType_For_PrintNull()
            Me(Me.tableTbHDBedehiKosor_For_Print_All.Type_For_PrintColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TbHPrintBedehiKosorAllRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TbHPrintBedehiKosorAllRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TbHPrintBedehiKosorAllRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As TbHPrintBedehiKosorAllRow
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
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TbHDBedehiKosor_For_Print_AllRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TbHDBedehiKosor_For_Print_AllRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TbHDBedehiKosor_For_Print_AllRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As TbHDBedehiKosor_For_Print_AllRow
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
