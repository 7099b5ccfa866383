'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DSHokm580"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class DSHokm580
    Inherits Global.System.Data.DataSet
    
    Private tableDTHokm580 As DTHokm580DataTable
    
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
            If (Not (ds.Tables("DTHokm580")) Is Nothing) Then
                MyBase.Tables.Add(New DTHokm580DataTable(ds.Tables("DTHokm580")))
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
    Public ReadOnly Property DTHokm580() As DTHokm580DataTable
        Get
            Return Me.tableDTHokm580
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
        Dim cln As DSHokm580 = CType(MyBase.Clone,DSHokm580)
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
            If (Not (ds.Tables("DTHokm580")) Is Nothing) Then
                MyBase.Tables.Add(New DTHokm580DataTable(ds.Tables("DTHokm580")))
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
        Me.tableDTHokm580 = CType(MyBase.Tables("DTHokm580"),DTHokm580DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTHokm580) Is Nothing) Then
                Me.tableDTHokm580.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DSHokm580"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSHokm580.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableDTHokm580 = New DTHokm580DataTable()
        MyBase.Tables.Add(Me.tableDTHokm580)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDTHokm580() As Boolean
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
        Dim ds As DSHokm580 = New DSHokm580()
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
    
    Public Delegate Sub DTHokm580RowChangeEventHandler(ByVal sender As Object, ByVal e As DTHokm580RowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class DTHokm580DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private ColumnDtstart As Global.System.Data.DataColumn
        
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
        
        Private ColumnID_TbH580_TbHokm As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DTHokm580"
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
        Public ReadOnly Property DtstartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDtstart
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
        Public ReadOnly Property ID_TbH580_TbHokmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnID_TbH580_TbHokm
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DTHokm580Row
            Get
                Return CType(Me.Rows(index),DTHokm580Row)
            End Get
        End Property
        
        Public Event DTHokm580RowChanging As DTHokm580RowChangeEventHandler
        
        Public Event DTHokm580RowChanged As DTHokm580RowChangeEventHandler
        
        Public Event DTHokm580RowDeleting As DTHokm580RowChangeEventHandler
        
        Public Event DTHokm580RowDeleted As DTHokm580RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDTHokm580Row(ByVal row As DTHokm580Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDTHokm580Row( _
                    ByVal Dtstart As String,  _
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
                    ByVal ID_TbH580_TbHokm As String) As DTHokm580Row
            Dim rowDTHokm580Row As DTHokm580Row = CType(Me.NewRow,DTHokm580Row)
            Dim columnValuesArray() As Object = New Object() {Dtstart, DtEnd, Per, TabagheHokm, RotbeHokm, PostHokm, Shoghl, FogholadeModiriat, Shaghel, TafavotTatbigh, FogholadeIsarGari, KhGang, Barjestegi, FogholadeShoghl, FogholadeSakhtiKar, Sakhti, Tadil, FogholadeIsarGari51, MabeoTefavoteT2BandZM87Isaragran, Vige, MSum, ID_TbH580_TbHokm}
            rowDTHokm580Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowDTHokm580Row)
            Return rowDTHokm580Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DTHokm580DataTable = CType(MyBase.Clone,DTHokm580DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DTHokm580DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.ColumnDtstart = MyBase.Columns("Dtstart")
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
            Me.ColumnID_TbH580_TbHokm = MyBase.Columns("ID_TbH580_TbHokm")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.ColumnDtstart = New Global.System.Data.DataColumn("Dtstart", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtstart.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtstart")
            Me.ColumnDtstart.ExtendedProperties.Add("Generator_UserColumnName", "Dtstart")
            MyBase.Columns.Add(Me.ColumnDtstart)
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
            Me.ColumnID_TbH580_TbHokm = New Global.System.Data.DataColumn("ID_TbH580_TbHokm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnID_TbH580_TbHokm.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnID_TbH580_TbHokm")
            Me.ColumnID_TbH580_TbHokm.ExtendedProperties.Add("Generator_UserColumnName", "ID_TbH580_TbHokm")
            MyBase.Columns.Add(Me.ColumnID_TbH580_TbHokm)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewDTHokm580Row() As DTHokm580Row
            Return CType(Me.NewRow,DTHokm580Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DTHokm580Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DTHokm580Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DTHokm580RowChangedEvent) Is Nothing) Then
                RaiseEvent DTHokm580RowChanged(Me, New DTHokm580RowChangeEvent(CType(e.Row,DTHokm580Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DTHokm580RowChangingEvent) Is Nothing) Then
                RaiseEvent DTHokm580RowChanging(Me, New DTHokm580RowChangeEvent(CType(e.Row,DTHokm580Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DTHokm580RowDeletedEvent) Is Nothing) Then
                RaiseEvent DTHokm580RowDeleted(Me, New DTHokm580RowChangeEvent(CType(e.Row,DTHokm580Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DTHokm580RowDeletingEvent) Is Nothing) Then
                RaiseEvent DTHokm580RowDeleting(Me, New DTHokm580RowChangeEvent(CType(e.Row,DTHokm580Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveDTHokm580Row(ByVal row As DTHokm580Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DSHokm580 = New DSHokm580()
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
            attribute2.FixedValue = "DTHokm580DataTable"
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
    Partial Public Class DTHokm580Row
        Inherits Global.System.Data.DataRow
        
        Private tableDTHokm580 As DTHokm580DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDTHokm580 = CType(Me.Table,DTHokm580DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dtstart() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokm580.DtstartColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dtstart' in table 'DTHokm580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokm580.DtstartColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtEnd() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokm580.DtEndColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtEnd' in table 'DTHokm580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokm580.DtEndColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Per() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokm580.PerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Per' in table 'DTHokm580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokm580.PerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TabagheHokm() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokm580.TabagheHokmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TabagheHokm' in table 'DTHokm580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokm580.TabagheHokmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RotbeHokm() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokm580.RotbeHokmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RotbeHokm' in table 'DTHokm580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokm580.RotbeHokmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PostHokm() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokm580.PostHokmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PostHokm' in table 'DTHokm580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokm580.PostHokmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Shoghl() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokm580.ShoghlColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Shoghl' in table 'DTHokm580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokm580.ShoghlColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FogholadeModiriat() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokm580.ModiriatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FogholadeModiriat' in table 'DTHokm580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokm580.ModiriatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Shaghel() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokm580.ShaghelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Shaghel' in table 'DTHokm580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokm580.ShaghelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TafavotTatbigh() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokm580.TatbighColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TafavotTatbigh' in table 'DTHokm580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokm580.TatbighColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FogholadeIsarGari() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokm580.IsarGariColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FogholadeIsarGari' in table 'DTHokm580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokm580.IsarGariColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property KhGang() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokm580.KhGangColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KhGang' in table 'DTHokm580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokm580.KhGangColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Barjestegi() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokm580.BarjestegiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Barjestegi' in table 'DTHokm580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokm580.BarjestegiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FogholadeShoghl() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokm580.FogholadeShoghlColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FogholadeShoghl' in table 'DTHokm580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokm580.FogholadeShoghlColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FogholadeSakhtiKar() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokm580.FogholadeSakhtiKarColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FogholadeSakhtiKar' in table 'DTHokm580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokm580.FogholadeSakhtiKarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sakhti() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokm580.SakhtiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sakhti' in table 'DTHokm580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokm580.SakhtiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tadil() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokm580.TadilColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tadil' in table 'DTHokm580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokm580.TadilColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FogholadeIsarGari51() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokm580.Isargari51Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FogholadeIsarGari51' in table 'DTHokm580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokm580.Isargari51Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MabeoTefavoteT2BandZM87Isaragran() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokm580.MabeoTefavoteT2BandZM87IsaragranColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MabeoTefavoteT2BandZM87Isaragran' in table 'DTHokm580' " & _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokm580.MabeoTefavoteT2BandZM87IsaragranColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Vige() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokm580.VigeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Vige' in table 'DTHokm580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokm580.VigeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MSum() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokm580.MSumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MSum' in table 'DTHokm580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokm580.MSumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbH580_TbHokm() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokm580.ID_TbH580_TbHokmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbH580_TbHokm' in table 'DTHokm580' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokm580.ID_TbH580_TbHokmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtstartNull() As Boolean
            Return Me.IsNull(Me.tableDTHokm580.DtstartColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtstartNull()
            Me(Me.tableDTHokm580.DtstartColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtEndNull() As Boolean
            Return Me.IsNull(Me.tableDTHokm580.DtEndColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtEndNull()
            Me(Me.tableDTHokm580.DtEndColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPerNull() As Boolean
            Return Me.IsNull(Me.tableDTHokm580.PerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPerNull()
            Me(Me.tableDTHokm580.PerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTabagheHokmNull() As Boolean
            Return Me.IsNull(Me.tableDTHokm580.TabagheHokmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTabagheHokmNull()
            Me(Me.tableDTHokm580.TabagheHokmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRotbeHokmNull() As Boolean
            Return Me.IsNull(Me.tableDTHokm580.RotbeHokmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRotbeHokmNull()
            Me(Me.tableDTHokm580.RotbeHokmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPostHokmNull() As Boolean
            Return Me.IsNull(Me.tableDTHokm580.PostHokmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPostHokmNull()
            Me(Me.tableDTHokm580.PostHokmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShoghlNull() As Boolean
            Return Me.IsNull(Me.tableDTHokm580.ShoghlColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShoghlNull()
            Me(Me.tableDTHokm580.ShoghlColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFogholadeModiriatNull() As Boolean
            Return Me.IsNull(Me.tableDTHokm580.ModiriatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFogholadeModiriatNull()
            Me(Me.tableDTHokm580.ModiriatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShaghelNull() As Boolean
            Return Me.IsNull(Me.tableDTHokm580.ShaghelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShaghelNull()
            Me(Me.tableDTHokm580.ShaghelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTafavotTatbighNull() As Boolean
            Return Me.IsNull(Me.tableDTHokm580.TatbighColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTafavotTatbighNull()
            Me(Me.tableDTHokm580.TatbighColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFogholadeIsarGariNull() As Boolean
            Return Me.IsNull(Me.tableDTHokm580.IsarGariColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFogholadeIsarGariNull()
            Me(Me.tableDTHokm580.IsarGariColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsKhGangNull() As Boolean
            Return Me.IsNull(Me.tableDTHokm580.KhGangColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetKhGangNull()
            Me(Me.tableDTHokm580.KhGangColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBarjestegiNull() As Boolean
            Return Me.IsNull(Me.tableDTHokm580.BarjestegiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBarjestegiNull()
            Me(Me.tableDTHokm580.BarjestegiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFogholadeShoghlNull() As Boolean
            Return Me.IsNull(Me.tableDTHokm580.FogholadeShoghlColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFogholadeShoghlNull()
            Me(Me.tableDTHokm580.FogholadeShoghlColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFogholadeSakhtiKarNull() As Boolean
            Return Me.IsNull(Me.tableDTHokm580.FogholadeSakhtiKarColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFogholadeSakhtiKarNull()
            Me(Me.tableDTHokm580.FogholadeSakhtiKarColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSakhtiNull() As Boolean
            Return Me.IsNull(Me.tableDTHokm580.SakhtiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSakhtiNull()
            Me(Me.tableDTHokm580.SakhtiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTadilNull() As Boolean
            Return Me.IsNull(Me.tableDTHokm580.TadilColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTadilNull()
            Me(Me.tableDTHokm580.TadilColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFogholadeIsarGari51Null() As Boolean
            Return Me.IsNull(Me.tableDTHokm580.Isargari51Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFogholadeIsarGari51Null()
            Me(Me.tableDTHokm580.Isargari51Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMabeoTefavoteT2BandZM87IsaragranNull() As Boolean
            Return Me.IsNull(Me.tableDTHokm580.MabeoTefavoteT2BandZM87IsaragranColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMabeoTefavoteT2BandZM87IsaragranNull()
            Me(Me.tableDTHokm580.MabeoTefavoteT2BandZM87IsaragranColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVigeNull() As Boolean
            Return Me.IsNull(Me.tableDTHokm580.VigeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVigeNull()
            Me(Me.tableDTHokm580.VigeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMSumNull() As Boolean
            Return Me.IsNull(Me.tableDTHokm580.MSumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMSumNull()
            Me(Me.tableDTHokm580.MSumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbH580_TbHokmNull() As Boolean
            Return Me.IsNull(Me.tableDTHokm580.ID_TbH580_TbHokmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbH580_TbHokmNull()
            Me(Me.tableDTHokm580.ID_TbH580_TbHokmColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DTHokm580RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DTHokm580Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DTHokm580Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DTHokm580Row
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
