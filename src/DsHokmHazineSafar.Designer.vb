'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DsHokmHazineSafar"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class DsHokmHazineSafar
    Inherits Global.System.Data.DataSet
    
    Private tableTbItemHokmHazineSafarTransfer As TbItemHokmHazineSafarTransferDataTable
    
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
            If (Not (ds.Tables("TbItemHokmHazineSafarTransfer")) Is Nothing) Then
                MyBase.Tables.Add(New TbItemHokmHazineSafarTransferDataTable(ds.Tables("TbItemHokmHazineSafarTransfer")))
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
    Public ReadOnly Property TbItemHokmHazineSafarTransfer() As TbItemHokmHazineSafarTransferDataTable
        Get
            Return Me.tableTbItemHokmHazineSafarTransfer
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
        Dim cln As DsHokmHazineSafar = CType(MyBase.Clone,DsHokmHazineSafar)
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
            If (Not (ds.Tables("TbItemHokmHazineSafarTransfer")) Is Nothing) Then
                MyBase.Tables.Add(New TbItemHokmHazineSafarTransferDataTable(ds.Tables("TbItemHokmHazineSafarTransfer")))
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
        Me.tableTbItemHokmHazineSafarTransfer = CType(MyBase.Tables("TbItemHokmHazineSafarTransfer"),TbItemHokmHazineSafarTransferDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTbItemHokmHazineSafarTransfer) Is Nothing) Then
                Me.tableTbItemHokmHazineSafarTransfer.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DsHokmHazineSafar"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DsHokmHazineSafar.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableTbItemHokmHazineSafarTransfer = New TbItemHokmHazineSafarTransferDataTable
        MyBase.Tables.Add(Me.tableTbItemHokmHazineSafarTransfer)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTbItemHokmHazineSafarTransfer() As Boolean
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
        Dim ds As DsHokmHazineSafar = New DsHokmHazineSafar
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
    
    Public Delegate Sub TbItemHokmHazineSafarTransferRowChangeEventHandler(ByVal sender As Object, ByVal e As TbItemHokmHazineSafarTransferRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TbItemHokmHazineSafarTransferDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnCodePardakht_TbItemHokmHazineSafarTransfer As Global.System.Data.DataColumn
        
        Private columnSharhePardakht_TbItemHokmHazineSafarTransfer As Global.System.Data.DataColumn
        
        Private columnFiNew_TbItemHokmHazineSafarTransfer As Global.System.Data.DataColumn
        
        Private columnFiOld_TbItemHokmHazineSafarTransfer As Global.System.Data.DataColumn
        
        Private columnScoreNew_TbItemHokmHazineSafarTransfer As Global.System.Data.DataColumn
        
        Private columnScoreOld_TbItemHokmHazineSafarTransfer As Global.System.Data.DataColumn
        
        Private columnID_TbHHazineSafarTransfer As Global.System.Data.DataColumn
        
        Private columnID_TbItemHokmHazineSafarTransfer As Global.System.Data.DataColumn
        
        Private columnID_TbItemHokmHazineSafarTransfer_Transfer As Global.System.Data.DataColumn
        
        Private columnSharh_TbItemHokmHazineSafarTransfer As Global.System.Data.DataColumn
        
        Private columnIsGhanon_TbItemHokmHazineSafarTransfer As Global.System.Data.DataColumn
        
        Private columnIsOptions_TbItemHokmHazineSafarTransfer As Global.System.Data.DataColumn
        
        Private columnIsMisarel_TbItemHokmHazineSafarTransfer As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TbItemHokmHazineSafarTransfer"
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
        Public ReadOnly Property CodePardakht_TbItemHokmHazineSafarTransferColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodePardakht_TbItemHokmHazineSafarTransfer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SharhePardakht_TbItemHokmHazineSafarTransferColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSharhePardakht_TbItemHokmHazineSafarTransfer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FiNew_TbItemHokmHazineSafarTransferColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFiNew_TbItemHokmHazineSafarTransfer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FiOld_TbItemHokmHazineSafarTransferColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFiOld_TbItemHokmHazineSafarTransfer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ScoreNew_TbItemHokmHazineSafarTransferColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnScoreNew_TbItemHokmHazineSafarTransfer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ScoreOld_TbItemHokmHazineSafarTransferColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnScoreOld_TbItemHokmHazineSafarTransfer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_TbHHazineSafarTransferColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_TbHHazineSafarTransfer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_TbItemHokmHazineSafarTransferColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_TbItemHokmHazineSafarTransfer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_TbItemHokmHazineSafarTransfer_TransferColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_TbItemHokmHazineSafarTransfer_Transfer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sharh_TbItemHokmHazineSafarTransferColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSharh_TbItemHokmHazineSafarTransfer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsGhanon_TbItemHokmHazineSafarTransferColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsGhanon_TbItemHokmHazineSafarTransfer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsOptions_TbItemHokmHazineSafarTransferColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsOptions_TbItemHokmHazineSafarTransfer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsMisarel_TbItemHokmHazineSafarTransferColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsMisarel_TbItemHokmHazineSafarTransfer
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TbItemHokmHazineSafarTransferRow
            Get
                Return CType(Me.Rows(index),TbItemHokmHazineSafarTransferRow)
            End Get
        End Property
        
        Public Event TbItemHokmHazineSafarTransferRowChanging As TbItemHokmHazineSafarTransferRowChangeEventHandler
        
        Public Event TbItemHokmHazineSafarTransferRowChanged As TbItemHokmHazineSafarTransferRowChangeEventHandler
        
        Public Event TbItemHokmHazineSafarTransferRowDeleting As TbItemHokmHazineSafarTransferRowChangeEventHandler
        
        Public Event TbItemHokmHazineSafarTransferRowDeleted As TbItemHokmHazineSafarTransferRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTbItemHokmHazineSafarTransferRow(ByVal row As TbItemHokmHazineSafarTransferRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTbItemHokmHazineSafarTransferRow( _
                    ByVal CodePardakht_TbItemHokmHazineSafarTransfer As String,  _
                    ByVal SharhePardakht_TbItemHokmHazineSafarTransfer As String,  _
                    ByVal FiNew_TbItemHokmHazineSafarTransfer As Long,  _
                    ByVal FiOld_TbItemHokmHazineSafarTransfer As Long,  _
                    ByVal ScoreNew_TbItemHokmHazineSafarTransfer As Double,  _
                    ByVal ScoreOld_TbItemHokmHazineSafarTransfer As Double,  _
                    ByVal ID_TbHHazineSafarTransfer As Long,  _
                    ByVal ID_TbItemHokmHazineSafarTransfer As String,  _
                    ByVal ID_TbItemHokmHazineSafarTransfer_Transfer As String,  _
                    ByVal Sharh_TbItemHokmHazineSafarTransfer As String,  _
                    ByVal IsGhanon_TbItemHokmHazineSafarTransfer As String,  _
                    ByVal IsOptions_TbItemHokmHazineSafarTransfer As String,  _
                    ByVal IsMisarel_TbItemHokmHazineSafarTransfer As String) As TbItemHokmHazineSafarTransferRow
            Dim rowTbItemHokmHazineSafarTransferRow As TbItemHokmHazineSafarTransferRow = CType(Me.NewRow,TbItemHokmHazineSafarTransferRow)
            Dim columnValuesArray() As Object = New Object() {CodePardakht_TbItemHokmHazineSafarTransfer, SharhePardakht_TbItemHokmHazineSafarTransfer, FiNew_TbItemHokmHazineSafarTransfer, FiOld_TbItemHokmHazineSafarTransfer, ScoreNew_TbItemHokmHazineSafarTransfer, ScoreOld_TbItemHokmHazineSafarTransfer, ID_TbHHazineSafarTransfer, ID_TbItemHokmHazineSafarTransfer, ID_TbItemHokmHazineSafarTransfer_Transfer, Sharh_TbItemHokmHazineSafarTransfer, IsGhanon_TbItemHokmHazineSafarTransfer, IsOptions_TbItemHokmHazineSafarTransfer, IsMisarel_TbItemHokmHazineSafarTransfer}
            rowTbItemHokmHazineSafarTransferRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTbItemHokmHazineSafarTransferRow)
            Return rowTbItemHokmHazineSafarTransferRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TbItemHokmHazineSafarTransferDataTable = CType(MyBase.Clone,TbItemHokmHazineSafarTransferDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TbItemHokmHazineSafarTransferDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnCodePardakht_TbItemHokmHazineSafarTransfer = MyBase.Columns("CodePardakht_TbItemHokmHazineSafarTransfer")
            Me.columnSharhePardakht_TbItemHokmHazineSafarTransfer = MyBase.Columns("SharhePardakht_TbItemHokmHazineSafarTransfer")
            Me.columnFiNew_TbItemHokmHazineSafarTransfer = MyBase.Columns("FiNew_TbItemHokmHazineSafarTransfer")
            Me.columnFiOld_TbItemHokmHazineSafarTransfer = MyBase.Columns("FiOld_TbItemHokmHazineSafarTransfer")
            Me.columnScoreNew_TbItemHokmHazineSafarTransfer = MyBase.Columns("ScoreNew_TbItemHokmHazineSafarTransfer")
            Me.columnScoreOld_TbItemHokmHazineSafarTransfer = MyBase.Columns("ScoreOld_TbItemHokmHazineSafarTransfer")
            Me.columnID_TbHHazineSafarTransfer = MyBase.Columns("ID_TbHHazineSafarTransfer")
            Me.columnID_TbItemHokmHazineSafarTransfer = MyBase.Columns("ID_TbItemHokmHazineSafarTransfer")
            Me.columnID_TbItemHokmHazineSafarTransfer_Transfer = MyBase.Columns("ID_TbItemHokmHazineSafarTransfer_Transfer")
            Me.columnSharh_TbItemHokmHazineSafarTransfer = MyBase.Columns("Sharh_TbItemHokmHazineSafarTransfer")
            Me.columnIsGhanon_TbItemHokmHazineSafarTransfer = MyBase.Columns("IsGhanon_TbItemHokmHazineSafarTransfer")
            Me.columnIsOptions_TbItemHokmHazineSafarTransfer = MyBase.Columns("IsOptions_TbItemHokmHazineSafarTransfer")
            Me.columnIsMisarel_TbItemHokmHazineSafarTransfer = MyBase.Columns("IsMisarel_TbItemHokmHazineSafarTransfer")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnCodePardakht_TbItemHokmHazineSafarTransfer = New Global.System.Data.DataColumn("CodePardakht_TbItemHokmHazineSafarTransfer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodePardakht_TbItemHokmHazineSafarTransfer)
            Me.columnSharhePardakht_TbItemHokmHazineSafarTransfer = New Global.System.Data.DataColumn("SharhePardakht_TbItemHokmHazineSafarTransfer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSharhePardakht_TbItemHokmHazineSafarTransfer)
            Me.columnFiNew_TbItemHokmHazineSafarTransfer = New Global.System.Data.DataColumn("FiNew_TbItemHokmHazineSafarTransfer", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFiNew_TbItemHokmHazineSafarTransfer)
            Me.columnFiOld_TbItemHokmHazineSafarTransfer = New Global.System.Data.DataColumn("FiOld_TbItemHokmHazineSafarTransfer", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFiOld_TbItemHokmHazineSafarTransfer)
            Me.columnScoreNew_TbItemHokmHazineSafarTransfer = New Global.System.Data.DataColumn("ScoreNew_TbItemHokmHazineSafarTransfer", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScoreNew_TbItemHokmHazineSafarTransfer)
            Me.columnScoreOld_TbItemHokmHazineSafarTransfer = New Global.System.Data.DataColumn("ScoreOld_TbItemHokmHazineSafarTransfer", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScoreOld_TbItemHokmHazineSafarTransfer)
            Me.columnID_TbHHazineSafarTransfer = New Global.System.Data.DataColumn("ID_TbHHazineSafarTransfer", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_TbHHazineSafarTransfer)
            Me.columnID_TbItemHokmHazineSafarTransfer = New Global.System.Data.DataColumn("ID_TbItemHokmHazineSafarTransfer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_TbItemHokmHazineSafarTransfer)
            Me.columnID_TbItemHokmHazineSafarTransfer_Transfer = New Global.System.Data.DataColumn("ID_TbItemHokmHazineSafarTransfer_Transfer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_TbItemHokmHazineSafarTransfer_Transfer)
            Me.columnSharh_TbItemHokmHazineSafarTransfer = New Global.System.Data.DataColumn("Sharh_TbItemHokmHazineSafarTransfer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSharh_TbItemHokmHazineSafarTransfer)
            Me.columnIsGhanon_TbItemHokmHazineSafarTransfer = New Global.System.Data.DataColumn("IsGhanon_TbItemHokmHazineSafarTransfer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsGhanon_TbItemHokmHazineSafarTransfer)
            Me.columnIsOptions_TbItemHokmHazineSafarTransfer = New Global.System.Data.DataColumn("IsOptions_TbItemHokmHazineSafarTransfer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsOptions_TbItemHokmHazineSafarTransfer)
            Me.columnIsMisarel_TbItemHokmHazineSafarTransfer = New Global.System.Data.DataColumn("IsMisarel_TbItemHokmHazineSafarTransfer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsMisarel_TbItemHokmHazineSafarTransfer)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTbItemHokmHazineSafarTransferRow() As TbItemHokmHazineSafarTransferRow
            Return CType(Me.NewRow,TbItemHokmHazineSafarTransferRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TbItemHokmHazineSafarTransferRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TbItemHokmHazineSafarTransferRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TbItemHokmHazineSafarTransferRowChangedEvent) Is Nothing) Then
                RaiseEvent TbItemHokmHazineSafarTransferRowChanged(Me, New TbItemHokmHazineSafarTransferRowChangeEvent(CType(e.Row,TbItemHokmHazineSafarTransferRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TbItemHokmHazineSafarTransferRowChangingEvent) Is Nothing) Then
                RaiseEvent TbItemHokmHazineSafarTransferRowChanging(Me, New TbItemHokmHazineSafarTransferRowChangeEvent(CType(e.Row,TbItemHokmHazineSafarTransferRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TbItemHokmHazineSafarTransferRowDeletedEvent) Is Nothing) Then
                RaiseEvent TbItemHokmHazineSafarTransferRowDeleted(Me, New TbItemHokmHazineSafarTransferRowChangeEvent(CType(e.Row,TbItemHokmHazineSafarTransferRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TbItemHokmHazineSafarTransferRowDeletingEvent) Is Nothing) Then
                RaiseEvent TbItemHokmHazineSafarTransferRowDeleting(Me, New TbItemHokmHazineSafarTransferRowChangeEvent(CType(e.Row,TbItemHokmHazineSafarTransferRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTbItemHokmHazineSafarTransferRow(ByVal row As TbItemHokmHazineSafarTransferRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DsHokmHazineSafar = New DsHokmHazineSafar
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
            attribute2.FixedValue = "TbItemHokmHazineSafarTransferDataTable"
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
    Public Class TbItemHokmHazineSafarTransferRow
        Inherits Global.System.Data.DataRow
        
        Private tableTbItemHokmHazineSafarTransfer As TbItemHokmHazineSafarTransferDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTbItemHokmHazineSafarTransfer = CType(Me.Table,TbItemHokmHazineSafarTransferDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodePardakht_TbItemHokmHazineSafarTransfer() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbItemHokmHazineSafarTransfer.CodePardakht_TbItemHokmHazineSafarTransferColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodePardakht_TbItemHokmHazineSafarTransfer' in table 'TbItemHokm"& _ 
                            "HazineSafarTransfer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbItemHokmHazineSafarTransfer.CodePardakht_TbItemHokmHazineSafarTransferColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SharhePardakht_TbItemHokmHazineSafarTransfer() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbItemHokmHazineSafarTransfer.SharhePardakht_TbItemHokmHazineSafarTransferColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SharhePardakht_TbItemHokmHazineSafarTransfer' in table 'TbItemHo"& _ 
                            "kmHazineSafarTransfer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbItemHokmHazineSafarTransfer.SharhePardakht_TbItemHokmHazineSafarTransferColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FiNew_TbItemHokmHazineSafarTransfer() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTbItemHokmHazineSafarTransfer.FiNew_TbItemHokmHazineSafarTransferColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FiNew_TbItemHokmHazineSafarTransfer' in table 'TbItemHokmHazineSa"& _ 
                            "farTransfer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbItemHokmHazineSafarTransfer.FiNew_TbItemHokmHazineSafarTransferColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FiOld_TbItemHokmHazineSafarTransfer() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTbItemHokmHazineSafarTransfer.FiOld_TbItemHokmHazineSafarTransferColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FiOld_TbItemHokmHazineSafarTransfer' in table 'TbItemHokmHazineSa"& _ 
                            "farTransfer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbItemHokmHazineSafarTransfer.FiOld_TbItemHokmHazineSafarTransferColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ScoreNew_TbItemHokmHazineSafarTransfer() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTbItemHokmHazineSafarTransfer.ScoreNew_TbItemHokmHazineSafarTransferColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ScoreNew_TbItemHokmHazineSafarTransfer' in table 'TbItemHokmHazin"& _ 
                            "eSafarTransfer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbItemHokmHazineSafarTransfer.ScoreNew_TbItemHokmHazineSafarTransferColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ScoreOld_TbItemHokmHazineSafarTransfer() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTbItemHokmHazineSafarTransfer.ScoreOld_TbItemHokmHazineSafarTransferColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ScoreOld_TbItemHokmHazineSafarTransfer' in table 'TbItemHokmHazin"& _ 
                            "eSafarTransfer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbItemHokmHazineSafarTransfer.ScoreOld_TbItemHokmHazineSafarTransferColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbHHazineSafarTransfer() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTbItemHokmHazineSafarTransfer.ID_TbHHazineSafarTransferColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbHHazineSafarTransfer' in table 'TbItemHokmHazineSafarTransf"& _ 
                            "er' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbItemHokmHazineSafarTransfer.ID_TbHHazineSafarTransferColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbItemHokmHazineSafarTransfer() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbItemHokmHazineSafarTransfer.ID_TbItemHokmHazineSafarTransferColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbItemHokmHazineSafarTransfer' in table 'TbItemHokmHazineSafarT"& _ 
                            "ransfer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbItemHokmHazineSafarTransfer.ID_TbItemHokmHazineSafarTransferColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbItemHokmHazineSafarTransfer_Transfer() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbItemHokmHazineSafarTransfer.ID_TbItemHokmHazineSafarTransfer_TransferColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbItemHokmHazineSafarTransfer_Transfer' in table 'TbItemHokmHa"& _ 
                            "zineSafarTransfer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbItemHokmHazineSafarTransfer.ID_TbItemHokmHazineSafarTransfer_TransferColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sharh_TbItemHokmHazineSafarTransfer() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbItemHokmHazineSafarTransfer.Sharh_TbItemHokmHazineSafarTransferColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sharh_TbItemHokmHazineSafarTransfer' in table 'TbItemHokmHazineSa"& _ 
                            "farTransfer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbItemHokmHazineSafarTransfer.Sharh_TbItemHokmHazineSafarTransferColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsGhanon_TbItemHokmHazineSafarTransfer() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbItemHokmHazineSafarTransfer.IsGhanon_TbItemHokmHazineSafarTransferColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsGhanon_TbItemHokmHazineSafarTransfer' in table 'TbItemHokmHaz"& _ 
                            "ineSafarTransfer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbItemHokmHazineSafarTransfer.IsGhanon_TbItemHokmHazineSafarTransferColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsOptions_TbItemHokmHazineSafarTransfer() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbItemHokmHazineSafarTransfer.IsOptions_TbItemHokmHazineSafarTransferColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsOptions_TbItemHokmHazineSafarTransfer' in table 'TbItemHokmHaz"& _ 
                            "ineSafarTransfer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbItemHokmHazineSafarTransfer.IsOptions_TbItemHokmHazineSafarTransferColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsMisarel_TbItemHokmHazineSafarTransfer() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbItemHokmHazineSafarTransfer.IsMisarel_TbItemHokmHazineSafarTransferColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsMisarel_TbItemHokmHazineSafarTransfer' in table 'TbItemHokmHa"& _ 
                            "zineSafarTransfer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbItemHokmHazineSafarTransfer.IsMisarel_TbItemHokmHazineSafarTransferColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodePardakht_TbItemHokmHazineSafarTransferNull() As Boolean
            Return Me.IsNull(Me.tableTbItemHokmHazineSafarTransfer.CodePardakht_TbItemHokmHazineSafarTransferColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodePardakht_TbItemHokmHazineSafarTransferNull()
            Me(Me.tableTbItemHokmHazineSafarTransfer.CodePardakht_TbItemHokmHazineSafarTransferColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSharhePardakht_TbItemHokmHazineSafarTransferNull() As Boolean
            Return Me.IsNull(Me.tableTbItemHokmHazineSafarTransfer.SharhePardakht_TbItemHokmHazineSafarTransferColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSharhePardakht_TbItemHokmHazineSafarTransferNull()
            Me(Me.tableTbItemHokmHazineSafarTransfer.SharhePardakht_TbItemHokmHazineSafarTransferColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFiNew_TbItemHokmHazineSafarTransferNull() As Boolean
            Return Me.IsNull(Me.tableTbItemHokmHazineSafarTransfer.FiNew_TbItemHokmHazineSafarTransferColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFiNew_TbItemHokmHazineSafarTransferNull()
            Me(Me.tableTbItemHokmHazineSafarTransfer.FiNew_TbItemHokmHazineSafarTransferColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFiOld_TbItemHokmHazineSafarTransferNull() As Boolean
            Return Me.IsNull(Me.tableTbItemHokmHazineSafarTransfer.FiOld_TbItemHokmHazineSafarTransferColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFiOld_TbItemHokmHazineSafarTransferNull()
            Me(Me.tableTbItemHokmHazineSafarTransfer.FiOld_TbItemHokmHazineSafarTransferColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsScoreNew_TbItemHokmHazineSafarTransferNull() As Boolean
            Return Me.IsNull(Me.tableTbItemHokmHazineSafarTransfer.ScoreNew_TbItemHokmHazineSafarTransferColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetScoreNew_TbItemHokmHazineSafarTransferNull()
            Me(Me.tableTbItemHokmHazineSafarTransfer.ScoreNew_TbItemHokmHazineSafarTransferColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsScoreOld_TbItemHokmHazineSafarTransferNull() As Boolean
            Return Me.IsNull(Me.tableTbItemHokmHazineSafarTransfer.ScoreOld_TbItemHokmHazineSafarTransferColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetScoreOld_TbItemHokmHazineSafarTransferNull()
            Me(Me.tableTbItemHokmHazineSafarTransfer.ScoreOld_TbItemHokmHazineSafarTransferColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbHHazineSafarTransferNull() As Boolean
            Return Me.IsNull(Me.tableTbItemHokmHazineSafarTransfer.ID_TbHHazineSafarTransferColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbHHazineSafarTransferNull()
            Me(Me.tableTbItemHokmHazineSafarTransfer.ID_TbHHazineSafarTransferColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbItemHokmHazineSafarTransferNull() As Boolean
            Return Me.IsNull(Me.tableTbItemHokmHazineSafarTransfer.ID_TbItemHokmHazineSafarTransferColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbItemHokmHazineSafarTransferNull()
            Me(Me.tableTbItemHokmHazineSafarTransfer.ID_TbItemHokmHazineSafarTransferColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbItemHokmHazineSafarTransfer_TransferNull() As Boolean
            Return Me.IsNull(Me.tableTbItemHokmHazineSafarTransfer.ID_TbItemHokmHazineSafarTransfer_TransferColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbItemHokmHazineSafarTransfer_TransferNull()
            Me(Me.tableTbItemHokmHazineSafarTransfer.ID_TbItemHokmHazineSafarTransfer_TransferColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSharh_TbItemHokmHazineSafarTransferNull() As Boolean
            Return Me.IsNull(Me.tableTbItemHokmHazineSafarTransfer.Sharh_TbItemHokmHazineSafarTransferColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSharh_TbItemHokmHazineSafarTransferNull()
            Me(Me.tableTbItemHokmHazineSafarTransfer.Sharh_TbItemHokmHazineSafarTransferColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsGhanon_TbItemHokmHazineSafarTransferNull() As Boolean
            Return Me.IsNull(Me.tableTbItemHokmHazineSafarTransfer.IsGhanon_TbItemHokmHazineSafarTransferColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsGhanon_TbItemHokmHazineSafarTransferNull()
            Me(Me.tableTbItemHokmHazineSafarTransfer.IsGhanon_TbItemHokmHazineSafarTransferColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsOptions_TbItemHokmHazineSafarTransferNull() As Boolean
            Return Me.IsNull(Me.tableTbItemHokmHazineSafarTransfer.IsOptions_TbItemHokmHazineSafarTransferColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsOptions_TbItemHokmHazineSafarTransferNull()
            Me(Me.tableTbItemHokmHazineSafarTransfer.IsOptions_TbItemHokmHazineSafarTransferColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsMisarel_TbItemHokmHazineSafarTransferNull() As Boolean
            Return Me.IsNull(Me.tableTbItemHokmHazineSafarTransfer.IsMisarel_TbItemHokmHazineSafarTransferColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsMisarel_TbItemHokmHazineSafarTransferNull()
            Me(Me.tableTbItemHokmHazineSafarTransfer.IsMisarel_TbItemHokmHazineSafarTransferColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TbItemHokmHazineSafarTransferRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TbItemHokmHazineSafarTransferRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TbItemHokmHazineSafarTransferRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As TbItemHokmHazineSafarTransferRow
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
