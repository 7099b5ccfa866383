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
 Global.System.Xml.Serialization.XmlRootAttribute("DSHokmErfaghiShahed"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class DSHokmErfaghiShahed
    Inherits Global.System.Data.DataSet
    
    Private tableDTHokmErfaghiShahed As DTHokmErfaghiShahedDataTable
    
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
            If (Not (ds.Tables("DTHokmErfaghiShahed")) Is Nothing) Then
                MyBase.Tables.Add(New DTHokmErfaghiShahedDataTable(ds.Tables("DTHokmErfaghiShahed")))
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
    Public ReadOnly Property DTHokmErfaghiShahed() As DTHokmErfaghiShahedDataTable
        Get
            Return Me.tableDTHokmErfaghiShahed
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
        Dim cln As DSHokmErfaghiShahed = CType(MyBase.Clone,DSHokmErfaghiShahed)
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
            If (Not (ds.Tables("DTHokmErfaghiShahed")) Is Nothing) Then
                MyBase.Tables.Add(New DTHokmErfaghiShahedDataTable(ds.Tables("DTHokmErfaghiShahed")))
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
        Me.tableDTHokmErfaghiShahed = CType(MyBase.Tables("DTHokmErfaghiShahed"),DTHokmErfaghiShahedDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTHokmErfaghiShahed) Is Nothing) Then
                Me.tableDTHokmErfaghiShahed.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DSHokmErfaghiShahed"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSHokmErfaghiShahed.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableDTHokmErfaghiShahed = New DTHokmErfaghiShahedDataTable()
        MyBase.Tables.Add(Me.tableDTHokmErfaghiShahed)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDTHokmErfaghiShahed() As Boolean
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
        Dim ds As DSHokmErfaghiShahed = New DSHokmErfaghiShahed()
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
    
    Public Delegate Sub DTHokmErfaghiShahedRowChangeEventHandler(ByVal sender As Object, ByVal e As DTHokmErfaghiShahedRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class DTHokmErfaghiShahedDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID_TbHBedehiKosor As Global.System.Data.DataColumn
        
        Private columnID_TbPrs As Global.System.Data.DataColumn
        
        Private columnDtStart_1 As Global.System.Data.DataColumn
        
        Private columnDtEnd_1 As Global.System.Data.DataColumn
        
        Private columnPer_1 As Global.System.Data.DataColumn
        
        Private columnDtStart_2 As Global.System.Data.DataColumn
        
        Private columnDtEnd_2 As Global.System.Data.DataColumn
        
        Private columnPer_2 As Global.System.Data.DataColumn
        
        Private columnDtStart_3 As Global.System.Data.DataColumn
        
        Private columnDtEnd_3 As Global.System.Data.DataColumn
        
        Private columnPer_3 As Global.System.Data.DataColumn
        
        Private columnDtStart_4 As Global.System.Data.DataColumn
        
        Private columnDtEnd_4 As Global.System.Data.DataColumn
        
        Private columnPer_4 As Global.System.Data.DataColumn
        
        Private columnDtStart_5 As Global.System.Data.DataColumn
        
        Private columnDtEnd_5 As Global.System.Data.DataColumn
        
        Private columnPer_5 As Global.System.Data.DataColumn
        
        Private columnDtStart_6 As Global.System.Data.DataColumn
        
        Private columnDtEnd_6 As Global.System.Data.DataColumn
        
        Private columnPer_6 As Global.System.Data.DataColumn
        
        Private columnDtStart_7 As Global.System.Data.DataColumn
        
        Private columnDtEnd_7 As Global.System.Data.DataColumn
        
        Private columnPer_7 As Global.System.Data.DataColumn
        
        Private columnDtStart As Global.System.Data.DataColumn
        
        Private columnFi_Hokm_1 As Global.System.Data.DataColumn
        
        Private columnFi_Hokm_2 As Global.System.Data.DataColumn
        
        Private columnFi_Hokm_3 As Global.System.Data.DataColumn
        
        Private columnFi_Hokm_4 As Global.System.Data.DataColumn
        
        Private columnFi_Hokm_5 As Global.System.Data.DataColumn
        
        Private columnFi_Hokm_6 As Global.System.Data.DataColumn
        
        Private columnFi_Hokm_7 As Global.System.Data.DataColumn
        
        Private columnFi_Hokm As Global.System.Data.DataColumn
        
        Private columnSharhePardakht As Global.System.Data.DataColumn
        
        Private columnScore_Hokm_1 As Global.System.Data.DataColumn
        
        Private columnScore_Hokm_2 As Global.System.Data.DataColumn
        
        Private columnScore_Hokm_3 As Global.System.Data.DataColumn
        
        Private columnScore_Hokm_4 As Global.System.Data.DataColumn
        
        Private columnScore_Hokm_5 As Global.System.Data.DataColumn
        
        Private columnScore_Hokm_6 As Global.System.Data.DataColumn
        
        Private columnScore_Hokm_7 As Global.System.Data.DataColumn
        
        Private columnScore_Hokm As Global.System.Data.DataColumn
        
        Private columnFi_OK_1 As Global.System.Data.DataColumn
        
        Private columnFi_OK_2 As Global.System.Data.DataColumn
        
        Private columnFi_OK_3 As Global.System.Data.DataColumn
        
        Private columnFi_OK_4 As Global.System.Data.DataColumn
        
        Private columnFi_OK_5 As Global.System.Data.DataColumn
        
        Private columnFi_OK_6 As Global.System.Data.DataColumn
        
        Private columnFi_OK_7 As Global.System.Data.DataColumn
        
        Private columnFi_OK As Global.System.Data.DataColumn
        
        Private columnScore_OK_1 As Global.System.Data.DataColumn
        
        Private columnScore_OK_2 As Global.System.Data.DataColumn
        
        Private columnScore_OK_3 As Global.System.Data.DataColumn
        
        Private columnScore_OK_4 As Global.System.Data.DataColumn
        
        Private columnScore_OK_5 As Global.System.Data.DataColumn
        
        Private columnScore_OK_6 As Global.System.Data.DataColumn
        
        Private columnScore_OK_7 As Global.System.Data.DataColumn
        
        Private columnScore_OK As Global.System.Data.DataColumn
        
        Private columnId_TbHokm_1 As Global.System.Data.DataColumn
        
        Private columnId_TbHokm_2 As Global.System.Data.DataColumn
        
        Private columnId_TbHokm_3 As Global.System.Data.DataColumn
        
        Private columnId_TbHokm_4 As Global.System.Data.DataColumn
        
        Private columnId_TbHokm_5 As Global.System.Data.DataColumn
        
        Private columnId_TbHokm_6 As Global.System.Data.DataColumn
        
        Private columnId_TbHokm_7 As Global.System.Data.DataColumn
        
        Private columnId_TbHokm As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DTHokmErfaghiShahed"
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
                Return Me.columnID_TbHBedehiKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_TbPrsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_TbPrs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtStart_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDtStart_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtEnd_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDtEnd_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Per_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPer_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtStart_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDtStart_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtEnd_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDtEnd_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Per_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPer_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtStart_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDtStart_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtEnd_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDtEnd_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Per_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPer_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtStart_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDtStart_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtEnd_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDtEnd_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Per_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPer_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtStart_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDtStart_5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtEnd_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDtEnd_5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Per_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPer_5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtStart_6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDtStart_6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtEnd_6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDtEnd_6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Per_6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPer_6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtStart_7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDtStart_7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtEnd_7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDtEnd_7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Per_7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPer_7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtStartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDtStart
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fi_Hokm_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFi_Hokm_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fi_Hokm_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFi_Hokm_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fi_Hokm_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFi_Hokm_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fi_Hokm_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFi_Hokm_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fi_Hokm_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFi_Hokm_5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fi_Hokm_6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFi_Hokm_6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fi_Hokm_7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFi_Hokm_7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fi_HokmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFi_Hokm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SharhePardakhtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSharhePardakht
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Score_Hokm_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnScore_Hokm_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Score_Hokm_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnScore_Hokm_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Score_Hokm_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnScore_Hokm_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Score_Hokm_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnScore_Hokm_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Score_Hokm_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnScore_Hokm_5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Score_Hokm_6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnScore_Hokm_6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Score_Hokm_7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnScore_Hokm_7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Score_HokmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnScore_Hokm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fi_OK_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFi_OK_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fi_OK_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFi_OK_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fi_OK_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFi_OK_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fi_OK_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFi_OK_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fi_OK_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFi_OK_5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fi_OK_6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFi_OK_6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fi_OK_7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFi_OK_7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fi_OKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFi_OK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Score_OK_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnScore_OK_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Score_OK_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnScore_OK_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Score_OK_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnScore_OK_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Score_OK_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnScore_OK_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Score_OK_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnScore_OK_5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Score_OK_6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnScore_OK_6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Score_OK_7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnScore_OK_7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Score_OKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnScore_OK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Id_TbHokm_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnId_TbHokm_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Id_TbHokm_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnId_TbHokm_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Id_TbHokm_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnId_TbHokm_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Id_TbHokm_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnId_TbHokm_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Id_TbHokm_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnId_TbHokm_5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Id_TbHokm_6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnId_TbHokm_6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Id_TbHokm_7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnId_TbHokm_7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Id_TbHokmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnId_TbHokm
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DTHokmErfaghiShahedRow
            Get
                Return CType(Me.Rows(index),DTHokmErfaghiShahedRow)
            End Get
        End Property
        
        Public Event DTHokmErfaghiShahedRowChanging As DTHokmErfaghiShahedRowChangeEventHandler
        
        Public Event DTHokmErfaghiShahedRowChanged As DTHokmErfaghiShahedRowChangeEventHandler
        
        Public Event DTHokmErfaghiShahedRowDeleting As DTHokmErfaghiShahedRowChangeEventHandler
        
        Public Event DTHokmErfaghiShahedRowDeleted As DTHokmErfaghiShahedRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDTHokmErfaghiShahedRow(ByVal row As DTHokmErfaghiShahedRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDTHokmErfaghiShahedRow( _
                    ByVal ID_TbHBedehiKosor As String,  _
                    ByVal ID_TbPrs As String,  _
                    ByVal DtStart_1 As String,  _
                    ByVal DtEnd_1 As String,  _
                    ByVal Per_1 As String,  _
                    ByVal DtStart_2 As String,  _
                    ByVal DtEnd_2 As String,  _
                    ByVal Per_2 As String,  _
                    ByVal DtStart_3 As String,  _
                    ByVal DtEnd_3 As String,  _
                    ByVal Per_3 As String,  _
                    ByVal DtStart_4 As String,  _
                    ByVal DtEnd_4 As String,  _
                    ByVal Per_4 As String,  _
                    ByVal DtStart_5 As String,  _
                    ByVal DtEnd_5 As String,  _
                    ByVal Per_5 As String,  _
                    ByVal DtStart_6 As String,  _
                    ByVal DtEnd_6 As String,  _
                    ByVal Per_6 As String,  _
                    ByVal DtStart_7 As String,  _
                    ByVal DtEnd_7 As String,  _
                    ByVal Per_7 As String,  _
                    ByVal DtStart As String,  _
                    ByVal Fi_Hokm_1 As Long,  _
                    ByVal Fi_Hokm_2 As Long,  _
                    ByVal Fi_Hokm_3 As Long,  _
                    ByVal Fi_Hokm_4 As Long,  _
                    ByVal Fi_Hokm_5 As Long,  _
                    ByVal Fi_Hokm_6 As Long,  _
                    ByVal Fi_Hokm_7 As Long,  _
                    ByVal Fi_Hokm As Long,  _
                    ByVal SharhePardakht As String,  _
                    ByVal Score_Hokm_1 As Double,  _
                    ByVal Score_Hokm_2 As Double,  _
                    ByVal Score_Hokm_3 As Double,  _
                    ByVal Score_Hokm_4 As Double,  _
                    ByVal Score_Hokm_5 As Double,  _
                    ByVal Score_Hokm_6 As Double,  _
                    ByVal Score_Hokm_7 As Double,  _
                    ByVal Score_Hokm As Double,  _
                    ByVal Fi_OK_1 As Long,  _
                    ByVal Fi_OK_2 As Long,  _
                    ByVal Fi_OK_3 As Long,  _
                    ByVal Fi_OK_4 As Long,  _
                    ByVal Fi_OK_5 As Long,  _
                    ByVal Fi_OK_6 As Long,  _
                    ByVal Fi_OK_7 As Long,  _
                    ByVal Fi_OK As Long,  _
                    ByVal Score_OK_1 As Double,  _
                    ByVal Score_OK_2 As Double,  _
                    ByVal Score_OK_3 As Double,  _
                    ByVal Score_OK_4 As Double,  _
                    ByVal Score_OK_5 As Double,  _
                    ByVal Score_OK_6 As Double,  _
                    ByVal Score_OK_7 As Double,  _
                    ByVal Score_OK As Double,  _
                    ByVal Id_TbHokm_1 As String,  _
                    ByVal Id_TbHokm_2 As String,  _
                    ByVal Id_TbHokm_3 As String,  _
                    ByVal Id_TbHokm_4 As String,  _
                    ByVal Id_TbHokm_5 As String,  _
                    ByVal Id_TbHokm_6 As String,  _
                    ByVal Id_TbHokm_7 As String,  _
                    ByVal Id_TbHokm As String) As DTHokmErfaghiShahedRow
            Dim rowDTHokmErfaghiShahedRow As DTHokmErfaghiShahedRow = CType(Me.NewRow,DTHokmErfaghiShahedRow)
            Dim columnValuesArray() As Object = New Object() {ID_TbHBedehiKosor, ID_TbPrs, DtStart_1, DtEnd_1, Per_1, DtStart_2, DtEnd_2, Per_2, DtStart_3, DtEnd_3, Per_3, DtStart_4, DtEnd_4, Per_4, DtStart_5, DtEnd_5, Per_5, DtStart_6, DtEnd_6, Per_6, DtStart_7, DtEnd_7, Per_7, DtStart, Fi_Hokm_1, Fi_Hokm_2, Fi_Hokm_3, Fi_Hokm_4, Fi_Hokm_5, Fi_Hokm_6, Fi_Hokm_7, Fi_Hokm, SharhePardakht, Score_Hokm_1, Score_Hokm_2, Score_Hokm_3, Score_Hokm_4, Score_Hokm_5, Score_Hokm_6, Score_Hokm_7, Score_Hokm, Fi_OK_1, Fi_OK_2, Fi_OK_3, Fi_OK_4, Fi_OK_5, Fi_OK_6, Fi_OK_7, Fi_OK, Score_OK_1, Score_OK_2, Score_OK_3, Score_OK_4, Score_OK_5, Score_OK_6, Score_OK_7, Score_OK, Id_TbHokm_1, Id_TbHokm_2, Id_TbHokm_3, Id_TbHokm_4, Id_TbHokm_5, Id_TbHokm_6, Id_TbHokm_7, Id_TbHokm}
            rowDTHokmErfaghiShahedRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDTHokmErfaghiShahedRow)
            Return rowDTHokmErfaghiShahedRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DTHokmErfaghiShahedDataTable = CType(MyBase.Clone,DTHokmErfaghiShahedDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DTHokmErfaghiShahedDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID_TbHBedehiKosor = MyBase.Columns("ID_TbHBedehiKosor")
            Me.columnID_TbPrs = MyBase.Columns("ID_TbPrs")
            Me.columnDtStart_1 = MyBase.Columns("DtStart_1")
            Me.columnDtEnd_1 = MyBase.Columns("DtEnd_1")
            Me.columnPer_1 = MyBase.Columns("Per_1")
            Me.columnDtStart_2 = MyBase.Columns("DtStart_2")
            Me.columnDtEnd_2 = MyBase.Columns("DtEnd_2")
            Me.columnPer_2 = MyBase.Columns("Per_2")
            Me.columnDtStart_3 = MyBase.Columns("DtStart_3")
            Me.columnDtEnd_3 = MyBase.Columns("DtEnd_3")
            Me.columnPer_3 = MyBase.Columns("Per_3")
            Me.columnDtStart_4 = MyBase.Columns("DtStart_4")
            Me.columnDtEnd_4 = MyBase.Columns("DtEnd_4")
            Me.columnPer_4 = MyBase.Columns("Per_4")
            Me.columnDtStart_5 = MyBase.Columns("DtStart_5")
            Me.columnDtEnd_5 = MyBase.Columns("DtEnd_5")
            Me.columnPer_5 = MyBase.Columns("Per_5")
            Me.columnDtStart_6 = MyBase.Columns("DtStart_6")
            Me.columnDtEnd_6 = MyBase.Columns("DtEnd_6")
            Me.columnPer_6 = MyBase.Columns("Per_6")
            Me.columnDtStart_7 = MyBase.Columns("DtStart_7")
            Me.columnDtEnd_7 = MyBase.Columns("DtEnd_7")
            Me.columnPer_7 = MyBase.Columns("Per_7")
            Me.columnDtStart = MyBase.Columns("DtStart")
            Me.columnFi_Hokm_1 = MyBase.Columns("Fi_Hokm_1")
            Me.columnFi_Hokm_2 = MyBase.Columns("Fi_Hokm_2")
            Me.columnFi_Hokm_3 = MyBase.Columns("Fi_Hokm_3")
            Me.columnFi_Hokm_4 = MyBase.Columns("Fi_Hokm_4")
            Me.columnFi_Hokm_5 = MyBase.Columns("Fi_Hokm_5")
            Me.columnFi_Hokm_6 = MyBase.Columns("Fi_Hokm_6")
            Me.columnFi_Hokm_7 = MyBase.Columns("Fi_Hokm_7")
            Me.columnFi_Hokm = MyBase.Columns("Fi_Hokm")
            Me.columnSharhePardakht = MyBase.Columns("SharhePardakht")
            Me.columnScore_Hokm_1 = MyBase.Columns("Score_Hokm_1")
            Me.columnScore_Hokm_2 = MyBase.Columns("Score_Hokm_2")
            Me.columnScore_Hokm_3 = MyBase.Columns("Score_Hokm_3")
            Me.columnScore_Hokm_4 = MyBase.Columns("Score_Hokm_4")
            Me.columnScore_Hokm_5 = MyBase.Columns("Score_Hokm_5")
            Me.columnScore_Hokm_6 = MyBase.Columns("Score_Hokm_6")
            Me.columnScore_Hokm_7 = MyBase.Columns("Score_Hokm_7")
            Me.columnScore_Hokm = MyBase.Columns("Score_Hokm")
            Me.columnFi_OK_1 = MyBase.Columns("Fi_OK_1")
            Me.columnFi_OK_2 = MyBase.Columns("Fi_OK_2")
            Me.columnFi_OK_3 = MyBase.Columns("Fi_OK_3")
            Me.columnFi_OK_4 = MyBase.Columns("Fi_OK_4")
            Me.columnFi_OK_5 = MyBase.Columns("Fi_OK_5")
            Me.columnFi_OK_6 = MyBase.Columns("Fi_OK_6")
            Me.columnFi_OK_7 = MyBase.Columns("Fi_OK_7")
            Me.columnFi_OK = MyBase.Columns("Fi_OK")
            Me.columnScore_OK_1 = MyBase.Columns("Score_OK_1")
            Me.columnScore_OK_2 = MyBase.Columns("Score_OK_2")
            Me.columnScore_OK_3 = MyBase.Columns("Score_OK_3")
            Me.columnScore_OK_4 = MyBase.Columns("Score_OK_4")
            Me.columnScore_OK_5 = MyBase.Columns("Score_OK_5")
            Me.columnScore_OK_6 = MyBase.Columns("Score_OK_6")
            Me.columnScore_OK_7 = MyBase.Columns("Score_OK_7")
            Me.columnScore_OK = MyBase.Columns("Score_OK")
            Me.columnId_TbHokm_1 = MyBase.Columns("Id_TbHokm_1")
            Me.columnId_TbHokm_2 = MyBase.Columns("Id_TbHokm_2")
            Me.columnId_TbHokm_3 = MyBase.Columns("Id_TbHokm_3")
            Me.columnId_TbHokm_4 = MyBase.Columns("Id_TbHokm_4")
            Me.columnId_TbHokm_5 = MyBase.Columns("Id_TbHokm_5")
            Me.columnId_TbHokm_6 = MyBase.Columns("Id_TbHokm_6")
            Me.columnId_TbHokm_7 = MyBase.Columns("Id_TbHokm_7")
            Me.columnId_TbHokm = MyBase.Columns("Id_TbHokm")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID_TbHBedehiKosor = New Global.System.Data.DataColumn("ID_TbHBedehiKosor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_TbHBedehiKosor)
            Me.columnID_TbPrs = New Global.System.Data.DataColumn("ID_TbPrs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_TbPrs)
            Me.columnDtStart_1 = New Global.System.Data.DataColumn("DtStart_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDtStart_1)
            Me.columnDtEnd_1 = New Global.System.Data.DataColumn("DtEnd_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDtEnd_1)
            Me.columnPer_1 = New Global.System.Data.DataColumn("Per_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPer_1)
            Me.columnDtStart_2 = New Global.System.Data.DataColumn("DtStart_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDtStart_2)
            Me.columnDtEnd_2 = New Global.System.Data.DataColumn("DtEnd_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDtEnd_2)
            Me.columnPer_2 = New Global.System.Data.DataColumn("Per_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPer_2)
            Me.columnDtStart_3 = New Global.System.Data.DataColumn("DtStart_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDtStart_3)
            Me.columnDtEnd_3 = New Global.System.Data.DataColumn("DtEnd_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDtEnd_3)
            Me.columnPer_3 = New Global.System.Data.DataColumn("Per_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPer_3)
            Me.columnDtStart_4 = New Global.System.Data.DataColumn("DtStart_4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDtStart_4)
            Me.columnDtEnd_4 = New Global.System.Data.DataColumn("DtEnd_4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDtEnd_4)
            Me.columnPer_4 = New Global.System.Data.DataColumn("Per_4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPer_4)
            Me.columnDtStart_5 = New Global.System.Data.DataColumn("DtStart_5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDtStart_5)
            Me.columnDtEnd_5 = New Global.System.Data.DataColumn("DtEnd_5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDtEnd_5)
            Me.columnPer_5 = New Global.System.Data.DataColumn("Per_5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPer_5)
            Me.columnDtStart_6 = New Global.System.Data.DataColumn("DtStart_6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDtStart_6)
            Me.columnDtEnd_6 = New Global.System.Data.DataColumn("DtEnd_6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDtEnd_6)
            Me.columnPer_6 = New Global.System.Data.DataColumn("Per_6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPer_6)
            Me.columnDtStart_7 = New Global.System.Data.DataColumn("DtStart_7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDtStart_7)
            Me.columnDtEnd_7 = New Global.System.Data.DataColumn("DtEnd_7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDtEnd_7)
            Me.columnPer_7 = New Global.System.Data.DataColumn("Per_7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPer_7)
            Me.columnDtStart = New Global.System.Data.DataColumn("DtStart", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDtStart)
            Me.columnFi_Hokm_1 = New Global.System.Data.DataColumn("Fi_Hokm_1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFi_Hokm_1)
            Me.columnFi_Hokm_2 = New Global.System.Data.DataColumn("Fi_Hokm_2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFi_Hokm_2)
            Me.columnFi_Hokm_3 = New Global.System.Data.DataColumn("Fi_Hokm_3", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFi_Hokm_3)
            Me.columnFi_Hokm_4 = New Global.System.Data.DataColumn("Fi_Hokm_4", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFi_Hokm_4)
            Me.columnFi_Hokm_5 = New Global.System.Data.DataColumn("Fi_Hokm_5", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFi_Hokm_5)
            Me.columnFi_Hokm_6 = New Global.System.Data.DataColumn("Fi_Hokm_6", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFi_Hokm_6)
            Me.columnFi_Hokm_7 = New Global.System.Data.DataColumn("Fi_Hokm_7", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFi_Hokm_7)
            Me.columnFi_Hokm = New Global.System.Data.DataColumn("Fi_Hokm", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFi_Hokm)
            Me.columnSharhePardakht = New Global.System.Data.DataColumn("SharhePardakht", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSharhePardakht)
            Me.columnScore_Hokm_1 = New Global.System.Data.DataColumn("Score_Hokm_1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScore_Hokm_1)
            Me.columnScore_Hokm_2 = New Global.System.Data.DataColumn("Score_Hokm_2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScore_Hokm_2)
            Me.columnScore_Hokm_3 = New Global.System.Data.DataColumn("Score_Hokm_3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScore_Hokm_3)
            Me.columnScore_Hokm_4 = New Global.System.Data.DataColumn("Score_Hokm_4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScore_Hokm_4)
            Me.columnScore_Hokm_5 = New Global.System.Data.DataColumn("Score_Hokm_5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScore_Hokm_5)
            Me.columnScore_Hokm_6 = New Global.System.Data.DataColumn("Score_Hokm_6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScore_Hokm_6)
            Me.columnScore_Hokm_7 = New Global.System.Data.DataColumn("Score_Hokm_7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScore_Hokm_7)
            Me.columnScore_Hokm = New Global.System.Data.DataColumn("Score_Hokm", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScore_Hokm)
            Me.columnFi_OK_1 = New Global.System.Data.DataColumn("Fi_OK_1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFi_OK_1)
            Me.columnFi_OK_2 = New Global.System.Data.DataColumn("Fi_OK_2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFi_OK_2)
            Me.columnFi_OK_3 = New Global.System.Data.DataColumn("Fi_OK_3", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFi_OK_3)
            Me.columnFi_OK_4 = New Global.System.Data.DataColumn("Fi_OK_4", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFi_OK_4)
            Me.columnFi_OK_5 = New Global.System.Data.DataColumn("Fi_OK_5", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFi_OK_5)
            Me.columnFi_OK_6 = New Global.System.Data.DataColumn("Fi_OK_6", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFi_OK_6)
            Me.columnFi_OK_7 = New Global.System.Data.DataColumn("Fi_OK_7", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFi_OK_7)
            Me.columnFi_OK = New Global.System.Data.DataColumn("Fi_OK", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFi_OK)
            Me.columnScore_OK_1 = New Global.System.Data.DataColumn("Score_OK_1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScore_OK_1)
            Me.columnScore_OK_2 = New Global.System.Data.DataColumn("Score_OK_2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScore_OK_2)
            Me.columnScore_OK_3 = New Global.System.Data.DataColumn("Score_OK_3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScore_OK_3)
            Me.columnScore_OK_4 = New Global.System.Data.DataColumn("Score_OK_4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScore_OK_4)
            Me.columnScore_OK_5 = New Global.System.Data.DataColumn("Score_OK_5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScore_OK_5)
            Me.columnScore_OK_6 = New Global.System.Data.DataColumn("Score_OK_6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScore_OK_6)
            Me.columnScore_OK_7 = New Global.System.Data.DataColumn("Score_OK_7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScore_OK_7)
            Me.columnScore_OK = New Global.System.Data.DataColumn("Score_OK", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScore_OK)
            Me.columnId_TbHokm_1 = New Global.System.Data.DataColumn("Id_TbHokm_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnId_TbHokm_1)
            Me.columnId_TbHokm_2 = New Global.System.Data.DataColumn("Id_TbHokm_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnId_TbHokm_2)
            Me.columnId_TbHokm_3 = New Global.System.Data.DataColumn("Id_TbHokm_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnId_TbHokm_3)
            Me.columnId_TbHokm_4 = New Global.System.Data.DataColumn("Id_TbHokm_4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnId_TbHokm_4)
            Me.columnId_TbHokm_5 = New Global.System.Data.DataColumn("Id_TbHokm_5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnId_TbHokm_5)
            Me.columnId_TbHokm_6 = New Global.System.Data.DataColumn("Id_TbHokm_6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnId_TbHokm_6)
            Me.columnId_TbHokm_7 = New Global.System.Data.DataColumn("Id_TbHokm_7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnId_TbHokm_7)
            Me.columnId_TbHokm = New Global.System.Data.DataColumn("Id_TbHokm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnId_TbHokm)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewDTHokmErfaghiShahedRow() As DTHokmErfaghiShahedRow
            Return CType(Me.NewRow,DTHokmErfaghiShahedRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DTHokmErfaghiShahedRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DTHokmErfaghiShahedRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DTHokmErfaghiShahedRowChangedEvent) Is Nothing) Then
                RaiseEvent DTHokmErfaghiShahedRowChanged(Me, New DTHokmErfaghiShahedRowChangeEvent(CType(e.Row,DTHokmErfaghiShahedRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DTHokmErfaghiShahedRowChangingEvent) Is Nothing) Then
                RaiseEvent DTHokmErfaghiShahedRowChanging(Me, New DTHokmErfaghiShahedRowChangeEvent(CType(e.Row,DTHokmErfaghiShahedRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DTHokmErfaghiShahedRowDeletedEvent) Is Nothing) Then
                RaiseEvent DTHokmErfaghiShahedRowDeleted(Me, New DTHokmErfaghiShahedRowChangeEvent(CType(e.Row,DTHokmErfaghiShahedRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DTHokmErfaghiShahedRowDeletingEvent) Is Nothing) Then
                RaiseEvent DTHokmErfaghiShahedRowDeleting(Me, New DTHokmErfaghiShahedRowChangeEvent(CType(e.Row,DTHokmErfaghiShahedRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveDTHokmErfaghiShahedRow(ByVal row As DTHokmErfaghiShahedRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DSHokmErfaghiShahed = New DSHokmErfaghiShahed()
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
            attribute2.FixedValue = "DTHokmErfaghiShahedDataTable"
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
    Public Class DTHokmErfaghiShahedRow
        Inherits Global.System.Data.DataRow
        
        Private tableDTHokmErfaghiShahed As DTHokmErfaghiShahedDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDTHokmErfaghiShahed = CType(Me.Table,DTHokmErfaghiShahedDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbHBedehiKosor() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.ID_TbHBedehiKosorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbHBedehiKosor' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.ID_TbHBedehiKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbPrs() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.ID_TbPrsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbPrs' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.ID_TbPrsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtStart_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.DtStart_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtStart_1' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.DtStart_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtEnd_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.DtEnd_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtEnd_1' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.DtEnd_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Per_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Per_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Per_1' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Per_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtStart_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.DtStart_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtStart_2' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.DtStart_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtEnd_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.DtEnd_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtEnd_2' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.DtEnd_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Per_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Per_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Per_2' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Per_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtStart_3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.DtStart_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtStart_3' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.DtStart_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtEnd_3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.DtEnd_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtEnd_3' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.DtEnd_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Per_3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Per_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Per_3' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Per_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtStart_4() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.DtStart_4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtStart_4' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.DtStart_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtEnd_4() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.DtEnd_4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtEnd_4' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.DtEnd_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Per_4() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Per_4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Per_4' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Per_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtStart_5() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.DtStart_5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtStart_5' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.DtStart_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtEnd_5() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.DtEnd_5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtEnd_5' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.DtEnd_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Per_5() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Per_5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Per_5' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Per_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtStart_6() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.DtStart_6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtStart_6' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.DtStart_6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtEnd_6() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.DtEnd_6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtEnd_6' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.DtEnd_6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Per_6() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Per_6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Per_6' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Per_6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtStart_7() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.DtStart_7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtStart_7' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.DtStart_7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtEnd_7() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.DtEnd_7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtEnd_7' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.DtEnd_7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Per_7() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Per_7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Per_7' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Per_7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtStart() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.DtStartColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtStart' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.DtStartColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fi_Hokm_1() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Fi_Hokm_1Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fi_Hokm_1' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Fi_Hokm_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fi_Hokm_2() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Fi_Hokm_2Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fi_Hokm_2' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Fi_Hokm_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fi_Hokm_3() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Fi_Hokm_3Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fi_Hokm_3' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Fi_Hokm_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fi_Hokm_4() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Fi_Hokm_4Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fi_Hokm_4' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Fi_Hokm_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fi_Hokm_5() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Fi_Hokm_5Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fi_Hokm_5' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Fi_Hokm_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fi_Hokm_6() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Fi_Hokm_6Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fi_Hokm_6' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Fi_Hokm_6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fi_Hokm_7() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Fi_Hokm_7Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fi_Hokm_7' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Fi_Hokm_7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fi_Hokm() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Fi_HokmColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fi_Hokm' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Fi_HokmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SharhePardakht() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.SharhePardakhtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SharhePardakht' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.SharhePardakhtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Score_Hokm_1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Score_Hokm_1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Score_Hokm_1' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Score_Hokm_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Score_Hokm_2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Score_Hokm_2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Score_Hokm_2' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Score_Hokm_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Score_Hokm_3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Score_Hokm_3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Score_Hokm_3' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Score_Hokm_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Score_Hokm_4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Score_Hokm_4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Score_Hokm_4' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Score_Hokm_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Score_Hokm_5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Score_Hokm_5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Score_Hokm_5' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Score_Hokm_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Score_Hokm_6() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Score_Hokm_6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Score_Hokm_6' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Score_Hokm_6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Score_Hokm_7() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Score_Hokm_7Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Score_Hokm_7' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Score_Hokm_7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Score_Hokm() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Score_HokmColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Score_Hokm' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Score_HokmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fi_OK_1() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Fi_OK_1Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fi_OK_1' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Fi_OK_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fi_OK_2() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Fi_OK_2Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fi_OK_2' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Fi_OK_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fi_OK_3() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Fi_OK_3Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fi_OK_3' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Fi_OK_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fi_OK_4() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Fi_OK_4Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fi_OK_4' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Fi_OK_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fi_OK_5() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Fi_OK_5Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fi_OK_5' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Fi_OK_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fi_OK_6() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Fi_OK_6Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fi_OK_6' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Fi_OK_6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fi_OK_7() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Fi_OK_7Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fi_OK_7' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Fi_OK_7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fi_OK() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Fi_OKColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fi_OK' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Fi_OKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Score_OK_1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Score_OK_1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Score_OK_1' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Score_OK_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Score_OK_2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Score_OK_2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Score_OK_2' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Score_OK_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Score_OK_3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Score_OK_3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Score_OK_3' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Score_OK_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Score_OK_4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Score_OK_4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Score_OK_4' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Score_OK_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Score_OK_5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Score_OK_5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Score_OK_5' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Score_OK_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Score_OK_6() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Score_OK_6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Score_OK_6' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Score_OK_6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Score_OK_7() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Score_OK_7Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Score_OK_7' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Score_OK_7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Score_OK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Score_OKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Score_OK' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Score_OKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Id_TbHokm_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Id_TbHokm_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Id_TbHokm_1' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Id_TbHokm_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Id_TbHokm_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Id_TbHokm_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Id_TbHokm_2' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Id_TbHokm_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Id_TbHokm_3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Id_TbHokm_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Id_TbHokm_3' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Id_TbHokm_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Id_TbHokm_4() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Id_TbHokm_4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Id_TbHokm_4' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Id_TbHokm_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Id_TbHokm_5() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Id_TbHokm_5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Id_TbHokm_5' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Id_TbHokm_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Id_TbHokm_6() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Id_TbHokm_6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Id_TbHokm_6' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Id_TbHokm_6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Id_TbHokm_7() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Id_TbHokm_7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Id_TbHokm_7' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Id_TbHokm_7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Id_TbHokm() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTHokmErfaghiShahed.Id_TbHokmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Id_TbHokm' in table 'DTHokmErfaghiShahed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTHokmErfaghiShahed.Id_TbHokmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbHBedehiKosorNull() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.ID_TbHBedehiKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbHBedehiKosorNull()
            Me(Me.tableDTHokmErfaghiShahed.ID_TbHBedehiKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbPrsNull() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.ID_TbPrsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbPrsNull()
            Me(Me.tableDTHokmErfaghiShahed.ID_TbPrsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtStart_1Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.DtStart_1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtStart_1Null()
            Me(Me.tableDTHokmErfaghiShahed.DtStart_1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtEnd_1Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.DtEnd_1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtEnd_1Null()
            Me(Me.tableDTHokmErfaghiShahed.DtEnd_1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPer_1Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Per_1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPer_1Null()
            Me(Me.tableDTHokmErfaghiShahed.Per_1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtStart_2Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.DtStart_2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtStart_2Null()
            Me(Me.tableDTHokmErfaghiShahed.DtStart_2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtEnd_2Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.DtEnd_2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtEnd_2Null()
            Me(Me.tableDTHokmErfaghiShahed.DtEnd_2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPer_2Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Per_2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPer_2Null()
            Me(Me.tableDTHokmErfaghiShahed.Per_2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtStart_3Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.DtStart_3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtStart_3Null()
            Me(Me.tableDTHokmErfaghiShahed.DtStart_3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtEnd_3Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.DtEnd_3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtEnd_3Null()
            Me(Me.tableDTHokmErfaghiShahed.DtEnd_3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPer_3Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Per_3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPer_3Null()
            Me(Me.tableDTHokmErfaghiShahed.Per_3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtStart_4Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.DtStart_4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtStart_4Null()
            Me(Me.tableDTHokmErfaghiShahed.DtStart_4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtEnd_4Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.DtEnd_4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtEnd_4Null()
            Me(Me.tableDTHokmErfaghiShahed.DtEnd_4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPer_4Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Per_4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPer_4Null()
            Me(Me.tableDTHokmErfaghiShahed.Per_4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtStart_5Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.DtStart_5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtStart_5Null()
            Me(Me.tableDTHokmErfaghiShahed.DtStart_5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtEnd_5Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.DtEnd_5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtEnd_5Null()
            Me(Me.tableDTHokmErfaghiShahed.DtEnd_5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPer_5Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Per_5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPer_5Null()
            Me(Me.tableDTHokmErfaghiShahed.Per_5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtStart_6Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.DtStart_6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtStart_6Null()
            Me(Me.tableDTHokmErfaghiShahed.DtStart_6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtEnd_6Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.DtEnd_6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtEnd_6Null()
            Me(Me.tableDTHokmErfaghiShahed.DtEnd_6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPer_6Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Per_6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPer_6Null()
            Me(Me.tableDTHokmErfaghiShahed.Per_6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtStart_7Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.DtStart_7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtStart_7Null()
            Me(Me.tableDTHokmErfaghiShahed.DtStart_7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtEnd_7Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.DtEnd_7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtEnd_7Null()
            Me(Me.tableDTHokmErfaghiShahed.DtEnd_7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPer_7Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Per_7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPer_7Null()
            Me(Me.tableDTHokmErfaghiShahed.Per_7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtStartNull() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.DtStartColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtStartNull()
            Me(Me.tableDTHokmErfaghiShahed.DtStartColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFi_Hokm_1Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Fi_Hokm_1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFi_Hokm_1Null()
            Me(Me.tableDTHokmErfaghiShahed.Fi_Hokm_1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFi_Hokm_2Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Fi_Hokm_2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFi_Hokm_2Null()
            Me(Me.tableDTHokmErfaghiShahed.Fi_Hokm_2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFi_Hokm_3Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Fi_Hokm_3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFi_Hokm_3Null()
            Me(Me.tableDTHokmErfaghiShahed.Fi_Hokm_3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFi_Hokm_4Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Fi_Hokm_4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFi_Hokm_4Null()
            Me(Me.tableDTHokmErfaghiShahed.Fi_Hokm_4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFi_Hokm_5Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Fi_Hokm_5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFi_Hokm_5Null()
            Me(Me.tableDTHokmErfaghiShahed.Fi_Hokm_5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFi_Hokm_6Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Fi_Hokm_6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFi_Hokm_6Null()
            Me(Me.tableDTHokmErfaghiShahed.Fi_Hokm_6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFi_Hokm_7Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Fi_Hokm_7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFi_Hokm_7Null()
            Me(Me.tableDTHokmErfaghiShahed.Fi_Hokm_7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFi_HokmNull() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Fi_HokmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFi_HokmNull()
            Me(Me.tableDTHokmErfaghiShahed.Fi_HokmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSharhePardakhtNull() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.SharhePardakhtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSharhePardakhtNull()
            Me(Me.tableDTHokmErfaghiShahed.SharhePardakhtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsScore_Hokm_1Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Score_Hokm_1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetScore_Hokm_1Null()
            Me(Me.tableDTHokmErfaghiShahed.Score_Hokm_1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsScore_Hokm_2Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Score_Hokm_2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetScore_Hokm_2Null()
            Me(Me.tableDTHokmErfaghiShahed.Score_Hokm_2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsScore_Hokm_3Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Score_Hokm_3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetScore_Hokm_3Null()
            Me(Me.tableDTHokmErfaghiShahed.Score_Hokm_3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsScore_Hokm_4Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Score_Hokm_4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetScore_Hokm_4Null()
            Me(Me.tableDTHokmErfaghiShahed.Score_Hokm_4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsScore_Hokm_5Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Score_Hokm_5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetScore_Hokm_5Null()
            Me(Me.tableDTHokmErfaghiShahed.Score_Hokm_5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsScore_Hokm_6Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Score_Hokm_6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetScore_Hokm_6Null()
            Me(Me.tableDTHokmErfaghiShahed.Score_Hokm_6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsScore_Hokm_7Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Score_Hokm_7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetScore_Hokm_7Null()
            Me(Me.tableDTHokmErfaghiShahed.Score_Hokm_7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsScore_HokmNull() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Score_HokmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetScore_HokmNull()
            Me(Me.tableDTHokmErfaghiShahed.Score_HokmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFi_OK_1Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Fi_OK_1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFi_OK_1Null()
            Me(Me.tableDTHokmErfaghiShahed.Fi_OK_1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFi_OK_2Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Fi_OK_2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFi_OK_2Null()
            Me(Me.tableDTHokmErfaghiShahed.Fi_OK_2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFi_OK_3Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Fi_OK_3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFi_OK_3Null()
            Me(Me.tableDTHokmErfaghiShahed.Fi_OK_3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFi_OK_4Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Fi_OK_4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFi_OK_4Null()
            Me(Me.tableDTHokmErfaghiShahed.Fi_OK_4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFi_OK_5Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Fi_OK_5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFi_OK_5Null()
            Me(Me.tableDTHokmErfaghiShahed.Fi_OK_5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFi_OK_6Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Fi_OK_6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFi_OK_6Null()
            Me(Me.tableDTHokmErfaghiShahed.Fi_OK_6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFi_OK_7Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Fi_OK_7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFi_OK_7Null()
            Me(Me.tableDTHokmErfaghiShahed.Fi_OK_7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFi_OKNull() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Fi_OKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFi_OKNull()
            Me(Me.tableDTHokmErfaghiShahed.Fi_OKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsScore_OK_1Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Score_OK_1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetScore_OK_1Null()
            Me(Me.tableDTHokmErfaghiShahed.Score_OK_1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsScore_OK_2Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Score_OK_2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetScore_OK_2Null()
            Me(Me.tableDTHokmErfaghiShahed.Score_OK_2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsScore_OK_3Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Score_OK_3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetScore_OK_3Null()
            Me(Me.tableDTHokmErfaghiShahed.Score_OK_3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsScore_OK_4Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Score_OK_4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetScore_OK_4Null()
            Me(Me.tableDTHokmErfaghiShahed.Score_OK_4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsScore_OK_5Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Score_OK_5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetScore_OK_5Null()
            Me(Me.tableDTHokmErfaghiShahed.Score_OK_5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsScore_OK_6Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Score_OK_6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetScore_OK_6Null()
            Me(Me.tableDTHokmErfaghiShahed.Score_OK_6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsScore_OK_7Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Score_OK_7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetScore_OK_7Null()
            Me(Me.tableDTHokmErfaghiShahed.Score_OK_7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsScore_OKNull() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Score_OKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetScore_OKNull()
            Me(Me.tableDTHokmErfaghiShahed.Score_OKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsId_TbHokm_1Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Id_TbHokm_1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetId_TbHokm_1Null()
            Me(Me.tableDTHokmErfaghiShahed.Id_TbHokm_1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsId_TbHokm_2Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Id_TbHokm_2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetId_TbHokm_2Null()
            Me(Me.tableDTHokmErfaghiShahed.Id_TbHokm_2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsId_TbHokm_3Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Id_TbHokm_3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetId_TbHokm_3Null()
            Me(Me.tableDTHokmErfaghiShahed.Id_TbHokm_3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsId_TbHokm_4Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Id_TbHokm_4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetId_TbHokm_4Null()
            Me(Me.tableDTHokmErfaghiShahed.Id_TbHokm_4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsId_TbHokm_5Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Id_TbHokm_5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetId_TbHokm_5Null()
            Me(Me.tableDTHokmErfaghiShahed.Id_TbHokm_5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsId_TbHokm_6Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Id_TbHokm_6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetId_TbHokm_6Null()
            Me(Me.tableDTHokmErfaghiShahed.Id_TbHokm_6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsId_TbHokm_7Null() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Id_TbHokm_7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetId_TbHokm_7Null()
            Me(Me.tableDTHokmErfaghiShahed.Id_TbHokm_7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsId_TbHokmNull() As Boolean
            Return Me.IsNull(Me.tableDTHokmErfaghiShahed.Id_TbHokmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetId_TbHokmNull()
            Me(Me.tableDTHokmErfaghiShahed.Id_TbHokmColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DTHokmErfaghiShahedRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DTHokmErfaghiShahedRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DTHokmErfaghiShahedRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DTHokmErfaghiShahedRow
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
