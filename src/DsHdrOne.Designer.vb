'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DsHdrOne"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class DsHdrOne
    Inherits Global.System.Data.DataSet
    
    Private tableTbHdrOne As TbHdrOneDataTable
    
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
            If (Not (ds.Tables("TbHdrOne")) Is Nothing) Then
                MyBase.Tables.Add(New TbHdrOneDataTable(ds.Tables("TbHdrOne")))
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
    Public ReadOnly Property TbHdrOne() As TbHdrOneDataTable
        Get
            Return Me.tableTbHdrOne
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
        Dim cln As DsHdrOne = CType(MyBase.Clone,DsHdrOne)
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
            If (Not (ds.Tables("TbHdrOne")) Is Nothing) Then
                MyBase.Tables.Add(New TbHdrOneDataTable(ds.Tables("TbHdrOne")))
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
        Me.tableTbHdrOne = CType(MyBase.Tables("TbHdrOne"),TbHdrOneDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTbHdrOne) Is Nothing) Then
                Me.tableTbHdrOne.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DsHdrOne"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DsHdrOne.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableTbHdrOne = New TbHdrOneDataTable
        MyBase.Tables.Add(Me.tableTbHdrOne)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTbHdrOne() As Boolean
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
        Dim ds As DsHdrOne = New DsHdrOne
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
    
    Public Delegate Sub TbHdrOneRowChangeEventHandler(ByVal sender As Object, ByVal e As TbHdrOneRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class TbHdrOneDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private ColumnSharheBime_TbOne As Global.System.Data.DataColumn
        
        Private ColumnStartDate_TbOne As Global.System.Data.DataColumn
        
        Private ColumnEndDate_TbOne As Global.System.Data.DataColumn
        
        Private ColumnDaysBime_TbOne As Global.System.Data.DataColumn
        
        Private ColumnMonthsBime_TbOne As Global.System.Data.DataColumn
        
        Private ColumnYearsBime_TbOne As Global.System.Data.DataColumn
        
        Private ColumnSharhe_TbOne As Global.System.Data.DataColumn
        
        Private ColumnDays_TbOne As Global.System.Data.DataColumn
        
        Private ColumnMonth_TbOne As Global.System.Data.DataColumn
        
        Private ColumnYears_TbOne As Global.System.Data.DataColumn
        
        Private ColumnId_TabOne As Global.System.Data.DataColumn
        
        Private ColumnId_TbPrs As Global.System.Data.DataColumn
        
        Private ColumnSumDays As Global.System.Data.DataColumn
        
        Private ColumnSumMonths As Global.System.Data.DataColumn
        
        Private ColumnSumYears As Global.System.Data.DataColumn
        
        Private ColumnSumDaysBime As Global.System.Data.DataColumn
        
        Private ColumnSumMonthsBime As Global.System.Data.DataColumn
        
        Private ColumnSumYearsBime As Global.System.Data.DataColumn
        
        Private ColumnID_TbH580 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TbHdrOne"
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
        Public ReadOnly Property SharheBime_TbOneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSharheBime_TbOne
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StartDate_TbOneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnStartDate_TbOne
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EndDate_TbOneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnEndDate_TbOne
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DaysBime_TbOneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDaysBime_TbOne
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MonthsBime_TbOneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMonthsBime_TbOne
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property YearsBime_TbOneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnYearsBime_TbOne
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sharhe_TbOneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSharhe_TbOne
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Days_TbOneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDays_TbOne
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Month_TbOneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMonth_TbOne
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Years_TbOneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnYears_TbOne
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Id_TabOneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnId_TabOne
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Id_TbPrsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnId_TbPrs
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
        Public ReadOnly Property SumDaysBimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSumDaysBime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumMonthsBimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSumMonthsBime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumYearsBimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSumYearsBime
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TbHdrOneRow
            Get
                Return CType(Me.Rows(index),TbHdrOneRow)
            End Get
        End Property
        
        Public Event TbHdrOneRowChanging As TbHdrOneRowChangeEventHandler
        
        Public Event TbHdrOneRowChanged As TbHdrOneRowChangeEventHandler
        
        Public Event TbHdrOneRowDeleting As TbHdrOneRowChangeEventHandler
        
        Public Event TbHdrOneRowDeleted As TbHdrOneRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTbHdrOneRow(ByVal row As TbHdrOneRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTbHdrOneRow(ByVal SharheBime_TbOne As String, ByVal StartDate_TbOne As String, ByVal EndDate_TbOne As String, ByVal DaysBime_TbOne As String, ByVal MonthsBime_TbOne As String, ByVal YearsBime_TbOne As String, ByVal Sharhe_TbOne As String, ByVal Days_TbOne As String, ByVal Month_TbOne As String, ByVal Years_TbOne As String, ByVal Id_TabOne As String, ByVal Id_TbPrs As String, ByVal SumDays As String, ByVal SumMonths As String, ByVal SumYears As String, ByVal SumDaysBime As String, ByVal SumMonthsBime As String, ByVal SumYearsBime As String, ByVal ID_TbH580 As String) As TbHdrOneRow
            Dim rowTbHdrOneRow As TbHdrOneRow = CType(Me.NewRow,TbHdrOneRow)
            Dim columnValuesArray() As Object = New Object() {SharheBime_TbOne, StartDate_TbOne, EndDate_TbOne, DaysBime_TbOne, MonthsBime_TbOne, YearsBime_TbOne, Sharhe_TbOne, Days_TbOne, Month_TbOne, Years_TbOne, Id_TabOne, Id_TbPrs, SumDays, SumMonths, SumYears, SumDaysBime, SumMonthsBime, SumYearsBime, ID_TbH580}
            rowTbHdrOneRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTbHdrOneRow)
            Return rowTbHdrOneRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TbHdrOneDataTable = CType(MyBase.Clone,TbHdrOneDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TbHdrOneDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.ColumnSharheBime_TbOne = MyBase.Columns("SharheBime_TbOne")
            Me.ColumnStartDate_TbOne = MyBase.Columns("StartDate_TbOne")
            Me.ColumnEndDate_TbOne = MyBase.Columns("EndDate_TbOne")
            Me.ColumnDaysBime_TbOne = MyBase.Columns("DaysBime_TbOne")
            Me.ColumnMonthsBime_TbOne = MyBase.Columns("MonthsBime_TbOne")
            Me.ColumnYearsBime_TbOne = MyBase.Columns("YearsBime_TbOne")
            Me.ColumnSharhe_TbOne = MyBase.Columns("Sharhe_TbOne")
            Me.ColumnDays_TbOne = MyBase.Columns("Days_TbOne")
            Me.ColumnMonth_TbOne = MyBase.Columns("Month_TbOne")
            Me.ColumnYears_TbOne = MyBase.Columns("Years_TbOne")
            Me.ColumnId_TabOne = MyBase.Columns("Id_TabOne")
            Me.ColumnId_TbPrs = MyBase.Columns("Id_TbPrs")
            Me.ColumnSumDays = MyBase.Columns("SumDays")
            Me.ColumnSumMonths = MyBase.Columns("SumMonths")
            Me.ColumnSumYears = MyBase.Columns("SumYears")
            Me.ColumnSumDaysBime = MyBase.Columns("SumDaysBime")
            Me.ColumnSumMonthsBime = MyBase.Columns("SumMonthsBime")
            Me.ColumnSumYearsBime = MyBase.Columns("SumYearsBime")
            Me.ColumnID_TbH580 = MyBase.Columns("ID_TbH580")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.ColumnSharheBime_TbOne = New Global.System.Data.DataColumn("SharheBime_TbOne", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSharheBime_TbOne.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSharheBime_TbOne")
            Me.ColumnSharheBime_TbOne.ExtendedProperties.Add("Generator_UserColumnName", "SharheBime_TbOne")
            MyBase.Columns.Add(Me.ColumnSharheBime_TbOne)
            Me.ColumnStartDate_TbOne = New Global.System.Data.DataColumn("StartDate_TbOne", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnStartDate_TbOne.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnStartDate_TbOne")
            Me.ColumnStartDate_TbOne.ExtendedProperties.Add("Generator_UserColumnName", "StartDate_TbOne")
            MyBase.Columns.Add(Me.ColumnStartDate_TbOne)
            Me.ColumnEndDate_TbOne = New Global.System.Data.DataColumn("EndDate_TbOne", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnEndDate_TbOne.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnEndDate_TbOne")
            Me.ColumnEndDate_TbOne.ExtendedProperties.Add("Generator_UserColumnName", "EndDate_TbOne")
            MyBase.Columns.Add(Me.ColumnEndDate_TbOne)
            Me.ColumnDaysBime_TbOne = New Global.System.Data.DataColumn("DaysBime_TbOne", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDaysBime_TbOne.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDaysBime_TbOne")
            Me.ColumnDaysBime_TbOne.ExtendedProperties.Add("Generator_UserColumnName", "DaysBime_TbOne")
            MyBase.Columns.Add(Me.ColumnDaysBime_TbOne)
            Me.ColumnMonthsBime_TbOne = New Global.System.Data.DataColumn("MonthsBime_TbOne", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMonthsBime_TbOne.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMonthsBime_TbOne")
            Me.ColumnMonthsBime_TbOne.ExtendedProperties.Add("Generator_UserColumnName", "MonthsBime_TbOne")
            MyBase.Columns.Add(Me.ColumnMonthsBime_TbOne)
            Me.ColumnYearsBime_TbOne = New Global.System.Data.DataColumn("YearsBime_TbOne", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnYearsBime_TbOne.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnYearsBime_TbOne")
            Me.ColumnYearsBime_TbOne.ExtendedProperties.Add("Generator_UserColumnName", "YearsBime_TbOne")
            MyBase.Columns.Add(Me.ColumnYearsBime_TbOne)
            Me.ColumnSharhe_TbOne = New Global.System.Data.DataColumn("Sharhe_TbOne", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSharhe_TbOne.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSharhe_TbOne")
            Me.ColumnSharhe_TbOne.ExtendedProperties.Add("Generator_UserColumnName", "Sharhe_TbOne")
            MyBase.Columns.Add(Me.ColumnSharhe_TbOne)
            Me.ColumnDays_TbOne = New Global.System.Data.DataColumn("Days_TbOne", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDays_TbOne.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDays_TbOne")
            Me.ColumnDays_TbOne.ExtendedProperties.Add("Generator_UserColumnName", "Days_TbOne")
            MyBase.Columns.Add(Me.ColumnDays_TbOne)
            Me.ColumnMonth_TbOne = New Global.System.Data.DataColumn("Month_TbOne", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMonth_TbOne.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMonth_TbOne")
            Me.ColumnMonth_TbOne.ExtendedProperties.Add("Generator_UserColumnName", "Month_TbOne")
            MyBase.Columns.Add(Me.ColumnMonth_TbOne)
            Me.ColumnYears_TbOne = New Global.System.Data.DataColumn("Years_TbOne", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnYears_TbOne.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnYears_TbOne")
            Me.ColumnYears_TbOne.ExtendedProperties.Add("Generator_UserColumnName", "Years_TbOne")
            MyBase.Columns.Add(Me.ColumnYears_TbOne)
            Me.ColumnId_TabOne = New Global.System.Data.DataColumn("Id_TabOne", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnId_TabOne.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnId_TabOne")
            Me.ColumnId_TabOne.ExtendedProperties.Add("Generator_UserColumnName", "Id_TabOne")
            MyBase.Columns.Add(Me.ColumnId_TabOne)
            Me.ColumnId_TbPrs = New Global.System.Data.DataColumn("Id_TbPrs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnId_TbPrs.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnId_TbPrs")
            Me.ColumnId_TbPrs.ExtendedProperties.Add("Generator_UserColumnName", "Id_TbPrs")
            MyBase.Columns.Add(Me.ColumnId_TbPrs)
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
            Me.ColumnSumDaysBime = New Global.System.Data.DataColumn("SumDaysBime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSumDaysBime.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSumDaysBime")
            Me.ColumnSumDaysBime.ExtendedProperties.Add("Generator_UserColumnName", "SumDaysBime")
            MyBase.Columns.Add(Me.ColumnSumDaysBime)
            Me.ColumnSumMonthsBime = New Global.System.Data.DataColumn("SumMonthsBime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSumMonthsBime.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSumMonthsBime")
            Me.ColumnSumMonthsBime.ExtendedProperties.Add("Generator_UserColumnName", "SumMonthsBime")
            MyBase.Columns.Add(Me.ColumnSumMonthsBime)
            Me.ColumnSumYearsBime = New Global.System.Data.DataColumn("SumYearsBime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSumYearsBime.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSumYearsBime")
            Me.ColumnSumYearsBime.ExtendedProperties.Add("Generator_UserColumnName", "SumYearsBime")
            MyBase.Columns.Add(Me.ColumnSumYearsBime)
            Me.ColumnID_TbH580 = New Global.System.Data.DataColumn("ID_TbH580", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnID_TbH580.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnID_TbH580")
            Me.ColumnID_TbH580.ExtendedProperties.Add("Generator_UserColumnName", "ID_TbH580")
            MyBase.Columns.Add(Me.ColumnID_TbH580)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTbHdrOneRow() As TbHdrOneRow
            Return CType(Me.NewRow,TbHdrOneRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TbHdrOneRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TbHdrOneRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TbHdrOneRowChangedEvent) Is Nothing) Then
                RaiseEvent TbHdrOneRowChanged(Me, New TbHdrOneRowChangeEvent(CType(e.Row,TbHdrOneRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TbHdrOneRowChangingEvent) Is Nothing) Then
                RaiseEvent TbHdrOneRowChanging(Me, New TbHdrOneRowChangeEvent(CType(e.Row,TbHdrOneRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TbHdrOneRowDeletedEvent) Is Nothing) Then
                RaiseEvent TbHdrOneRowDeleted(Me, New TbHdrOneRowChangeEvent(CType(e.Row,TbHdrOneRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TbHdrOneRowDeletingEvent) Is Nothing) Then
                RaiseEvent TbHdrOneRowDeleting(Me, New TbHdrOneRowChangeEvent(CType(e.Row,TbHdrOneRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTbHdrOneRow(ByVal row As TbHdrOneRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DsHdrOne = New DsHdrOne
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
            attribute2.FixedValue = "TbHdrOneDataTable"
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
    Public Class TbHdrOneRow
        Inherits Global.System.Data.DataRow
        
        Private tableTbHdrOne As TbHdrOneDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTbHdrOne = CType(Me.Table,TbHdrOneDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SharheBime_TbOne() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrOne.SharheBime_TbOneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SharheBime_TbOne' in table 'TbHdrOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrOne.SharheBime_TbOneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StartDate_TbOne() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrOne.StartDate_TbOneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StartDate_TbOne' in table 'TbHdrOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrOne.StartDate_TbOneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EndDate_TbOne() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrOne.EndDate_TbOneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EndDate_TbOne' in table 'TbHdrOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrOne.EndDate_TbOneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DaysBime_TbOne() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrOne.DaysBime_TbOneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DaysBime_TbOne' in table 'TbHdrOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrOne.DaysBime_TbOneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MonthsBime_TbOne() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrOne.MonthsBime_TbOneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MonthsBime_TbOne' in table 'TbHdrOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrOne.MonthsBime_TbOneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property YearsBime_TbOne() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrOne.YearsBime_TbOneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'YearsBime_TbOne' in table 'TbHdrOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrOne.YearsBime_TbOneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sharhe_TbOne() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrOne.Sharhe_TbOneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sharhe_TbOne' in table 'TbHdrOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrOne.Sharhe_TbOneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Days_TbOne() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrOne.Days_TbOneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Days_TbOne' in table 'TbHdrOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrOne.Days_TbOneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Month_TbOne() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrOne.Month_TbOneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Month_TbOne' in table 'TbHdrOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrOne.Month_TbOneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Years_TbOne() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrOne.Years_TbOneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Years_TbOne' in table 'TbHdrOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrOne.Years_TbOneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Id_TabOne() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrOne.Id_TabOneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Id_TabOne' in table 'TbHdrOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrOne.Id_TabOneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Id_TbPrs() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrOne.Id_TbPrsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Id_TbPrs' in table 'TbHdrOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrOne.Id_TbPrsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumDays() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrOne.SumDaysColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumDays' in table 'TbHdrOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrOne.SumDaysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumMonths() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrOne.SumMonthsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumMonths' in table 'TbHdrOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrOne.SumMonthsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumYears() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrOne.SumYearsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumYears' in table 'TbHdrOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrOne.SumYearsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumDaysBime() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrOne.SumDaysBimeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumDaysBime' in table 'TbHdrOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrOne.SumDaysBimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumMonthsBime() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrOne.SumMonthsBimeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumMonthsBime' in table 'TbHdrOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrOne.SumMonthsBimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumYearsBime() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrOne.SumYearsBimeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumYearsBime' in table 'TbHdrOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrOne.SumYearsBimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbH580() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrOne.ID_TbH580Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbH580' in table 'TbHdrOne' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrOne.ID_TbH580Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSharheBime_TbOneNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrOne.SharheBime_TbOneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSharheBime_TbOneNull()
            Me(Me.tableTbHdrOne.SharheBime_TbOneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStartDate_TbOneNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrOne.StartDate_TbOneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStartDate_TbOneNull()
            Me(Me.tableTbHdrOne.StartDate_TbOneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEndDate_TbOneNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrOne.EndDate_TbOneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEndDate_TbOneNull()
            Me(Me.tableTbHdrOne.EndDate_TbOneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDaysBime_TbOneNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrOne.DaysBime_TbOneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDaysBime_TbOneNull()
            Me(Me.tableTbHdrOne.DaysBime_TbOneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMonthsBime_TbOneNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrOne.MonthsBime_TbOneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMonthsBime_TbOneNull()
            Me(Me.tableTbHdrOne.MonthsBime_TbOneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsYearsBime_TbOneNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrOne.YearsBime_TbOneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetYearsBime_TbOneNull()
            Me(Me.tableTbHdrOne.YearsBime_TbOneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSharhe_TbOneNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrOne.Sharhe_TbOneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSharhe_TbOneNull()
            Me(Me.tableTbHdrOne.Sharhe_TbOneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDays_TbOneNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrOne.Days_TbOneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDays_TbOneNull()
            Me(Me.tableTbHdrOne.Days_TbOneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMonth_TbOneNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrOne.Month_TbOneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMonth_TbOneNull()
            Me(Me.tableTbHdrOne.Month_TbOneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsYears_TbOneNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrOne.Years_TbOneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetYears_TbOneNull()
            Me(Me.tableTbHdrOne.Years_TbOneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsId_TabOneNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrOne.Id_TabOneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetId_TabOneNull()
            Me(Me.tableTbHdrOne.Id_TabOneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsId_TbPrsNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrOne.Id_TbPrsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetId_TbPrsNull()
            Me(Me.tableTbHdrOne.Id_TbPrsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumDaysNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrOne.SumDaysColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumDaysNull()
            Me(Me.tableTbHdrOne.SumDaysColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumMonthsNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrOne.SumMonthsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumMonthsNull()
            Me(Me.tableTbHdrOne.SumMonthsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumYearsNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrOne.SumYearsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumYearsNull()
            Me(Me.tableTbHdrOne.SumYearsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumDaysBimeNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrOne.SumDaysBimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumDaysBimeNull()
            Me(Me.tableTbHdrOne.SumDaysBimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumMonthsBimeNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrOne.SumMonthsBimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumMonthsBimeNull()
            Me(Me.tableTbHdrOne.SumMonthsBimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumYearsBimeNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrOne.SumYearsBimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumYearsBimeNull()
            Me(Me.tableTbHdrOne.SumYearsBimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbH580Null() As Boolean
            Return Me.IsNull(Me.tableTbHdrOne.ID_TbH580Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbH580Null()
            Me(Me.tableTbHdrOne.ID_TbH580Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TbHdrOneRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TbHdrOneRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TbHdrOneRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As TbHdrOneRow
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
