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
 Global.System.Xml.Serialization.XmlRootAttribute("DsErfaghi"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class DsErfaghi
    Inherits Global.System.Data.DataSet
    
    Private tableTbRefaghi As TbRefaghiDataTable
    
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
            If (Not (ds.Tables("TbRefaghi")) Is Nothing) Then
                MyBase.Tables.Add(New TbRefaghiDataTable(ds.Tables("TbRefaghi")))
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
    Public ReadOnly Property TbRefaghi() As TbRefaghiDataTable
        Get
            Return Me.tableTbRefaghi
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
        Dim cln As DsErfaghi = CType(MyBase.Clone,DsErfaghi)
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
            If (Not (ds.Tables("TbRefaghi")) Is Nothing) Then
                MyBase.Tables.Add(New TbRefaghiDataTable(ds.Tables("TbRefaghi")))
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
        Me.tableTbRefaghi = CType(MyBase.Tables("TbRefaghi"),TbRefaghiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTbRefaghi) Is Nothing) Then
                Me.tableTbRefaghi.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DsErfaghi"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DsErfaghi.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableTbRefaghi = New TbRefaghiDataTable()
        MyBase.Tables.Add(Me.tableTbRefaghi)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTbRefaghi() As Boolean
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
        Dim ds As DsErfaghi = New DsErfaghi()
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
    
    Public Delegate Sub TbRefaghiRowChangeEventHandler(ByVal sender As Object, ByVal e As TbRefaghiRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class TbRefaghiDataTable
        Inherits Global.System.Data.TypedTableBase(Of TbRefaghiRow)
        
        Private ColumnEmpID As Global.System.Data.DataColumn
        
        Private ColumnName As Global.System.Data.DataColumn
        
        Private ColumnLastName As Global.System.Data.DataColumn
        
        Private ColumnYearErfaghi As Global.System.Data.DataColumn
        
        Private ColumnMonthErfaghi As Global.System.Data.DataColumn
        
        Private ColumnDayErfaghi As Global.System.Data.DataColumn
        
        Private ColumnStartDate As Global.System.Data.DataColumn
        
        Private ColumnYears_TbUserErfaghiSet As Global.System.Data.DataColumn
        
        Private ColumnMonths_TbUserErfaghiSet As Global.System.Data.DataColumn
        
        Private ColumnDays_TbUserErfaghiSet As Global.System.Data.DataColumn
        
        Private ColumnYearErfaghi_Sum As Global.System.Data.DataColumn
        
        Private ColumnMonthErfaghi_Sum As Global.System.Data.DataColumn
        
        Private ColumnDayErfaghi_Sum As Global.System.Data.DataColumn
        
        Private ColumnFi_Bedehi_Per_Day As Global.System.Data.DataColumn
        
        Private ColumndtEjra As Global.System.Data.DataColumn
        
        Private ColumnYears_TbOne As Global.System.Data.DataColumn
        
        Private ColumnMonth_TbOne As Global.System.Data.DataColumn
        
        Private ColumnDays_TbOne As Global.System.Data.DataColumn
        
        Private ColumnFi_Bedehi_Per_Day_Form580 As Global.System.Data.DataColumn
        
        Private ColumnSum_Fi_Bedehi As Global.System.Data.DataColumn
        
        Private ColumnSum_Fi_Bedehi_Years_TbOne As Global.System.Data.DataColumn
        
        Private ColumnSum_Fi_Bedehi_Form580 As Global.System.Data.DataColumn
        
        Private ColumnSum_Fi_Bedehi_Form580_Years_TbUserErfaghiSet As Global.System.Data.DataColumn
        
        Private ColumnDays_TbUserErfaghiSet_Sum As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TbRefaghi"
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
        Public ReadOnly Property EmpIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnEmpID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LastNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnLastName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property YearErfaghiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnYearErfaghi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MonthErfaghiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMonthErfaghi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DayErfaghiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDayErfaghi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StartDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnStartDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Years_TbUserErfaghiSetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnYears_TbUserErfaghiSet
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Months_TbUserErfaghiSetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMonths_TbUserErfaghiSet
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Days_TbUserErfaghiSetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDays_TbUserErfaghiSet
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property YearErfaghi_SumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnYearErfaghi_Sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MonthErfaghi_SumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMonthErfaghi_Sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DayErfaghi_SumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDayErfaghi_Sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fi_Bedehi_Per_DayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnFi_Bedehi_Per_Day
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dtEjraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumndtEjra
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Years_TbOneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnYears_TbOne
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Month_TbOneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMonth_TbOne
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Days_TbOneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDays_TbOne
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fi_Bedehi_Per_Day_Form580Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnFi_Bedehi_Per_Day_Form580
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sum_Fi_BedehiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSum_Fi_Bedehi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sum_Fi_Bedehi_Years_TbOneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSum_Fi_Bedehi_Years_TbOne
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sum_Fi_Bedehi_Form580Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSum_Fi_Bedehi_Form580
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sum_Fi_Bedehi_Form580_Years_TbUserErfaghiSetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSum_Fi_Bedehi_Form580_Years_TbUserErfaghiSet
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Days_TbUserErfaghiSet_SumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDays_TbUserErfaghiSet_Sum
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TbRefaghiRow
            Get
                Return CType(Me.Rows(index),TbRefaghiRow)
            End Get
        End Property
        
        Public Event TbRefaghiRowChanging As TbRefaghiRowChangeEventHandler
        
        Public Event TbRefaghiRowChanged As TbRefaghiRowChangeEventHandler
        
        Public Event TbRefaghiRowDeleting As TbRefaghiRowChangeEventHandler
        
        Public Event TbRefaghiRowDeleted As TbRefaghiRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTbRefaghiRow(ByVal row As TbRefaghiRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTbRefaghiRow( _
                    ByVal EmpID As String,  _
                    ByVal Name As String,  _
                    ByVal LastName As String,  _
                    ByVal YearErfaghi As String,  _
                    ByVal MonthErfaghi As String,  _
                    ByVal DayErfaghi As String,  _
                    ByVal StartDate As String,  _
                    ByVal Years_TbUserErfaghiSet As String,  _
                    ByVal Months_TbUserErfaghiSet As String,  _
                    ByVal Days_TbUserErfaghiSet As String,  _
                    ByVal YearErfaghi_Sum As String,  _
                    ByVal MonthErfaghi_Sum As String,  _
                    ByVal DayErfaghi_Sum As String,  _
                    ByVal Fi_Bedehi_Per_Day As String,  _
                    ByVal dtEjra As String,  _
                    ByVal Years_TbOne As String,  _
                    ByVal Month_TbOne As String,  _
                    ByVal Days_TbOne As String,  _
                    ByVal Fi_Bedehi_Per_Day_Form580 As String,  _
                    ByVal Sum_Fi_Bedehi As String,  _
                    ByVal Sum_Fi_Bedehi_Years_TbOne As String,  _
                    ByVal Sum_Fi_Bedehi_Form580 As String,  _
                    ByVal Sum_Fi_Bedehi_Form580_Years_TbUserErfaghiSet As String,  _
                    ByVal Days_TbUserErfaghiSet_Sum As String) As TbRefaghiRow
            Dim rowTbRefaghiRow As TbRefaghiRow = CType(Me.NewRow,TbRefaghiRow)
            Dim columnValuesArray() As Object = New Object() {EmpID, Name, LastName, YearErfaghi, MonthErfaghi, DayErfaghi, StartDate, Years_TbUserErfaghiSet, Months_TbUserErfaghiSet, Days_TbUserErfaghiSet, YearErfaghi_Sum, MonthErfaghi_Sum, DayErfaghi_Sum, Fi_Bedehi_Per_Day, dtEjra, Years_TbOne, Month_TbOne, Days_TbOne, Fi_Bedehi_Per_Day_Form580, Sum_Fi_Bedehi, Sum_Fi_Bedehi_Years_TbOne, Sum_Fi_Bedehi_Form580, Sum_Fi_Bedehi_Form580_Years_TbUserErfaghiSet, Days_TbUserErfaghiSet_Sum}
            rowTbRefaghiRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTbRefaghiRow)
            Return rowTbRefaghiRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TbRefaghiDataTable = CType(MyBase.Clone,TbRefaghiDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TbRefaghiDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.ColumnEmpID = MyBase.Columns("EmpID")
            Me.ColumnName = MyBase.Columns("Name")
            Me.ColumnLastName = MyBase.Columns("LastName")
            Me.ColumnYearErfaghi = MyBase.Columns("YearErfaghi")
            Me.ColumnMonthErfaghi = MyBase.Columns("MonthErfaghi")
            Me.ColumnDayErfaghi = MyBase.Columns("DayErfaghi")
            Me.ColumnStartDate = MyBase.Columns("StartDate")
            Me.ColumnYears_TbUserErfaghiSet = MyBase.Columns("Years_TbUserErfaghiSet")
            Me.ColumnMonths_TbUserErfaghiSet = MyBase.Columns("Months_TbUserErfaghiSet")
            Me.ColumnDays_TbUserErfaghiSet = MyBase.Columns("Days_TbUserErfaghiSet")
            Me.ColumnYearErfaghi_Sum = MyBase.Columns("YearErfaghi_Sum")
            Me.ColumnMonthErfaghi_Sum = MyBase.Columns("MonthErfaghi_Sum")
            Me.ColumnDayErfaghi_Sum = MyBase.Columns("DayErfaghi_Sum")
            Me.ColumnFi_Bedehi_Per_Day = MyBase.Columns("Fi_Bedehi_Per_Day")
            Me.ColumndtEjra = MyBase.Columns("dtEjra")
            Me.ColumnYears_TbOne = MyBase.Columns("Years_TbOne")
            Me.ColumnMonth_TbOne = MyBase.Columns("Month_TbOne")
            Me.ColumnDays_TbOne = MyBase.Columns("Days_TbOne")
            Me.ColumnFi_Bedehi_Per_Day_Form580 = MyBase.Columns("Fi_Bedehi_Per_Day_Form580")
            Me.ColumnSum_Fi_Bedehi = MyBase.Columns("Sum_Fi_Bedehi")
            Me.ColumnSum_Fi_Bedehi_Years_TbOne = MyBase.Columns("Sum_Fi_Bedehi_Years_TbOne")
            Me.ColumnSum_Fi_Bedehi_Form580 = MyBase.Columns("Sum_Fi_Bedehi_Form580")
            Me.ColumnSum_Fi_Bedehi_Form580_Years_TbUserErfaghiSet = MyBase.Columns("Sum_Fi_Bedehi_Form580_Years_TbUserErfaghiSet")
            Me.ColumnDays_TbUserErfaghiSet_Sum = MyBase.Columns("Days_TbUserErfaghiSet_Sum")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.ColumnEmpID = New Global.System.Data.DataColumn("EmpID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnEmpID.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnEmpID")
            Me.ColumnEmpID.ExtendedProperties.Add("Generator_UserColumnName", "EmpID")
            MyBase.Columns.Add(Me.ColumnEmpID)
            Me.ColumnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnName.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnName")
            Me.ColumnName.ExtendedProperties.Add("Generator_UserColumnName", "Name")
            MyBase.Columns.Add(Me.ColumnName)
            Me.ColumnLastName = New Global.System.Data.DataColumn("LastName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnLastName.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnLastName")
            Me.ColumnLastName.ExtendedProperties.Add("Generator_UserColumnName", "LastName")
            MyBase.Columns.Add(Me.ColumnLastName)
            Me.ColumnYearErfaghi = New Global.System.Data.DataColumn("YearErfaghi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnYearErfaghi.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnYearErfaghi")
            Me.ColumnYearErfaghi.ExtendedProperties.Add("Generator_UserColumnName", "YearErfaghi")
            MyBase.Columns.Add(Me.ColumnYearErfaghi)
            Me.ColumnMonthErfaghi = New Global.System.Data.DataColumn("MonthErfaghi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMonthErfaghi.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMonthErfaghi")
            Me.ColumnMonthErfaghi.ExtendedProperties.Add("Generator_UserColumnName", "MonthErfaghi")
            MyBase.Columns.Add(Me.ColumnMonthErfaghi)
            Me.ColumnDayErfaghi = New Global.System.Data.DataColumn("DayErfaghi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDayErfaghi.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDayErfaghi")
            Me.ColumnDayErfaghi.ExtendedProperties.Add("Generator_UserColumnName", "DayErfaghi")
            MyBase.Columns.Add(Me.ColumnDayErfaghi)
            Me.ColumnStartDate = New Global.System.Data.DataColumn("StartDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnStartDate.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnStartDate")
            Me.ColumnStartDate.ExtendedProperties.Add("Generator_UserColumnName", "StartDate")
            MyBase.Columns.Add(Me.ColumnStartDate)
            Me.ColumnYears_TbUserErfaghiSet = New Global.System.Data.DataColumn("Years_TbUserErfaghiSet", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnYears_TbUserErfaghiSet.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnYears_TbUserErfaghiSet")
            Me.ColumnYears_TbUserErfaghiSet.ExtendedProperties.Add("Generator_UserColumnName", "Years_TbUserErfaghiSet")
            MyBase.Columns.Add(Me.ColumnYears_TbUserErfaghiSet)
            Me.ColumnMonths_TbUserErfaghiSet = New Global.System.Data.DataColumn("Months_TbUserErfaghiSet", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMonths_TbUserErfaghiSet.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMonths_TbUserErfaghiSet")
            Me.ColumnMonths_TbUserErfaghiSet.ExtendedProperties.Add("Generator_UserColumnName", "Months_TbUserErfaghiSet")
            MyBase.Columns.Add(Me.ColumnMonths_TbUserErfaghiSet)
            Me.ColumnDays_TbUserErfaghiSet = New Global.System.Data.DataColumn("Days_TbUserErfaghiSet", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDays_TbUserErfaghiSet.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDays_TbUserErfaghiSet")
            Me.ColumnDays_TbUserErfaghiSet.ExtendedProperties.Add("Generator_UserColumnName", "Days_TbUserErfaghiSet")
            MyBase.Columns.Add(Me.ColumnDays_TbUserErfaghiSet)
            Me.ColumnYearErfaghi_Sum = New Global.System.Data.DataColumn("YearErfaghi_Sum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnYearErfaghi_Sum.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnYearErfaghi_Sum")
            Me.ColumnYearErfaghi_Sum.ExtendedProperties.Add("Generator_UserColumnName", "YearErfaghi_Sum")
            MyBase.Columns.Add(Me.ColumnYearErfaghi_Sum)
            Me.ColumnMonthErfaghi_Sum = New Global.System.Data.DataColumn("MonthErfaghi_Sum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMonthErfaghi_Sum.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMonthErfaghi_Sum")
            Me.ColumnMonthErfaghi_Sum.ExtendedProperties.Add("Generator_UserColumnName", "MonthErfaghi_Sum")
            MyBase.Columns.Add(Me.ColumnMonthErfaghi_Sum)
            Me.ColumnDayErfaghi_Sum = New Global.System.Data.DataColumn("DayErfaghi_Sum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDayErfaghi_Sum.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDayErfaghi_Sum")
            Me.ColumnDayErfaghi_Sum.ExtendedProperties.Add("Generator_UserColumnName", "DayErfaghi_Sum")
            MyBase.Columns.Add(Me.ColumnDayErfaghi_Sum)
            Me.ColumnFi_Bedehi_Per_Day = New Global.System.Data.DataColumn("Fi_Bedehi_Per_Day", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFi_Bedehi_Per_Day.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFi_Bedehi_Per_Day")
            Me.ColumnFi_Bedehi_Per_Day.ExtendedProperties.Add("Generator_UserColumnName", "Fi_Bedehi_Per_Day")
            MyBase.Columns.Add(Me.ColumnFi_Bedehi_Per_Day)
            Me.ColumndtEjra = New Global.System.Data.DataColumn("dtEjra", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumndtEjra.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumndtEjra")
            Me.ColumndtEjra.ExtendedProperties.Add("Generator_UserColumnName", "dtEjra")
            MyBase.Columns.Add(Me.ColumndtEjra)
            Me.ColumnYears_TbOne = New Global.System.Data.DataColumn("Years_TbOne", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnYears_TbOne.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnYears_TbOne")
            Me.ColumnYears_TbOne.ExtendedProperties.Add("Generator_UserColumnName", "Years_TbOne")
            MyBase.Columns.Add(Me.ColumnYears_TbOne)
            Me.ColumnMonth_TbOne = New Global.System.Data.DataColumn("Month_TbOne", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMonth_TbOne.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMonth_TbOne")
            Me.ColumnMonth_TbOne.ExtendedProperties.Add("Generator_UserColumnName", "Month_TbOne")
            MyBase.Columns.Add(Me.ColumnMonth_TbOne)
            Me.ColumnDays_TbOne = New Global.System.Data.DataColumn("Days_TbOne", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDays_TbOne.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDays_TbOne")
            Me.ColumnDays_TbOne.ExtendedProperties.Add("Generator_UserColumnName", "Days_TbOne")
            MyBase.Columns.Add(Me.ColumnDays_TbOne)
            Me.ColumnFi_Bedehi_Per_Day_Form580 = New Global.System.Data.DataColumn("Fi_Bedehi_Per_Day_Form580", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFi_Bedehi_Per_Day_Form580.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFi_Bedehi_Per_Day_Form580")
            Me.ColumnFi_Bedehi_Per_Day_Form580.ExtendedProperties.Add("Generator_UserColumnName", "Fi_Bedehi_Per_Day_Form580")
            MyBase.Columns.Add(Me.ColumnFi_Bedehi_Per_Day_Form580)
            Me.ColumnSum_Fi_Bedehi = New Global.System.Data.DataColumn("Sum_Fi_Bedehi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSum_Fi_Bedehi.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSum_Fi_Bedehi")
            Me.ColumnSum_Fi_Bedehi.ExtendedProperties.Add("Generator_UserColumnName", "Sum_Fi_Bedehi")
            MyBase.Columns.Add(Me.ColumnSum_Fi_Bedehi)
            Me.ColumnSum_Fi_Bedehi_Years_TbOne = New Global.System.Data.DataColumn("Sum_Fi_Bedehi_Years_TbOne", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSum_Fi_Bedehi_Years_TbOne.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSum_Fi_Bedehi_Years_TbOne")
            Me.ColumnSum_Fi_Bedehi_Years_TbOne.ExtendedProperties.Add("Generator_UserColumnName", "Sum_Fi_Bedehi_Years_TbOne")
            MyBase.Columns.Add(Me.ColumnSum_Fi_Bedehi_Years_TbOne)
            Me.ColumnSum_Fi_Bedehi_Form580 = New Global.System.Data.DataColumn("Sum_Fi_Bedehi_Form580", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSum_Fi_Bedehi_Form580.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSum_Fi_Bedehi_Form580")
            Me.ColumnSum_Fi_Bedehi_Form580.ExtendedProperties.Add("Generator_UserColumnName", "Sum_Fi_Bedehi_Form580")
            MyBase.Columns.Add(Me.ColumnSum_Fi_Bedehi_Form580)
            Me.ColumnSum_Fi_Bedehi_Form580_Years_TbUserErfaghiSet = New Global.System.Data.DataColumn("Sum_Fi_Bedehi_Form580_Years_TbUserErfaghiSet", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSum_Fi_Bedehi_Form580_Years_TbUserErfaghiSet.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSum_Fi_Bedehi_Form580_Years_TbUserErfaghiSet")
            Me.ColumnSum_Fi_Bedehi_Form580_Years_TbUserErfaghiSet.ExtendedProperties.Add("Generator_UserColumnName", "Sum_Fi_Bedehi_Form580_Years_TbUserErfaghiSet")
            MyBase.Columns.Add(Me.ColumnSum_Fi_Bedehi_Form580_Years_TbUserErfaghiSet)
            Me.ColumnDays_TbUserErfaghiSet_Sum = New Global.System.Data.DataColumn("Days_TbUserErfaghiSet_Sum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDays_TbUserErfaghiSet_Sum.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDays_TbUserErfaghiSet_Sum")
            Me.ColumnDays_TbUserErfaghiSet_Sum.ExtendedProperties.Add("Generator_UserColumnName", "Days_TbUserErfaghiSet_Sum")
            MyBase.Columns.Add(Me.ColumnDays_TbUserErfaghiSet_Sum)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTbRefaghiRow() As TbRefaghiRow
            Return CType(Me.NewRow,TbRefaghiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TbRefaghiRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TbRefaghiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TbRefaghiRowChangedEvent) Is Nothing) Then
                RaiseEvent TbRefaghiRowChanged(Me, New TbRefaghiRowChangeEvent(CType(e.Row,TbRefaghiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TbRefaghiRowChangingEvent) Is Nothing) Then
                RaiseEvent TbRefaghiRowChanging(Me, New TbRefaghiRowChangeEvent(CType(e.Row,TbRefaghiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TbRefaghiRowDeletedEvent) Is Nothing) Then
                RaiseEvent TbRefaghiRowDeleted(Me, New TbRefaghiRowChangeEvent(CType(e.Row,TbRefaghiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TbRefaghiRowDeletingEvent) Is Nothing) Then
                RaiseEvent TbRefaghiRowDeleting(Me, New TbRefaghiRowChangeEvent(CType(e.Row,TbRefaghiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTbRefaghiRow(ByVal row As TbRefaghiRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DsErfaghi = New DsErfaghi()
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
            attribute2.FixedValue = "TbRefaghiDataTable"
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
    Public Class TbRefaghiRow
        Inherits Global.System.Data.DataRow
        
        Private tableTbRefaghi As TbRefaghiDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTbRefaghi = CType(Me.Table,TbRefaghiDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmpID() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbRefaghi.EmpIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmpID' in table 'TbRefaghi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRefaghi.EmpIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbRefaghi.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'TbRefaghi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRefaghi.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LastName() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbRefaghi.LastNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastName' in table 'TbRefaghi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRefaghi.LastNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property YearErfaghi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbRefaghi.YearErfaghiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'YearErfaghi' in table 'TbRefaghi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRefaghi.YearErfaghiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MonthErfaghi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbRefaghi.MonthErfaghiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MonthErfaghi' in table 'TbRefaghi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRefaghi.MonthErfaghiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DayErfaghi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbRefaghi.DayErfaghiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DayErfaghi' in table 'TbRefaghi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRefaghi.DayErfaghiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StartDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbRefaghi.StartDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StartDate' in table 'TbRefaghi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRefaghi.StartDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Years_TbUserErfaghiSet() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbRefaghi.Years_TbUserErfaghiSetColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Years_TbUserErfaghiSet' in table 'TbRefaghi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRefaghi.Years_TbUserErfaghiSetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Months_TbUserErfaghiSet() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbRefaghi.Months_TbUserErfaghiSetColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Months_TbUserErfaghiSet' in table 'TbRefaghi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRefaghi.Months_TbUserErfaghiSetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Days_TbUserErfaghiSet() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbRefaghi.Days_TbUserErfaghiSetColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Days_TbUserErfaghiSet' in table 'TbRefaghi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRefaghi.Days_TbUserErfaghiSetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property YearErfaghi_Sum() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbRefaghi.YearErfaghi_SumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'YearErfaghi_Sum' in table 'TbRefaghi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRefaghi.YearErfaghi_SumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MonthErfaghi_Sum() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbRefaghi.MonthErfaghi_SumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MonthErfaghi_Sum' in table 'TbRefaghi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRefaghi.MonthErfaghi_SumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DayErfaghi_Sum() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbRefaghi.DayErfaghi_SumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DayErfaghi_Sum' in table 'TbRefaghi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRefaghi.DayErfaghi_SumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fi_Bedehi_Per_Day() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbRefaghi.Fi_Bedehi_Per_DayColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fi_Bedehi_Per_Day' in table 'TbRefaghi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRefaghi.Fi_Bedehi_Per_DayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dtEjra() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbRefaghi.dtEjraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dtEjra' in table 'TbRefaghi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRefaghi.dtEjraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Years_TbOne() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbRefaghi.Years_TbOneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Years_TbOne' in table 'TbRefaghi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRefaghi.Years_TbOneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Month_TbOne() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbRefaghi.Month_TbOneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Month_TbOne' in table 'TbRefaghi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRefaghi.Month_TbOneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Days_TbOne() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbRefaghi.Days_TbOneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Days_TbOne' in table 'TbRefaghi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRefaghi.Days_TbOneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fi_Bedehi_Per_Day_Form580() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbRefaghi.Fi_Bedehi_Per_Day_Form580Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fi_Bedehi_Per_Day_Form580' in table 'TbRefaghi' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRefaghi.Fi_Bedehi_Per_Day_Form580Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sum_Fi_Bedehi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbRefaghi.Sum_Fi_BedehiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sum_Fi_Bedehi' in table 'TbRefaghi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRefaghi.Sum_Fi_BedehiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sum_Fi_Bedehi_Years_TbOne() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbRefaghi.Sum_Fi_Bedehi_Years_TbOneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sum_Fi_Bedehi_Years_TbOne' in table 'TbRefaghi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRefaghi.Sum_Fi_Bedehi_Years_TbOneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sum_Fi_Bedehi_Form580() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbRefaghi.Sum_Fi_Bedehi_Form580Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sum_Fi_Bedehi_Form580' in table 'TbRefaghi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRefaghi.Sum_Fi_Bedehi_Form580Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sum_Fi_Bedehi_Form580_Years_TbUserErfaghiSet() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbRefaghi.Sum_Fi_Bedehi_Form580_Years_TbUserErfaghiSetColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sum_Fi_Bedehi_Form580_Years_TbUserErfaghiSet' in table '"& _ 
                            "TbRefaghi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRefaghi.Sum_Fi_Bedehi_Form580_Years_TbUserErfaghiSetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Days_TbUserErfaghiSet_Sum() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbRefaghi.Days_TbUserErfaghiSet_SumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Days_TbUserErfaghiSet_Sum' in table 'TbRefaghi' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableTbRefaghi.Days_TbUserErfaghiSet_SumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmpIDNull() As Boolean
            Return Me.IsNull(Me.tableTbRefaghi.EmpIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmpIDNull()
            Me(Me.tableTbRefaghi.EmpIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableTbRefaghi.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableTbRefaghi.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLastNameNull() As Boolean
            Return Me.IsNull(Me.tableTbRefaghi.LastNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLastNameNull()
            Me(Me.tableTbRefaghi.LastNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsYearErfaghiNull() As Boolean
            Return Me.IsNull(Me.tableTbRefaghi.YearErfaghiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetYearErfaghiNull()
            Me(Me.tableTbRefaghi.YearErfaghiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMonthErfaghiNull() As Boolean
            Return Me.IsNull(Me.tableTbRefaghi.MonthErfaghiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMonthErfaghiNull()
            Me(Me.tableTbRefaghi.MonthErfaghiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDayErfaghiNull() As Boolean
            Return Me.IsNull(Me.tableTbRefaghi.DayErfaghiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDayErfaghiNull()
            Me(Me.tableTbRefaghi.DayErfaghiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStartDateNull() As Boolean
            Return Me.IsNull(Me.tableTbRefaghi.StartDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStartDateNull()
            Me(Me.tableTbRefaghi.StartDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsYears_TbUserErfaghiSetNull() As Boolean
            Return Me.IsNull(Me.tableTbRefaghi.Years_TbUserErfaghiSetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetYears_TbUserErfaghiSetNull()
            Me(Me.tableTbRefaghi.Years_TbUserErfaghiSetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMonths_TbUserErfaghiSetNull() As Boolean
            Return Me.IsNull(Me.tableTbRefaghi.Months_TbUserErfaghiSetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMonths_TbUserErfaghiSetNull()
            Me(Me.tableTbRefaghi.Months_TbUserErfaghiSetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDays_TbUserErfaghiSetNull() As Boolean
            Return Me.IsNull(Me.tableTbRefaghi.Days_TbUserErfaghiSetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDays_TbUserErfaghiSetNull()
            Me(Me.tableTbRefaghi.Days_TbUserErfaghiSetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsYearErfaghi_SumNull() As Boolean
            Return Me.IsNull(Me.tableTbRefaghi.YearErfaghi_SumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetYearErfaghi_SumNull()
            Me(Me.tableTbRefaghi.YearErfaghi_SumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMonthErfaghi_SumNull() As Boolean
            Return Me.IsNull(Me.tableTbRefaghi.MonthErfaghi_SumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMonthErfaghi_SumNull()
            Me(Me.tableTbRefaghi.MonthErfaghi_SumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDayErfaghi_SumNull() As Boolean
            Return Me.IsNull(Me.tableTbRefaghi.DayErfaghi_SumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDayErfaghi_SumNull()
            Me(Me.tableTbRefaghi.DayErfaghi_SumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFi_Bedehi_Per_DayNull() As Boolean
            Return Me.IsNull(Me.tableTbRefaghi.Fi_Bedehi_Per_DayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFi_Bedehi_Per_DayNull()
            Me(Me.tableTbRefaghi.Fi_Bedehi_Per_DayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdtEjraNull() As Boolean
            Return Me.IsNull(Me.tableTbRefaghi.dtEjraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdtEjraNull()
            Me(Me.tableTbRefaghi.dtEjraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsYears_TbOneNull() As Boolean
            Return Me.IsNull(Me.tableTbRefaghi.Years_TbOneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetYears_TbOneNull()
            Me(Me.tableTbRefaghi.Years_TbOneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMonth_TbOneNull() As Boolean
            Return Me.IsNull(Me.tableTbRefaghi.Month_TbOneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMonth_TbOneNull()
            Me(Me.tableTbRefaghi.Month_TbOneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDays_TbOneNull() As Boolean
            Return Me.IsNull(Me.tableTbRefaghi.Days_TbOneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDays_TbOneNull()
            Me(Me.tableTbRefaghi.Days_TbOneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFi_Bedehi_Per_Day_Form580Null() As Boolean
            Return Me.IsNull(Me.tableTbRefaghi.Fi_Bedehi_Per_Day_Form580Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFi_Bedehi_Per_Day_Form580Null()
            Me(Me.tableTbRefaghi.Fi_Bedehi_Per_Day_Form580Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSum_Fi_BedehiNull() As Boolean
            Return Me.IsNull(Me.tableTbRefaghi.Sum_Fi_BedehiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSum_Fi_BedehiNull()
            Me(Me.tableTbRefaghi.Sum_Fi_BedehiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSum_Fi_Bedehi_Years_TbOneNull() As Boolean
            Return Me.IsNull(Me.tableTbRefaghi.Sum_Fi_Bedehi_Years_TbOneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSum_Fi_Bedehi_Years_TbOneNull()
            Me(Me.tableTbRefaghi.Sum_Fi_Bedehi_Years_TbOneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSum_Fi_Bedehi_Form580Null() As Boolean
            Return Me.IsNull(Me.tableTbRefaghi.Sum_Fi_Bedehi_Form580Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSum_Fi_Bedehi_Form580Null()
            Me(Me.tableTbRefaghi.Sum_Fi_Bedehi_Form580Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSum_Fi_Bedehi_Form580_Years_TbUserErfaghiSetNull() As Boolean
            Return Me.IsNull(Me.tableTbRefaghi.Sum_Fi_Bedehi_Form580_Years_TbUserErfaghiSetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSum_Fi_Bedehi_Form580_Years_TbUserErfaghiSetNull()
            Me(Me.tableTbRefaghi.Sum_Fi_Bedehi_Form580_Years_TbUserErfaghiSetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDays_TbUserErfaghiSet_SumNull() As Boolean
            Return Me.IsNull(Me.tableTbRefaghi.Days_TbUserErfaghiSet_SumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDays_TbUserErfaghiSet_SumNull()
            Me(Me.tableTbRefaghi.Days_TbUserErfaghiSet_SumColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TbRefaghiRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TbRefaghiRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TbRefaghiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As TbRefaghiRow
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
