'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("Ds5803"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class Ds5803
    Inherits Global.System.Data.DataSet
    
    Private tableTBVares As TBVaresDataTable
    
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
            If (Not (ds.Tables("TBVares")) Is Nothing) Then
                MyBase.Tables.Add(New TBVaresDataTable(ds.Tables("TBVares")))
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
    Public ReadOnly Property TBVares() As TBVaresDataTable
        Get
            Return Me.tableTBVares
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
        Dim cln As Ds5803 = CType(MyBase.Clone,Ds5803)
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
            If (Not (ds.Tables("TBVares")) Is Nothing) Then
                MyBase.Tables.Add(New TBVaresDataTable(ds.Tables("TBVares")))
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
        Me.tableTBVares = CType(MyBase.Tables("TBVares"),TBVaresDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTBVares) Is Nothing) Then
                Me.tableTBVares.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "Ds5803"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/Ds5803.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableTBVares = New TBVaresDataTable()
        MyBase.Tables.Add(Me.tableTBVares)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTBVares() As Boolean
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
        Dim ds As Ds5803 = New Ds5803()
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
    
    Public Delegate Sub TBVaresRowChangeEventHandler(ByVal sender As Object, ByVal e As TBVaresRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class TBVaresDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private ColumnID_TbPrs_TbVares As Global.System.Data.DataColumn
        
        Private ColumnID_TbVares As Global.System.Data.DataColumn
        
        Private ColumnName_TbVares As Global.System.Data.DataColumn
        
        Private ColumnFamily_TbVares As Global.System.Data.DataColumn
        
        Private ColumnNfather_TbVares As Global.System.Data.DataColumn
        
        Private ColumnCode_TbVares As Global.System.Data.DataColumn
        
        Private ColumnShSh_TbVares As Global.System.Data.DataColumn
        
        Private ColumnMSodor_TbVares As Global.System.Data.DataColumn
        
        Private ColumnDtBorn_TbVares As Global.System.Data.DataColumn
        
        Private ColumnNesbat_TbVares As Global.System.Data.DataColumn
        
        Private ColumnJens_TbVares As Global.System.Data.DataColumn
        
        Private ColumnDanesh_TbVares As Global.System.Data.DataColumn
        
        Private ColumnBandG_TbVares As Global.System.Data.DataColumn
        
        Private ColumnShHesab_TbVares As Global.System.Data.DataColumn
        
        Private ColumnNbank_TbVares As Global.System.Data.DataColumn
        
        Private ColumnShobe_TbVares As Global.System.Data.DataColumn
        
        Private ColumnCShobe_TbVares As Global.System.Data.DataColumn
        
        Private ColumnShahrestan_TbVares As Global.System.Data.DataColumn
        
        Private ColumnSahm_TbVares As Global.System.Data.DataColumn
        
        Private ColumnID_TbH580 As Global.System.Data.DataColumn
        
        Private columnMsodor_Calrorio_TbVares As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TBVares"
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
        Public ReadOnly Property ID_TbPrs_TbVaresColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnID_TbPrs_TbVares
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_TbVaresColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnID_TbVares
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Name_TbVaresColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnName_TbVares
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Family_TbVaresColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnFamily_TbVares
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Nfather_TbVaresColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnNfather_TbVares
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Code_TbVaresColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnCode_TbVares
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShSh_TbVaresColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnShSh_TbVares
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MSodor_TbVaresColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMSodor_TbVares
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtBorn_TbVaresColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDtBorn_TbVares
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Nesbat_TbVaresColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnNesbat_TbVares
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Jens_TbVaresColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnJens_TbVares
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Danesh_TbVaresColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDanesh_TbVares
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BandG_TbVaresColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnBandG_TbVares
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShHesab_TbVaresColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnShHesab_TbVares
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Nbank_TbVaresColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnNbank_TbVares
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Shobe_TbVaresColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnShobe_TbVares
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CShobe_TbVaresColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnCShobe_TbVares
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Shahrestan_TbVaresColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnShahrestan_TbVares
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sahm_TbVaresColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSahm_TbVares
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_TbH580Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnID_TbH580
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Msodor_Calrorio_TbVaresColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMsodor_Calrorio_TbVares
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TBVaresRow
            Get
                Return CType(Me.Rows(index),TBVaresRow)
            End Get
        End Property
        
        Public Event TBVaresRowChanging As TBVaresRowChangeEventHandler
        
        Public Event TBVaresRowChanged As TBVaresRowChangeEventHandler
        
        Public Event TBVaresRowDeleting As TBVaresRowChangeEventHandler
        
        Public Event TBVaresRowDeleted As TBVaresRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTBVaresRow(ByVal row As TBVaresRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTBVaresRow( _
                    ByVal ID_TbPrs_TbVares As String,  _
                    ByVal ID_TbVares As String,  _
                    ByVal Name_TbVares As String,  _
                    ByVal Family_TbVares As String,  _
                    ByVal Nfather_TbVares As String,  _
                    ByVal Code_TbVares As String,  _
                    ByVal ShSh_TbVares As String,  _
                    ByVal MSodor_TbVares As String,  _
                    ByVal DtBorn_TbVares As String,  _
                    ByVal Nesbat_TbVares As String,  _
                    ByVal Jens_TbVares As String,  _
                    ByVal Danesh_TbVares As String,  _
                    ByVal BandG_TbVares As String,  _
                    ByVal ShHesab_TbVares As String,  _
                    ByVal Nbank_TbVares As String,  _
                    ByVal Shobe_TbVares As String,  _
                    ByVal CShobe_TbVares As String,  _
                    ByVal Shahrestan_TbVares As String,  _
                    ByVal Sahm_TbVares As String,  _
                    ByVal ID_TbH580 As String,  _
                    ByVal Msodor_Calrorio_TbVares As String) As TBVaresRow
            Dim rowTBVaresRow As TBVaresRow = CType(Me.NewRow,TBVaresRow)
            Dim columnValuesArray() As Object = New Object() {ID_TbPrs_TbVares, ID_TbVares, Name_TbVares, Family_TbVares, Nfather_TbVares, Code_TbVares, ShSh_TbVares, MSodor_TbVares, DtBorn_TbVares, Nesbat_TbVares, Jens_TbVares, Danesh_TbVares, BandG_TbVares, ShHesab_TbVares, Nbank_TbVares, Shobe_TbVares, CShobe_TbVares, Shahrestan_TbVares, Sahm_TbVares, ID_TbH580, Msodor_Calrorio_TbVares}
            rowTBVaresRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTBVaresRow)
            Return rowTBVaresRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TBVaresDataTable = CType(MyBase.Clone,TBVaresDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TBVaresDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.ColumnID_TbPrs_TbVares = MyBase.Columns("ID_TbPrs_TbVares")
            Me.ColumnID_TbVares = MyBase.Columns("ID_TbVares")
            Me.ColumnName_TbVares = MyBase.Columns("Name_TbVares")
            Me.ColumnFamily_TbVares = MyBase.Columns("Family_TbVares")
            Me.ColumnNfather_TbVares = MyBase.Columns("Nfather_TbVares")
            Me.ColumnCode_TbVares = MyBase.Columns("Code_TbVares")
            Me.ColumnShSh_TbVares = MyBase.Columns("ShSh_TbVares")
            Me.ColumnMSodor_TbVares = MyBase.Columns("MSodor_TbVares")
            Me.ColumnDtBorn_TbVares = MyBase.Columns("DtBorn_TbVares")
            Me.ColumnNesbat_TbVares = MyBase.Columns("Nesbat_TbVares")
            Me.ColumnJens_TbVares = MyBase.Columns("Jens_TbVares")
            Me.ColumnDanesh_TbVares = MyBase.Columns("Danesh_TbVares")
            Me.ColumnBandG_TbVares = MyBase.Columns("BandG_TbVares")
            Me.ColumnShHesab_TbVares = MyBase.Columns("ShHesab_TbVares")
            Me.ColumnNbank_TbVares = MyBase.Columns("Nbank_TbVares")
            Me.ColumnShobe_TbVares = MyBase.Columns("Shobe_TbVares")
            Me.ColumnCShobe_TbVares = MyBase.Columns("CShobe_TbVares")
            Me.ColumnShahrestan_TbVares = MyBase.Columns("Shahrestan_TbVares")
            Me.ColumnSahm_TbVares = MyBase.Columns("Sahm_TbVares")
            Me.ColumnID_TbH580 = MyBase.Columns("ID_TbH580")
            Me.columnMsodor_Calrorio_TbVares = MyBase.Columns("Msodor_Calrorio_TbVares")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.ColumnID_TbPrs_TbVares = New Global.System.Data.DataColumn("ID_TbPrs_TbVares", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnID_TbPrs_TbVares.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnID_TbPrs_TbVares")
            Me.ColumnID_TbPrs_TbVares.ExtendedProperties.Add("Generator_UserColumnName", "ID_TbPrs_TbVares")
            MyBase.Columns.Add(Me.ColumnID_TbPrs_TbVares)
            Me.ColumnID_TbVares = New Global.System.Data.DataColumn("ID_TbVares", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnID_TbVares.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnID_TbVares")
            Me.ColumnID_TbVares.ExtendedProperties.Add("Generator_UserColumnName", "ID_TbVares")
            MyBase.Columns.Add(Me.ColumnID_TbVares)
            Me.ColumnName_TbVares = New Global.System.Data.DataColumn("Name_TbVares", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnName_TbVares.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnName_TbVares")
            Me.ColumnName_TbVares.ExtendedProperties.Add("Generator_UserColumnName", "Name_TbVares")
            MyBase.Columns.Add(Me.ColumnName_TbVares)
            Me.ColumnFamily_TbVares = New Global.System.Data.DataColumn("Family_TbVares", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFamily_TbVares.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFamily_TbVares")
            Me.ColumnFamily_TbVares.ExtendedProperties.Add("Generator_UserColumnName", "Family_TbVares")
            MyBase.Columns.Add(Me.ColumnFamily_TbVares)
            Me.ColumnNfather_TbVares = New Global.System.Data.DataColumn("Nfather_TbVares", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnNfather_TbVares.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnNfather_TbVares")
            Me.ColumnNfather_TbVares.ExtendedProperties.Add("Generator_UserColumnName", "Nfather_TbVares")
            MyBase.Columns.Add(Me.ColumnNfather_TbVares)
            Me.ColumnCode_TbVares = New Global.System.Data.DataColumn("Code_TbVares", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnCode_TbVares.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnCode_TbVares")
            Me.ColumnCode_TbVares.ExtendedProperties.Add("Generator_UserColumnName", "Code_TbVares")
            MyBase.Columns.Add(Me.ColumnCode_TbVares)
            Me.ColumnShSh_TbVares = New Global.System.Data.DataColumn("ShSh_TbVares", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnShSh_TbVares.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnShSh_TbVares")
            Me.ColumnShSh_TbVares.ExtendedProperties.Add("Generator_UserColumnName", "ShSh_TbVares")
            MyBase.Columns.Add(Me.ColumnShSh_TbVares)
            Me.ColumnMSodor_TbVares = New Global.System.Data.DataColumn("MSodor_TbVares", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMSodor_TbVares.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMSodor_TbVares")
            Me.ColumnMSodor_TbVares.ExtendedProperties.Add("Generator_UserColumnName", "MSodor_TbVares")
            MyBase.Columns.Add(Me.ColumnMSodor_TbVares)
            Me.ColumnDtBorn_TbVares = New Global.System.Data.DataColumn("DtBorn_TbVares", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtBorn_TbVares.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtBorn_TbVares")
            Me.ColumnDtBorn_TbVares.ExtendedProperties.Add("Generator_UserColumnName", "DtBorn_TbVares")
            MyBase.Columns.Add(Me.ColumnDtBorn_TbVares)
            Me.ColumnNesbat_TbVares = New Global.System.Data.DataColumn("Nesbat_TbVares", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnNesbat_TbVares.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnNesbat_TbVares")
            Me.ColumnNesbat_TbVares.ExtendedProperties.Add("Generator_UserColumnName", "Nesbat_TbVares")
            MyBase.Columns.Add(Me.ColumnNesbat_TbVares)
            Me.ColumnJens_TbVares = New Global.System.Data.DataColumn("Jens_TbVares", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnJens_TbVares.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnJens_TbVares")
            Me.ColumnJens_TbVares.ExtendedProperties.Add("Generator_UserColumnName", "Jens_TbVares")
            MyBase.Columns.Add(Me.ColumnJens_TbVares)
            Me.ColumnDanesh_TbVares = New Global.System.Data.DataColumn("Danesh_TbVares", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDanesh_TbVares.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDanesh_TbVares")
            Me.ColumnDanesh_TbVares.ExtendedProperties.Add("Generator_UserColumnName", "Danesh_TbVares")
            MyBase.Columns.Add(Me.ColumnDanesh_TbVares)
            Me.ColumnBandG_TbVares = New Global.System.Data.DataColumn("BandG_TbVares", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnBandG_TbVares.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnBandG_TbVares")
            Me.ColumnBandG_TbVares.ExtendedProperties.Add("Generator_UserColumnName", "BandG_TbVares")
            MyBase.Columns.Add(Me.ColumnBandG_TbVares)
            Me.ColumnShHesab_TbVares = New Global.System.Data.DataColumn("ShHesab_TbVares", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnShHesab_TbVares.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnShHesab_TbVares")
            Me.ColumnShHesab_TbVares.ExtendedProperties.Add("Generator_UserColumnName", "ShHesab_TbVares")
            MyBase.Columns.Add(Me.ColumnShHesab_TbVares)
            Me.ColumnNbank_TbVares = New Global.System.Data.DataColumn("Nbank_TbVares", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnNbank_TbVares.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnNbank_TbVares")
            Me.ColumnNbank_TbVares.ExtendedProperties.Add("Generator_UserColumnName", "Nbank_TbVares")
            MyBase.Columns.Add(Me.ColumnNbank_TbVares)
            Me.ColumnShobe_TbVares = New Global.System.Data.DataColumn("Shobe_TbVares", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnShobe_TbVares.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnShobe_TbVares")
            Me.ColumnShobe_TbVares.ExtendedProperties.Add("Generator_UserColumnName", "Shobe_TbVares")
            MyBase.Columns.Add(Me.ColumnShobe_TbVares)
            Me.ColumnCShobe_TbVares = New Global.System.Data.DataColumn("CShobe_TbVares", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnCShobe_TbVares.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnCShobe_TbVares")
            Me.ColumnCShobe_TbVares.ExtendedProperties.Add("Generator_UserColumnName", "CShobe_TbVares")
            MyBase.Columns.Add(Me.ColumnCShobe_TbVares)
            Me.ColumnShahrestan_TbVares = New Global.System.Data.DataColumn("Shahrestan_TbVares", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnShahrestan_TbVares.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnShahrestan_TbVares")
            Me.ColumnShahrestan_TbVares.ExtendedProperties.Add("Generator_UserColumnName", "Shahrestan_TbVares")
            MyBase.Columns.Add(Me.ColumnShahrestan_TbVares)
            Me.ColumnSahm_TbVares = New Global.System.Data.DataColumn("Sahm_TbVares", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSahm_TbVares.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSahm_TbVares")
            Me.ColumnSahm_TbVares.ExtendedProperties.Add("Generator_UserColumnName", "Sahm_TbVares")
            MyBase.Columns.Add(Me.ColumnSahm_TbVares)
            Me.ColumnID_TbH580 = New Global.System.Data.DataColumn("ID_TbH580", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnID_TbH580.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnID_TbH580")
            Me.ColumnID_TbH580.ExtendedProperties.Add("Generator_UserColumnName", "ID_TbH580")
            MyBase.Columns.Add(Me.ColumnID_TbH580)
            Me.columnMsodor_Calrorio_TbVares = New Global.System.Data.DataColumn("Msodor_Calrorio_TbVares", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMsodor_Calrorio_TbVares)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTBVaresRow() As TBVaresRow
            Return CType(Me.NewRow,TBVaresRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TBVaresRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TBVaresRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TBVaresRowChangedEvent) Is Nothing) Then
                RaiseEvent TBVaresRowChanged(Me, New TBVaresRowChangeEvent(CType(e.Row,TBVaresRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TBVaresRowChangingEvent) Is Nothing) Then
                RaiseEvent TBVaresRowChanging(Me, New TBVaresRowChangeEvent(CType(e.Row,TBVaresRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TBVaresRowDeletedEvent) Is Nothing) Then
                RaiseEvent TBVaresRowDeleted(Me, New TBVaresRowChangeEvent(CType(e.Row,TBVaresRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TBVaresRowDeletingEvent) Is Nothing) Then
                RaiseEvent TBVaresRowDeleting(Me, New TBVaresRowChangeEvent(CType(e.Row,TBVaresRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTBVaresRow(ByVal row As TBVaresRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As Ds5803 = New Ds5803()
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
            attribute2.FixedValue = "TBVaresDataTable"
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
    Public Class TBVaresRow
        Inherits Global.System.Data.DataRow
        
        Private tableTBVares As TBVaresDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTBVares = CType(Me.Table,TBVaresDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbPrs_TbVares() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBVares.ID_TbPrs_TbVaresColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbPrs_TbVares' in table 'TBVares' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBVares.ID_TbPrs_TbVaresColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbVares() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBVares.ID_TbVaresColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbVares' in table 'TBVares' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBVares.ID_TbVaresColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name_TbVares() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBVares.Name_TbVaresColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name_TbVares' in table 'TBVares' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBVares.Name_TbVaresColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Family_TbVares() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBVares.Family_TbVaresColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Family_TbVares' in table 'TBVares' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBVares.Family_TbVaresColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Nfather_TbVares() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBVares.Nfather_TbVaresColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nfather_TbVares' in table 'TBVares' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBVares.Nfather_TbVaresColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Code_TbVares() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBVares.Code_TbVaresColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Code_TbVares' in table 'TBVares' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBVares.Code_TbVaresColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShSh_TbVares() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBVares.ShSh_TbVaresColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShSh_TbVares' in table 'TBVares' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBVares.ShSh_TbVaresColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MSodor_TbVares() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBVares.MSodor_TbVaresColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MSodor_TbVares' in table 'TBVares' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBVares.MSodor_TbVaresColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtBorn_TbVares() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBVares.DtBorn_TbVaresColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtBorn_TbVares' in table 'TBVares' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBVares.DtBorn_TbVaresColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Nesbat_TbVares() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBVares.Nesbat_TbVaresColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nesbat_TbVares' in table 'TBVares' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBVares.Nesbat_TbVaresColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Jens_TbVares() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBVares.Jens_TbVaresColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Jens_TbVares' in table 'TBVares' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBVares.Jens_TbVaresColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Danesh_TbVares() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBVares.Danesh_TbVaresColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Danesh_TbVares' in table 'TBVares' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBVares.Danesh_TbVaresColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BandG_TbVares() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBVares.BandG_TbVaresColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BandG_TbVares' in table 'TBVares' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBVares.BandG_TbVaresColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShHesab_TbVares() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBVares.ShHesab_TbVaresColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShHesab_TbVares' in table 'TBVares' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBVares.ShHesab_TbVaresColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Nbank_TbVares() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBVares.Nbank_TbVaresColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nbank_TbVares' in table 'TBVares' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBVares.Nbank_TbVaresColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Shobe_TbVares() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBVares.Shobe_TbVaresColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Shobe_TbVares' in table 'TBVares' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBVares.Shobe_TbVaresColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CShobe_TbVares() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBVares.CShobe_TbVaresColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CShobe_TbVares' in table 'TBVares' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBVares.CShobe_TbVaresColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Shahrestan_TbVares() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBVares.Shahrestan_TbVaresColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Shahrestan_TbVares' in table 'TBVares' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBVares.Shahrestan_TbVaresColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sahm_TbVares() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBVares.Sahm_TbVaresColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sahm_TbVares' in table 'TBVares' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBVares.Sahm_TbVaresColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbH580() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBVares.ID_TbH580Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbH580' in table 'TBVares' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBVares.ID_TbH580Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Msodor_Calrorio_TbVares() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBVares.Msodor_Calrorio_TbVaresColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Msodor_Calrorio_TbVares' in table 'TBVares' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBVares.Msodor_Calrorio_TbVaresColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbPrs_TbVaresNull() As Boolean
            Return Me.IsNull(Me.tableTBVares.ID_TbPrs_TbVaresColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbPrs_TbVaresNull()
            Me(Me.tableTBVares.ID_TbPrs_TbVaresColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbVaresNull() As Boolean
            Return Me.IsNull(Me.tableTBVares.ID_TbVaresColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbVaresNull()
            Me(Me.tableTBVares.ID_TbVaresColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsName_TbVaresNull() As Boolean
            Return Me.IsNull(Me.tableTBVares.Name_TbVaresColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetName_TbVaresNull()
            Me(Me.tableTBVares.Name_TbVaresColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFamily_TbVaresNull() As Boolean
            Return Me.IsNull(Me.tableTBVares.Family_TbVaresColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFamily_TbVaresNull()
            Me(Me.tableTBVares.Family_TbVaresColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNfather_TbVaresNull() As Boolean
            Return Me.IsNull(Me.tableTBVares.Nfather_TbVaresColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNfather_TbVaresNull()
            Me(Me.tableTBVares.Nfather_TbVaresColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCode_TbVaresNull() As Boolean
            Return Me.IsNull(Me.tableTBVares.Code_TbVaresColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCode_TbVaresNull()
            Me(Me.tableTBVares.Code_TbVaresColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShSh_TbVaresNull() As Boolean
            Return Me.IsNull(Me.tableTBVares.ShSh_TbVaresColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShSh_TbVaresNull()
            Me(Me.tableTBVares.ShSh_TbVaresColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMSodor_TbVaresNull() As Boolean
            Return Me.IsNull(Me.tableTBVares.MSodor_TbVaresColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMSodor_TbVaresNull()
            Me(Me.tableTBVares.MSodor_TbVaresColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtBorn_TbVaresNull() As Boolean
            Return Me.IsNull(Me.tableTBVares.DtBorn_TbVaresColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtBorn_TbVaresNull()
            Me(Me.tableTBVares.DtBorn_TbVaresColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNesbat_TbVaresNull() As Boolean
            Return Me.IsNull(Me.tableTBVares.Nesbat_TbVaresColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNesbat_TbVaresNull()
            Me(Me.tableTBVares.Nesbat_TbVaresColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsJens_TbVaresNull() As Boolean
            Return Me.IsNull(Me.tableTBVares.Jens_TbVaresColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetJens_TbVaresNull()
            Me(Me.tableTBVares.Jens_TbVaresColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDanesh_TbVaresNull() As Boolean
            Return Me.IsNull(Me.tableTBVares.Danesh_TbVaresColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDanesh_TbVaresNull()
            Me(Me.tableTBVares.Danesh_TbVaresColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBandG_TbVaresNull() As Boolean
            Return Me.IsNull(Me.tableTBVares.BandG_TbVaresColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBandG_TbVaresNull()
            Me(Me.tableTBVares.BandG_TbVaresColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShHesab_TbVaresNull() As Boolean
            Return Me.IsNull(Me.tableTBVares.ShHesab_TbVaresColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShHesab_TbVaresNull()
            Me(Me.tableTBVares.ShHesab_TbVaresColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNbank_TbVaresNull() As Boolean
            Return Me.IsNull(Me.tableTBVares.Nbank_TbVaresColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNbank_TbVaresNull()
            Me(Me.tableTBVares.Nbank_TbVaresColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShobe_TbVaresNull() As Boolean
            Return Me.IsNull(Me.tableTBVares.Shobe_TbVaresColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShobe_TbVaresNull()
            Me(Me.tableTBVares.Shobe_TbVaresColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCShobe_TbVaresNull() As Boolean
            Return Me.IsNull(Me.tableTBVares.CShobe_TbVaresColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCShobe_TbVaresNull()
            Me(Me.tableTBVares.CShobe_TbVaresColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShahrestan_TbVaresNull() As Boolean
            Return Me.IsNull(Me.tableTBVares.Shahrestan_TbVaresColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShahrestan_TbVaresNull()
            Me(Me.tableTBVares.Shahrestan_TbVaresColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSahm_TbVaresNull() As Boolean
            Return Me.IsNull(Me.tableTBVares.Sahm_TbVaresColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSahm_TbVaresNull()
            Me(Me.tableTBVares.Sahm_TbVaresColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbH580Null() As Boolean
            Return Me.IsNull(Me.tableTBVares.ID_TbH580Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbH580Null()
            Me(Me.tableTBVares.ID_TbH580Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMsodor_Calrorio_TbVaresNull() As Boolean
            Return Me.IsNull(Me.tableTBVares.Msodor_Calrorio_TbVaresColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMsodor_Calrorio_TbVaresNull()
            Me(Me.tableTBVares.Msodor_Calrorio_TbVaresColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TBVaresRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TBVaresRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TBVaresRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As TBVaresRow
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
