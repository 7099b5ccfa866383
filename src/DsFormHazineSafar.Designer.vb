'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DsFormHazineSafar"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class DsFormHazineSafar
    Inherits Global.System.Data.DataSet
    
    Private tableTbHHazineSafarTransfer As TbHHazineSafarTransferDataTable
    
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
            If (Not (ds.Tables("TbHHazineSafarTransfer")) Is Nothing) Then
                MyBase.Tables.Add(New TbHHazineSafarTransferDataTable(ds.Tables("TbHHazineSafarTransfer")))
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
    Public ReadOnly Property TbHHazineSafarTransfer() As TbHHazineSafarTransferDataTable
        Get
            Return Me.tableTbHHazineSafarTransfer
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
        Dim cln As DsFormHazineSafar = CType(MyBase.Clone,DsFormHazineSafar)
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
            If (Not (ds.Tables("TbHHazineSafarTransfer")) Is Nothing) Then
                MyBase.Tables.Add(New TbHHazineSafarTransferDataTable(ds.Tables("TbHHazineSafarTransfer")))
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
        Me.tableTbHHazineSafarTransfer = CType(MyBase.Tables("TbHHazineSafarTransfer"),TbHHazineSafarTransferDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTbHHazineSafarTransfer) Is Nothing) Then
                Me.tableTbHHazineSafarTransfer.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DsFormHazineSafar"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DsFormHazineSafar.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableTbHHazineSafarTransfer = New TbHHazineSafarTransferDataTable()
        MyBase.Tables.Add(Me.tableTbHHazineSafarTransfer)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTbHHazineSafarTransfer() As Boolean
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
        Dim ds As DsFormHazineSafar = New DsFormHazineSafar()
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
                        
                        Do While ((s1.Position <> s1.Length) _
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
    
    Public Delegate Sub TbHHazineSafarTransferRowChangeEventHandler(ByVal sender As Object, ByVal e As TbHHazineSafarTransferRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class TbHHazineSafarTransferDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID_TbHHazineSafarTransfer As Global.System.Data.DataColumn
        
        Private columnID_TbPrs As Global.System.Data.DataColumn
        
        Private columnID_Mantaghe_TbHHazineSafarTransfer As Global.System.Data.DataColumn
        
        Private columnTahtTakafol_TbHHazineSafarTransfer As Global.System.Data.DataColumn
        
        Private columnNameDestation_TbHHazineSafarTransfer As Global.System.Data.DataColumn
        
        Private columnDistance_TbHHazineSafarTransfer As Global.System.Data.DataColumn
        
        Private columnSumHokm_TbHHazineSafarTransfer As Global.System.Data.DataColumn
        
        Private columnSumHokmOk_By_Ghavanin_TbHHazineSafarTransfer As Global.System.Data.DataColumn
        
        Private columnSumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer As Global.System.Data.DataColumn
        
        Private columnSumHokmOk_By_Misarel_TbHHazineSafarTransfer As Global.System.Data.DataColumn
        
        Private columnFi_Safar_TbHHazineSafarTransfer As Global.System.Data.DataColumn
        
        Private columnFi_AppliancesHome_TbHHazineSafarTransfer As Global.System.Data.DataColumn
        
        Private columndtEjra_TbHHazineSafarTransfer As Global.System.Data.DataColumn
        
        Private columnSn_Form_TbHHazineSafarTransfer As Global.System.Data.DataColumn
        
        Private columnDt_Form_TbHHazineSafarTransfer As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnFamily As Global.System.Data.DataColumn
        
        Private columnCode As Global.System.Data.DataColumn
        
        Private columnNFather As Global.System.Data.DataColumn
        
        Private columnCmeli As Global.System.Data.DataColumn
        
        Private columnShSh As Global.System.Data.DataColumn
        
        Private columnSumAll As Global.System.Data.DataColumn
        
        Private columnNoskhe As Global.System.Data.DataColumn
        
        Private columnSumAll_H As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TbHHazineSafarTransfer"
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
        Public ReadOnly Property ID_TbHHazineSafarTransferColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_TbHHazineSafarTransfer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_TbPrsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_TbPrs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_Mantaghe_TbHHazineSafarTransferColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_Mantaghe_TbHHazineSafarTransfer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TahtTakafol_TbHHazineSafarTransferColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTahtTakafol_TbHHazineSafarTransfer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NameDestation_TbHHazineSafarTransferColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNameDestation_TbHHazineSafarTransfer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Distance_TbHHazineSafarTransferColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDistance_TbHHazineSafarTransfer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumHokm_TbHHazineSafarTransferColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumHokm_TbHHazineSafarTransfer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumHokmOk_By_Ghavanin_TbHHazineSafarTransferColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumHokmOk_By_Ghavanin_TbHHazineSafarTransfer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransferColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumHokmOk_By_Misarel_TbHHazineSafarTransferColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumHokmOk_By_Misarel_TbHHazineSafarTransfer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fi_Safar_TbHHazineSafarTransferColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFi_Safar_TbHHazineSafarTransfer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fi_AppliancesHome_TbHHazineSafarTransferColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFi_AppliancesHome_TbHHazineSafarTransfer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dtEjra_TbHHazineSafarTransferColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndtEjra_TbHHazineSafarTransfer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sn_Form_TbHHazineSafarTransferColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSn_Form_TbHHazineSafarTransfer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dt_Form_TbHHazineSafarTransferColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDt_Form_TbHHazineSafarTransfer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FamilyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFamily
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NFatherColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNFather
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CmeliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCmeli
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShShColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShSh
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumAllColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumAll
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NoskheColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNoskhe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumAll_HColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumAll_H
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TbHHazineSafarTransferRow
            Get
                Return CType(Me.Rows(index),TbHHazineSafarTransferRow)
            End Get
        End Property
        
        Public Event TbHHazineSafarTransferRowChanging As TbHHazineSafarTransferRowChangeEventHandler
        
        Public Event TbHHazineSafarTransferRowChanged As TbHHazineSafarTransferRowChangeEventHandler
        
        Public Event TbHHazineSafarTransferRowDeleting As TbHHazineSafarTransferRowChangeEventHandler
        
        Public Event TbHHazineSafarTransferRowDeleted As TbHHazineSafarTransferRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTbHHazineSafarTransferRow(ByVal row As TbHHazineSafarTransferRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTbHHazineSafarTransferRow( _
                    ByVal ID_TbHHazineSafarTransfer As Long,  _
                    ByVal ID_TbPrs As String,  _
                    ByVal ID_Mantaghe_TbHHazineSafarTransfer As String,  _
                    ByVal TahtTakafol_TbHHazineSafarTransfer As Long,  _
                    ByVal NameDestation_TbHHazineSafarTransfer As String,  _
                    ByVal Distance_TbHHazineSafarTransfer As Long,  _
                    ByVal SumHokm_TbHHazineSafarTransfer As Long,  _
                    ByVal SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer As Long,  _
                    ByVal SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer As Long,  _
                    ByVal SumHokmOk_By_Misarel_TbHHazineSafarTransfer As Long,  _
                    ByVal Fi_Safar_TbHHazineSafarTransfer As Long,  _
                    ByVal Fi_AppliancesHome_TbHHazineSafarTransfer As Long,  _
                    ByVal dtEjra_TbHHazineSafarTransfer As String,  _
                    ByVal Sn_Form_TbHHazineSafarTransfer As String,  _
                    ByVal Dt_Form_TbHHazineSafarTransfer As String,  _
                    ByVal Name As String,  _
                    ByVal Family As String,  _
                    ByVal Code As String,  _
                    ByVal NFather As String,  _
                    ByVal Cmeli As String,  _
                    ByVal ShSh As String,  _
                    ByVal SumAll As Long,  _
                    ByVal Noskhe As String,  _
                    ByVal SumAll_H As String) As TbHHazineSafarTransferRow
            Dim rowTbHHazineSafarTransferRow As TbHHazineSafarTransferRow = CType(Me.NewRow,TbHHazineSafarTransferRow)
            Dim columnValuesArray() As Object = New Object() {ID_TbHHazineSafarTransfer, ID_TbPrs, ID_Mantaghe_TbHHazineSafarTransfer, TahtTakafol_TbHHazineSafarTransfer, NameDestation_TbHHazineSafarTransfer, Distance_TbHHazineSafarTransfer, SumHokm_TbHHazineSafarTransfer, SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer, SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer, SumHokmOk_By_Misarel_TbHHazineSafarTransfer, Fi_Safar_TbHHazineSafarTransfer, Fi_AppliancesHome_TbHHazineSafarTransfer, dtEjra_TbHHazineSafarTransfer, Sn_Form_TbHHazineSafarTransfer, Dt_Form_TbHHazineSafarTransfer, Name, Family, Code, NFather, Cmeli, ShSh, SumAll, Noskhe, SumAll_H}
            rowTbHHazineSafarTransferRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTbHHazineSafarTransferRow)
            Return rowTbHHazineSafarTransferRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TbHHazineSafarTransferDataTable = CType(MyBase.Clone,TbHHazineSafarTransferDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TbHHazineSafarTransferDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID_TbHHazineSafarTransfer = MyBase.Columns("ID_TbHHazineSafarTransfer")
            Me.columnID_TbPrs = MyBase.Columns("ID_TbPrs")
            Me.columnID_Mantaghe_TbHHazineSafarTransfer = MyBase.Columns("ID_Mantaghe_TbHHazineSafarTransfer")
            Me.columnTahtTakafol_TbHHazineSafarTransfer = MyBase.Columns("TahtTakafol_TbHHazineSafarTransfer")
            Me.columnNameDestation_TbHHazineSafarTransfer = MyBase.Columns("NameDestation_TbHHazineSafarTransfer")
            Me.columnDistance_TbHHazineSafarTransfer = MyBase.Columns("Distance_TbHHazineSafarTransfer")
            Me.columnSumHokm_TbHHazineSafarTransfer = MyBase.Columns("SumHokm_TbHHazineSafarTransfer")
            Me.columnSumHokmOk_By_Ghavanin_TbHHazineSafarTransfer = MyBase.Columns("SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer")
            Me.columnSumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer = MyBase.Columns("SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer")
            Me.columnSumHokmOk_By_Misarel_TbHHazineSafarTransfer = MyBase.Columns("SumHokmOk_By_Misarel_TbHHazineSafarTransfer")
            Me.columnFi_Safar_TbHHazineSafarTransfer = MyBase.Columns("Fi_Safar_TbHHazineSafarTransfer")
            Me.columnFi_AppliancesHome_TbHHazineSafarTransfer = MyBase.Columns("Fi_AppliancesHome_TbHHazineSafarTransfer")
            Me.columndtEjra_TbHHazineSafarTransfer = MyBase.Columns("dtEjra_TbHHazineSafarTransfer")
            Me.columnSn_Form_TbHHazineSafarTransfer = MyBase.Columns("Sn_Form_TbHHazineSafarTransfer")
            Me.columnDt_Form_TbHHazineSafarTransfer = MyBase.Columns("Dt_Form_TbHHazineSafarTransfer")
            Me.columnName = MyBase.Columns("Name")
            Me.columnFamily = MyBase.Columns("Family")
            Me.columnCode = MyBase.Columns("Code")
            Me.columnNFather = MyBase.Columns("NFather")
            Me.columnCmeli = MyBase.Columns("Cmeli")
            Me.columnShSh = MyBase.Columns("ShSh")
            Me.columnSumAll = MyBase.Columns("SumAll")
            Me.columnNoskhe = MyBase.Columns("Noskhe")
            Me.columnSumAll_H = MyBase.Columns("SumAll_H")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID_TbHHazineSafarTransfer = New Global.System.Data.DataColumn("ID_TbHHazineSafarTransfer", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_TbHHazineSafarTransfer)
            Me.columnID_TbPrs = New Global.System.Data.DataColumn("ID_TbPrs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_TbPrs)
            Me.columnID_Mantaghe_TbHHazineSafarTransfer = New Global.System.Data.DataColumn("ID_Mantaghe_TbHHazineSafarTransfer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_Mantaghe_TbHHazineSafarTransfer)
            Me.columnTahtTakafol_TbHHazineSafarTransfer = New Global.System.Data.DataColumn("TahtTakafol_TbHHazineSafarTransfer", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTahtTakafol_TbHHazineSafarTransfer)
            Me.columnNameDestation_TbHHazineSafarTransfer = New Global.System.Data.DataColumn("NameDestation_TbHHazineSafarTransfer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNameDestation_TbHHazineSafarTransfer)
            Me.columnDistance_TbHHazineSafarTransfer = New Global.System.Data.DataColumn("Distance_TbHHazineSafarTransfer", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDistance_TbHHazineSafarTransfer)
            Me.columnSumHokm_TbHHazineSafarTransfer = New Global.System.Data.DataColumn("SumHokm_TbHHazineSafarTransfer", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumHokm_TbHHazineSafarTransfer)
            Me.columnSumHokmOk_By_Ghavanin_TbHHazineSafarTransfer = New Global.System.Data.DataColumn("SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumHokmOk_By_Ghavanin_TbHHazineSafarTransfer)
            Me.columnSumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer = New Global.System.Data.DataColumn("SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer)
            Me.columnSumHokmOk_By_Misarel_TbHHazineSafarTransfer = New Global.System.Data.DataColumn("SumHokmOk_By_Misarel_TbHHazineSafarTransfer", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumHokmOk_By_Misarel_TbHHazineSafarTransfer)
            Me.columnFi_Safar_TbHHazineSafarTransfer = New Global.System.Data.DataColumn("Fi_Safar_TbHHazineSafarTransfer", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFi_Safar_TbHHazineSafarTransfer)
            Me.columnFi_AppliancesHome_TbHHazineSafarTransfer = New Global.System.Data.DataColumn("Fi_AppliancesHome_TbHHazineSafarTransfer", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFi_AppliancesHome_TbHHazineSafarTransfer)
            Me.columndtEjra_TbHHazineSafarTransfer = New Global.System.Data.DataColumn("dtEjra_TbHHazineSafarTransfer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndtEjra_TbHHazineSafarTransfer)
            Me.columnSn_Form_TbHHazineSafarTransfer = New Global.System.Data.DataColumn("Sn_Form_TbHHazineSafarTransfer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSn_Form_TbHHazineSafarTransfer)
            Me.columnDt_Form_TbHHazineSafarTransfer = New Global.System.Data.DataColumn("Dt_Form_TbHHazineSafarTransfer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDt_Form_TbHHazineSafarTransfer)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnFamily = New Global.System.Data.DataColumn("Family", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFamily)
            Me.columnCode = New Global.System.Data.DataColumn("Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCode)
            Me.columnNFather = New Global.System.Data.DataColumn("NFather", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNFather)
            Me.columnCmeli = New Global.System.Data.DataColumn("Cmeli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCmeli)
            Me.columnShSh = New Global.System.Data.DataColumn("ShSh", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShSh)
            Me.columnSumAll = New Global.System.Data.DataColumn("SumAll", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumAll)
            Me.columnNoskhe = New Global.System.Data.DataColumn("Noskhe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoskhe)
            Me.columnSumAll_H = New Global.System.Data.DataColumn("SumAll_H", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumAll_H)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTbHHazineSafarTransferRow() As TbHHazineSafarTransferRow
            Return CType(Me.NewRow,TbHHazineSafarTransferRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TbHHazineSafarTransferRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TbHHazineSafarTransferRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TbHHazineSafarTransferRowChangedEvent) Is Nothing) Then
                RaiseEvent TbHHazineSafarTransferRowChanged(Me, New TbHHazineSafarTransferRowChangeEvent(CType(e.Row,TbHHazineSafarTransferRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TbHHazineSafarTransferRowChangingEvent) Is Nothing) Then
                RaiseEvent TbHHazineSafarTransferRowChanging(Me, New TbHHazineSafarTransferRowChangeEvent(CType(e.Row,TbHHazineSafarTransferRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TbHHazineSafarTransferRowDeletedEvent) Is Nothing) Then
                RaiseEvent TbHHazineSafarTransferRowDeleted(Me, New TbHHazineSafarTransferRowChangeEvent(CType(e.Row,TbHHazineSafarTransferRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TbHHazineSafarTransferRowDeletingEvent) Is Nothing) Then
                RaiseEvent TbHHazineSafarTransferRowDeleting(Me, New TbHHazineSafarTransferRowChangeEvent(CType(e.Row,TbHHazineSafarTransferRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTbHHazineSafarTransferRow(ByVal row As TbHHazineSafarTransferRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DsFormHazineSafar = New DsFormHazineSafar()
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
            attribute2.FixedValue = "TbHHazineSafarTransferDataTable"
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
                            
                            Do While ((s1.Position <> s1.Length) _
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
    Public Class TbHHazineSafarTransferRow
        Inherits Global.System.Data.DataRow
        
        Private tableTbHHazineSafarTransfer As TbHHazineSafarTransferDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTbHHazineSafarTransfer = CType(Me.Table,TbHHazineSafarTransferDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbHHazineSafarTransfer() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTbHHazineSafarTransfer.ID_TbHHazineSafarTransferColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbHHazineSafarTransfer' in table 'TbHHazineSafarTransfe"& _ 
                            "r' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHHazineSafarTransfer.ID_TbHHazineSafarTransferColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbPrs() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHHazineSafarTransfer.ID_TbPrsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbPrs' in table 'TbHHazineSafarTransfer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHHazineSafarTransfer.ID_TbPrsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_Mantaghe_TbHHazineSafarTransfer() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHHazineSafarTransfer.ID_Mantaghe_TbHHazineSafarTransferColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_Mantaghe_TbHHazineSafarTransfer' in table 'TbHHazineSafarT"& _ 
                            "ransfer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHHazineSafarTransfer.ID_Mantaghe_TbHHazineSafarTransferColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TahtTakafol_TbHHazineSafarTransfer() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTbHHazineSafarTransfer.TahtTakafol_TbHHazineSafarTransferColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TahtTakafol_TbHHazineSafarTransfer' in table 'TbHHazineSafarTr"& _ 
                            "ansfer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHHazineSafarTransfer.TahtTakafol_TbHHazineSafarTransferColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NameDestation_TbHHazineSafarTransfer() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHHazineSafarTransfer.NameDestation_TbHHazineSafarTransferColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NameDestation_TbHHazineSafarTransfer' in table 'TbHHazineSafa"& _ 
                            "rTransfer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHHazineSafarTransfer.NameDestation_TbHHazineSafarTransferColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Distance_TbHHazineSafarTransfer() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTbHHazineSafarTransfer.Distance_TbHHazineSafarTransferColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Distance_TbHHazineSafarTransfer' in table 'TbHHazineSafarTran"& _ 
                            "sfer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHHazineSafarTransfer.Distance_TbHHazineSafarTransferColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumHokm_TbHHazineSafarTransfer() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTbHHazineSafarTransfer.SumHokm_TbHHazineSafarTransferColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumHokm_TbHHazineSafarTransfer' in table 'TbHHazineSafarTransf"& _ 
                            "er' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHHazineSafarTransfer.SumHokm_TbHHazineSafarTransferColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTbHHazineSafarTransfer.SumHokmOk_By_Ghavanin_TbHHazineSafarTransferColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer' in table 'TbHHazin"& _ 
                            "eSafarTransfer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHHazineSafarTransfer.SumHokmOk_By_Ghavanin_TbHHazineSafarTransferColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTbHHazineSafarTransfer.SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransferColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer' in table '"& _ 
                            "TbHHazineSafarTransfer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHHazineSafarTransfer.SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransferColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumHokmOk_By_Misarel_TbHHazineSafarTransfer() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTbHHazineSafarTransfer.SumHokmOk_By_Misarel_TbHHazineSafarTransferColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumHokmOk_By_Misarel_TbHHazineSafarTransfer' in table 'TbHHazin"& _ 
                            "eSafarTransfer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHHazineSafarTransfer.SumHokmOk_By_Misarel_TbHHazineSafarTransferColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fi_Safar_TbHHazineSafarTransfer() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTbHHazineSafarTransfer.Fi_Safar_TbHHazineSafarTransferColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fi_Safar_TbHHazineSafarTransfer' in table 'TbHHazineSafarTrans"& _ 
                            "fer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHHazineSafarTransfer.Fi_Safar_TbHHazineSafarTransferColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fi_AppliancesHome_TbHHazineSafarTransfer() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTbHHazineSafarTransfer.Fi_AppliancesHome_TbHHazineSafarTransferColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fi_AppliancesHome_TbHHazineSafarTransfer' in table 'TbHHazineSafa"& _ 
                            "rTransfer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHHazineSafarTransfer.Fi_AppliancesHome_TbHHazineSafarTransferColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dtEjra_TbHHazineSafarTransfer() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHHazineSafarTransfer.dtEjra_TbHHazineSafarTransferColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dtEjra_TbHHazineSafarTransfer' in table 'TbHHazineSafarTransfe"& _ 
                            "r' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHHazineSafarTransfer.dtEjra_TbHHazineSafarTransferColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sn_Form_TbHHazineSafarTransfer() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHHazineSafarTransfer.Sn_Form_TbHHazineSafarTransferColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sn_Form_TbHHazineSafarTransfer' in table 'TbHHazineSafarTransf"& _ 
                            "er' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHHazineSafarTransfer.Sn_Form_TbHHazineSafarTransferColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dt_Form_TbHHazineSafarTransfer() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHHazineSafarTransfer.Dt_Form_TbHHazineSafarTransferColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dt_Form_TbHHazineSafarTransfer' in table 'TbHHazineSafarTransf"& _ 
                            "er' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHHazineSafarTransfer.Dt_Form_TbHHazineSafarTransferColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHHazineSafarTransfer.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'TbHHazineSafarTransfer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHHazineSafarTransfer.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Family() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHHazineSafarTransfer.FamilyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Family' in table 'TbHHazineSafarTransfer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHHazineSafarTransfer.FamilyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Code() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHHazineSafarTransfer.CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Code' in table 'TbHHazineSafarTransfer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHHazineSafarTransfer.CodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NFather() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHHazineSafarTransfer.NFatherColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NFather' in table 'TbHHazineSafarTransfer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHHazineSafarTransfer.NFatherColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cmeli() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHHazineSafarTransfer.CmeliColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cmeli' in table 'TbHHazineSafarTransfer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHHazineSafarTransfer.CmeliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShSh() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHHazineSafarTransfer.ShShColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShSh' in table 'TbHHazineSafarTransfer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHHazineSafarTransfer.ShShColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumAll() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTbHHazineSafarTransfer.SumAllColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumAll' in table 'TbHHazineSafarTransfer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHHazineSafarTransfer.SumAllColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Noskhe() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHHazineSafarTransfer.NoskheColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Noskhe' in table 'TbHHazineSafarTransfer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHHazineSafarTransfer.NoskheColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumAll_H() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHHazineSafarTransfer.SumAll_HColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumAll_H' in table 'TbHHazineSafarTransfer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHHazineSafarTransfer.SumAll_HColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbHHazineSafarTransferNull() As Boolean
            Return Me.IsNull(Me.tableTbHHazineSafarTransfer.ID_TbHHazineSafarTransferColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbHHazineSafarTransferNull()
            Me(Me.tableTbHHazineSafarTransfer.ID_TbHHazineSafarTransferColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbPrsNull() As Boolean
            Return Me.IsNull(Me.tableTbHHazineSafarTransfer.ID_TbPrsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbPrsNull()
            Me(Me.tableTbHHazineSafarTransfer.ID_TbPrsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_Mantaghe_TbHHazineSafarTransferNull() As Boolean
            Return Me.IsNull(Me.tableTbHHazineSafarTransfer.ID_Mantaghe_TbHHazineSafarTransferColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_Mantaghe_TbHHazineSafarTransferNull()
            Me(Me.tableTbHHazineSafarTransfer.ID_Mantaghe_TbHHazineSafarTransferColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTahtTakafol_TbHHazineSafarTransferNull() As Boolean
            Return Me.IsNull(Me.tableTbHHazineSafarTransfer.TahtTakafol_TbHHazineSafarTransferColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTahtTakafol_TbHHazineSafarTransferNull()
            Me(Me.tableTbHHazineSafarTransfer.TahtTakafol_TbHHazineSafarTransferColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameDestation_TbHHazineSafarTransferNull() As Boolean
            Return Me.IsNull(Me.tableTbHHazineSafarTransfer.NameDestation_TbHHazineSafarTransferColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameDestation_TbHHazineSafarTransferNull()
            Me(Me.tableTbHHazineSafarTransfer.NameDestation_TbHHazineSafarTransferColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDistance_TbHHazineSafarTransferNull() As Boolean
            Return Me.IsNull(Me.tableTbHHazineSafarTransfer.Distance_TbHHazineSafarTransferColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDistance_TbHHazineSafarTransferNull()
            Me(Me.tableTbHHazineSafarTransfer.Distance_TbHHazineSafarTransferColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumHokm_TbHHazineSafarTransferNull() As Boolean
            Return Me.IsNull(Me.tableTbHHazineSafarTransfer.SumHokm_TbHHazineSafarTransferColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumHokm_TbHHazineSafarTransferNull()
            Me(Me.tableTbHHazineSafarTransfer.SumHokm_TbHHazineSafarTransferColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumHokmOk_By_Ghavanin_TbHHazineSafarTransferNull() As Boolean
            Return Me.IsNull(Me.tableTbHHazineSafarTransfer.SumHokmOk_By_Ghavanin_TbHHazineSafarTransferColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumHokmOk_By_Ghavanin_TbHHazineSafarTransferNull()
            Me(Me.tableTbHHazineSafarTransfer.SumHokmOk_By_Ghavanin_TbHHazineSafarTransferColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumHokmOk_By_OptionsSoftware_TbHHazineSafarTransferNull() As Boolean
            Return Me.IsNull(Me.tableTbHHazineSafarTransfer.SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransferColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumHokmOk_By_OptionsSoftware_TbHHazineSafarTransferNull()
            Me(Me.tableTbHHazineSafarTransfer.SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransferColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumHokmOk_By_Misarel_TbHHazineSafarTransferNull() As Boolean
            Return Me.IsNull(Me.tableTbHHazineSafarTransfer.SumHokmOk_By_Misarel_TbHHazineSafarTransferColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumHokmOk_By_Misarel_TbHHazineSafarTransferNull()
            Me(Me.tableTbHHazineSafarTransfer.SumHokmOk_By_Misarel_TbHHazineSafarTransferColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFi_Safar_TbHHazineSafarTransferNull() As Boolean
            Return Me.IsNull(Me.tableTbHHazineSafarTransfer.Fi_Safar_TbHHazineSafarTransferColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFi_Safar_TbHHazineSafarTransferNull()
            Me(Me.tableTbHHazineSafarTransfer.Fi_Safar_TbHHazineSafarTransferColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFi_AppliancesHome_TbHHazineSafarTransferNull() As Boolean
            Return Me.IsNull(Me.tableTbHHazineSafarTransfer.Fi_AppliancesHome_TbHHazineSafarTransferColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFi_AppliancesHome_TbHHazineSafarTransferNull()
            Me(Me.tableTbHHazineSafarTransfer.Fi_AppliancesHome_TbHHazineSafarTransferColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdtEjra_TbHHazineSafarTransferNull() As Boolean
            Return Me.IsNull(Me.tableTbHHazineSafarTransfer.dtEjra_TbHHazineSafarTransferColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdtEjra_TbHHazineSafarTransferNull()
            Me(Me.tableTbHHazineSafarTransfer.dtEjra_TbHHazineSafarTransferColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSn_Form_TbHHazineSafarTransferNull() As Boolean
            Return Me.IsNull(Me.tableTbHHazineSafarTransfer.Sn_Form_TbHHazineSafarTransferColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSn_Form_TbHHazineSafarTransferNull()
            Me(Me.tableTbHHazineSafarTransfer.Sn_Form_TbHHazineSafarTransferColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDt_Form_TbHHazineSafarTransferNull() As Boolean
            Return Me.IsNull(Me.tableTbHHazineSafarTransfer.Dt_Form_TbHHazineSafarTransferColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDt_Form_TbHHazineSafarTransferNull()
            Me(Me.tableTbHHazineSafarTransfer.Dt_Form_TbHHazineSafarTransferColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableTbHHazineSafarTransfer.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableTbHHazineSafarTransfer.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFamilyNull() As Boolean
            Return Me.IsNull(Me.tableTbHHazineSafarTransfer.FamilyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFamilyNull()
            Me(Me.tableTbHHazineSafarTransfer.FamilyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodeNull() As Boolean
            Return Me.IsNull(Me.tableTbHHazineSafarTransfer.CodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodeNull()
            Me(Me.tableTbHHazineSafarTransfer.CodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNFatherNull() As Boolean
            Return Me.IsNull(Me.tableTbHHazineSafarTransfer.NFatherColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNFatherNull()
            Me(Me.tableTbHHazineSafarTransfer.NFatherColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCmeliNull() As Boolean
            Return Me.IsNull(Me.tableTbHHazineSafarTransfer.CmeliColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCmeliNull()
            Me(Me.tableTbHHazineSafarTransfer.CmeliColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShShNull() As Boolean
            Return Me.IsNull(Me.tableTbHHazineSafarTransfer.ShShColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShShNull()
            Me(Me.tableTbHHazineSafarTransfer.ShShColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumAllNull() As Boolean
            Return Me.IsNull(Me.tableTbHHazineSafarTransfer.SumAllColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumAllNull()
            Me(Me.tableTbHHazineSafarTransfer.SumAllColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoskheNull() As Boolean
            Return Me.IsNull(Me.tableTbHHazineSafarTransfer.NoskheColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoskheNull()
            Me(Me.tableTbHHazineSafarTransfer.NoskheColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumAll_HNull() As Boolean
            Return Me.IsNull(Me.tableTbHHazineSafarTransfer.SumAll_HColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumAll_HNull()
            Me(Me.tableTbHHazineSafarTransfer.SumAll_HColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TbHHazineSafarTransferRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TbHHazineSafarTransferRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TbHHazineSafarTransferRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As TbHHazineSafarTransferRow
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
