'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DSHPadash"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class DSHPadash
    Inherits Global.System.Data.DataSet
    
    Private tableTbHPadashPaianKhedmatVaZakhireMorkhasi As TbHPadashPaianKhedmatVaZakhireMorkhasiDataTable
    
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
            If (Not (ds.Tables("TbHPadashPaianKhedmatVaZakhireMorkhasi")) Is Nothing) Then
                MyBase.Tables.Add(New TbHPadashPaianKhedmatVaZakhireMorkhasiDataTable(ds.Tables("TbHPadashPaianKhedmatVaZakhireMorkhasi")))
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
    Public ReadOnly Property TbHPadashPaianKhedmatVaZakhireMorkhasi() As TbHPadashPaianKhedmatVaZakhireMorkhasiDataTable
        Get
            Return Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi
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
        Dim cln As DSHPadash = CType(MyBase.Clone,DSHPadash)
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
            If (Not (ds.Tables("TbHPadashPaianKhedmatVaZakhireMorkhasi")) Is Nothing) Then
                MyBase.Tables.Add(New TbHPadashPaianKhedmatVaZakhireMorkhasiDataTable(ds.Tables("TbHPadashPaianKhedmatVaZakhireMorkhasi")))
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
        Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi = CType(MyBase.Tables("TbHPadashPaianKhedmatVaZakhireMorkhasi"),TbHPadashPaianKhedmatVaZakhireMorkhasiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi) Is Nothing) Then
                Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DSHPadash"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSHPadash.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi = New TbHPadashPaianKhedmatVaZakhireMorkhasiDataTable()
        MyBase.Tables.Add(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTbHPadashPaianKhedmatVaZakhireMorkhasi() As Boolean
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
        Dim ds As DSHPadash = New DSHPadash()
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class TbHPadashPaianKhedmatVaZakhireMorkhasiDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID_TbHPadashPaianKhedmatVaZakhireMorkhasi As Global.System.Data.DataColumn
        
        Private columnID_TbPrs As Global.System.Data.DataColumn
        
        Private columnSumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi As Global.System.Data.DataColumn
        
        Private columnSumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi As Global.System.Data.DataColumn
        
        Private columnSumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi As Global.System.Data.DataColumn
        
        Private columnSumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As Global.System.Data.DataColumn
        
        Private columnSumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As Global.System.Data.DataColumn
        
        Private columnSumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As Global.System.Data.DataColumn
        
        Private columnSumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As Global.System.Data.DataColumn
        
        Private columnSumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As Global.System.Data.DataColumn
        
        Private columnSumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As Global.System.Data.DataColumn
        
        Private columnSumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As Global.System.Data.DataColumn
        
        Private columnSumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As Global.System.Data.DataColumn
        
        Private columnSumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As Global.System.Data.DataColumn
        
        Private columnSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi As Global.System.Data.DataColumn
        
        Private columnSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi As Global.System.Data.DataColumn
        
        Private columnSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi As Global.System.Data.DataColumn
        
        Private columnSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi As Global.System.Data.DataColumn
        
        Private columnSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi As Global.System.Data.DataColumn
        
        Private columnSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As Global.System.Data.DataColumn
        
        Private columnSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As Global.System.Data.DataColumn
        
        Private columnSumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi As Global.System.Data.DataColumn
        
        Private columnSumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As Global.System.Data.DataColumn
        
        Private columnSumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As Global.System.Data.DataColumn
        
        Private columnSumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As Global.System.Data.DataColumn
        
        Private columnPadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi As Global.System.Data.DataColumn
        
        Private columnPadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi As Global.System.Data.DataColumn
        
        Private columnPadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi As Global.System.Data.DataColumn
        
        Private columnNbank_TbHPadashPaianKhedmatVaZakhireMorkhasi As Global.System.Data.DataColumn
        
        Private columnShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnFamily As Global.System.Data.DataColumn
        
        Private columnCode As Global.System.Data.DataColumn
        
        Private columnCmeli As Global.System.Data.DataColumn
        
        Private columnShSh As Global.System.Data.DataColumn
        
        Private columnNFather As Global.System.Data.DataColumn
        
        Private columnDtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi As Global.System.Data.DataColumn
        
        Private columnPadashPaianKhedmat_H_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi As Global.System.Data.DataColumn
        
        Private columnPadashMorkhasi_H_TbHPadashPaianKhedmatVaZakhireMorkhasi As Global.System.Data.DataColumn
        
        Private columnNoskhe As Global.System.Data.DataColumn
        
        Private columnMsum As Global.System.Data.DataColumn
        
        Private columnH_Msum As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TbHPadashPaianKhedmatVaZakhireMorkhasi"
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
        Public ReadOnly Property ID_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_TbHPadashPaianKhedmatVaZakhireMorkhasi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_TbPrsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_TbPrs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNbank_TbHPadashPaianKhedmatVaZakhireMorkhasi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi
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
        Public ReadOnly Property NFatherColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNFather
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PadashPaianKhedmat_H_Final_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPadashPaianKhedmat_H_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PadashMorkhasi_H_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPadashMorkhasi_H_TbHPadashPaianKhedmatVaZakhireMorkhasi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NoskheColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNoskhe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MsumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMsum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property H_MsumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnH_Msum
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TbHPadashPaianKhedmatVaZakhireMorkhasiRow
            Get
                Return CType(Me.Rows(index),TbHPadashPaianKhedmatVaZakhireMorkhasiRow)
            End Get
        End Property
        
        Public Event TbHPadashPaianKhedmatVaZakhireMorkhasiRowChanging As TbHPadashPaianKhedmatVaZakhireMorkhasiRowChangeEventHandler
        
        Public Event TbHPadashPaianKhedmatVaZakhireMorkhasiRowChanged As TbHPadashPaianKhedmatVaZakhireMorkhasiRowChangeEventHandler
        
        Public Event TbHPadashPaianKhedmatVaZakhireMorkhasiRowDeleting As TbHPadashPaianKhedmatVaZakhireMorkhasiRowChangeEventHandler
        
        Public Event TbHPadashPaianKhedmatVaZakhireMorkhasiRowDeleted As TbHPadashPaianKhedmatVaZakhireMorkhasiRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTbHPadashPaianKhedmatVaZakhireMorkhasiRow(ByVal row As TbHPadashPaianKhedmatVaZakhireMorkhasiRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTbHPadashPaianKhedmatVaZakhireMorkhasiRow( _
                    ByVal ID_TbHPadashPaianKhedmatVaZakhireMorkhasi As String,  _
                    ByVal ID_TbPrs As String,  _
                    ByVal SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi As String,  _
                    ByVal SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi As String,  _
                    ByVal SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi As String,  _
                    ByVal SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As String,  _
                    ByVal SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As String,  _
                    ByVal SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As String,  _
                    ByVal SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As String,  _
                    ByVal SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As String,  _
                    ByVal SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As String,  _
                    ByVal SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As String,  _
                    ByVal SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As String,  _
                    ByVal SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As String,  _
                    ByVal SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi As String,  _
                    ByVal SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi As String,  _
                    ByVal SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi As String,  _
                    ByVal SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi As String,  _
                    ByVal SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi As String,  _
                    ByVal SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As String,  _
                    ByVal SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As String,  _
                    ByVal SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long,  _
                    ByVal SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As String,  _
                    ByVal SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As String,  _
                    ByVal SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long,  _
                    ByVal PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi As String,  _
                    ByVal PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long,  _
                    ByVal PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi As Short,  _
                    ByVal Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi As String,  _
                    ByVal ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi As String,  _
                    ByVal Name As String,  _
                    ByVal Family As String,  _
                    ByVal Code As String,  _
                    ByVal Cmeli As String,  _
                    ByVal ShSh As String,  _
                    ByVal NFather As String,  _
                    ByVal DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi As String,  _
                    ByVal PadashPaianKhedmat_H_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi As String,  _
                    ByVal PadashMorkhasi_H_TbHPadashPaianKhedmatVaZakhireMorkhasi As String,  _
                    ByVal Noskhe As String,  _
                    ByVal Msum As Long,  _
                    ByVal H_Msum As String) As TbHPadashPaianKhedmatVaZakhireMorkhasiRow
            Dim rowTbHPadashPaianKhedmatVaZakhireMorkhasiRow As TbHPadashPaianKhedmatVaZakhireMorkhasiRow = CType(Me.NewRow,TbHPadashPaianKhedmatVaZakhireMorkhasiRow)
            Dim columnValuesArray() As Object = New Object() {ID_TbHPadashPaianKhedmatVaZakhireMorkhasi, ID_TbPrs, SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi, SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi, SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi, SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi, SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi, SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi, SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi, SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi, SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi, SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi, SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi, SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi, SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi, SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi, SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi, SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi, SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi, SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi, SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi, SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi, SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi, SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi, SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi, PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi, PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi, PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi, Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi, ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi, Name, Family, Code, Cmeli, ShSh, NFather, DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi, PadashPaianKhedmat_H_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi, PadashMorkhasi_H_TbHPadashPaianKhedmatVaZakhireMorkhasi, Noskhe, Msum, H_Msum}
            rowTbHPadashPaianKhedmatVaZakhireMorkhasiRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTbHPadashPaianKhedmatVaZakhireMorkhasiRow)
            Return rowTbHPadashPaianKhedmatVaZakhireMorkhasiRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TbHPadashPaianKhedmatVaZakhireMorkhasiDataTable = CType(MyBase.Clone,TbHPadashPaianKhedmatVaZakhireMorkhasiDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TbHPadashPaianKhedmatVaZakhireMorkhasiDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID_TbHPadashPaianKhedmatVaZakhireMorkhasi = MyBase.Columns("ID_TbHPadashPaianKhedmatVaZakhireMorkhasi")
            Me.columnID_TbPrs = MyBase.Columns("ID_TbPrs")
            Me.columnSumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi = MyBase.Columns("SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi")
            Me.columnSumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi = MyBase.Columns("SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi")
            Me.columnSumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi = MyBase.Columns("SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi")
            Me.columnSumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = MyBase.Columns("SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi")
            Me.columnSumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = MyBase.Columns("SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi")
            Me.columnSumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = MyBase.Columns("SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi")
            Me.columnSumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = MyBase.Columns("SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi")
            Me.columnSumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = MyBase.Columns("SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi")
            Me.columnSumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = MyBase.Columns("SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi")
            Me.columnSumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = MyBase.Columns("SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi")
            Me.columnSumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = MyBase.Columns("SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi")
            Me.columnSumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = MyBase.Columns("SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi")
            Me.columnSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = MyBase.Columns("SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi")
            Me.columnSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = MyBase.Columns("SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi")
            Me.columnSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = MyBase.Columns("SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi")
            Me.columnSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi = MyBase.Columns("SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi")
            Me.columnSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi = MyBase.Columns("SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi")
            Me.columnSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = MyBase.Columns("SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi")
            Me.columnSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = MyBase.Columns("SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi")
            Me.columnSumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi = MyBase.Columns("SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi")
            Me.columnSumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = MyBase.Columns("SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi")
            Me.columnSumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = MyBase.Columns("SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi")
            Me.columnSumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = MyBase.Columns("SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi")
            Me.columnPadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi = MyBase.Columns("PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi")
            Me.columnPadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = MyBase.Columns("PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi")
            Me.columnPadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi = MyBase.Columns("PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi")
            Me.columnNbank_TbHPadashPaianKhedmatVaZakhireMorkhasi = MyBase.Columns("Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi")
            Me.columnShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi = MyBase.Columns("ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi")
            Me.columnName = MyBase.Columns("Name")
            Me.columnFamily = MyBase.Columns("Family")
            Me.columnCode = MyBase.Columns("Code")
            Me.columnCmeli = MyBase.Columns("Cmeli")
            Me.columnShSh = MyBase.Columns("ShSh")
            Me.columnNFather = MyBase.Columns("NFather")
            Me.columnDtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi = MyBase.Columns("DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi")
            Me.columnPadashPaianKhedmat_H_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = MyBase.Columns("PadashPaianKhedmat_H_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi")
            Me.columnPadashMorkhasi_H_TbHPadashPaianKhedmatVaZakhireMorkhasi = MyBase.Columns("PadashMorkhasi_H_TbHPadashPaianKhedmatVaZakhireMorkhasi")
            Me.columnNoskhe = MyBase.Columns("Noskhe")
            Me.columnMsum = MyBase.Columns("Msum")
            Me.columnH_Msum = MyBase.Columns("H_Msum")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Global.System.Data.DataColumn("ID_TbHPadashPaianKhedmatVaZakhireMorkhasi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_TbHPadashPaianKhedmatVaZakhireMorkhasi)
            Me.columnID_TbPrs = New Global.System.Data.DataColumn("ID_TbPrs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_TbPrs)
            Me.columnSumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Global.System.Data.DataColumn("SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi)
            Me.columnSumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Global.System.Data.DataColumn("SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi)
            Me.columnSumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Global.System.Data.DataColumn("SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi)
            Me.columnSumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Global.System.Data.DataColumn("SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi)
            Me.columnSumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Global.System.Data.DataColumn("SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi)
            Me.columnSumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Global.System.Data.DataColumn("SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi)
            Me.columnSumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Global.System.Data.DataColumn("SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi)
            Me.columnSumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Global.System.Data.DataColumn("SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi)
            Me.columnSumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Global.System.Data.DataColumn("SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi)
            Me.columnSumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Global.System.Data.DataColumn("SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
            Me.columnSumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Global.System.Data.DataColumn("SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
            Me.columnSumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Global.System.Data.DataColumn("SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
            Me.columnSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Global.System.Data.DataColumn("SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi)
            Me.columnSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Global.System.Data.DataColumn("SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi)
            Me.columnSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Global.System.Data.DataColumn("SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi)
            Me.columnSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Global.System.Data.DataColumn("SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi)
            Me.columnSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Global.System.Data.DataColumn("SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi)
            Me.columnSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Global.System.Data.DataColumn("SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
            Me.columnSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Global.System.Data.DataColumn("SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
            Me.columnSumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Global.System.Data.DataColumn("SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi)
            Me.columnSumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Global.System.Data.DataColumn("SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi)
            Me.columnSumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Global.System.Data.DataColumn("SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi)
            Me.columnSumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Global.System.Data.DataColumn("SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
            Me.columnPadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Global.System.Data.DataColumn("PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi)
            Me.columnPadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Global.System.Data.DataColumn("PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi)
            Me.columnPadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Global.System.Data.DataColumn("PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi)
            Me.columnNbank_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Global.System.Data.DataColumn("Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNbank_TbHPadashPaianKhedmatVaZakhireMorkhasi)
            Me.columnShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Global.System.Data.DataColumn("ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnFamily = New Global.System.Data.DataColumn("Family", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFamily)
            Me.columnCode = New Global.System.Data.DataColumn("Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCode)
            Me.columnCmeli = New Global.System.Data.DataColumn("Cmeli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCmeli)
            Me.columnShSh = New Global.System.Data.DataColumn("ShSh", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShSh)
            Me.columnNFather = New Global.System.Data.DataColumn("NFather", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNFather)
            Me.columnDtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Global.System.Data.DataColumn("DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi)
            Me.columnPadashPaianKhedmat_H_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Global.System.Data.DataColumn("PadashPaianKhedmat_H_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPadashPaianKhedmat_H_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi)
            Me.columnPadashMorkhasi_H_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Global.System.Data.DataColumn("PadashMorkhasi_H_TbHPadashPaianKhedmatVaZakhireMorkhasi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPadashMorkhasi_H_TbHPadashPaianKhedmatVaZakhireMorkhasi)
            Me.columnNoskhe = New Global.System.Data.DataColumn("Noskhe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoskhe)
            Me.columnMsum = New Global.System.Data.DataColumn("Msum", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMsum)
            Me.columnH_Msum = New Global.System.Data.DataColumn("H_Msum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnH_Msum)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTbHPadashPaianKhedmatVaZakhireMorkhasiRow() As TbHPadashPaianKhedmatVaZakhireMorkhasiRow
            Return CType(Me.NewRow,TbHPadashPaianKhedmatVaZakhireMorkhasiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TbHPadashPaianKhedmatVaZakhireMorkhasiRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TbHPadashPaianKhedmatVaZakhireMorkhasiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TbHPadashPaianKhedmatVaZakhireMorkhasiRowChangedEvent) Is Nothing) Then
                RaiseEvent TbHPadashPaianKhedmatVaZakhireMorkhasiRowChanged(Me, New TbHPadashPaianKhedmatVaZakhireMorkhasiRowChangeEvent(CType(e.Row,TbHPadashPaianKhedmatVaZakhireMorkhasiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TbHPadashPaianKhedmatVaZakhireMorkhasiRowChangingEvent) Is Nothing) Then
                RaiseEvent TbHPadashPaianKhedmatVaZakhireMorkhasiRowChanging(Me, New TbHPadashPaianKhedmatVaZakhireMorkhasiRowChangeEvent(CType(e.Row,TbHPadashPaianKhedmatVaZakhireMorkhasiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TbHPadashPaianKhedmatVaZakhireMorkhasiRowDeletedEvent) Is Nothing) Then
                RaiseEvent TbHPadashPaianKhedmatVaZakhireMorkhasiRowDeleted(Me, New TbHPadashPaianKhedmatVaZakhireMorkhasiRowChangeEvent(CType(e.Row,TbHPadashPaianKhedmatVaZakhireMorkhasiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TbHPadashPaianKhedmatVaZakhireMorkhasiRowDeletingEvent) Is Nothing) Then
                RaiseEvent TbHPadashPaianKhedmatVaZakhireMorkhasiRowDeleting(Me, New TbHPadashPaianKhedmatVaZakhireMorkhasiRowChangeEvent(CType(e.Row,TbHPadashPaianKhedmatVaZakhireMorkhasiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTbHPadashPaianKhedmatVaZakhireMorkhasiRow(ByVal row As TbHPadashPaianKhedmatVaZakhireMorkhasiRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DSHPadash = New DSHPadash()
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
            attribute2.FixedValue = "TbHPadashPaianKhedmatVaZakhireMorkhasiDataTable"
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
    Public Class TbHPadashPaianKhedmatVaZakhireMorkhasiRow
        Inherits Global.System.Data.DataRow
        
        Private tableTbHPadashPaianKhedmatVaZakhireMorkhasi As TbHPadashPaianKhedmatVaZakhireMorkhasiDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi = CType(Me.Table,TbHPadashPaianKhedmatVaZakhireMorkhasiDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbHPadashPaianKhedmatVaZakhireMorkhasi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.ID_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbHPadashPaianKhedmatVaZakhireMorkhasi' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.ID_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbPrs() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.ID_TbPrsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbPrs' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.ID_TbPrsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Family() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.FamilyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Family' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.FamilyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Code() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Code' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.CodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cmeli() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.CmeliColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cmeli' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.CmeliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShSh() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.ShShColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShSh' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.ShShColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NFather() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.NFatherColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NFather' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.NFatherColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PadashPaianKhedmat_H_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.PadashPaianKhedmat_H_Final_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PadashPaianKhedmat_H_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.PadashPaianKhedmat_H_Final_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PadashMorkhasi_H_TbHPadashPaianKhedmatVaZakhireMorkhasi() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.PadashMorkhasi_H_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PadashMorkhasi_H_TbHPadashPaianKhedmatVaZakhireMorkhasi' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.PadashMorkhasi_H_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Noskhe() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.NoskheColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Noskhe' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.NoskheColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Msum() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.MsumColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Msum' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.MsumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property H_Msum() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.H_MsumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'H_Msum' in table 'TbHPadashPaianKhedmatVaZakhireMorkhasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.H_MsumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbHPadashPaianKhedmatVaZakhireMorkhasiNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.ID_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbHPadashPaianKhedmatVaZakhireMorkhasiNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.ID_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbPrsNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.ID_TbPrsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbPrsNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.ID_TbPrsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasiNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasiNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasiNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasiNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasiNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasiNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasiNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasiNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasiNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasiNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasiNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasiNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasiNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasiNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasiNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasiNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasiNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasiNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasiNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasiNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasiNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasiNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasiNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasiNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasiNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasiNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasiNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasiNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasiNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasiNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasiNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasiNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasiNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasiNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasiNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasiNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasiNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasiNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasiNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasiNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNbank_TbHPadashPaianKhedmatVaZakhireMorkhasiNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNbank_TbHPadashPaianKhedmatVaZakhireMorkhasiNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasiNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasiNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFamilyNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.FamilyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFamilyNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.FamilyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodeNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.CodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodeNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.CodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCmeliNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.CmeliColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCmeliNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.CmeliColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShShNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.ShShColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShShNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.ShShColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNFatherNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.NFatherColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNFatherNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.NFatherColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasiNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasiNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPadashPaianKhedmat_H_Final_TbHPadashPaianKhedmatVaZakhireMorkhasiNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.PadashPaianKhedmat_H_Final_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPadashPaianKhedmat_H_Final_TbHPadashPaianKhedmatVaZakhireMorkhasiNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.PadashPaianKhedmat_H_Final_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPadashMorkhasi_H_TbHPadashPaianKhedmatVaZakhireMorkhasiNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.PadashMorkhasi_H_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPadashMorkhasi_H_TbHPadashPaianKhedmatVaZakhireMorkhasiNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.PadashMorkhasi_H_TbHPadashPaianKhedmatVaZakhireMorkhasiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoskheNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.NoskheColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoskheNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.NoskheColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMsumNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.MsumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMsumNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.MsumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsH_MsumNull() As Boolean
            Return Me.IsNull(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.H_MsumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetH_MsumNull()
            Me(Me.tableTbHPadashPaianKhedmatVaZakhireMorkhasi.H_MsumColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TbHPadashPaianKhedmatVaZakhireMorkhasiRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TbHPadashPaianKhedmatVaZakhireMorkhasiRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TbHPadashPaianKhedmatVaZakhireMorkhasiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As TbHPadashPaianKhedmatVaZakhireMorkhasiRow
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
    
    Public Delegate Sub TbHPadashPaianKhedmatVaZakhireMorkhasiRowChangeEventHandler(ByVal sender As Object, ByVal e As TbHPadashPaianKhedmatVaZakhireMorkhasiRowChangeEvent)
End Class
