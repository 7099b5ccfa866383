'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DsRpt580"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class DsRpt580
    Inherits Global.System.Data.DataSet
    
    Private tableTBH580 As TBH580DataTable
    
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
            If (Not (ds.Tables("TBH580")) Is Nothing) Then
                MyBase.Tables.Add(New TBH580DataTable(ds.Tables("TBH580")))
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
    Public ReadOnly Property TBH580() As TBH580DataTable
        Get
            Return Me.tableTBH580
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
        Dim cln As DsRpt580 = CType(MyBase.Clone,DsRpt580)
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
            If (Not (ds.Tables("TBH580")) Is Nothing) Then
                MyBase.Tables.Add(New TBH580DataTable(ds.Tables("TBH580")))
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
        Me.tableTBH580 = CType(MyBase.Tables("TBH580"),TBH580DataTable)
        If (initTable = true) Then
            If (Not (Me.tableTBH580) Is Nothing) Then
                Me.tableTBH580.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DsRpt580"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DsRpt580.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableTBH580 = New TBH580DataTable
        MyBase.Tables.Add(Me.tableTBH580)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTBH580() As Boolean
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
        Dim ds As DsRpt580 = New DsRpt580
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
    
    Public Delegate Sub TBH580RowChangeEventHandler(ByVal sender As Object, ByVal e As TBH580RowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class TBH580DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private ColumnFamily As Global.System.Data.DataColumn
        
        Private ColumnCode As Global.System.Data.DataColumn
        
        Private ColumnName As Global.System.Data.DataColumn
        
        Private ColumnNFather As Global.System.Data.DataColumn
        
        Private ColumnCMeli As Global.System.Data.DataColumn
        
        Private ColumnShSh As Global.System.Data.DataColumn
        
        Private ColumnserialSh As Global.System.Data.DataColumn
        
        Private ColumnDtBorn As Global.System.Data.DataColumn
        
        Private ColumnMSodor As Global.System.Data.DataColumn
        
        Private ColumnJensiat As Global.System.Data.DataColumn
        
        Private Columnmadrak As Global.System.Data.DataColumn
        
        Private ColumnDtMadrak As Global.System.Data.DataColumn
        
        Private ColumnReshteMadrak As Global.System.Data.DataColumn
        
        Private ColumnIsar As Global.System.Data.DataColumn
        
        Private ColumnTypeSandoughBazneshastegi As Global.System.Data.DataColumn
        
        Private ColumndtEstekhdam As Global.System.Data.DataColumn
        
        Private ColumnRaste As Global.System.Data.DataColumn
        
        Private ColumnPost As Global.System.Data.DataColumn
        
        Private ColumnRotbe As Global.System.Data.DataColumn
        
        Private ColumnTabaghe As Global.System.Data.DataColumn
        
        Private ColumnBimeh As Global.System.Data.DataColumn
        
        Private ColumnMsBargharari As Global.System.Data.DataColumn
        
        Private ColumndtBazneshastegi As Global.System.Data.DataColumn
        
        Private ColumnDtFot As Global.System.Data.DataColumn
        
        Private ColumnDtBargharari As Global.System.Data.DataColumn
        
        Private ColumnmBargharariHoghogh As Global.System.Data.DataColumn
        
        Private ColumnNbank As Global.System.Data.DataColumn
        
        Private ColumnShHesab As Global.System.Data.DataColumn
        
        Private ColumnNshobe As Global.System.Data.DataColumn
        
        Private ColumnCshobe As Global.System.Data.DataColumn
        
        Private ColumnAddress As Global.System.Data.DataColumn
        
        Private ColumnTel As Global.System.Data.DataColumn
        
        Private ColumnMob As Global.System.Data.DataColumn
        
        Private ColumnkPosti As Global.System.Data.DataColumn
        
        Private ColumnShMostakhdem As Global.System.Data.DataColumn
        
        Private ColumnSabghe As Global.System.Data.DataColumn
        
        Private ColumnId_TbPrs As Global.System.Data.DataColumn
        
        Private ColumnDtStart As Global.System.Data.DataColumn
        
        Private ColumnDtEnd As Global.System.Data.DataColumn
        
        Private ColumnPer As Global.System.Data.DataColumn
        
        Private ColumnTabagheHokm As Global.System.Data.DataColumn
        
        Private ColumnRotbeHokm As Global.System.Data.DataColumn
        
        Private ColumnPostHokm As Global.System.Data.DataColumn
        
        Private ColumnShoghl As Global.System.Data.DataColumn
        
        Private ColumnModiriat As Global.System.Data.DataColumn
        
        Private ColumnShaghel As Global.System.Data.DataColumn
        
        Private ColumnTatbigh As Global.System.Data.DataColumn
        
        Private ColumnIsarGari As Global.System.Data.DataColumn
        
        Private ColumnKhGang As Global.System.Data.DataColumn
        
        Private ColumnBarjestegi As Global.System.Data.DataColumn
        
        Private ColumnFogholadeShoghl As Global.System.Data.DataColumn
        
        Private ColumnFogholadeSakhtiKar As Global.System.Data.DataColumn
        
        Private ColumnSakhti As Global.System.Data.DataColumn
        
        Private ColumnTadil As Global.System.Data.DataColumn
        
        Private ColumnIsargari51 As Global.System.Data.DataColumn
        
        Private ColumnMabeoTefavoteT2BandZM87Isaragran As Global.System.Data.DataColumn
        
        Private ColumnVige As Global.System.Data.DataColumn
        
        Private ColumnMSum As Global.System.Data.DataColumn
        
        Private ColumnId_TbHokm As Global.System.Data.DataColumn
        
        Private ColumnTedad As Global.System.Data.DataColumn
        
        Private ColumnSeriHarf As Global.System.Data.DataColumn
        
        Private ColumnSeriNumber As Global.System.Data.DataColumn
        
        Private ColumnSal As Global.System.Data.DataColumn
        
        Private ColumnSn_Form As Global.System.Data.DataColumn
        
        Private ColumnDt_Form As Global.System.Data.DataColumn
        
        Private ColumnSnDaftarKol As Global.System.Data.DataColumn
        
        Private ColumnHogh_TbH580 As Global.System.Data.DataColumn
        
        Private ColumnAve_TbH580 As Global.System.Data.DataColumn
        
        Private ColumnID_TbH580 As Global.System.Data.DataColumn
        
        Private ColumnNoskhe As Global.System.Data.DataColumn
        
        Private ColumnEstekhdam As Global.System.Data.DataColumn
        
        Private ColumnTafavotBandYe98 As Global.System.Data.DataColumn
        
        Private ColumnRotbeBandi As Global.System.Data.DataColumn
        
        Private ColumnKaheshNashiazAjraie_J_1_B_Alef_T_12_1400 As Global.System.Data.DataColumn
        
        Private ColumnFogholAdeNeshanhaiDolai As Global.System.Data.DataColumn
        
        Private columnTafavotTatbigh_J_1_B_Alef_T_12 As Global.System.Data.DataColumn
        
        Private columntarmim As Global.System.Data.DataColumn
        
        Private columnRankHokm As Global.System.Data.DataColumn
        
        Private columnRank As Global.System.Data.DataColumn
        
        Private columnFogholadeTakhassosi As Global.System.Data.DataColumn
        
        Private columnHadeaghlDaryafti As Global.System.Data.DataColumn
        
        Private columnFogholadeHemayatGhazai As Global.System.Data.DataColumn
        
        Private columnFogholadeMashaghelKhadamati As Global.System.Data.DataColumn
        
        Private columnFogholadeKhas As Global.System.Data.DataColumn
        
        Private columnType_TbH580 As Global.System.Data.DataColumn
        
        Private columndtEjra As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TBH580"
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
        Public ReadOnly Property serialShColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnserialSh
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
        Public ReadOnly Property madrakColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columnmadrak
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
        Public ReadOnly Property TypeSandoughBazneshastegiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnTypeSandoughBazneshastegi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dtEstekhdamColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumndtEstekhdam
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
        Public ReadOnly Property dtBazneshastegiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumndtBazneshastegi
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
        Public ReadOnly Property mBargharariHoghoghColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnmBargharariHoghogh
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NbankColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnNbank
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShHesabColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnShHesab
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NshobeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnNshobe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CshobeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnCshobe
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
        Public ReadOnly Property kPostiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnkPosti
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShMostakhdemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnShMostakhdem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SabgheColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSabghe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Id_TbPrsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnId_TbPrs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtStartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDtStart
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtEndColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDtEnd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnPer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TabagheHokmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnTabagheHokm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RotbeHokmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnRotbeHokm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PostHokmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnPostHokm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShoghlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnShoghl
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ModiriatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnModiriat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShaghelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnShaghel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TatbighColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnTatbigh
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsarGariColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnIsarGari
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property KhGangColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnKhGang
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BarjestegiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnBarjestegi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FogholadeShoghlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnFogholadeShoghl
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FogholadeSakhtiKarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnFogholadeSakhtiKar
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SakhtiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSakhti
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TadilColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnTadil
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Isargari51Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnIsargari51
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MabeoTefavoteT2BandZM87IsaragranColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMabeoTefavoteT2BandZM87Isaragran
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VigeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnVige
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MSumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMSum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Id_TbHokmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnId_TbHokm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TedadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnTedad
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
        Public ReadOnly Property SalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sn_FormColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSn_Form
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dt_FormColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDt_Form
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SnDaftarKolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSnDaftarKol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Hogh_TbH580Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnHogh_TbH580
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Ave_TbH580Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnAve_TbH580
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_TbH580Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnID_TbH580
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NoskheColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnNoskhe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EstekhdamColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnEstekhdam
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TafavotBandYe98Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnTafavotBandYe98
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RotbeBandiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnRotbeBandi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property KaheshNashiazAjraie_J_1_B_Alef_T_12_1400Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnKaheshNashiazAjraie_J_1_B_Alef_T_12_1400
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FogholAdeNeshanhaiDolaiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnFogholAdeNeshanhaiDolai
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TafavotTatbigh_J_1_B_Alef_T_12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTafavotTatbigh_J_1_B_Alef_T_12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tarmimColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntarmim
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RankHokmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRankHokm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RankColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRank
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FogholadeTakhassosiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFogholadeTakhassosi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HadeaghlDaryaftiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHadeaghlDaryafti
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FogholadeHemayatGhazaiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFogholadeHemayatGhazai
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FogholadeMashaghelKhadamatiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFogholadeMashaghelKhadamati
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FogholadeKhasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFogholadeKhas
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Type_TbH580Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnType_TbH580
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dtEjraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndtEjra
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TBH580Row
            Get
                Return CType(Me.Rows(index),TBH580Row)
            End Get
        End Property
        
        Public Event TBH580RowChanging As TBH580RowChangeEventHandler
        
        Public Event TBH580RowChanged As TBH580RowChangeEventHandler
        
        Public Event TBH580RowDeleting As TBH580RowChangeEventHandler
        
        Public Event TBH580RowDeleted As TBH580RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTBH580Row(ByVal row As TBH580Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTBH580Row( _
                    ByVal Family As String,  _
                    ByVal Code As String,  _
                    ByVal Name As String,  _
                    ByVal NFather As String,  _
                    ByVal CMeli As String,  _
                    ByVal ShSh As String,  _
                    ByVal serialSh As String,  _
                    ByVal DtBorn As String,  _
                    ByVal MSodor As String,  _
                    ByVal Jensiat As String,  _
                    ByVal madrak As String,  _
                    ByVal DtMadrak As String,  _
                    ByVal ReshteMadrak As String,  _
                    ByVal Isar As String,  _
                    ByVal TypeSandoughBazneshastegi As String,  _
                    ByVal dtEstekhdam As String,  _
                    ByVal Raste As String,  _
                    ByVal Post As String,  _
                    ByVal RotbeShoghli As String,  _
                    ByVal Tabaghe As String,  _
                    ByVal Bimeh As String,  _
                    ByVal MsBargharari As String,  _
                    ByVal dtBazneshastegi As String,  _
                    ByVal DtFot As String,  _
                    ByVal DtBargharari As String,  _
                    ByVal mBargharariHoghogh As String,  _
                    ByVal Nbank As String,  _
                    ByVal ShHesab As String,  _
                    ByVal Nshobe As String,  _
                    ByVal Cshobe As String,  _
                    ByVal Address As String,  _
                    ByVal Tel As String,  _
                    ByVal Mob As String,  _
                    ByVal kPosti As String,  _
                    ByVal ShMostakhdem As String,  _
                    ByVal Sabghe As String,  _
                    ByVal Id_TbPrs As String,  _
                    ByVal DtStart As String,  _
                    ByVal DtEnd As String,  _
                    ByVal Per As String,  _
                    ByVal TabagheHokm As String,  _
                    ByVal RotbeHokm As String,  _
                    ByVal PostHokm As String,  _
                    ByVal Shoghl As String,  _
                    ByVal FogholadeModiriat As String,  _
                    ByVal Shaghel As String,  _
                    ByVal TafavotTatbigh As String,  _
                    ByVal FogholadeIsarGari As String,  _
                    ByVal KhGang As String,  _
                    ByVal Barjestegi As String,  _
                    ByVal FogholadeShoghl As String,  _
                    ByVal FogholadeSakhtiKar As String,  _
                    ByVal Sakhti As String,  _
                    ByVal Tadil As String,  _
                    ByVal FogholadeIsarGari51 As String,  _
                    ByVal MabeoTefavoteT2BandZM87Isaragran As String,  _
                    ByVal Vige As String,  _
                    ByVal MSum As String,  _
                    ByVal Id_TbHokm As String,  _
                    ByVal Tedad As String,  _
                    ByVal SeriHarf As String,  _
                    ByVal SeriNumber As String,  _
                    ByVal Sal As String,  _
                    ByVal Sn_Form As String,  _
                    ByVal Dt_Form As String,  _
                    ByVal SnDaftarKol As String,  _
                    ByVal Hogh_TbH580 As String,  _
                    ByVal Ave_TbH580 As String,  _
                    ByVal ID_TbH580 As String,  _
                    ByVal Noskhe As String,  _
                    ByVal Estekhdam As String,  _
                    ByVal TafavotBandYe98 As Long,  _
                    ByVal FogholadeRotbeBandi As Long,  _
                    ByVal KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 As String,  _
                    ByVal FogholAdeNeshanhaiDolai As String,  _
                    ByVal TafavotTatbigh_J_1_B_Alef_T_12 As Decimal,  _
                    ByVal tarmim As String,  _
                    ByVal RankHokm As String,  _
                    ByVal Rank As String,  _
                    ByVal FogholadeTakhassosi As String,  _
                    ByVal HadeaghlDaryafti As String,  _
                    ByVal FogholadeHemayatGhazai As String,  _
                    ByVal FogholadeMashaghelKhadamati As String,  _
                    ByVal FogholadeKhas As String,  _
                    ByVal Type_TbH580 As String,  _
                    ByVal dtEjra As String) As TBH580Row
            Dim rowTBH580Row As TBH580Row = CType(Me.NewRow,TBH580Row)
            Dim columnValuesArray() As Object = New Object() {Family, Code, Name, NFather, CMeli, ShSh, serialSh, DtBorn, MSodor, Jensiat, madrak, DtMadrak, ReshteMadrak, Isar, TypeSandoughBazneshastegi, dtEstekhdam, Raste, Post, RotbeShoghli, Tabaghe, Bimeh, MsBargharari, dtBazneshastegi, DtFot, DtBargharari, mBargharariHoghogh, Nbank, ShHesab, Nshobe, Cshobe, Address, Tel, Mob, kPosti, ShMostakhdem, Sabghe, Id_TbPrs, DtStart, DtEnd, Per, TabagheHokm, RotbeHokm, PostHokm, Shoghl, FogholadeModiriat, Shaghel, TafavotTatbigh, FogholadeIsarGari, KhGang, Barjestegi, FogholadeShoghl, FogholadeSakhtiKar, Sakhti, Tadil, FogholadeIsarGari51, MabeoTefavoteT2BandZM87Isaragran, Vige, MSum, Id_TbHokm, Tedad, SeriHarf, SeriNumber, Sal, Sn_Form, Dt_Form, SnDaftarKol, Hogh_TbH580, Ave_TbH580, ID_TbH580, Noskhe, Estekhdam, TafavotBandYe98, FogholadeRotbeBandi, KaheshNashiazAjraie_J_1_B_Alef_T_12_1400, FogholAdeNeshanhaiDolai, TafavotTatbigh_J_1_B_Alef_T_12, tarmim, RankHokm, Rank, FogholadeTakhassosi, HadeaghlDaryafti, FogholadeHemayatGhazai, FogholadeMashaghelKhadamati, FogholadeKhas, Type_TbH580, dtEjra}
            rowTBH580Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowTBH580Row)
            Return rowTBH580Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TBH580DataTable = CType(MyBase.Clone,TBH580DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TBH580DataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.ColumnFamily = MyBase.Columns("Family")
            Me.ColumnCode = MyBase.Columns("Code")
            Me.ColumnName = MyBase.Columns("Name")
            Me.ColumnNFather = MyBase.Columns("NFather")
            Me.ColumnCMeli = MyBase.Columns("CMeli")
            Me.ColumnShSh = MyBase.Columns("ShSh")
            Me.ColumnserialSh = MyBase.Columns("serialSh")
            Me.ColumnDtBorn = MyBase.Columns("DtBorn")
            Me.ColumnMSodor = MyBase.Columns("MSodor")
            Me.ColumnJensiat = MyBase.Columns("Jensiat")
            Me.Columnmadrak = MyBase.Columns("madrak")
            Me.ColumnDtMadrak = MyBase.Columns("DtMadrak")
            Me.ColumnReshteMadrak = MyBase.Columns("ReshteMadrak")
            Me.ColumnIsar = MyBase.Columns("Isar")
            Me.ColumnTypeSandoughBazneshastegi = MyBase.Columns("TypeSandoughBazneshastegi")
            Me.ColumndtEstekhdam = MyBase.Columns("dtEstekhdam")
            Me.ColumnRaste = MyBase.Columns("Raste")
            Me.ColumnPost = MyBase.Columns("Post")
            Me.ColumnRotbe = MyBase.Columns("RotbeShoghli")
            Me.ColumnTabaghe = MyBase.Columns("Tabaghe")
            Me.ColumnBimeh = MyBase.Columns("Bimeh")
            Me.ColumnMsBargharari = MyBase.Columns("MsBargharari")
            Me.ColumndtBazneshastegi = MyBase.Columns("dtBazneshastegi")
            Me.ColumnDtFot = MyBase.Columns("DtFot")
            Me.ColumnDtBargharari = MyBase.Columns("DtBargharari")
            Me.ColumnmBargharariHoghogh = MyBase.Columns("mBargharariHoghogh")
            Me.ColumnNbank = MyBase.Columns("Nbank")
            Me.ColumnShHesab = MyBase.Columns("ShHesab")
            Me.ColumnNshobe = MyBase.Columns("Nshobe")
            Me.ColumnCshobe = MyBase.Columns("Cshobe")
            Me.ColumnAddress = MyBase.Columns("Address")
            Me.ColumnTel = MyBase.Columns("Tel")
            Me.ColumnMob = MyBase.Columns("Mob")
            Me.ColumnkPosti = MyBase.Columns("kPosti")
            Me.ColumnShMostakhdem = MyBase.Columns("ShMostakhdem")
            Me.ColumnSabghe = MyBase.Columns("Sabghe")
            Me.ColumnId_TbPrs = MyBase.Columns("Id_TbPrs")
            Me.ColumnDtStart = MyBase.Columns("DtStart")
            Me.ColumnDtEnd = MyBase.Columns("DtEnd")
            Me.ColumnPer = MyBase.Columns("Per")
            Me.ColumnTabagheHokm = MyBase.Columns("TabagheHokm")
            Me.ColumnRotbeHokm = MyBase.Columns("RotbeHokm")
            Me.ColumnPostHokm = MyBase.Columns("PostHokm")
            Me.ColumnShoghl = MyBase.Columns("Shoghl")
            Me.ColumnModiriat = MyBase.Columns("FogholadeModiriat")
            Me.ColumnShaghel = MyBase.Columns("Shaghel")
            Me.ColumnTatbigh = MyBase.Columns("TafavotTatbigh")
            Me.ColumnIsarGari = MyBase.Columns("FogholadeIsarGari")
            Me.ColumnKhGang = MyBase.Columns("KhGang")
            Me.ColumnBarjestegi = MyBase.Columns("Barjestegi")
            Me.ColumnFogholadeShoghl = MyBase.Columns("FogholadeShoghl")
            Me.ColumnFogholadeSakhtiKar = MyBase.Columns("FogholadeSakhtiKar")
            Me.ColumnSakhti = MyBase.Columns("Sakhti")
            Me.ColumnTadil = MyBase.Columns("Tadil")
            Me.ColumnIsargari51 = MyBase.Columns("FogholadeIsarGari51")
            Me.ColumnMabeoTefavoteT2BandZM87Isaragran = MyBase.Columns("MabeoTefavoteT2BandZM87Isaragran")
            Me.ColumnVige = MyBase.Columns("Vige")
            Me.ColumnMSum = MyBase.Columns("MSum")
            Me.ColumnId_TbHokm = MyBase.Columns("Id_TbHokm")
            Me.ColumnTedad = MyBase.Columns("Tedad")
            Me.ColumnSeriHarf = MyBase.Columns("SeriHarf")
            Me.ColumnSeriNumber = MyBase.Columns("SeriNumber")
            Me.ColumnSal = MyBase.Columns("Sal")
            Me.ColumnSn_Form = MyBase.Columns("Sn_Form")
            Me.ColumnDt_Form = MyBase.Columns("Dt_Form")
            Me.ColumnSnDaftarKol = MyBase.Columns("SnDaftarKol")
            Me.ColumnHogh_TbH580 = MyBase.Columns("Hogh_TbH580")
            Me.ColumnAve_TbH580 = MyBase.Columns("Ave_TbH580")
            Me.ColumnID_TbH580 = MyBase.Columns("ID_TbH580")
            Me.ColumnNoskhe = MyBase.Columns("Noskhe")
            Me.ColumnEstekhdam = MyBase.Columns("Estekhdam")
            Me.ColumnTafavotBandYe98 = MyBase.Columns("TafavotBandYe98")
            Me.ColumnRotbeBandi = MyBase.Columns("FogholadeRotbeBandi")
            Me.ColumnKaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = MyBase.Columns("KaheshNashiazAjraie_J_1_B_Alef_T_12_1400")
            Me.ColumnFogholAdeNeshanhaiDolai = MyBase.Columns("FogholAdeNeshanhaiDolai")
            Me.columnTafavotTatbigh_J_1_B_Alef_T_12 = MyBase.Columns("TafavotTatbigh_J_1_B_Alef_T_12")
            Me.columntarmim = MyBase.Columns("tarmim")
            Me.columnRankHokm = MyBase.Columns("RankHokm")
            Me.columnRank = MyBase.Columns("Rank")
            Me.columnFogholadeTakhassosi = MyBase.Columns("FogholadeTakhassosi")
            Me.columnHadeaghlDaryafti = MyBase.Columns("HadeaghlDaryafti")
            Me.columnFogholadeHemayatGhazai = MyBase.Columns("FogholadeHemayatGhazai")
            Me.columnFogholadeMashaghelKhadamati = MyBase.Columns("FogholadeMashaghelKhadamati")
            Me.columnFogholadeKhas = MyBase.Columns("FogholadeKhas")
            Me.columnType_TbH580 = MyBase.Columns("Type_TbH580")
            Me.columndtEjra = MyBase.Columns("dtEjra")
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
            Me.ColumnserialSh = New Global.System.Data.DataColumn("serialSh", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnserialSh.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnserialSh")
            Me.ColumnserialSh.ExtendedProperties.Add("Generator_UserColumnName", "serialSh")
            MyBase.Columns.Add(Me.ColumnserialSh)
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
            Me.Columnmadrak = New Global.System.Data.DataColumn("madrak", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columnmadrak.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "Columnmadrak")
            Me.Columnmadrak.ExtendedProperties.Add("Generator_UserColumnName", "madrak")
            MyBase.Columns.Add(Me.Columnmadrak)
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
            Me.ColumnTypeSandoughBazneshastegi = New Global.System.Data.DataColumn("TypeSandoughBazneshastegi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnTypeSandoughBazneshastegi.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnTypeSandoughBazneshastegi")
            Me.ColumnTypeSandoughBazneshastegi.ExtendedProperties.Add("Generator_UserColumnName", "TypeSandoughBazneshastegi")
            MyBase.Columns.Add(Me.ColumnTypeSandoughBazneshastegi)
            Me.ColumndtEstekhdam = New Global.System.Data.DataColumn("dtEstekhdam", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumndtEstekhdam.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumndtEstekhdam")
            Me.ColumndtEstekhdam.ExtendedProperties.Add("Generator_UserColumnName", "dtEstekhdam")
            MyBase.Columns.Add(Me.ColumndtEstekhdam)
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
            Me.ColumndtBazneshastegi = New Global.System.Data.DataColumn("dtBazneshastegi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumndtBazneshastegi.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumndtBazneshastegi")
            Me.ColumndtBazneshastegi.ExtendedProperties.Add("Generator_UserColumnName", "dtBazneshastegi")
            MyBase.Columns.Add(Me.ColumndtBazneshastegi)
            Me.ColumnDtFot = New Global.System.Data.DataColumn("DtFot", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtFot.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtFot")
            Me.ColumnDtFot.ExtendedProperties.Add("Generator_UserColumnName", "DtFot")
            MyBase.Columns.Add(Me.ColumnDtFot)
            Me.ColumnDtBargharari = New Global.System.Data.DataColumn("DtBargharari", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtBargharari.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtBargharari")
            Me.ColumnDtBargharari.ExtendedProperties.Add("Generator_UserColumnName", "DtBargharari")
            MyBase.Columns.Add(Me.ColumnDtBargharari)
            Me.ColumnmBargharariHoghogh = New Global.System.Data.DataColumn("mBargharariHoghogh", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnmBargharariHoghogh.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnmBargharariHoghogh")
            Me.ColumnmBargharariHoghogh.ExtendedProperties.Add("Generator_UserColumnName", "mBargharariHoghogh")
            MyBase.Columns.Add(Me.ColumnmBargharariHoghogh)
            Me.ColumnNbank = New Global.System.Data.DataColumn("Nbank", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnNbank.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnNbank")
            Me.ColumnNbank.ExtendedProperties.Add("Generator_UserColumnName", "Nbank")
            MyBase.Columns.Add(Me.ColumnNbank)
            Me.ColumnShHesab = New Global.System.Data.DataColumn("ShHesab", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnShHesab.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnShHesab")
            Me.ColumnShHesab.ExtendedProperties.Add("Generator_UserColumnName", "ShHesab")
            MyBase.Columns.Add(Me.ColumnShHesab)
            Me.ColumnNshobe = New Global.System.Data.DataColumn("Nshobe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnNshobe.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnNshobe")
            Me.ColumnNshobe.ExtendedProperties.Add("Generator_UserColumnName", "Nshobe")
            MyBase.Columns.Add(Me.ColumnNshobe)
            Me.ColumnCshobe = New Global.System.Data.DataColumn("Cshobe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnCshobe.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnCshobe")
            Me.ColumnCshobe.ExtendedProperties.Add("Generator_UserColumnName", "Cshobe")
            MyBase.Columns.Add(Me.ColumnCshobe)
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
            Me.ColumnkPosti = New Global.System.Data.DataColumn("kPosti", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnkPosti.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnkPosti")
            Me.ColumnkPosti.ExtendedProperties.Add("Generator_UserColumnName", "kPosti")
            MyBase.Columns.Add(Me.ColumnkPosti)
            Me.ColumnShMostakhdem = New Global.System.Data.DataColumn("ShMostakhdem", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnShMostakhdem.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnShMostakhdem")
            Me.ColumnShMostakhdem.ExtendedProperties.Add("Generator_UserColumnName", "ShMostakhdem")
            MyBase.Columns.Add(Me.ColumnShMostakhdem)
            Me.ColumnSabghe = New Global.System.Data.DataColumn("Sabghe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSabghe.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSabghe")
            Me.ColumnSabghe.ExtendedProperties.Add("Generator_UserColumnName", "Sabghe")
            MyBase.Columns.Add(Me.ColumnSabghe)
            Me.ColumnId_TbPrs = New Global.System.Data.DataColumn("Id_TbPrs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnId_TbPrs.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnId_TbPrs")
            Me.ColumnId_TbPrs.ExtendedProperties.Add("Generator_UserColumnName", "Id_TbPrs")
            MyBase.Columns.Add(Me.ColumnId_TbPrs)
            Me.ColumnDtStart = New Global.System.Data.DataColumn("DtStart", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtStart.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtStart")
            Me.ColumnDtStart.ExtendedProperties.Add("Generator_UserColumnName", "DtStart")
            MyBase.Columns.Add(Me.ColumnDtStart)
            Me.ColumnDtEnd = New Global.System.Data.DataColumn("DtEnd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtEnd.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtEnd")
            Me.ColumnDtEnd.ExtendedProperties.Add("Generator_UserColumnName", "DtEnd")
            MyBase.Columns.Add(Me.ColumnDtEnd)
            Me.ColumnPer = New Global.System.Data.DataColumn("Per", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnPer.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnPer")
            Me.ColumnPer.ExtendedProperties.Add("Generator_UserColumnName", "Per")
            MyBase.Columns.Add(Me.ColumnPer)
            Me.ColumnTabagheHokm = New Global.System.Data.DataColumn("TabagheHokm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnTabagheHokm.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnTabagheHokm")
            Me.ColumnTabagheHokm.ExtendedProperties.Add("Generator_UserColumnName", "TabagheHokm")
            MyBase.Columns.Add(Me.ColumnTabagheHokm)
            Me.ColumnRotbeHokm = New Global.System.Data.DataColumn("RotbeHokm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnRotbeHokm.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnRotbeHokm")
            Me.ColumnRotbeHokm.ExtendedProperties.Add("Generator_UserColumnName", "RotbeHokm")
            MyBase.Columns.Add(Me.ColumnRotbeHokm)
            Me.ColumnPostHokm = New Global.System.Data.DataColumn("PostHokm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnPostHokm.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnPostHokm")
            Me.ColumnPostHokm.ExtendedProperties.Add("Generator_UserColumnName", "PostHokm")
            MyBase.Columns.Add(Me.ColumnPostHokm)
            Me.ColumnShoghl = New Global.System.Data.DataColumn("Shoghl", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnShoghl.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnShoghl")
            Me.ColumnShoghl.ExtendedProperties.Add("Generator_UserColumnName", "Shoghl")
            MyBase.Columns.Add(Me.ColumnShoghl)
            Me.ColumnModiriat = New Global.System.Data.DataColumn("FogholadeModiriat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnModiriat.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "ModiriatColumn")
            Me.ColumnModiriat.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnModiriat")
            Me.ColumnModiriat.ExtendedProperties.Add("Generator_UserColumnName", "FogholadeModiriat")
            MyBase.Columns.Add(Me.ColumnModiriat)
            Me.ColumnShaghel = New Global.System.Data.DataColumn("Shaghel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnShaghel.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnShaghel")
            Me.ColumnShaghel.ExtendedProperties.Add("Generator_UserColumnName", "Shaghel")
            MyBase.Columns.Add(Me.ColumnShaghel)
            Me.ColumnTatbigh = New Global.System.Data.DataColumn("TafavotTatbigh", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnTatbigh.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "TatbighColumn")
            Me.ColumnTatbigh.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnTatbigh")
            Me.ColumnTatbigh.ExtendedProperties.Add("Generator_UserColumnName", "TafavotTatbigh")
            MyBase.Columns.Add(Me.ColumnTatbigh)
            Me.ColumnIsarGari = New Global.System.Data.DataColumn("FogholadeIsarGari", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnIsarGari.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "IsarGariColumn")
            Me.ColumnIsarGari.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnIsarGari")
            Me.ColumnIsarGari.ExtendedProperties.Add("Generator_UserColumnName", "FogholadeIsarGari")
            MyBase.Columns.Add(Me.ColumnIsarGari)
            Me.ColumnKhGang = New Global.System.Data.DataColumn("KhGang", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnKhGang.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnKhGang")
            Me.ColumnKhGang.ExtendedProperties.Add("Generator_UserColumnName", "KhGang")
            MyBase.Columns.Add(Me.ColumnKhGang)
            Me.ColumnBarjestegi = New Global.System.Data.DataColumn("Barjestegi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnBarjestegi.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnBarjestegi")
            Me.ColumnBarjestegi.ExtendedProperties.Add("Generator_UserColumnName", "Barjestegi")
            MyBase.Columns.Add(Me.ColumnBarjestegi)
            Me.ColumnFogholadeShoghl = New Global.System.Data.DataColumn("FogholadeShoghl", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFogholadeShoghl.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFogholadeShoghl")
            Me.ColumnFogholadeShoghl.ExtendedProperties.Add("Generator_UserColumnName", "FogholadeShoghl")
            MyBase.Columns.Add(Me.ColumnFogholadeShoghl)
            Me.ColumnFogholadeSakhtiKar = New Global.System.Data.DataColumn("FogholadeSakhtiKar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFogholadeSakhtiKar.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFogholadeSakhtiKar")
            Me.ColumnFogholadeSakhtiKar.ExtendedProperties.Add("Generator_UserColumnName", "FogholadeSakhtiKar")
            MyBase.Columns.Add(Me.ColumnFogholadeSakhtiKar)
            Me.ColumnSakhti = New Global.System.Data.DataColumn("Sakhti", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSakhti.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSakhti")
            Me.ColumnSakhti.ExtendedProperties.Add("Generator_UserColumnName", "Sakhti")
            MyBase.Columns.Add(Me.ColumnSakhti)
            Me.ColumnTadil = New Global.System.Data.DataColumn("Tadil", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnTadil.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnTadil")
            Me.ColumnTadil.ExtendedProperties.Add("Generator_UserColumnName", "Tadil")
            MyBase.Columns.Add(Me.ColumnTadil)
            Me.ColumnIsargari51 = New Global.System.Data.DataColumn("FogholadeIsarGari51", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnIsargari51.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "Isargari51Column")
            Me.ColumnIsargari51.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnIsargari51")
            Me.ColumnIsargari51.ExtendedProperties.Add("Generator_UserColumnName", "FogholadeIsarGari51")
            MyBase.Columns.Add(Me.ColumnIsargari51)
            Me.ColumnMabeoTefavoteT2BandZM87Isaragran = New Global.System.Data.DataColumn("MabeoTefavoteT2BandZM87Isaragran", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMabeoTefavoteT2BandZM87Isaragran.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMabeoTefavoteT2BandZM87Isaragran")
            Me.ColumnMabeoTefavoteT2BandZM87Isaragran.ExtendedProperties.Add("Generator_UserColumnName", "MabeoTefavoteT2BandZM87Isaragran")
            MyBase.Columns.Add(Me.ColumnMabeoTefavoteT2BandZM87Isaragran)
            Me.ColumnVige = New Global.System.Data.DataColumn("Vige", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnVige.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnVige")
            Me.ColumnVige.ExtendedProperties.Add("Generator_UserColumnName", "Vige")
            MyBase.Columns.Add(Me.ColumnVige)
            Me.ColumnMSum = New Global.System.Data.DataColumn("MSum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMSum.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMSum")
            Me.ColumnMSum.ExtendedProperties.Add("Generator_UserColumnName", "MSum")
            MyBase.Columns.Add(Me.ColumnMSum)
            Me.ColumnId_TbHokm = New Global.System.Data.DataColumn("Id_TbHokm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnId_TbHokm.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnId_TbHokm")
            Me.ColumnId_TbHokm.ExtendedProperties.Add("Generator_UserColumnName", "Id_TbHokm")
            MyBase.Columns.Add(Me.ColumnId_TbHokm)
            Me.ColumnTedad = New Global.System.Data.DataColumn("Tedad", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnTedad.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnTedad")
            Me.ColumnTedad.ExtendedProperties.Add("Generator_UserColumnName", "Tedad")
            MyBase.Columns.Add(Me.ColumnTedad)
            Me.ColumnSeriHarf = New Global.System.Data.DataColumn("SeriHarf", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSeriHarf.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSeriHarf")
            Me.ColumnSeriHarf.ExtendedProperties.Add("Generator_UserColumnName", "SeriHarf")
            MyBase.Columns.Add(Me.ColumnSeriHarf)
            Me.ColumnSeriNumber = New Global.System.Data.DataColumn("SeriNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSeriNumber.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSeriNumber")
            Me.ColumnSeriNumber.ExtendedProperties.Add("Generator_UserColumnName", "SeriNumber")
            MyBase.Columns.Add(Me.ColumnSeriNumber)
            Me.ColumnSal = New Global.System.Data.DataColumn("Sal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSal.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSal")
            Me.ColumnSal.ExtendedProperties.Add("Generator_UserColumnName", "Sal")
            MyBase.Columns.Add(Me.ColumnSal)
            Me.ColumnSn_Form = New Global.System.Data.DataColumn("Sn_Form", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSn_Form.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSn_Form")
            Me.ColumnSn_Form.ExtendedProperties.Add("Generator_UserColumnName", "Sn_Form")
            MyBase.Columns.Add(Me.ColumnSn_Form)
            Me.ColumnDt_Form = New Global.System.Data.DataColumn("Dt_Form", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDt_Form.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDt_Form")
            Me.ColumnDt_Form.ExtendedProperties.Add("Generator_UserColumnName", "Dt_Form")
            MyBase.Columns.Add(Me.ColumnDt_Form)
            Me.ColumnSnDaftarKol = New Global.System.Data.DataColumn("SnDaftarKol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSnDaftarKol.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSnDaftarKol")
            Me.ColumnSnDaftarKol.ExtendedProperties.Add("Generator_UserColumnName", "SnDaftarKol")
            MyBase.Columns.Add(Me.ColumnSnDaftarKol)
            Me.ColumnHogh_TbH580 = New Global.System.Data.DataColumn("Hogh_TbH580", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnHogh_TbH580.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnHogh_TbH580")
            Me.ColumnHogh_TbH580.ExtendedProperties.Add("Generator_UserColumnName", "Hogh_TbH580")
            MyBase.Columns.Add(Me.ColumnHogh_TbH580)
            Me.ColumnAve_TbH580 = New Global.System.Data.DataColumn("Ave_TbH580", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnAve_TbH580.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnAve_TbH580")
            Me.ColumnAve_TbH580.ExtendedProperties.Add("Generator_UserColumnName", "Ave_TbH580")
            MyBase.Columns.Add(Me.ColumnAve_TbH580)
            Me.ColumnID_TbH580 = New Global.System.Data.DataColumn("ID_TbH580", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnID_TbH580.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnID_TbH580")
            Me.ColumnID_TbH580.ExtendedProperties.Add("Generator_UserColumnName", "ID_TbH580")
            MyBase.Columns.Add(Me.ColumnID_TbH580)
            Me.ColumnNoskhe = New Global.System.Data.DataColumn("Noskhe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnNoskhe.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnNoskhe")
            Me.ColumnNoskhe.ExtendedProperties.Add("Generator_UserColumnName", "Noskhe")
            MyBase.Columns.Add(Me.ColumnNoskhe)
            Me.ColumnEstekhdam = New Global.System.Data.DataColumn("Estekhdam", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnEstekhdam.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnEstekhdam")
            Me.ColumnEstekhdam.ExtendedProperties.Add("Generator_UserColumnName", "Estekhdam")
            MyBase.Columns.Add(Me.ColumnEstekhdam)
            Me.ColumnTafavotBandYe98 = New Global.System.Data.DataColumn("TafavotBandYe98", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnTafavotBandYe98.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnTafavotBandYe98")
            Me.ColumnTafavotBandYe98.ExtendedProperties.Add("Generator_UserColumnName", "TafavotBandYe98")
            MyBase.Columns.Add(Me.ColumnTafavotBandYe98)
            Me.ColumnRotbeBandi = New Global.System.Data.DataColumn("FogholadeRotbeBandi", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnRotbeBandi.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "RotbeBandiColumn")
            Me.ColumnRotbeBandi.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnRotbeBandi")
            Me.ColumnRotbeBandi.ExtendedProperties.Add("Generator_UserColumnName", "FogholadeRotbeBandi")
            MyBase.Columns.Add(Me.ColumnRotbeBandi)
            Me.ColumnKaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = New Global.System.Data.DataColumn("KaheshNashiazAjraie_J_1_B_Alef_T_12_1400", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnKaheshNashiazAjraie_J_1_B_Alef_T_12_1400")
            Me.ColumnKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.ExtendedProperties.Add("Generator_UserColumnName", "KaheshNashiazAjraie_J_1_B_Alef_T_12_1400")
            MyBase.Columns.Add(Me.ColumnKaheshNashiazAjraie_J_1_B_Alef_T_12_1400)
            Me.ColumnFogholAdeNeshanhaiDolai = New Global.System.Data.DataColumn("FogholAdeNeshanhaiDolai", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFogholAdeNeshanhaiDolai.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFogholAdeNeshanhaiDolai")
            Me.ColumnFogholAdeNeshanhaiDolai.ExtendedProperties.Add("Generator_UserColumnName", "FogholAdeNeshanhaiDolai")
            MyBase.Columns.Add(Me.ColumnFogholAdeNeshanhaiDolai)
            Me.columnTafavotTatbigh_J_1_B_Alef_T_12 = New Global.System.Data.DataColumn("TafavotTatbigh_J_1_B_Alef_T_12", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTafavotTatbigh_J_1_B_Alef_T_12)
            Me.columntarmim = New Global.System.Data.DataColumn("tarmim", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntarmim)
            Me.columnRankHokm = New Global.System.Data.DataColumn("RankHokm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRankHokm)
            Me.columnRank = New Global.System.Data.DataColumn("Rank", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRank)
            Me.columnFogholadeTakhassosi = New Global.System.Data.DataColumn("FogholadeTakhassosi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFogholadeTakhassosi)
            Me.columnHadeaghlDaryafti = New Global.System.Data.DataColumn("HadeaghlDaryafti", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHadeaghlDaryafti)
            Me.columnFogholadeHemayatGhazai = New Global.System.Data.DataColumn("FogholadeHemayatGhazai", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFogholadeHemayatGhazai)
            Me.columnFogholadeMashaghelKhadamati = New Global.System.Data.DataColumn("FogholadeMashaghelKhadamati", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFogholadeMashaghelKhadamati)
            Me.columnFogholadeKhas = New Global.System.Data.DataColumn("FogholadeKhas", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFogholadeKhas)
            Me.columnType_TbH580 = New Global.System.Data.DataColumn("Type_TbH580", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType_TbH580)
            Me.columndtEjra = New Global.System.Data.DataColumn("dtEjra", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndtEjra)
            Me.ColumnRotbeBandi.DefaultValue = CType(0,Long)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTBH580Row() As TBH580Row
            Return CType(Me.NewRow,TBH580Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TBH580Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TBH580Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TBH580RowChangedEvent) Is Nothing) Then
                RaiseEvent TBH580RowChanged(Me, New TBH580RowChangeEvent(CType(e.Row,TBH580Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TBH580RowChangingEvent) Is Nothing) Then
                RaiseEvent TBH580RowChanging(Me, New TBH580RowChangeEvent(CType(e.Row,TBH580Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TBH580RowDeletedEvent) Is Nothing) Then
                RaiseEvent TBH580RowDeleted(Me, New TBH580RowChangeEvent(CType(e.Row,TBH580Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TBH580RowDeletingEvent) Is Nothing) Then
                RaiseEvent TBH580RowDeleting(Me, New TBH580RowChangeEvent(CType(e.Row,TBH580Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTBH580Row(ByVal row As TBH580Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DsRpt580 = New DsRpt580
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
            attribute2.FixedValue = "TBH580DataTable"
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
    Public Class TBH580Row
        Inherits Global.System.Data.DataRow
        
        Private tableTBH580 As TBH580DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTBH580 = CType(Me.Table,TBH580DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Family() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.FamilyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Family' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.FamilyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Code() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Code' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.CodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NFather() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.NFatherColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NFather' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.NFatherColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CMeli() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.CMeliColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CMeli' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.CMeliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShSh() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.ShShColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShSh' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.ShShColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property serialSh() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.serialShColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'serialSh' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.serialShColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtBorn() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.DtBornColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtBorn' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.DtBornColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MSodor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.MSodorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MSodor' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.MSodorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Jensiat() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.JensiatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Jensiat' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.JensiatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property madrak() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.madrakColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'madrak' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.madrakColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtMadrak() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.DtMadrakColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtMadrak' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.DtMadrakColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReshteMadrak() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.ReshteMadrakColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReshteMadrak' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.ReshteMadrakColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Isar() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.IsarColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Isar' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.IsarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TypeSandoughBazneshastegi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.TypeSandoughBazneshastegiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TypeSandoughBazneshastegi' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.TypeSandoughBazneshastegiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dtEstekhdam() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.dtEstekhdamColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dtEstekhdam' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.dtEstekhdamColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Raste() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.RasteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Raste' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.RasteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Post() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.PostColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Post' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.PostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RotbeShoghli() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.RotbeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RotbeShoghli' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.RotbeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tabaghe() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.TabagheColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tabaghe' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.TabagheColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Bimeh() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.BimehColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Bimeh' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.BimehColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MsBargharari() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.MsBargharariColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MsBargharari' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.MsBargharariColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dtBazneshastegi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.dtBazneshastegiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dtBazneshastegi' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.dtBazneshastegiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtFot() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.DtFotColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtFot' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.DtFotColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtBargharari() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.DtBargharariColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtBargharari' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.DtBargharariColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mBargharariHoghogh() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.mBargharariHoghoghColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mBargharariHoghogh' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.mBargharariHoghoghColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Nbank() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.NbankColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nbank' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.NbankColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShHesab() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.ShHesabColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShHesab' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.ShHesabColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Nshobe() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.NshobeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nshobe' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.NshobeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cshobe() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.CshobeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cshobe' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.CshobeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Address() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.AddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Address' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.AddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tel() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.TelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tel' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.TelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mob() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.MobColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mob' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.MobColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property kPosti() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.kPostiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kPosti' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.kPostiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShMostakhdem() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.ShMostakhdemColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShMostakhdem' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.ShMostakhdemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sabghe() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.SabgheColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sabghe' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.SabgheColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Id_TbPrs() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.Id_TbPrsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Id_TbPrs' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.Id_TbPrsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtStart() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.DtStartColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtStart' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.DtStartColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtEnd() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.DtEndColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtEnd' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.DtEndColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Per() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.PerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Per' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.PerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TabagheHokm() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.TabagheHokmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TabagheHokm' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.TabagheHokmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RotbeHokm() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.RotbeHokmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RotbeHokm' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.RotbeHokmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PostHokm() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.PostHokmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PostHokm' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.PostHokmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Shoghl() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.ShoghlColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Shoghl' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.ShoghlColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FogholadeModiriat() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.ModiriatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FogholadeModiriat' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.ModiriatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Shaghel() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.ShaghelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Shaghel' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.ShaghelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TafavotTatbigh() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.TatbighColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TafavotTatbigh' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.TatbighColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FogholadeIsarGari() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.IsarGariColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FogholadeIsarGari' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.IsarGariColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property KhGang() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.KhGangColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KhGang' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.KhGangColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Barjestegi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.BarjestegiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Barjestegi' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.BarjestegiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FogholadeShoghl() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.FogholadeShoghlColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FogholadeShoghl' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.FogholadeShoghlColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FogholadeSakhtiKar() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.FogholadeSakhtiKarColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FogholadeSakhtiKar' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.FogholadeSakhtiKarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sakhti() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.SakhtiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sakhti' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.SakhtiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tadil() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.TadilColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tadil' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.TadilColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FogholadeIsarGari51() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.Isargari51Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FogholadeIsarGari51' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.Isargari51Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MabeoTefavoteT2BandZM87Isaragran() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.MabeoTefavoteT2BandZM87IsaragranColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MabeoTefavoteT2BandZM87Isaragran' in table 'TBH580' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.MabeoTefavoteT2BandZM87IsaragranColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Vige() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.VigeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Vige' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.VigeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MSum() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.MSumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MSum' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.MSumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Id_TbHokm() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.Id_TbHokmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Id_TbHokm' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.Id_TbHokmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tedad() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.TedadColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tedad' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.TedadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SeriHarf() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.SeriHarfColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SeriHarf' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.SeriHarfColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SeriNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.SeriNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SeriNumber' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.SeriNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sal() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.SalColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sal' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.SalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sn_Form() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.Sn_FormColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sn_Form' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.Sn_FormColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dt_Form() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.Dt_FormColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dt_Form' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.Dt_FormColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SnDaftarKol() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.SnDaftarKolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SnDaftarKol' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.SnDaftarKolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Hogh_TbH580() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.Hogh_TbH580Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Hogh_TbH580' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.Hogh_TbH580Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ave_TbH580() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.Ave_TbH580Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ave_TbH580' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.Ave_TbH580Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbH580() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.ID_TbH580Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbH580' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.ID_TbH580Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Noskhe() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.NoskheColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Noskhe' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.NoskheColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Estekhdam() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.EstekhdamColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Estekhdam' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.EstekhdamColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TafavotBandYe98() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.TafavotBandYe98Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TafavotBandYe98' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.TafavotBandYe98Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FogholadeRotbeBandi() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.RotbeBandiColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FogholadeRotbeBandi' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.RotbeBandiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property KaheshNashiazAjraie_J_1_B_Alef_T_12_1400() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.KaheshNashiazAjraie_J_1_B_Alef_T_12_1400Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KaheshNashiazAjraie_J_1_B_Alef_T_12_1400' in table 'TBH580' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.KaheshNashiazAjraie_J_1_B_Alef_T_12_1400Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FogholAdeNeshanhaiDolai() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.FogholAdeNeshanhaiDolaiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FogholAdeNeshanhaiDolai' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.FogholAdeNeshanhaiDolaiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TafavotTatbigh_J_1_B_Alef_T_12() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.TafavotTatbigh_J_1_B_Alef_T_12Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TafavotTatbigh_J_1_B_Alef_T_12' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.TafavotTatbigh_J_1_B_Alef_T_12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tarmim() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.tarmimColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tarmim' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.tarmimColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RankHokm() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.RankHokmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RankHokm' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.RankHokmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Rank() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.RankColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Rank' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.RankColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FogholadeTakhassosi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.FogholadeTakhassosiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FogholadeTakhassosi' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.FogholadeTakhassosiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HadeaghlDaryafti() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.HadeaghlDaryaftiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HadeaghlDaryafti' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.HadeaghlDaryaftiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FogholadeHemayatGhazai() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.FogholadeHemayatGhazaiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FogholadeHemayatGhazai' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.FogholadeHemayatGhazaiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FogholadeMashaghelKhadamati() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.FogholadeMashaghelKhadamatiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FogholadeMashaghelKhadamati' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.FogholadeMashaghelKhadamatiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FogholadeKhas() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.FogholadeKhasColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FogholadeKhas' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.FogholadeKhasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Type_TbH580() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.Type_TbH580Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Type_TbH580' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.Type_TbH580Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dtEjra() As String
            Get
                Try 
                    Return CType(Me(Me.tableTBH580.dtEjraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dtEjra' in table 'TBH580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTBH580.dtEjraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFamilyNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.FamilyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFamilyNull()
            Me(Me.tableTBH580.FamilyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodeNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.CodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodeNull()
            Me(Me.tableTBH580.CodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableTBH580.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNFatherNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.NFatherColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNFatherNull()
            Me(Me.tableTBH580.NFatherColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCMeliNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.CMeliColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCMeliNull()
            Me(Me.tableTBH580.CMeliColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShShNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.ShShColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShShNull()
            Me(Me.tableTBH580.ShShColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsserialShNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.serialShColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetserialShNull()
            Me(Me.tableTBH580.serialShColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtBornNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.DtBornColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtBornNull()
            Me(Me.tableTBH580.DtBornColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMSodorNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.MSodorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMSodorNull()
            Me(Me.tableTBH580.MSodorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsJensiatNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.JensiatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetJensiatNull()
            Me(Me.tableTBH580.JensiatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmadrakNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.madrakColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmadrakNull()
            Me(Me.tableTBH580.madrakColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtMadrakNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.DtMadrakColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtMadrakNull()
            Me(Me.tableTBH580.DtMadrakColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReshteMadrakNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.ReshteMadrakColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReshteMadrakNull()
            Me(Me.tableTBH580.ReshteMadrakColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsarNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.IsarColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsarNull()
            Me(Me.tableTBH580.IsarColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeSandoughBazneshastegiNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.TypeSandoughBazneshastegiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeSandoughBazneshastegiNull()
            Me(Me.tableTBH580.TypeSandoughBazneshastegiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdtEstekhdamNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.dtEstekhdamColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdtEstekhdamNull()
            Me(Me.tableTBH580.dtEstekhdamColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRasteNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.RasteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRasteNull()
            Me(Me.tableTBH580.RasteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPostNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.PostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPostNull()
            Me(Me.tableTBH580.PostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRotbeShoghliNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.RotbeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRotbeShoghliNull()
            Me(Me.tableTBH580.RotbeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTabagheNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.TabagheColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTabagheNull()
            Me(Me.tableTBH580.TabagheColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBimehNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.BimehColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBimehNull()
            Me(Me.tableTBH580.BimehColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMsBargharariNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.MsBargharariColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMsBargharariNull()
            Me(Me.tableTBH580.MsBargharariColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdtBazneshastegiNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.dtBazneshastegiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdtBazneshastegiNull()
            Me(Me.tableTBH580.dtBazneshastegiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtFotNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.DtFotColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtFotNull()
            Me(Me.tableTBH580.DtFotColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtBargharariNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.DtBargharariColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtBargharariNull()
            Me(Me.tableTBH580.DtBargharariColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmBargharariHoghoghNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.mBargharariHoghoghColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmBargharariHoghoghNull()
            Me(Me.tableTBH580.mBargharariHoghoghColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNbankNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.NbankColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNbankNull()
            Me(Me.tableTBH580.NbankColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShHesabNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.ShHesabColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShHesabNull()
            Me(Me.tableTBH580.ShHesabColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNshobeNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.NshobeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNshobeNull()
            Me(Me.tableTBH580.NshobeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCshobeNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.CshobeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCshobeNull()
            Me(Me.tableTBH580.CshobeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAddressNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.AddressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAddressNull()
            Me(Me.tableTBH580.AddressColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTelNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.TelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTelNull()
            Me(Me.tableTBH580.TelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMobNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.MobColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMobNull()
            Me(Me.tableTBH580.MobColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IskPostiNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.kPostiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetkPostiNull()
            Me(Me.tableTBH580.kPostiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShMostakhdemNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.ShMostakhdemColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShMostakhdemNull()
            Me(Me.tableTBH580.ShMostakhdemColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSabgheNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.SabgheColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSabgheNull()
            Me(Me.tableTBH580.SabgheColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsId_TbPrsNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.Id_TbPrsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetId_TbPrsNull()
            Me(Me.tableTBH580.Id_TbPrsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtStartNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.DtStartColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtStartNull()
            Me(Me.tableTBH580.DtStartColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtEndNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.DtEndColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtEndNull()
            Me(Me.tableTBH580.DtEndColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPerNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.PerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPerNull()
            Me(Me.tableTBH580.PerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTabagheHokmNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.TabagheHokmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTabagheHokmNull()
            Me(Me.tableTBH580.TabagheHokmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRotbeHokmNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.RotbeHokmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRotbeHokmNull()
            Me(Me.tableTBH580.RotbeHokmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPostHokmNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.PostHokmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPostHokmNull()
            Me(Me.tableTBH580.PostHokmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShoghlNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.ShoghlColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShoghlNull()
            Me(Me.tableTBH580.ShoghlColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFogholadeModiriatNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.ModiriatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFogholadeModiriatNull()
            Me(Me.tableTBH580.ModiriatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShaghelNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.ShaghelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShaghelNull()
            Me(Me.tableTBH580.ShaghelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTafavotTatbighNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.TatbighColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTafavotTatbighNull()
            Me(Me.tableTBH580.TatbighColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFogholadeIsarGariNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.IsarGariColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFogholadeIsarGariNull()
            Me(Me.tableTBH580.IsarGariColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsKhGangNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.KhGangColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetKhGangNull()
            Me(Me.tableTBH580.KhGangColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBarjestegiNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.BarjestegiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBarjestegiNull()
            Me(Me.tableTBH580.BarjestegiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFogholadeShoghlNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.FogholadeShoghlColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFogholadeShoghlNull()
            Me(Me.tableTBH580.FogholadeShoghlColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFogholadeSakhtiKarNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.FogholadeSakhtiKarColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFogholadeSakhtiKarNull()
            Me(Me.tableTBH580.FogholadeSakhtiKarColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSakhtiNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.SakhtiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSakhtiNull()
            Me(Me.tableTBH580.SakhtiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTadilNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.TadilColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTadilNull()
            Me(Me.tableTBH580.TadilColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFogholadeIsarGari51Null() As Boolean
            Return Me.IsNull(Me.tableTBH580.Isargari51Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFogholadeIsarGari51Null()
            Me(Me.tableTBH580.Isargari51Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMabeoTefavoteT2BandZM87IsaragranNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.MabeoTefavoteT2BandZM87IsaragranColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMabeoTefavoteT2BandZM87IsaragranNull()
            Me(Me.tableTBH580.MabeoTefavoteT2BandZM87IsaragranColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVigeNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.VigeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVigeNull()
            Me(Me.tableTBH580.VigeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMSumNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.MSumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMSumNull()
            Me(Me.tableTBH580.MSumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsId_TbHokmNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.Id_TbHokmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetId_TbHokmNull()
            Me(Me.tableTBH580.Id_TbHokmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTedadNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.TedadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTedadNull()
            Me(Me.tableTBH580.TedadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSeriHarfNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.SeriHarfColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSeriHarfNull()
            Me(Me.tableTBH580.SeriHarfColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSeriNumberNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.SeriNumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSeriNumberNull()
            Me(Me.tableTBH580.SeriNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSalNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.SalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSalNull()
            Me(Me.tableTBH580.SalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSn_FormNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.Sn_FormColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSn_FormNull()
            Me(Me.tableTBH580.Sn_FormColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDt_FormNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.Dt_FormColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDt_FormNull()
            Me(Me.tableTBH580.Dt_FormColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSnDaftarKolNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.SnDaftarKolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSnDaftarKolNull()
            Me(Me.tableTBH580.SnDaftarKolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHogh_TbH580Null() As Boolean
            Return Me.IsNull(Me.tableTBH580.Hogh_TbH580Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHogh_TbH580Null()
            Me(Me.tableTBH580.Hogh_TbH580Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAve_TbH580Null() As Boolean
            Return Me.IsNull(Me.tableTBH580.Ave_TbH580Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAve_TbH580Null()
            Me(Me.tableTBH580.Ave_TbH580Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbH580Null() As Boolean
            Return Me.IsNull(Me.tableTBH580.ID_TbH580Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbH580Null()
            Me(Me.tableTBH580.ID_TbH580Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoskheNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.NoskheColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoskheNull()
            Me(Me.tableTBH580.NoskheColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEstekhdamNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.EstekhdamColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEstekhdamNull()
            Me(Me.tableTBH580.EstekhdamColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTafavotBandYe98Null() As Boolean
            Return Me.IsNull(Me.tableTBH580.TafavotBandYe98Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTafavotBandYe98Null()
            Me(Me.tableTBH580.TafavotBandYe98Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFogholadeRotbeBandiNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.RotbeBandiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFogholadeRotbeBandiNull()
            Me(Me.tableTBH580.RotbeBandiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Null() As Boolean
            Return Me.IsNull(Me.tableTBH580.KaheshNashiazAjraie_J_1_B_Alef_T_12_1400Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Null()
            Me(Me.tableTBH580.KaheshNashiazAjraie_J_1_B_Alef_T_12_1400Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFogholAdeNeshanhaiDolaiNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.FogholAdeNeshanhaiDolaiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFogholAdeNeshanhaiDolaiNull()
            Me(Me.tableTBH580.FogholAdeNeshanhaiDolaiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTafavotTatbigh_J_1_B_Alef_T_12Null() As Boolean
            Return Me.IsNull(Me.tableTBH580.TafavotTatbigh_J_1_B_Alef_T_12Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTafavotTatbigh_J_1_B_Alef_T_12Null()
            Me(Me.tableTBH580.TafavotTatbigh_J_1_B_Alef_T_12Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstarmimNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.tarmimColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettarmimNull()
            Me(Me.tableTBH580.tarmimColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRankHokmNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.RankHokmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRankHokmNull()
            Me(Me.tableTBH580.RankHokmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRankNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.RankColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRankNull()
            Me(Me.tableTBH580.RankColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFogholadeTakhassosiNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.FogholadeTakhassosiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFogholadeTakhassosiNull()
            Me(Me.tableTBH580.FogholadeTakhassosiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHadeaghlDaryaftiNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.HadeaghlDaryaftiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHadeaghlDaryaftiNull()
            Me(Me.tableTBH580.HadeaghlDaryaftiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFogholadeHemayatGhazaiNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.FogholadeHemayatGhazaiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFogholadeHemayatGhazaiNull()
            Me(Me.tableTBH580.FogholadeHemayatGhazaiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFogholadeMashaghelKhadamatiNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.FogholadeMashaghelKhadamatiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFogholadeMashaghelKhadamatiNull()
            Me(Me.tableTBH580.FogholadeMashaghelKhadamatiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFogholadeKhasNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.FogholadeKhasColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFogholadeKhasNull()
            Me(Me.tableTBH580.FogholadeKhasColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsType_TbH580Null() As Boolean
            Return Me.IsNull(Me.tableTBH580.Type_TbH580Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetType_TbH580Null()
            Me(Me.tableTBH580.Type_TbH580Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdtEjraNull() As Boolean
            Return Me.IsNull(Me.tableTBH580.dtEjraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdtEjraNull()
            Me(Me.tableTBH580.dtEjraColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TBH580RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TBH580Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TBH580Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As TBH580Row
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
