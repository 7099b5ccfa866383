'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DSDetailBedehi"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class DSDetailBedehi
    Inherits Global.System.Data.DataSet
    
    Private tableTbDetailBedhi As TbDetailBedhiDataTable
    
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
            If (Not (ds.Tables("TbDetailBedhi")) Is Nothing) Then
                MyBase.Tables.Add(New TbDetailBedhiDataTable(ds.Tables("TbDetailBedhi")))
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
    Public ReadOnly Property TbDetailBedhi() As TbDetailBedhiDataTable
        Get
            Return Me.tableTbDetailBedhi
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
        Dim cln As DSDetailBedehi = CType(MyBase.Clone,DSDetailBedehi)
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
            If (Not (ds.Tables("TbDetailBedhi")) Is Nothing) Then
                MyBase.Tables.Add(New TbDetailBedhiDataTable(ds.Tables("TbDetailBedhi")))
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
        Me.tableTbDetailBedhi = CType(MyBase.Tables("TbDetailBedhi"),TbDetailBedhiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTbDetailBedhi) Is Nothing) Then
                Me.tableTbDetailBedhi.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DSDetailBedehi"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSDetailBedehi.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableTbDetailBedhi = New TbDetailBedhiDataTable()
        MyBase.Tables.Add(Me.tableTbDetailBedhi)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTbDetailBedhi() As Boolean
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
        Dim ds As DSDetailBedehi = New DSDetailBedehi()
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
    
    Public Delegate Sub TbDetailBedhiRowChangeEventHandler(ByVal sender As Object, ByVal e As TbDetailBedhiRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class TbDetailBedhiDataTable
        Inherits Global.System.Data.TypedTableBase(Of TbDetailBedhiRow)
        
        Private ColumnID_TbHBedehiKosor As Global.System.Data.DataColumn
        
        Private ColumnID_TbDBedehiKosor As Global.System.Data.DataColumn
        
        Private ColumnDtStart As Global.System.Data.DataColumn
        
        Private ColumnDtEnd As Global.System.Data.DataColumn
        
        Private ColumnSharhe As Global.System.Data.DataColumn
        
        Private ColumnSal_TbDBedehiKosor As Global.System.Data.DataColumn
        
        Private ColumnMah_TbDBedehiKosor As Global.System.Data.DataColumn
        
        Private ColumnRoz_TbDBedehiKosor As Global.System.Data.DataColumn
        
        Private ColumnType As Global.System.Data.DataColumn
        
        Private ColumnMajmo As Global.System.Data.DataColumn
        
        Private ColumnMajmo_H As Global.System.Data.DataColumn
        
        Private ColumnSn_Govahi As Global.System.Data.DataColumn
        
        Private ColumnDt_Sodor_Govahi As Global.System.Data.DataColumn
        
        Private ColumnSumYear As Global.System.Data.DataColumn
        
        Private ColumnSumMonth As Global.System.Data.DataColumn
        
        Private ColumnSumDay As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TbDetailBedhi"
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
        Public ReadOnly Property ID_TbDBedehiKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnID_TbDBedehiKosor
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
        Public ReadOnly Property SharheColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSharhe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sal_TbDBedehiKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSal_TbDBedehiKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mah_TbDBedehiKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMah_TbDBedehiKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Roz_TbDBedehiKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnRoz_TbDBedehiKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnType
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
        Public ReadOnly Property Sn_GovahiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSn_Govahi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dt_Sodor_GovahiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDt_Sodor_Govahi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumYearColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSumYear
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumMonthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSumMonth
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumDayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSumDay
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TbDetailBedhiRow
            Get
                Return CType(Me.Rows(index),TbDetailBedhiRow)
            End Get
        End Property
        
        Public Event TbDetailBedhiRowChanging As TbDetailBedhiRowChangeEventHandler
        
        Public Event TbDetailBedhiRowChanged As TbDetailBedhiRowChangeEventHandler
        
        Public Event TbDetailBedhiRowDeleting As TbDetailBedhiRowChangeEventHandler
        
        Public Event TbDetailBedhiRowDeleted As TbDetailBedhiRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTbDetailBedhiRow(ByVal row As TbDetailBedhiRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTbDetailBedhiRow( _
                    ByVal ID_TbHBedehiKosor As String,  _
                    ByVal ID_TbDBedehiKosor As String,  _
                    ByVal DtStart As String,  _
                    ByVal DtEnd As String,  _
                    ByVal Sharhe As String,  _
                    ByVal Sal_TbDBedehiKosor As String,  _
                    ByVal Mah_TbDBedehiKosor As String,  _
                    ByVal Roz_TbDBedehiKosor As String,  _
                    ByVal Type As String,  _
                    ByVal Majmo As String,  _
                    ByVal Majmo_H As String,  _
                    ByVal Sn_Govahi As String,  _
                    ByVal Dt_Sodor_Govahi As String,  _
                    ByVal SumYear As String,  _
                    ByVal SumMonth As String,  _
                    ByVal SumDay As String) As TbDetailBedhiRow
            Dim rowTbDetailBedhiRow As TbDetailBedhiRow = CType(Me.NewRow,TbDetailBedhiRow)
            Dim columnValuesArray() As Object = New Object() {ID_TbHBedehiKosor, ID_TbDBedehiKosor, DtStart, DtEnd, Sharhe, Sal_TbDBedehiKosor, Mah_TbDBedehiKosor, Roz_TbDBedehiKosor, Type, Majmo, Majmo_H, Sn_Govahi, Dt_Sodor_Govahi, SumYear, SumMonth, SumDay}
            rowTbDetailBedhiRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTbDetailBedhiRow)
            Return rowTbDetailBedhiRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TbDetailBedhiDataTable = CType(MyBase.Clone,TbDetailBedhiDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TbDetailBedhiDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.ColumnID_TbHBedehiKosor = MyBase.Columns("ID_TbHBedehiKosor")
            Me.ColumnID_TbDBedehiKosor = MyBase.Columns("ID_TbDBedehiKosor")
            Me.ColumnDtStart = MyBase.Columns("DtStart")
            Me.ColumnDtEnd = MyBase.Columns("DtEnd")
            Me.ColumnSharhe = MyBase.Columns("Sharhe")
            Me.ColumnSal_TbDBedehiKosor = MyBase.Columns("Sal_TbDBedehiKosor")
            Me.ColumnMah_TbDBedehiKosor = MyBase.Columns("Mah_TbDBedehiKosor")
            Me.ColumnRoz_TbDBedehiKosor = MyBase.Columns("Roz_TbDBedehiKosor")
            Me.ColumnType = MyBase.Columns("Type")
            Me.ColumnMajmo = MyBase.Columns("Majmo")
            Me.ColumnMajmo_H = MyBase.Columns("Majmo_H")
            Me.ColumnSn_Govahi = MyBase.Columns("Sn_Govahi")
            Me.ColumnDt_Sodor_Govahi = MyBase.Columns("Dt_Sodor_Govahi")
            Me.ColumnSumYear = MyBase.Columns("SumYear")
            Me.ColumnSumMonth = MyBase.Columns("SumMonth")
            Me.ColumnSumDay = MyBase.Columns("SumDay")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.ColumnID_TbHBedehiKosor = New Global.System.Data.DataColumn("ID_TbHBedehiKosor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnID_TbHBedehiKosor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnID_TbHBedehiKosor")
            Me.ColumnID_TbHBedehiKosor.ExtendedProperties.Add("Generator_UserColumnName", "ID_TbHBedehiKosor")
            MyBase.Columns.Add(Me.ColumnID_TbHBedehiKosor)
            Me.ColumnID_TbDBedehiKosor = New Global.System.Data.DataColumn("ID_TbDBedehiKosor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnID_TbDBedehiKosor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnID_TbDBedehiKosor")
            Me.ColumnID_TbDBedehiKosor.ExtendedProperties.Add("Generator_UserColumnName", "ID_TbDBedehiKosor")
            MyBase.Columns.Add(Me.ColumnID_TbDBedehiKosor)
            Me.ColumnDtStart = New Global.System.Data.DataColumn("DtStart", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtStart.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtStart")
            Me.ColumnDtStart.ExtendedProperties.Add("Generator_UserColumnName", "DtStart")
            MyBase.Columns.Add(Me.ColumnDtStart)
            Me.ColumnDtEnd = New Global.System.Data.DataColumn("DtEnd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtEnd.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtEnd")
            Me.ColumnDtEnd.ExtendedProperties.Add("Generator_UserColumnName", "DtEnd")
            MyBase.Columns.Add(Me.ColumnDtEnd)
            Me.ColumnSharhe = New Global.System.Data.DataColumn("Sharhe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSharhe.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSharhe")
            Me.ColumnSharhe.ExtendedProperties.Add("Generator_UserColumnName", "Sharhe")
            MyBase.Columns.Add(Me.ColumnSharhe)
            Me.ColumnSal_TbDBedehiKosor = New Global.System.Data.DataColumn("Sal_TbDBedehiKosor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSal_TbDBedehiKosor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSal_TbDBedehiKosor")
            Me.ColumnSal_TbDBedehiKosor.ExtendedProperties.Add("Generator_UserColumnName", "Sal_TbDBedehiKosor")
            MyBase.Columns.Add(Me.ColumnSal_TbDBedehiKosor)
            Me.ColumnMah_TbDBedehiKosor = New Global.System.Data.DataColumn("Mah_TbDBedehiKosor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMah_TbDBedehiKosor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMah_TbDBedehiKosor")
            Me.ColumnMah_TbDBedehiKosor.ExtendedProperties.Add("Generator_UserColumnName", "Mah_TbDBedehiKosor")
            MyBase.Columns.Add(Me.ColumnMah_TbDBedehiKosor)
            Me.ColumnRoz_TbDBedehiKosor = New Global.System.Data.DataColumn("Roz_TbDBedehiKosor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnRoz_TbDBedehiKosor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnRoz_TbDBedehiKosor")
            Me.ColumnRoz_TbDBedehiKosor.ExtendedProperties.Add("Generator_UserColumnName", "Roz_TbDBedehiKosor")
            MyBase.Columns.Add(Me.ColumnRoz_TbDBedehiKosor)
            Me.ColumnType = New Global.System.Data.DataColumn("Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnType.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnType")
            Me.ColumnType.ExtendedProperties.Add("Generator_UserColumnName", "Type")
            MyBase.Columns.Add(Me.ColumnType)
            Me.ColumnMajmo = New Global.System.Data.DataColumn("Majmo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMajmo.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMajmo")
            Me.ColumnMajmo.ExtendedProperties.Add("Generator_UserColumnName", "Majmo")
            MyBase.Columns.Add(Me.ColumnMajmo)
            Me.ColumnMajmo_H = New Global.System.Data.DataColumn("Majmo_H", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMajmo_H.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMajmo_H")
            Me.ColumnMajmo_H.ExtendedProperties.Add("Generator_UserColumnName", "Majmo_H")
            MyBase.Columns.Add(Me.ColumnMajmo_H)
            Me.ColumnSn_Govahi = New Global.System.Data.DataColumn("Sn_Govahi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSn_Govahi.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSn_Govahi")
            Me.ColumnSn_Govahi.ExtendedProperties.Add("Generator_UserColumnName", "Sn_Govahi")
            MyBase.Columns.Add(Me.ColumnSn_Govahi)
            Me.ColumnDt_Sodor_Govahi = New Global.System.Data.DataColumn("Dt_Sodor_Govahi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDt_Sodor_Govahi.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDt_Sodor_Govahi")
            Me.ColumnDt_Sodor_Govahi.ExtendedProperties.Add("Generator_UserColumnName", "Dt_Sodor_Govahi")
            MyBase.Columns.Add(Me.ColumnDt_Sodor_Govahi)
            Me.ColumnSumYear = New Global.System.Data.DataColumn("SumYear", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSumYear.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSumYear")
            Me.ColumnSumYear.ExtendedProperties.Add("Generator_UserColumnName", "SumYear")
            MyBase.Columns.Add(Me.ColumnSumYear)
            Me.ColumnSumMonth = New Global.System.Data.DataColumn("SumMonth", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSumMonth.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSumMonth")
            Me.ColumnSumMonth.ExtendedProperties.Add("Generator_UserColumnName", "SumMonth")
            MyBase.Columns.Add(Me.ColumnSumMonth)
            Me.ColumnSumDay = New Global.System.Data.DataColumn("SumDay", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSumDay.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSumDay")
            Me.ColumnSumDay.ExtendedProperties.Add("Generator_UserColumnName", "SumDay")
            MyBase.Columns.Add(Me.ColumnSumDay)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTbDetailBedhiRow() As TbDetailBedhiRow
            Return CType(Me.NewRow,TbDetailBedhiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TbDetailBedhiRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TbDetailBedhiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TbDetailBedhiRowChangedEvent) Is Nothing) Then
                RaiseEvent TbDetailBedhiRowChanged(Me, New TbDetailBedhiRowChangeEvent(CType(e.Row,TbDetailBedhiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TbDetailBedhiRowChangingEvent) Is Nothing) Then
                RaiseEvent TbDetailBedhiRowChanging(Me, New TbDetailBedhiRowChangeEvent(CType(e.Row,TbDetailBedhiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TbDetailBedhiRowDeletedEvent) Is Nothing) Then
                RaiseEvent TbDetailBedhiRowDeleted(Me, New TbDetailBedhiRowChangeEvent(CType(e.Row,TbDetailBedhiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TbDetailBedhiRowDeletingEvent) Is Nothing) Then
                RaiseEvent TbDetailBedhiRowDeleting(Me, New TbDetailBedhiRowChangeEvent(CType(e.Row,TbDetailBedhiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTbDetailBedhiRow(ByVal row As TbDetailBedhiRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DSDetailBedehi = New DSDetailBedehi()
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
            attribute2.FixedValue = "TbDetailBedhiDataTable"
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
    Public Class TbDetailBedhiRow
        Inherits Global.System.Data.DataRow
        
        Private tableTbDetailBedhi As TbDetailBedhiDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTbDetailBedhi = CType(Me.Table,TbDetailBedhiDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbHBedehiKosor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbDetailBedhi.ID_TbHBedehiKosorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbHBedehiKosor' in table 'TbDetailBedhi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbDetailBedhi.ID_TbHBedehiKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbDBedehiKosor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbDetailBedhi.ID_TbDBedehiKosorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbDBedehiKosor' in table 'TbDetailBedhi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbDetailBedhi.ID_TbDBedehiKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtStart() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbDetailBedhi.DtStartColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtStart' in table 'TbDetailBedhi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbDetailBedhi.DtStartColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtEnd() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbDetailBedhi.DtEndColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtEnd' in table 'TbDetailBedhi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbDetailBedhi.DtEndColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sharhe() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbDetailBedhi.SharheColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sharhe' in table 'TbDetailBedhi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbDetailBedhi.SharheColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sal_TbDBedehiKosor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbDetailBedhi.Sal_TbDBedehiKosorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sal_TbDBedehiKosor' in table 'TbDetailBedhi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbDetailBedhi.Sal_TbDBedehiKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mah_TbDBedehiKosor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbDetailBedhi.Mah_TbDBedehiKosorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mah_TbDBedehiKosor' in table 'TbDetailBedhi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbDetailBedhi.Mah_TbDBedehiKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Roz_TbDBedehiKosor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbDetailBedhi.Roz_TbDBedehiKosorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Roz_TbDBedehiKosor' in table 'TbDetailBedhi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbDetailBedhi.Roz_TbDBedehiKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbDetailBedhi.TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Type' in table 'TbDetailBedhi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbDetailBedhi.TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Majmo() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbDetailBedhi.MajmoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Majmo' in table 'TbDetailBedhi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbDetailBedhi.MajmoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Majmo_H() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbDetailBedhi.Majmo_HColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Majmo_H' in table 'TbDetailBedhi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbDetailBedhi.Majmo_HColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sn_Govahi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbDetailBedhi.Sn_GovahiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sn_Govahi' in table 'TbDetailBedhi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbDetailBedhi.Sn_GovahiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dt_Sodor_Govahi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbDetailBedhi.Dt_Sodor_GovahiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dt_Sodor_Govahi' in table 'TbDetailBedhi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbDetailBedhi.Dt_Sodor_GovahiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumYear() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbDetailBedhi.SumYearColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumYear' in table 'TbDetailBedhi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbDetailBedhi.SumYearColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumMonth() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbDetailBedhi.SumMonthColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumMonth' in table 'TbDetailBedhi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbDetailBedhi.SumMonthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumDay() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbDetailBedhi.SumDayColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumDay' in table 'TbDetailBedhi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbDetailBedhi.SumDayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbHBedehiKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbDetailBedhi.ID_TbHBedehiKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbHBedehiKosorNull()
            Me(Me.tableTbDetailBedhi.ID_TbHBedehiKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbDBedehiKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbDetailBedhi.ID_TbDBedehiKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbDBedehiKosorNull()
            Me(Me.tableTbDetailBedhi.ID_TbDBedehiKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtStartNull() As Boolean
            Return Me.IsNull(Me.tableTbDetailBedhi.DtStartColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtStartNull()
            Me(Me.tableTbDetailBedhi.DtStartColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtEndNull() As Boolean
            Return Me.IsNull(Me.tableTbDetailBedhi.DtEndColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtEndNull()
            Me(Me.tableTbDetailBedhi.DtEndColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSharheNull() As Boolean
            Return Me.IsNull(Me.tableTbDetailBedhi.SharheColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSharheNull()
            Me(Me.tableTbDetailBedhi.SharheColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSal_TbDBedehiKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbDetailBedhi.Sal_TbDBedehiKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSal_TbDBedehiKosorNull()
            Me(Me.tableTbDetailBedhi.Sal_TbDBedehiKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMah_TbDBedehiKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbDetailBedhi.Mah_TbDBedehiKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMah_TbDBedehiKosorNull()
            Me(Me.tableTbDetailBedhi.Mah_TbDBedehiKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRoz_TbDBedehiKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbDetailBedhi.Roz_TbDBedehiKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRoz_TbDBedehiKosorNull()
            Me(Me.tableTbDetailBedhi.Roz_TbDBedehiKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableTbDetailBedhi.TypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeNull()
            Me(Me.tableTbDetailBedhi.TypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMajmoNull() As Boolean
            Return Me.IsNull(Me.tableTbDetailBedhi.MajmoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMajmoNull()
            Me(Me.tableTbDetailBedhi.MajmoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMajmo_HNull() As Boolean
            Return Me.IsNull(Me.tableTbDetailBedhi.Majmo_HColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMajmo_HNull()
            Me(Me.tableTbDetailBedhi.Majmo_HColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSn_GovahiNull() As Boolean
            Return Me.IsNull(Me.tableTbDetailBedhi.Sn_GovahiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSn_GovahiNull()
            Me(Me.tableTbDetailBedhi.Sn_GovahiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDt_Sodor_GovahiNull() As Boolean
            Return Me.IsNull(Me.tableTbDetailBedhi.Dt_Sodor_GovahiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDt_Sodor_GovahiNull()
            Me(Me.tableTbDetailBedhi.Dt_Sodor_GovahiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumYearNull() As Boolean
            Return Me.IsNull(Me.tableTbDetailBedhi.SumYearColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumYearNull()
            Me(Me.tableTbDetailBedhi.SumYearColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumMonthNull() As Boolean
            Return Me.IsNull(Me.tableTbDetailBedhi.SumMonthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumMonthNull()
            Me(Me.tableTbDetailBedhi.SumMonthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumDayNull() As Boolean
            Return Me.IsNull(Me.tableTbDetailBedhi.SumDayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumDayNull()
            Me(Me.tableTbDetailBedhi.SumDayColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TbDetailBedhiRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TbDetailBedhiRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TbDetailBedhiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As TbDetailBedhiRow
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
