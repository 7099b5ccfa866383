'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DS_BedehiKosor_Janbazan"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class DS_BedehiKosor_Janbazan
    Inherits Global.System.Data.DataSet
    
    Private tableTb_BedehiKosor_Janbazan As Tb_BedehiKosor_JanbazanDataTable
    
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
            If (Not (ds.Tables("Tb_BedehiKosor_Janbazan")) Is Nothing) Then
                MyBase.Tables.Add(New Tb_BedehiKosor_JanbazanDataTable(ds.Tables("Tb_BedehiKosor_Janbazan")))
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
    Public ReadOnly Property Tb_BedehiKosor_Janbazan() As Tb_BedehiKosor_JanbazanDataTable
        Get
            Return Me.tableTb_BedehiKosor_Janbazan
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
        Dim cln As DS_BedehiKosor_Janbazan = CType(MyBase.Clone,DS_BedehiKosor_Janbazan)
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
            If (Not (ds.Tables("Tb_BedehiKosor_Janbazan")) Is Nothing) Then
                MyBase.Tables.Add(New Tb_BedehiKosor_JanbazanDataTable(ds.Tables("Tb_BedehiKosor_Janbazan")))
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
        Me.tableTb_BedehiKosor_Janbazan = CType(MyBase.Tables("Tb_BedehiKosor_Janbazan"),Tb_BedehiKosor_JanbazanDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTb_BedehiKosor_Janbazan) Is Nothing) Then
                Me.tableTb_BedehiKosor_Janbazan.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DS_BedehiKosor_Janbazan"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DS_BedehiKosor_Janbazan.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableTb_BedehiKosor_Janbazan = New Tb_BedehiKosor_JanbazanDataTable
        MyBase.Tables.Add(Me.tableTb_BedehiKosor_Janbazan)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTb_BedehiKosor_Janbazan() As Boolean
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
        Dim ds As DS_BedehiKosor_Janbazan = New DS_BedehiKosor_Janbazan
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
    
    Public Delegate Sub Tb_BedehiKosor_JanbazanRowChangeEventHandler(ByVal sender As Object, ByVal e As Tb_BedehiKosor_JanbazanRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class Tb_BedehiKosor_JanbazanDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID_TbHBedehiKosor As Global.System.Data.DataColumn
        
        Private columnID_TBPrs As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnFamily As Global.System.Data.DataColumn
        
        Private columnCode As Global.System.Data.DataColumn
        
        Private columnNFather As Global.System.Data.DataColumn
        
        Private columnCMeli As Global.System.Data.DataColumn
        
        Private columnShMostakhdem As Global.System.Data.DataColumn
        
        Private columnShSh As Global.System.Data.DataColumn
        
        Private columnMSodor As Global.System.Data.DataColumn
        
        Private columnDtBorn As Global.System.Data.DataColumn
        
        Private columnMBorn As Global.System.Data.DataColumn
        
        Private columnTypeEstekhdam As Global.System.Data.DataColumn
        
        Private columnSal_Erfaghi As Global.System.Data.DataColumn
        
        Private columnMah_Erfaghi As Global.System.Data.DataColumn
        
        Private columnRoz_Erfaghi As Global.System.Data.DataColumn
        
        Private columnSal As Global.System.Data.DataColumn
        
        Private columnMah As Global.System.Data.DataColumn
        
        Private columnRoz As Global.System.Data.DataColumn
        
        Private columnSal_Sum As Global.System.Data.DataColumn
        
        Private columnMah_Sum As Global.System.Data.DataColumn
        
        Private columnRoz_Sum As Global.System.Data.DataColumn
        
        Private columnMabna_For_BedehiKosor As Global.System.Data.DataColumn
        
        Private columnBedhi_For_BedehiKosor As Global.System.Data.DataColumn
        
        Private columnAverageHoghogh_Last_Tow_Year As Global.System.Data.DataColumn
        
        Private columnBedehi_For_Hoghogh As Global.System.Data.DataColumn
        
        Private columnSn_HBedehiKosor As Global.System.Data.DataColumn
        
        Private columnDt_HBedehiKosor As Global.System.Data.DataColumn
        
        Private columnDtSodor_HBedehiKosor As Global.System.Data.DataColumn
        
        Private columnNoskhe As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Tb_BedehiKosor_Janbazan"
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
        Public ReadOnly Property ID_TBPrsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_TBPrs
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
        Public ReadOnly Property CMeliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCMeli
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShMostakhdemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShMostakhdem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShShColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShSh
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MSodorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMSodor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtBornColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDtBorn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MBornColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMBorn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TypeEstekhdamColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTypeEstekhdam
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sal_ErfaghiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSal_Erfaghi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mah_ErfaghiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMah_Erfaghi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Roz_ErfaghiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRoz_Erfaghi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MahColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMah
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RozColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRoz
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sal_SumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSal_Sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mah_SumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMah_Sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Roz_SumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRoz_Sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mabna_For_BedehiKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMabna_For_BedehiKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Bedhi_For_BedehiKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBedhi_For_BedehiKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AverageHoghogh_Last_Tow_YearColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAverageHoghogh_Last_Tow_Year
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Bedehi_For_HoghoghColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBedehi_For_Hoghogh
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sn_HBedehiKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSn_HBedehiKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dt_HBedehiKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDt_HBedehiKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtSodor_HBedehiKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDtSodor_HBedehiKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NoskheColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNoskhe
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Tb_BedehiKosor_JanbazanRow
            Get
                Return CType(Me.Rows(index),Tb_BedehiKosor_JanbazanRow)
            End Get
        End Property
        
        Public Event Tb_BedehiKosor_JanbazanRowChanging As Tb_BedehiKosor_JanbazanRowChangeEventHandler
        
        Public Event Tb_BedehiKosor_JanbazanRowChanged As Tb_BedehiKosor_JanbazanRowChangeEventHandler
        
        Public Event Tb_BedehiKosor_JanbazanRowDeleting As Tb_BedehiKosor_JanbazanRowChangeEventHandler
        
        Public Event Tb_BedehiKosor_JanbazanRowDeleted As Tb_BedehiKosor_JanbazanRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTb_BedehiKosor_JanbazanRow(ByVal row As Tb_BedehiKosor_JanbazanRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTb_BedehiKosor_JanbazanRow( _
                    ByVal ID_TbHBedehiKosor As String,  _
                    ByVal ID_TBPrs As String,  _
                    ByVal Name As String,  _
                    ByVal Family As String,  _
                    ByVal Code As String,  _
                    ByVal NFather As String,  _
                    ByVal CMeli As String,  _
                    ByVal ShMostakhdem As String,  _
                    ByVal ShSh As String,  _
                    ByVal MSodor As String,  _
                    ByVal DtBorn As String,  _
                    ByVal MBorn As String,  _
                    ByVal TypeEstekhdam As String,  _
                    ByVal Sal_Erfaghi As String,  _
                    ByVal Mah_Erfaghi As String,  _
                    ByVal Roz_Erfaghi As String,  _
                    ByVal Sal As String,  _
                    ByVal Mah As String,  _
                    ByVal Roz As String,  _
                    ByVal Sal_Sum As String,  _
                    ByVal Mah_Sum As String,  _
                    ByVal Roz_Sum As String,  _
                    ByVal Mabna_For_BedehiKosor As Long,  _
                    ByVal Bedhi_For_BedehiKosor As Long,  _
                    ByVal AverageHoghogh_Last_Tow_Year As Long,  _
                    ByVal Bedehi_For_Hoghogh As Long,  _
                    ByVal Sn_HBedehiKosor As String,  _
                    ByVal Dt_HBedehiKosor As String,  _
                    ByVal DtSodor_HBedehiKosor As String,  _
                    ByVal Noskhe As String) As Tb_BedehiKosor_JanbazanRow
            Dim rowTb_BedehiKosor_JanbazanRow As Tb_BedehiKosor_JanbazanRow = CType(Me.NewRow,Tb_BedehiKosor_JanbazanRow)
            Dim columnValuesArray() As Object = New Object() {ID_TbHBedehiKosor, ID_TBPrs, Name, Family, Code, NFather, CMeli, ShMostakhdem, ShSh, MSodor, DtBorn, MBorn, TypeEstekhdam, Sal_Erfaghi, Mah_Erfaghi, Roz_Erfaghi, Sal, Mah, Roz, Sal_Sum, Mah_Sum, Roz_Sum, Mabna_For_BedehiKosor, Bedhi_For_BedehiKosor, AverageHoghogh_Last_Tow_Year, Bedehi_For_Hoghogh, Sn_HBedehiKosor, Dt_HBedehiKosor, DtSodor_HBedehiKosor, Noskhe}
            rowTb_BedehiKosor_JanbazanRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTb_BedehiKosor_JanbazanRow)
            Return rowTb_BedehiKosor_JanbazanRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Tb_BedehiKosor_JanbazanDataTable = CType(MyBase.Clone,Tb_BedehiKosor_JanbazanDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Tb_BedehiKosor_JanbazanDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID_TbHBedehiKosor = MyBase.Columns("ID_TbHBedehiKosor")
            Me.columnID_TBPrs = MyBase.Columns("ID_TBPrs")
            Me.columnName = MyBase.Columns("Name")
            Me.columnFamily = MyBase.Columns("Family")
            Me.columnCode = MyBase.Columns("Code")
            Me.columnNFather = MyBase.Columns("NFather")
            Me.columnCMeli = MyBase.Columns("CMeli")
            Me.columnShMostakhdem = MyBase.Columns("ShMostakhdem")
            Me.columnShSh = MyBase.Columns("ShSh")
            Me.columnMSodor = MyBase.Columns("MSodor")
            Me.columnDtBorn = MyBase.Columns("DtBorn")
            Me.columnMBorn = MyBase.Columns("MBorn")
            Me.columnTypeEstekhdam = MyBase.Columns("TypeEstekhdam")
            Me.columnSal_Erfaghi = MyBase.Columns("Sal_Erfaghi")
            Me.columnMah_Erfaghi = MyBase.Columns("Mah_Erfaghi")
            Me.columnRoz_Erfaghi = MyBase.Columns("Roz_Erfaghi")
            Me.columnSal = MyBase.Columns("Sal")
            Me.columnMah = MyBase.Columns("Mah")
            Me.columnRoz = MyBase.Columns("Roz")
            Me.columnSal_Sum = MyBase.Columns("Sal_Sum")
            Me.columnMah_Sum = MyBase.Columns("Mah_Sum")
            Me.columnRoz_Sum = MyBase.Columns("Roz_Sum")
            Me.columnMabna_For_BedehiKosor = MyBase.Columns("Mabna_For_BedehiKosor")
            Me.columnBedhi_For_BedehiKosor = MyBase.Columns("Bedhi_For_BedehiKosor")
            Me.columnAverageHoghogh_Last_Tow_Year = MyBase.Columns("AverageHoghogh_Last_Tow_Year")
            Me.columnBedehi_For_Hoghogh = MyBase.Columns("Bedehi_For_Hoghogh")
            Me.columnSn_HBedehiKosor = MyBase.Columns("Sn_HBedehiKosor")
            Me.columnDt_HBedehiKosor = MyBase.Columns("Dt_HBedehiKosor")
            Me.columnDtSodor_HBedehiKosor = MyBase.Columns("DtSodor_HBedehiKosor")
            Me.columnNoskhe = MyBase.Columns("Noskhe")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID_TbHBedehiKosor = New Global.System.Data.DataColumn("ID_TbHBedehiKosor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_TbHBedehiKosor)
            Me.columnID_TBPrs = New Global.System.Data.DataColumn("ID_TBPrs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_TBPrs)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnFamily = New Global.System.Data.DataColumn("Family", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFamily)
            Me.columnCode = New Global.System.Data.DataColumn("Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCode)
            Me.columnNFather = New Global.System.Data.DataColumn("NFather", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNFather)
            Me.columnCMeli = New Global.System.Data.DataColumn("CMeli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCMeli)
            Me.columnShMostakhdem = New Global.System.Data.DataColumn("ShMostakhdem", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShMostakhdem)
            Me.columnShSh = New Global.System.Data.DataColumn("ShSh", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShSh)
            Me.columnMSodor = New Global.System.Data.DataColumn("MSodor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMSodor)
            Me.columnDtBorn = New Global.System.Data.DataColumn("DtBorn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDtBorn)
            Me.columnMBorn = New Global.System.Data.DataColumn("MBorn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMBorn)
            Me.columnTypeEstekhdam = New Global.System.Data.DataColumn("TypeEstekhdam", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTypeEstekhdam)
            Me.columnSal_Erfaghi = New Global.System.Data.DataColumn("Sal_Erfaghi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSal_Erfaghi)
            Me.columnMah_Erfaghi = New Global.System.Data.DataColumn("Mah_Erfaghi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMah_Erfaghi)
            Me.columnRoz_Erfaghi = New Global.System.Data.DataColumn("Roz_Erfaghi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRoz_Erfaghi)
            Me.columnSal = New Global.System.Data.DataColumn("Sal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSal)
            Me.columnMah = New Global.System.Data.DataColumn("Mah", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMah)
            Me.columnRoz = New Global.System.Data.DataColumn("Roz", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRoz)
            Me.columnSal_Sum = New Global.System.Data.DataColumn("Sal_Sum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSal_Sum)
            Me.columnMah_Sum = New Global.System.Data.DataColumn("Mah_Sum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMah_Sum)
            Me.columnRoz_Sum = New Global.System.Data.DataColumn("Roz_Sum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRoz_Sum)
            Me.columnMabna_For_BedehiKosor = New Global.System.Data.DataColumn("Mabna_For_BedehiKosor", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMabna_For_BedehiKosor)
            Me.columnBedhi_For_BedehiKosor = New Global.System.Data.DataColumn("Bedhi_For_BedehiKosor", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBedhi_For_BedehiKosor)
            Me.columnAverageHoghogh_Last_Tow_Year = New Global.System.Data.DataColumn("AverageHoghogh_Last_Tow_Year", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAverageHoghogh_Last_Tow_Year)
            Me.columnBedehi_For_Hoghogh = New Global.System.Data.DataColumn("Bedehi_For_Hoghogh", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBedehi_For_Hoghogh)
            Me.columnSn_HBedehiKosor = New Global.System.Data.DataColumn("Sn_HBedehiKosor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSn_HBedehiKosor)
            Me.columnDt_HBedehiKosor = New Global.System.Data.DataColumn("Dt_HBedehiKosor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDt_HBedehiKosor)
            Me.columnDtSodor_HBedehiKosor = New Global.System.Data.DataColumn("DtSodor_HBedehiKosor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDtSodor_HBedehiKosor)
            Me.columnNoskhe = New Global.System.Data.DataColumn("Noskhe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoskhe)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTb_BedehiKosor_JanbazanRow() As Tb_BedehiKosor_JanbazanRow
            Return CType(Me.NewRow,Tb_BedehiKosor_JanbazanRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Tb_BedehiKosor_JanbazanRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Tb_BedehiKosor_JanbazanRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Tb_BedehiKosor_JanbazanRowChangedEvent) Is Nothing) Then
                RaiseEvent Tb_BedehiKosor_JanbazanRowChanged(Me, New Tb_BedehiKosor_JanbazanRowChangeEvent(CType(e.Row,Tb_BedehiKosor_JanbazanRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Tb_BedehiKosor_JanbazanRowChangingEvent) Is Nothing) Then
                RaiseEvent Tb_BedehiKosor_JanbazanRowChanging(Me, New Tb_BedehiKosor_JanbazanRowChangeEvent(CType(e.Row,Tb_BedehiKosor_JanbazanRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Tb_BedehiKosor_JanbazanRowDeletedEvent) Is Nothing) Then
                RaiseEvent Tb_BedehiKosor_JanbazanRowDeleted(Me, New Tb_BedehiKosor_JanbazanRowChangeEvent(CType(e.Row,Tb_BedehiKosor_JanbazanRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Tb_BedehiKosor_JanbazanRowDeletingEvent) Is Nothing) Then
                RaiseEvent Tb_BedehiKosor_JanbazanRowDeleting(Me, New Tb_BedehiKosor_JanbazanRowChangeEvent(CType(e.Row,Tb_BedehiKosor_JanbazanRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTb_BedehiKosor_JanbazanRow(ByVal row As Tb_BedehiKosor_JanbazanRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DS_BedehiKosor_Janbazan = New DS_BedehiKosor_Janbazan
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
            attribute2.FixedValue = "Tb_BedehiKosor_JanbazanDataTable"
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
    Public Class Tb_BedehiKosor_JanbazanRow
        Inherits Global.System.Data.DataRow
        
        Private tableTb_BedehiKosor_Janbazan As Tb_BedehiKosor_JanbazanDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTb_BedehiKosor_Janbazan = CType(Me.Table,Tb_BedehiKosor_JanbazanDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbHBedehiKosor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTb_BedehiKosor_Janbazan.ID_TbHBedehiKosorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbHBedehiKosor' in table 'Tb_BedehiKosor_Janbazan' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableTb_BedehiKosor_Janbazan.ID_TbHBedehiKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TBPrs() As String
            Get
                Try 
                    Return CType(Me(Me.tableTb_BedehiKosor_Janbazan.ID_TBPrsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TBPrs' in table 'Tb_BedehiKosor_Janbazan' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTb_BedehiKosor_Janbazan.ID_TBPrsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableTb_BedehiKosor_Janbazan.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'Tb_BedehiKosor_Janbazan' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTb_BedehiKosor_Janbazan.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Family() As String
            Get
                Try 
                    Return CType(Me(Me.tableTb_BedehiKosor_Janbazan.FamilyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Family' in table 'Tb_BedehiKosor_Janbazan' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTb_BedehiKosor_Janbazan.FamilyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Code() As String
            Get
                Try 
                    Return CType(Me(Me.tableTb_BedehiKosor_Janbazan.CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Code' in table 'Tb_BedehiKosor_Janbazan' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTb_BedehiKosor_Janbazan.CodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NFather() As String
            Get
                Try 
                    Return CType(Me(Me.tableTb_BedehiKosor_Janbazan.NFatherColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NFather' in table 'Tb_BedehiKosor_Janbazan' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTb_BedehiKosor_Janbazan.NFatherColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CMeli() As String
            Get
                Try 
                    Return CType(Me(Me.tableTb_BedehiKosor_Janbazan.CMeliColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CMeli' in table 'Tb_BedehiKosor_Janbazan' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTb_BedehiKosor_Janbazan.CMeliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShMostakhdem() As String
            Get
                Try 
                    Return CType(Me(Me.tableTb_BedehiKosor_Janbazan.ShMostakhdemColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShMostakhdem' in table 'Tb_BedehiKosor_Janbazan' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTb_BedehiKosor_Janbazan.ShMostakhdemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShSh() As String
            Get
                Try 
                    Return CType(Me(Me.tableTb_BedehiKosor_Janbazan.ShShColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShSh' in table 'Tb_BedehiKosor_Janbazan' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTb_BedehiKosor_Janbazan.ShShColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MSodor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTb_BedehiKosor_Janbazan.MSodorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MSodor' in table 'Tb_BedehiKosor_Janbazan' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTb_BedehiKosor_Janbazan.MSodorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtBorn() As String
            Get
                Try 
                    Return CType(Me(Me.tableTb_BedehiKosor_Janbazan.DtBornColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtBorn' in table 'Tb_BedehiKosor_Janbazan' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTb_BedehiKosor_Janbazan.DtBornColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MBorn() As String
            Get
                Try 
                    Return CType(Me(Me.tableTb_BedehiKosor_Janbazan.MBornColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MBorn' in table 'Tb_BedehiKosor_Janbazan' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTb_BedehiKosor_Janbazan.MBornColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TypeEstekhdam() As String
            Get
                Try 
                    Return CType(Me(Me.tableTb_BedehiKosor_Janbazan.TypeEstekhdamColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TypeEstekhdam' in table 'Tb_BedehiKosor_Janbazan' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableTb_BedehiKosor_Janbazan.TypeEstekhdamColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sal_Erfaghi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTb_BedehiKosor_Janbazan.Sal_ErfaghiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sal_Erfaghi' in table 'Tb_BedehiKosor_Janbazan' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTb_BedehiKosor_Janbazan.Sal_ErfaghiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mah_Erfaghi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTb_BedehiKosor_Janbazan.Mah_ErfaghiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mah_Erfaghi' in table 'Tb_BedehiKosor_Janbazan' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTb_BedehiKosor_Janbazan.Mah_ErfaghiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Roz_Erfaghi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTb_BedehiKosor_Janbazan.Roz_ErfaghiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Roz_Erfaghi' in table 'Tb_BedehiKosor_Janbazan' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTb_BedehiKosor_Janbazan.Roz_ErfaghiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sal() As String
            Get
                Try 
                    Return CType(Me(Me.tableTb_BedehiKosor_Janbazan.SalColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sal' in table 'Tb_BedehiKosor_Janbazan' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTb_BedehiKosor_Janbazan.SalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mah() As String
            Get
                Try 
                    Return CType(Me(Me.tableTb_BedehiKosor_Janbazan.MahColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mah' in table 'Tb_BedehiKosor_Janbazan' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTb_BedehiKosor_Janbazan.MahColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Roz() As String
            Get
                Try 
                    Return CType(Me(Me.tableTb_BedehiKosor_Janbazan.RozColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Roz' in table 'Tb_BedehiKosor_Janbazan' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTb_BedehiKosor_Janbazan.RozColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sal_Sum() As String
            Get
                Try 
                    Return CType(Me(Me.tableTb_BedehiKosor_Janbazan.Sal_SumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sal_Sum' in table 'Tb_BedehiKosor_Janbazan' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTb_BedehiKosor_Janbazan.Sal_SumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mah_Sum() As String
            Get
                Try 
                    Return CType(Me(Me.tableTb_BedehiKosor_Janbazan.Mah_SumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mah_Sum' in table 'Tb_BedehiKosor_Janbazan' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTb_BedehiKosor_Janbazan.Mah_SumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Roz_Sum() As String
            Get
                Try 
                    Return CType(Me(Me.tableTb_BedehiKosor_Janbazan.Roz_SumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Roz_Sum' in table 'Tb_BedehiKosor_Janbazan' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTb_BedehiKosor_Janbazan.Roz_SumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mabna_For_BedehiKosor() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTb_BedehiKosor_Janbazan.Mabna_For_BedehiKosorColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mabna_For_BedehiKosor' in table 'Tb_BedehiKosor_Janbazan"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTb_BedehiKosor_Janbazan.Mabna_For_BedehiKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Bedhi_For_BedehiKosor() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTb_BedehiKosor_Janbazan.Bedhi_For_BedehiKosorColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Bedhi_For_BedehiKosor' in table 'Tb_BedehiKosor_Janbazan"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTb_BedehiKosor_Janbazan.Bedhi_For_BedehiKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AverageHoghogh_Last_Tow_Year() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTb_BedehiKosor_Janbazan.AverageHoghogh_Last_Tow_YearColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AverageHoghogh_Last_Tow_Year' in table 'Tb_BedehiKosor_Jan"& _ 
                            "bazan' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTb_BedehiKosor_Janbazan.AverageHoghogh_Last_Tow_YearColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Bedehi_For_Hoghogh() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTb_BedehiKosor_Janbazan.Bedehi_For_HoghoghColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Bedehi_For_Hoghogh' in table 'Tb_BedehiKosor_Janbazan' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTb_BedehiKosor_Janbazan.Bedehi_For_HoghoghColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sn_HBedehiKosor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTb_BedehiKosor_Janbazan.Sn_HBedehiKosorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sn_HBedehiKosor' in table 'Tb_BedehiKosor_Janbazan' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTb_BedehiKosor_Janbazan.Sn_HBedehiKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dt_HBedehiKosor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTb_BedehiKosor_Janbazan.Dt_HBedehiKosorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dt_HBedehiKosor' in table 'Tb_BedehiKosor_Janbazan' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTb_BedehiKosor_Janbazan.Dt_HBedehiKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtSodor_HBedehiKosor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTb_BedehiKosor_Janbazan.DtSodor_HBedehiKosorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtSodor_HBedehiKosor' in table 'Tb_BedehiKosor_Janbazan' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTb_BedehiKosor_Janbazan.DtSodor_HBedehiKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Noskhe() As String
            Get
                Try 
                    Return CType(Me(Me.tableTb_BedehiKosor_Janbazan.NoskheColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Noskhe' in table 'Tb_BedehiKosor_Janbazan' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTb_BedehiKosor_Janbazan.NoskheColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbHBedehiKosorNull() As Boolean
            Return Me.IsNull(Me.tableTb_BedehiKosor_Janbazan.ID_TbHBedehiKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbHBedehiKosorNull()
            Me(Me.tableTb_BedehiKosor_Janbazan.ID_TbHBedehiKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TBPrsNull() As Boolean
            Return Me.IsNull(Me.tableTb_BedehiKosor_Janbazan.ID_TBPrsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TBPrsNull()
            Me(Me.tableTb_BedehiKosor_Janbazan.ID_TBPrsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableTb_BedehiKosor_Janbazan.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableTb_BedehiKosor_Janbazan.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFamilyNull() As Boolean
            Return Me.IsNull(Me.tableTb_BedehiKosor_Janbazan.FamilyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFamilyNull()
            Me(Me.tableTb_BedehiKosor_Janbazan.FamilyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodeNull() As Boolean
            Return Me.IsNull(Me.tableTb_BedehiKosor_Janbazan.CodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodeNull()
            Me(Me.tableTb_BedehiKosor_Janbazan.CodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNFatherNull() As Boolean
            Return Me.IsNull(Me.tableTb_BedehiKosor_Janbazan.NFatherColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNFatherNull()
            Me(Me.tableTb_BedehiKosor_Janbazan.NFatherColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCMeliNull() As Boolean
            Return Me.IsNull(Me.tableTb_BedehiKosor_Janbazan.CMeliColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCMeliNull()
            Me(Me.tableTb_BedehiKosor_Janbazan.CMeliColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShMostakhdemNull() As Boolean
            Return Me.IsNull(Me.tableTb_BedehiKosor_Janbazan.ShMostakhdemColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShMostakhdemNull()
            Me(Me.tableTb_BedehiKosor_Janbazan.ShMostakhdemColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShShNull() As Boolean
            Return Me.IsNull(Me.tableTb_BedehiKosor_Janbazan.ShShColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShShNull()
            Me(Me.tableTb_BedehiKosor_Janbazan.ShShColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMSodorNull() As Boolean
            Return Me.IsNull(Me.tableTb_BedehiKosor_Janbazan.MSodorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMSodorNull()
            Me(Me.tableTb_BedehiKosor_Janbazan.MSodorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtBornNull() As Boolean
            Return Me.IsNull(Me.tableTb_BedehiKosor_Janbazan.DtBornColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtBornNull()
            Me(Me.tableTb_BedehiKosor_Janbazan.DtBornColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMBornNull() As Boolean
            Return Me.IsNull(Me.tableTb_BedehiKosor_Janbazan.MBornColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMBornNull()
            Me(Me.tableTb_BedehiKosor_Janbazan.MBornColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeEstekhdamNull() As Boolean
            Return Me.IsNull(Me.tableTb_BedehiKosor_Janbazan.TypeEstekhdamColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeEstekhdamNull()
            Me(Me.tableTb_BedehiKosor_Janbazan.TypeEstekhdamColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSal_ErfaghiNull() As Boolean
            Return Me.IsNull(Me.tableTb_BedehiKosor_Janbazan.Sal_ErfaghiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSal_ErfaghiNull()
            Me(Me.tableTb_BedehiKosor_Janbazan.Sal_ErfaghiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMah_ErfaghiNull() As Boolean
            Return Me.IsNull(Me.tableTb_BedehiKosor_Janbazan.Mah_ErfaghiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMah_ErfaghiNull()
            Me(Me.tableTb_BedehiKosor_Janbazan.Mah_ErfaghiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRoz_ErfaghiNull() As Boolean
            Return Me.IsNull(Me.tableTb_BedehiKosor_Janbazan.Roz_ErfaghiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRoz_ErfaghiNull()
            Me(Me.tableTb_BedehiKosor_Janbazan.Roz_ErfaghiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSalNull() As Boolean
            Return Me.IsNull(Me.tableTb_BedehiKosor_Janbazan.SalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSalNull()
            Me(Me.tableTb_BedehiKosor_Janbazan.SalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMahNull() As Boolean
            Return Me.IsNull(Me.tableTb_BedehiKosor_Janbazan.MahColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMahNull()
            Me(Me.tableTb_BedehiKosor_Janbazan.MahColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRozNull() As Boolean
            Return Me.IsNull(Me.tableTb_BedehiKosor_Janbazan.RozColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRozNull()
            Me(Me.tableTb_BedehiKosor_Janbazan.RozColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSal_SumNull() As Boolean
            Return Me.IsNull(Me.tableTb_BedehiKosor_Janbazan.Sal_SumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSal_SumNull()
            Me(Me.tableTb_BedehiKosor_Janbazan.Sal_SumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMah_SumNull() As Boolean
            Return Me.IsNull(Me.tableTb_BedehiKosor_Janbazan.Mah_SumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMah_SumNull()
            Me(Me.tableTb_BedehiKosor_Janbazan.Mah_SumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRoz_SumNull() As Boolean
            Return Me.IsNull(Me.tableTb_BedehiKosor_Janbazan.Roz_SumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRoz_SumNull()
            Me(Me.tableTb_BedehiKosor_Janbazan.Roz_SumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMabna_For_BedehiKosorNull() As Boolean
            Return Me.IsNull(Me.tableTb_BedehiKosor_Janbazan.Mabna_For_BedehiKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMabna_For_BedehiKosorNull()
            Me(Me.tableTb_BedehiKosor_Janbazan.Mabna_For_BedehiKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBedhi_For_BedehiKosorNull() As Boolean
            Return Me.IsNull(Me.tableTb_BedehiKosor_Janbazan.Bedhi_For_BedehiKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBedhi_For_BedehiKosorNull()
            Me(Me.tableTb_BedehiKosor_Janbazan.Bedhi_For_BedehiKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAverageHoghogh_Last_Tow_YearNull() As Boolean
            Return Me.IsNull(Me.tableTb_BedehiKosor_Janbazan.AverageHoghogh_Last_Tow_YearColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAverageHoghogh_Last_Tow_YearNull()
            Me(Me.tableTb_BedehiKosor_Janbazan.AverageHoghogh_Last_Tow_YearColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBedehi_For_HoghoghNull() As Boolean
            Return Me.IsNull(Me.tableTb_BedehiKosor_Janbazan.Bedehi_For_HoghoghColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBedehi_For_HoghoghNull()
            Me(Me.tableTb_BedehiKosor_Janbazan.Bedehi_For_HoghoghColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSn_HBedehiKosorNull() As Boolean
            Return Me.IsNull(Me.tableTb_BedehiKosor_Janbazan.Sn_HBedehiKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSn_HBedehiKosorNull()
            Me(Me.tableTb_BedehiKosor_Janbazan.Sn_HBedehiKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDt_HBedehiKosorNull() As Boolean
            Return Me.IsNull(Me.tableTb_BedehiKosor_Janbazan.Dt_HBedehiKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDt_HBedehiKosorNull()
            Me(Me.tableTb_BedehiKosor_Janbazan.Dt_HBedehiKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtSodor_HBedehiKosorNull() As Boolean
            Return Me.IsNull(Me.tableTb_BedehiKosor_Janbazan.DtSodor_HBedehiKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtSodor_HBedehiKosorNull()
            Me(Me.tableTb_BedehiKosor_Janbazan.DtSodor_HBedehiKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoskheNull() As Boolean
            Return Me.IsNull(Me.tableTb_BedehiKosor_Janbazan.NoskheColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoskheNull()
            Me(Me.tableTb_BedehiKosor_Janbazan.NoskheColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Tb_BedehiKosor_JanbazanRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Tb_BedehiKosor_JanbazanRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Tb_BedehiKosor_JanbazanRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Tb_BedehiKosor_JanbazanRow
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
