Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DsHBedehiOKosor"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DsHBedehiOKosor
    Inherits Global.System.Data.DataSet
    
    Private tableTbHBedehiOKosor As TbHBedehiOKosorDataTable
    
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
            If (Not (ds.Tables("TbHBedehiOKosor")) Is Nothing) Then
                MyBase.Tables.Add(New TbHBedehiOKosorDataTable(ds.Tables("TbHBedehiOKosor")))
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
    Public ReadOnly Property TbHBedehiOKosor() As TbHBedehiOKosorDataTable
        Get
            Return Me.tableTbHBedehiOKosor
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
        Dim cln As DsHBedehiOKosor = CType(MyBase.Clone,DsHBedehiOKosor)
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
            If (Not (ds.Tables("TbHBedehiOKosor")) Is Nothing) Then
                MyBase.Tables.Add(New TbHBedehiOKosorDataTable(ds.Tables("TbHBedehiOKosor")))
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
        Me.tableTbHBedehiOKosor = CType(MyBase.Tables("TbHBedehiOKosor"),TbHBedehiOKosorDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTbHBedehiOKosor) Is Nothing) Then
                Me.tableTbHBedehiOKosor.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DsHBedehiOKosor"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DsHBedehiOKosor.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableTbHBedehiOKosor = New TbHBedehiOKosorDataTable()
        MyBase.Tables.Add(Me.tableTbHBedehiOKosor)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTbHBedehiOKosor() As Boolean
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
        Dim ds As DsHBedehiOKosor = New DsHBedehiOKosor()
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
    
    Public Delegate Sub TbHBedehiOKosorRowChangeEventHandler(ByVal sender As Object, ByVal e As TbHBedehiOKosorRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class TbHBedehiOKosorDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private ColumnID_TbHBedehiKosor As Global.System.Data.DataColumn
        
        Private ColumnID_TBPrs As Global.System.Data.DataColumn
        
        Private ColumnID_TbHokms As Global.System.Data.DataColumn
        
        Private ColumnMabna As Global.System.Data.DataColumn
        
        Private ColumnID_Log_TbHBedehiKosor As Global.System.Data.DataColumn
        
        Private ColumnSahm_Mostakhdem As Global.System.Data.DataColumn
        
        Private Columnsal As Global.System.Data.DataColumn
        
        Private Columnmah As Global.System.Data.DataColumn
        
        Private Columnroz As Global.System.Data.DataColumn
        
        Private ColumnType_Bedhi As Global.System.Data.DataColumn
        
        Private ColumnSn_HBedehiKosor As Global.System.Data.DataColumn
        
        Private ColumnDt_HBedehiKosor As Global.System.Data.DataColumn
        
        Private ColumnDtSodor_HBedehiKosor As Global.System.Data.DataColumn
        
        Private ColumnTedadGhest As Global.System.Data.DataColumn
        
        Private ColumnNerkh As Global.System.Data.DataColumn
        
        Private ColumnSahm_Mostakhdem_H As Global.System.Data.DataColumn
        
        Private ColumnMajmo As Global.System.Data.DataColumn
        
        Private ColumnMajmo_H As Global.System.Data.DataColumn
        
        Private columnSharh_TbFiBedehiKosor As Global.System.Data.DataColumn
        
        Private columnFiGhest As Global.System.Data.DataColumn
        
        Private columnSumi As Global.System.Data.DataColumn
        
        Private columnSumi_H As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TbHBedehiOKosor"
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
                Return Me.ColumnID_TbHBedehiKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_TBPrsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnID_TBPrs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_TbHokmsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnID_TbHokms
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MabnaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMabna
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_Log_TbHBedehiKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnID_Log_TbHBedehiKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sahm_MostakhdemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSahm_Mostakhdem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property salColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columnsal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mahColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columnmah
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property rozColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columnroz
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Type_BedhiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnType_Bedhi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sn_HBedehiKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSn_HBedehiKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dt_HBedehiKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDt_HBedehiKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtSodor_HBedehiKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDtSodor_HBedehiKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TedadGhestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnTedadGhest
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NerkhColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnNerkh
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sahm_Mostakhdem_HColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSahm_Mostakhdem_H
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MajmoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMajmo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Majmo_HColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMajmo_H
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sharh_TbFiBedehiKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSharh_TbFiBedehiKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FiGhestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFiGhest
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sumi_HColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumi_H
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TbHBedehiOKosorRow
            Get
                Return CType(Me.Rows(index),TbHBedehiOKosorRow)
            End Get
        End Property
        
        Public Event TbHBedehiOKosorRowChanging As TbHBedehiOKosorRowChangeEventHandler
        
        Public Event TbHBedehiOKosorRowChanged As TbHBedehiOKosorRowChangeEventHandler
        
        Public Event TbHBedehiOKosorRowDeleting As TbHBedehiOKosorRowChangeEventHandler
        
        Public Event TbHBedehiOKosorRowDeleted As TbHBedehiOKosorRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTbHBedehiOKosorRow(ByVal row As TbHBedehiOKosorRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTbHBedehiOKosorRow( _
                    ByVal ID_TbHBedehiKosor As String,  _
                    ByVal ID_TBPrs As String,  _
                    ByVal ID_TbHokms As String,  _
                    ByVal Mabna As Decimal,  _
                    ByVal ID_Log_TbHBedehiKosor As String,  _
                    ByVal Sahm_Mostakhdem As Long,  _
                    ByVal sal As Decimal,  _
                    ByVal mah As Decimal,  _
                    ByVal roz As Decimal,  _
                    ByVal Type_Bedhi As String,  _
                    ByVal Sn_HBedehiKosor As String,  _
                    ByVal Dt_HBedehiKosor As String,  _
                    ByVal DtSodor_HBedehiKosor As String,  _
                    ByVal TedadGhest As Long,  _
                    ByVal Nerkh As Double,  _
                    ByVal Sahm_Mostakhdem_H As String,  _
                    ByVal Majmo As Long,  _
                    ByVal Majmo_H As String,  _
                    ByVal Sharh_TbFiBedehiKosor As String,  _
                    ByVal FiGhest As Long,  _
                    ByVal Sumi As Decimal,  _
                    ByVal Sumi_H As String) As TbHBedehiOKosorRow
            Dim rowTbHBedehiOKosorRow As TbHBedehiOKosorRow = CType(Me.NewRow,TbHBedehiOKosorRow)
            Dim columnValuesArray() As Object = New Object() {ID_TbHBedehiKosor, ID_TBPrs, ID_TbHokms, Mabna, ID_Log_TbHBedehiKosor, Sahm_Mostakhdem, sal, mah, roz, Type_Bedhi, Sn_HBedehiKosor, Dt_HBedehiKosor, DtSodor_HBedehiKosor, TedadGhest, Nerkh, Sahm_Mostakhdem_H, Majmo, Majmo_H, Sharh_TbFiBedehiKosor, FiGhest, Sumi, Sumi_H}
            rowTbHBedehiOKosorRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTbHBedehiOKosorRow)
            Return rowTbHBedehiOKosorRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TbHBedehiOKosorDataTable = CType(MyBase.Clone,TbHBedehiOKosorDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TbHBedehiOKosorDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.ColumnID_TbHBedehiKosor = MyBase.Columns("ID_TbHBedehiKosor")
            Me.ColumnID_TBPrs = MyBase.Columns("ID_TBPrs")
            Me.ColumnID_TbHokms = MyBase.Columns("ID_TbHokms")
            Me.ColumnMabna = MyBase.Columns("Mabna")
            Me.ColumnID_Log_TbHBedehiKosor = MyBase.Columns("ID_Log_TbHBedehiKosor")
            Me.ColumnSahm_Mostakhdem = MyBase.Columns("Sahm_Mostakhdem")
            Me.Columnsal = MyBase.Columns("sal")
            Me.Columnmah = MyBase.Columns("mah")
            Me.Columnroz = MyBase.Columns("roz")
            Me.ColumnType_Bedhi = MyBase.Columns("Type_Bedhi")
            Me.ColumnSn_HBedehiKosor = MyBase.Columns("Sn_HBedehiKosor")
            Me.ColumnDt_HBedehiKosor = MyBase.Columns("Dt_HBedehiKosor")
            Me.ColumnDtSodor_HBedehiKosor = MyBase.Columns("DtSodor_HBedehiKosor")
            Me.ColumnTedadGhest = MyBase.Columns("TedadGhest")
            Me.ColumnNerkh = MyBase.Columns("Nerkh")
            Me.ColumnSahm_Mostakhdem_H = MyBase.Columns("Sahm_Mostakhdem_H")
            Me.ColumnMajmo = MyBase.Columns("Majmo")
            Me.ColumnMajmo_H = MyBase.Columns("Majmo_H")
            Me.columnSharh_TbFiBedehiKosor = MyBase.Columns("Sharh_TbFiBedehiKosor")
            Me.columnFiGhest = MyBase.Columns("FiGhest")
            Me.columnSumi = MyBase.Columns("Sumi")
            Me.columnSumi_H = MyBase.Columns("Sumi_H")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.ColumnID_TbHBedehiKosor = New Global.System.Data.DataColumn("ID_TbHBedehiKosor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnID_TbHBedehiKosor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnID_TbHBedehiKosor")
            Me.ColumnID_TbHBedehiKosor.ExtendedProperties.Add("Generator_UserColumnName", "ID_TbHBedehiKosor")
            MyBase.Columns.Add(Me.ColumnID_TbHBedehiKosor)
            Me.ColumnID_TBPrs = New Global.System.Data.DataColumn("ID_TBPrs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnID_TBPrs.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnID_TBPrs")
            Me.ColumnID_TBPrs.ExtendedProperties.Add("Generator_UserColumnName", "ID_TBPrs")
            MyBase.Columns.Add(Me.ColumnID_TBPrs)
            Me.ColumnID_TbHokms = New Global.System.Data.DataColumn("ID_TbHokms", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnID_TbHokms.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnID_TbHokms")
            Me.ColumnID_TbHokms.ExtendedProperties.Add("Generator_UserColumnName", "ID_TbHokms")
            MyBase.Columns.Add(Me.ColumnID_TbHokms)
            Me.ColumnMabna = New Global.System.Data.DataColumn("Mabna", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMabna.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMabna")
            Me.ColumnMabna.ExtendedProperties.Add("Generator_UserColumnName", "Mabna")
            MyBase.Columns.Add(Me.ColumnMabna)
            Me.ColumnID_Log_TbHBedehiKosor = New Global.System.Data.DataColumn("ID_Log_TbHBedehiKosor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnID_Log_TbHBedehiKosor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnID_Log_TbHBedehiKosor")
            Me.ColumnID_Log_TbHBedehiKosor.ExtendedProperties.Add("Generator_UserColumnName", "ID_Log_TbHBedehiKosor")
            MyBase.Columns.Add(Me.ColumnID_Log_TbHBedehiKosor)
            Me.ColumnSahm_Mostakhdem = New Global.System.Data.DataColumn("Sahm_Mostakhdem", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSahm_Mostakhdem.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSahm_Mostakhdem")
            Me.ColumnSahm_Mostakhdem.ExtendedProperties.Add("Generator_UserColumnName", "Sahm_Mostakhdem")
            MyBase.Columns.Add(Me.ColumnSahm_Mostakhdem)
            Me.Columnsal = New Global.System.Data.DataColumn("sal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columnsal.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "Columnsal")
            Me.Columnsal.ExtendedProperties.Add("Generator_UserColumnName", "sal")
            MyBase.Columns.Add(Me.Columnsal)
            Me.Columnmah = New Global.System.Data.DataColumn("mah", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columnmah.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "Columnmah")
            Me.Columnmah.ExtendedProperties.Add("Generator_UserColumnName", "mah")
            MyBase.Columns.Add(Me.Columnmah)
            Me.Columnroz = New Global.System.Data.DataColumn("roz", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columnroz.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "Columnroz")
            Me.Columnroz.ExtendedProperties.Add("Generator_UserColumnName", "roz")
            MyBase.Columns.Add(Me.Columnroz)
            Me.ColumnType_Bedhi = New Global.System.Data.DataColumn("Type_Bedhi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnType_Bedhi.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnType_Bedhi")
            Me.ColumnType_Bedhi.ExtendedProperties.Add("Generator_UserColumnName", "Type_Bedhi")
            MyBase.Columns.Add(Me.ColumnType_Bedhi)
            Me.ColumnSn_HBedehiKosor = New Global.System.Data.DataColumn("Sn_HBedehiKosor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSn_HBedehiKosor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSn_HBedehiKosor")
            Me.ColumnSn_HBedehiKosor.ExtendedProperties.Add("Generator_UserColumnName", "Sn_HBedehiKosor")
            MyBase.Columns.Add(Me.ColumnSn_HBedehiKosor)
            Me.ColumnDt_HBedehiKosor = New Global.System.Data.DataColumn("Dt_HBedehiKosor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDt_HBedehiKosor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDt_HBedehiKosor")
            Me.ColumnDt_HBedehiKosor.ExtendedProperties.Add("Generator_UserColumnName", "Dt_HBedehiKosor")
            MyBase.Columns.Add(Me.ColumnDt_HBedehiKosor)
            Me.ColumnDtSodor_HBedehiKosor = New Global.System.Data.DataColumn("DtSodor_HBedehiKosor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtSodor_HBedehiKosor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtSodor_HBedehiKosor")
            Me.ColumnDtSodor_HBedehiKosor.ExtendedProperties.Add("Generator_UserColumnName", "DtSodor_HBedehiKosor")
            MyBase.Columns.Add(Me.ColumnDtSodor_HBedehiKosor)
            Me.ColumnTedadGhest = New Global.System.Data.DataColumn("TedadGhest", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnTedadGhest.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnTedadGhest")
            Me.ColumnTedadGhest.ExtendedProperties.Add("Generator_UserColumnName", "TedadGhest")
            MyBase.Columns.Add(Me.ColumnTedadGhest)
            Me.ColumnNerkh = New Global.System.Data.DataColumn("Nerkh", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnNerkh.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnNerkh")
            Me.ColumnNerkh.ExtendedProperties.Add("Generator_UserColumnName", "Nerkh")
            MyBase.Columns.Add(Me.ColumnNerkh)
            Me.ColumnSahm_Mostakhdem_H = New Global.System.Data.DataColumn("Sahm_Mostakhdem_H", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSahm_Mostakhdem_H.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSahm_Mostakhdem_H")
            Me.ColumnSahm_Mostakhdem_H.ExtendedProperties.Add("Generator_UserColumnName", "Sahm_Mostakhdem_H")
            MyBase.Columns.Add(Me.ColumnSahm_Mostakhdem_H)
            Me.ColumnMajmo = New Global.System.Data.DataColumn("Majmo", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMajmo.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMajmo")
            Me.ColumnMajmo.ExtendedProperties.Add("Generator_UserColumnName", "Majmo")
            MyBase.Columns.Add(Me.ColumnMajmo)
            Me.ColumnMajmo_H = New Global.System.Data.DataColumn("Majmo_H", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMajmo_H.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMajmo_H")
            Me.ColumnMajmo_H.ExtendedProperties.Add("Generator_UserColumnName", "Majmo_H")
            MyBase.Columns.Add(Me.ColumnMajmo_H)
            Me.columnSharh_TbFiBedehiKosor = New Global.System.Data.DataColumn("Sharh_TbFiBedehiKosor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSharh_TbFiBedehiKosor)
            Me.columnFiGhest = New Global.System.Data.DataColumn("FiGhest", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFiGhest)
            Me.columnSumi = New Global.System.Data.DataColumn("Sumi", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumi)
            Me.columnSumi_H = New Global.System.Data.DataColumn("Sumi_H", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumi_H)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTbHBedehiOKosorRow() As TbHBedehiOKosorRow
            Return CType(Me.NewRow,TbHBedehiOKosorRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TbHBedehiOKosorRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TbHBedehiOKosorRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TbHBedehiOKosorRowChangedEvent) Is Nothing) Then
                RaiseEvent TbHBedehiOKosorRowChanged(Me, New TbHBedehiOKosorRowChangeEvent(CType(e.Row,TbHBedehiOKosorRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TbHBedehiOKosorRowChangingEvent) Is Nothing) Then
                RaiseEvent TbHBedehiOKosorRowChanging(Me, New TbHBedehiOKosorRowChangeEvent(CType(e.Row,TbHBedehiOKosorRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TbHBedehiOKosorRowDeletedEvent) Is Nothing) Then
                RaiseEvent TbHBedehiOKosorRowDeleted(Me, New TbHBedehiOKosorRowChangeEvent(CType(e.Row,TbHBedehiOKosorRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TbHBedehiOKosorRowDeletingEvent) Is Nothing) Then
                RaiseEvent TbHBedehiOKosorRowDeleting(Me, New TbHBedehiOKosorRowChangeEvent(CType(e.Row,TbHBedehiOKosorRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTbHBedehiOKosorRow(ByVal row As TbHBedehiOKosorRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DsHBedehiOKosor = New DsHBedehiOKosor()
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
            attribute2.FixedValue = "TbHBedehiOKosorDataTable"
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
    Partial Public Class TbHBedehiOKosorRow
        Inherits Global.System.Data.DataRow
        
        Private tableTbHBedehiOKosor As TbHBedehiOKosorDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTbHBedehiOKosor = CType(Me.Table,TbHBedehiOKosorDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbHBedehiKosor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHBedehiOKosor.ID_TbHBedehiKosorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbHBedehiKosor' in table 'TbHBedehiOKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHBedehiOKosor.ID_TbHBedehiKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TBPrs() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHBedehiOKosor.ID_TBPrsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TBPrs' in table 'TbHBedehiOKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHBedehiOKosor.ID_TBPrsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbHokms() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHBedehiOKosor.ID_TbHokmsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbHokms' in table 'TbHBedehiOKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHBedehiOKosor.ID_TbHokmsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mabna() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbHBedehiOKosor.MabnaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mabna' in table 'TbHBedehiOKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHBedehiOKosor.MabnaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_Log_TbHBedehiKosor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHBedehiOKosor.ID_Log_TbHBedehiKosorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_Log_TbHBedehiKosor' in table 'TbHBedehiOKosor' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHBedehiOKosor.ID_Log_TbHBedehiKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sahm_Mostakhdem() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTbHBedehiOKosor.Sahm_MostakhdemColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sahm_Mostakhdem' in table 'TbHBedehiOKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHBedehiOKosor.Sahm_MostakhdemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sal() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbHBedehiOKosor.salColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sal' in table 'TbHBedehiOKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHBedehiOKosor.salColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mah() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbHBedehiOKosor.mahColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mah' in table 'TbHBedehiOKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHBedehiOKosor.mahColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property roz() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbHBedehiOKosor.rozColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'roz' in table 'TbHBedehiOKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHBedehiOKosor.rozColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Type_Bedhi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHBedehiOKosor.Type_BedhiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Type_Bedhi' in table 'TbHBedehiOKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHBedehiOKosor.Type_BedhiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sn_HBedehiKosor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHBedehiOKosor.Sn_HBedehiKosorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sn_HBedehiKosor' in table 'TbHBedehiOKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHBedehiOKosor.Sn_HBedehiKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dt_HBedehiKosor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHBedehiOKosor.Dt_HBedehiKosorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dt_HBedehiKosor' in table 'TbHBedehiOKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHBedehiOKosor.Dt_HBedehiKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtSodor_HBedehiKosor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHBedehiOKosor.DtSodor_HBedehiKosorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtSodor_HBedehiKosor' in table 'TbHBedehiOKosor' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHBedehiOKosor.DtSodor_HBedehiKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TedadGhest() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTbHBedehiOKosor.TedadGhestColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TedadGhest' in table 'TbHBedehiOKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHBedehiOKosor.TedadGhestColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Nerkh() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTbHBedehiOKosor.NerkhColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nerkh' in table 'TbHBedehiOKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHBedehiOKosor.NerkhColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sahm_Mostakhdem_H() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHBedehiOKosor.Sahm_Mostakhdem_HColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sahm_Mostakhdem_H' in table 'TbHBedehiOKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHBedehiOKosor.Sahm_Mostakhdem_HColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Majmo() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTbHBedehiOKosor.MajmoColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Majmo' in table 'TbHBedehiOKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHBedehiOKosor.MajmoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Majmo_H() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHBedehiOKosor.Majmo_HColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Majmo_H' in table 'TbHBedehiOKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHBedehiOKosor.Majmo_HColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sharh_TbFiBedehiKosor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHBedehiOKosor.Sharh_TbFiBedehiKosorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sharh_TbFiBedehiKosor' in table 'TbHBedehiOKosor' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHBedehiOKosor.Sharh_TbFiBedehiKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FiGhest() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTbHBedehiOKosor.FiGhestColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FiGhest' in table 'TbHBedehiOKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHBedehiOKosor.FiGhestColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sumi() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTbHBedehiOKosor.SumiColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sumi' in table 'TbHBedehiOKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHBedehiOKosor.SumiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sumi_H() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHBedehiOKosor.Sumi_HColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sumi_H' in table 'TbHBedehiOKosor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHBedehiOKosor.Sumi_HColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbHBedehiKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbHBedehiOKosor.ID_TbHBedehiKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbHBedehiKosorNull()
            Me(Me.tableTbHBedehiOKosor.ID_TbHBedehiKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TBPrsNull() As Boolean
            Return Me.IsNull(Me.tableTbHBedehiOKosor.ID_TBPrsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TBPrsNull()
            Me(Me.tableTbHBedehiOKosor.ID_TBPrsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbHokmsNull() As Boolean
            Return Me.IsNull(Me.tableTbHBedehiOKosor.ID_TbHokmsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbHokmsNull()
            Me(Me.tableTbHBedehiOKosor.ID_TbHokmsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMabnaNull() As Boolean
            Return Me.IsNull(Me.tableTbHBedehiOKosor.MabnaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMabnaNull()
            Me(Me.tableTbHBedehiOKosor.MabnaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_Log_TbHBedehiKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbHBedehiOKosor.ID_Log_TbHBedehiKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_Log_TbHBedehiKosorNull()
            Me(Me.tableTbHBedehiOKosor.ID_Log_TbHBedehiKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSahm_MostakhdemNull() As Boolean
            Return Me.IsNull(Me.tableTbHBedehiOKosor.Sahm_MostakhdemColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSahm_MostakhdemNull()
            Me(Me.tableTbHBedehiOKosor.Sahm_MostakhdemColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssalNull() As Boolean
            Return Me.IsNull(Me.tableTbHBedehiOKosor.salColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsalNull()
            Me(Me.tableTbHBedehiOKosor.salColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmahNull() As Boolean
            Return Me.IsNull(Me.tableTbHBedehiOKosor.mahColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmahNull()
            Me(Me.tableTbHBedehiOKosor.mahColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsrozNull() As Boolean
            Return Me.IsNull(Me.tableTbHBedehiOKosor.rozColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetrozNull()
            Me(Me.tableTbHBedehiOKosor.rozColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsType_BedhiNull() As Boolean
            Return Me.IsNull(Me.tableTbHBedehiOKosor.Type_BedhiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetType_BedhiNull()
            Me(Me.tableTbHBedehiOKosor.Type_BedhiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSn_HBedehiKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbHBedehiOKosor.Sn_HBedehiKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSn_HBedehiKosorNull()
            Me(Me.tableTbHBedehiOKosor.Sn_HBedehiKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDt_HBedehiKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbHBedehiOKosor.Dt_HBedehiKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDt_HBedehiKosorNull()
            Me(Me.tableTbHBedehiOKosor.Dt_HBedehiKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtSodor_HBedehiKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbHBedehiOKosor.DtSodor_HBedehiKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtSodor_HBedehiKosorNull()
            Me(Me.tableTbHBedehiOKosor.DtSodor_HBedehiKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTedadGhestNull() As Boolean
            Return Me.IsNull(Me.tableTbHBedehiOKosor.TedadGhestColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTedadGhestNull()
            Me(Me.tableTbHBedehiOKosor.TedadGhestColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNerkhNull() As Boolean
            Return Me.IsNull(Me.tableTbHBedehiOKosor.NerkhColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNerkhNull()
            Me(Me.tableTbHBedehiOKosor.NerkhColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSahm_Mostakhdem_HNull() As Boolean
            Return Me.IsNull(Me.tableTbHBedehiOKosor.Sahm_Mostakhdem_HColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSahm_Mostakhdem_HNull()
            Me(Me.tableTbHBedehiOKosor.Sahm_Mostakhdem_HColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMajmoNull() As Boolean
            Return Me.IsNull(Me.tableTbHBedehiOKosor.MajmoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMajmoNull()
            Me(Me.tableTbHBedehiOKosor.MajmoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMajmo_HNull() As Boolean
            Return Me.IsNull(Me.tableTbHBedehiOKosor.Majmo_HColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMajmo_HNull()
            Me(Me.tableTbHBedehiOKosor.Majmo_HColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSharh_TbFiBedehiKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbHBedehiOKosor.Sharh_TbFiBedehiKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSharh_TbFiBedehiKosorNull()
            Me(Me.tableTbHBedehiOKosor.Sharh_TbFiBedehiKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFiGhestNull() As Boolean
            Return Me.IsNull(Me.tableTbHBedehiOKosor.FiGhestColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFiGhestNull()
            Me(Me.tableTbHBedehiOKosor.FiGhestColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumiNull() As Boolean
            Return Me.IsNull(Me.tableTbHBedehiOKosor.SumiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumiNull()
            Me(Me.tableTbHBedehiOKosor.SumiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumi_HNull() As Boolean
            Return Me.IsNull(Me.tableTbHBedehiOKosor.Sumi_HColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumi_HNull()
            Me(Me.tableTbHBedehiOKosor.Sumi_HColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TbHBedehiOKosorRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TbHBedehiOKosorRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TbHBedehiOKosorRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As TbHBedehiOKosorRow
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
