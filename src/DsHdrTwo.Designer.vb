Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DsHdrTwo"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class DsHdrTwo
    Inherits Global.System.Data.DataSet
    
    Private tableTbHdrTwo As TbHdrTwoDataTable
    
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
            If (Not (ds.Tables("TbHdrTwo")) Is Nothing) Then
                MyBase.Tables.Add(New TbHdrTwoDataTable(ds.Tables("TbHdrTwo")))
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
    Public ReadOnly Property TbHdrTwo() As TbHdrTwoDataTable
        Get
            Return Me.tableTbHdrTwo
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
        Dim cln As DsHdrTwo = CType(MyBase.Clone,DsHdrTwo)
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
            If (Not (ds.Tables("TbHdrTwo")) Is Nothing) Then
                MyBase.Tables.Add(New TbHdrTwoDataTable(ds.Tables("TbHdrTwo")))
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
        Me.tableTbHdrTwo = CType(MyBase.Tables("TbHdrTwo"),TbHdrTwoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTbHdrTwo) Is Nothing) Then
                Me.tableTbHdrTwo.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DsHdrTwo"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DsHdrTwo.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableTbHdrTwo = New TbHdrTwoDataTable
        MyBase.Tables.Add(Me.tableTbHdrTwo)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTbHdrTwo() As Boolean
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
        Dim ds As DsHdrTwo = New DsHdrTwo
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
    
    Public Delegate Sub TbHdrTwoRowChangeEventHandler(ByVal sender As Object, ByVal e As TbHdrTwoRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class TbHdrTwoDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private ColumnSharhe_TbTwo As Global.System.Data.DataColumn
        
        Private ColumnStartDate_TbTwo As Global.System.Data.DataColumn
        
        Private ColumnEndDate_TbTwo As Global.System.Data.DataColumn
        
        Private ColumnDays_TbTwo As Global.System.Data.DataColumn
        
        Private ColumnMonths_TbTwo As Global.System.Data.DataColumn
        
        Private ColumnYears_TbTwo As Global.System.Data.DataColumn
        
        Private ColumnId_TbPrs_TbTwo As Global.System.Data.DataColumn
        
        Private ColumnId_TbTwo As Global.System.Data.DataColumn
        
        Private ColumnSumDays As Global.System.Data.DataColumn
        
        Private ColumnSumMonths As Global.System.Data.DataColumn
        
        Private ColumnSumYears As Global.System.Data.DataColumn
        
        Private ColumnID_TbH580 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TbHdrTwo"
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
        Public ReadOnly Property Sharhe_TbTwoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSharhe_TbTwo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StartDate_TbTwoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnStartDate_TbTwo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EndDate_TbTwoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnEndDate_TbTwo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Days_TbTwoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDays_TbTwo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Months_TbTwoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMonths_TbTwo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Years_TbTwoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnYears_TbTwo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Id_TbPrs_TbTwoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnId_TbPrs_TbTwo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Id_TbTwoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnId_TbTwo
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TbHdrTwoRow
            Get
                Return CType(Me.Rows(index),TbHdrTwoRow)
            End Get
        End Property
        
        Public Event TbHdrTwoRowChanging As TbHdrTwoRowChangeEventHandler
        
        Public Event TbHdrTwoRowChanged As TbHdrTwoRowChangeEventHandler
        
        Public Event TbHdrTwoRowDeleting As TbHdrTwoRowChangeEventHandler
        
        Public Event TbHdrTwoRowDeleted As TbHdrTwoRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTbHdrTwoRow(ByVal row As TbHdrTwoRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTbHdrTwoRow(ByVal Sharhe_TbTwo As String, ByVal StartDate_TbTwo As String, ByVal EndDate_TbTwo As String, ByVal Days_TbTwo As String, ByVal Months_TbTwo As String, ByVal Years_TbTwo As String, ByVal Id_TbPrs_TbTwo As String, ByVal Id_TbTwo As String, ByVal SumDays As String, ByVal SumMonths As String, ByVal SumYears As String, ByVal ID_TbH580 As String) As TbHdrTwoRow
            Dim rowTbHdrTwoRow As TbHdrTwoRow = CType(Me.NewRow,TbHdrTwoRow)
            Dim columnValuesArray() As Object = New Object() {Sharhe_TbTwo, StartDate_TbTwo, EndDate_TbTwo, Days_TbTwo, Months_TbTwo, Years_TbTwo, Id_TbPrs_TbTwo, Id_TbTwo, SumDays, SumMonths, SumYears, ID_TbH580}
            rowTbHdrTwoRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTbHdrTwoRow)
            Return rowTbHdrTwoRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TbHdrTwoDataTable = CType(MyBase.Clone,TbHdrTwoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TbHdrTwoDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.ColumnSharhe_TbTwo = MyBase.Columns("Sharhe_TbTwo")
            Me.ColumnStartDate_TbTwo = MyBase.Columns("StartDate_TbTwo")
            Me.ColumnEndDate_TbTwo = MyBase.Columns("EndDate_TbTwo")
            Me.ColumnDays_TbTwo = MyBase.Columns("Days_TbTwo")
            Me.ColumnMonths_TbTwo = MyBase.Columns("Months_TbTwo")
            Me.ColumnYears_TbTwo = MyBase.Columns("Years_TbTwo")
            Me.ColumnId_TbPrs_TbTwo = MyBase.Columns("Id_TbPrs_TbTwo")
            Me.ColumnId_TbTwo = MyBase.Columns("Id_TbTwo")
            Me.ColumnSumDays = MyBase.Columns("SumDays")
            Me.ColumnSumMonths = MyBase.Columns("SumMonths")
            Me.ColumnSumYears = MyBase.Columns("SumYears")
            Me.ColumnID_TbH580 = MyBase.Columns("ID_TbH580")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.ColumnSharhe_TbTwo = New Global.System.Data.DataColumn("Sharhe_TbTwo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSharhe_TbTwo.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSharhe_TbTwo")
            Me.ColumnSharhe_TbTwo.ExtendedProperties.Add("Generator_UserColumnName", "Sharhe_TbTwo")
            MyBase.Columns.Add(Me.ColumnSharhe_TbTwo)
            Me.ColumnStartDate_TbTwo = New Global.System.Data.DataColumn("StartDate_TbTwo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnStartDate_TbTwo.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnStartDate_TbTwo")
            Me.ColumnStartDate_TbTwo.ExtendedProperties.Add("Generator_UserColumnName", "StartDate_TbTwo")
            MyBase.Columns.Add(Me.ColumnStartDate_TbTwo)
            Me.ColumnEndDate_TbTwo = New Global.System.Data.DataColumn("EndDate_TbTwo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnEndDate_TbTwo.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnEndDate_TbTwo")
            Me.ColumnEndDate_TbTwo.ExtendedProperties.Add("Generator_UserColumnName", "EndDate_TbTwo")
            MyBase.Columns.Add(Me.ColumnEndDate_TbTwo)
            Me.ColumnDays_TbTwo = New Global.System.Data.DataColumn("Days_TbTwo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDays_TbTwo.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDays_TbTwo")
            Me.ColumnDays_TbTwo.ExtendedProperties.Add("Generator_UserColumnName", "Days_TbTwo")
            MyBase.Columns.Add(Me.ColumnDays_TbTwo)
            Me.ColumnMonths_TbTwo = New Global.System.Data.DataColumn("Months_TbTwo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMonths_TbTwo.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMonths_TbTwo")
            Me.ColumnMonths_TbTwo.ExtendedProperties.Add("Generator_UserColumnName", "Months_TbTwo")
            MyBase.Columns.Add(Me.ColumnMonths_TbTwo)
            Me.ColumnYears_TbTwo = New Global.System.Data.DataColumn("Years_TbTwo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnYears_TbTwo.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnYears_TbTwo")
            Me.ColumnYears_TbTwo.ExtendedProperties.Add("Generator_UserColumnName", "Years_TbTwo")
            MyBase.Columns.Add(Me.ColumnYears_TbTwo)
            Me.ColumnId_TbPrs_TbTwo = New Global.System.Data.DataColumn("Id_TbPrs_TbTwo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnId_TbPrs_TbTwo.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnId_TbPrs_TbTwo")
            Me.ColumnId_TbPrs_TbTwo.ExtendedProperties.Add("Generator_UserColumnName", "Id_TbPrs_TbTwo")
            MyBase.Columns.Add(Me.ColumnId_TbPrs_TbTwo)
            Me.ColumnId_TbTwo = New Global.System.Data.DataColumn("Id_TbTwo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnId_TbTwo.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnId_TbTwo")
            Me.ColumnId_TbTwo.ExtendedProperties.Add("Generator_UserColumnName", "Id_TbTwo")
            MyBase.Columns.Add(Me.ColumnId_TbTwo)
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
        Public Function NewTbHdrTwoRow() As TbHdrTwoRow
            Return CType(Me.NewRow,TbHdrTwoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TbHdrTwoRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TbHdrTwoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TbHdrTwoRowChangedEvent) Is Nothing) Then
                RaiseEvent TbHdrTwoRowChanged(Me, New TbHdrTwoRowChangeEvent(CType(e.Row,TbHdrTwoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TbHdrTwoRowChangingEvent) Is Nothing) Then
                RaiseEvent TbHdrTwoRowChanging(Me, New TbHdrTwoRowChangeEvent(CType(e.Row,TbHdrTwoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TbHdrTwoRowDeletedEvent) Is Nothing) Then
                RaiseEvent TbHdrTwoRowDeleted(Me, New TbHdrTwoRowChangeEvent(CType(e.Row,TbHdrTwoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TbHdrTwoRowDeletingEvent) Is Nothing) Then
                RaiseEvent TbHdrTwoRowDeleting(Me, New TbHdrTwoRowChangeEvent(CType(e.Row,TbHdrTwoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTbHdrTwoRow(ByVal row As TbHdrTwoRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DsHdrTwo = New DsHdrTwo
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
            attribute2.FixedValue = "TbHdrTwoDataTable"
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
    Partial Public Class TbHdrTwoRow
        Inherits Global.System.Data.DataRow
        
        Private tableTbHdrTwo As TbHdrTwoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTbHdrTwo = CType(Me.Table,TbHdrTwoDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sharhe_TbTwo() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrTwo.Sharhe_TbTwoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sharhe_TbTwo' in table 'TbHdrTwo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrTwo.Sharhe_TbTwoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StartDate_TbTwo() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrTwo.StartDate_TbTwoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StartDate_TbTwo' in table 'TbHdrTwo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrTwo.StartDate_TbTwoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EndDate_TbTwo() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrTwo.EndDate_TbTwoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EndDate_TbTwo' in table 'TbHdrTwo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrTwo.EndDate_TbTwoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Days_TbTwo() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrTwo.Days_TbTwoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Days_TbTwo' in table 'TbHdrTwo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrTwo.Days_TbTwoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Months_TbTwo() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrTwo.Months_TbTwoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Months_TbTwo' in table 'TbHdrTwo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrTwo.Months_TbTwoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Years_TbTwo() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrTwo.Years_TbTwoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Years_TbTwo' in table 'TbHdrTwo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrTwo.Years_TbTwoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Id_TbPrs_TbTwo() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrTwo.Id_TbPrs_TbTwoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Id_TbPrs_TbTwo' in table 'TbHdrTwo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrTwo.Id_TbPrs_TbTwoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Id_TbTwo() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrTwo.Id_TbTwoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Id_TbTwo' in table 'TbHdrTwo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrTwo.Id_TbTwoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumDays() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrTwo.SumDaysColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumDays' in table 'TbHdrTwo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrTwo.SumDaysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumMonths() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrTwo.SumMonthsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumMonths' in table 'TbHdrTwo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrTwo.SumMonthsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumYears() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrTwo.SumYearsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumYears' in table 'TbHdrTwo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrTwo.SumYearsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbH580() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHdrTwo.ID_TbH580Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbH580' in table 'TbHdrTwo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHdrTwo.ID_TbH580Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSharhe_TbTwoNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrTwo.Sharhe_TbTwoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSharhe_TbTwoNull()
            Me(Me.tableTbHdrTwo.Sharhe_TbTwoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStartDate_TbTwoNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrTwo.StartDate_TbTwoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStartDate_TbTwoNull()
            Me(Me.tableTbHdrTwo.StartDate_TbTwoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEndDate_TbTwoNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrTwo.EndDate_TbTwoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEndDate_TbTwoNull()
            Me(Me.tableTbHdrTwo.EndDate_TbTwoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDays_TbTwoNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrTwo.Days_TbTwoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDays_TbTwoNull()
            Me(Me.tableTbHdrTwo.Days_TbTwoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMonths_TbTwoNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrTwo.Months_TbTwoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMonths_TbTwoNull()
            Me(Me.tableTbHdrTwo.Months_TbTwoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsYears_TbTwoNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrTwo.Years_TbTwoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetYears_TbTwoNull()
            Me(Me.tableTbHdrTwo.Years_TbTwoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsId_TbPrs_TbTwoNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrTwo.Id_TbPrs_TbTwoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetId_TbPrs_TbTwoNull()
            Me(Me.tableTbHdrTwo.Id_TbPrs_TbTwoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsId_TbTwoNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrTwo.Id_TbTwoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetId_TbTwoNull()
            Me(Me.tableTbHdrTwo.Id_TbTwoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumDaysNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrTwo.SumDaysColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumDaysNull()
            Me(Me.tableTbHdrTwo.SumDaysColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumMonthsNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrTwo.SumMonthsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumMonthsNull()
            Me(Me.tableTbHdrTwo.SumMonthsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumYearsNull() As Boolean
            Return Me.IsNull(Me.tableTbHdrTwo.SumYearsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumYearsNull()
            Me(Me.tableTbHdrTwo.SumYearsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbH580Null() As Boolean
            Return Me.IsNull(Me.tableTbHdrTwo.ID_TbH580Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbH580Null()
            Me(Me.tableTbHdrTwo.ID_TbH580Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TbHdrTwoRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TbHdrTwoRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TbHdrTwoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As TbHdrTwoRow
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
