Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DSPrs"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DSPrs
    Inherits Global.System.Data.DataSet
    
    Private tableTbPrs As TbPrsDataTable
    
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
        Dim strSchema As String = CType (info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("TbPrs")) Is Nothing) Then
                MyBase.Tables.Add(New TbPrsDataTable(ds.Tables("TbPrs")))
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
    Public ReadOnly Property TbPrs() As TbPrsDataTable
        Get
            Return Me.tableTbPrs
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
        Dim cln As DSPrs = CType (MyBase.Clone,DSPrs)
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
            If (Not (ds.Tables("TbPrs")) Is Nothing) Then
                MyBase.Tables.Add(New TbPrsDataTable(ds.Tables("TbPrs")))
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
        Me.tableTbPrs = CType (MyBase.Tables("TbPrs"),TbPrsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTbPrs) Is Nothing) Then
                Me.tableTbPrs.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DSPrs"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSPrs.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableTbPrs = New TbPrsDataTable
        MyBase.Tables.Add(Me.tableTbPrs)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTbPrs() As Boolean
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
        Dim ds As DSPrs = New DSPrs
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
                    schema = CType (schemas.Current,Global.System.Xml.Schema.XmlSchema)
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
    
    Public Delegate Sub TbPrsRowChangeEventHandler(ByVal sender As Object, ByVal e As TbPrsRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class TbPrsDataTable
        Inherits Global.System.Data.TypedTableBase(Of TbPrsRow)
        
        Private ColumnCode As Global.System.Data.DataColumn
        
        Private ColumnFamily As Global.System.Data.DataColumn
        
        Private ColumnNFather As Global.System.Data.DataColumn
        
        Private ColumnCMeli As Global.System.Data.DataColumn
        
        Private ColumnShSh As Global.System.Data.DataColumn
        
        Private ColumnSerialSh As Global.System.Data.DataColumn
        
        Private ColumnDtBorn As Global.System.Data.DataColumn
        
        Private ColumnMSodor As Global.System.Data.DataColumn
        
        Private ColumnJensiat As Global.System.Data.DataColumn
        
        Private ColumnMadrak As Global.System.Data.DataColumn
        
        Private ColumnDtMadrak As Global.System.Data.DataColumn
        
        Private ColumnReshteMadrak As Global.System.Data.DataColumn
        
        Private ColumnIsar As Global.System.Data.DataColumn
        
        Private ColumnEstekhdam As Global.System.Data.DataColumn
        
        Private ColumnDtEstekhdam As Global.System.Data.DataColumn
        
        Private ColumnRaste As Global.System.Data.DataColumn
        
        Private ColumnPost As Global.System.Data.DataColumn
        
        Private ColumnRotbe As Global.System.Data.DataColumn
        
        Private ColumnTabaghe As Global.System.Data.DataColumn
        
        Private ColumnBimeh As Global.System.Data.DataColumn
        
        Private ColumnMsBargharari As Global.System.Data.DataColumn
        
        Private ColumnDtBazneshastegi As Global.System.Data.DataColumn
        
        Private ColumnDtFot As Global.System.Data.DataColumn
        
        Private ColumnDtBargharari As Global.System.Data.DataColumn
        
        Private ColumnHoghogh As Global.System.Data.DataColumn
        
        Private ColumnMBargharariHoghogh As Global.System.Data.DataColumn
        
        Private ColumnNBank As Global.System.Data.DataColumn
        
        Private ColumnShHesab As Global.System.Data.DataColumn
        
        Private ColumnNShobe As Global.System.Data.DataColumn
        
        Private ColumnAddress As Global.System.Data.DataColumn
        
        Private ColumnTel As Global.System.Data.DataColumn
        
        Private ColumnMob As Global.System.Data.DataColumn
        
        Private ColumnKPosti As Global.System.Data.DataColumn
        
        Private ColumnShMostakhdem As Global.System.Data.DataColumn
        
        Private ColumnCShobe As Global.System.Data.DataColumn
        
        Private ColumnName As Global.System.Data.DataColumn
        
        Private Columnsabghe As Global.System.Data.DataColumn
        
        Private ColumnTedad As Global.System.Data.DataColumn
        
        Private ColumnMonth As Global.System.Data.DataColumn
        
        Private ColumnDay As Global.System.Data.DataColumn
        
        Private ColumnSeriHarf As Global.System.Data.DataColumn
        
        Private ColumnSeriNumber As Global.System.Data.DataColumn
        
        Private ColumnSnDaftarKol As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TbPrs"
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
        Public ReadOnly Property CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnCode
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
        Public ReadOnly Property SerialShColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSerialSh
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
        Public ReadOnly Property MadrakColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMadrak
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtMadrakColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDtMadrak
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReshteMadrakColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnReshteMadrak
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnIsar
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EstekhdamColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnEstekhdam
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtEstekhdamColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDtEstekhdam
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RasteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnRaste
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnPost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RotbeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnRotbe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TabagheColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnTabaghe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BimehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnBimeh
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MsBargharariColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMsBargharari
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtBazneshastegiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDtBazneshastegi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtFotColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDtFot
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtBargharariColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDtBargharari
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HoghoghColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnHoghogh
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MBargharariHoghoghColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMBargharariHoghogh
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NBankColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnNBank
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShHesabColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnShHesab
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NShobeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnNShobe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnAddress
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnTel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MobColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMob
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property KPostiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnKPosti
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShMostakhdemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnShMostakhdem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CShobeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnCShobe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sabgheColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columnsabghe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TedadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnTedad
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MonthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMonth
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDay
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SeriHarfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSeriHarf
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SeriNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSeriNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SnDaftarKolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSnDaftarKol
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TbPrsRow
            Get
                Return CType (Me.Rows(index),TbPrsRow)
            End Get
        End Property
        
        Public Event TbPrsRowChanging As TbPrsRowChangeEventHandler
        
        Public Event TbPrsRowChanged As TbPrsRowChangeEventHandler
        
        Public Event TbPrsRowDeleting As TbPrsRowChangeEventHandler
        
        Public Event TbPrsRowDeleted As TbPrsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTbPrsRow(ByVal row As TbPrsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTbPrsRow(ByVal Code As String, ByVal Family As String, ByVal NFather As String, ByVal CMeli As String, ByVal ShSh As String, ByVal SerialSh As String, ByVal DtBorn As String, ByVal MSodor As String, ByVal Jensiat As String, ByVal Madrak As String, ByVal DtMadrak As String, ByVal ReshteMadrak As String, ByVal Isar As String, ByVal Estekhdam As String, ByVal DtEstekhdam As String, ByVal Raste As String, ByVal Post As String, ByVal RotbeShoghli As String, ByVal Tabaghe As String, ByVal Bimeh As String, ByVal MsBargharari As String, ByVal DtBazneshastegi As String, ByVal DtFot As String, ByVal DtBargharari As String, ByVal Hoghogh As String, ByVal MBargharariHoghogh As String, ByVal NBank As String, ByVal ShHesab As String, ByVal NShobe As String, ByVal Address As String, ByVal Tel As String, ByVal Mob As String, ByVal KPosti As String, ByVal ShMostakhdem As String, ByVal CShobe As String, ByVal Name As String, ByVal sabghe As String, ByVal Tedad As String, ByVal Month As String, ByVal Day As String, ByVal SeriHarf As String, ByVal SeriNumber As String, ByVal SnDaftarKol As String) As TbPrsRow
            Dim rowTbPrsRow As TbPrsRow = CType (Me.NewRow,TbPrsRow)
            Dim columnValuesArray() As Object = New Object() {Code, Family, NFather, CMeli, ShSh, SerialSh, DtBorn, MSodor, Jensiat, Madrak, DtMadrak, ReshteMadrak, Isar, Estekhdam, DtEstekhdam, Raste, Post, RotbeShoghli, Tabaghe, Bimeh, MsBargharari, DtBazneshastegi, DtFot, DtBargharari, Hoghogh, MBargharariHoghogh, NBank, ShHesab, NShobe, Address, Tel, Mob, KPosti, ShMostakhdem, CShobe, Name, sabghe, Tedad, Month, Day, SeriHarf, SeriNumber, SnDaftarKol}
            rowTbPrsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTbPrsRow)
            Return rowTbPrsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TbPrsDataTable = CType (MyBase.Clone,TbPrsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TbPrsDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.ColumnCode = MyBase.Columns("Code")
            Me.ColumnFamily = MyBase.Columns("Family")
            Me.ColumnNFather = MyBase.Columns("NFather")
            Me.ColumnCMeli = MyBase.Columns("CMeli")
            Me.ColumnShSh = MyBase.Columns("ShSh")
            Me.ColumnSerialSh = MyBase.Columns("SerialSh")
            Me.ColumnDtBorn = MyBase.Columns("DtBorn")
            Me.ColumnMSodor = MyBase.Columns("MSodor")
            Me.ColumnJensiat = MyBase.Columns("Jensiat")
            Me.ColumnMadrak = MyBase.Columns("Madrak")
            Me.ColumnDtMadrak = MyBase.Columns("DtMadrak")
            Me.ColumnReshteMadrak = MyBase.Columns("ReshteMadrak")
            Me.ColumnIsar = MyBase.Columns("Isar")
            Me.ColumnEstekhdam = MyBase.Columns("Estekhdam")
            Me.ColumnDtEstekhdam = MyBase.Columns("DtEstekhdam")
            Me.ColumnRaste = MyBase.Columns("Raste")
            Me.ColumnPost = MyBase.Columns("Post")
            Me.ColumnRotbe = MyBase.Columns("RotbeShoghli")
            Me.ColumnTabaghe = MyBase.Columns("Tabaghe")
            Me.ColumnBimeh = MyBase.Columns("Bimeh")
            Me.ColumnMsBargharari = MyBase.Columns("MsBargharari")
            Me.ColumnDtBazneshastegi = MyBase.Columns("DtBazneshastegi")
            Me.ColumnDtFot = MyBase.Columns("DtFot")
            Me.ColumnDtBargharari = MyBase.Columns("DtBargharari")
            Me.ColumnHoghogh = MyBase.Columns("Hoghogh")
            Me.ColumnMBargharariHoghogh = MyBase.Columns("MBargharariHoghogh")
            Me.ColumnNBank = MyBase.Columns("NBank")
            Me.ColumnShHesab = MyBase.Columns("ShHesab")
            Me.ColumnNShobe = MyBase.Columns("NShobe")
            Me.ColumnAddress = MyBase.Columns("Address")
            Me.ColumnTel = MyBase.Columns("Tel")
            Me.ColumnMob = MyBase.Columns("Mob")
            Me.ColumnKPosti = MyBase.Columns("KPosti")
            Me.ColumnShMostakhdem = MyBase.Columns("ShMostakhdem")
            Me.ColumnCShobe = MyBase.Columns("CShobe")
            Me.ColumnName = MyBase.Columns("Name")
            Me.Columnsabghe = MyBase.Columns("sabghe")
            Me.ColumnTedad = MyBase.Columns("Tedad")
            Me.ColumnMonth = MyBase.Columns("Month")
            Me.ColumnDay = MyBase.Columns("Day")
            Me.ColumnSeriHarf = MyBase.Columns("SeriHarf")
            Me.ColumnSeriNumber = MyBase.Columns("SeriNumber")
            Me.ColumnSnDaftarKol = MyBase.Columns("SnDaftarKol")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.ColumnCode = New Global.System.Data.DataColumn("Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnCode.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnCode")
            Me.ColumnCode.ExtendedProperties.Add("Generator_UserColumnName", "Code")
            MyBase.Columns.Add(Me.ColumnCode)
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
            Me.ColumnSerialSh = New Global.System.Data.DataColumn("SerialSh", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSerialSh.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSerialSh")
            Me.ColumnSerialSh.ExtendedProperties.Add("Generator_UserColumnName", "SerialSh")
            MyBase.Columns.Add(Me.ColumnSerialSh)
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
            Me.ColumnMadrak = New Global.System.Data.DataColumn("Madrak", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMadrak.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMadrak")
            Me.ColumnMadrak.ExtendedProperties.Add("Generator_UserColumnName", "Madrak")
            MyBase.Columns.Add(Me.ColumnMadrak)
            Me.ColumnDtMadrak = New Global.System.Data.DataColumn("DtMadrak", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtMadrak.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtMadrak")
            Me.ColumnDtMadrak.ExtendedProperties.Add("Generator_UserColumnName", "DtMadrak")
            MyBase.Columns.Add(Me.ColumnDtMadrak)
            Me.ColumnReshteMadrak = New Global.System.Data.DataColumn("ReshteMadrak", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnReshteMadrak.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnReshteMadrak")
            Me.ColumnReshteMadrak.ExtendedProperties.Add("Generator_UserColumnName", "ReshteMadrak")
            MyBase.Columns.Add(Me.ColumnReshteMadrak)
            Me.ColumnIsar = New Global.System.Data.DataColumn("Isar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnIsar.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnIsar")
            Me.ColumnIsar.ExtendedProperties.Add("Generator_UserColumnName", "Isar")
            MyBase.Columns.Add(Me.ColumnIsar)
            Me.ColumnEstekhdam = New Global.System.Data.DataColumn("Estekhdam", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnEstekhdam.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnEstekhdam")
            Me.ColumnEstekhdam.ExtendedProperties.Add("Generator_UserColumnName", "Estekhdam")
            MyBase.Columns.Add(Me.ColumnEstekhdam)
            Me.ColumnDtEstekhdam = New Global.System.Data.DataColumn("DtEstekhdam", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtEstekhdam.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtEstekhdam")
            Me.ColumnDtEstekhdam.ExtendedProperties.Add("Generator_UserColumnName", "DtEstekhdam")
            MyBase.Columns.Add(Me.ColumnDtEstekhdam)
            Me.ColumnRaste = New Global.System.Data.DataColumn("Raste", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnRaste.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnRaste")
            Me.ColumnRaste.ExtendedProperties.Add("Generator_UserColumnName", "Raste")
            MyBase.Columns.Add(Me.ColumnRaste)
            Me.ColumnPost = New Global.System.Data.DataColumn("Post", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnPost.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnPost")
            Me.ColumnPost.ExtendedProperties.Add("Generator_UserColumnName", "Post")
            MyBase.Columns.Add(Me.ColumnPost)
            Me.ColumnRotbe = New Global.System.Data.DataColumn("RotbeShoghli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnRotbe.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "RotbeColumn")
            Me.ColumnRotbe.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnRotbe")
            Me.ColumnRotbe.ExtendedProperties.Add("Generator_UserColumnName", "RotbeShoghli")
            MyBase.Columns.Add(Me.ColumnRotbe)
            Me.ColumnTabaghe = New Global.System.Data.DataColumn("Tabaghe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnTabaghe.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnTabaghe")
            Me.ColumnTabaghe.ExtendedProperties.Add("Generator_UserColumnName", "Tabaghe")
            MyBase.Columns.Add(Me.ColumnTabaghe)
            Me.ColumnBimeh = New Global.System.Data.DataColumn("Bimeh", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnBimeh.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnBimeh")
            Me.ColumnBimeh.ExtendedProperties.Add("Generator_UserColumnName", "Bimeh")
            MyBase.Columns.Add(Me.ColumnBimeh)
            Me.ColumnMsBargharari = New Global.System.Data.DataColumn("MsBargharari", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMsBargharari.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMsBargharari")
            Me.ColumnMsBargharari.ExtendedProperties.Add("Generator_UserColumnName", "MsBargharari")
            MyBase.Columns.Add(Me.ColumnMsBargharari)
            Me.ColumnDtBazneshastegi = New Global.System.Data.DataColumn("DtBazneshastegi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtBazneshastegi.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtBazneshastegi")
            Me.ColumnDtBazneshastegi.ExtendedProperties.Add("Generator_UserColumnName", "DtBazneshastegi")
            MyBase.Columns.Add(Me.ColumnDtBazneshastegi)
            Me.ColumnDtFot = New Global.System.Data.DataColumn("DtFot", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtFot.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtFot")
            Me.ColumnDtFot.ExtendedProperties.Add("Generator_UserColumnName", "DtFot")
            MyBase.Columns.Add(Me.ColumnDtFot)
            Me.ColumnDtBargharari = New Global.System.Data.DataColumn("DtBargharari", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtBargharari.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtBargharari")
            Me.ColumnDtBargharari.ExtendedProperties.Add("Generator_UserColumnName", "DtBargharari")
            MyBase.Columns.Add(Me.ColumnDtBargharari)
            Me.ColumnHoghogh = New Global.System.Data.DataColumn("Hoghogh", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnHoghogh.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnHoghogh")
            Me.ColumnHoghogh.ExtendedProperties.Add("Generator_UserColumnName", "Hoghogh")
            MyBase.Columns.Add(Me.ColumnHoghogh)
            Me.ColumnMBargharariHoghogh = New Global.System.Data.DataColumn("MBargharariHoghogh", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMBargharariHoghogh.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMBargharariHoghogh")
            Me.ColumnMBargharariHoghogh.ExtendedProperties.Add("Generator_UserColumnName", "MBargharariHoghogh")
            MyBase.Columns.Add(Me.ColumnMBargharariHoghogh)
            Me.ColumnNBank = New Global.System.Data.DataColumn("NBank", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnNBank.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnNBank")
            Me.ColumnNBank.ExtendedProperties.Add("Generator_UserColumnName", "NBank")
            MyBase.Columns.Add(Me.ColumnNBank)
            Me.ColumnShHesab = New Global.System.Data.DataColumn("ShHesab", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnShHesab.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnShHesab")
            Me.ColumnShHesab.ExtendedProperties.Add("Generator_UserColumnName", "ShHesab")
            MyBase.Columns.Add(Me.ColumnShHesab)
            Me.ColumnNShobe = New Global.System.Data.DataColumn("NShobe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnNShobe.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnNShobe")
            Me.ColumnNShobe.ExtendedProperties.Add("Generator_UserColumnName", "NShobe")
            MyBase.Columns.Add(Me.ColumnNShobe)
            Me.ColumnAddress = New Global.System.Data.DataColumn("Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnAddress.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnAddress")
            Me.ColumnAddress.ExtendedProperties.Add("Generator_UserColumnName", "Address")
            MyBase.Columns.Add(Me.ColumnAddress)
            Me.ColumnTel = New Global.System.Data.DataColumn("Tel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnTel.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnTel")
            Me.ColumnTel.ExtendedProperties.Add("Generator_UserColumnName", "Tel")
            MyBase.Columns.Add(Me.ColumnTel)
            Me.ColumnMob = New Global.System.Data.DataColumn("Mob", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMob.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMob")
            Me.ColumnMob.ExtendedProperties.Add("Generator_UserColumnName", "Mob")
            MyBase.Columns.Add(Me.ColumnMob)
            Me.ColumnKPosti = New Global.System.Data.DataColumn("KPosti", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnKPosti.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnKPosti")
            Me.ColumnKPosti.ExtendedProperties.Add("Generator_UserColumnName", "KPosti")
            MyBase.Columns.Add(Me.ColumnKPosti)
            Me.ColumnShMostakhdem = New Global.System.Data.DataColumn("ShMostakhdem", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnShMostakhdem.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnShMostakhdem")
            Me.ColumnShMostakhdem.ExtendedProperties.Add("Generator_UserColumnName", "ShMostakhdem")
            MyBase.Columns.Add(Me.ColumnShMostakhdem)
            Me.ColumnCShobe = New Global.System.Data.DataColumn("CShobe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnCShobe.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnCShobe")
            Me.ColumnCShobe.ExtendedProperties.Add("Generator_UserColumnName", "CShobe")
            MyBase.Columns.Add(Me.ColumnCShobe)
            Me.ColumnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnName.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnName")
            Me.ColumnName.ExtendedProperties.Add("Generator_UserColumnName", "Name")
            MyBase.Columns.Add(Me.ColumnName)
            Me.Columnsabghe = New Global.System.Data.DataColumn("sabghe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columnsabghe.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "Columnsabghe")
            Me.Columnsabghe.ExtendedProperties.Add("Generator_UserColumnName", "sabghe")
            MyBase.Columns.Add(Me.Columnsabghe)
            Me.ColumnTedad = New Global.System.Data.DataColumn("Tedad", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnTedad.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnTedad")
            Me.ColumnTedad.ExtendedProperties.Add("Generator_UserColumnName", "Tedad")
            MyBase.Columns.Add(Me.ColumnTedad)
            Me.ColumnMonth = New Global.System.Data.DataColumn("Month", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMonth.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMonth")
            Me.ColumnMonth.ExtendedProperties.Add("Generator_UserColumnName", "Month")
            MyBase.Columns.Add(Me.ColumnMonth)
            Me.ColumnDay = New Global.System.Data.DataColumn("Day", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDay.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDay")
            Me.ColumnDay.ExtendedProperties.Add("Generator_UserColumnName", "Day")
            MyBase.Columns.Add(Me.ColumnDay)
            Me.ColumnSeriHarf = New Global.System.Data.DataColumn("SeriHarf", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSeriHarf.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSeriHarf")
            Me.ColumnSeriHarf.ExtendedProperties.Add("Generator_UserColumnName", "SeriHarf")
            MyBase.Columns.Add(Me.ColumnSeriHarf)
            Me.ColumnSeriNumber = New Global.System.Data.DataColumn("SeriNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSeriNumber.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSeriNumber")
            Me.ColumnSeriNumber.ExtendedProperties.Add("Generator_UserColumnName", "SeriNumber")
            MyBase.Columns.Add(Me.ColumnSeriNumber)
            Me.ColumnSnDaftarKol = New Global.System.Data.DataColumn("SnDaftarKol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSnDaftarKol.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSnDaftarKol")
            Me.ColumnSnDaftarKol.ExtendedProperties.Add("Generator_UserColumnName", "SnDaftarKol")
            MyBase.Columns.Add(Me.ColumnSnDaftarKol)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTbPrsRow() As TbPrsRow
            Return CType (Me.NewRow,TbPrsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TbPrsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TbPrsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TbPrsRowChangedEvent) Is Nothing) Then
                RaiseEvent TbPrsRowChanged(Me, New TbPrsRowChangeEvent(CType (e.Row,TbPrsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TbPrsRowChangingEvent) Is Nothing) Then
                RaiseEvent TbPrsRowChanging(Me, New TbPrsRowChangeEvent(CType (e.Row,TbPrsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TbPrsRowDeletedEvent) Is Nothing) Then
                RaiseEvent TbPrsRowDeleted(Me, New TbPrsRowChangeEvent(CType (e.Row,TbPrsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TbPrsRowDeletingEvent) Is Nothing) Then
                RaiseEvent TbPrsRowDeleting(Me, New TbPrsRowChangeEvent(CType (e.Row,TbPrsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTbPrsRow(ByVal row As TbPrsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DSPrs = New DSPrs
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
            attribute2.FixedValue = "TbPrsDataTable"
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
                        schema = CType (schemas.Current,Global.System.Xml.Schema.XmlSchema)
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
    Partial Public Class TbPrsRow
        Inherits Global.System.Data.DataRow
        
        Private tableTbPrs As TbPrsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTbPrs = CType (Me.Table,TbPrsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Code() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Code' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.CodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Family() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.FamilyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Family' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.FamilyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NFather() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.NFatherColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NFather' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.NFatherColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CMeli() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.CMeliColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CMeli' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.CMeliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShSh() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.ShShColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShSh' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.ShShColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SerialSh() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.SerialShColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SerialSh' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.SerialShColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtBorn() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.DtBornColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtBorn' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.DtBornColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MSodor() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.MSodorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MSodor' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.MSodorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Jensiat() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.JensiatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Jensiat' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.JensiatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Madrak() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.MadrakColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Madrak' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.MadrakColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtMadrak() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.DtMadrakColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtMadrak' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.DtMadrakColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReshteMadrak() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.ReshteMadrakColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReshteMadrak' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.ReshteMadrakColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Isar() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.IsarColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Isar' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.IsarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Estekhdam() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.EstekhdamColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Estekhdam' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.EstekhdamColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtEstekhdam() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.DtEstekhdamColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtEstekhdam' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.DtEstekhdamColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Raste() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.RasteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Raste' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.RasteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Post() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.PostColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Post' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.PostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RotbeShoghli() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.RotbeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RotbeShoghli' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.RotbeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tabaghe() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.TabagheColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tabaghe' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.TabagheColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Bimeh() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.BimehColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Bimeh' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.BimehColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MsBargharari() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.MsBargharariColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MsBargharari' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.MsBargharariColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtBazneshastegi() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.DtBazneshastegiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtBazneshastegi' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.DtBazneshastegiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtFot() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.DtFotColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtFot' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.DtFotColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtBargharari() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.DtBargharariColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtBargharari' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.DtBargharariColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Hoghogh() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.HoghoghColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Hoghogh' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.HoghoghColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MBargharariHoghogh() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.MBargharariHoghoghColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MBargharariHoghogh' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.MBargharariHoghoghColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NBank() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.NBankColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NBank' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.NBankColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShHesab() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.ShHesabColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShHesab' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.ShHesabColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NShobe() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.NShobeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NShobe' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.NShobeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Address() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.AddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Address' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.AddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tel() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.TelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tel' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.TelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mob() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.MobColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mob' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.MobColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property KPosti() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.KPostiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KPosti' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.KPostiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShMostakhdem() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.ShMostakhdemColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShMostakhdem' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.ShMostakhdemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CShobe() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.CShobeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CShobe' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.CShobeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sabghe() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.sabgheColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sabghe' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.sabgheColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tedad() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.TedadColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tedad' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.TedadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Month() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.MonthColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Month' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.MonthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Day() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.DayColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Day' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.DayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SeriHarf() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.SeriHarfColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SeriHarf' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.SeriHarfColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SeriNumber() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.SeriNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SeriNumber' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.SeriNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SnDaftarKol() As String
            Get
                Try 
                    Return CType (Me(Me.tableTbPrs.SnDaftarKolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SnDaftarKol' in table 'TbPrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbPrs.SnDaftarKolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodeNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.CodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodeNull()
            Me(Me.tableTbPrs.CodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFamilyNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.FamilyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFamilyNull()
            Me(Me.tableTbPrs.FamilyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNFatherNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.NFatherColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNFatherNull()
            Me(Me.tableTbPrs.NFatherColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCMeliNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.CMeliColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCMeliNull()
            Me(Me.tableTbPrs.CMeliColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShShNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.ShShColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShShNull()
            Me(Me.tableTbPrs.ShShColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSerialShNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.SerialShColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSerialShNull()
            Me(Me.tableTbPrs.SerialShColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtBornNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.DtBornColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtBornNull()
            Me(Me.tableTbPrs.DtBornColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMSodorNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.MSodorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMSodorNull()
            Me(Me.tableTbPrs.MSodorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsJensiatNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.JensiatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetJensiatNull()
            Me(Me.tableTbPrs.JensiatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMadrakNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.MadrakColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMadrakNull()
            Me(Me.tableTbPrs.MadrakColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtMadrakNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.DtMadrakColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtMadrakNull()
            Me(Me.tableTbPrs.DtMadrakColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReshteMadrakNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.ReshteMadrakColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReshteMadrakNull()
            Me(Me.tableTbPrs.ReshteMadrakColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsarNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.IsarColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsarNull()
            Me(Me.tableTbPrs.IsarColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEstekhdamNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.EstekhdamColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEstekhdamNull()
            Me(Me.tableTbPrs.EstekhdamColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtEstekhdamNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.DtEstekhdamColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtEstekhdamNull()
            Me(Me.tableTbPrs.DtEstekhdamColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRasteNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.RasteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRasteNull()
            Me(Me.tableTbPrs.RasteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPostNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.PostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPostNull()
            Me(Me.tableTbPrs.PostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRotbeShoghliNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.RotbeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRotbeShoghliNull()
            Me(Me.tableTbPrs.RotbeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTabagheNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.TabagheColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTabagheNull()
            Me(Me.tableTbPrs.TabagheColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBimehNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.BimehColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBimehNull()
            Me(Me.tableTbPrs.BimehColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMsBargharariNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.MsBargharariColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMsBargharariNull()
            Me(Me.tableTbPrs.MsBargharariColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtBazneshastegiNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.DtBazneshastegiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtBazneshastegiNull()
            Me(Me.tableTbPrs.DtBazneshastegiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtFotNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.DtFotColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtFotNull()
            Me(Me.tableTbPrs.DtFotColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtBargharariNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.DtBargharariColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtBargharariNull()
            Me(Me.tableTbPrs.DtBargharariColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHoghoghNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.HoghoghColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHoghoghNull()
            Me(Me.tableTbPrs.HoghoghColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMBargharariHoghoghNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.MBargharariHoghoghColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMBargharariHoghoghNull()
            Me(Me.tableTbPrs.MBargharariHoghoghColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNBankNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.NBankColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNBankNull()
            Me(Me.tableTbPrs.NBankColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShHesabNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.ShHesabColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShHesabNull()
            Me(Me.tableTbPrs.ShHesabColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNShobeNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.NShobeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNShobeNull()
            Me(Me.tableTbPrs.NShobeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAddressNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.AddressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAddressNull()
            Me(Me.tableTbPrs.AddressColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTelNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.TelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTelNull()
            Me(Me.tableTbPrs.TelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMobNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.MobColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMobNull()
            Me(Me.tableTbPrs.MobColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsKPostiNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.KPostiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetKPostiNull()
            Me(Me.tableTbPrs.KPostiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShMostakhdemNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.ShMostakhdemColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShMostakhdemNull()
            Me(Me.tableTbPrs.ShMostakhdemColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCShobeNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.CShobeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCShobeNull()
            Me(Me.tableTbPrs.CShobeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableTbPrs.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssabgheNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.sabgheColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsabgheNull()
            Me(Me.tableTbPrs.sabgheColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTedadNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.TedadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTedadNull()
            Me(Me.tableTbPrs.TedadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMonthNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.MonthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMonthNull()
            Me(Me.tableTbPrs.MonthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDayNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.DayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDayNull()
            Me(Me.tableTbPrs.DayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSeriHarfNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.SeriHarfColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSeriHarfNull()
            Me(Me.tableTbPrs.SeriHarfColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSeriNumberNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.SeriNumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSeriNumberNull()
            Me(Me.tableTbPrs.SeriNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSnDaftarKolNull() As Boolean
            Return Me.IsNull(Me.tableTbPrs.SnDaftarKolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSnDaftarKolNull()
            Me(Me.tableTbPrs.SnDaftarKolColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TbPrsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TbPrsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TbPrsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As TbPrsRow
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
