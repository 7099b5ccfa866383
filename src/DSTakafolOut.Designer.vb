Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DSTakafolOut"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class DSTakafolOut
    Inherits Global.System.Data.DataSet
    
    Private tableTbTakafolOut As TbTakafolOutDataTable
    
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
            If (Not (ds.Tables("TbTakafolOut")) Is Nothing) Then
                MyBase.Tables.Add(New TbTakafolOutDataTable(ds.Tables("TbTakafolOut")))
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
    Public ReadOnly Property TbTakafolOut() As TbTakafolOutDataTable
        Get
            Return Me.tableTbTakafolOut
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
        Dim cln As DSTakafolOut = CType(MyBase.Clone,DSTakafolOut)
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
            If (Not (ds.Tables("TbTakafolOut")) Is Nothing) Then
                MyBase.Tables.Add(New TbTakafolOutDataTable(ds.Tables("TbTakafolOut")))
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
        Me.tableTbTakafolOut = CType(MyBase.Tables("TbTakafolOut"),TbTakafolOutDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTbTakafolOut) Is Nothing) Then
                Me.tableTbTakafolOut.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DSTakafolOut"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSTakafolOut.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableTbTakafolOut = New TbTakafolOutDataTable()
        MyBase.Tables.Add(Me.tableTbTakafolOut)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTbTakafolOut() As Boolean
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
        Dim ds As DSTakafolOut = New DSTakafolOut()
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
    
    Public Delegate Sub TbTakafolOutRowChangeEventHandler(ByVal sender As Object, ByVal e As TbTakafolOutRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class TbTakafolOutDataTable
        Inherits Global.System.Data.TypedTableBase(Of TbTakafolOutRow)
        
        Private columnId_TbPrs As Global.System.Data.DataColumn
        
        Private columnCode As Global.System.Data.DataColumn
        
        Private columnCMeli As Global.System.Data.DataColumn
        
        Private columnSnDaftarKol As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnFamily As Global.System.Data.DataColumn
        
        Private columnDt_Ejra As Global.System.Data.DataColumn
        
        Private columnStatus_Taahol As Global.System.Data.DataColumn
        
        Private columnStatusWife_TbPrs As Global.System.Data.DataColumn
        
        Private columnJensiat As Global.System.Data.DataColumn
        
        Private columnNFather As Global.System.Data.DataColumn
        
        Private columnName_TbTakafol As Global.System.Data.DataColumn
        
        Private columnFamily_TbTakafol As Global.System.Data.DataColumn
        
        Private columnNFather_TbTakafol As Global.System.Data.DataColumn
        
        Private columnCode_TbTakafol As Global.System.Data.DataColumn
        
        Private columnDtBorn_TbTakafol As Global.System.Data.DataColumn
        
        Private columnNesbat_TbTakafol As Global.System.Data.DataColumn
        
        Private columnJensiat_TbTakafol As Global.System.Data.DataColumn
        
        Private columnOccupationState_TbTakafol As Global.System.Data.DataColumn
        
        Private columnStatus_Taahol_TbTakafol As Global.System.Data.DataColumn
        
        Private columnID_TbTakafol As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TbTakafolOut"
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
        Public ReadOnly Property Id_TbPrsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnId_TbPrs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CMeliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCMeli
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SnDaftarKolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSnDaftarKol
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
        Public ReadOnly Property Dt_EjraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDt_Ejra
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Status_TaaholColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus_Taahol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StatusWife_TbPrsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatusWife_TbPrs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property JensiatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJensiat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NFatherColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNFather
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Name_TbTakafolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName_TbTakafol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Family_TbTakafolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFamily_TbTakafol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NFather_TbTakafolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNFather_TbTakafol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Code_TbTakafolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCode_TbTakafol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtBorn_TbTakafolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDtBorn_TbTakafol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Nesbat_TbTakafolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNesbat_TbTakafol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Jensiat_TbTakafolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJensiat_TbTakafol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OccupationState_TbTakafolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOccupationState_TbTakafol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Status_Taahol_TbTakafolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus_Taahol_TbTakafol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_TbTakafolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_TbTakafol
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TbTakafolOutRow
            Get
                Return CType(Me.Rows(index),TbTakafolOutRow)
            End Get
        End Property
        
        Public Event TbTakafolOutRowChanging As TbTakafolOutRowChangeEventHandler
        
        Public Event TbTakafolOutRowChanged As TbTakafolOutRowChangeEventHandler
        
        Public Event TbTakafolOutRowDeleting As TbTakafolOutRowChangeEventHandler
        
        Public Event TbTakafolOutRowDeleted As TbTakafolOutRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTbTakafolOutRow(ByVal row As TbTakafolOutRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTbTakafolOutRow( _
                    ByVal Id_TbPrs As String,  _
                    ByVal Code As String,  _
                    ByVal CMeli As String,  _
                    ByVal SnDaftarKol As String,  _
                    ByVal Name As String,  _
                    ByVal Family As String,  _
                    ByVal Dt_Ejra As String,  _
                    ByVal Status_Taahol As String,  _
                    ByVal StatusWife_TbPrs As String,  _
                    ByVal Jensiat As String,  _
                    ByVal NFather As String,  _
                    ByVal Name_TbTakafol As String,  _
                    ByVal Family_TbTakafol As String,  _
                    ByVal NFather_TbTakafol As String,  _
                    ByVal Code_TbTakafol As String,  _
                    ByVal DtBorn_TbTakafol As String,  _
                    ByVal Nesbat_TbTakafol As String,  _
                    ByVal Jensiat_TbTakafol As String,  _
                    ByVal OccupationState_TbTakafol As String,  _
                    ByVal Status_Taahol_TbTakafol As String,  _
                    ByVal ID_TbTakafol As String) As TbTakafolOutRow
            Dim rowTbTakafolOutRow As TbTakafolOutRow = CType(Me.NewRow,TbTakafolOutRow)
            Dim columnValuesArray() As Object = New Object() {Id_TbPrs, Code, CMeli, SnDaftarKol, Name, Family, Dt_Ejra, Status_Taahol, StatusWife_TbPrs, Jensiat, NFather, Name_TbTakafol, Family_TbTakafol, NFather_TbTakafol, Code_TbTakafol, DtBorn_TbTakafol, Nesbat_TbTakafol, Jensiat_TbTakafol, OccupationState_TbTakafol, Status_Taahol_TbTakafol, ID_TbTakafol}
            rowTbTakafolOutRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTbTakafolOutRow)
            Return rowTbTakafolOutRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TbTakafolOutDataTable = CType(MyBase.Clone,TbTakafolOutDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TbTakafolOutDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnId_TbPrs = MyBase.Columns("Id_TbPrs")
            Me.columnCode = MyBase.Columns("Code")
            Me.columnCMeli = MyBase.Columns("CMeli")
            Me.columnSnDaftarKol = MyBase.Columns("SnDaftarKol")
            Me.columnName = MyBase.Columns("Name")
            Me.columnFamily = MyBase.Columns("Family")
            Me.columnDt_Ejra = MyBase.Columns("Dt_Ejra")
            Me.columnStatus_Taahol = MyBase.Columns("Status_Taahol")
            Me.columnStatusWife_TbPrs = MyBase.Columns("StatusWife_TbPrs")
            Me.columnJensiat = MyBase.Columns("Jensiat")
            Me.columnNFather = MyBase.Columns("NFather")
            Me.columnName_TbTakafol = MyBase.Columns("Name_TbTakafol")
            Me.columnFamily_TbTakafol = MyBase.Columns("Family_TbTakafol")
            Me.columnNFather_TbTakafol = MyBase.Columns("NFather_TbTakafol")
            Me.columnCode_TbTakafol = MyBase.Columns("Code_TbTakafol")
            Me.columnDtBorn_TbTakafol = MyBase.Columns("DtBorn_TbTakafol")
            Me.columnNesbat_TbTakafol = MyBase.Columns("Nesbat_TbTakafol")
            Me.columnJensiat_TbTakafol = MyBase.Columns("Jensiat_TbTakafol")
            Me.columnOccupationState_TbTakafol = MyBase.Columns("OccupationState_TbTakafol")
            Me.columnStatus_Taahol_TbTakafol = MyBase.Columns("Status_Taahol_TbTakafol")
            Me.columnID_TbTakafol = MyBase.Columns("ID_TbTakafol")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnId_TbPrs = New Global.System.Data.DataColumn("Id_TbPrs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnId_TbPrs.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnId_TbPrs")
            Me.columnId_TbPrs.ExtendedProperties.Add("Generator_UserColumnName", "Id_TbPrs")
            MyBase.Columns.Add(Me.columnId_TbPrs)
            Me.columnCode = New Global.System.Data.DataColumn("Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnCode.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnCode")
            Me.columnCode.ExtendedProperties.Add("Generator_UserColumnName", "Code")
            MyBase.Columns.Add(Me.columnCode)
            Me.columnCMeli = New Global.System.Data.DataColumn("CMeli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnCMeli.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnCMeli")
            Me.columnCMeli.ExtendedProperties.Add("Generator_UserColumnName", "CMeli")
            MyBase.Columns.Add(Me.columnCMeli)
            Me.columnSnDaftarKol = New Global.System.Data.DataColumn("SnDaftarKol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnSnDaftarKol.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSnDaftarKol")
            Me.columnSnDaftarKol.ExtendedProperties.Add("Generator_UserColumnName", "SnDaftarKol")
            MyBase.Columns.Add(Me.columnSnDaftarKol)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnName.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnName")
            Me.columnName.ExtendedProperties.Add("Generator_UserColumnName", "Name")
            MyBase.Columns.Add(Me.columnName)
            Me.columnFamily = New Global.System.Data.DataColumn("Family", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnFamily.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFamily")
            Me.columnFamily.ExtendedProperties.Add("Generator_UserColumnName", "Family")
            MyBase.Columns.Add(Me.columnFamily)
            Me.columnDt_Ejra = New Global.System.Data.DataColumn("Dt_Ejra", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnDt_Ejra.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDt_Ejra")
            Me.columnDt_Ejra.ExtendedProperties.Add("Generator_UserColumnName", "Dt_Ejra")
            MyBase.Columns.Add(Me.columnDt_Ejra)
            Me.columnStatus_Taahol = New Global.System.Data.DataColumn("Status_Taahol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnStatus_Taahol.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnStatus_Taahol")
            Me.columnStatus_Taahol.ExtendedProperties.Add("Generator_UserColumnName", "Status_Taahol")
            MyBase.Columns.Add(Me.columnStatus_Taahol)
            Me.columnStatusWife_TbPrs = New Global.System.Data.DataColumn("StatusWife_TbPrs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnStatusWife_TbPrs.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnStatusWife_TbPrs")
            Me.columnStatusWife_TbPrs.ExtendedProperties.Add("Generator_UserColumnName", "StatusWife_TbPrs")
            MyBase.Columns.Add(Me.columnStatusWife_TbPrs)
            Me.columnJensiat = New Global.System.Data.DataColumn("Jensiat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnJensiat.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnJensiat")
            Me.columnJensiat.ExtendedProperties.Add("Generator_UserColumnName", "Jensiat")
            MyBase.Columns.Add(Me.columnJensiat)
            Me.columnNFather = New Global.System.Data.DataColumn("NFather", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnNFather.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnNFather")
            Me.columnNFather.ExtendedProperties.Add("Generator_UserColumnName", "NFather")
            MyBase.Columns.Add(Me.columnNFather)
            Me.columnName_TbTakafol = New Global.System.Data.DataColumn("Name_TbTakafol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnName_TbTakafol.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnName_TbTakafol")
            Me.columnName_TbTakafol.ExtendedProperties.Add("Generator_UserColumnName", "Name_TbTakafol")
            MyBase.Columns.Add(Me.columnName_TbTakafol)
            Me.columnFamily_TbTakafol = New Global.System.Data.DataColumn("Family_TbTakafol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnFamily_TbTakafol.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFamily_TbTakafol")
            Me.columnFamily_TbTakafol.ExtendedProperties.Add("Generator_UserColumnName", "Family_TbTakafol")
            MyBase.Columns.Add(Me.columnFamily_TbTakafol)
            Me.columnNFather_TbTakafol = New Global.System.Data.DataColumn("NFather_TbTakafol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnNFather_TbTakafol.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnNFather_TbTakafol")
            Me.columnNFather_TbTakafol.ExtendedProperties.Add("Generator_UserColumnName", "NFather_TbTakafol")
            MyBase.Columns.Add(Me.columnNFather_TbTakafol)
            Me.columnCode_TbTakafol = New Global.System.Data.DataColumn("Code_TbTakafol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnCode_TbTakafol.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnCode_TbTakafol")
            Me.columnCode_TbTakafol.ExtendedProperties.Add("Generator_UserColumnName", "Code_TbTakafol")
            MyBase.Columns.Add(Me.columnCode_TbTakafol)
            Me.columnDtBorn_TbTakafol = New Global.System.Data.DataColumn("DtBorn_TbTakafol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnDtBorn_TbTakafol.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtBorn_TbTakafol")
            Me.columnDtBorn_TbTakafol.ExtendedProperties.Add("Generator_UserColumnName", "DtBorn_TbTakafol")
            MyBase.Columns.Add(Me.columnDtBorn_TbTakafol)
            Me.columnNesbat_TbTakafol = New Global.System.Data.DataColumn("Nesbat_TbTakafol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnNesbat_TbTakafol.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnNesbat_TbTakafol")
            Me.columnNesbat_TbTakafol.ExtendedProperties.Add("Generator_UserColumnName", "Nesbat_TbTakafol")
            MyBase.Columns.Add(Me.columnNesbat_TbTakafol)
            Me.columnJensiat_TbTakafol = New Global.System.Data.DataColumn("Jensiat_TbTakafol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnJensiat_TbTakafol.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnJensiat_TbTakafol")
            Me.columnJensiat_TbTakafol.ExtendedProperties.Add("Generator_UserColumnName", "Jensiat_TbTakafol")
            MyBase.Columns.Add(Me.columnJensiat_TbTakafol)
            Me.columnOccupationState_TbTakafol = New Global.System.Data.DataColumn("OccupationState_TbTakafol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnOccupationState_TbTakafol.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnOccupationState_TbTakafol")
            Me.columnOccupationState_TbTakafol.ExtendedProperties.Add("Generator_UserColumnName", "OccupationState_TbTakafol")
            MyBase.Columns.Add(Me.columnOccupationState_TbTakafol)
            Me.columnStatus_Taahol_TbTakafol = New Global.System.Data.DataColumn("Status_Taahol_TbTakafol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnStatus_Taahol_TbTakafol.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnStatus_Taahol_TbTakafol")
            Me.columnStatus_Taahol_TbTakafol.ExtendedProperties.Add("Generator_UserColumnName", "Status_Taahol_TbTakafol")
            MyBase.Columns.Add(Me.columnStatus_Taahol_TbTakafol)
            Me.columnID_TbTakafol = New Global.System.Data.DataColumn("ID_TbTakafol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnID_TbTakafol.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnID_TbTakafol")
            Me.columnID_TbTakafol.ExtendedProperties.Add("Generator_UserColumnName", "ID_TbTakafol")
            MyBase.Columns.Add(Me.columnID_TbTakafol)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTbTakafolOutRow() As TbTakafolOutRow
            Return CType(Me.NewRow,TbTakafolOutRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TbTakafolOutRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TbTakafolOutRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TbTakafolOutRowChangedEvent) Is Nothing) Then
                RaiseEvent TbTakafolOutRowChanged(Me, New TbTakafolOutRowChangeEvent(CType(e.Row,TbTakafolOutRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TbTakafolOutRowChangingEvent) Is Nothing) Then
                RaiseEvent TbTakafolOutRowChanging(Me, New TbTakafolOutRowChangeEvent(CType(e.Row,TbTakafolOutRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TbTakafolOutRowDeletedEvent) Is Nothing) Then
                RaiseEvent TbTakafolOutRowDeleted(Me, New TbTakafolOutRowChangeEvent(CType(e.Row,TbTakafolOutRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TbTakafolOutRowDeletingEvent) Is Nothing) Then
                RaiseEvent TbTakafolOutRowDeleting(Me, New TbTakafolOutRowChangeEvent(CType(e.Row,TbTakafolOutRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTbTakafolOutRow(ByVal row As TbTakafolOutRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DSTakafolOut = New DSTakafolOut()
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
            attribute2.FixedValue = "TbTakafolOutDataTable"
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
    Partial Public Class TbTakafolOutRow
        Inherits Global.System.Data.DataRow
        
        Private tableTbTakafolOut As TbTakafolOutDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTbTakafolOut = CType(Me.Table,TbTakafolOutDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Id_TbPrs() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafolOut.Id_TbPrsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Id_TbPrs' in table 'TbTakafolOut' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafolOut.Id_TbPrsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Code() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafolOut.CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Code' in table 'TbTakafolOut' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafolOut.CodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CMeli() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafolOut.CMeliColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CMeli' in table 'TbTakafolOut' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafolOut.CMeliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SnDaftarKol() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafolOut.SnDaftarKolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SnDaftarKol' in table 'TbTakafolOut' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafolOut.SnDaftarKolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafolOut.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'TbTakafolOut' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafolOut.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Family() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafolOut.FamilyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Family' in table 'TbTakafolOut' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafolOut.FamilyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dt_Ejra() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafolOut.Dt_EjraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dt_Ejra' in table 'TbTakafolOut' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafolOut.Dt_EjraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Status_Taahol() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafolOut.Status_TaaholColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status_Taahol' in table 'TbTakafolOut' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafolOut.Status_TaaholColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StatusWife_TbPrs() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafolOut.StatusWife_TbPrsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StatusWife_TbPrs' in table 'TbTakafolOut' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafolOut.StatusWife_TbPrsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Jensiat() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafolOut.JensiatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Jensiat' in table 'TbTakafolOut' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafolOut.JensiatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NFather() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafolOut.NFatherColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NFather' in table 'TbTakafolOut' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafolOut.NFatherColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name_TbTakafol() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafolOut.Name_TbTakafolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name_TbTakafol' in table 'TbTakafolOut' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafolOut.Name_TbTakafolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Family_TbTakafol() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafolOut.Family_TbTakafolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Family_TbTakafol' in table 'TbTakafolOut' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafolOut.Family_TbTakafolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NFather_TbTakafol() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafolOut.NFather_TbTakafolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NFather_TbTakafol' in table 'TbTakafolOut' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafolOut.NFather_TbTakafolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Code_TbTakafol() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafolOut.Code_TbTakafolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Code_TbTakafol' in table 'TbTakafolOut' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafolOut.Code_TbTakafolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtBorn_TbTakafol() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafolOut.DtBorn_TbTakafolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtBorn_TbTakafol' in table 'TbTakafolOut' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafolOut.DtBorn_TbTakafolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Nesbat_TbTakafol() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafolOut.Nesbat_TbTakafolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nesbat_TbTakafol' in table 'TbTakafolOut' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafolOut.Nesbat_TbTakafolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Jensiat_TbTakafol() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafolOut.Jensiat_TbTakafolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Jensiat_TbTakafol' in table 'TbTakafolOut' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafolOut.Jensiat_TbTakafolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OccupationState_TbTakafol() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafolOut.OccupationState_TbTakafolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OccupationState_TbTakafol' in table 'TbTakafolOut' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafolOut.OccupationState_TbTakafolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Status_Taahol_TbTakafol() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafolOut.Status_Taahol_TbTakafolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status_Taahol_TbTakafol' in table 'TbTakafolOut' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafolOut.Status_Taahol_TbTakafolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbTakafol() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafolOut.ID_TbTakafolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbTakafol' in table 'TbTakafolOut' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafolOut.ID_TbTakafolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsId_TbPrsNull() As Boolean
            Return Me.IsNull(Me.tableTbTakafolOut.Id_TbPrsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetId_TbPrsNull()
            Me(Me.tableTbTakafolOut.Id_TbPrsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodeNull() As Boolean
            Return Me.IsNull(Me.tableTbTakafolOut.CodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodeNull()
            Me(Me.tableTbTakafolOut.CodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCMeliNull() As Boolean
            Return Me.IsNull(Me.tableTbTakafolOut.CMeliColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCMeliNull()
            Me(Me.tableTbTakafolOut.CMeliColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSnDaftarKolNull() As Boolean
            Return Me.IsNull(Me.tableTbTakafolOut.SnDaftarKolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSnDaftarKolNull()
            Me(Me.tableTbTakafolOut.SnDaftarKolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableTbTakafolOut.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableTbTakafolOut.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFamilyNull() As Boolean
            Return Me.IsNull(Me.tableTbTakafolOut.FamilyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFamilyNull()
            Me(Me.tableTbTakafolOut.FamilyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDt_EjraNull() As Boolean
            Return Me.IsNull(Me.tableTbTakafolOut.Dt_EjraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDt_EjraNull()
            Me(Me.tableTbTakafolOut.Dt_EjraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStatus_TaaholNull() As Boolean
            Return Me.IsNull(Me.tableTbTakafolOut.Status_TaaholColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStatus_TaaholNull()
            Me(Me.tableTbTakafolOut.Status_TaaholColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStatusWife_TbPrsNull() As Boolean
            Return Me.IsNull(Me.tableTbTakafolOut.StatusWife_TbPrsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStatusWife_TbPrsNull()
            Me(Me.tableTbTakafolOut.StatusWife_TbPrsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsJensiatNull() As Boolean
            Return Me.IsNull(Me.tableTbTakafolOut.JensiatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetJensiatNull()
            Me(Me.tableTbTakafolOut.JensiatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNFatherNull() As Boolean
            Return Me.IsNull(Me.tableTbTakafolOut.NFatherColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNFatherNull()
            Me(Me.tableTbTakafolOut.NFatherColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsName_TbTakafolNull() As Boolean
            Return Me.IsNull(Me.tableTbTakafolOut.Name_TbTakafolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetName_TbTakafolNull()
            Me(Me.tableTbTakafolOut.Name_TbTakafolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFamily_TbTakafolNull() As Boolean
            Return Me.IsNull(Me.tableTbTakafolOut.Family_TbTakafolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFamily_TbTakafolNull()
            Me(Me.tableTbTakafolOut.Family_TbTakafolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNFather_TbTakafolNull() As Boolean
            Return Me.IsNull(Me.tableTbTakafolOut.NFather_TbTakafolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNFather_TbTakafolNull()
            Me(Me.tableTbTakafolOut.NFather_TbTakafolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCode_TbTakafolNull() As Boolean
            Return Me.IsNull(Me.tableTbTakafolOut.Code_TbTakafolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCode_TbTakafolNull()
            Me(Me.tableTbTakafolOut.Code_TbTakafolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtBorn_TbTakafolNull() As Boolean
            Return Me.IsNull(Me.tableTbTakafolOut.DtBorn_TbTakafolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtBorn_TbTakafolNull()
            Me(Me.tableTbTakafolOut.DtBorn_TbTakafolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNesbat_TbTakafolNull() As Boolean
            Return Me.IsNull(Me.tableTbTakafolOut.Nesbat_TbTakafolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNesbat_TbTakafolNull()
            Me(Me.tableTbTakafolOut.Nesbat_TbTakafolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsJensiat_TbTakafolNull() As Boolean
            Return Me.IsNull(Me.tableTbTakafolOut.Jensiat_TbTakafolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetJensiat_TbTakafolNull()
            Me(Me.tableTbTakafolOut.Jensiat_TbTakafolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOccupationState_TbTakafolNull() As Boolean
            Return Me.IsNull(Me.tableTbTakafolOut.OccupationState_TbTakafolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOccupationState_TbTakafolNull()
            Me(Me.tableTbTakafolOut.OccupationState_TbTakafolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStatus_Taahol_TbTakafolNull() As Boolean
            Return Me.IsNull(Me.tableTbTakafolOut.Status_Taahol_TbTakafolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStatus_Taahol_TbTakafolNull()
            Me(Me.tableTbTakafolOut.Status_Taahol_TbTakafolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbTakafolNull() As Boolean
            Return Me.IsNull(Me.tableTbTakafolOut.ID_TbTakafolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbTakafolNull()
            Me(Me.tableTbTakafolOut.ID_TbTakafolColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TbTakafolOutRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TbTakafolOutRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TbTakafolOutRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As TbTakafolOutRow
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
