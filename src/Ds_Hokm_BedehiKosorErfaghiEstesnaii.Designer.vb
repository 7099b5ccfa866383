Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("Ds_Hokm_BedehiKosorErfaghiEstesnaii"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class Ds_Hokm_BedehiKosorErfaghiEstesnaii
    Inherits Global.System.Data.DataSet

    Private tableTbHokm_BedehiKosorErfaghiEstesnaii As TbHokm_BedehiKosorErfaghiEstesnaiiDataTable

    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, False)
        If (Me.IsBinarySerialized(info, context) = True) Then
            Me.InitVars(False)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("TbHokm_BedehiKosorErfaghiEstesnaii")) Is Nothing) Then
                MyBase.Tables.Add(New TbHokm_BedehiKosorErfaghiEstesnaiiDataTable(ds.Tables("TbHokm_BedehiKosorErfaghiEstesnaii")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property TbHokm_BedehiKosorErfaghiEstesnaii() As TbHokm_BedehiKosorErfaghiEstesnaiiDataTable
        Get
            Return Me.tableTbHokm_BedehiKosorErfaghiEstesnaii
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.BrowsableAttribute(True), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set(ByVal value As Global.System.Data.SchemaSerializationMode)
            Me._schemaSerializationMode = value
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As Ds_Hokm_BedehiKosorErfaghiEstesnaii = CType(MyBase.Clone, Ds_Hokm_BedehiKosorErfaghiEstesnaii)
        cln.InitVars()
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset()
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("TbHokm_BedehiKosorErfaghiEstesnaii")) Is Nothing) Then
                MyBase.Tables.Add(New TbHokm_BedehiKosorErfaghiEstesnaiiDataTable(ds.Tables("TbHokm_BedehiKosorErfaghiEstesnaii")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXml(reader)
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars()
        Me.InitVars(True)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableTbHokm_BedehiKosorErfaghiEstesnaii = CType(MyBase.Tables("TbHokm_BedehiKosorErfaghiEstesnaii"), TbHokm_BedehiKosorErfaghiEstesnaiiDataTable)
        If (initTable = True) Then
            If (Not (Me.tableTbHokm_BedehiKosorErfaghiEstesnaii) Is Nothing) Then
                Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.InitVars()
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub InitClass()
        Me.DataSetName = "Ds_Hokm_BedehiKosorErfaghiEstesnaii"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/Ds_Hokm_BedehiKosorErfaghiEstesnaii.xsd"
        Me.EnforceConstraints = True
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableTbHokm_BedehiKosorErfaghiEstesnaii = New TbHokm_BedehiKosorErfaghiEstesnaiiDataTable()
        MyBase.Tables.Add(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeTbHokm_BedehiKosorErfaghiEstesnaii() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As Ds_Hokm_BedehiKosorErfaghiEstesnaii = New Ds_Hokm_BedehiKosorErfaghiEstesnaii()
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
                    schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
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
                    s1.Close()
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close()
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Delegate Sub TbHokm_BedehiKosorErfaghiEstesnaiiRowChangeEventHandler(ByVal sender As Object, ByVal e As TbHokm_BedehiKosorErfaghiEstesnaiiRowChangeEvent)

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Partial Public Class TbHokm_BedehiKosorErfaghiEstesnaiiDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private ColumnID_TbHBedehiKosor As Global.System.Data.DataColumn

        Private ColumnId_TbPrs As Global.System.Data.DataColumn

        Private ColumnSnHokm As Global.System.Data.DataColumn

        Private ColumnDtSodor As Global.System.Data.DataColumn

        Private ColumnDtEjra As Global.System.Data.DataColumn

        Private ColumnTabageh As Global.System.Data.DataColumn

        Private ColumnFi_Shoghl As Global.System.Data.DataColumn

        Private ColumnFi_Shaghel As Global.System.Data.DataColumn

        Private ColumnFi_FogholadeShoghl As Global.System.Data.DataColumn

        Private ColumnFi_TafavotTatbigh As Global.System.Data.DataColumn

        Private ColumnFi_Sayer_Mashmol_Kosor As Global.System.Data.DataColumn

        Private ColumnSum_Kosor As Global.System.Data.DataColumn

        Private ColumnId_TbHokms As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "TbHokm_BedehiKosorErfaghiEstesnaii"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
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

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ID_TbHBedehiKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnID_TbHBedehiKosor
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Id_TbPrsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnId_TbPrs
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property SnHokmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSnHokm
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property DtSodorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDtSodor
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property DtEjraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDtEjra
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property TabagehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnTabageh
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Fi_ShoghlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnFi_Shoghl
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Fi_ShaghelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnFi_Shaghel
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Fi_FogholadeShoghlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnFi_FogholadeShoghl
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Fi_TafavotTatbighColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnFi_TafavotTatbigh
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Fi_Sayer_Mashmol_KosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnFi_Sayer_Mashmol_Kosor
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Sum_KosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSum_Kosor
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Id_TbHokmsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnId_TbHokms
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As TbHokm_BedehiKosorErfaghiEstesnaiiRow
            Get
                Return CType(Me.Rows(index), TbHokm_BedehiKosorErfaghiEstesnaiiRow)
            End Get
        End Property

        Public Event TbHokm_BedehiKosorErfaghiEstesnaiiRowChanging As TbHokm_BedehiKosorErfaghiEstesnaiiRowChangeEventHandler

        Public Event TbHokm_BedehiKosorErfaghiEstesnaiiRowChanged As TbHokm_BedehiKosorErfaghiEstesnaiiRowChangeEventHandler

        Public Event TbHokm_BedehiKosorErfaghiEstesnaiiRowDeleting As TbHokm_BedehiKosorErfaghiEstesnaiiRowChangeEventHandler

        Public Event TbHokm_BedehiKosorErfaghiEstesnaiiRowDeleted As TbHokm_BedehiKosorErfaghiEstesnaiiRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddTbHokm_BedehiKosorErfaghiEstesnaiiRow(ByVal row As TbHokm_BedehiKosorErfaghiEstesnaiiRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddTbHokm_BedehiKosorErfaghiEstesnaiiRow(ByVal ID_TbHBedehiKosor As String, ByVal Id_TbPrs As String, ByVal SnHokm As String, ByVal DtSodor As String, ByVal DtEjra As String, ByVal Tabageh As Long, ByVal Fi_Shoghl As Long, ByVal Fi_Shaghel As Long, ByVal Fi_FogholadeShoghl As Long, ByVal Fi_TafavotTatbigh As Long, ByVal Fi_Sayer_Mashmol_Kosor As Long, ByVal Sum_Kosor As Long, ByVal Id_TbHokms As String) As TbHokm_BedehiKosorErfaghiEstesnaiiRow
            Dim rowTbHokm_BedehiKosorErfaghiEstesnaiiRow As TbHokm_BedehiKosorErfaghiEstesnaiiRow = CType(Me.NewRow, TbHokm_BedehiKosorErfaghiEstesnaiiRow)
            Dim columnValuesArray() As Object = New Object() {ID_TbHBedehiKosor, Id_TbPrs, SnHokm, DtSodor, DtEjra, Tabageh, Fi_Shoghl, Fi_Shaghel, Fi_FogholadeShoghl, Fi_TafavotTatbigh, Fi_Sayer_Mashmol_Kosor, Sum_Kosor, Id_TbHokms}
            rowTbHokm_BedehiKosorErfaghiEstesnaiiRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTbHokm_BedehiKosorErfaghiEstesnaiiRow)
            Return rowTbHokm_BedehiKosorErfaghiEstesnaiiRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TbHokm_BedehiKosorErfaghiEstesnaiiDataTable = CType(MyBase.Clone, TbHokm_BedehiKosorErfaghiEstesnaiiDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TbHokm_BedehiKosorErfaghiEstesnaiiDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.ColumnID_TbHBedehiKosor = MyBase.Columns("ID_TbHBedehiKosor")
            Me.ColumnId_TbPrs = MyBase.Columns("Id_TbPrs")
            Me.ColumnSnHokm = MyBase.Columns("SnHokm")
            Me.ColumnDtSodor = MyBase.Columns("DtSodor")
            Me.ColumnDtEjra = MyBase.Columns("DtEjra")
            Me.ColumnTabageh = MyBase.Columns("Tabageh")
            Me.ColumnFi_Shoghl = MyBase.Columns("Fi_Shoghl")
            Me.ColumnFi_Shaghel = MyBase.Columns("Fi_Shaghel")
            Me.ColumnFi_FogholadeShoghl = MyBase.Columns("Fi_FogholadeShoghl")
            Me.ColumnFi_TafavotTatbigh = MyBase.Columns("Fi_TafavotTatbigh")
            Me.ColumnFi_Sayer_Mashmol_Kosor = MyBase.Columns("Fi_Sayer_Mashmol_Kosor")
            Me.ColumnSum_Kosor = MyBase.Columns("Sum_Kosor")
            Me.ColumnId_TbHokms = MyBase.Columns("Id_TbHokms")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.ColumnID_TbHBedehiKosor = New Global.System.Data.DataColumn("ID_TbHBedehiKosor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnID_TbHBedehiKosor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnID_TbHBedehiKosor")
            Me.ColumnID_TbHBedehiKosor.ExtendedProperties.Add("Generator_UserColumnName", "ID_TbHBedehiKosor")
            MyBase.Columns.Add(Me.ColumnID_TbHBedehiKosor)
            Me.ColumnId_TbPrs = New Global.System.Data.DataColumn("Id_TbPrs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnId_TbPrs.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnId_TbPrs")
            Me.ColumnId_TbPrs.ExtendedProperties.Add("Generator_UserColumnName", "Id_TbPrs")
            MyBase.Columns.Add(Me.ColumnId_TbPrs)
            Me.ColumnSnHokm = New Global.System.Data.DataColumn("SnHokm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSnHokm.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSnHokm")
            Me.ColumnSnHokm.ExtendedProperties.Add("Generator_UserColumnName", "SnHokm")
            MyBase.Columns.Add(Me.ColumnSnHokm)
            Me.ColumnDtSodor = New Global.System.Data.DataColumn("DtSodor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtSodor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtSodor")
            Me.ColumnDtSodor.ExtendedProperties.Add("Generator_UserColumnName", "DtSodor")
            MyBase.Columns.Add(Me.ColumnDtSodor)
            Me.ColumnDtEjra = New Global.System.Data.DataColumn("DtEjra", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtEjra.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtEjra")
            Me.ColumnDtEjra.ExtendedProperties.Add("Generator_UserColumnName", "DtEjra")
            MyBase.Columns.Add(Me.ColumnDtEjra)
            Me.ColumnTabageh = New Global.System.Data.DataColumn("Tabageh", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnTabageh.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnTabageh")
            Me.ColumnTabageh.ExtendedProperties.Add("Generator_UserColumnName", "Tabageh")
            MyBase.Columns.Add(Me.ColumnTabageh)
            Me.ColumnFi_Shoghl = New Global.System.Data.DataColumn("Fi_Shoghl", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFi_Shoghl.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFi_Shoghl")
            Me.ColumnFi_Shoghl.ExtendedProperties.Add("Generator_UserColumnName", "Fi_Shoghl")
            MyBase.Columns.Add(Me.ColumnFi_Shoghl)
            Me.ColumnFi_Shaghel = New Global.System.Data.DataColumn("Fi_Shaghel", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFi_Shaghel.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFi_Shaghel")
            Me.ColumnFi_Shaghel.ExtendedProperties.Add("Generator_UserColumnName", "Fi_Shaghel")
            MyBase.Columns.Add(Me.ColumnFi_Shaghel)
            Me.ColumnFi_FogholadeShoghl = New Global.System.Data.DataColumn("Fi_FogholadeShoghl", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFi_FogholadeShoghl.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFi_FogholadeShoghl")
            Me.ColumnFi_FogholadeShoghl.ExtendedProperties.Add("Generator_UserColumnName", "Fi_FogholadeShoghl")
            MyBase.Columns.Add(Me.ColumnFi_FogholadeShoghl)
            Me.ColumnFi_TafavotTatbigh = New Global.System.Data.DataColumn("Fi_TafavotTatbigh", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFi_TafavotTatbigh.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFi_TafavotTatbigh")
            Me.ColumnFi_TafavotTatbigh.ExtendedProperties.Add("Generator_UserColumnName", "Fi_TafavotTatbigh")
            MyBase.Columns.Add(Me.ColumnFi_TafavotTatbigh)
            Me.ColumnFi_Sayer_Mashmol_Kosor = New Global.System.Data.DataColumn("Fi_Sayer_Mashmol_Kosor", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFi_Sayer_Mashmol_Kosor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFi_Sayer_Mashmol_Kosor")
            Me.ColumnFi_Sayer_Mashmol_Kosor.ExtendedProperties.Add("Generator_UserColumnName", "Fi_Sayer_Mashmol_Kosor")
            MyBase.Columns.Add(Me.ColumnFi_Sayer_Mashmol_Kosor)
            Me.ColumnSum_Kosor = New Global.System.Data.DataColumn("Sum_Kosor", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSum_Kosor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSum_Kosor")
            Me.ColumnSum_Kosor.ExtendedProperties.Add("Generator_UserColumnName", "Sum_Kosor")
            MyBase.Columns.Add(Me.ColumnSum_Kosor)
            Me.ColumnId_TbHokms = New Global.System.Data.DataColumn("Id_TbHokms", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnId_TbHokms.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnId_TbHokms")
            Me.ColumnId_TbHokms.ExtendedProperties.Add("Generator_UserColumnName", "Id_TbHokms")
            MyBase.Columns.Add(Me.ColumnId_TbHokms)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewTbHokm_BedehiKosorErfaghiEstesnaiiRow() As TbHokm_BedehiKosorErfaghiEstesnaiiRow
            Return CType(Me.NewRow, TbHokm_BedehiKosorErfaghiEstesnaiiRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TbHokm_BedehiKosorErfaghiEstesnaiiRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TbHokm_BedehiKosorErfaghiEstesnaiiRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TbHokm_BedehiKosorErfaghiEstesnaiiRowChangedEvent) Is Nothing) Then
                RaiseEvent TbHokm_BedehiKosorErfaghiEstesnaiiRowChanged(Me, New TbHokm_BedehiKosorErfaghiEstesnaiiRowChangeEvent(CType(e.Row, TbHokm_BedehiKosorErfaghiEstesnaiiRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TbHokm_BedehiKosorErfaghiEstesnaiiRowChangingEvent) Is Nothing) Then
                RaiseEvent TbHokm_BedehiKosorErfaghiEstesnaiiRowChanging(Me, New TbHokm_BedehiKosorErfaghiEstesnaiiRowChangeEvent(CType(e.Row, TbHokm_BedehiKosorErfaghiEstesnaiiRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TbHokm_BedehiKosorErfaghiEstesnaiiRowDeletedEvent) Is Nothing) Then
                RaiseEvent TbHokm_BedehiKosorErfaghiEstesnaiiRowDeleted(Me, New TbHokm_BedehiKosorErfaghiEstesnaiiRowChangeEvent(CType(e.Row, TbHokm_BedehiKosorErfaghiEstesnaiiRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TbHokm_BedehiKosorErfaghiEstesnaiiRowDeletingEvent) Is Nothing) Then
                RaiseEvent TbHokm_BedehiKosorErfaghiEstesnaiiRowDeleting(Me, New TbHokm_BedehiKosorErfaghiEstesnaiiRowChangeEvent(CType(e.Row, TbHokm_BedehiKosorErfaghiEstesnaiiRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveTbHokm_BedehiKosorErfaghiEstesnaiiRow(ByVal row As TbHokm_BedehiKosorErfaghiEstesnaiiRow)
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As Ds_Hokm_BedehiKosorErfaghiEstesnaii = New Ds_Hokm_BedehiKosorErfaghiEstesnaii()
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
            attribute2.FixedValue = "TbHokm_BedehiKosorErfaghiEstesnaiiDataTable"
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
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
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
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Partial Public Class TbHokm_BedehiKosorErfaghiEstesnaiiRow
        Inherits Global.System.Data.DataRow

        Private tableTbHokm_BedehiKosorErfaghiEstesnaii As TbHokm_BedehiKosorErfaghiEstesnaiiDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTbHokm_BedehiKosorErfaghiEstesnaii = CType(Me.Table, TbHokm_BedehiKosorErfaghiEstesnaiiDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ID_TbHBedehiKosor() As String
            Get
                Try
                    Return CType(Me(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.ID_TbHBedehiKosorColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbHBedehiKosor' in table 'TbHokm_BedehiKosorErfaghiEstesnaii' " & _
                            "is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.ID_TbHBedehiKosorColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Id_TbPrs() As String
            Get
                Try
                    Return CType(Me(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.Id_TbPrsColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Id_TbPrs' in table 'TbHokm_BedehiKosorErfaghiEstesnaii' is DB" & _
                            "Null.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.Id_TbPrsColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property SnHokm() As String
            Get
                Try
                    Return CType(Me(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.SnHokmColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SnHokm' in table 'TbHokm_BedehiKosorErfaghiEstesnaii' is DBNu" & _
                            "ll.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.SnHokmColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property DtSodor() As String
            Get
                Try
                    Return CType(Me(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.DtSodorColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtSodor' in table 'TbHokm_BedehiKosorErfaghiEstesnaii' is DB" & _
                            "Null.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.DtSodorColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property DtEjra() As String
            Get
                Try
                    Return CType(Me(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.DtEjraColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtEjra' in table 'TbHokm_BedehiKosorErfaghiEstesnaii' is DBNu" & _
                            "ll.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.DtEjraColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Tabageh() As Long
            Get
                Try
                    Return CType(Me(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.TabagehColumn), Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tabageh' in table 'TbHokm_BedehiKosorErfaghiEstesnaii' is DBNu" & _
                            "ll.", e)
                End Try
            End Get
            Set(ByVal value As Long)
                Me(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.TabagehColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Fi_Shoghl() As Long
            Get
                Try
                    Return CType(Me(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.Fi_ShoghlColumn), Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fi_Shoghl' in table 'TbHokm_BedehiKosorErfaghiEstesnaii' is DB" & _
                            "Null.", e)
                End Try
            End Get
            Set(ByVal value As Long)
                Me(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.Fi_ShoghlColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Fi_Shaghel() As Long
            Get
                Try
                    Return CType(Me(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.Fi_ShaghelColumn), Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fi_Shaghel' in table 'TbHokm_BedehiKosorErfaghiEstesnaii' is " & _
                            "DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Long)
                Me(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.Fi_ShaghelColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Fi_FogholadeShoghl() As Long
            Get
                Try
                    Return CType(Me(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.Fi_FogholadeShoghlColumn), Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fi_FogholadeShoghl' in table 'TbHokm_BedehiKosorErfaghiEstesn" & _
                            "aii' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Long)
                Me(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.Fi_FogholadeShoghlColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Fi_TafavotTatbigh() As Long
            Get
                Try
                    Return CType(Me(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.Fi_TafavotTatbighColumn), Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fi_TafavotTatbigh' in table 'TbHokm_BedehiKosorErfaghiEstesna" & _
                            "ii' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Long)
                Me(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.Fi_TafavotTatbighColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Fi_Sayer_Mashmol_Kosor() As Long
            Get
                Try
                    Return CType(Me(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.Fi_Sayer_Mashmol_KosorColumn), Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fi_Sayer_Mashmol_Kosor' in table 'TbHokm_BedehiKosorErfaghiE" & _
                            "stesnaii' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Long)
                Me(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.Fi_Sayer_Mashmol_KosorColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Sum_Kosor() As Long
            Get
                Try
                    Return CType(Me(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.Sum_KosorColumn), Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sum_Kosor' in table 'TbHokm_BedehiKosorErfaghiEstesnaii' is DB" & _
                            "Null.", e)
                End Try
            End Get
            Set(ByVal value As Long)
                Me(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.Sum_KosorColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Id_TbHokms() As String
            Get
                Try
                    Return CType(Me(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.Id_TbHokmsColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Id_TbHokms' in table 'TbHokm_BedehiKosorErfaghiEstesnaii' is D" & _
                            "BNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.Id_TbHokmsColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsID_TbHBedehiKosorNull() As Boolean
            Return Me.IsNull(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.ID_TbHBedehiKosorColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetID_TbHBedehiKosorNull()
            Me(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.ID_TbHBedehiKosorColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsId_TbPrsNull() As Boolean
            Return Me.IsNull(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.Id_TbPrsColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetId_TbPrsNull()
            Me(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.Id_TbPrsColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsSnHokmNull() As Boolean
            Return Me.IsNull(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.SnHokmColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetSnHokmNull()
            Me(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.SnHokmColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDtSodorNull() As Boolean
            Return Me.IsNull(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.DtSodorColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDtSodorNull()
            Me(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.DtSodorColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDtEjraNull() As Boolean
            Return Me.IsNull(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.DtEjraColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDtEjraNull()
            Me(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.DtEjraColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTabagehNull() As Boolean
            Return Me.IsNull(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.TabagehColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTabagehNull()
            Me(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.TabagehColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsFi_ShoghlNull() As Boolean
            Return Me.IsNull(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.Fi_ShoghlColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetFi_ShoghlNull()
            Me(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.Fi_ShoghlColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsFi_ShaghelNull() As Boolean
            Return Me.IsNull(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.Fi_ShaghelColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetFi_ShaghelNull()
            Me(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.Fi_ShaghelColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsFi_FogholadeShoghlNull() As Boolean
            Return Me.IsNull(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.Fi_FogholadeShoghlColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetFi_FogholadeShoghlNull()
            Me(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.Fi_FogholadeShoghlColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsFi_TafavotTatbighNull() As Boolean
            Return Me.IsNull(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.Fi_TafavotTatbighColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetFi_TafavotTatbighNull()
            Me(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.Fi_TafavotTatbighColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsFi_Sayer_Mashmol_KosorNull() As Boolean
            Return Me.IsNull(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.Fi_Sayer_Mashmol_KosorColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetFi_Sayer_Mashmol_KosorNull()
            Me(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.Fi_Sayer_Mashmol_KosorColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsSum_KosorNull() As Boolean
            Return Me.IsNull(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.Sum_KosorColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetSum_KosorNull()
            Me(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.Sum_KosorColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsId_TbHokmsNull() As Boolean
            Return Me.IsNull(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.Id_TbHokmsColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetId_TbHokmsNull()
            Me(Me.tableTbHokm_BedehiKosorErfaghiEstesnaii.Id_TbHokmsColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class TbHokm_BedehiKosorErfaghiEstesnaiiRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As TbHokm_BedehiKosorErfaghiEstesnaiiRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As TbHokm_BedehiKosorErfaghiEstesnaiiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As TbHokm_BedehiKosorErfaghiEstesnaiiRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
