'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DSReportOne"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class DSReportOne
    Inherits Global.System.Data.DataSet
    
    Private tableTbReportOne As TbReportOneDataTable
    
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
            If (Not (ds.Tables("TbReportOne")) Is Nothing) Then
                MyBase.Tables.Add(New TbReportOneDataTable(ds.Tables("TbReportOne")))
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
    Public ReadOnly Property TbReportOne() As TbReportOneDataTable
        Get
            Return Me.tableTbReportOne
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
        Dim cln As DSReportOne = CType(MyBase.Clone,DSReportOne)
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
            If (Not (ds.Tables("TbReportOne")) Is Nothing) Then
                MyBase.Tables.Add(New TbReportOneDataTable(ds.Tables("TbReportOne")))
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
        Me.tableTbReportOne = CType(MyBase.Tables("TbReportOne"),TbReportOneDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTbReportOne) Is Nothing) Then
                Me.tableTbReportOne.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DSReportOne"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSReportOne.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableTbReportOne = New TbReportOneDataTable()
        MyBase.Tables.Add(Me.tableTbReportOne)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTbReportOne() As Boolean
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
        Dim ds As DSReportOne = New DSReportOne()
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
    
    Public Delegate Sub TbReportOneRowChangeEventHandler(ByVal sender As Object, ByVal e As TbReportOneRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class TbReportOneDataTable
        Inherits Global.System.Data.TypedTableBase(Of TbReportOneRow)
        
        Private ColumnName As Global.System.Data.DataColumn
        
        Private ColumnFamily As Global.System.Data.DataColumn
        
        Private ColumnNfather As Global.System.Data.DataColumn
        
        Private ColumnNezam As Global.System.Data.DataColumn
        
        Private ColumnTahsil As Global.System.Data.DataColumn
        
        Private ColumnNehzat As Global.System.Data.DataColumn
        
        Private ColumnTajmi As Global.System.Data.DataColumn
        
        Private ColumnHaghTadris As Global.System.Data.DataColumn
        
        Private ColumnSayer As Global.System.Data.DataColumn
        
        Private Columnsal As Global.System.Data.DataColumn
        
        Private ColumnMah As Global.System.Data.DataColumn
        
        Private ColumnRoz As Global.System.Data.DataColumn
        
        Private ColumnDtEjra As Global.System.Data.DataColumn
        
        Private ColumnMabna As Global.System.Data.DataColumn
        
        Private ColumnSahm_Mostakhdem As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TbReportOne"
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
        Public ReadOnly Property NfatherColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnNfather
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NezamColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnNezam
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TahsilColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnTahsil
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NehzatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnNehzat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TajmiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnTajmi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HaghTadrisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnHaghTadris
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SayerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSayer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property salColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columnsal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MahColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMah
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RozColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnRoz
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtEjraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDtEjra
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MabnaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMabna
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sahm_MostakhdemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSahm_Mostakhdem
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TbReportOneRow
            Get
                Return CType(Me.Rows(index),TbReportOneRow)
            End Get
        End Property
        
        Public Event TbReportOneRowChanging As TbReportOneRowChangeEventHandler
        
        Public Event TbReportOneRowChanged As TbReportOneRowChangeEventHandler
        
        Public Event TbReportOneRowDeleting As TbReportOneRowChangeEventHandler
        
        Public Event TbReportOneRowDeleted As TbReportOneRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTbReportOneRow(ByVal row As TbReportOneRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTbReportOneRow(ByVal Name As String, ByVal Family As String, ByVal Nfather As String, ByVal Nezam As String, ByVal Tahsil As String, ByVal Nehzat As String, ByVal Tajmi As String, ByVal HaghTadris As String, ByVal Sayer As String, ByVal sal As String, ByVal Mah As String, ByVal Roz As String, ByVal DtEjra As String, ByVal Mabna As String, ByVal Sahm_Mostakhdem As String) As TbReportOneRow
            Dim rowTbReportOneRow As TbReportOneRow = CType(Me.NewRow,TbReportOneRow)
            Dim columnValuesArray() As Object = New Object() {Name, Family, Nfather, Nezam, Tahsil, Nehzat, Tajmi, HaghTadris, Sayer, sal, Mah, Roz, DtEjra, Mabna, Sahm_Mostakhdem}
            rowTbReportOneRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTbReportOneRow)
            Return rowTbReportOneRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TbReportOneDataTable = CType(MyBase.Clone,TbReportOneDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TbReportOneDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.ColumnName = MyBase.Columns("Name")
            Me.ColumnFamily = MyBase.Columns("Family")
            Me.ColumnNfather = MyBase.Columns("Nfather")
            Me.ColumnNezam = MyBase.Columns("Nezam")
            Me.ColumnTahsil = MyBase.Columns("Tahsil")
            Me.ColumnNehzat = MyBase.Columns("Nehzat")
            Me.ColumnTajmi = MyBase.Columns("Tajmi")
            Me.ColumnHaghTadris = MyBase.Columns("HaghTadris")
            Me.ColumnSayer = MyBase.Columns("Sayer")
            Me.Columnsal = MyBase.Columns("sal")
            Me.ColumnMah = MyBase.Columns("Mah")
            Me.ColumnRoz = MyBase.Columns("Roz")
            Me.ColumnDtEjra = MyBase.Columns("DtEjra")
            Me.ColumnMabna = MyBase.Columns("Mabna")
            Me.ColumnSahm_Mostakhdem = MyBase.Columns("Sahm_Mostakhdem")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.ColumnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnName.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnName")
            Me.ColumnName.ExtendedProperties.Add("Generator_UserColumnName", "Name")
            MyBase.Columns.Add(Me.ColumnName)
            Me.ColumnFamily = New Global.System.Data.DataColumn("Family", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFamily.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFamily")
            Me.ColumnFamily.ExtendedProperties.Add("Generator_UserColumnName", "Family")
            MyBase.Columns.Add(Me.ColumnFamily)
            Me.ColumnNfather = New Global.System.Data.DataColumn("Nfather", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnNfather.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnNfather")
            Me.ColumnNfather.ExtendedProperties.Add("Generator_UserColumnName", "Nfather")
            MyBase.Columns.Add(Me.ColumnNfather)
            Me.ColumnNezam = New Global.System.Data.DataColumn("Nezam", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnNezam.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnNezam")
            Me.ColumnNezam.ExtendedProperties.Add("Generator_UserColumnName", "Nezam")
            MyBase.Columns.Add(Me.ColumnNezam)
            Me.ColumnTahsil = New Global.System.Data.DataColumn("Tahsil", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnTahsil.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnTahsil")
            Me.ColumnTahsil.ExtendedProperties.Add("Generator_UserColumnName", "Tahsil")
            MyBase.Columns.Add(Me.ColumnTahsil)
            Me.ColumnNehzat = New Global.System.Data.DataColumn("Nehzat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnNehzat.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnNehzat")
            Me.ColumnNehzat.ExtendedProperties.Add("Generator_UserColumnName", "Nehzat")
            MyBase.Columns.Add(Me.ColumnNehzat)
            Me.ColumnTajmi = New Global.System.Data.DataColumn("Tajmi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnTajmi.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnTajmi")
            Me.ColumnTajmi.ExtendedProperties.Add("Generator_UserColumnName", "Tajmi")
            MyBase.Columns.Add(Me.ColumnTajmi)
            Me.ColumnHaghTadris = New Global.System.Data.DataColumn("HaghTadris", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnHaghTadris.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnHaghTadris")
            Me.ColumnHaghTadris.ExtendedProperties.Add("Generator_UserColumnName", "HaghTadris")
            MyBase.Columns.Add(Me.ColumnHaghTadris)
            Me.ColumnSayer = New Global.System.Data.DataColumn("Sayer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSayer.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSayer")
            Me.ColumnSayer.ExtendedProperties.Add("Generator_UserColumnName", "Sayer")
            MyBase.Columns.Add(Me.ColumnSayer)
            Me.Columnsal = New Global.System.Data.DataColumn("sal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columnsal.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "Columnsal")
            Me.Columnsal.ExtendedProperties.Add("Generator_UserColumnName", "sal")
            MyBase.Columns.Add(Me.Columnsal)
            Me.ColumnMah = New Global.System.Data.DataColumn("Mah", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMah.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMah")
            Me.ColumnMah.ExtendedProperties.Add("Generator_UserColumnName", "Mah")
            MyBase.Columns.Add(Me.ColumnMah)
            Me.ColumnRoz = New Global.System.Data.DataColumn("Roz", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnRoz.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnRoz")
            Me.ColumnRoz.ExtendedProperties.Add("Generator_UserColumnName", "Roz")
            MyBase.Columns.Add(Me.ColumnRoz)
            Me.ColumnDtEjra = New Global.System.Data.DataColumn("DtEjra", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtEjra.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtEjra")
            Me.ColumnDtEjra.ExtendedProperties.Add("Generator_UserColumnName", "DtEjra")
            MyBase.Columns.Add(Me.ColumnDtEjra)
            Me.ColumnMabna = New Global.System.Data.DataColumn("Mabna", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMabna.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMabna")
            Me.ColumnMabna.ExtendedProperties.Add("Generator_UserColumnName", "Mabna")
            MyBase.Columns.Add(Me.ColumnMabna)
            Me.ColumnSahm_Mostakhdem = New Global.System.Data.DataColumn("Sahm_Mostakhdem", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSahm_Mostakhdem.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSahm_Mostakhdem")
            Me.ColumnSahm_Mostakhdem.ExtendedProperties.Add("Generator_UserColumnName", "Sahm_Mostakhdem")
            MyBase.Columns.Add(Me.ColumnSahm_Mostakhdem)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTbReportOneRow() As TbReportOneRow
            Return CType(Me.NewRow,TbReportOneRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TbReportOneRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TbReportOneRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent TbReportOneRowChanged(Me, New TbReportOneRowChangeEvent(CType(e.Row,TbReportOneRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent TbReportOneRowChanging(Me, New TbReportOneRowChangeEvent(CType(e.Row,TbReportOneRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent TbReportOneRowDeleted(Me, New TbReportOneRowChangeEvent(CType(e.Row,TbReportOneRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent TbReportOneRowDeleting(Me, New TbReportOneRowChangeEvent(CType(e.Row,TbReportOneRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTbReportOneRow(ByVal row As TbReportOneRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DSReportOne = New DSReportOne()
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
            attribute2.FixedValue = "TbReportOneDataTable"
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
    Public Class TbReportOneRow
        Inherits Global.System.Data.DataRow
        
        Private tableTbReportOne As TbReportOneDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTbReportOne = CType(Me.Table,TbReportOneDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbReportOne.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'TbReportOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbReportOne.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Family() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbReportOne.FamilyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Family' in table 'TbReportOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbReportOne.FamilyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Nfather() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbReportOne.NfatherColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nfather' in table 'TbReportOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbReportOne.NfatherColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Nezam() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbReportOne.NezamColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nezam' in table 'TbReportOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbReportOne.NezamColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tahsil() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbReportOne.TahsilColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tahsil' in table 'TbReportOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbReportOne.TahsilColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Nehzat() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbReportOne.NehzatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nehzat' in table 'TbReportOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbReportOne.NehzatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tajmi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbReportOne.TajmiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tajmi' in table 'TbReportOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbReportOne.TajmiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HaghTadris() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbReportOne.HaghTadrisColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HaghTadris' in table 'TbReportOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbReportOne.HaghTadrisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sayer() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbReportOne.SayerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sayer' in table 'TbReportOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbReportOne.SayerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sal() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbReportOne.salColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sal' in table 'TbReportOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbReportOne.salColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mah() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbReportOne.MahColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mah' in table 'TbReportOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbReportOne.MahColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Roz() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbReportOne.RozColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Roz' in table 'TbReportOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbReportOne.RozColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtEjra() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbReportOne.DtEjraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtEjra' in table 'TbReportOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbReportOne.DtEjraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mabna() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbReportOne.MabnaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mabna' in table 'TbReportOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbReportOne.MabnaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sahm_Mostakhdem() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbReportOne.Sahm_MostakhdemColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sahm_Mostakhdem' in table 'TbReportOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbReportOne.Sahm_MostakhdemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableTbReportOne.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableTbReportOne.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFamilyNull() As Boolean
            Return Me.IsNull(Me.tableTbReportOne.FamilyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFamilyNull()
            Me(Me.tableTbReportOne.FamilyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNfatherNull() As Boolean
            Return Me.IsNull(Me.tableTbReportOne.NfatherColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNfatherNull()
            Me(Me.tableTbReportOne.NfatherColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNezamNull() As Boolean
            Return Me.IsNull(Me.tableTbReportOne.NezamColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNezamNull()
            Me(Me.tableTbReportOne.NezamColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTahsilNull() As Boolean
            Return Me.IsNull(Me.tableTbReportOne.TahsilColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTahsilNull()
            Me(Me.tableTbReportOne.TahsilColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNehzatNull() As Boolean
            Return Me.IsNull(Me.tableTbReportOne.NehzatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNehzatNull()
            Me(Me.tableTbReportOne.NehzatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTajmiNull() As Boolean
            Return Me.IsNull(Me.tableTbReportOne.TajmiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTajmiNull()
            Me(Me.tableTbReportOne.TajmiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHaghTadrisNull() As Boolean
            Return Me.IsNull(Me.tableTbReportOne.HaghTadrisColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHaghTadrisNull()
            Me(Me.tableTbReportOne.HaghTadrisColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSayerNull() As Boolean
            Return Me.IsNull(Me.tableTbReportOne.SayerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSayerNull()
            Me(Me.tableTbReportOne.SayerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssalNull() As Boolean
            Return Me.IsNull(Me.tableTbReportOne.salColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsalNull()
            Me(Me.tableTbReportOne.salColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMahNull() As Boolean
            Return Me.IsNull(Me.tableTbReportOne.MahColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMahNull()
            Me(Me.tableTbReportOne.MahColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRozNull() As Boolean
            Return Me.IsNull(Me.tableTbReportOne.RozColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRozNull()
            Me(Me.tableTbReportOne.RozColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtEjraNull() As Boolean
            Return Me.IsNull(Me.tableTbReportOne.DtEjraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtEjraNull()
            Me(Me.tableTbReportOne.DtEjraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMabnaNull() As Boolean
            Return Me.IsNull(Me.tableTbReportOne.MabnaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMabnaNull()
            Me(Me.tableTbReportOne.MabnaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSahm_MostakhdemNull() As Boolean
            Return Me.IsNull(Me.tableTbReportOne.Sahm_MostakhdemColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSahm_MostakhdemNull()
            Me(Me.tableTbReportOne.Sahm_MostakhdemColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TbReportOneRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TbReportOneRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TbReportOneRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As TbReportOneRow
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
