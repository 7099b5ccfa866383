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
 Global.System.Xml.Serialization.XmlRootAttribute("DSHdrFour"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class DSHdrFour
    Inherits Global.System.Data.DataSet
    
    Private tableTbHdrFour As TbHdrFourDataTable
    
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
            If (Not (ds.Tables("TbHdrFour")) Is Nothing) Then
                MyBase.Tables.Add(New TbHdrFourDataTable(ds.Tables("TbHdrFour")))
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
    Public ReadOnly Property TbHdrFour() As TbHdrFourDataTable
        Get
            Return Me.tableTbHdrFour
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
        Dim cln As DSHdrFour = CType(MyBase.Clone,DSHdrFour)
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
            If (Not (ds.Tables("TbHdrFour")) Is Nothing) Then
                MyBase.Tables.Add(New TbHdrFourDataTable(ds.Tables("TbHdrFour")))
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
        Me.tableTbHdrFour = CType(MyBase.Tables("TbHdrFour"),TbHdrFourDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTbHdrFour) Is Nothing) Then
                Me.tableTbHdrFour.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DSHdrFour"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSHdrFour.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableTbHdrFour = New TbHdrFourDataTable()
        MyBase.Tables.Add(Me.tableTbHdrFour)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTbHdrFour() As Boolean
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
        Dim ds As DSHdrFour = New DSHdrFour()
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
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class TbHdrFourDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private ColumnSharh_TbFour As Global.System.Data.DataColumn
        
        Private ColumnDtStart_TbFour As Global.System.Data.DataColumn
        
        Private ColumnDtEnd_TbFour As Global.System.Data.DataColumn
        
        Private ColumnDay_TbFour As Global.System.Data.DataColumn
        
        Private ColumnMonth_TbFour As Global.System.Data.DataColumn
        
        Private ColumnYear_TbFour As Global.System.Data.DataColumn
        
        Private ColumnDayToDay_TbFour As Global.System.Data.DataColumn
        
        Private ColumnMabKsr_TbFour As Global.System.Data.DataColumn
        
        Private ColumnBedhi_TbFour As Global.System.Data.DataColumn
        
        Private ColumnSnMadrak_TbFour As Global.System.Data.DataColumn
        
        Private ColumnDtMadrak_TbFour As Global.System.Data.DataColumn
        
        Private ColumnDtVariz_TbFour As Global.System.Data.DataColumn
        
        Private ColumnTozih_TbFour As Global.System.Data.DataColumn
        
        Private ColumnId_TbPrs_TbFour As Global.System.Data.DataColumn
        
        Private ColumnID_TbFour As Global.System.Data.DataColumn
        
        Private ColumnSumDays As Global.System.Data.DataColumn
        
        Private ColumnSumMonths As Global.System.Data.DataColumn
        
        Private ColumnSumYears As Global.System.Data.DataColumn
        
        Private ColumnSumBedehi As Global.System.Data.DataColumn
        
        Private ColumnSumMabKsr As Global.System.Data.DataColumn
        
        Private ColumnSumDayToDay As Global.System.Data.DataColumn
        
        Private ColumnID_TbH580 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TbHdrFour"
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
        Public ReadOnly Property Sharh_TbFourColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSharh_TbFour
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtStart_TbFourColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDtStart_TbFour
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtEnd_TbFourColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDtEnd_TbFour
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Day_TbFourColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDay_TbFour
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Month_TbFourColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMonth_TbFour
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Year_TbFourColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnYear_TbFour
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DayToDay_TbFourColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDayToDay_TbFour
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MabKsr_TbFourColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMabKsr_TbFour
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Bedhi_TbFourColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnBedhi_TbFour
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SnMadrak_TbFourColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSnMadrak_TbFour
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtMadrak_TbFourColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDtMadrak_TbFour
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtVariz_TbFourColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDtVariz_TbFour
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tozih_TbFourColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnTozih_TbFour
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Id_TbPrs_TbFourColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnId_TbPrs_TbFour
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_TbFourColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnID_TbFour
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumDaysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSumDays
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumMonthsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSumMonths
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumYearsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSumYears
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumBedehiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSumBedehi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumMabKsrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSumMabKsr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumDayToDayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSumDayToDay
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_TbH580Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnID_TbH580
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TbHdrFourRow
            Get
                Return CType(Me.Rows(index),TbHdrFourRow)
            End Get
        End Property
        
        Public Event TbHdrFourRowChanging As TbHdrFourRowChangeEventHandler
        
        Public Event TbHdrFourRowChanged As TbHdrFourRowChangeEventHandler
        
        Public Event TbHdrFourRowDeleting As TbHdrFourRowChangeEventHandler
        
        Public Event TbHdrFourRowDeleted As TbHdrFourRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTbHdrFourRow(ByVal row As TbHdrFourRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTbHdrFourRow( _
                    ByVal Sharh_TbFour As String,  _
                    ByVal DtStart_TbFour As String,  _
                    ByVal DtEnd_TbFour As String,  _
                    ByVal Day_TbFour As String,  _
                    ByVal Month_TbFour As String,  _
                    ByVal Year_TbFour As String,  _
                    ByVal DayToDay_TbFour As String,  _
                    ByVal MabKsr_TbFour As String,  _
                    ByVal Bedhi_TbFour As String,  _
                    ByVal SnMadrak_TbFour As String,  _
                    ByVal DtMadrak_TbFour As String,  _
                    ByVal DtVariz_TbFour As String,  _
                    ByVal Tozih_TbFour As String,  _
                    ByVal Id_TbPrs_TbFour As String,  _
                    ByVal ID_TbFour As String,  _
                    ByVal SumDays As String,  _
                    ByVal SumMonths As String,  _
                    ByVal SumYears As String,  _
                    ByVal SumBedehi As String,  _
                    ByVal SumMabKsr As String,  _
                    ByVal SumDayToDay As String,  _
                    ByVal ID_TbH580 As String) As TbHdrFourRow
            Dim rowTbHdrFourRow As TbHdrFourRow = CType(Me.NewRow,TbHdrFourRow)
            Dim columnValuesArray() As Object = New Object() {Sharh_TbFour, DtStart_TbFour, DtEnd_TbFour, Day_TbFour, Month_TbFour, Year_TbFour, DayToDay_TbFour, MabKsr_TbFour, Bedhi_TbFour, SnMadrak_TbFour, DtMadrak_TbFour, DtVariz_TbFour, Tozih_TbFour, Id_TbPrs_TbFour, ID_TbFour, SumDays, SumMonths, SumYears, SumBedehi, SumMabKsr, SumDayToDay, ID_TbH580}
            rowTbHdrFourRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTbHdrFourRow)
            Return rowTbHdrFourRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TbHdrFourDataTable = CType(MyBase.Clone,TbHdrFourDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TbHdrFourDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.ColumnSharh_TbFour = MyBase.Columns("Sharh_TbFour")
            Me.ColumnDtStart_TbFour = MyBase.Columns("DtStart_TbFour")
            Me.ColumnDtEnd_TbFour = MyBase.Columns("DtEnd_TbFour")
            Me.ColumnDay_TbFour = MyBase.Columns("Day_TbFour")
            Me.ColumnMonth_TbFour = MyBase.Columns("Month_TbFour")
            Me.ColumnYear_TbFour = MyBase.Columns("Year_TbFour")
            Me.ColumnDayToDay_TbFour = MyBase.Columns("DayToDay_TbFour")
            Me.ColumnMabKsr_TbFour = MyBase.Columns("MabKsr_TbFour")
            Me.ColumnBedhi_TbFour = MyBase.Columns("Bedhi_TbFour")
            Me.ColumnSnMadrak_TbFour = MyBase.Columns("SnMadrak_TbFour")
            Me.ColumnDtMadrak_TbFour = MyBase.Columns("DtMadrak_TbFour")
            Me.ColumnDtVariz_TbFour = MyBase.Columns("DtVariz_TbFour")
            Me.ColumnTozih_TbFour = MyBase.Columns("Tozih_TbFour")
            Me.ColumnId_TbPrs_TbFour = MyBase.Columns("Id_TbPrs_TbFour")
            Me.ColumnID_TbFour = MyBase.Columns("ID_TbFour")
            Me.ColumnSumDays = MyBase.Columns("SumDays")
            Me.ColumnSumMonths = MyBase.Columns("SumMonths")
            Me.ColumnSumYears = MyBase.Columns("SumYears")
            Me.ColumnSumBedehi = MyBase.Columns("SumBedehi")
            Me.ColumnSumMabKsr = MyBase.Columns("SumMabKsr")
            Me.ColumnSumDayToDay = MyBase.Columns("SumDayToDay")
            Me.ColumnID_TbH580 = MyBase.Columns("ID_TbH580")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.ColumnSharh_TbFour = New Global.System.Data.DataColumn("Sharh_TbFour", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSharh_TbFour.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSharh_TbFour")
            Me.ColumnSharh_TbFour.ExtendedProperties.Add("Generator_UserColumnName", "Sharh_TbFour")
            MyBase.Columns.Add(Me.ColumnSharh_TbFour)
            Me.ColumnDtStart_TbFour = New Global.System.Data.DataColumn("DtStart_TbFour", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtStart_TbFour.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtStart_TbFour")
            Me.ColumnDtStart_TbFour.ExtendedProperties.Add("Generator_UserColumnName", "DtStart_TbFour")
            MyBase.Columns.Add(Me.ColumnDtStart_TbFour)
            Me.ColumnDtEnd_TbFour = New Global.System.Data.DataColumn("DtEnd_TbFour", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtEnd_TbFour.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtEnd_TbFour")
            Me.ColumnDtEnd_TbFour.ExtendedProperties.Add("Generator_UserColumnName", "DtEnd_TbFour")
            MyBase.Columns.Add(Me.ColumnDtEnd_TbFour)
            Me.ColumnDay_TbFour = New Global.System.Data.DataColumn("Day_TbFour", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDay_TbFour.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDay_TbFour")
            Me.ColumnDay_TbFour.ExtendedProperties.Add("Generator_UserColumnName", "Day_TbFour")
            MyBase.Columns.Add(Me.ColumnDay_TbFour)
            Me.ColumnMonth_TbFour = New Global.System.Data.DataColumn("Month_TbFour", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMonth_TbFour.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMonth_TbFour")
            Me.ColumnMonth_TbFour.ExtendedProperties.Add("Generator_UserColumnName", "Month_TbFour")
            MyBase.Columns.Add(Me.ColumnMonth_TbFour)
            Me.ColumnYear_TbFour = New Global.System.Data.DataColumn("Year_TbFour", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnYear_TbFour.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnYear_TbFour")
            Me.ColumnYear_TbFour.ExtendedProperties.Add("Generator_UserColumnName", "Year_TbFour")
            MyBase.Columns.Add(Me.ColumnYear_TbFour)
            Me.ColumnDayToDay_TbFour = New Global.System.Data.DataColumn("DayToDay_TbFour", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDayToDay_TbFour.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDayToDay_TbFour")
            Me.ColumnDayToDay_TbFour.ExtendedProperties.Add("Generator_UserColumnName", "DayToDay_TbFour")
            MyBase.Columns.Add(Me.ColumnDayToDay_TbFour)
            Me.ColumnMabKsr_TbFour = New Global.System.Data.DataColumn("MabKsr_TbFour", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMabKsr_TbFour.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMabKsr_TbFour")
            Me.ColumnMabKsr_TbFour.ExtendedProperties.Add("Generator_UserColumnName", "MabKsr_TbFour")
            MyBase.Columns.Add(Me.ColumnMabKsr_TbFour)
            Me.ColumnBedhi_TbFour = New Global.System.Data.DataColumn("Bedhi_TbFour", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnBedhi_TbFour.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnBedhi_TbFour")
            Me.ColumnBedhi_TbFour.ExtendedProperties.Add("Generator_UserColumnName", "Bedhi_TbFour")
            MyBase.Columns.Add(Me.ColumnBedhi_TbFour)
            Me.ColumnSnMadrak_TbFour = New Global.System.Data.DataColumn("SnMadrak_TbFour", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSnMadrak_TbFour.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSnMadrak_TbFour")
            Me.ColumnSnMadrak_TbFour.ExtendedProperties.Add("Generator_UserColumnName", "SnMadrak_TbFour")
            MyBase.Columns.Add(Me.ColumnSnMadrak_TbFour)
            Me.ColumnDtMadrak_TbFour = New Global.System.Data.DataColumn("DtMadrak_TbFour", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtMadrak_TbFour.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtMadrak_TbFour")
            Me.ColumnDtMadrak_TbFour.ExtendedProperties.Add("Generator_UserColumnName", "DtMadrak_TbFour")
            MyBase.Columns.Add(Me.ColumnDtMadrak_TbFour)
            Me.ColumnDtVariz_TbFour = New Global.System.Data.DataColumn("DtVariz_TbFour", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtVariz_TbFour.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtVariz_TbFour")
            Me.ColumnDtVariz_TbFour.ExtendedProperties.Add("Generator_UserColumnName", "DtVariz_TbFour")
            MyBase.Columns.Add(Me.ColumnDtVariz_TbFour)
            Me.ColumnTozih_TbFour = New Global.System.Data.DataColumn("Tozih_TbFour", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnTozih_TbFour.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnTozih_TbFour")
            Me.ColumnTozih_TbFour.ExtendedProperties.Add("Generator_UserColumnName", "Tozih_TbFour")
            MyBase.Columns.Add(Me.ColumnTozih_TbFour)
            Me.ColumnId_TbPrs_TbFour = New Global.System.Data.DataColumn("Id_TbPrs_TbFour", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnId_TbPrs_TbFour.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnId_TbPrs_TbFour")
            Me.ColumnId_TbPrs_TbFour.ExtendedProperties.Add("Generator_UserColumnName", "Id_TbPrs_TbFour")
            MyBase.Columns.Add(Me.ColumnId_TbPrs_TbFour)
            Me.ColumnID_TbFour = New Global.System.Data.DataColumn("ID_TbFour", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnID_TbFour.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnID_TbFour")
            Me.ColumnID_TbFour.ExtendedProperties.Add("Generator_UserColumnName", "ID_TbFour")
            MyBase.Columns.Add(Me.ColumnID_TbFour)
            Me.ColumnSumDays = New Global.System.Data.DataColumn("SumDays", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSumDays.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSumDays")
            Me.ColumnSumDays.ExtendedProperties.Add("Generator_UserColumnName", "SumDays")
            MyBase.Columns.Add(Me.ColumnSumDays)
            Me.ColumnSumMonths = New Global.System.Data.DataColumn("SumMonths", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSumMonths.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSumMonths")
            Me.ColumnSumMonths.ExtendedProperties.Add("Generator_UserColumnName", "SumMonths")
            MyBase.Columns.Add(Me.ColumnSumMonths)
            Me.ColumnSumYears = New Global.System.Data.DataColumn("SumYears", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSumYears.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSumYears")
            Me.ColumnSumYears.ExtendedProperties.Add("Generator_UserColumnName", "SumYears")
            MyBase.Columns.Add(Me.ColumnSumYears)
            Me.ColumnSumBedehi = New Global.System.Data.DataColumn("SumBedehi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSumBedehi.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSumBedehi")
            Me.ColumnSumBedehi.ExtendedProperties.Add("Generator_UserColumnName", "SumBedehi")
            MyBase.Columns.Add(Me.ColumnSumBedehi)
            Me.ColumnSumMabKsr = New Global.System.Data.DataColumn("SumMabKsr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSumMabKsr.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSumMabKsr")
            Me.ColumnSumMabKsr.ExtendedProperties.Add("Generator_UserColumnName", "SumMabKsr")
            MyBase.Columns.Add(Me.ColumnSumMabKsr)
            Me.ColumnSumDayToDay = New Global.System.Data.DataColumn("SumDayToDay", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSumDayToDay.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSumDayToDay")
            Me.ColumnSumDayToDay.ExtendedProperties.Add("Generator_UserColumnName", "SumDayToDay")
            MyBase.Columns.Add(Me.ColumnSumDayToDay)
            Me.ColumnID_TbH580 = New Global.System.Data.DataColumn("ID_TbH580", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnID_TbH580.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnID_TbH580")
            Me.ColumnID_TbH580.ExtendedProperties.Add("Generator_UserColumnName", "ID_TbH580")
            MyBase.Columns.Add(Me.ColumnID_TbH580)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTbHdrFourRow() As TbHdrFourRow
            Return CType(Me.NewRow,TbHdrFourRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TbHdrFourRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TbHdrFourRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TbHdrFourRowChangedEvent) Is Nothing) Then
                RaiseEvent TbHdrFourRowChanged(Me, New TbHdrFourRowChangeEvent(CType(e.Row,TbHdrFourRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TbHdrFourRowChangingEvent) Is Nothing) Then
                RaiseEvent TbHdrFourRowChanging(Me, New TbHdrFourRowChangeEvent(CType(e.Row,TbHdrFourRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TbHdrFourRowDeletedEvent) Is Nothing) Then
                RaiseEvent TbHdrFourRowDeleted(Me, New TbHdrFourRowChangeEvent(CType(e.Row,TbHdrFourRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TbHdrFourRowDeletingEvent) Is Nothing) Then
                RaiseEvent TbHdrFourRowDeleting(Me, New TbHdrFourRowChangeEvent(CType(e.Row,TbHdrFourRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTbHdrFourRow(ByVal row As TbHdrFourRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DSHdrFour = New DSHdrFour()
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
            attribute2.FixedValue = "TbHdrFourDataTable"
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
    Public Class TbHdrFourRow
        Inherits Global.System.Data.DataRow
        
        Private tableTbHdrFour As TbHdrFourDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTbHdrFour = CType(Me.Table,TbHdrFourDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sharh_TbFour() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrFour.Sharh_TbFourColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sharh_TbFour' in table 'TbHdrFour' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrFour.Sharh_TbFourColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtStart_TbFour() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrFour.DtStart_TbFourColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtStart_TbFour' in table 'TbHdrFour' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrFour.DtStart_TbFourColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtEnd_TbFour() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrFour.DtEnd_TbFourColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtEnd_TbFour' in table 'TbHdrFour' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrFour.DtEnd_TbFourColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Day_TbFour() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrFour.Day_TbFourColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Day_TbFour' in table 'TbHdrFour' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrFour.Day_TbFourColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Month_TbFour() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrFour.Month_TbFourColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Month_TbFour' in table 'TbHdrFour' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrFour.Month_TbFourColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Year_TbFour() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrFour.Year_TbFourColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Year_TbFour' in table 'TbHdrFour' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrFour.Year_TbFourColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DayToDay_TbFour() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrFour.DayToDay_TbFourColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DayToDay_TbFour' in table 'TbHdrFour' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrFour.DayToDay_TbFourColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MabKsr_TbFour() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrFour.MabKsr_TbFourColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MabKsr_TbFour' in table 'TbHdrFour' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrFour.MabKsr_TbFourColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Bedhi_TbFour() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrFour.Bedhi_TbFourColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Bedhi_TbFour' in table 'TbHdrFour' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrFour.Bedhi_TbFourColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SnMadrak_TbFour() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrFour.SnMadrak_TbFourColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SnMadrak_TbFour' in table 'TbHdrFour' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrFour.SnMadrak_TbFourColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtMadrak_TbFour() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrFour.DtMadrak_TbFourColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtMadrak_TbFour' in table 'TbHdrFour' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrFour.DtMadrak_TbFourColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtVariz_TbFour() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrFour.DtVariz_TbFourColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtVariz_TbFour' in table 'TbHdrFour' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrFour.DtVariz_TbFourColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tozih_TbFour() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrFour.Tozih_TbFourColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tozih_TbFour' in table 'TbHdrFour' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrFour.Tozih_TbFourColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Id_TbPrs_TbFour() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrFour.Id_TbPrs_TbFourColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Id_TbPrs_TbFour' in table 'TbHdrFour' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrFour.Id_TbPrs_TbFourColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbFour() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrFour.ID_TbFourColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbFour' in table 'TbHdrFour' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrFour.ID_TbFourColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumDays() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrFour.SumDaysColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumDays' in table 'TbHdrFour' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrFour.SumDaysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumMonths() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrFour.SumMonthsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumMonths' in table 'TbHdrFour' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrFour.SumMonthsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumYears() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrFour.SumYearsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumYears' in table 'TbHdrFour' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrFour.SumYearsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumBedehi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrFour.SumBedehiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumBedehi' in table 'TbHdrFour' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrFour.SumBedehiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumMabKsr() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrFour.SumMabKsrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumMabKsr' in table 'TbHdrFour' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrFour.SumMabKsrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumDayToDay() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrFour.SumDayToDayColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumDayToDay' in table 'TbHdrFour' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrFour.SumDayToDayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbH580() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrFour.ID_TbH580Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbH580' in table 'TbHdrFour' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrFour.ID_TbH580Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSharh_TbFourNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrFour.Sharh_TbFourColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSharh_TbFourNull()
            Me(Me.tableTbHdrFour.Sharh_TbFourColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtStart_TbFourNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrFour.DtStart_TbFourColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtStart_TbFourNull()
            Me(Me.tableTbHdrFour.DtStart_TbFourColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtEnd_TbFourNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrFour.DtEnd_TbFourColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtEnd_TbFourNull()
            Me(Me.tableTbHdrFour.DtEnd_TbFourColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDay_TbFourNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrFour.Day_TbFourColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDay_TbFourNull()
            Me(Me.tableTbHdrFour.Day_TbFourColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMonth_TbFourNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrFour.Month_TbFourColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMonth_TbFourNull()
            Me(Me.tableTbHdrFour.Month_TbFourColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsYear_TbFourNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrFour.Year_TbFourColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetYear_TbFourNull()
            Me(Me.tableTbHdrFour.Year_TbFourColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDayToDay_TbFourNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrFour.DayToDay_TbFourColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDayToDay_TbFourNull()
            Me(Me.tableTbHdrFour.DayToDay_TbFourColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMabKsr_TbFourNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrFour.MabKsr_TbFourColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMabKsr_TbFourNull()
            Me(Me.tableTbHdrFour.MabKsr_TbFourColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBedhi_TbFourNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrFour.Bedhi_TbFourColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBedhi_TbFourNull()
            Me(Me.tableTbHdrFour.Bedhi_TbFourColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSnMadrak_TbFourNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrFour.SnMadrak_TbFourColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSnMadrak_TbFourNull()
            Me(Me.tableTbHdrFour.SnMadrak_TbFourColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtMadrak_TbFourNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrFour.DtMadrak_TbFourColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtMadrak_TbFourNull()
            Me(Me.tableTbHdrFour.DtMadrak_TbFourColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtVariz_TbFourNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrFour.DtVariz_TbFourColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtVariz_TbFourNull()
            Me(Me.tableTbHdrFour.DtVariz_TbFourColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTozih_TbFourNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrFour.Tozih_TbFourColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTozih_TbFourNull()
            Me(Me.tableTbHdrFour.Tozih_TbFourColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsId_TbPrs_TbFourNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrFour.Id_TbPrs_TbFourColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetId_TbPrs_TbFourNull()
            Me(Me.tableTbHdrFour.Id_TbPrs_TbFourColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbFourNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrFour.ID_TbFourColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbFourNull()
            Me(Me.tableTbHdrFour.ID_TbFourColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumDaysNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrFour.SumDaysColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumDaysNull()
            Me(Me.tableTbHdrFour.SumDaysColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumMonthsNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrFour.SumMonthsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumMonthsNull()
            Me(Me.tableTbHdrFour.SumMonthsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumYearsNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrFour.SumYearsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumYearsNull()
            Me(Me.tableTbHdrFour.SumYearsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumBedehiNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrFour.SumBedehiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumBedehiNull()
            Me(Me.tableTbHdrFour.SumBedehiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumMabKsrNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrFour.SumMabKsrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumMabKsrNull()
            Me(Me.tableTbHdrFour.SumMabKsrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumDayToDayNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrFour.SumDayToDayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumDayToDayNull()
            Me(Me.tableTbHdrFour.SumDayToDayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbH580Null() As Boolean
            Return Me.IsNull(Me.tableTbHdrFour.ID_TbH580Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbH580Null()
            Me(Me.tableTbHdrFour.ID_TbH580Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TbHdrFourRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TbHdrFourRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TbHdrFourRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As TbHdrFourRow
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
    
    Public Delegate Sub TbHdrFourRowChangeEventHandler(ByVal sender As Object, ByVal e As TbHdrFourRowChangeEvent)
End Class
