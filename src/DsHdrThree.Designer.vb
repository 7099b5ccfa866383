'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DsHdrThree"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class DsHdrThree
    Inherits Global.System.Data.DataSet
    
    Private tableTbHdrThree As TbHdrThreeDataTable
    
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
            If (Not (ds.Tables("TbHdrThree")) Is Nothing) Then
                MyBase.Tables.Add(New TbHdrThreeDataTable(ds.Tables("TbHdrThree")))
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
    Public ReadOnly Property TbHdrThree() As TbHdrThreeDataTable
        Get
            Return Me.tableTbHdrThree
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
        Dim cln As DsHdrThree = CType(MyBase.Clone,DsHdrThree)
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
            If (Not (ds.Tables("TbHdrThree")) Is Nothing) Then
                MyBase.Tables.Add(New TbHdrThreeDataTable(ds.Tables("TbHdrThree")))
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
        Me.tableTbHdrThree = CType(MyBase.Tables("TbHdrThree"),TbHdrThreeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTbHdrThree) Is Nothing) Then
                Me.tableTbHdrThree.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DsHdrThree"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DsHdrThree.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableTbHdrThree = New TbHdrThreeDataTable
        MyBase.Tables.Add(Me.tableTbHdrThree)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTbHdrThree() As Boolean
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
        Dim ds As DsHdrThree = New DsHdrThree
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
    
    Public Delegate Sub TbHdrThreeRowChangeEventHandler(ByVal sender As Object, ByVal e As TbHdrThreeRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class TbHdrThreeDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private ColumnSharhe_TbThree As Global.System.Data.DataColumn
        
        Private ColumnStartDate_TbThree As Global.System.Data.DataColumn
        
        Private ColumnEndDate_TbThree As Global.System.Data.DataColumn
        
        Private ColumnDays_TbThree As Global.System.Data.DataColumn
        
        Private ColumnMonths_TbThree As Global.System.Data.DataColumn
        
        Private ColumnYears_TbThree As Global.System.Data.DataColumn
        
        Private ColumnId_TbPrs_TbThree As Global.System.Data.DataColumn
        
        Private ColumnId_TbThree As Global.System.Data.DataColumn
        
        Private ColumnSumDays As Global.System.Data.DataColumn
        
        Private ColumnSumMonths As Global.System.Data.DataColumn
        
        Private ColumnSumYears As Global.System.Data.DataColumn
        
        Private ColumnID_TbH580 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TbHdrThree"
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
        Public ReadOnly Property Sharhe_TbThreeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSharhe_TbThree
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StartDate_TbThreeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnStartDate_TbThree
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EndDate_TbThreeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnEndDate_TbThree
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Days_TbThreeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDays_TbThree
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Months_TbThreeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMonths_TbThree
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Years_TbThreeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnYears_TbThree
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Id_TbPrs_TbThreeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnId_TbPrs_TbThree
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Id_TbThreeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnId_TbThree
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TbHdrThreeRow
            Get
                Return CType(Me.Rows(index),TbHdrThreeRow)
            End Get
        End Property
        
        Public Event TbHdrThreeRowChanging As TbHdrThreeRowChangeEventHandler
        
        Public Event TbHdrThreeRowChanged As TbHdrThreeRowChangeEventHandler
        
        Public Event TbHdrThreeRowDeleting As TbHdrThreeRowChangeEventHandler
        
        Public Event TbHdrThreeRowDeleted As TbHdrThreeRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTbHdrThreeRow(ByVal row As TbHdrThreeRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTbHdrThreeRow(ByVal Sharhe_TbThree As String, ByVal StartDate_TbThree As String, ByVal EndDate_TbThree As String, ByVal Days_TbThree As String, ByVal Months_TbThree As String, ByVal Years_TbThree As String, ByVal Id_TbPrs_TbThree As String, ByVal Id_TbThree As String, ByVal SumDays As String, ByVal SumMonths As String, ByVal SumYears As String, ByVal ID_TbH580 As String) As TbHdrThreeRow
            Dim rowTbHdrThreeRow As TbHdrThreeRow = CType(Me.NewRow,TbHdrThreeRow)
            Dim columnValuesArray() As Object = New Object() {Sharhe_TbThree, StartDate_TbThree, EndDate_TbThree, Days_TbThree, Months_TbThree, Years_TbThree, Id_TbPrs_TbThree, Id_TbThree, SumDays, SumMonths, SumYears, ID_TbH580}
            rowTbHdrThreeRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTbHdrThreeRow)
            Return rowTbHdrThreeRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TbHdrThreeDataTable = CType(MyBase.Clone,TbHdrThreeDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TbHdrThreeDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.ColumnSharhe_TbThree = MyBase.Columns("Sharhe_TbThree")
            Me.ColumnStartDate_TbThree = MyBase.Columns("StartDate_TbThree")
            Me.ColumnEndDate_TbThree = MyBase.Columns("EndDate_TbThree")
            Me.ColumnDays_TbThree = MyBase.Columns("Days_TbThree")
            Me.ColumnMonths_TbThree = MyBase.Columns("Months_TbThree")
            Me.ColumnYears_TbThree = MyBase.Columns("Years_TbThree")
            Me.ColumnId_TbPrs_TbThree = MyBase.Columns("Id_TbPrs_TbThree")
            Me.ColumnId_TbThree = MyBase.Columns("Id_TbThree")
            Me.ColumnSumDays = MyBase.Columns("SumDays")
            Me.ColumnSumMonths = MyBase.Columns("SumMonths")
            Me.ColumnSumYears = MyBase.Columns("SumYears")
            Me.ColumnID_TbH580 = MyBase.Columns("ID_TbH580")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.ColumnSharhe_TbThree = New Global.System.Data.DataColumn("Sharhe_TbThree", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSharhe_TbThree.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSharhe_TbThree")
            Me.ColumnSharhe_TbThree.ExtendedProperties.Add("Generator_UserColumnName", "Sharhe_TbThree")
            MyBase.Columns.Add(Me.ColumnSharhe_TbThree)
            Me.ColumnStartDate_TbThree = New Global.System.Data.DataColumn("StartDate_TbThree", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnStartDate_TbThree.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnStartDate_TbThree")
            Me.ColumnStartDate_TbThree.ExtendedProperties.Add("Generator_UserColumnName", "StartDate_TbThree")
            MyBase.Columns.Add(Me.ColumnStartDate_TbThree)
            Me.ColumnEndDate_TbThree = New Global.System.Data.DataColumn("EndDate_TbThree", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnEndDate_TbThree.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnEndDate_TbThree")
            Me.ColumnEndDate_TbThree.ExtendedProperties.Add("Generator_UserColumnName", "EndDate_TbThree")
            MyBase.Columns.Add(Me.ColumnEndDate_TbThree)
            Me.ColumnDays_TbThree = New Global.System.Data.DataColumn("Days_TbThree", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDays_TbThree.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDays_TbThree")
            Me.ColumnDays_TbThree.ExtendedProperties.Add("Generator_UserColumnName", "Days_TbThree")
            MyBase.Columns.Add(Me.ColumnDays_TbThree)
            Me.ColumnMonths_TbThree = New Global.System.Data.DataColumn("Months_TbThree", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMonths_TbThree.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMonths_TbThree")
            Me.ColumnMonths_TbThree.ExtendedProperties.Add("Generator_UserColumnName", "Months_TbThree")
            MyBase.Columns.Add(Me.ColumnMonths_TbThree)
            Me.ColumnYears_TbThree = New Global.System.Data.DataColumn("Years_TbThree", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnYears_TbThree.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnYears_TbThree")
            Me.ColumnYears_TbThree.ExtendedProperties.Add("Generator_UserColumnName", "Years_TbThree")
            MyBase.Columns.Add(Me.ColumnYears_TbThree)
            Me.ColumnId_TbPrs_TbThree = New Global.System.Data.DataColumn("Id_TbPrs_TbThree", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnId_TbPrs_TbThree.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnId_TbPrs_TbThree")
            Me.ColumnId_TbPrs_TbThree.ExtendedProperties.Add("Generator_UserColumnName", "Id_TbPrs_TbThree")
            MyBase.Columns.Add(Me.ColumnId_TbPrs_TbThree)
            Me.ColumnId_TbThree = New Global.System.Data.DataColumn("Id_TbThree", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnId_TbThree.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnId_TbThree")
            Me.ColumnId_TbThree.ExtendedProperties.Add("Generator_UserColumnName", "Id_TbThree")
            MyBase.Columns.Add(Me.ColumnId_TbThree)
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
            Me.ColumnID_TbH580 = New Global.System.Data.DataColumn("ID_TbH580", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnID_TbH580.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnID_TbH580")
            Me.ColumnID_TbH580.ExtendedProperties.Add("Generator_UserColumnName", "ID_TbH580")
            MyBase.Columns.Add(Me.ColumnID_TbH580)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTbHdrThreeRow() As TbHdrThreeRow
            Return CType(Me.NewRow,TbHdrThreeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TbHdrThreeRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TbHdrThreeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TbHdrThreeRowChangedEvent) Is Nothing) Then
                RaiseEvent TbHdrThreeRowChanged(Me, New TbHdrThreeRowChangeEvent(CType(e.Row,TbHdrThreeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TbHdrThreeRowChangingEvent) Is Nothing) Then
                RaiseEvent TbHdrThreeRowChanging(Me, New TbHdrThreeRowChangeEvent(CType(e.Row,TbHdrThreeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TbHdrThreeRowDeletedEvent) Is Nothing) Then
                RaiseEvent TbHdrThreeRowDeleted(Me, New TbHdrThreeRowChangeEvent(CType(e.Row,TbHdrThreeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TbHdrThreeRowDeletingEvent) Is Nothing) Then
                RaiseEvent TbHdrThreeRowDeleting(Me, New TbHdrThreeRowChangeEvent(CType(e.Row,TbHdrThreeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTbHdrThreeRow(ByVal row As TbHdrThreeRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DsHdrThree = New DsHdrThree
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
            attribute2.FixedValue = "TbHdrThreeDataTable"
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
    Partial Public Class TbHdrThreeRow
        Inherits Global.System.Data.DataRow
        
        Private tableTbHdrThree As TbHdrThreeDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTbHdrThree = CType(Me.Table,TbHdrThreeDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sharhe_TbThree() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrThree.Sharhe_TbThreeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sharhe_TbThree' in table 'TbHdrThree' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrThree.Sharhe_TbThreeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StartDate_TbThree() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrThree.StartDate_TbThreeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StartDate_TbThree' in table 'TbHdrThree' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrThree.StartDate_TbThreeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EndDate_TbThree() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrThree.EndDate_TbThreeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EndDate_TbThree' in table 'TbHdrThree' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrThree.EndDate_TbThreeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Days_TbThree() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrThree.Days_TbThreeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Days_TbThree' in table 'TbHdrThree' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrThree.Days_TbThreeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Months_TbThree() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrThree.Months_TbThreeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Months_TbThree' in table 'TbHdrThree' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrThree.Months_TbThreeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Years_TbThree() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrThree.Years_TbThreeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Years_TbThree' in table 'TbHdrThree' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrThree.Years_TbThreeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Id_TbPrs_TbThree() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrThree.Id_TbPrs_TbThreeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Id_TbPrs_TbThree' in table 'TbHdrThree' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrThree.Id_TbPrs_TbThreeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Id_TbThree() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrThree.Id_TbThreeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Id_TbThree' in table 'TbHdrThree' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrThree.Id_TbThreeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumDays() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrThree.SumDaysColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumDays' in table 'TbHdrThree' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrThree.SumDaysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumMonths() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrThree.SumMonthsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumMonths' in table 'TbHdrThree' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrThree.SumMonthsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumYears() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrThree.SumYearsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumYears' in table 'TbHdrThree' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrThree.SumYearsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbH580() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrThree.ID_TbH580Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbH580' in table 'TbHdrThree' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrThree.ID_TbH580Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSharhe_TbThreeNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrThree.Sharhe_TbThreeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSharhe_TbThreeNull()
            Me(Me.tableTbHdrThree.Sharhe_TbThreeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStartDate_TbThreeNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrThree.StartDate_TbThreeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStartDate_TbThreeNull()
            Me(Me.tableTbHdrThree.StartDate_TbThreeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEndDate_TbThreeNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrThree.EndDate_TbThreeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEndDate_TbThreeNull()
            Me(Me.tableTbHdrThree.EndDate_TbThreeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDays_TbThreeNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrThree.Days_TbThreeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDays_TbThreeNull()
            Me(Me.tableTbHdrThree.Days_TbThreeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMonths_TbThreeNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrThree.Months_TbThreeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMonths_TbThreeNull()
            Me(Me.tableTbHdrThree.Months_TbThreeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsYears_TbThreeNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrThree.Years_TbThreeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetYears_TbThreeNull()
            Me(Me.tableTbHdrThree.Years_TbThreeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsId_TbPrs_TbThreeNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrThree.Id_TbPrs_TbThreeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetId_TbPrs_TbThreeNull()
            Me(Me.tableTbHdrThree.Id_TbPrs_TbThreeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsId_TbThreeNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrThree.Id_TbThreeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetId_TbThreeNull()
            Me(Me.tableTbHdrThree.Id_TbThreeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumDaysNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrThree.SumDaysColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumDaysNull()
            Me(Me.tableTbHdrThree.SumDaysColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumMonthsNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrThree.SumMonthsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumMonthsNull()
            Me(Me.tableTbHdrThree.SumMonthsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumYearsNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrThree.SumYearsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumYearsNull()
            Me(Me.tableTbHdrThree.SumYearsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbH580Null() As Boolean
            Return Me.IsNull(Me.tableTbHdrThree.ID_TbH580Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbH580Null()
            Me(Me.tableTbHdrThree.ID_TbH580Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TbHdrThreeRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TbHdrThreeRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TbHdrThreeRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As TbHdrThreeRow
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
