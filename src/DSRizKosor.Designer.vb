Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DSRizKosor"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class DSRizKosor
    Inherits Global.System.Data.DataSet
    
    Private tableTbRizKosor As TbRizKosorDataTable
    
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
            If (Not (ds.Tables("TbRizKosor")) Is Nothing) Then
                MyBase.Tables.Add(New TbRizKosorDataTable(ds.Tables("TbRizKosor")))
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
    Public ReadOnly Property TbRizKosor() As TbRizKosorDataTable
        Get
            Return Me.tableTbRizKosor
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
        Dim cln As DSRizKosor = CType(MyBase.Clone,DSRizKosor)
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
            If (Not (ds.Tables("TbRizKosor")) Is Nothing) Then
                MyBase.Tables.Add(New TbRizKosorDataTable(ds.Tables("TbRizKosor")))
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
        Me.tableTbRizKosor = CType(MyBase.Tables("TbRizKosor"),TbRizKosorDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTbRizKosor) Is Nothing) Then
                Me.tableTbRizKosor.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DSRizKosor"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSRizKosor.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableTbRizKosor = New TbRizKosorDataTable()
        MyBase.Tables.Add(Me.tableTbRizKosor)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTbRizKosor() As Boolean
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
        Dim ds As DSRizKosor = New DSRizKosor()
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
    
    Public Delegate Sub TbRizKosorRowChangeEventHandler(ByVal sender As Object, ByVal e As TbRizKosorRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class TbRizKosorDataTable
        Inherits Global.System.Data.TypedTableBase(Of TbRizKosorRow)
        
        Private ColumnYear_TbRizKosor As Global.System.Data.DataColumn
        
        Private ColumnMonth_TbRizKosor As Global.System.Data.DataColumn
        
        Private ColumnHoghogh_TbRizKosor As Global.System.Data.DataColumn
        
        Private ColumnMazaya_TbRizKosor As Global.System.Data.DataColumn
        
        Private ColumnSumRowHoghoghMazaya_TbRizKosor As Global.System.Data.DataColumn
        
        Private ColumnMostakhdemKosorCurrent_TbRizKosor As Global.System.Data.DataColumn
        
        Private ColumnMostakhdemKosorLast_TbRizKosor As Global.System.Data.DataColumn
        
        Private ColumnKarfarmaKosorCurrent_TbRizKosor As Global.System.Data.DataColumn
        
        Private ColumnKarfarmaKosorLast_TbRizKosor As Global.System.Data.DataColumn
        
        Private ColumnFirstMogharari_TbRizKosor As Global.System.Data.DataColumn
        
        Private ColumnTOneM72Current_TbRizKosor As Global.System.Data.DataColumn
        
        Private ColumnTOneM72KosorLast_TbRizKosor As Global.System.Data.DataColumn
        
        Private ColumnSumAllRow_TbRizKosor As Global.System.Data.DataColumn
        
        Private ColumnSumMashmolKosor_TbRizKosor As Global.System.Data.DataColumn
        
        Private ColumnCode As Global.System.Data.DataColumn
        
        Private ColumnName As Global.System.Data.DataColumn
        
        Private ColumnFamily As Global.System.Data.DataColumn
        
        Private ColumnCMeli As Global.System.Data.DataColumn
        
        Private ColumnShMostakhdem As Global.System.Data.DataColumn
        
        Private ColumnShSh As Global.System.Data.DataColumn
        
        Private ColumnMSodor As Global.System.Data.DataColumn
        
        Private ColumnID_TbPrs As Global.System.Data.DataColumn
        
        Private ColumnId_TbHokms As Global.System.Data.DataColumn
        
        Private ColumnNFather As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TbRizKosor"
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
        Public ReadOnly Property Year_TbRizKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnYear_TbRizKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Month_TbRizKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMonth_TbRizKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Hoghogh_TbRizKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnHoghogh_TbRizKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mazaya_TbRizKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMazaya_TbRizKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumRowHoghoghMazaya_TbRizKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSumRowHoghoghMazaya_TbRizKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MostakhdemKosorCurrent_TbRizKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMostakhdemKosorCurrent_TbRizKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MostakhdemKosorLast_TbRizKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMostakhdemKosorLast_TbRizKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property KarfarmaKosorCurrent_TbRizKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnKarfarmaKosorCurrent_TbRizKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property KarfarmaKosorLast_TbRizKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnKarfarmaKosorLast_TbRizKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FirstMogharari_TbRizKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnFirstMogharari_TbRizKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TOneM72Current_TbRizKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnTOneM72Current_TbRizKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TOneM72KosorLast_TbRizKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnTOneM72KosorLast_TbRizKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumAllRow_TbRizKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSumAllRow_TbRizKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumMashmolKosor_TbRizKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSumMashmolKosor_TbRizKosor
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
        Public ReadOnly Property FamilyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnFamily
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CMeliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnCMeli
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShMostakhdemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnShMostakhdem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShShColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnShSh
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MSodorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMSodor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_TbPrsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnID_TbPrs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Id_TbHokmsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnId_TbHokms
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NFatherColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnNFather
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TbRizKosorRow
            Get
                Return CType(Me.Rows(index),TbRizKosorRow)
            End Get
        End Property
        
        Public Event TbRizKosorRowChanging As TbRizKosorRowChangeEventHandler
        
        Public Event TbRizKosorRowChanged As TbRizKosorRowChangeEventHandler
        
        Public Event TbRizKosorRowDeleting As TbRizKosorRowChangeEventHandler
        
        Public Event TbRizKosorRowDeleted As TbRizKosorRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTbRizKosorRow(ByVal row As TbRizKosorRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTbRizKosorRow( _
                    ByVal Year_TbRizKosor As Decimal,  _
                    ByVal Month_TbRizKosor As Decimal,  _
                    ByVal Hoghogh_TbRizKosor As Decimal,  _
                    ByVal Mazaya_TbRizKosor As Decimal,  _
                    ByVal SumRowHoghoghMazaya_TbRizKosor As Decimal,  _
                    ByVal MostakhdemKosorCurrent_TbRizKosor As Decimal,  _
                    ByVal MostakhdemKosorLast_TbRizKosor As Decimal,  _
                    ByVal KarfarmaKosorCurrent_TbRizKosor As Decimal,  _
                    ByVal KarfarmaKosorLast_TbRizKosor As Decimal,  _
                    ByVal FirstMogharari_TbRizKosor As Decimal,  _
                    ByVal TOneM72Current_TbRizKosor As Decimal,  _
                    ByVal TOneM72KosorLast_TbRizKosor As Decimal,  _
                    ByVal SumAllRow_TbRizKosor As Decimal,  _
                    ByVal SumMashmolKosor_TbRizKosor As Decimal,  _
                    ByVal Code As Decimal,  _
                    ByVal Name As String,  _
                    ByVal Family As String,  _
                    ByVal CMeli As String,  _
                    ByVal ShMostakhdem As String,  _
                    ByVal ShSh As String,  _
                    ByVal MSodor As String,  _
                    ByVal ID_TbPrs As Decimal,  _
                    ByVal Id_TbHokms As Long,  _
                    ByVal NFather As String) As TbRizKosorRow
            Dim rowTbRizKosorRow As TbRizKosorRow = CType(Me.NewRow,TbRizKosorRow)
            Dim columnValuesArray() As Object = New Object() {Year_TbRizKosor, Month_TbRizKosor, Hoghogh_TbRizKosor, Mazaya_TbRizKosor, SumRowHoghoghMazaya_TbRizKosor, MostakhdemKosorCurrent_TbRizKosor, MostakhdemKosorLast_TbRizKosor, KarfarmaKosorCurrent_TbRizKosor, KarfarmaKosorLast_TbRizKosor, FirstMogharari_TbRizKosor, TOneM72Current_TbRizKosor, TOneM72KosorLast_TbRizKosor, SumAllRow_TbRizKosor, SumMashmolKosor_TbRizKosor, Code, Name, Family, CMeli, ShMostakhdem, ShSh, MSodor, ID_TbPrs, Id_TbHokms, NFather}
            rowTbRizKosorRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTbRizKosorRow)
            Return rowTbRizKosorRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TbRizKosorDataTable = CType(MyBase.Clone,TbRizKosorDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TbRizKosorDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.ColumnYear_TbRizKosor = MyBase.Columns("Year_TbRizKosor")
            Me.ColumnMonth_TbRizKosor = MyBase.Columns("Month_TbRizKosor")
            Me.ColumnHoghogh_TbRizKosor = MyBase.Columns("Hoghogh_TbRizKosor")
            Me.ColumnMazaya_TbRizKosor = MyBase.Columns("Mazaya_TbRizKosor")
            Me.ColumnSumRowHoghoghMazaya_TbRizKosor = MyBase.Columns("SumRowHoghoghMazaya_TbRizKosor")
            Me.ColumnMostakhdemKosorCurrent_TbRizKosor = MyBase.Columns("MostakhdemKosorCurrent_TbRizKosor")
            Me.ColumnMostakhdemKosorLast_TbRizKosor = MyBase.Columns("MostakhdemKosorLast_TbRizKosor")
            Me.ColumnKarfarmaKosorCurrent_TbRizKosor = MyBase.Columns("KarfarmaKosorCurrent_TbRizKosor")
            Me.ColumnKarfarmaKosorLast_TbRizKosor = MyBase.Columns("KarfarmaKosorLast_TbRizKosor")
            Me.ColumnFirstMogharari_TbRizKosor = MyBase.Columns("FirstMogharari_TbRizKosor")
            Me.ColumnTOneM72Current_TbRizKosor = MyBase.Columns("TOneM72Current_TbRizKosor")
            Me.ColumnTOneM72KosorLast_TbRizKosor = MyBase.Columns("TOneM72KosorLast_TbRizKosor")
            Me.ColumnSumAllRow_TbRizKosor = MyBase.Columns("SumAllRow_TbRizKosor")
            Me.ColumnSumMashmolKosor_TbRizKosor = MyBase.Columns("SumMashmolKosor_TbRizKosor")
            Me.ColumnCode = MyBase.Columns("Code")
            Me.ColumnName = MyBase.Columns("Name")
            Me.ColumnFamily = MyBase.Columns("Family")
            Me.ColumnCMeli = MyBase.Columns("CMeli")
            Me.ColumnShMostakhdem = MyBase.Columns("ShMostakhdem")
            Me.ColumnShSh = MyBase.Columns("ShSh")
            Me.ColumnMSodor = MyBase.Columns("MSodor")
            Me.ColumnID_TbPrs = MyBase.Columns("ID_TbPrs")
            Me.ColumnId_TbHokms = MyBase.Columns("Id_TbHokms")
            Me.ColumnNFather = MyBase.Columns("NFather")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.ColumnYear_TbRizKosor = New Global.System.Data.DataColumn("Year_TbRizKosor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnYear_TbRizKosor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnYear_TbRizKosor")
            Me.ColumnYear_TbRizKosor.ExtendedProperties.Add("Generator_UserColumnName", "Year_TbRizKosor")
            MyBase.Columns.Add(Me.ColumnYear_TbRizKosor)
            Me.ColumnMonth_TbRizKosor = New Global.System.Data.DataColumn("Month_TbRizKosor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMonth_TbRizKosor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMonth_TbRizKosor")
            Me.ColumnMonth_TbRizKosor.ExtendedProperties.Add("Generator_UserColumnName", "Month_TbRizKosor")
            MyBase.Columns.Add(Me.ColumnMonth_TbRizKosor)
            Me.ColumnHoghogh_TbRizKosor = New Global.System.Data.DataColumn("Hoghogh_TbRizKosor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnHoghogh_TbRizKosor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnHoghogh_TbRizKosor")
            Me.ColumnHoghogh_TbRizKosor.ExtendedProperties.Add("Generator_UserColumnName", "Hoghogh_TbRizKosor")
            MyBase.Columns.Add(Me.ColumnHoghogh_TbRizKosor)
            Me.ColumnMazaya_TbRizKosor = New Global.System.Data.DataColumn("Mazaya_TbRizKosor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMazaya_TbRizKosor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMazaya_TbRizKosor")
            Me.ColumnMazaya_TbRizKosor.ExtendedProperties.Add("Generator_UserColumnName", "Mazaya_TbRizKosor")
            MyBase.Columns.Add(Me.ColumnMazaya_TbRizKosor)
            Me.ColumnSumRowHoghoghMazaya_TbRizKosor = New Global.System.Data.DataColumn("SumRowHoghoghMazaya_TbRizKosor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSumRowHoghoghMazaya_TbRizKosor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSumRowHoghoghMazaya_TbRizKosor")
            Me.ColumnSumRowHoghoghMazaya_TbRizKosor.ExtendedProperties.Add("Generator_UserColumnName", "SumRowHoghoghMazaya_TbRizKosor")
            MyBase.Columns.Add(Me.ColumnSumRowHoghoghMazaya_TbRizKosor)
            Me.ColumnMostakhdemKosorCurrent_TbRizKosor = New Global.System.Data.DataColumn("MostakhdemKosorCurrent_TbRizKosor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMostakhdemKosorCurrent_TbRizKosor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMostakhdemKosorCurrent_TbRizKosor")
            Me.ColumnMostakhdemKosorCurrent_TbRizKosor.ExtendedProperties.Add("Generator_UserColumnName", "MostakhdemKosorCurrent_TbRizKosor")
            MyBase.Columns.Add(Me.ColumnMostakhdemKosorCurrent_TbRizKosor)
            Me.ColumnMostakhdemKosorLast_TbRizKosor = New Global.System.Data.DataColumn("MostakhdemKosorLast_TbRizKosor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMostakhdemKosorLast_TbRizKosor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMostakhdemKosorLast_TbRizKosor")
            Me.ColumnMostakhdemKosorLast_TbRizKosor.ExtendedProperties.Add("Generator_UserColumnName", "MostakhdemKosorLast_TbRizKosor")
            MyBase.Columns.Add(Me.ColumnMostakhdemKosorLast_TbRizKosor)
            Me.ColumnKarfarmaKosorCurrent_TbRizKosor = New Global.System.Data.DataColumn("KarfarmaKosorCurrent_TbRizKosor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnKarfarmaKosorCurrent_TbRizKosor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnKarfarmaKosorCurrent_TbRizKosor")
            Me.ColumnKarfarmaKosorCurrent_TbRizKosor.ExtendedProperties.Add("Generator_UserColumnName", "KarfarmaKosorCurrent_TbRizKosor")
            MyBase.Columns.Add(Me.ColumnKarfarmaKosorCurrent_TbRizKosor)
            Me.ColumnKarfarmaKosorLast_TbRizKosor = New Global.System.Data.DataColumn("KarfarmaKosorLast_TbRizKosor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnKarfarmaKosorLast_TbRizKosor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnKarfarmaKosorLast_TbRizKosor")
            Me.ColumnKarfarmaKosorLast_TbRizKosor.ExtendedProperties.Add("Generator_UserColumnName", "KarfarmaKosorLast_TbRizKosor")
            MyBase.Columns.Add(Me.ColumnKarfarmaKosorLast_TbRizKosor)
            Me.ColumnFirstMogharari_TbRizKosor = New Global.System.Data.DataColumn("FirstMogharari_TbRizKosor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFirstMogharari_TbRizKosor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFirstMogharari_TbRizKosor")
            Me.ColumnFirstMogharari_TbRizKosor.ExtendedProperties.Add("Generator_UserColumnName", "FirstMogharari_TbRizKosor")
            MyBase.Columns.Add(Me.ColumnFirstMogharari_TbRizKosor)
            Me.ColumnTOneM72Current_TbRizKosor = New Global.System.Data.DataColumn("TOneM72Current_TbRizKosor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnTOneM72Current_TbRizKosor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnTOneM72Current_TbRizKosor")
            Me.ColumnTOneM72Current_TbRizKosor.ExtendedProperties.Add("Generator_UserColumnName", "TOneM72Current_TbRizKosor")
            MyBase.Columns.Add(Me.ColumnTOneM72Current_TbRizKosor)
            Me.ColumnTOneM72KosorLast_TbRizKosor = New Global.System.Data.DataColumn("TOneM72KosorLast_TbRizKosor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnTOneM72KosorLast_TbRizKosor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnTOneM72KosorLast_TbRizKosor")
            Me.ColumnTOneM72KosorLast_TbRizKosor.ExtendedProperties.Add("Generator_UserColumnName", "TOneM72KosorLast_TbRizKosor")
            MyBase.Columns.Add(Me.ColumnTOneM72KosorLast_TbRizKosor)
            Me.ColumnSumAllRow_TbRizKosor = New Global.System.Data.DataColumn("SumAllRow_TbRizKosor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSumAllRow_TbRizKosor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSumAllRow_TbRizKosor")
            Me.ColumnSumAllRow_TbRizKosor.ExtendedProperties.Add("Generator_UserColumnName", "SumAllRow_TbRizKosor")
            MyBase.Columns.Add(Me.ColumnSumAllRow_TbRizKosor)
            Me.ColumnSumMashmolKosor_TbRizKosor = New Global.System.Data.DataColumn("SumMashmolKosor_TbRizKosor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSumMashmolKosor_TbRizKosor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSumMashmolKosor_TbRizKosor")
            Me.ColumnSumMashmolKosor_TbRizKosor.ExtendedProperties.Add("Generator_UserColumnName", "SumMashmolKosor_TbRizKosor")
            MyBase.Columns.Add(Me.ColumnSumMashmolKosor_TbRizKosor)
            Me.ColumnCode = New Global.System.Data.DataColumn("Code", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnCode.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnCode")
            Me.ColumnCode.ExtendedProperties.Add("Generator_UserColumnName", "Code")
            MyBase.Columns.Add(Me.ColumnCode)
            Me.ColumnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnName.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnName")
            Me.ColumnName.ExtendedProperties.Add("Generator_UserColumnName", "Name")
            MyBase.Columns.Add(Me.ColumnName)
            Me.ColumnFamily = New Global.System.Data.DataColumn("Family", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFamily.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFamily")
            Me.ColumnFamily.ExtendedProperties.Add("Generator_UserColumnName", "Family")
            MyBase.Columns.Add(Me.ColumnFamily)
            Me.ColumnCMeli = New Global.System.Data.DataColumn("CMeli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnCMeli.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnCMeli")
            Me.ColumnCMeli.ExtendedProperties.Add("Generator_UserColumnName", "CMeli")
            MyBase.Columns.Add(Me.ColumnCMeli)
            Me.ColumnShMostakhdem = New Global.System.Data.DataColumn("ShMostakhdem", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnShMostakhdem.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnShMostakhdem")
            Me.ColumnShMostakhdem.ExtendedProperties.Add("Generator_UserColumnName", "ShMostakhdem")
            MyBase.Columns.Add(Me.ColumnShMostakhdem)
            Me.ColumnShSh = New Global.System.Data.DataColumn("ShSh", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnShSh.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnShSh")
            Me.ColumnShSh.ExtendedProperties.Add("Generator_UserColumnName", "ShSh")
            MyBase.Columns.Add(Me.ColumnShSh)
            Me.ColumnMSodor = New Global.System.Data.DataColumn("MSodor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMSodor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMSodor")
            Me.ColumnMSodor.ExtendedProperties.Add("Generator_UserColumnName", "MSodor")
            MyBase.Columns.Add(Me.ColumnMSodor)
            Me.ColumnID_TbPrs = New Global.System.Data.DataColumn("ID_TbPrs", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnID_TbPrs.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnID_TbPrs")
            Me.ColumnID_TbPrs.ExtendedProperties.Add("Generator_UserColumnName", "ID_TbPrs")
            MyBase.Columns.Add(Me.ColumnID_TbPrs)
            Me.ColumnId_TbHokms = New Global.System.Data.DataColumn("Id_TbHokms", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnId_TbHokms.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnId_TbHokms")
            Me.ColumnId_TbHokms.ExtendedProperties.Add("Generator_UserColumnName", "Id_TbHokms")
            MyBase.Columns.Add(Me.ColumnId_TbHokms)
            Me.ColumnNFather = New Global.System.Data.DataColumn("NFather", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnNFather.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnNFather")
            Me.ColumnNFather.ExtendedProperties.Add("Generator_UserColumnName", "NFather")
            MyBase.Columns.Add(Me.ColumnNFather)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTbRizKosorRow() As TbRizKosorRow
            Return CType(Me.NewRow,TbRizKosorRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TbRizKosorRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TbRizKosorRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TbRizKosorRowChangedEvent) Is Nothing) Then
                RaiseEvent TbRizKosorRowChanged(Me, New TbRizKosorRowChangeEvent(CType(e.Row,TbRizKosorRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TbRizKosorRowChangingEvent) Is Nothing) Then
                RaiseEvent TbRizKosorRowChanging(Me, New TbRizKosorRowChangeEvent(CType(e.Row,TbRizKosorRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TbRizKosorRowDeletedEvent) Is Nothing) Then
                RaiseEvent TbRizKosorRowDeleted(Me, New TbRizKosorRowChangeEvent(CType(e.Row,TbRizKosorRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TbRizKosorRowDeletingEvent) Is Nothing) Then
                RaiseEvent TbRizKosorRowDeleting(Me, New TbRizKosorRowChangeEvent(CType(e.Row,TbRizKosorRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTbRizKosorRow(ByVal row As TbRizKosorRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DSRizKosor = New DSRizKosor()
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
            attribute2.FixedValue = "TbRizKosorDataTable"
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
    Public Class TbRizKosorRow
        Inherits Global.System.Data.DataRow
        
        Private tableTbRizKosor As TbRizKosorDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTbRizKosor = CType(Me.Table,TbRizKosorDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Year_TbRizKosor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbRizKosor.Year_TbRizKosorColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Year_TbRizKosor' in table 'TbRizKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRizKosor.Year_TbRizKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Month_TbRizKosor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbRizKosor.Month_TbRizKosorColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Month_TbRizKosor' in table 'TbRizKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRizKosor.Month_TbRizKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Hoghogh_TbRizKosor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbRizKosor.Hoghogh_TbRizKosorColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Hoghogh_TbRizKosor' in table 'TbRizKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRizKosor.Hoghogh_TbRizKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mazaya_TbRizKosor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbRizKosor.Mazaya_TbRizKosorColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mazaya_TbRizKosor' in table 'TbRizKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRizKosor.Mazaya_TbRizKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumRowHoghoghMazaya_TbRizKosor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbRizKosor.SumRowHoghoghMazaya_TbRizKosorColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumRowHoghoghMazaya_TbRizKosor' in table 'TbRizKosor' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRizKosor.SumRowHoghoghMazaya_TbRizKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MostakhdemKosorCurrent_TbRizKosor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbRizKosor.MostakhdemKosorCurrent_TbRizKosorColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MostakhdemKosorCurrent_TbRizKosor' in table 'TbRizKosor' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRizKosor.MostakhdemKosorCurrent_TbRizKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MostakhdemKosorLast_TbRizKosor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbRizKosor.MostakhdemKosorLast_TbRizKosorColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MostakhdemKosorLast_TbRizKosor' in table 'TbRizKosor' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRizKosor.MostakhdemKosorLast_TbRizKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property KarfarmaKosorCurrent_TbRizKosor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbRizKosor.KarfarmaKosorCurrent_TbRizKosorColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KarfarmaKosorCurrent_TbRizKosor' in table 'TbRizKosor' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRizKosor.KarfarmaKosorCurrent_TbRizKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property KarfarmaKosorLast_TbRizKosor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbRizKosor.KarfarmaKosorLast_TbRizKosorColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KarfarmaKosorLast_TbRizKosor' in table 'TbRizKosor' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRizKosor.KarfarmaKosorLast_TbRizKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FirstMogharari_TbRizKosor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbRizKosor.FirstMogharari_TbRizKosorColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FirstMogharari_TbRizKosor' in table 'TbRizKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRizKosor.FirstMogharari_TbRizKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TOneM72Current_TbRizKosor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbRizKosor.TOneM72Current_TbRizKosorColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOneM72Current_TbRizKosor' in table 'TbRizKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRizKosor.TOneM72Current_TbRizKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TOneM72KosorLast_TbRizKosor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbRizKosor.TOneM72KosorLast_TbRizKosorColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOneM72KosorLast_TbRizKosor' in table 'TbRizKosor' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRizKosor.TOneM72KosorLast_TbRizKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumAllRow_TbRizKosor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbRizKosor.SumAllRow_TbRizKosorColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumAllRow_TbRizKosor' in table 'TbRizKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRizKosor.SumAllRow_TbRizKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumMashmolKosor_TbRizKosor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbRizKosor.SumMashmolKosor_TbRizKosorColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumMashmolKosor_TbRizKosor' in table 'TbRizKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRizKosor.SumMashmolKosor_TbRizKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Code() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbRizKosor.CodeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Code' in table 'TbRizKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRizKosor.CodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbRizKosor.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'TbRizKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRizKosor.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Family() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbRizKosor.FamilyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Family' in table 'TbRizKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRizKosor.FamilyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CMeli() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbRizKosor.CMeliColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CMeli' in table 'TbRizKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRizKosor.CMeliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShMostakhdem() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbRizKosor.ShMostakhdemColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShMostakhdem' in table 'TbRizKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRizKosor.ShMostakhdemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShSh() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbRizKosor.ShShColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShSh' in table 'TbRizKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRizKosor.ShShColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MSodor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbRizKosor.MSodorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MSodor' in table 'TbRizKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRizKosor.MSodorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbPrs() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbRizKosor.ID_TbPrsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbPrs' in table 'TbRizKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRizKosor.ID_TbPrsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Id_TbHokms() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTbRizKosor.Id_TbHokmsColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Id_TbHokms' in table 'TbRizKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRizKosor.Id_TbHokmsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NFather() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbRizKosor.NFatherColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NFather' in table 'TbRizKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRizKosor.NFatherColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsYear_TbRizKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbRizKosor.Year_TbRizKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetYear_TbRizKosorNull()
            Me(Me.tableTbRizKosor.Year_TbRizKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMonth_TbRizKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbRizKosor.Month_TbRizKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMonth_TbRizKosorNull()
            Me(Me.tableTbRizKosor.Month_TbRizKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHoghogh_TbRizKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbRizKosor.Hoghogh_TbRizKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHoghogh_TbRizKosorNull()
            Me(Me.tableTbRizKosor.Hoghogh_TbRizKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMazaya_TbRizKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbRizKosor.Mazaya_TbRizKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMazaya_TbRizKosorNull()
            Me(Me.tableTbRizKosor.Mazaya_TbRizKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumRowHoghoghMazaya_TbRizKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbRizKosor.SumRowHoghoghMazaya_TbRizKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumRowHoghoghMazaya_TbRizKosorNull()
            Me(Me.tableTbRizKosor.SumRowHoghoghMazaya_TbRizKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMostakhdemKosorCurrent_TbRizKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbRizKosor.MostakhdemKosorCurrent_TbRizKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMostakhdemKosorCurrent_TbRizKosorNull()
            Me(Me.tableTbRizKosor.MostakhdemKosorCurrent_TbRizKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMostakhdemKosorLast_TbRizKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbRizKosor.MostakhdemKosorLast_TbRizKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMostakhdemKosorLast_TbRizKosorNull()
            Me(Me.tableTbRizKosor.MostakhdemKosorLast_TbRizKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsKarfarmaKosorCurrent_TbRizKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbRizKosor.KarfarmaKosorCurrent_TbRizKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetKarfarmaKosorCurrent_TbRizKosorNull()
            Me(Me.tableTbRizKosor.KarfarmaKosorCurrent_TbRizKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsKarfarmaKosorLast_TbRizKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbRizKosor.KarfarmaKosorLast_TbRizKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetKarfarmaKosorLast_TbRizKosorNull()
            Me(Me.tableTbRizKosor.KarfarmaKosorLast_TbRizKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFirstMogharari_TbRizKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbRizKosor.FirstMogharari_TbRizKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFirstMogharari_TbRizKosorNull()
            Me(Me.tableTbRizKosor.FirstMogharari_TbRizKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOneM72Current_TbRizKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbRizKosor.TOneM72Current_TbRizKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOneM72Current_TbRizKosorNull()
            Me(Me.tableTbRizKosor.TOneM72Current_TbRizKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOneM72KosorLast_TbRizKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbRizKosor.TOneM72KosorLast_TbRizKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOneM72KosorLast_TbRizKosorNull()
            Me(Me.tableTbRizKosor.TOneM72KosorLast_TbRizKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumAllRow_TbRizKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbRizKosor.SumAllRow_TbRizKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumAllRow_TbRizKosorNull()
            Me(Me.tableTbRizKosor.SumAllRow_TbRizKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumMashmolKosor_TbRizKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbRizKosor.SumMashmolKosor_TbRizKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumMashmolKosor_TbRizKosorNull()
            Me(Me.tableTbRizKosor.SumMashmolKosor_TbRizKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodeNull() As Boolean
            Return Me.IsNull(Me.tableTbRizKosor.CodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodeNull()
            Me(Me.tableTbRizKosor.CodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableTbRizKosor.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableTbRizKosor.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFamilyNull() As Boolean
            Return Me.IsNull(Me.tableTbRizKosor.FamilyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFamilyNull()
            Me(Me.tableTbRizKosor.FamilyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCMeliNull() As Boolean
            Return Me.IsNull(Me.tableTbRizKosor.CMeliColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCMeliNull()
            Me(Me.tableTbRizKosor.CMeliColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShMostakhdemNull() As Boolean
            Return Me.IsNull(Me.tableTbRizKosor.ShMostakhdemColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShMostakhdemNull()
            Me(Me.tableTbRizKosor.ShMostakhdemColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShShNull() As Boolean
            Return Me.IsNull(Me.tableTbRizKosor.ShShColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShShNull()
            Me(Me.tableTbRizKosor.ShShColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMSodorNull() As Boolean
            Return Me.IsNull(Me.tableTbRizKosor.MSodorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMSodorNull()
            Me(Me.tableTbRizKosor.MSodorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbPrsNull() As Boolean
            Return Me.IsNull(Me.tableTbRizKosor.ID_TbPrsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbPrsNull()
            Me(Me.tableTbRizKosor.ID_TbPrsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsId_TbHokmsNull() As Boolean
            Return Me.IsNull(Me.tableTbRizKosor.Id_TbHokmsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetId_TbHokmsNull()
            Me(Me.tableTbRizKosor.Id_TbHokmsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNFatherNull() As Boolean
            Return Me.IsNull(Me.tableTbRizKosor.NFatherColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNFatherNull()
            Me(Me.tableTbRizKosor.NFatherColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TbRizKosorRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TbRizKosorRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TbRizKosorRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As TbRizKosorRow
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
