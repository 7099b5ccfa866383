'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DSTakafol"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class DSTakafol
    Inherits Global.System.Data.DataSet
    
    Private tableTbTakafol As TbTakafolDataTable
    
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
            If (Not (ds.Tables("TbTakafol")) Is Nothing) Then
                MyBase.Tables.Add(New TbTakafolDataTable(ds.Tables("TbTakafol")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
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
    Public ReadOnly Property TbTakafol() As TbTakafolDataTable
        Get
            Return Me.tableTbTakafol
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
        Dim cln As DSTakafol = CType(MyBase.Clone,DSTakafol)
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
            If (Not (ds.Tables("TbTakafol")) Is Nothing) Then
                MyBase.Tables.Add(New TbTakafolDataTable(ds.Tables("TbTakafol")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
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
        Me.tableTbTakafol = CType(MyBase.Tables("TbTakafol"),TbTakafolDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTbTakafol) Is Nothing) Then
                Me.tableTbTakafol.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DSTakafol"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSTakafol.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableTbTakafol = New TbTakafolDataTable()
        MyBase.Tables.Add(Me.tableTbTakafol)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTbTakafol() As Boolean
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
        Dim ds As DSTakafol = New DSTakafol()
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
    
    Public Delegate Sub TbTakafolRowChangeEventHandler(ByVal sender As Object, ByVal e As TbTakafolRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TbTakafolDataTable
        Inherits Global.System.Data.TypedTableBase(Of TbTakafolRow)
        
        Private ColumnName_TbTakafol As Global.System.Data.DataColumn
        
        Private ColumnFamily_TbTakafol As Global.System.Data.DataColumn
        
        Private ColumnNFather_TbTakafol As Global.System.Data.DataColumn
        
        Private ColumnCode_TbTakafol As Global.System.Data.DataColumn
        
        Private ColumnDtBorn_TbTakafol As Global.System.Data.DataColumn
        
        Private ColumnNesbat_TbTakafol As Global.System.Data.DataColumn
        
        Private ColumnJensiat_TbTakafol As Global.System.Data.DataColumn
        
        Private ColumnOccupationState_TbTakafol As Global.System.Data.DataColumn
        
        Private ColumnId_TbPrs As Global.System.Data.DataColumn
        
        Private ColumnID_TbTakafol As Global.System.Data.DataColumn
        
        Private ColumnC1 As Global.System.Data.DataColumn
        
        Private ColumnC2 As Global.System.Data.DataColumn
        
        Private ColumnC3 As Global.System.Data.DataColumn
        
        Private ColumnC4 As Global.System.Data.DataColumn
        
        Private ColumnC5 As Global.System.Data.DataColumn
        
        Private ColumnC6 As Global.System.Data.DataColumn
        
        Private ColumnC7 As Global.System.Data.DataColumn
        
        Private ColumnC8 As Global.System.Data.DataColumn
        
        Private ColumnC9 As Global.System.Data.DataColumn
        
        Private ColumnC10 As Global.System.Data.DataColumn
        
        Private ColumnStatus_Taahol_TbTakafol As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TbTakafol"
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
        Public ReadOnly Property Name_TbTakafolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnName_TbTakafol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Family_TbTakafolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnFamily_TbTakafol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NFather_TbTakafolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnNFather_TbTakafol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Code_TbTakafolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnCode_TbTakafol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtBorn_TbTakafolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDtBorn_TbTakafol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Nesbat_TbTakafolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnNesbat_TbTakafol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Jensiat_TbTakafolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnJensiat_TbTakafol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OccupationState_TbTakafolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnOccupationState_TbTakafol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Id_TbPrsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnId_TbPrs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_TbTakafolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnID_TbTakafol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C1Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnC1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C2Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnC2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C3Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnC3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C4Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnC4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C5Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnC5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C6Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnC6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C7Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnC7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C8Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnC8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C9Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnC9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C10Column() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnC10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Status_Taahol_TbTakafolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnStatus_Taahol_TbTakafol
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TbTakafolRow
            Get
                Return CType(Me.Rows(index),TbTakafolRow)
            End Get
        End Property
        
        Public Event TbTakafolRowChanging As TbTakafolRowChangeEventHandler
        
        Public Event TbTakafolRowChanged As TbTakafolRowChangeEventHandler
        
        Public Event TbTakafolRowDeleting As TbTakafolRowChangeEventHandler
        
        Public Event TbTakafolRowDeleted As TbTakafolRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTbTakafolRow(ByVal row As TbTakafolRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTbTakafolRow( _
                    ByVal Name_TbTakafol As String,  _
                    ByVal Family_TbTakafol As String,  _
                    ByVal NFather_TbTakafol As String,  _
                    ByVal Code_TbTakafol As String,  _
                    ByVal DtBorn_TbTakafol As String,  _
                    ByVal Nesbat_TbTakafol As String,  _
                    ByVal Jensiat_TbTakafol As String,  _
                    ByVal OccupationState_TbTakafol As String,  _
                    ByVal Id_TbPrs As String,  _
                    ByVal ID_TbTakafol As String,  _
                    ByVal C1 As String,  _
                    ByVal C2 As String,  _
                    ByVal C3 As String,  _
                    ByVal C4 As String,  _
                    ByVal C5 As String,  _
                    ByVal C6 As String,  _
                    ByVal C7 As String,  _
                    ByVal C8 As String,  _
                    ByVal C9 As String,  _
                    ByVal C10 As String,  _
                    ByVal Status_Taahol_TbTakafol As String) As TbTakafolRow
            Dim rowTbTakafolRow As TbTakafolRow = CType(Me.NewRow,TbTakafolRow)
            Dim columnValuesArray() As Object = New Object() {Name_TbTakafol, Family_TbTakafol, NFather_TbTakafol, Code_TbTakafol, DtBorn_TbTakafol, Nesbat_TbTakafol, Jensiat_TbTakafol, OccupationState_TbTakafol, Id_TbPrs, ID_TbTakafol, C1, C2, C3, C4, C5, C6, C7, C8, C9, C10, Status_Taahol_TbTakafol}
            rowTbTakafolRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTbTakafolRow)
            Return rowTbTakafolRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TbTakafolDataTable = CType(MyBase.Clone,TbTakafolDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TbTakafolDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.ColumnName_TbTakafol = MyBase.Columns("Name_TbTakafol")
            Me.ColumnFamily_TbTakafol = MyBase.Columns("Family_TbTakafol")
            Me.ColumnNFather_TbTakafol = MyBase.Columns("NFather_TbTakafol")
            Me.ColumnCode_TbTakafol = MyBase.Columns("Code_TbTakafol")
            Me.ColumnDtBorn_TbTakafol = MyBase.Columns("DtBorn_TbTakafol")
            Me.ColumnNesbat_TbTakafol = MyBase.Columns("Nesbat_TbTakafol")
            Me.ColumnJensiat_TbTakafol = MyBase.Columns("Jensiat_TbTakafol")
            Me.ColumnOccupationState_TbTakafol = MyBase.Columns("OccupationState_TbTakafol")
            Me.ColumnId_TbPrs = MyBase.Columns("Id_TbPrs")
            Me.ColumnID_TbTakafol = MyBase.Columns("ID_TbTakafol")
            Me.ColumnC1 = MyBase.Columns("C1")
            Me.ColumnC2 = MyBase.Columns("C2")
            Me.ColumnC3 = MyBase.Columns("C3")
            Me.ColumnC4 = MyBase.Columns("C4")
            Me.ColumnC5 = MyBase.Columns("C5")
            Me.ColumnC6 = MyBase.Columns("C6")
            Me.ColumnC7 = MyBase.Columns("C7")
            Me.ColumnC8 = MyBase.Columns("C8")
            Me.ColumnC9 = MyBase.Columns("C9")
            Me.ColumnC10 = MyBase.Columns("C10")
            Me.ColumnStatus_Taahol_TbTakafol = MyBase.Columns("Status_Taahol_TbTakafol")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.ColumnName_TbTakafol = New Global.System.Data.DataColumn("Name_TbTakafol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnName_TbTakafol.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnName_TbTakafol")
            Me.ColumnName_TbTakafol.ExtendedProperties.Add("Generator_UserColumnName", "Name_TbTakafol")
            MyBase.Columns.Add(Me.ColumnName_TbTakafol)
            Me.ColumnFamily_TbTakafol = New Global.System.Data.DataColumn("Family_TbTakafol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFamily_TbTakafol.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFamily_TbTakafol")
            Me.ColumnFamily_TbTakafol.ExtendedProperties.Add("Generator_UserColumnName", "Family_TbTakafol")
            MyBase.Columns.Add(Me.ColumnFamily_TbTakafol)
            Me.ColumnNFather_TbTakafol = New Global.System.Data.DataColumn("NFather_TbTakafol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnNFather_TbTakafol.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnNFather_TbTakafol")
            Me.ColumnNFather_TbTakafol.ExtendedProperties.Add("Generator_UserColumnName", "NFather_TbTakafol")
            MyBase.Columns.Add(Me.ColumnNFather_TbTakafol)
            Me.ColumnCode_TbTakafol = New Global.System.Data.DataColumn("Code_TbTakafol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnCode_TbTakafol.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnCode_TbTakafol")
            Me.ColumnCode_TbTakafol.ExtendedProperties.Add("Generator_UserColumnName", "Code_TbTakafol")
            MyBase.Columns.Add(Me.ColumnCode_TbTakafol)
            Me.ColumnDtBorn_TbTakafol = New Global.System.Data.DataColumn("DtBorn_TbTakafol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtBorn_TbTakafol.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtBorn_TbTakafol")
            Me.ColumnDtBorn_TbTakafol.ExtendedProperties.Add("Generator_UserColumnName", "DtBorn_TbTakafol")
            MyBase.Columns.Add(Me.ColumnDtBorn_TbTakafol)
            Me.ColumnNesbat_TbTakafol = New Global.System.Data.DataColumn("Nesbat_TbTakafol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnNesbat_TbTakafol.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnNesbat_TbTakafol")
            Me.ColumnNesbat_TbTakafol.ExtendedProperties.Add("Generator_UserColumnName", "Nesbat_TbTakafol")
            MyBase.Columns.Add(Me.ColumnNesbat_TbTakafol)
            Me.ColumnJensiat_TbTakafol = New Global.System.Data.DataColumn("Jensiat_TbTakafol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnJensiat_TbTakafol.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnJensiat_TbTakafol")
            Me.ColumnJensiat_TbTakafol.ExtendedProperties.Add("Generator_UserColumnName", "Jensiat_TbTakafol")
            MyBase.Columns.Add(Me.ColumnJensiat_TbTakafol)
            Me.ColumnOccupationState_TbTakafol = New Global.System.Data.DataColumn("OccupationState_TbTakafol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnOccupationState_TbTakafol.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnOccupationState_TbTakafol")
            Me.ColumnOccupationState_TbTakafol.ExtendedProperties.Add("Generator_UserColumnName", "OccupationState_TbTakafol")
            MyBase.Columns.Add(Me.ColumnOccupationState_TbTakafol)
            Me.ColumnId_TbPrs = New Global.System.Data.DataColumn("Id_TbPrs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnId_TbPrs.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnId_TbPrs")
            Me.ColumnId_TbPrs.ExtendedProperties.Add("Generator_UserColumnName", "Id_TbPrs")
            MyBase.Columns.Add(Me.ColumnId_TbPrs)
            Me.ColumnID_TbTakafol = New Global.System.Data.DataColumn("ID_TbTakafol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnID_TbTakafol.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnID_TbTakafol")
            Me.ColumnID_TbTakafol.ExtendedProperties.Add("Generator_UserColumnName", "ID_TbTakafol")
            MyBase.Columns.Add(Me.ColumnID_TbTakafol)
            Me.ColumnC1 = New Global.System.Data.DataColumn("C1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnC1.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnC1")
            Me.ColumnC1.ExtendedProperties.Add("Generator_UserColumnName", "C1")
            MyBase.Columns.Add(Me.ColumnC1)
            Me.ColumnC2 = New Global.System.Data.DataColumn("C2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnC2.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnC2")
            Me.ColumnC2.ExtendedProperties.Add("Generator_UserColumnName", "C2")
            MyBase.Columns.Add(Me.ColumnC2)
            Me.ColumnC3 = New Global.System.Data.DataColumn("C3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnC3.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnC3")
            Me.ColumnC3.ExtendedProperties.Add("Generator_UserColumnName", "C3")
            MyBase.Columns.Add(Me.ColumnC3)
            Me.ColumnC4 = New Global.System.Data.DataColumn("C4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnC4.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnC4")
            Me.ColumnC4.ExtendedProperties.Add("Generator_UserColumnName", "C4")
            MyBase.Columns.Add(Me.ColumnC4)
            Me.ColumnC5 = New Global.System.Data.DataColumn("C5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnC5.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnC5")
            Me.ColumnC5.ExtendedProperties.Add("Generator_UserColumnName", "C5")
            MyBase.Columns.Add(Me.ColumnC5)
            Me.ColumnC6 = New Global.System.Data.DataColumn("C6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnC6.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnC6")
            Me.ColumnC6.ExtendedProperties.Add("Generator_UserColumnName", "C6")
            MyBase.Columns.Add(Me.ColumnC6)
            Me.ColumnC7 = New Global.System.Data.DataColumn("C7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnC7.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnC7")
            Me.ColumnC7.ExtendedProperties.Add("Generator_UserColumnName", "C7")
            MyBase.Columns.Add(Me.ColumnC7)
            Me.ColumnC8 = New Global.System.Data.DataColumn("C8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnC8.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnC8")
            Me.ColumnC8.ExtendedProperties.Add("Generator_UserColumnName", "C8")
            MyBase.Columns.Add(Me.ColumnC8)
            Me.ColumnC9 = New Global.System.Data.DataColumn("C9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnC9.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnC9")
            Me.ColumnC9.ExtendedProperties.Add("Generator_UserColumnName", "C9")
            MyBase.Columns.Add(Me.ColumnC9)
            Me.ColumnC10 = New Global.System.Data.DataColumn("C10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnC10.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnC10")
            Me.ColumnC10.ExtendedProperties.Add("Generator_UserColumnName", "C10")
            MyBase.Columns.Add(Me.ColumnC10)
            Me.ColumnStatus_Taahol_TbTakafol = New Global.System.Data.DataColumn("Status_Taahol_TbTakafol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnStatus_Taahol_TbTakafol.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnStatus_Taahol_TbTakafol")
            Me.ColumnStatus_Taahol_TbTakafol.ExtendedProperties.Add("Generator_UserColumnName", "Status_Taahol_TbTakafol")
            MyBase.Columns.Add(Me.ColumnStatus_Taahol_TbTakafol)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTbTakafolRow() As TbTakafolRow
            Return CType(Me.NewRow,TbTakafolRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TbTakafolRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TbTakafolRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TbTakafolRowChangedEvent) Is Nothing) Then
                RaiseEvent TbTakafolRowChanged(Me, New TbTakafolRowChangeEvent(CType(e.Row,TbTakafolRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TbTakafolRowChangingEvent) Is Nothing) Then
                RaiseEvent TbTakafolRowChanging(Me, New TbTakafolRowChangeEvent(CType(e.Row,TbTakafolRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TbTakafolRowDeletedEvent) Is Nothing) Then
                RaiseEvent TbTakafolRowDeleted(Me, New TbTakafolRowChangeEvent(CType(e.Row,TbTakafolRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TbTakafolRowDeletingEvent) Is Nothing) Then
                RaiseEvent TbTakafolRowDeleting(Me, New TbTakafolRowChangeEvent(CType(e.Row,TbTakafolRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTbTakafolRow(ByVal row As TbTakafolRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DSTakafol = New DSTakafol()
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
            attribute2.FixedValue = "TbTakafolDataTable"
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
    Public Class TbTakafolRow
        Inherits Global.System.Data.DataRow
        
        Private tableTbTakafol As TbTakafolDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTbTakafol = CType(Me.Table,TbTakafolDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name_TbTakafol() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafol.Name_TbTakafolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name_TbTakafol' in table 'TbTakafol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafol.Name_TbTakafolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Family_TbTakafol() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafol.Family_TbTakafolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Family_TbTakafol' in table 'TbTakafol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafol.Family_TbTakafolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NFather_TbTakafol() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafol.NFather_TbTakafolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NFather_TbTakafol' in table 'TbTakafol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafol.NFather_TbTakafolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Code_TbTakafol() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafol.Code_TbTakafolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Code_TbTakafol' in table 'TbTakafol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafol.Code_TbTakafolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtBorn_TbTakafol() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafol.DtBorn_TbTakafolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtBorn_TbTakafol' in table 'TbTakafol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafol.DtBorn_TbTakafolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Nesbat_TbTakafol() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafol.Nesbat_TbTakafolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nesbat_TbTakafol' in table 'TbTakafol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafol.Nesbat_TbTakafolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Jensiat_TbTakafol() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafol.Jensiat_TbTakafolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Jensiat_TbTakafol' in table 'TbTakafol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafol.Jensiat_TbTakafolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OccupationState_TbTakafol() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafol.OccupationState_TbTakafolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OccupationState_TbTakafol' in table 'TbTakafol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafol.OccupationState_TbTakafolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Id_TbPrs() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafol.Id_TbPrsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Id_TbPrs' in table 'TbTakafol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafol.Id_TbPrsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbTakafol() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafol.ID_TbTakafolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbTakafol' in table 'TbTakafol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafol.ID_TbTakafolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C1() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafol.C1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C1' in table 'TbTakafol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafol.C1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C2() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafol.C2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C2' in table 'TbTakafol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafol.C2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C3() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafol.C3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C3' in table 'TbTakafol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafol.C3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C4() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafol.C4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C4' in table 'TbTakafol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafol.C4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C5() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafol.C5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C5' in table 'TbTakafol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafol.C5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C6() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafol.C6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C6' in table 'TbTakafol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafol.C6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C7() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafol.C7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C7' in table 'TbTakafol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafol.C7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C8() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafol.C8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C8' in table 'TbTakafol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafol.C8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C9() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafol.C9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C9' in table 'TbTakafol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafol.C9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C10() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafol.C10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C10' in table 'TbTakafol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafol.C10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Status_Taahol_TbTakafol() As String
            Get
                Try 
                    Return CType(Me(Me.tableTbTakafol.Status_Taahol_TbTakafolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status_Taahol_TbTakafol' in table 'TbTakafol' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTbTakafol.Status_Taahol_TbTakafolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsName_TbTakafolNull() As Boolean
            Return Me.IsNull(Me.tableTbTakafol.Name_TbTakafolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetName_TbTakafolNull()
            Me(Me.tableTbTakafol.Name_TbTakafolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFamily_TbTakafolNull() As Boolean
            Return Me.IsNull(Me.tableTbTakafol.Family_TbTakafolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFamily_TbTakafolNull()
            Me(Me.tableTbTakafol.Family_TbTakafolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNFather_TbTakafolNull() As Boolean
            Return Me.IsNull(Me.tableTbTakafol.NFather_TbTakafolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNFather_TbTakafolNull()
            Me(Me.tableTbTakafol.NFather_TbTakafolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCode_TbTakafolNull() As Boolean
            Return Me.IsNull(Me.tableTbTakafol.Code_TbTakafolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCode_TbTakafolNull()
            Me(Me.tableTbTakafol.Code_TbTakafolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtBorn_TbTakafolNull() As Boolean
            Return Me.IsNull(Me.tableTbTakafol.DtBorn_TbTakafolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtBorn_TbTakafolNull()
            Me(Me.tableTbTakafol.DtBorn_TbTakafolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNesbat_TbTakafolNull() As Boolean
            Return Me.IsNull(Me.tableTbTakafol.Nesbat_TbTakafolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNesbat_TbTakafolNull()
            Me(Me.tableTbTakafol.Nesbat_TbTakafolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsJensiat_TbTakafolNull() As Boolean
            Return Me.IsNull(Me.tableTbTakafol.Jensiat_TbTakafolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetJensiat_TbTakafolNull()
            Me(Me.tableTbTakafol.Jensiat_TbTakafolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOccupationState_TbTakafolNull() As Boolean
            Return Me.IsNull(Me.tableTbTakafol.OccupationState_TbTakafolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOccupationState_TbTakafolNull()
            Me(Me.tableTbTakafol.OccupationState_TbTakafolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsId_TbPrsNull() As Boolean
            Return Me.IsNull(Me.tableTbTakafol.Id_TbPrsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetId_TbPrsNull()
            Me(Me.tableTbTakafol.Id_TbPrsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbTakafolNull() As Boolean
            Return Me.IsNull(Me.tableTbTakafol.ID_TbTakafolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbTakafolNull()
            Me(Me.tableTbTakafol.ID_TbTakafolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC1Null() As Boolean
            Return Me.IsNull(Me.tableTbTakafol.C1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC1Null()
            Me(Me.tableTbTakafol.C1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC2Null() As Boolean
            Return Me.IsNull(Me.tableTbTakafol.C2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC2Null()
            Me(Me.tableTbTakafol.C2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC3Null() As Boolean
            Return Me.IsNull(Me.tableTbTakafol.C3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC3Null()
            Me(Me.tableTbTakafol.C3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC4Null() As Boolean
            Return Me.IsNull(Me.tableTbTakafol.C4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC4Null()
            Me(Me.tableTbTakafol.C4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC5Null() As Boolean
            Return Me.IsNull(Me.tableTbTakafol.C5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC5Null()
            Me(Me.tableTbTakafol.C5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC6Null() As Boolean
            Return Me.IsNull(Me.tableTbTakafol.C6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC6Null()
            Me(Me.tableTbTakafol.C6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC7Null() As Boolean
            Return Me.IsNull(Me.tableTbTakafol.C7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC7Null()
            Me(Me.tableTbTakafol.C7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC8Null() As Boolean
            Return Me.IsNull(Me.tableTbTakafol.C8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC8Null()
            Me(Me.tableTbTakafol.C8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC9Null() As Boolean
            Return Me.IsNull(Me.tableTbTakafol.C9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC9Null()
            Me(Me.tableTbTakafol.C9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC10Null() As Boolean
            Return Me.IsNull(Me.tableTbTakafol.C10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC10Null()
            Me(Me.tableTbTakafol.C10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStatus_Taahol_TbTakafolNull() As Boolean
            Return Me.IsNull(Me.tableTbTakafol.Status_Taahol_TbTakafolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStatus_Taahol_TbTakafolNull()
            Me(Me.tableTbTakafol.Status_Taahol_TbTakafolColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TbTakafolRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TbTakafolRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TbTakafolRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As TbTakafolRow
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
