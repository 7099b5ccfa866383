' A strongly typed ADO.NET DataSet that holds one table of ten columns: seven Long columns that
' default to zero and three String columns with no default. The outer DataSet class builds that
' table in InitClass and caches a reference to it in a field. InitVars re-finds the table after
' cloning, deserialization, XML reading or removal of a table. The nested table class exposes its
' columns, typed row creation and typed row-change events. The nested row class reads and writes
' each column through the table's cached column fields, and turns a DBNull read into
' StrongTypingException. Two shared schema-provider methods put the DataSet's XSD into an
' XmlSchemaSet, skipping the add when a byte-identical schema for the same namespace is already
' there.
Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("Ds_BedehiFi_BedehiKosorErfaghiEstesnaii"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class Ds_BedehiFi_BedehiKosorErfaghiEstesnaii
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Cached reference to the single typed table, set by InitClass and refreshed by InitVars. It
    ''' becomes Nothing when the Tables collection holds no table under that name, for example after
    ''' the table is removed or when a deserialized schema lacked it.
    ''' </summary>
    Private tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii As Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiDataTable
    
    ''' <summary>
    ''' Backing store for the overridden SchemaSerializationMode property. It starts as
    ''' IncludeSchema, InitClass sets it to the same value again, and Clone copies it to the copy by
    ''' hand.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        ' BeginInit and EndInit bracket the table set-up so the DataSet stays in initialization
        ' mode while InitClass creates and adds the table.
        Me.BeginInit
        Me.InitClass
        ' The handler is attached only after InitClass has added the table, so building the schema
        ' never reaches SchemaChanged; one handler instance serves both the Tables and Relations
        ' collections.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        ' Passing false for the last argument stops the base constructor from building the schema
        ' itself; this constructor rebuilds it below from whichever serialized form was used.
        MyBase.New(info, context, false)
        ' In binary form the base constructor has already restored the tables, so only the table
        ' field is rebound here; InitVars(False) leaves the table's column fields to the table's
        ' own deserialization constructor, which calls its InitVars.
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        ' The XML branch starts from the schema text saved under the "XmlSchema" key; the row data
        ' itself is read later by GetSerializationData.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' With IncludeSchema, the schema is read into a plain DataSet first, then the matching
        ' table is wrapped in a typed table and the plain DataSet is merged in. This way the typed
        ' column fields end up bound to columns inside this instance.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' When the serialized schema has no table of this name, no typed table is added, and
            ' the InitVars call below leaves the table field as Nothing.
            If (Not (ds.Tables("Tb_BedehiFi_BedehiKosorErfaghiEstesnaii")) Is Nothing) Then
                MyBase.Tables.Add(New Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiDataTable(ds.Tables("Tb_BedehiFi_BedehiKosorErfaghiEstesnaii")))
            End If
            ' DataSet-level settings are copied from the schema before Merge, so the merge runs
            ' with the same locale, case sensitivity and constraint setting as the serialized
            ' DataSet.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge with MissingSchemaAction.Add copies the columns into the typed table, which
            ' the wrapping constructor created empty. PreserveChanges False lets incoming values
            ' win. Here the source holds schema only, so no rows come across yet.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' Binds the table field and, through initTable True, the column fields to the objects
            ' the merge just created.
            Me.InitVars
        Else
            ' With ExcludeSchema the schema text is read straight into this instance instead of
            ' going through the wrap-and-merge path.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Rows are loaded only now, after either branch has put a schema in place for them to fit
        ' into.
        Me.GetSerializationData(info, context)
        ' Handlers are attached last so the table additions above do not reach SchemaChanged.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    ''' <summary>
    ''' Returns the cached table field without a lookup, so the result can be Nothing when the table
    ''' has been removed or was absent from a deserialized schema.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Tb_BedehiFi_BedehiKosorErfaghiEstesnaii() As Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiDataTable
        Get
            Return Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii
        End Get
    End Property
    
    ''' <summary>
    ''' Overrides the base property only to store the mode in a field and show it in the designer;
    ''' Clone and InitClass both rely on this field.
    ''' </summary>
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
    
    ''' <summary>
    ''' Tables and Relations are shadowed only to hide them from designer serialization; both return
    ''' the base collections unchanged. Together with ShouldSerializeTables returning False, this
    ''' keeps the designer from writing table set-up code, since InitClass creates the table itself.
    ''' </summary>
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
    
    ''' <summary>
    ''' Overrides the base hook so a derived instance gets the same table set-up as the public
    ''' constructor, again inside BeginInit and EndInit.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' The base Clone copies the schema but not the rows. InitVars then rebinds the copy's table
    ''' and column fields by name to the objects in the copy's own collections. The serialization
    ''' mode lives in a private field, so it is copied over by hand.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As Ds_BedehiFi_BedehiKosorErfaghiEstesnaii = CType(MyBase.Clone,Ds_BedehiFi_BedehiKosorErfaghiEstesnaii)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    ''' <summary>
    ''' Returning False keeps designer serialization from emitting the Tables collection; the typed
    ''' table is always recreated by InitClass instead.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Reads this DataSet from XML when the XML serialization path calls into it. With
    ''' IncludeSchema the whole input, schema and data, is read into a plain DataSet and then
    ''' wrapped and merged as in the deserialization constructor, so rows do come across here.
    ''' Otherwise the XML is read directly into this instance.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset clears the table that InitClass added. Without it, adding a second table with
            ' the same name and namespace would fail with a duplicate-name error.
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Tb_BedehiFi_BedehiKosorErfaghiEstesnaii")) Is Nothing) Then
                MyBase.Tables.Add(New Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiDataTable(ds.Tables("Tb_BedehiFi_BedehiKosorErfaghiEstesnaii")))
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
            ' After a direct ReadXml, the table and column fields are rebound in case reading
            ' replaced or added schema objects.
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Builds an XmlSchema object from this instance by writing its XSD into a memory stream and
    ''' parsing it back. Both schema-provider methods call this to get the schema they register.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' The writer leaves the stream positioned at its end; rewinding to 0 is required or the
        ' reader would see no content.
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        ' The parameterless overload always refreshes the column fields as well.
        Me.InitVars(true)
    End Sub
    
    ''' <summary>
    ''' Looks the table up by name. If it is missing, CType of Nothing gives Nothing and the column
    ''' refresh is skipped. A table of that name that is not the typed class would fail the cast
    ''' with InvalidCastException. Passing False refreshes only the table field.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii = CType(MyBase.Tables("Tb_BedehiFi_BedehiKosorErfaghiEstesnaii"),Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii) Is Nothing) Then
                Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii.InitVars
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' Sets the DataSet identity used by XML reading and writing. The Namespace set here is also
    ''' the namespace that GetTypedDataSetSchema and GetTypedTableSchema read from a fresh instance.
    ''' It then creates the typed table and adds it to the Tables collection.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "Ds_BedehiFi_BedehiKosorErfaghiEstesnaii"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/Ds_BedehiFi_BedehiKosorErfaghiEstesnaii.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii = New Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiDataTable()
        MyBase.Tables.Add(Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii)
    End Sub
    
    ''' <summary>
    ''' Returns False so designer serialization skips the table property; the table comes from
    ''' InitClass.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTb_BedehiFi_BedehiKosorErfaghiEstesnaii() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Only Remove actions trigger a rebind, so a table field pointing at a removed table is reset,
    ''' to Nothing unless another table now has that name. Additions are ignored because InitClass,
    ''' Merge and the deserialization paths call InitVars themselves.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Schema provider named by the class attribute for XML serialization. It returns a complex
    ''' type whose only particle is an any element restricted to this DataSet's namespace, and makes
    ''' sure the DataSet's full schema is in the set. If it is called twice with the same set, the
    ''' second call finds the byte-identical schema already there and adds nothing.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' A throwaway instance is built only to read its Namespace and produce its schema.
        Dim ds As Ds_BedehiFi_BedehiKosorErfaghiEstesnaii = New Ds_BedehiFi_BedehiKosorErfaghiEstesnaii()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' Comparison is needed only when the set already holds schemas for this target namespace;
        ' otherwise the schema is added directly at the end.
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    ' SetLength(0) empties the reused buffer so each candidate schema is written
                    ' from the start.
                    s2.SetLength(0)
                    schema.Write(s2)
                    ' Equal lengths are checked first as a cheap filter. The byte loop then stops
                    ' at the first mismatch or at the end of s1. Example: two 4,000-byte schemas
                    ' that differ at byte 100 leave Position at 100, not 4,000, so this candidate
                    ' is rejected.
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        ' The whole serialized schema matched an existing one, so the type is
                        ' returned without adding the schema again.
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                ' Both memory streams are closed on every exit, including the early return on a
                ' match and any exception thrown while writing schemas.
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        ' Reached when the namespace was absent or no existing schema matched byte for byte.
        xs.Add(dsSchema)
        Return type
    End Function
    
    ''' <summary>
    ''' Signature shared by the four typed row events; the argument carries the typed row and the
    ''' DataRowAction.
    ''' </summary>
    Public Delegate Sub Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRowChangeEventHandler(ByVal sender As Object, ByVal e As Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Each column has a cached DataColumn field. InitClass creates the columns and InitVars
        ''' finds them again by name after cloning or deserialization. The typed row accessors read
        ''' these fields, so they must be set before any row property is used.
        ''' </summary>
        Private ColumnID_TbFiBedehiKosor As Global.System.Data.DataColumn
        
        Private ColumnMabna As Global.System.Data.DataColumn
        
        Private ColumnPer As Global.System.Data.DataColumn
        
        Private ColumnTedadGhest As Global.System.Data.DataColumn
        
        Private ColumnSahm_Mostakhdem As Global.System.Data.DataColumn
        
        Private ColumnSahm_Karfarma As Global.System.Data.DataColumn
        
        Private ColumnMajmo As Global.System.Data.DataColumn
        
        Private ColumnID_TbHBedehiKosor As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' DtStart and DtEnd get no default value and no extended properties in InitClass, so a new
        ''' row holds DBNull in them until they are set.
        ''' </summary>
        Private columnDtStart As Global.System.Data.DataColumn
        
        Private columnDtEnd As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            ' The table name is set before InitClass; InitVars and the DataSet-level lookups find
            ' the table and its columns by name.
            Me.TableName = "Tb_BedehiFi_BedehiKosorErfaghiEstesnaii"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Wraps the settings of a plain table read from a schema: name, prefix and capacity, plus
        ''' case sensitivity, locale and namespace only when they differ from the source table's
        ''' DataSet. Otherwise they are inherited from the DataSet this table joins. No columns are
        ''' copied; callers supply them through Merge. The source table must belong to a DataSet, or
        ''' the comparisons fail on Nothing.
        ''' </summary>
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
            ' The base constructor restores the columns from serialized data; InitVars then binds
            ' the cached fields to them by name.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Like the other column properties, returns the cached field. It is Nothing in a table
        ''' made by the wrapping constructor until InitVars has run after the merge.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_TbFiBedehiKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnID_TbFiBedehiKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MabnaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMabna
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnPer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TedadGhestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnTedadGhest
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sahm_MostakhdemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSahm_Mostakhdem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sahm_KarfarmaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSahm_Karfarma
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MajmoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMajmo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_TbHBedehiKosorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnID_TbHBedehiKosor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtStartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDtStart
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtEndColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDtEnd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Same value as Rows.Count, so rows marked Deleted but not yet accepted are still
                ' counted.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRow
            Get
                ' Index is zero-based, and an out-of-range index fails inside Rows. The cast
                ' relies on NewRowFromBuilder producing typed rows.
                Return CType(Me.Rows(index),Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Changing and Deleting are raised before the change is applied, Changed and Deleted after
        ''' it. Each is raised from the matching override below, after the base handlers.
        ''' </summary>
        Public Event Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRowChanging As Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRowChangeEventHandler
        
        Public Event Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRowChanged As Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRowChangeEventHandler
        
        Public Event Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRowDeleting As Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRowChangeEventHandler
        
        Public Event Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRowDeleted As Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTb_BedehiFi_BedehiKosorErfaghiEstesnaiiRow(ByVal row As Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTb_BedehiFi_BedehiKosorErfaghiEstesnaiiRow(ByVal ID_TbFiBedehiKosor As Long, ByVal Mabna As Long, ByVal Per As Long, ByVal TedadGhest As Long, ByVal Sahm_Mostakhdem As Long, ByVal Sahm_Karfarma As Long, ByVal Majmo As Long, ByVal ID_TbHBedehiKosor As String, ByVal DtStart As String, ByVal DtEnd As String) As Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRow
            ' Values are assigned through ItemArray, so the parameter order must match the column
            ' order set by InitClass. Example: AddTb_BedehiFi_BedehiKosorErfaghiEstesnaiiRow(1,
            ' 500, …) puts 1 in ID_TbFiBedehiKosor and 500 in Mabna. Reordering the columns would
            ' shift every value.
            Dim rowTb_BedehiFi_BedehiKosorErfaghiEstesnaiiRow As Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRow = CType(Me.NewRow,Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRow)
            Dim columnValuesArray() As Object = New Object() {ID_TbFiBedehiKosor, Mabna, Per, TedadGhest, Sahm_Mostakhdem, Sahm_Karfarma, Majmo, ID_TbHBedehiKosor, DtStart, DtEnd}
            rowTb_BedehiFi_BedehiKosorErfaghiEstesnaiiRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTb_BedehiFi_BedehiKosorErfaghiEstesnaiiRow)
            Return rowTb_BedehiFi_BedehiKosorErfaghiEstesnaiiRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            ' Enumerates the rows as DataRow objects; a For Each with a typed loop variable casts
            ' each one.
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' InitVars rebinds the clone's cached column fields by name to the clone's own Columns
            ' collection.
            Dim cln As Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiDataTable = CType(MyBase.Clone,Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' The base DataTable calls this when it needs a new instance, such as for Clone, so
            ' copies stay of the typed class.
            Return New Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            ' Each lookup is by column name. A missing name leaves its field Nothing, and any row
            ' accessor using that field then fails, so names here must match those in InitClass.
            Me.ColumnID_TbFiBedehiKosor = MyBase.Columns("ID_TbFiBedehiKosor")
            Me.ColumnMabna = MyBase.Columns("Mabna")
            Me.ColumnPer = MyBase.Columns("Per")
            Me.ColumnTedadGhest = MyBase.Columns("TedadGhest")
            Me.ColumnSahm_Mostakhdem = MyBase.Columns("Sahm_Mostakhdem")
            Me.ColumnSahm_Karfarma = MyBase.Columns("Sahm_Karfarma")
            Me.ColumnMajmo = MyBase.Columns("Majmo")
            Me.ColumnID_TbHBedehiKosor = MyBase.Columns("ID_TbHBedehiKosor")
            Me.columnDtStart = MyBase.Columns("DtStart")
            Me.columnDtEnd = MyBase.Columns("DtEnd")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            ' Columns are added in the order that ItemArray and the add overload use.
            ' MappingType.Element writes each column as a child element in XML. The extended
            ' properties record column naming for the designer and do not affect data.
            Me.ColumnID_TbFiBedehiKosor = New Global.System.Data.DataColumn("ID_TbFiBedehiKosor", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnID_TbFiBedehiKosor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnID_TbFiBedehiKosor")
            Me.ColumnID_TbFiBedehiKosor.ExtendedProperties.Add("Generator_UserColumnName", "ID_TbFiBedehiKosor")
            MyBase.Columns.Add(Me.ColumnID_TbFiBedehiKosor)
            Me.ColumnMabna = New Global.System.Data.DataColumn("Mabna", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMabna.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMabna")
            Me.ColumnMabna.ExtendedProperties.Add("Generator_UserColumnName", "Mabna")
            MyBase.Columns.Add(Me.ColumnMabna)
            Me.ColumnPer = New Global.System.Data.DataColumn("Per", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnPer.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnPer")
            Me.ColumnPer.ExtendedProperties.Add("Generator_UserColumnName", "Per")
            MyBase.Columns.Add(Me.ColumnPer)
            Me.ColumnTedadGhest = New Global.System.Data.DataColumn("TedadGhest", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnTedadGhest.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnTedadGhest")
            Me.ColumnTedadGhest.ExtendedProperties.Add("Generator_UserColumnName", "TedadGhest")
            MyBase.Columns.Add(Me.ColumnTedadGhest)
            Me.ColumnSahm_Mostakhdem = New Global.System.Data.DataColumn("Sahm_Mostakhdem", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSahm_Mostakhdem.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSahm_Mostakhdem")
            Me.ColumnSahm_Mostakhdem.ExtendedProperties.Add("Generator_UserColumnName", "Sahm_Mostakhdem")
            MyBase.Columns.Add(Me.ColumnSahm_Mostakhdem)
            Me.ColumnSahm_Karfarma = New Global.System.Data.DataColumn("Sahm_Karfarma", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSahm_Karfarma.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSahm_Karfarma")
            Me.ColumnSahm_Karfarma.ExtendedProperties.Add("Generator_UserColumnName", "Sahm_Karfarma")
            MyBase.Columns.Add(Me.ColumnSahm_Karfarma)
            Me.ColumnMajmo = New Global.System.Data.DataColumn("Majmo", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMajmo.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMajmo")
            Me.ColumnMajmo.ExtendedProperties.Add("Generator_UserColumnName", "Majmo")
            MyBase.Columns.Add(Me.ColumnMajmo)
            Me.ColumnID_TbHBedehiKosor = New Global.System.Data.DataColumn("ID_TbHBedehiKosor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnID_TbHBedehiKosor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnID_TbHBedehiKosor")
            Me.ColumnID_TbHBedehiKosor.ExtendedProperties.Add("Generator_UserColumnName", "ID_TbHBedehiKosor")
            MyBase.Columns.Add(Me.ColumnID_TbHBedehiKosor)
            Me.columnDtStart = New Global.System.Data.DataColumn("DtStart", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDtStart)
            Me.columnDtEnd = New Global.System.Data.DataColumn("DtEnd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDtEnd)
            ' Defaults are set after all columns exist. A new row therefore reads 0 from each of
            ' the seven Long columns, while the three String columns start as DBNull and their
            ' getters throw until the columns are set.
            Me.ColumnID_TbFiBedehiKosor.DefaultValue = CType(0,Long)
            Me.ColumnMabna.DefaultValue = CType(0,Long)
            Me.ColumnPer.DefaultValue = CType(0,Long)
            Me.ColumnTedadGhest.DefaultValue = CType(0,Long)
            Me.ColumnSahm_Mostakhdem.DefaultValue = CType(0,Long)
            Me.ColumnSahm_Karfarma.DefaultValue = CType(0,Long)
            Me.ColumnMajmo.DefaultValue = CType(0,Long)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTb_BedehiFi_BedehiKosorErfaghiEstesnaiiRow() As Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRow
            ' Returns a detached typed row filled with the column defaults; it becomes part of the
            ' table only after one of the Add methods is called.
            Return CType(Me.NewRow,Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Every row this table builds is created here as the typed row class, which the casts
            ' in Item and the event overrides rely on.
            Return New Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Tells the base table the row type, so arrays of rows that the base class creates are
            ' of the typed class.
            Return GetType(Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base call runs first, so plain RowChanged handlers see the change before the
            ' typed event. The event-field check avoids building the typed arguments when nobody
            ' is subscribed.
            MyBase.OnRowChanged(e)
            If (Not (Me.Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRowChangedEvent) Is Nothing) Then
                RaiseEvent Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRowChanged(Me, New Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRowChangeEvent(CType(e.Row,Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised before the change is committed; an exception thrown from a handler cancels
            ' the change in the base DataTable.
            MyBase.OnRowChanging(e)
            If (Not (Me.Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRowChangingEvent) Is Nothing) Then
                RaiseEvent Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRowChanging(Me, New Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRowChangeEvent(CType(e.Row,Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' By the time this fires the row is in the Deleted state; reading its current column
            ' values then throws, so handlers must use the Original version.
            MyBase.OnRowDeleted(e)
            If (Not (Me.Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRowDeletedEvent) Is Nothing) Then
                RaiseEvent Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRowDeleted(Me, New Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRowChangeEvent(CType(e.Row,Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised before the row is marked deleted, while its current values can still be read.
            MyBase.OnRowDeleting(e)
            If (Not (Me.Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRowDeletingEvent) Is Nothing) Then
                RaiseEvent Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRowDeleting(Me, New Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRowChangeEvent(CType(e.Row,Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTb_BedehiFi_BedehiKosorErfaghiEstesnaiiRow(ByVal row As Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRow)
            ' Rows.Remove detaches the row at once instead of marking it Deleted, so the removal
            ' leaves no Deleted row behind for a later data-source update; calling Delete on the
            ' row would mark it instead.
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Schema provider for the table alone. It describes the table as any XML Schema content,
        ''' from zero to unbounded, followed by one diffgram element. Two fixed attributes carry the
        ''' DataSet namespace and the table class name. The DataSet's full schema is then added to
        ''' the set with the same byte-comparison skip used by GetTypedDataSetSchema.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As Ds_BedehiFi_BedehiKosorErfaghiEstesnaii = New Ds_BedehiFi_BedehiKosorErfaghiEstesnaii()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue is how an unbounded maxOccurs is expressed on XmlSchemaAny.
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' At least one diffgram element is required, matching the diffgram format in which a
            ' DataTable writes its rows.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The table schema is the whole DataSet schema, produced from a fresh DataSet
            ' instance.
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
                        ' As in the DataSet provider, length is compared first and then bytes; the
                        ' schema is skipped only when every byte of s1 matched.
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
                    ' The streams are closed whether the method returns early on a match or an
                    ' exception escapes.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' No identical schema was found for the namespace, so the DataSet schema is added.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The owning typed table, captured once in the constructor; every accessor goes through
        ''' its cached column fields.
        ''' </summary>
        Private tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii As Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The row is only ever constructed by the table's NewRowFromBuilder, so Me.Table is
            ' always the typed table and this cast succeeds.
            Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii = CType(Me.Table,Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbFiBedehiKosor() As Long
            Get
                ' Converting DBNull to Long throws InvalidCastException, which is rethrown as
                ' StrongTypingException naming the column. Call IsID_TbFiBedehiKosorNull first
                ' when the value may be missing; a new row reads 0 here because of the column
                ' default.
                Try 
                    Return CType(Me(Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii.ID_TbFiBedehiKosorColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbFiBedehiKosor' in table 'Tb_BedehiFi_BedehiKosorErfaghiEs"& _ 
                            "tesnaii' is DBNull.", e)
                End Try
            End Get
            Set
                ' Assigning through the row indexer checks the value against the Long column type
                ' and raises the table's change events when the row is attached.
                Me(Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii.ID_TbFiBedehiKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mabna() As Long
            Get
                Try 
                    ' A new row reads 0 from the Mabna default; only an explicit SetMabnaNull, or
                    ' data loaded as null, makes this getter throw.
                    Return CType(Me(Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii.MabnaColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mabna' in table 'Tb_BedehiFi_BedehiKosorErfaghiEstesnaii' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii.MabnaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Per() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii.PerColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Per' in table 'Tb_BedehiFi_BedehiKosorErfaghiEstesnaii' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii.PerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TedadGhest() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii.TedadGhestColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TedadGhest' in table 'Tb_BedehiFi_BedehiKosorErfaghiEstesnai"& _ 
                            "i' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii.TedadGhestColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sahm_Mostakhdem() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii.Sahm_MostakhdemColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sahm_Mostakhdem' in table 'Tb_BedehiFi_BedehiKosorErfaghiEst"& _ 
                            "esnaii' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii.Sahm_MostakhdemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sahm_Karfarma() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii.Sahm_KarfarmaColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sahm_Karfarma' in table 'Tb_BedehiFi_BedehiKosorErfaghiEstes"& _ 
                            "naii' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii.Sahm_KarfarmaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Majmo() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii.MajmoColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Majmo' in table 'Tb_BedehiFi_BedehiKosorErfaghiEstesnaii' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii.MajmoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TbHBedehiKosor() As String
            Get
                Try 
                    ' This String column has no default, so on a freshly created row this getter
                    ' throws until a value is set.
                    Return CType(Me(Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii.ID_TbHBedehiKosorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TbHBedehiKosor' in table 'Tb_BedehiFi_BedehiKosorErfaghi"& _ 
                            "Estesnaii' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii.ID_TbHBedehiKosorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtStart() As String
            Get
                Try 
                    ' DtStart starts as DBNull on new rows, so check IsDtStartNull before reading
                    ' it or set it first.
                    Return CType(Me(Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii.DtStartColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtStart' in table 'Tb_BedehiFi_BedehiKosorErfaghiEstesnaii'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii.DtStartColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtEnd() As String
            Get
                Try 
                    ' Same rule as DtStart: DtEnd has no default value, so reading it on an
                    ' untouched row throws StrongTypingException.
                    Return CType(Me(Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii.DtEndColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtEnd' in table 'Tb_BedehiFi_BedehiKosorErfaghiEstesnaii' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii.DtEndColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbFiBedehiKosorNull() As Boolean
            ' Like each Is…Null method below, checks the current value for DBNull without the
            ' exception that the typed getter would throw.
            Return Me.IsNull(Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii.ID_TbFiBedehiKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbFiBedehiKosorNull()
            ' Like each Set…Null method below, stores DBNull through the indexer, which raises the
            ' change events; the matching typed getter then throws until a value is assigned
            ' again.
            Me(Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii.ID_TbFiBedehiKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMabnaNull() As Boolean
            Return Me.IsNull(Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii.MabnaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMabnaNull()
            Me(Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii.MabnaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPerNull() As Boolean
            Return Me.IsNull(Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii.PerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPerNull()
            Me(Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii.PerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTedadGhestNull() As Boolean
            Return Me.IsNull(Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii.TedadGhestColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTedadGhestNull()
            Me(Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii.TedadGhestColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSahm_MostakhdemNull() As Boolean
            Return Me.IsNull(Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii.Sahm_MostakhdemColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSahm_MostakhdemNull()
            Me(Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii.Sahm_MostakhdemColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSahm_KarfarmaNull() As Boolean
            Return Me.IsNull(Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii.Sahm_KarfarmaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSahm_KarfarmaNull()
            Me(Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii.Sahm_KarfarmaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMajmoNull() As Boolean
            Return Me.IsNull(Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii.MajmoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMajmoNull()
            Me(Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii.MajmoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TbHBedehiKosorNull() As Boolean
            Return Me.IsNull(Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii.ID_TbHBedehiKosorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TbHBedehiKosorNull()
            Me(Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii.ID_TbHBedehiKosorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtStartNull() As Boolean
            Return Me.IsNull(Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii.DtStartColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtStartNull()
            Me(Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii.DtStartColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtEndNull() As Boolean
            Return Me.IsNull(Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii.DtEndColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtEndNull()
            Me(Me.tableTb_BedehiFi_BedehiKosorErfaghiEstesnaii.DtEndColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Row and action captured when a typed event is raised; both are exposed read-only below.
        ''' </summary>
        Private eventRow As Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRow
        
        ''' <summary>
        ''' The DataRowAction reported by the base event, such as Add, Change or Delete.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' The row is kept by reference, so handlers see its live values, not a snapshot taken
            ' when the event was raised.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Tb_BedehiFi_BedehiKosorErfaghiEstesnaiiRow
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
