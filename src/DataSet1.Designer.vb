'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataSet1"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Private _tableTbHokmBedehiOKosorAll_xsd As _TbHokmBedehiOKosorAll_xsdDataTable
    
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
            If (Not (ds.Tables("TbHokmBedehiOKosorAll.xsd")) Is Nothing) Then
                MyBase.Tables.Add(New _TbHokmBedehiOKosorAll_xsdDataTable(ds.Tables("TbHokmBedehiOKosorAll.xsd")))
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
    Public ReadOnly Property _TbHokmBedehiOKosorAll_xsd() As _TbHokmBedehiOKosorAll_xsdDataTable
        Get
            Return Me._tableTbHokmBedehiOKosorAll_xsd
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
        Dim cln As DataSet1 = CType(MyBase.Clone,DataSet1)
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
            If (Not (ds.Tables("TbHokmBedehiOKosorAll.xsd")) Is Nothing) Then
                MyBase.Tables.Add(New _TbHokmBedehiOKosorAll_xsdDataTable(ds.Tables("TbHokmBedehiOKosorAll.xsd")))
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
        Me._tableTbHokmBedehiOKosorAll_xsd = CType(MyBase.Tables("TbHokmBedehiOKosorAll.xsd"),_TbHokmBedehiOKosorAll_xsdDataTable)
        If (initTable = true) Then
            If (Not (Me._tableTbHokmBedehiOKosorAll_xsd) Is Nothing) Then
                Me._tableTbHokmBedehiOKosorAll_xsd.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSet1"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSet1.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me._tableTbHokmBedehiOKosorAll_xsd = New _TbHokmBedehiOKosorAll_xsdDataTable()
        MyBase.Tables.Add(Me._tableTbHokmBedehiOKosorAll_xsd)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerialize_TbHokmBedehiOKosorAll_xsd() As Boolean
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
        Dim ds As DataSet1 = New DataSet1()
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
    
    Public Delegate Sub _TbHokmBedehiOKosorAll_xsdRowChangeEventHandler(ByVal sender As Object, ByVal e As _TbHokmBedehiOKosorAll_xsdRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class _TbHokmBedehiOKosorAll_xsdDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnSnHokm As Global.System.Data.DataColumn
        
        Private columnDtSodor As Global.System.Data.DataColumn
        
        Private columnDtEjra As Global.System.Data.DataColumn
        
        Private columnGoroh As Global.System.Data.DataColumn
        
        Private columnPaye As Global.System.Data.DataColumn
        
        Private columnMabna As Global.System.Data.DataColumn
        
        Private columnID_TbHBedehiKosor As Global.System.Data.DataColumn
        
        Private columnID_TBPrs As Global.System.Data.DataColumn
        
        Private columnID_TbHokms As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TbHokmBedehiOKosorAll.xsd"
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
        Public ReadOnly Property SnHokmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSnHokm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtSodorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDtSodor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtEjraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDtEjra
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GorohColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGoroh
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PayeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaye
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MabnaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMabna
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_TbHBedehiKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_TbHBedehiKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_TBPrsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_TBPrs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_TbHokmsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_TbHokms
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As _TbHokmBedehiOKosorAll_xsdRow
            Get
                Return CType(Me.Rows(index),_TbHokmBedehiOKosorAll_xsdRow)
            End Get
        End Property
        
        Public Event _TbHokmBedehiOKosorAll_xsdRowChanging As _TbHokmBedehiOKosorAll_xsdRowChangeEventHandler
        
        Public Event _TbHokmBedehiOKosorAll_xsdRowChanged As _TbHokmBedehiOKosorAll_xsdRowChangeEventHandler
        
        Public Event _TbHokmBedehiOKosorAll_xsdRowDeleting As _TbHokmBedehiOKosorAll_xsdRowChangeEventHandler
        
        Public Event _TbHokmBedehiOKosorAll_xsdRowDeleted As _TbHokmBedehiOKosorAll_xsdRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Add_TbHokmBedehiOKosorAll_xsdRow(ByVal row As _TbHokmBedehiOKosorAll_xsdRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Add_TbHokmBedehiOKosorAll_xsdRow(ByVal SnHokm As String, ByVal DtSodor As String, ByVal DtEjra As String, ByVal Goroh As String, ByVal Paye As String, ByVal Mabna As String, ByVal ID_TbHBedehiKosor As String, ByVal ID_TBPrs As String, ByVal ID_TbHokms As String) As _TbHokmBedehiOKosorAll_xsdRow
            Dim row_TbHokmBedehiOKosorAll_xsdRow As _TbHokmBedehiOKosorAll_xsdRow = CType(Me.NewRow,_TbHokmBedehiOKosorAll_xsdRow)
            Dim columnValuesArray() As Object = New Object() {SnHokm, DtSodor, DtEjra, Goroh, Paye, Mabna, ID_TbHBedehiKosor, ID_TBPrs, ID_TbHokms}
            row_TbHokmBedehiOKosorAll_xsdRow.ItemArray = columnValuesArray
            Me.Rows.Add(row_TbHokmBedehiOKosorAll_xsdRow)
            Return row_TbHokmBedehiOKosorAll_xsdRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As _TbHokmBedehiOKosorAll_xsdDataTable = CType(MyBase.Clone,_TbHokmBedehiOKosorAll_xsdDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New _TbHokmBedehiOKosorAll_xsdDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnSnHokm = MyBase.Columns("SnHokm")
            Me.columnDtSodor = MyBase.Columns("DtSodor")
            Me.columnDtEjra = MyBase.Columns("DtEjra")
            Me.columnGoroh = MyBase.Columns("Goroh")
            Me.columnPaye = MyBase.Columns("Paye")
            Me.columnMabna = MyBase.Columns("Mabna")
            Me.columnID_TbHBedehiKosor = MyBase.Columns("ID_TbHBedehiKosor")
            Me.columnID_TBPrs = MyBase.Columns("ID_TBPrs")
            Me.columnID_TbHokms = MyBase.Columns("ID_TbHokms")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnSnHokm = New Global.System.Data.DataColumn("SnHokm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSnHokm)
            Me.columnDtSodor = New Global.System.Data.DataColumn("DtSodor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDtSodor)
            Me.columnDtEjra = New Global.System.Data.DataColumn("DtEjra", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDtEjra)
            Me.columnGoroh = New Global.System.Data.DataColumn("Goroh", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGoroh)
            Me.columnPaye = New Global.System.Data.DataColumn("Paye", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaye)
            Me.columnMabna = New Global.System.Data.DataColumn("Mabna", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMabna)
            Me.columnID_TbHBedehiKosor = New Global.System.Data.DataColumn("ID_TbHBedehiKosor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_TbHBedehiKosor)
            Me.columnID_TBPrs = New Global.System.Data.DataColumn("ID_TBPrs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_TBPrs)
            Me.columnID_TbHokms = New Global.System.Data.DataColumn("ID_TbHokms", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_TbHokms)
            Me.ExtendedProperties.Add("Generator_TableVarName", "_tableTbHokmBedehiOKosorAll_xsd")
            Me.ExtendedProperties.Add("Generator_UserTableName", "TbHokmBedehiOKosorAll.xsd")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function New_TbHokmBedehiOKosorAll_xsdRow() As _TbHokmBedehiOKosorAll_xsdRow
            Return CType(Me.NewRow,_TbHokmBedehiOKosorAll_xsdRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New _TbHokmBedehiOKosorAll_xsdRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(_TbHokmBedehiOKosorAll_xsdRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me._TbHokmBedehiOKosorAll_xsdRowChangedEvent) Is Nothing) Then
                RaiseEvent _TbHokmBedehiOKosorAll_xsdRowChanged(Me, New _TbHokmBedehiOKosorAll_xsdRowChangeEvent(CType(e.Row,_TbHokmBedehiOKosorAll_xsdRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me._TbHokmBedehiOKosorAll_xsdRowChangingEvent) Is Nothing) Then
                RaiseEvent _TbHokmBedehiOKosorAll_xsdRowChanging(Me, New _TbHokmBedehiOKosorAll_xsdRowChangeEvent(CType(e.Row,_TbHokmBedehiOKosorAll_xsdRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me._TbHokmBedehiOKosorAll_xsdRowDeletedEvent) Is Nothing) Then
                RaiseEvent _TbHokmBedehiOKosorAll_xsdRowDeleted(Me, New _TbHokmBedehiOKosorAll_xsdRowChangeEvent(CType(e.Row,_TbHokmBedehiOKosorAll_xsdRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me._TbHokmBedehiOKosorAll_xsdRowDeletingEvent) Is Nothing) Then
                RaiseEvent _TbHokmBedehiOKosorAll_xsdRowDeleting(Me, New _TbHokmBedehiOKosorAll_xsdRowChangeEvent(CType(e.Row,_TbHokmBedehiOKosorAll_xsdRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Remove_TbHokmBedehiOKosorAll_xsdRow(ByVal row As _TbHokmBedehiOKosorAll_xsdRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet1 = New DataSet1()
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
            attribute2.FixedValue = "_TbHokmBedehiOKosorAll_xsdDataTable"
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
    Public Class _TbHokmBedehiOKosorAll_xsdRow
        Inherits Global.System.Data.DataRow
        
        Private _tableTbHokmBedehiOKosorAll_xsd As _TbHokmBedehiOKosorAll_xsdDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._tableTbHokmBedehiOKosorAll_xsd = CType(Me.Table,_TbHokmBedehiOKosorAll_xsdDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SnHokm() As String
            Get
                Try 
                    Return CType(Me(Me._tableTbHokmBedehiOKosorAll_xsd.SnHokmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SnHokm' in table 'TbHokmBedehiOKosorAll.xsd' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._tableTbHokmBedehiOKosorAll_xsd.SnHokmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtSodor() As String
            Get
                Try 
                    Return CType(Me(Me._tableTbHokmBedehiOKosorAll_xsd.DtSodorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtSodor' in table 'TbHokmBedehiOKosorAll.xsd' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._tableTbHokmBedehiOKosorAll_xsd.DtSodorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtEjra() As String
            Get
                Try 
                    Return CType(Me(Me._tableTbHokmBedehiOKosorAll_xsd.DtEjraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtEjra' in table 'TbHokmBedehiOKosorAll.xsd' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._tableTbHokmBedehiOKosorAll_xsd.DtEjraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Goroh() As String
            Get
                Try 
                    Return CType(Me(Me._tableTbHokmBedehiOKosorAll_xsd.GorohColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Goroh' in table 'TbHokmBedehiOKosorAll.xsd' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._tableTbHokmBedehiOKosorAll_xsd.GorohColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Paye() As String
            Get
                Try 
                    Return CType(Me(Me._tableTbHokmBedehiOKosorAll_xsd.PayeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Paye' in table 'TbHokmBedehiOKosorAll.xsd' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._tableTbHokmBedehiOKosorAll_xsd.PayeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mabna() As String
            Get
                Try 
                    Return CType(Me(Me._tableTbHokmBedehiOKosorAll_xsd.MabnaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mabna' in table 'TbHokmBedehiOKosorAll.xsd' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._tableTbHokmBedehiOKosorAll_xsd.MabnaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbHBedehiKosor() As String
            Get
                Try 
                    Return CType(Me(Me._tableTbHokmBedehiOKosorAll_xsd.ID_TbHBedehiKosorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbHBedehiKosor' in table 'TbHokmBedehiOKosorAll.xsd' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me._tableTbHokmBedehiOKosorAll_xsd.ID_TbHBedehiKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TBPrs() As String
            Get
                Try 
                    Return CType(Me(Me._tableTbHokmBedehiOKosorAll_xsd.ID_TBPrsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TBPrs' in table 'TbHokmBedehiOKosorAll.xsd' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._tableTbHokmBedehiOKosorAll_xsd.ID_TBPrsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbHokms() As String
            Get
                Try 
                    Return CType(Me(Me._tableTbHokmBedehiOKosorAll_xsd.ID_TbHokmsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbHokms' in table 'TbHokmBedehiOKosorAll.xsd' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._tableTbHokmBedehiOKosorAll_xsd.ID_TbHokmsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSnHokmNull() As Boolean
            Return Me.IsNull(Me._tableTbHokmBedehiOKosorAll_xsd.SnHokmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSnHokmNull()
            Me(Me._tableTbHokmBedehiOKosorAll_xsd.SnHokmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtSodorNull() As Boolean
            Return Me.IsNull(Me._tableTbHokmBedehiOKosorAll_xsd.DtSodorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtSodorNull()
            Me(Me._tableTbHokmBedehiOKosorAll_xsd.DtSodorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtEjraNull() As Boolean
            Return Me.IsNull(Me._tableTbHokmBedehiOKosorAll_xsd.DtEjraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtEjraNull()
            Me(Me._tableTbHokmBedehiOKosorAll_xsd.DtEjraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGorohNull() As Boolean
            Return Me.IsNull(Me._tableTbHokmBedehiOKosorAll_xsd.GorohColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGorohNull()
            Me(Me._tableTbHokmBedehiOKosorAll_xsd.GorohColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPayeNull() As Boolean
            Return Me.IsNull(Me._tableTbHokmBedehiOKosorAll_xsd.PayeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPayeNull()
            Me(Me._tableTbHokmBedehiOKosorAll_xsd.PayeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMabnaNull() As Boolean
            Return Me.IsNull(Me._tableTbHokmBedehiOKosorAll_xsd.MabnaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMabnaNull()
            Me(Me._tableTbHokmBedehiOKosorAll_xsd.MabnaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbHBedehiKosorNull() As Boolean
            Return Me.IsNull(Me._tableTbHokmBedehiOKosorAll_xsd.ID_TbHBedehiKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbHBedehiKosorNull()
            Me(Me._tableTbHokmBedehiOKosorAll_xsd.ID_TbHBedehiKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TBPrsNull() As Boolean
            Return Me.IsNull(Me._tableTbHokmBedehiOKosorAll_xsd.ID_TBPrsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TBPrsNull()
            Me(Me._tableTbHokmBedehiOKosorAll_xsd.ID_TBPrsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbHokmsNull() As Boolean
            Return Me.IsNull(Me._tableTbHokmBedehiOKosorAll_xsd.ID_TbHokmsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbHokmsNull()
            Me(Me._tableTbHokmBedehiOKosorAll_xsd.ID_TbHokmsColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class _TbHokmBedehiOKosorAll_xsdRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As _TbHokmBedehiOKosorAll_xsdRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As _TbHokmBedehiOKosorAll_xsdRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As _TbHokmBedehiOKosorAll_xsdRow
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
