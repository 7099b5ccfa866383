'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DsMoafiatAzKosor"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class DsMoafiatAzKosor
    Inherits Global.System.Data.DataSet
    
    Private tableTBHDsMoafiatAzKosor As TBHDsMoafiatAzKosorDataTable
    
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
            If (Not (ds.Tables("TBHDsMoafiatAzKosor")) Is Nothing) Then
                MyBase.Tables.Add(New TBHDsMoafiatAzKosorDataTable(ds.Tables("TBHDsMoafiatAzKosor")))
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
    Public ReadOnly Property TBHDsMoafiatAzKosor() As TBHDsMoafiatAzKosorDataTable
        Get
            Return Me.tableTBHDsMoafiatAzKosor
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
        Dim cln As DsMoafiatAzKosor = CType(MyBase.Clone,DsMoafiatAzKosor)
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
            If (Not (ds.Tables("TBHDsMoafiatAzKosor")) Is Nothing) Then
                MyBase.Tables.Add(New TBHDsMoafiatAzKosorDataTable(ds.Tables("TBHDsMoafiatAzKosor")))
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
        Me.tableTBHDsMoafiatAzKosor = CType(MyBase.Tables("TBHDsMoafiatAzKosor"),TBHDsMoafiatAzKosorDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTBHDsMoafiatAzKosor) Is Nothing) Then
                Me.tableTBHDsMoafiatAzKosor.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DsMoafiatAzKosor"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DsMoafiatAzKosor.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableTBHDsMoafiatAzKosor = New TBHDsMoafiatAzKosorDataTable()
        MyBase.Tables.Add(Me.tableTBHDsMoafiatAzKosor)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTBHDsMoafiatAzKosor() As Boolean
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
        Dim ds As DsMoafiatAzKosor = New DsMoafiatAzKosor()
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class TBHDsMoafiatAzKosorDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private ColumnFamily As Global.System.Data.DataColumn
        
        Private ColumnCode As Global.System.Data.DataColumn
        
        Private ColumnName As Global.System.Data.DataColumn
        
        Private ColumnNFather As Global.System.Data.DataColumn
        
        Private ColumnCMeli As Global.System.Data.DataColumn
        
        Private ColumnShSh As Global.System.Data.DataColumn
        
        Private ColumnDtBorn As Global.System.Data.DataColumn
        
        Private ColumnMSodor As Global.System.Data.DataColumn
        
        Private ColumnJensiat As Global.System.Data.DataColumn
        
        Private ColumndtEstekhdam As Global.System.Data.DataColumn
        
        Private ColumnId_TbPrs As Global.System.Data.DataColumn
        
        Private columnShMostakhdem As Global.System.Data.DataColumn
        
        Private columnMBorn As Global.System.Data.DataColumn
        
        Private columnStatus_Taahol As Global.System.Data.DataColumn
        
        Private columnTypeEstekhdam As Global.System.Data.DataColumn
        
        Private columnID_TbHMoafiatAzKosor As Global.System.Data.DataColumn
        
        Private columnSn_TbHMoafiatAzKosor As Global.System.Data.DataColumn
        
        Private columnDt_TbHMoafiatAzKosor As Global.System.Data.DataColumn
        
        Private columnDtSodor_TbHMoafiatAzKosor As Global.System.Data.DataColumn
        
        Private columnDtEjra_TbHMoafiatAzKosor As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TBHDsMoafiatAzKosor"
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
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnName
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
        Public ReadOnly Property DtBornColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDtBorn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MSodorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMSodor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property JensiatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnJensiat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dtEstekhdamColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumndtEstekhdam
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Id_TbPrsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnId_TbPrs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShMostakhdemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShMostakhdem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MBornColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMBorn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Status_TaaholColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus_Taahol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TypeEstekhdamColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTypeEstekhdam
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_TbHMoafiatAzKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_TbHMoafiatAzKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sn_TbHMoafiatAzKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSn_TbHMoafiatAzKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dt_TbHMoafiatAzKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDt_TbHMoafiatAzKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtSodor_TbHMoafiatAzKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDtSodor_TbHMoafiatAzKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtEjra_TbHMoafiatAzKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDtEjra_TbHMoafiatAzKosor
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TBHDsMoafiatAzKosorRow
            Get
                Return CType(Me.Rows(index),TBHDsMoafiatAzKosorRow)
            End Get
        End Property
        
        Public Event TBHDsMoafiatAzKosorRowChanging As TBHDsMoafiatAzKosorRowChangeEventHandler
        
        Public Event TBHDsMoafiatAzKosorRowChanged As TBHDsMoafiatAzKosorRowChangeEventHandler
        
        Public Event TBHDsMoafiatAzKosorRowDeleting As TBHDsMoafiatAzKosorRowChangeEventHandler
        
        Public Event TBHDsMoafiatAzKosorRowDeleted As TBHDsMoafiatAzKosorRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTBHDsMoafiatAzKosorRow(ByVal row As TBHDsMoafiatAzKosorRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTBHDsMoafiatAzKosorRow( _
                    ByVal Family As String,  _
                    ByVal Code As String,  _
                    ByVal Name As String,  _
                    ByVal NFather As String,  _
                    ByVal CMeli As String,  _
                    ByVal ShSh As String,  _
                    ByVal DtBorn As String,  _
                    ByVal MSodor As String,  _
                    ByVal Jensiat As String,  _
                    ByVal dtEstekhdam As String,  _
                    ByVal Id_TbPrs As String,  _
                    ByVal ShMostakhdem As String,  _
                    ByVal MBorn As String,  _
                    ByVal Status_Taahol As String,  _
                    ByVal TypeEstekhdam As String,  _
                    ByVal ID_TbHMoafiatAzKosor As String,  _
                    ByVal Sn_TbHMoafiatAzKosor As String,  _
                    ByVal Dt_TbHMoafiatAzKosor As String,  _
                    ByVal DtSodor_TbHMoafiatAzKosor As String,  _
                    ByVal DtEjra_TbHMoafiatAzKosor As String) As TBHDsMoafiatAzKosorRow
            Dim rowTBHDsMoafiatAzKosorRow As TBHDsMoafiatAzKosorRow = CType(Me.NewRow,TBHDsMoafiatAzKosorRow)
            Dim columnValuesArray() As Object = New Object() {Family, Code, Name, NFather, CMeli, ShSh, DtBorn, MSodor, Jensiat, dtEstekhdam, Id_TbPrs, ShMostakhdem, MBorn, Status_Taahol, TypeEstekhdam, ID_TbHMoafiatAzKosor, Sn_TbHMoafiatAzKosor, Dt_TbHMoafiatAzKosor, DtSodor_TbHMoafiatAzKosor, DtEjra_TbHMoafiatAzKosor}
            rowTBHDsMoafiatAzKosorRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTBHDsMoafiatAzKosorRow)
            Return rowTBHDsMoafiatAzKosorRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TBHDsMoafiatAzKosorDataTable = CType(MyBase.Clone,TBHDsMoafiatAzKosorDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TBHDsMoafiatAzKosorDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.ColumnFamily = MyBase.Columns("Family")
            Me.ColumnCode = MyBase.Columns("Code")
            Me.ColumnName = MyBase.Columns("Name")
            Me.ColumnNFather = MyBase.Columns("NFather")
            Me.ColumnCMeli = MyBase.Columns("CMeli")
            Me.ColumnShSh = MyBase.Columns("ShSh")
            Me.ColumnDtBorn = MyBase.Columns("DtBorn")
            Me.ColumnMSodor = MyBase.Columns("MSodor")
            Me.ColumnJensiat = MyBase.Columns("Jensiat")
            Me.ColumndtEstekhdam = MyBase.Columns("dtEstekhdam")
            Me.ColumnId_TbPrs = MyBase.Columns("Id_TbPrs")
            Me.columnShMostakhdem = MyBase.Columns("ShMostakhdem")
            Me.columnMBorn = MyBase.Columns("MBorn")
            Me.columnStatus_Taahol = MyBase.Columns("Status_Taahol")
            Me.columnTypeEstekhdam = MyBase.Columns("TypeEstekhdam")
            Me.columnID_TbHMoafiatAzKosor = MyBase.Columns("ID_TbHMoafiatAzKosor")
            Me.columnSn_TbHMoafiatAzKosor = MyBase.Columns("Sn_TbHMoafiatAzKosor")
            Me.columnDt_TbHMoafiatAzKosor = MyBase.Columns("Dt_TbHMoafiatAzKosor")
            Me.columnDtSodor_TbHMoafiatAzKosor = MyBase.Columns("DtSodor_TbHMoafiatAzKosor")
            Me.columnDtEjra_TbHMoafiatAzKosor = MyBase.Columns("DtEjra_TbHMoafiatAzKosor")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.ColumnFamily = New Global.System.Data.DataColumn("Family", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFamily.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFamily")
            Me.ColumnFamily.ExtendedProperties.Add("Generator_UserColumnName", "Family")
            MyBase.Columns.Add(Me.ColumnFamily)
            Me.ColumnCode = New Global.System.Data.DataColumn("Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnCode.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnCode")
            Me.ColumnCode.ExtendedProperties.Add("Generator_UserColumnName", "Code")
            MyBase.Columns.Add(Me.ColumnCode)
            Me.ColumnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnName.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnName")
            Me.ColumnName.ExtendedProperties.Add("Generator_UserColumnName", "Name")
            MyBase.Columns.Add(Me.ColumnName)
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
            Me.ColumnDtBorn = New Global.System.Data.DataColumn("DtBorn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtBorn.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtBorn")
            Me.ColumnDtBorn.ExtendedProperties.Add("Generator_UserColumnName", "DtBorn")
            MyBase.Columns.Add(Me.ColumnDtBorn)
            Me.ColumnMSodor = New Global.System.Data.DataColumn("MSodor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMSodor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMSodor")
            Me.ColumnMSodor.ExtendedProperties.Add("Generator_UserColumnName", "MSodor")
            MyBase.Columns.Add(Me.ColumnMSodor)
            Me.ColumnJensiat = New Global.System.Data.DataColumn("Jensiat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnJensiat.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnJensiat")
            Me.ColumnJensiat.ExtendedProperties.Add("Generator_UserColumnName", "Jensiat")
            MyBase.Columns.Add(Me.ColumnJensiat)
            Me.ColumndtEstekhdam = New Global.System.Data.DataColumn("dtEstekhdam", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumndtEstekhdam.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumndtEstekhdam")
            Me.ColumndtEstekhdam.ExtendedProperties.Add("Generator_UserColumnName", "dtEstekhdam")
            MyBase.Columns.Add(Me.ColumndtEstekhdam)
            Me.ColumnId_TbPrs = New Global.System.Data.DataColumn("Id_TbPrs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnId_TbPrs.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnId_TbPrs")
            Me.ColumnId_TbPrs.ExtendedProperties.Add("Generator_UserColumnName", "Id_TbPrs")
            MyBase.Columns.Add(Me.ColumnId_TbPrs)
            Me.columnShMostakhdem = New Global.System.Data.DataColumn("ShMostakhdem", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShMostakhdem)
            Me.columnMBorn = New Global.System.Data.DataColumn("MBorn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMBorn)
            Me.columnStatus_Taahol = New Global.System.Data.DataColumn("Status_Taahol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus_Taahol)
            Me.columnTypeEstekhdam = New Global.System.Data.DataColumn("TypeEstekhdam", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTypeEstekhdam)
            Me.columnID_TbHMoafiatAzKosor = New Global.System.Data.DataColumn("ID_TbHMoafiatAzKosor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_TbHMoafiatAzKosor)
            Me.columnSn_TbHMoafiatAzKosor = New Global.System.Data.DataColumn("Sn_TbHMoafiatAzKosor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSn_TbHMoafiatAzKosor)
            Me.columnDt_TbHMoafiatAzKosor = New Global.System.Data.DataColumn("Dt_TbHMoafiatAzKosor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDt_TbHMoafiatAzKosor)
            Me.columnDtSodor_TbHMoafiatAzKosor = New Global.System.Data.DataColumn("DtSodor_TbHMoafiatAzKosor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDtSodor_TbHMoafiatAzKosor)
            Me.columnDtEjra_TbHMoafiatAzKosor = New Global.System.Data.DataColumn("DtEjra_TbHMoafiatAzKosor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDtEjra_TbHMoafiatAzKosor)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTBHDsMoafiatAzKosorRow() As TBHDsMoafiatAzKosorRow
            Return CType(Me.NewRow,TBHDsMoafiatAzKosorRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TBHDsMoafiatAzKosorRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TBHDsMoafiatAzKosorRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TBHDsMoafiatAzKosorRowChangedEvent) Is Nothing) Then
                RaiseEvent TBHDsMoafiatAzKosorRowChanged(Me, New TBHDsMoafiatAzKosorRowChangeEvent(CType(e.Row,TBHDsMoafiatAzKosorRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TBHDsMoafiatAzKosorRowChangingEvent) Is Nothing) Then
                RaiseEvent TBHDsMoafiatAzKosorRowChanging(Me, New TBHDsMoafiatAzKosorRowChangeEvent(CType(e.Row,TBHDsMoafiatAzKosorRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TBHDsMoafiatAzKosorRowDeletedEvent) Is Nothing) Then
                RaiseEvent TBHDsMoafiatAzKosorRowDeleted(Me, New TBHDsMoafiatAzKosorRowChangeEvent(CType(e.Row,TBHDsMoafiatAzKosorRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TBHDsMoafiatAzKosorRowDeletingEvent) Is Nothing) Then
                RaiseEvent TBHDsMoafiatAzKosorRowDeleting(Me, New TBHDsMoafiatAzKosorRowChangeEvent(CType(e.Row,TBHDsMoafiatAzKosorRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTBHDsMoafiatAzKosorRow(ByVal row As TBHDsMoafiatAzKosorRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DsMoafiatAzKosor = New DsMoafiatAzKosor()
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
            attribute2.FixedValue = "TBHDsMoafiatAzKosorDataTable"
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
    Public Class TBHDsMoafiatAzKosorRow
        Inherits Global.System.Data.DataRow
        
        Private tableTBHDsMoafiatAzKosor As TBHDsMoafiatAzKosorDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTBHDsMoafiatAzKosor = CType(Me.Table,TBHDsMoafiatAzKosorDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Family() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBHDsMoafiatAzKosor.FamilyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Family' in table 'TBHDsMoafiatAzKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBHDsMoafiatAzKosor.FamilyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Code() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBHDsMoafiatAzKosor.CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Code' in table 'TBHDsMoafiatAzKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBHDsMoafiatAzKosor.CodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBHDsMoafiatAzKosor.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'TBHDsMoafiatAzKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBHDsMoafiatAzKosor.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NFather() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBHDsMoafiatAzKosor.NFatherColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NFather' in table 'TBHDsMoafiatAzKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBHDsMoafiatAzKosor.NFatherColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CMeli() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBHDsMoafiatAzKosor.CMeliColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CMeli' in table 'TBHDsMoafiatAzKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBHDsMoafiatAzKosor.CMeliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShSh() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBHDsMoafiatAzKosor.ShShColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShSh' in table 'TBHDsMoafiatAzKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBHDsMoafiatAzKosor.ShShColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtBorn() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBHDsMoafiatAzKosor.DtBornColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtBorn' in table 'TBHDsMoafiatAzKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBHDsMoafiatAzKosor.DtBornColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MSodor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBHDsMoafiatAzKosor.MSodorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MSodor' in table 'TBHDsMoafiatAzKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBHDsMoafiatAzKosor.MSodorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Jensiat() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBHDsMoafiatAzKosor.JensiatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Jensiat' in table 'TBHDsMoafiatAzKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBHDsMoafiatAzKosor.JensiatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dtEstekhdam() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBHDsMoafiatAzKosor.dtEstekhdamColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dtEstekhdam' in table 'TBHDsMoafiatAzKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBHDsMoafiatAzKosor.dtEstekhdamColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Id_TbPrs() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBHDsMoafiatAzKosor.Id_TbPrsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Id_TbPrs' in table 'TBHDsMoafiatAzKosor' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBHDsMoafiatAzKosor.Id_TbPrsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShMostakhdem() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBHDsMoafiatAzKosor.ShMostakhdemColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShMostakhdem' in table 'TBHDsMoafiatAzKosor' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBHDsMoafiatAzKosor.ShMostakhdemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MBorn() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBHDsMoafiatAzKosor.MBornColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MBorn' in table 'TBHDsMoafiatAzKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBHDsMoafiatAzKosor.MBornColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Status_Taahol() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBHDsMoafiatAzKosor.Status_TaaholColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status_Taahol' in table 'TBHDsMoafiatAzKosor' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBHDsMoafiatAzKosor.Status_TaaholColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TypeEstekhdam() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBHDsMoafiatAzKosor.TypeEstekhdamColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TypeEstekhdam' in table 'TBHDsMoafiatAzKosor' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBHDsMoafiatAzKosor.TypeEstekhdamColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbHMoafiatAzKosor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBHDsMoafiatAzKosor.ID_TbHMoafiatAzKosorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbHMoafiatAzKosor' in table 'TBHDsMoafiatAzKosor'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBHDsMoafiatAzKosor.ID_TbHMoafiatAzKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sn_TbHMoafiatAzKosor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBHDsMoafiatAzKosor.Sn_TbHMoafiatAzKosorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sn_TbHMoafiatAzKosor' in table 'TBHDsMoafiatAzKosor'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBHDsMoafiatAzKosor.Sn_TbHMoafiatAzKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dt_TbHMoafiatAzKosor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBHDsMoafiatAzKosor.Dt_TbHMoafiatAzKosorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dt_TbHMoafiatAzKosor' in table 'TBHDsMoafiatAzKosor'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBHDsMoafiatAzKosor.Dt_TbHMoafiatAzKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtSodor_TbHMoafiatAzKosor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBHDsMoafiatAzKosor.DtSodor_TbHMoafiatAzKosorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtSodor_TbHMoafiatAzKosor' in table 'TBHDsMoafiatAzKos"& _ 
                            "or' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBHDsMoafiatAzKosor.DtSodor_TbHMoafiatAzKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtEjra_TbHMoafiatAzKosor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBHDsMoafiatAzKosor.DtEjra_TbHMoafiatAzKosorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtEjra_TbHMoafiatAzKosor' in table 'TBHDsMoafiatAzKoso"& _ 
                            "r' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBHDsMoafiatAzKosor.DtEjra_TbHMoafiatAzKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFamilyNull() As Boolean
            Return Me.IsNull(Me.tableTBHDsMoafiatAzKosor.FamilyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFamilyNull()
            Me(Me.tableTBHDsMoafiatAzKosor.FamilyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodeNull() As Boolean
            Return Me.IsNull(Me.tableTBHDsMoafiatAzKosor.CodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodeNull()
            Me(Me.tableTBHDsMoafiatAzKosor.CodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableTBHDsMoafiatAzKosor.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableTBHDsMoafiatAzKosor.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNFatherNull() As Boolean
            Return Me.IsNull(Me.tableTBHDsMoafiatAzKosor.NFatherColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNFatherNull()
            Me(Me.tableTBHDsMoafiatAzKosor.NFatherColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCMeliNull() As Boolean
            Return Me.IsNull(Me.tableTBHDsMoafiatAzKosor.CMeliColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCMeliNull()
            Me(Me.tableTBHDsMoafiatAzKosor.CMeliColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShShNull() As Boolean
            Return Me.IsNull(Me.tableTBHDsMoafiatAzKosor.ShShColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShShNull()
            Me(Me.tableTBHDsMoafiatAzKosor.ShShColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtBornNull() As Boolean
            Return Me.IsNull(Me.tableTBHDsMoafiatAzKosor.DtBornColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtBornNull()
            Me(Me.tableTBHDsMoafiatAzKosor.DtBornColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMSodorNull() As Boolean
            Return Me.IsNull(Me.tableTBHDsMoafiatAzKosor.MSodorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMSodorNull()
            Me(Me.tableTBHDsMoafiatAzKosor.MSodorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsJensiatNull() As Boolean
            Return Me.IsNull(Me.tableTBHDsMoafiatAzKosor.JensiatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetJensiatNull()
            Me(Me.tableTBHDsMoafiatAzKosor.JensiatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdtEstekhdamNull() As Boolean
            Return Me.IsNull(Me.tableTBHDsMoafiatAzKosor.dtEstekhdamColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdtEstekhdamNull()
            Me(Me.tableTBHDsMoafiatAzKosor.dtEstekhdamColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsId_TbPrsNull() As Boolean
            Return Me.IsNull(Me.tableTBHDsMoafiatAzKosor.Id_TbPrsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetId_TbPrsNull()
            Me(Me.tableTBHDsMoafiatAzKosor.Id_TbPrsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShMostakhdemNull() As Boolean
            Return Me.IsNull(Me.tableTBHDsMoafiatAzKosor.ShMostakhdemColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShMostakhdemNull()
            Me(Me.tableTBHDsMoafiatAzKosor.ShMostakhdemColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMBornNull() As Boolean
            Return Me.IsNull(Me.tableTBHDsMoafiatAzKosor.MBornColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMBornNull()
            Me(Me.tableTBHDsMoafiatAzKosor.MBornColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStatus_TaaholNull() As Boolean
            Return Me.IsNull(Me.tableTBHDsMoafiatAzKosor.Status_TaaholColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStatus_TaaholNull()
            Me(Me.tableTBHDsMoafiatAzKosor.Status_TaaholColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeEstekhdamNull() As Boolean
            Return Me.IsNull(Me.tableTBHDsMoafiatAzKosor.TypeEstekhdamColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeEstekhdamNull()
            Me(Me.tableTBHDsMoafiatAzKosor.TypeEstekhdamColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbHMoafiatAzKosorNull() As Boolean
            Return Me.IsNull(Me.tableTBHDsMoafiatAzKosor.ID_TbHMoafiatAzKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbHMoafiatAzKosorNull()
            Me(Me.tableTBHDsMoafiatAzKosor.ID_TbHMoafiatAzKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSn_TbHMoafiatAzKosorNull() As Boolean
            Return Me.IsNull(Me.tableTBHDsMoafiatAzKosor.Sn_TbHMoafiatAzKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSn_TbHMoafiatAzKosorNull()
            Me(Me.tableTBHDsMoafiatAzKosor.Sn_TbHMoafiatAzKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDt_TbHMoafiatAzKosorNull() As Boolean
            Return Me.IsNull(Me.tableTBHDsMoafiatAzKosor.Dt_TbHMoafiatAzKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDt_TbHMoafiatAzKosorNull()
            Me(Me.tableTBHDsMoafiatAzKosor.Dt_TbHMoafiatAzKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtSodor_TbHMoafiatAzKosorNull() As Boolean
            Return Me.IsNull(Me.tableTBHDsMoafiatAzKosor.DtSodor_TbHMoafiatAzKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtSodor_TbHMoafiatAzKosorNull()
            Me(Me.tableTBHDsMoafiatAzKosor.DtSodor_TbHMoafiatAzKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtEjra_TbHMoafiatAzKosorNull() As Boolean
            Return Me.IsNull(Me.tableTBHDsMoafiatAzKosor.DtEjra_TbHMoafiatAzKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtEjra_TbHMoafiatAzKosorNull()
            Me(Me.tableTBHDsMoafiatAzKosor.DtEjra_TbHMoafiatAzKosorColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TBHDsMoafiatAzKosorRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TBHDsMoafiatAzKosorRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TBHDsMoafiatAzKosorRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As TBHDsMoafiatAzKosorRow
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
    
    Public Delegate Sub TBHDsMoafiatAzKosorRowChangeEventHandler(ByVal sender As Object, ByVal e As TBHDsMoafiatAzKosorRowChangeEvent)
End Class
