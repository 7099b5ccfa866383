' Holds one in-memory table named DsVaghfe, with 65 String columns, inside a typed DataSet, and
' gives each column a typed getter, setter, null test and null setter on its row class.
' Construction runs one way: the DsVaghfeh constructor calls InitClass, which creates a
' DsVaghfeDataTable whose own InitClass appends the columns in a fixed ordinal order. Each row
' then comes from NewRowFromBuilder as a DsVaghfeRow, and that row reads its cells through the
' table's cached column fields. Those cached fields, the DataSet's tableDsVaghfe and the table's
' Column… fields, are shared state. InitVars must rebind them by name after deserialization,
' cloning, an XML read or a table removal, and the row accessors work only once that rebinding has
' happened. The two shared schema functions describe the DataSet and the table to XML
' serialization, and each adds this DataSet's schema to a schema set only when no identical copy
' is already registered.
Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(True),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DsVaghfeh"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class DsVaghfeh
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' The single typed table. InitVars keeps this field in step with Tables, and it becomes
    ''' Nothing when no table named DsVaghfe remains.
    ''' </summary>
    Private tableDsVaghfe As DsVaghfeDataTable
    
    ''' <summary>
    ''' The default includes the schema, so serialized copies can be rebuilt without the class
    ''' layout.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    ''' <summary>
    ''' The public constructor builds the whole schema in code, so a new instance already has its
    ''' one table with all 65 columns and no rows.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        ' The base DataSet starts with empty Tables and Relations collections, and InitClass then
        ' fills Tables.
        MyBase.New
        ' BeginInit and EndInit bracket the building of the table so that it is treated as one
        ' initialization step.
        Me.BeginInit
        ' After InitClass the DsVaghfe property returns the new table, so callers can use it at
        ' once without calling anything else.
        Me.InitClass
        ' One handler watches both Tables and Relations. Only removals act (see SchemaChanged).
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        ' A later Tables.Remove of the DsVaghfe table reaches SchemaChanged. Its InitVars finds no
        ' table of that name and sets the DsVaghfe property to Nothing. The table add inside
        ' InitClass happens before this line, so no handler sees it.
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        ' Relations are watched too, although none are defined here. A relation removed by outside
        ' code would simply run InitVars again against the same table.
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        ' EndInit closes the bracket opened by BeginInit, and work deferred during initialization
        ' runs from this point on.
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' Runs when the DataSet is deserialized through the runtime serialization formatters. Two
    ''' formats reach it: a binary one, and an XML one in which the schema and the rows travel as
    ''' strings inside the SerializationInfo.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        ' Passing false stops the base constructor from rebuilding the schema on its own. This
        ' constructor rebuilds it in one of the two branches below.
        MyBase.New(info, context, false)
        ' IsBinarySerialized inspects the stored data to tell whether it was written in the binary
        ' remoting format rather than as XML.
        If (Me.IsBinarySerialized(info, context) = true) Then
            ' In binary form the base has already restored the table as a DsVaghfeDataTable, and
            ' that table's own serialization constructor has already bound its column fields.
            ' False therefore rebinds only tableDsVaghfe.
            Me.InitVars(false)
            ' The handlers must be attached inside this branch, because the Return below skips the
            ' handler setup at the end of the constructor.
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            ' Returning here also skips GetSerializationData and the schema-string handling below,
            ' both of which apply only to the XML format.
            Return
        End If
        ' In the schema-carrying format the schema travels as an XML string under the key
        ' "XmlSchema". It is read into a plain DataSet first and then moved across.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' DetermineSchemaSerializationMode reads the mode stored with the data. IncludeSchema
        ' takes the wrap-and-merge path, and any other mode reads the schema string straight into
        ' this DataSet.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' A plain DataSet serves as a staging area, so reading the schema creates ordinary
            ' DataTables rather than typed ones, and these are then merged into this instance.
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' The schema is parsed from the in-memory string through a StringReader, and nothing
            ' is read from disk. Malformed XML in the string makes ReadXmlSchema throw, and the
            ' constructor fails with it.
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' If the stream has no table named "DsVaghfe", no typed table is created and the
            ' DsVaghfe property stays Nothing after InitVars.
            If (Not (ds.Tables("DsVaghfe")) Is Nothing) Then
                ' The typed wrapper is added before Merge so that the merge, which matches tables
                ' by name, fills this typed table. Otherwise it would create a plain DataTable,
                ' and the cast in InitVars would reject that.
                MyBase.Tables.Add(New DsVaghfeDataTable(ds.Tables("DsVaghfe")))
            End If
            ' The dataset-level settings are copied from the serialized schema so that they
            ' survive the round trip instead of falling back to the InitClass defaults.
            Me.DataSetName = ds.DataSetName
            ' Prefix is the XML prefix written for this DataSet's namespace when the data is
            ' serialized again.
            Me.Prefix = ds.Prefix
            ' The namespace set by InitClass is replaced only if the serialized schema carried a
            ' different value.
            Me.Namespace = ds.Namespace
            ' Locale governs culture-sensitive string comparison and sorting in the tables, so
            ' copying it keeps Select and sort results the same as on the sending side.
            Me.Locale = ds.Locale
            ' CaseSensitive controls string comparison in filters and searches. For example, with
            ' False a filter Code = 'abc' also matches a row holding 'ABC'.
            Me.CaseSensitive = ds.CaseSensitive
            ' EnforceConstraints is set before Merge, so the merge runs under the serialized
            ' setting.
            Me.EnforceConstraints = ds.EnforceConstraints
            ' MissingSchemaAction.Add lets the merge add every column that the bare wrapper from
            ' the copy constructor lacks. The wrapper starts with no columns.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' Only after the merge do the named columns exist, so the column fields can be bound
            ' here and not earlier.
            Me.InitVars
        Else
            ' With any mode other than IncludeSchema, the schema string is read directly into this
            ' DataSet instead of through a staging copy.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' The row data is loaded last because it needs the tables and columns built above to be in
        ' place first.
        Me.GetSerializationData(info, context)
        ' The handlers are attached last, as in the public constructor, so the table additions
        ' made while rebuilding the schema above never reach SchemaChanged.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        ' Me.Relations here and MyBase.Relations elsewhere name the same collection, because the
        ' shadowing property only returns the base one.
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    ''' <summary>
    ''' Browsable(false) hides the property from property grids.
    ''' DesignerSerializationVisibility.Content tells a designer to write the table's contents
    ''' rather than the reference itself.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DsVaghfe() As DsVaghfeDataTable
        Get
            ' This is the cached field, not a fresh lookup in Tables. It reflects the table only
            ' as of the last InitVars call, and it is Nothing after a read or deserialization that
            ' brought no DsVaghfe table.
            Return Me.tableDsVaghfe
        End Get
    End Property
    
    ''' <summary>
    ''' Browsable(true) with Visible lets a designer show the mode chosen for an instance and
    ''' persist it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            ' Returns the per-instance field, which starts at IncludeSchema and is changed only
            ' through this property.
            Return Me._schemaSerializationMode
        End Get
        Set
            ' The receiving constructor asks DetermineSchemaSerializationMode which mode the data
            ' was written with, and chooses its branch from that answer.
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    ''' <summary>
    ''' Shadows only so that it can carry Hidden, which stops designers writing the collection into
    ''' form code. The getter returns exactly the base collection, so reads and changes through
    ''' either name reach the same object.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            ' Adding or removing through this collection raises the CollectionChanged events that
            ' SchemaChanged watches.
            Return MyBase.Tables
        End Get
    End Property
    
    ''' <summary>
    ''' Shadowed for the same designer reason as Tables.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            ' Returns the base collection unchanged, and this DataSet adds no relations of its own
            ' to it.
            Return MyBase.Relations
        End Get
    End Property
    
    ''' <summary>
    ''' Overrides the base hook for building the typed schema in code.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        ' The base calls this when it needs the typed schema built in code rather than read from
        ' the serialized data.
        Me.BeginInit
        ' Runs the same InitClass as the public constructor, so the table and its 65 columns come
        ' out identical to those of a freshly constructed instance.
        Me.InitClass
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' Clone copies the structure only. The returned DataSet has the same table and columns but no
    ''' rows.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' The base clone creates the same runtime type, so this cast holds. InitVars then points
        ' the clone's field at the clone's own table.
        Dim cln As DsVaghfeh = CType(MyBase.Clone,DsVaghfeh)
        cln.InitVars
        ' The mode lives in a field of this class, so it is copied across by hand.
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        ' By the time the clone is returned, its DsVaghfe property already points at the clone's
        ' own empty table.
        Return cln
    End Function
    
    ''' <summary>
    ''' Together with ShouldSerializeRelations, this keeps designer-written code from repeating
    ''' schema that the constructor already builds.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        ' Returning false keeps the designer from writing the Tables collection into form code.
        ' The table comes from InitClass instead.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        ' Likewise for Relations. This DataSet defines none.
        Return false
    End Function
    
    ''' <summary>
    ''' Called when the DataSet is read through its IXmlSerializable implementation, as
    ''' XmlSerializer does, rather than through a direct ReadXml call.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        ' The mode is taken from the XML at the reader's current position. It therefore follows
        ' what the writer chose, not this instance's own SchemaSerializationMode.
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset removes all tables, including the one built in the constructor, so the read
            ' replaces the contents rather than adding to them.
            Me.Reset
            ' The staging DataSet plays the same role as in the serialization constructor and
            ' holds untyped tables until the merge.
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' ReadXml loads the inline schema and the rows into plain tables. They are then moved
            ' into the typed table by the same wrap-and-merge steps as in the serialization
            ' constructor.
            ds.ReadXml(reader)
            ' Reset has already removed the table built in the constructor. XML without a DsVaghfe
            ' table therefore leaves Tables without one, and the InitVars at the end sets the
            ' DsVaghfe property to Nothing.
            If (Not (ds.Tables("DsVaghfe")) Is Nothing) Then
                ' The copy constructor takes over the staged table's name, prefix and capacity. It
                ' also takes any case, locale or namespace setting that differs from the staging
                ' DataSet's.
                MyBase.Tables.Add(New DsVaghfeDataTable(ds.Tables("DsVaghfe")))
            End If
            ' The incoming DataSetName replaces "DsVaghfeh" from InitClass whenever the XML
            ' carried a different name.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' With preserveChanges set to False, incoming values take precedence. After Reset the
            ' typed table is empty, so the merge simply brings in every incoming row.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' The column fields can be bound only now, once the merge has created the named
            ' columns in the typed table.
            Me.InitVars
        Else
            ' Without an inline schema the XML is read into the existing typed table. InitVars
            ' then rebinds the fields.
            Me.ReadXml(reader)
            ' Nothing is reset on this path, and the table defines no primary key. Rows read here
            ' are therefore added alongside any rows already in the table rather than matched
            ' against them.
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Produces the DataSet's schema as an XmlSchema object by writing it out as XML text and
    ''' parsing that text back. Both schema provider functions call it on a throwaway instance.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        ' The whole schema text is held in memory, and the stream grows as WriteXmlSchema writes.
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        ' Passing Nothing as the encoding makes the XmlTextWriter write UTF-8.
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' The stream is rewound to 0 after writing. Otherwise XmlSchema.Read would start at the
        ' end and see no content.
        stream.Position = 0
        ' Because the validation handler is Nothing, a schema error during parsing throws an
        ' XmlSchemaException instead of being reported through a callback.
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    ''' <summary>
    ''' This is the common entry point, rebinding both the DataSet field and the table's column
    ''' fields. Clone, ReadXmlSerializable, SchemaChanged and the XML path of the serialization
    ''' constructor all use this form.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    ''' <summary>
    ''' Only the binary path of the serialization constructor passes False.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' The result is Nothing if no table has this name. The cast throws InvalidCastException if
        ' a table with this name exists but is a plain DataTable.
        Me.tableDsVaghfe = CType(MyBase.Tables("DsVaghfe"),DsVaghfeDataTable)
        ' False skips rebinding the table's column fields, for callers whose table has already
        ' bound them.
        If (initTable = true) Then
            ' When no table is found, the column rebinding is skipped rather than failing, so
            ' InitVars can run on a DataSet that holds no DsVaghfe table.
            If (Not (Me.tableDsVaghfe) Is Nothing) Then
                ' Rebinds all 65 column fields of the table by name. See
                ' DsVaghfeDataTable.InitVars.
                Me.tableDsVaghfe.InitVars
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' Sets the dataset-level defaults and adds the one typed table. It runs from the public
    ''' constructor and from InitializeDerivedDataSet, each time between BeginInit and EndInit.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        ' This name matches the XmlRoot attribute on the class, so DsVaghfeh is the root element
        ' name written to XML and expected when reading it.
        Me.DataSetName = "DsVaghfeh"
        ' An empty prefix means the namespace is written without a prefix.
        Me.Prefix = ""
        ' This fixed namespace string is the XML namespace of the schema. Both schema provider
        ' methods read it back through ds.Namespace.
        Me.Namespace = "http://tempuri.org/DsVaghfeh.xsd"
        ' Constraints are enforced, but the table defines no keys, so nothing is rejected for
        ' duplicates.
        Me.EnforceConstraints = true
        ' Set through the property, which stores it in _schemaSerializationMode. The field's
        ' initializer already holds the same value, so a fresh instance does not change mode here.
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        ' The new table's constructor has already built all 65 columns, so the table is complete
        ' when it is added.
        Me.tableDsVaghfe = New DsVaghfeDataTable()
        ' The table is added without its own CaseSensitive, Locale or Namespace values, so it
        ' takes all three from this DataSet.
        MyBase.Tables.Add(Me.tableDsVaghfe)
    End Sub
    
    ''' <summary>
    ''' Designers find this method through reflection by the ShouldSerialize-plus-property-name
    ''' pattern, so it needs no callers in code.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDsVaghfe() As Boolean
        ' Returning false keeps the designer from writing the DsVaghfe property into form code.
        Return false
    End Function
    
    ''' <summary>
    ''' Handles CollectionChanged from both Tables and Relations. The sender is not examined, so
    ''' either source triggers the same check.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        ' Only Remove triggers a rebind, so the field never keeps pointing at a detached table. A
        ' table added later is picked up only when InitVars runs again.
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            ' For example, Tables.Remove("DsVaghfe") makes InitVars look up the name, find nothing
            ' and set tableDsVaghfe to Nothing. Removing some other table just rebinds the same
            ' DsVaghfe table.
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Named in the XmlSchemaProvider attribute on the class. XML serialization and
    ''' service-description tooling call it to learn the type's schema, passing in the schema set
    ''' they are assembling.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' A throwaway instance is made only to read the namespace and produce the schema.
        Dim ds As DsVaghfeh = New DsVaghfeh()
        ' The complex type returned to the caller has no name and nothing but the particle set
        ' below.
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        ' The returned type is a sequence holding one wildcard element from this DataSet's
        ' namespace.
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        ' A new instance holds the namespace set in InitClass, so the wildcard accepts elements
        ' from that namespace.
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        ' The schema's target namespace comes from the DataSet's Namespace, and the duplicate
        ' check below keys on it.
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' The schema is added only if an identical one is not already in the set. This stops
        ' repeated calls from registering the same schema twice.
        If xs.Contains(dsSchema.TargetNamespace) Then
            ' s1 holds this DataSet's serialized schema for the whole loop, while s2 is refilled
            ' for each candidate.
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                ' The schema is serialized once, then compared byte for byte against each schema
                ' already registered under the same target namespace.
                dsSchema.Write(s1)
                ' Schemas(namespace) returns every schema in the set registered under that target
                ' namespace, and there may be more than one.
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    ' Each item in that collection is an XmlSchema, so this cast holds.
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    ' s2 is emptied before each candidate, so leftover bytes from a longer earlier
                    ' schema do not count toward the length.
                    s2.SetLength(0)
                    ' Each candidate is serialized the same way as dsSchema, so two equal schemas
                    ' produce identical bytes.
                    schema.Write(s2)
                    ' Schemas of different lengths cannot be identical, so only equal lengths are
                    ' compared byte by byte.
                    If (s1.Length = s2.Length) Then
                        ' s1 is rewound for each candidate because an earlier comparison may have
                        ' left it partway through. For example, a first candidate that differed at
                        ' byte 40 left s1 at position 41.
                        s1.Position = 0
                        s2.Position = 0
                        
                        ' The loop stops at the first differing byte or at the end. Each test
                        ' reads one byte from both streams. For example, two 1200-byte schemas
                        ' that differ at byte 500 stop with Position 501, not 1200, so they are
                        ' not treated as a match.
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        ' Reaching the end means every byte matched. The complex type is then
                        ' returned without adding a duplicate.
                        If (s1.Position = s1.Length) Then
                            ' Only an exact byte-for-byte match returns here, and in that case the
                            ' set is left unchanged.
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                ' The streams are closed here even when the match above returns early.
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        ' The schema is added when no registered schema matched, or when the namespace was absent
        ' from the set.
        xs.Add(dsSchema)
        ' Either way the caller gets the same unnamed complex type. The two paths differ only in
        ' whether dsSchema was added to the set.
        Return type
    End Function
    
    ''' <summary>
    ''' Signature shared by the four typed row events. The sender is the table.
    ''' </summary>
    Public Delegate Sub DsVaghfeRowChangeEventHandler(ByVal sender As Object, ByVal e As DsVaghfeRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DsVaghfeDataTable
        Inherits Global.System.Data.TypedTableBase(Of DsVaghfeRow)
        
        ''' <summary>
        ''' Column Code, ordinal 0. InitClass assigns it and InitVars rebinds it by name. The row's
        ''' Code, IsCodeNull and SetCodeNull reach it through CodeColumn.
        ''' </summary>
        Private ColumnCode As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column Family, ordinal 1. FamilyColumn exposes it, and the row's Family, IsFamilyNull
        ''' and SetFamilyNull read through it.
        ''' </summary>
        Private ColumnFamily As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column NFather, ordinal 2. NFatherColumn exposes it, and the row's NFather accessors and
        ''' null methods use it.
        ''' </summary>
        Private ColumnNFather As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column CMeli, ordinal 3. CMeliColumn exposes it, and the row's CMeli accessors and null
        ''' methods use it.
        ''' </summary>
        Private ColumnCMeli As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column ShSh, ordinal 4. ShShColumn exposes it, and the row's ShSh accessors and null
        ''' methods use it.
        ''' </summary>
        Private ColumnShSh As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column ShMostakhdem, ordinal 5. ShMostakhdemColumn exposes it, and the row's
        ''' ShMostakhdem accessors and null methods use it.
        ''' </summary>
        Private ColumnShMostakhdem As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column MSodor, ordinal 6. MSodorColumn exposes it, and the row's MSodor accessors and
        ''' null methods use it.
        ''' </summary>
        Private ColumnMSodor As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column DtBorn, ordinal 7. DtBornColumn exposes it, and the row's DtBorn accessors and
        ''' null methods use it.
        ''' </summary>
        Private ColumnDtBorn As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column Name, ordinal 8. NameColumn exposes it, and the row's Name accessors and null
        ''' methods use it.
        ''' </summary>
        Private ColumnName As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column Madrak, ordinal 9. MadrakColumn exposes it, and the row's Madrak accessors and
        ''' null methods use it.
        ''' </summary>
        Private ColumnMadrak As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column Reshte_Madrak, ordinal 10. Reshte_MadrakColumn exposes it, and the row's
        ''' Reshte_Madrak accessors and null methods use it.
        ''' </summary>
        Private ColumnReshte_Madrak As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column Post, ordinal 11. PostColumn exposes it, and the row's Post accessors and null
        ''' methods use it.
        ''' </summary>
        Private ColumnPost As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column SnPost, ordinal 12. SnPostColumn exposes it, and the row's SnPost accessors and
        ''' null methods use it.
        ''' </summary>
        Private ColumnSnPost As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column Reshteh_Shoghli, ordinal 13. Reshteh_ShoghliColumn exposes it, and the row's
        ''' accessors of the same name use it.
        ''' </summary>
        Private ColumnReshteh_Shoghli As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column RASTEH, ordinal 14. RASTEHColumn exposes it, and the row's RASTEH accessors and
        ''' null methods use it.
        ''' </summary>
        Private ColumnRASTEH As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column RotbeShoghli, ordinal 15, even though the field is named ColumnRotbe. RotbeColumn
        ''' exposes it, and the row's RotbeShoghli, IsRotbeShoghliNull and SetRotbeShoghliNull use
        ''' it.
        ''' </summary>
        Private ColumnRotbe As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column sal, ordinal 16. salColumn exposes it, and the row's sal, IssalNull and
        ''' SetsalNull use it.
        ''' </summary>
        Private Columnsal As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column mah, ordinal 17. mahColumn exposes it, and the row's mah accessors and null
        ''' methods use it.
        ''' </summary>
        Private Columnmah As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column roz, ordinal 18. rozColumn exposes it, and the row's roz accessors and null
        ''' methods use it.
        ''' </summary>
        Private Columnroz As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column TypeEstekhdam, ordinal 19. TypeEstekhdamColumn exposes it, and the row's
        ''' accessors of the same name use it.
        ''' </summary>
        Private ColumnTypeEstekhdam As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column Vahed, ordinal 20. VahedColumn exposes it, and the row's Vahed accessors and null
        ''' methods use it.
        ''' </summary>
        Private ColumnVahed As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column Mantagheh, ordinal 21. MantaghehColumn exposes it, and the row's Mantagheh
        ''' accessors and null methods use it.
        ''' </summary>
        Private ColumnMantagheh As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column Ostan, ordinal 22. OstanColumn exposes it, and the row's Ostan accessors and null
        ''' methods use it.
        ''' </summary>
        Private ColumnOstan As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column TypeIsar, ordinal 23. TypeIsarColumn exposes it, and the row's TypeIsar accessors
        ''' and null methods use it.
        ''' </summary>
        Private ColumnTypeIsar As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column HozorJebhe, ordinal 24. HozorJebheColumn exposes it, and the row's HozorJebhe
        ''' accessors and null methods use it.
        ''' </summary>
        Private ColumnHozorJebhe As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column JanbAZI, ordinal 25. JanbAZIColumn exposes it, and the row's JanbAZI accessors
        ''' and null methods use it.
        ''' </summary>
        Private ColumnJanbAZI As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column Azaadegi, ordinal 26. AzaadegiColumn exposes it, and the row's Azaadegi accessors
        ''' and null methods use it.
        ''' </summary>
        Private ColumnAzaadegi As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column olad, ordinal 27. oladColumn exposes it, and the row's olad, IsoladNull and
        ''' SetoladNull use it.
        ''' </summary>
        Private Columnolad As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column Sharh, ordinal 28. SharhColumn exposes it, and the row's Sharh accessors and null
        ''' methods use it.
        ''' </summary>
        Private ColumnSharh As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column Goroh, ordinal 29. GorohColumn exposes it, and the row's Goroh accessors and null
        ''' methods use it.
        ''' </summary>
        Private ColumnGoroh As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column MBorn, ordinal 30. MBornColumn exposes it, and the row's MBorn accessors and null
        ''' methods use it.
        ''' </summary>
        Private ColumnMBorn As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column TypeHokm, ordinal 31. TypeHokmColumn exposes it, and the row's TypeHokm accessors
        ''' and null methods use it.
        ''' </summary>
        Private ColumnTypeHokm As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column BandA, ordinal 32, the first of the Band pairs. BandAColumn exposes it.
        ''' </summary>
        Private ColumnBandA As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column BandAS, ordinal 33, paired with BandA. BandASColumn exposes it.
        ''' </summary>
        Private ColumnBandAS As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column BandB, ordinal 34. BandBColumn exposes it.
        ''' </summary>
        Private ColumnBandB As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column BandBS, ordinal 35, paired with BandB. BandBSColumn exposes it.
        ''' </summary>
        Private ColumnBandBS As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column BandC, ordinal 36. BandCColumn exposes it.
        ''' </summary>
        Private ColumnBandC As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column BandCs, ordinal 37, paired with BandC. From this pair on, the partner ends in a
        ''' lowercase s.
        ''' </summary>
        Private ColumnBandCs As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column BandD, ordinal 38. BandDColumn exposes it.
        ''' </summary>
        Private ColumnBandD As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column BandDs, ordinal 39, paired with BandD.
        ''' </summary>
        Private ColumnBandDs As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column BandE, ordinal 40. BandEColumn exposes it.
        ''' </summary>
        Private ColumnBandE As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column BandEs, ordinal 41, paired with BandE.
        ''' </summary>
        Private ColumnBandEs As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column BandF, ordinal 42. BandFColumn exposes it.
        ''' </summary>
        Private ColumnBandF As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column BandFs, ordinal 43, paired with BandF.
        ''' </summary>
        Private ColumnBandFs As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column BandG, ordinal 44. BandGColumn exposes it.
        ''' </summary>
        Private ColumnBandG As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column BandGs, ordinal 45, paired with BandG.
        ''' </summary>
        Private ColumnBandGs As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column BandH, ordinal 46. BandHColumn exposes it.
        ''' </summary>
        Private ColumnBandH As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column BandHs, ordinal 47, paired with BandH.
        ''' </summary>
        Private ColumnBandHs As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column BandI, ordinal 48. BandIColumn exposes it.
        ''' </summary>
        Private ColumnBandI As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column BandIs, ordinal 49, paired with BandI.
        ''' </summary>
        Private ColumnBandIs As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column BandJ, ordinal 50. BandJColumn exposes it.
        ''' </summary>
        Private ColumnBandJ As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column BandJs, ordinal 51, paired with BandJ.
        ''' </summary>
        Private ColumnBandJs As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column BandK, ordinal 52. BandKColumn exposes it.
        ''' </summary>
        Private ColumnBandK As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column BandKs, ordinal 53, paired with BandK.
        ''' </summary>
        Private ColumnBandKs As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column BandL, ordinal 54. BandLColumn exposes it.
        ''' </summary>
        Private ColumnBandL As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column BandLs, ordinal 55, which closes the first run of Band pairs.
        ''' </summary>
        Private ColumnBandLs As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column DtEjra, ordinal 56. DtEjraColumn exposes it, and the row's DtEjra accessors and
        ''' null methods use it.
        ''' </summary>
        Private ColumnDtEjra As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column DtSodor, ordinal 57. DtSodorColumn exposes it, and the row's DtSodor accessors
        ''' and null methods use it.
        ''' </summary>
        Private ColumnDtSodor As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column SnHokm, ordinal 58. SnHokmColumn exposes it, and the row's SnHokm accessors and
        ''' null methods use it.
        ''' </summary>
        Private ColumnSnHokm As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column Taahol, ordinal 59. TaaholColumn exposes it, and the row's Taahol accessors and
        ''' null methods use it.
        ''' </summary>
        Private ColumnTaahol As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column Maghta, ordinal 60. MaghtaColumn exposes it, and the row's Maghta accessors and
        ''' null methods use it.
        ''' </summary>
        Private ColumnMaghta As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column Noskheh, ordinal 61. NoskhehColumn exposes it, and the row's Noskheh accessors
        ''' and null methods use it.
        ''' </summary>
        Private ColumnNoskheh As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column _Zarib_Sanavati, ordinal 62, with the underscore kept in both the field and the
        ''' column name. _Zarib_SanavatiColumn exposes it.
        ''' </summary>
        Private Column_Zarib_Sanavati As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column BandM, ordinal 63. It comes after _Zarib_Sanavati rather than next to the other
        ''' Band columns.
        ''' </summary>
        Private ColumnBandM As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Column BandMs, ordinal 64, the last column. It is paired with BandM.
        ''' </summary>
        Private ColumnBandMs As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Builds a complete, empty table: the name first, then the 65 columns inside an
        ''' initialization bracket.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            ' The name is set before InitClass. It must stay "DsVaghfe" because DsVaghfeh finds
            ' the table by that exact name in InitVars, during deserialization and in
            ' ReadXmlSerializable.
            Me.TableName = "DsVaghfe"
            Me.BeginInit
            ' InitClass both creates the columns and assigns the column fields, so this path needs
            ' no InitVars call.
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Wraps a staged plain table so that a merge can fill a typed table of the same name. The
        ''' argument must belong to a DataSet, because its settings are compared against
        ''' table.DataSet. Both callers pass a table read from a DataSet's Tables.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            ' Unlike the public constructor, this does not run InitClass, so every column field
            ' stays Nothing until InitVars runs after the merge.
            MyBase.New
            ' Keeping the source name is what lets Merge match the two tables and lets InitVars
            ' find this one under DsVaghfe.
            Me.TableName = table.TableName
            ' A setting is copied only when it differs from the owning DataSet's value. Otherwise
            ' the new table inherits the value from whichever DataSet it is added to.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their string form, the culture name. For example, two
            ' CultureInfo objects for the same culture count as equal.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                ' Namespace follows the same rule. A table namespace equal to its DataSet's is not
                ' copied, so the new table keeps following whichever DataSet holds it.
                Me.Namespace = table.Namespace
            End If
            ' Prefix is copied unconditionally, unlike the three settings above.
            Me.Prefix = table.Prefix
            ' MinimumCapacity is the initial number of rows the table makes room for, so copying
            ' it keeps the staged table's starting size.
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' Used when a DsVaghfeDataTable is deserialized, including as part of a DataSet read in
        ''' the binary format.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            ' The base restores the columns by name. InitVars then binds the private column fields
            ' to them, since field values are not part of that restore.
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Ordinal 0. Indexing a row with it, as row(table.CodeColumn), yields the raw cell, DBNull
        ''' included, where the typed Code getter would throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnCode
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 1. This returns the cached field rather than doing a fresh lookup, so it is
        ''' Nothing until InitClass or InitVars has assigned it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FamilyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnFamily
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 2. One DataColumn object serves every row of the table, so it can be read once
        ''' outside a loop over the rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NFatherColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnNFather
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 3. Its ColumnName is CMeli, which is the name to use in Select filters and sort
        ''' strings.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CMeliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnCMeli
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 4. The column holds Strings, so a filter such as ShSh &gt; '5' compares text,
        ''' not numbers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShShColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnShSh
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 5. On a clone of the table this property returns the clone's own column, not
        ''' this table's.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShMostakhdemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnShMostakhdem
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 6. The raw cell is available through row(MSodorColumn) when DBNull must be read
        ''' without an exception.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MSodorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMSodor
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 7. Sorting on this String column orders values as text, character by character,
        ''' and applies no date ordering.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtBornColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDtBorn
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 8. MaxLength keeps its default of -1, so values of any length are accepted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnName
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 9. It is Nothing only if InitVars ran on a table that has no column named
        ''' Madrak.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MadrakColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMadrak
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 10. The underscore is part of the column name, both for the lookup in InitVars
        ''' and in filter strings.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Reshte_MadrakColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnReshte_Madrak
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 11. Passing this column to a row's indexer reads or writes the same cell as the
        ''' typed Post property.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnPost
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 12. Values are Strings, so a filter SnPost &lt; '9' also matches '10', because
        ''' '1' sorts before '9'.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SnPostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSnPost
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 13. The field changes only when InitClass or InitVars assigns it, and all rows
        ''' share the same object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Reshteh_ShoghliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnReshteh_Shoghli
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 14. row(RASTEHColumn) returns DBNull for an empty cell instead of throwing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RASTEHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnRASTEH
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 15. Its ColumnName is RotbeShoghli, so filters and sort strings must use that
        ''' name, not the shorter property name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RotbeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnRotbe
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 16. Because it is a String column, sorting on it puts '1400' before '999', since
        ''' text compares from the first character.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property salColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columnsal
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 17. Text ordering applies here too, so '10' sorts before '2'.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mahColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columnmah
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 18. Bound by name in InitVars, so it stays correct even if a deserialized table
        ''' lists its columns in another order.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property rozColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columnroz
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 19. Gives the raw cell through a row's indexer, DBNull included.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TypeEstekhdamColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnTypeEstekhdam
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 20. Returns the cached field and does not look the column up again on each call.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VahedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnVahed
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 21. The same object is shared by every row of this table instance.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MantaghehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMantagheh
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 22. Ostan is the ColumnName that Select filters use.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OstanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnOstan
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 23. Equality filters on this String column compare text under the table's
        ''' CaseSensitive setting.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TypeIsarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnTypeIsar
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 24. A clone's property points at the clone's own column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HozorJebheColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnHozorJebhe
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 25. It is Nothing only when InitVars finds no column named JanbAZI.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property JanbAZIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnJanbAZI
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 26. row(AzaadegiColumn) reads the cell without the typed getter's exception on
        ''' DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AzaadegiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnAzaadegi
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 27. The values are text, so a filter olad &gt; '2' does not match '10', because
        ''' '1' sorts before '2'.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property oladColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columnolad
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 28. MaxLength stays at its default of -1, so no length limit applies.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SharhColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSharh
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 29. One column object serves all rows, so read it once when looping.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GorohColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnGoroh
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 30. InitClass or InitVars caches it, and this getter does no lookup.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MBornColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMBorn
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 31. Filter strings refer to it as TypeHokm.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TypeHokmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnTypeHokm
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 32. As a String column it cannot be summed directly with Compute, since Sum
        ''' needs a numeric column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BandAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnBandA
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 33. row(BandASColumn) returns the raw cell, DBNull included.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BandASColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnBandAS
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 34. Sorting on it orders text, so '100' comes before '20'.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BandBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnBandB
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 35. This is the cached field, and it stays Nothing until it is bound.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BandBSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnBandBS
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 36. BandC is the ColumnName to use in filter strings.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BandCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnBandC
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 37. The lowercase s is part of the name, and InitVars looks the column up as
        ''' BandCs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BandCsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnBandCs
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 38. The same object serves every row of the table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BandDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnBandD
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 39. Raw access through a row's indexer avoids the typed getter's exception on
        ''' DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BandDsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnBandDs
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 40. On a clone this returns the clone's own column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BandEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnBandE
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 41. Text comparison applies, so in a filter on this column '9' is greater than
        ''' '10'.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BandEsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnBandEs
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 42. Bound by name, so column order in a deserialized table does not affect it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BandFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnBandF
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 43. row(BandFsColumn) reads or writes the same cell as the typed BandFs
        ''' property.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BandFsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnBandFs
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 44. It is Nothing only if InitVars found no column named BandG.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BandGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnBandG
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 45. Values are Strings, so Compute aggregates such as Sum are rejected on it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BandGsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnBandGs
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 46. One object is shared by all rows of the table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BandHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnBandH
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 47. Raw access through a row's indexer returns DBNull instead of throwing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BandHsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnBandHs
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 48. Sorting on it is textual, so '5' sorts after '40'.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BandIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnBandI
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 49. BandIs is the ColumnName to use in filters and sort strings.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BandIsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnBandIs
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 50. Returns the cached field without a lookup.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BandJColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnBandJ
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 51. A clone returns its own column here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BandJsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnBandJs
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 52. Bound by name in InitVars, so it does not depend on column order.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BandKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnBandK
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 53. row(BandKsColumn) returns the raw cell, DBNull included.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BandKsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnBandKs
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 54. Text ordering applies, so '1000' sorts before '200'.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BandLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnBandL
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 55. One object serves every row of the table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BandLsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnBandLs
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 56. As a String column it gets no date ordering in sorts and no date check on
        ''' writes.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtEjraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDtEjra
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 57. Sorting compares the stored text character by character.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtSodorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnDtSodor
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 58. It is Nothing only if InitVars found no column named SnHokm.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SnHokmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnSnHokm
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 59. row(TaaholColumn) reads the cell without the typed getter's exception.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TaaholColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnTaahol
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 60. Maghta is the ColumnName to use in filter strings.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaghtaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnMaghta
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 61. Returns the cached field, shared by all rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NoskhehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnNoskheh
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 62. The property name keeps the leading underscore, so callers write
        ''' table._Zarib_SanavatiColumn.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _Zarib_SanavatiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Column_Zarib_Sanavati
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 63. It sits after _Zarib_Sanavati, so code that addresses columns by index must
        ''' use 63 for it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BandMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnBandM
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal 64, the highest valid column index. Index 65 is out of range.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BandMsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ColumnBandMs
            End Get
        End Property
        
        ''' <summary>
        ''' Browsable(false) keeps it out of property grids. Because it equals Rows.Count at every
        ''' moment, a loop from 0 to Count - 1 through Item visits every row in the collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Rows.Count includes rows marked Deleted until AcceptChanges runs. Reading a
                ' field of such a row throws.
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' As the default property, table(0) is the first row. The cast holds because the table
        ''' creates its rows through NewRowFromBuilder.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DsVaghfeRow
            Get
                ' The index must be in the range 0 to Count - 1, or the underlying collection
                ' throws.
                Return CType(Me.Rows(index),DsVaghfeRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Each typed event is raised after the base DataTable event of the same kind, and only
        ''' when a handler is attached.
        ''' </summary>
        Public Event DsVaghfeRowChanging As DsVaghfeRowChangeEventHandler
        
        ''' <summary>
        ''' Raised after a change is committed to the row, passing the DataRowAction through. For
        ''' example, adding a row reports Add, and AcceptChanges reports Commit.
        ''' </summary>
        Public Event DsVaghfeRowChanged As DsVaghfeRowChangeEventHandler
        
        ''' <summary>
        ''' Raised before a row is marked Deleted, and its Action is Delete.
        ''' </summary>
        Public Event DsVaghfeRowDeleting As DsVaghfeRowChangeEventHandler
        
        ''' <summary>
        ''' Raised once the delete has happened, also with Action Delete.
        ''' </summary>
        Public Event DsVaghfeRowDeleted As DsVaghfeRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row the caller has built, usually one from NewDsVaghfeRow after its properties
        ''' are set. RowChanging and RowChanged then fire with action Add.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDsVaghfeRow(ByVal row As DsVaghfeRow)
            ' The row must come from this table's NewDsVaghfeRow and must not already be in a
            ' table. Adding it a second time throws.
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Builds, fills and attaches a row in one call. The parameter at position i goes to the
        ''' column at ordinal i, so the parameter at position 15, RotbeShoghli, fills the column
        ''' behind RotbeColumn.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDsVaghfeRow( _
                    ByVal Code As String,  _
                    ByVal Family As String,  _
                    ByVal NFather As String,  _
                    ByVal CMeli As String,  _
                    ByVal ShSh As String,  _
                    ByVal ShMostakhdem As String,  _
                    ByVal MSodor As String,  _
                    ByVal DtBorn As String,  _
                    ByVal Name As String,  _
                    ByVal Madrak As String,  _
                    ByVal Reshte_Madrak As String,  _
                    ByVal Post As String,  _
                    ByVal SnPost As String,  _
                    ByVal Reshteh_Shoghli As String,  _
                    ByVal RASTEH As String,  _
                    ByVal RotbeShoghli As String,  _
                    ByVal sal As String,  _
                    ByVal mah As String,  _
                    ByVal roz As String,  _
                    ByVal TypeEstekhdam As String,  _
                    ByVal Vahed As String,  _
                    ByVal Mantagheh As String,  _
                    ByVal Ostan As String,  _
                    ByVal TypeIsar As String,  _
                    ByVal HozorJebhe As String,  _
                    ByVal JanbAZI As String,  _
                    ByVal Azaadegi As String,  _
                    ByVal olad As String,  _
                    ByVal Sharh As String,  _
                    ByVal Goroh As String,  _
                    ByVal MBorn As String,  _
                    ByVal TypeHokm As String,  _
                    ByVal BandA As String,  _
                    ByVal BandAS As String,  _
                    ByVal BandB As String,  _
                    ByVal BandBS As String,  _
                    ByVal BandC As String,  _
                    ByVal BandCs As String,  _
                    ByVal BandD As String,  _
                    ByVal BandDs As String,  _
                    ByVal BandE As String,  _
                    ByVal BandEs As String,  _
                    ByVal BandF As String,  _
                    ByVal BandFs As String,  _
                    ByVal BandG As String,  _
                    ByVal BandGs As String,  _
                    ByVal BandH As String,  _
                    ByVal BandHs As String,  _
                    ByVal BandI As String,  _
                    ByVal BandIs As String,  _
                    ByVal BandJ As String,  _
                    ByVal BandJs As String,  _
                    ByVal BandK As String,  _
                    ByVal BandKs As String,  _
                    ByVal BandL As String,  _
                    ByVal BandLs As String,  _
                    ByVal DtEjra As String,  _
                    ByVal DtSodor As String,  _
                    ByVal SnHokm As String,  _
                    ByVal Taahol As String,  _
                    ByVal Maghta As String,  _
                    ByVal Noskheh As String,  _
                    ByVal _Zarib_Sanavati As String,  _
                    ByVal BandM As String,  _
                    ByVal BandMs As String) As DsVaghfeRow
            ' NewRow gives a detached row with every column at DBNull. It becomes part of the
            ' table only at Rows.Add.
            Dim rowDsVaghfeRow As DsVaghfeRow = CType(Me.NewRow,DsVaghfeRow)
            ' The array is positional: element i lands in the column with ordinal i, so this list
            ' must keep exactly the column order built in InitClass. It holds 65 values. BandM and
            ' BandMs sit at ordinals 63 and 64, after _Zarib_Sanavati, not next to BandLs at 55.
            ' Every column is a String, so a value placed one slot off is stored without complaint
            ' under the wrong column. More than 65 values throws an ArgumentException.
            Dim columnValuesArray() As Object = New Object() {Code, Family, NFather, CMeli, ShSh, ShMostakhdem, MSodor, DtBorn, Name, Madrak, Reshte_Madrak, Post, SnPost, Reshteh_Shoghli, RASTEH, RotbeShoghli, sal, mah, roz, TypeEstekhdam, Vahed, Mantagheh, Ostan, TypeIsar, HozorJebhe, JanbAZI, Azaadegi, olad, Sharh, Goroh, MBorn, TypeHokm, BandA, BandAS, BandB, BandBS, BandC, BandCs, BandD, BandDs, BandE, BandEs, BandF, BandFs, BandG, BandGs, BandH, BandHs, BandI, BandIs, BandJ, BandJs, BandK, BandKs, BandL, BandLs, DtEjra, DtSodor, SnHokm, Taahol, Maghta, Noskheh, _Zarib_Sanavati, BandM, BandMs}
            ' An element that is Nothing leaves its column at the default value, DBNull. That
            ' column's property getter then throws until a real value is stored.
            rowDsVaghfeRow.ItemArray = columnValuesArray
            ' Adding raises RowChanging and RowChanged with action Add, which reach the typed
            ' events of this table.
            Me.Rows.Add(rowDsVaghfeRow)
            ' The returned row is already in the table, and its RowState is Added until
            ' AcceptChanges runs.
            Return rowDsVaghfeRow
        End Function
        
        ''' <summary>
        ''' The base Clone obtains the new instance through CreateInstance below, which is why the
        ''' cast to DsVaghfeDataTable holds. The clone has the columns but no rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DsVaghfeDataTable = CType(MyBase.Clone,DsVaghfeDataTable)
            ' The clone has its own column objects. InitVars points the clone's fields at them,
            ' not at this table's columns.
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' The base calls this when cloning or copying the table, so the copies stay
            ' DsVaghfeDataTable instances with typed rows.
            Return New DsVaghfeDataTable()
        End Function
        
        ''' <summary>
        ''' Binds each column field to the column of the same name in Columns. Callers use it after
        ''' the columns have come into being by a route other than InitClass: deserialization,
        ''' cloning, or a merge into a bare wrapper.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            ' Each lookup is by column name. A name that is absent leaves its field Nothing, and
            ' every accessor using that field then fails.
            Me.ColumnCode = MyBase.Columns("Code")
            Me.ColumnFamily = MyBase.Columns("Family")
            Me.ColumnNFather = MyBase.Columns("NFather")
            Me.ColumnCMeli = MyBase.Columns("CMeli")
            Me.ColumnShSh = MyBase.Columns("ShSh")
            Me.ColumnShMostakhdem = MyBase.Columns("ShMostakhdem")
            Me.ColumnMSodor = MyBase.Columns("MSodor")
            Me.ColumnDtBorn = MyBase.Columns("DtBorn")
            Me.ColumnName = MyBase.Columns("Name")
            Me.ColumnMadrak = MyBase.Columns("Madrak")
            Me.ColumnReshte_Madrak = MyBase.Columns("Reshte_Madrak")
            Me.ColumnPost = MyBase.Columns("Post")
            Me.ColumnSnPost = MyBase.Columns("SnPost")
            Me.ColumnReshteh_Shoghli = MyBase.Columns("Reshteh_Shoghli")
            Me.ColumnRASTEH = MyBase.Columns("RASTEH")
            ' The field and the RotbeColumn property drop the "Shoghli" part of the name. This
            ' lookup must still use the real column name "RotbeShoghli". Any other string finds no
            ' column and leaves the field Nothing.
            Me.ColumnRotbe = MyBase.Columns("RotbeShoghli")
            Me.Columnsal = MyBase.Columns("sal")
            Me.Columnmah = MyBase.Columns("mah")
            Me.Columnroz = MyBase.Columns("roz")
            Me.ColumnTypeEstekhdam = MyBase.Columns("TypeEstekhdam")
            Me.ColumnVahed = MyBase.Columns("Vahed")
            Me.ColumnMantagheh = MyBase.Columns("Mantagheh")
            Me.ColumnOstan = MyBase.Columns("Ostan")
            Me.ColumnTypeIsar = MyBase.Columns("TypeIsar")
            Me.ColumnHozorJebhe = MyBase.Columns("HozorJebhe")
            Me.ColumnJanbAZI = MyBase.Columns("JanbAZI")
            Me.ColumnAzaadegi = MyBase.Columns("Azaadegi")
            Me.Columnolad = MyBase.Columns("olad")
            Me.ColumnSharh = MyBase.Columns("Sharh")
            Me.ColumnGoroh = MyBase.Columns("Goroh")
            Me.ColumnMBorn = MyBase.Columns("MBorn")
            Me.ColumnTypeHokm = MyBase.Columns("TypeHokm")
            Me.ColumnBandA = MyBase.Columns("BandA")
            Me.ColumnBandAS = MyBase.Columns("BandAS")
            Me.ColumnBandB = MyBase.Columns("BandB")
            Me.ColumnBandBS = MyBase.Columns("BandBS")
            Me.ColumnBandC = MyBase.Columns("BandC")
            Me.ColumnBandCs = MyBase.Columns("BandCs")
            Me.ColumnBandD = MyBase.Columns("BandD")
            Me.ColumnBandDs = MyBase.Columns("BandDs")
            Me.ColumnBandE = MyBase.Columns("BandE")
            Me.ColumnBandEs = MyBase.Columns("BandEs")
            Me.ColumnBandF = MyBase.Columns("BandF")
            Me.ColumnBandFs = MyBase.Columns("BandFs")
            Me.ColumnBandG = MyBase.Columns("BandG")
            Me.ColumnBandGs = MyBase.Columns("BandGs")
            Me.ColumnBandH = MyBase.Columns("BandH")
            Me.ColumnBandHs = MyBase.Columns("BandHs")
            Me.ColumnBandI = MyBase.Columns("BandI")
            Me.ColumnBandIs = MyBase.Columns("BandIs")
            Me.ColumnBandJ = MyBase.Columns("BandJ")
            Me.ColumnBandJs = MyBase.Columns("BandJs")
            Me.ColumnBandK = MyBase.Columns("BandK")
            Me.ColumnBandKs = MyBase.Columns("BandKs")
            Me.ColumnBandL = MyBase.Columns("BandL")
            Me.ColumnBandLs = MyBase.Columns("BandLs")
            Me.ColumnDtEjra = MyBase.Columns("DtEjra")
            Me.ColumnDtSodor = MyBase.Columns("DtSodor")
            Me.ColumnSnHokm = MyBase.Columns("SnHokm")
            Me.ColumnTaahol = MyBase.Columns("Taahol")
            Me.ColumnMaghta = MyBase.Columns("Maghta")
            Me.ColumnNoskheh = MyBase.Columns("Noskheh")
            Me.Column_Zarib_Sanavati = MyBase.Columns("_Zarib_Sanavati")
            Me.ColumnBandM = MyBase.Columns("BandM")
            ' Unlike InitClass, the order of the lines in this method does not matter, because
            ' each field is found by name.
            Me.ColumnBandMs = MyBase.Columns("BandMs")
        End Sub
        
        ''' <summary>
        ''' Builds the 65 String columns in a fixed order. No key, unique constraint, default value
        ''' or AllowDBNull=False is set. So every column may hold DBNull, and duplicate rows,
        ''' including rows with equal Code values, are all accepted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            ' Ordinal 0. MappingType.Element writes each value as a child element in XML. The
            ' position in this sequence fixes the index that AddDsVaghfeRow and ItemArray use.
            Me.ColumnCode = New Global.System.Data.DataColumn("Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            ' The Generator_ entries are kept in ExtendedProperties and are written into the XML
            ' schema. Nothing in this class reads them back.
            Me.ColumnCode.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnCode")
            Me.ColumnCode.ExtendedProperties.Add("Generator_UserColumnName", "Code")
            ' Columns.Add appends, so the order of these Add calls is the ordinal order. Moving
            ' one block shifts every later index in the AddDsVaghfeRow array.
            MyBase.Columns.Add(Me.ColumnCode)
            ' Ordinal 1.
            Me.ColumnFamily = New Global.System.Data.DataColumn("Family", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnFamily.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnFamily")
            Me.ColumnFamily.ExtendedProperties.Add("Generator_UserColumnName", "Family")
            ' Columns.Add throws DuplicateNameException if a column with the same name already
            ' exists. InitClass runs once per new table, so each name is added once.
            MyBase.Columns.Add(Me.ColumnFamily)
            ' Ordinal 2.
            Me.ColumnNFather = New Global.System.Data.DataColumn("NFather", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnNFather.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnNFather")
            Me.ColumnNFather.ExtendedProperties.Add("Generator_UserColumnName", "NFather")
            MyBase.Columns.Add(Me.ColumnNFather)
            ' Ordinal 3.
            Me.ColumnCMeli = New Global.System.Data.DataColumn("CMeli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnCMeli.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnCMeli")
            Me.ColumnCMeli.ExtendedProperties.Add("Generator_UserColumnName", "CMeli")
            MyBase.Columns.Add(Me.ColumnCMeli)
            ' Ordinal 4.
            Me.ColumnShSh = New Global.System.Data.DataColumn("ShSh", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnShSh.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnShSh")
            Me.ColumnShSh.ExtendedProperties.Add("Generator_UserColumnName", "ShSh")
            MyBase.Columns.Add(Me.ColumnShSh)
            ' Ordinal 5.
            Me.ColumnShMostakhdem = New Global.System.Data.DataColumn("ShMostakhdem", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnShMostakhdem.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnShMostakhdem")
            Me.ColumnShMostakhdem.ExtendedProperties.Add("Generator_UserColumnName", "ShMostakhdem")
            MyBase.Columns.Add(Me.ColumnShMostakhdem)
            ' Ordinal 6.
            Me.ColumnMSodor = New Global.System.Data.DataColumn("MSodor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMSodor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMSodor")
            Me.ColumnMSodor.ExtendedProperties.Add("Generator_UserColumnName", "MSodor")
            MyBase.Columns.Add(Me.ColumnMSodor)
            ' Ordinal 7. Stored as a String, so no date parsing or checking happens here.
            Me.ColumnDtBorn = New Global.System.Data.DataColumn("DtBorn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtBorn.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtBorn")
            Me.ColumnDtBorn.ExtendedProperties.Add("Generator_UserColumnName", "DtBorn")
            MyBase.Columns.Add(Me.ColumnDtBorn)
            ' Ordinal 8.
            Me.ColumnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnName.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnName")
            Me.ColumnName.ExtendedProperties.Add("Generator_UserColumnName", "Name")
            MyBase.Columns.Add(Me.ColumnName)
            ' Ordinal 9.
            Me.ColumnMadrak = New Global.System.Data.DataColumn("Madrak", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMadrak.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMadrak")
            Me.ColumnMadrak.ExtendedProperties.Add("Generator_UserColumnName", "Madrak")
            MyBase.Columns.Add(Me.ColumnMadrak)
            ' Ordinal 10.
            Me.ColumnReshte_Madrak = New Global.System.Data.DataColumn("Reshte_Madrak", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnReshte_Madrak.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnReshte_Madrak")
            Me.ColumnReshte_Madrak.ExtendedProperties.Add("Generator_UserColumnName", "Reshte_Madrak")
            MyBase.Columns.Add(Me.ColumnReshte_Madrak)
            ' Ordinal 11.
            Me.ColumnPost = New Global.System.Data.DataColumn("Post", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnPost.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnPost")
            Me.ColumnPost.ExtendedProperties.Add("Generator_UserColumnName", "Post")
            MyBase.Columns.Add(Me.ColumnPost)
            ' Ordinal 12.
            Me.ColumnSnPost = New Global.System.Data.DataColumn("SnPost", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSnPost.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSnPost")
            Me.ColumnSnPost.ExtendedProperties.Add("Generator_UserColumnName", "SnPost")
            MyBase.Columns.Add(Me.ColumnSnPost)
            ' Ordinal 13.
            Me.ColumnReshteh_Shoghli = New Global.System.Data.DataColumn("Reshteh_Shoghli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnReshteh_Shoghli.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnReshteh_Shoghli")
            Me.ColumnReshteh_Shoghli.ExtendedProperties.Add("Generator_UserColumnName", "Reshteh_Shoghli")
            MyBase.Columns.Add(Me.ColumnReshteh_Shoghli)
            ' Ordinal 14.
            Me.ColumnRASTEH = New Global.System.Data.DataColumn("RASTEH", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnRASTEH.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnRASTEH")
            Me.ColumnRASTEH.ExtendedProperties.Add("Generator_UserColumnName", "RASTEH")
            MyBase.Columns.Add(Me.ColumnRASTEH)
            ' This is the one column whose field (ColumnRotbe) and table property (RotbeColumn) do
            ' not follow its column name. It is also the only one carrying a
            ' Generator_ColumnPropNameInTable entry, which records that property name.
            Me.ColumnRotbe = New Global.System.Data.DataColumn("RotbeShoghli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnRotbe.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "RotbeColumn")
            Me.ColumnRotbe.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnRotbe")
            Me.ColumnRotbe.ExtendedProperties.Add("Generator_UserColumnName", "RotbeShoghli")
            MyBase.Columns.Add(Me.ColumnRotbe)
            ' Ordinal 16, followed by mah at 17 and roz at 18. All three are Strings with no
            ' numeric range check.
            Me.Columnsal = New Global.System.Data.DataColumn("sal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columnsal.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "Columnsal")
            Me.Columnsal.ExtendedProperties.Add("Generator_UserColumnName", "sal")
            MyBase.Columns.Add(Me.Columnsal)
            ' Ordinal 17.
            Me.Columnmah = New Global.System.Data.DataColumn("mah", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columnmah.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "Columnmah")
            Me.Columnmah.ExtendedProperties.Add("Generator_UserColumnName", "mah")
            MyBase.Columns.Add(Me.Columnmah)
            ' Ordinal 18.
            Me.Columnroz = New Global.System.Data.DataColumn("roz", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columnroz.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "Columnroz")
            Me.Columnroz.ExtendedProperties.Add("Generator_UserColumnName", "roz")
            MyBase.Columns.Add(Me.Columnroz)
            ' Ordinal 19.
            Me.ColumnTypeEstekhdam = New Global.System.Data.DataColumn("TypeEstekhdam", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnTypeEstekhdam.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnTypeEstekhdam")
            Me.ColumnTypeEstekhdam.ExtendedProperties.Add("Generator_UserColumnName", "TypeEstekhdam")
            MyBase.Columns.Add(Me.ColumnTypeEstekhdam)
            ' Ordinal 20.
            Me.ColumnVahed = New Global.System.Data.DataColumn("Vahed", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnVahed.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnVahed")
            Me.ColumnVahed.ExtendedProperties.Add("Generator_UserColumnName", "Vahed")
            MyBase.Columns.Add(Me.ColumnVahed)
            ' Ordinal 21.
            Me.ColumnMantagheh = New Global.System.Data.DataColumn("Mantagheh", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMantagheh.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMantagheh")
            Me.ColumnMantagheh.ExtendedProperties.Add("Generator_UserColumnName", "Mantagheh")
            MyBase.Columns.Add(Me.ColumnMantagheh)
            ' Ordinal 22.
            Me.ColumnOstan = New Global.System.Data.DataColumn("Ostan", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnOstan.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnOstan")
            Me.ColumnOstan.ExtendedProperties.Add("Generator_UserColumnName", "Ostan")
            MyBase.Columns.Add(Me.ColumnOstan)
            ' Ordinal 23.
            Me.ColumnTypeIsar = New Global.System.Data.DataColumn("TypeIsar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnTypeIsar.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnTypeIsar")
            Me.ColumnTypeIsar.ExtendedProperties.Add("Generator_UserColumnName", "TypeIsar")
            MyBase.Columns.Add(Me.ColumnTypeIsar)
            ' Ordinal 24.
            Me.ColumnHozorJebhe = New Global.System.Data.DataColumn("HozorJebhe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnHozorJebhe.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnHozorJebhe")
            Me.ColumnHozorJebhe.ExtendedProperties.Add("Generator_UserColumnName", "HozorJebhe")
            MyBase.Columns.Add(Me.ColumnHozorJebhe)
            ' Ordinal 25.
            Me.ColumnJanbAZI = New Global.System.Data.DataColumn("JanbAZI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnJanbAZI.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnJanbAZI")
            Me.ColumnJanbAZI.ExtendedProperties.Add("Generator_UserColumnName", "JanbAZI")
            MyBase.Columns.Add(Me.ColumnJanbAZI)
            ' Ordinal 26.
            Me.ColumnAzaadegi = New Global.System.Data.DataColumn("Azaadegi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnAzaadegi.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnAzaadegi")
            Me.ColumnAzaadegi.ExtendedProperties.Add("Generator_UserColumnName", "Azaadegi")
            MyBase.Columns.Add(Me.ColumnAzaadegi)
            ' Ordinal 27.
            Me.Columnolad = New Global.System.Data.DataColumn("olad", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columnolad.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "Columnolad")
            Me.Columnolad.ExtendedProperties.Add("Generator_UserColumnName", "olad")
            MyBase.Columns.Add(Me.Columnolad)
            ' Ordinal 28.
            Me.ColumnSharh = New Global.System.Data.DataColumn("Sharh", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSharh.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSharh")
            Me.ColumnSharh.ExtendedProperties.Add("Generator_UserColumnName", "Sharh")
            MyBase.Columns.Add(Me.ColumnSharh)
            ' Ordinal 29.
            Me.ColumnGoroh = New Global.System.Data.DataColumn("Goroh", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnGoroh.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnGoroh")
            Me.ColumnGoroh.ExtendedProperties.Add("Generator_UserColumnName", "Goroh")
            MyBase.Columns.Add(Me.ColumnGoroh)
            ' Ordinal 30.
            Me.ColumnMBorn = New Global.System.Data.DataColumn("MBorn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMBorn.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMBorn")
            Me.ColumnMBorn.ExtendedProperties.Add("Generator_UserColumnName", "MBorn")
            MyBase.Columns.Add(Me.ColumnMBorn)
            ' Ordinal 31, the last column before the Band pairs.
            Me.ColumnTypeHokm = New Global.System.Data.DataColumn("TypeHokm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnTypeHokm.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnTypeHokm")
            Me.ColumnTypeHokm.ExtendedProperties.Add("Generator_UserColumnName", "TypeHokm")
            MyBase.Columns.Add(Me.ColumnTypeHokm)
            ' Ordinal 32. The Band columns come in pairs from here to ordinal 55, each letter
            ' followed by its S or s partner: BandA 32, BandAS 33, up to BandL 54, BandLs 55.
            ' Amounts are stored as Strings, so any arithmetic needs conversion by the caller.
            Me.ColumnBandA = New Global.System.Data.DataColumn("BandA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnBandA.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnBandA")
            Me.ColumnBandA.ExtendedProperties.Add("Generator_UserColumnName", "BandA")
            MyBase.Columns.Add(Me.ColumnBandA)
            ' Ordinal 33.
            Me.ColumnBandAS = New Global.System.Data.DataColumn("BandAS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnBandAS.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnBandAS")
            Me.ColumnBandAS.ExtendedProperties.Add("Generator_UserColumnName", "BandAS")
            MyBase.Columns.Add(Me.ColumnBandAS)
            ' Ordinal 34.
            Me.ColumnBandB = New Global.System.Data.DataColumn("BandB", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnBandB.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnBandB")
            Me.ColumnBandB.ExtendedProperties.Add("Generator_UserColumnName", "BandB")
            MyBase.Columns.Add(Me.ColumnBandB)
            ' Ordinal 35.
            Me.ColumnBandBS = New Global.System.Data.DataColumn("BandBS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnBandBS.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnBandBS")
            Me.ColumnBandBS.ExtendedProperties.Add("Generator_UserColumnName", "BandBS")
            MyBase.Columns.Add(Me.ColumnBandBS)
            ' Ordinal 36.
            Me.ColumnBandC = New Global.System.Data.DataColumn("BandC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnBandC.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnBandC")
            Me.ColumnBandC.ExtendedProperties.Add("Generator_UserColumnName", "BandC")
            MyBase.Columns.Add(Me.ColumnBandC)
            ' Ordinal 37.
            Me.ColumnBandCs = New Global.System.Data.DataColumn("BandCs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnBandCs.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnBandCs")
            Me.ColumnBandCs.ExtendedProperties.Add("Generator_UserColumnName", "BandCs")
            MyBase.Columns.Add(Me.ColumnBandCs)
            ' Ordinal 38.
            Me.ColumnBandD = New Global.System.Data.DataColumn("BandD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnBandD.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnBandD")
            Me.ColumnBandD.ExtendedProperties.Add("Generator_UserColumnName", "BandD")
            MyBase.Columns.Add(Me.ColumnBandD)
            ' Ordinal 39.
            Me.ColumnBandDs = New Global.System.Data.DataColumn("BandDs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnBandDs.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnBandDs")
            Me.ColumnBandDs.ExtendedProperties.Add("Generator_UserColumnName", "BandDs")
            MyBase.Columns.Add(Me.ColumnBandDs)
            ' Ordinal 40.
            Me.ColumnBandE = New Global.System.Data.DataColumn("BandE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnBandE.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnBandE")
            Me.ColumnBandE.ExtendedProperties.Add("Generator_UserColumnName", "BandE")
            MyBase.Columns.Add(Me.ColumnBandE)
            ' Ordinal 41.
            Me.ColumnBandEs = New Global.System.Data.DataColumn("BandEs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnBandEs.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnBandEs")
            Me.ColumnBandEs.ExtendedProperties.Add("Generator_UserColumnName", "BandEs")
            MyBase.Columns.Add(Me.ColumnBandEs)
            ' Ordinal 42.
            Me.ColumnBandF = New Global.System.Data.DataColumn("BandF", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnBandF.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnBandF")
            Me.ColumnBandF.ExtendedProperties.Add("Generator_UserColumnName", "BandF")
            MyBase.Columns.Add(Me.ColumnBandF)
            ' Ordinal 43.
            Me.ColumnBandFs = New Global.System.Data.DataColumn("BandFs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnBandFs.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnBandFs")
            Me.ColumnBandFs.ExtendedProperties.Add("Generator_UserColumnName", "BandFs")
            MyBase.Columns.Add(Me.ColumnBandFs)
            ' Ordinal 44.
            Me.ColumnBandG = New Global.System.Data.DataColumn("BandG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnBandG.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnBandG")
            Me.ColumnBandG.ExtendedProperties.Add("Generator_UserColumnName", "BandG")
            MyBase.Columns.Add(Me.ColumnBandG)
            ' Ordinal 45.
            Me.ColumnBandGs = New Global.System.Data.DataColumn("BandGs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnBandGs.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnBandGs")
            Me.ColumnBandGs.ExtendedProperties.Add("Generator_UserColumnName", "BandGs")
            MyBase.Columns.Add(Me.ColumnBandGs)
            ' Ordinal 46.
            Me.ColumnBandH = New Global.System.Data.DataColumn("BandH", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnBandH.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnBandH")
            Me.ColumnBandH.ExtendedProperties.Add("Generator_UserColumnName", "BandH")
            MyBase.Columns.Add(Me.ColumnBandH)
            ' Ordinal 47.
            Me.ColumnBandHs = New Global.System.Data.DataColumn("BandHs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnBandHs.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnBandHs")
            Me.ColumnBandHs.ExtendedProperties.Add("Generator_UserColumnName", "BandHs")
            MyBase.Columns.Add(Me.ColumnBandHs)
            ' Ordinal 48.
            Me.ColumnBandI = New Global.System.Data.DataColumn("BandI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnBandI.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnBandI")
            Me.ColumnBandI.ExtendedProperties.Add("Generator_UserColumnName", "BandI")
            MyBase.Columns.Add(Me.ColumnBandI)
            ' Ordinal 49.
            Me.ColumnBandIs = New Global.System.Data.DataColumn("BandIs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnBandIs.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnBandIs")
            Me.ColumnBandIs.ExtendedProperties.Add("Generator_UserColumnName", "BandIs")
            MyBase.Columns.Add(Me.ColumnBandIs)
            ' Ordinal 50.
            Me.ColumnBandJ = New Global.System.Data.DataColumn("BandJ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnBandJ.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnBandJ")
            Me.ColumnBandJ.ExtendedProperties.Add("Generator_UserColumnName", "BandJ")
            MyBase.Columns.Add(Me.ColumnBandJ)
            ' Ordinal 51.
            Me.ColumnBandJs = New Global.System.Data.DataColumn("BandJs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnBandJs.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnBandJs")
            Me.ColumnBandJs.ExtendedProperties.Add("Generator_UserColumnName", "BandJs")
            MyBase.Columns.Add(Me.ColumnBandJs)
            ' Ordinal 52.
            Me.ColumnBandK = New Global.System.Data.DataColumn("BandK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnBandK.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnBandK")
            Me.ColumnBandK.ExtendedProperties.Add("Generator_UserColumnName", "BandK")
            MyBase.Columns.Add(Me.ColumnBandK)
            ' Ordinal 53.
            Me.ColumnBandKs = New Global.System.Data.DataColumn("BandKs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnBandKs.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnBandKs")
            Me.ColumnBandKs.ExtendedProperties.Add("Generator_UserColumnName", "BandKs")
            MyBase.Columns.Add(Me.ColumnBandKs)
            ' Ordinal 54.
            Me.ColumnBandL = New Global.System.Data.DataColumn("BandL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnBandL.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnBandL")
            Me.ColumnBandL.ExtendedProperties.Add("Generator_UserColumnName", "BandL")
            MyBase.Columns.Add(Me.ColumnBandL)
            ' Ordinal 55, the last of the first run of Band pairs.
            Me.ColumnBandLs = New Global.System.Data.DataColumn("BandLs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnBandLs.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnBandLs")
            Me.ColumnBandLs.ExtendedProperties.Add("Generator_UserColumnName", "BandLs")
            MyBase.Columns.Add(Me.ColumnBandLs)
            ' Ordinal 56. Stored as a String, like every other date field here.
            Me.ColumnDtEjra = New Global.System.Data.DataColumn("DtEjra", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtEjra.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtEjra")
            Me.ColumnDtEjra.ExtendedProperties.Add("Generator_UserColumnName", "DtEjra")
            MyBase.Columns.Add(Me.ColumnDtEjra)
            ' Ordinal 57.
            Me.ColumnDtSodor = New Global.System.Data.DataColumn("DtSodor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnDtSodor.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnDtSodor")
            Me.ColumnDtSodor.ExtendedProperties.Add("Generator_UserColumnName", "DtSodor")
            MyBase.Columns.Add(Me.ColumnDtSodor)
            ' Ordinal 58.
            Me.ColumnSnHokm = New Global.System.Data.DataColumn("SnHokm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnSnHokm.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnSnHokm")
            Me.ColumnSnHokm.ExtendedProperties.Add("Generator_UserColumnName", "SnHokm")
            MyBase.Columns.Add(Me.ColumnSnHokm)
            ' Ordinal 59.
            Me.ColumnTaahol = New Global.System.Data.DataColumn("Taahol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnTaahol.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnTaahol")
            Me.ColumnTaahol.ExtendedProperties.Add("Generator_UserColumnName", "Taahol")
            MyBase.Columns.Add(Me.ColumnTaahol)
            ' Ordinal 60.
            Me.ColumnMaghta = New Global.System.Data.DataColumn("Maghta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnMaghta.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnMaghta")
            Me.ColumnMaghta.ExtendedProperties.Add("Generator_UserColumnName", "Maghta")
            MyBase.Columns.Add(Me.ColumnMaghta)
            ' Ordinal 61.
            Me.ColumnNoskheh = New Global.System.Data.DataColumn("Noskheh", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnNoskheh.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnNoskheh")
            Me.ColumnNoskheh.ExtendedProperties.Add("Generator_UserColumnName", "Noskheh")
            MyBase.Columns.Add(Me.ColumnNoskheh)
            ' Ordinal 62. The leading underscore is part of the column name, and the lookup in
            ' InitVars must match it exactly.
            Me.Column_Zarib_Sanavati = New Global.System.Data.DataColumn("_Zarib_Sanavati", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Column_Zarib_Sanavati.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "Column_Zarib_Sanavati")
            Me.Column_Zarib_Sanavati.ExtendedProperties.Add("Generator_UserColumnName", "_Zarib_Sanavati")
            MyBase.Columns.Add(Me.Column_Zarib_Sanavati)
            ' Ordinal 63. This pair follows _Zarib_Sanavati rather than BandLs, so any list that
            ' fills columns by position must place it here.
            Me.ColumnBandM = New Global.System.Data.DataColumn("BandM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnBandM.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnBandM")
            Me.ColumnBandM.ExtendedProperties.Add("Generator_UserColumnName", "BandM")
            MyBase.Columns.Add(Me.ColumnBandM)
            ' Ordinal 64, the last column. The table has 65 columns in total.
            Me.ColumnBandMs = New Global.System.Data.DataColumn("BandMs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.ColumnBandMs.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "ColumnBandMs")
            Me.ColumnBandMs.ExtendedProperties.Add("Generator_UserColumnName", "BandMs")
            MyBase.Columns.Add(Me.ColumnBandMs)
        End Sub
        
        ''' <summary>
        ''' Returns a detached row whose 65 cells all start as DBNull, so every typed getter throws
        ''' until its property has been set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewDsVaghfeRow() As DsVaghfeRow
            ' The row stays detached, and is not counted or printed, until it is passed to
            ' AddDsVaghfeRow.
            Return CType(Me.NewRow,DsVaghfeRow)
        End Function
        
        ''' <summary>
        ''' The builder carries what the base prepared for the new row, and DsVaghfeRow hands it
        ''' straight to DataRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' This override is what makes NewRow return a DsVaghfeRow. The casts in AddDsVaghfeRow
            ' and NewDsVaghfeRow depend on it.
            Return New DsVaghfeRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Tells the base which row type to use when it creates arrays of rows, so those arrays
            ' hold DsVaghfeRow.
            Return GetType(DsVaghfeRow)
        End Function
        
        ''' <summary>
        ''' Runs for every committed change, whether it comes from a typed setter, ItemArray,
        ''' Rows.Add or AcceptChanges.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base event runs first, so plain RowChanged handlers see the change before typed
            ' handlers do.
            MyBase.OnRowChanged(e)
            ' DsVaghfeRowChangedEvent is the implicit backing field of the event in Visual Basic.
            ' It is Nothing when no handler is attached, and then no event argument object is
            ' created.
            If (Not (Me.DsVaghfeRowChangedEvent) Is Nothing) Then
                ' e.Row is always a DsVaghfeRow here because of NewRowFromBuilder, so the cast
                ' cannot fail.
                RaiseEvent DsVaghfeRowChanged(Me, New DsVaghfeRowChangeEvent(CType(e.Row,DsVaghfeRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Runs before a change is committed. An exception thrown from a handler stops the change,
        ''' so handlers of the typed event can reject a value as well.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base RowChanging runs first. The typed event follows with the same row and
            ' action.
            MyBase.OnRowChanging(e)
            ' As with the other three events, the argument object is built only when a handler is
            ' attached.
            If (Not (Me.DsVaghfeRowChangingEvent) Is Nothing) Then
                RaiseEvent DsVaghfeRowChanging(Me, New DsVaghfeRowChangeEvent(CType(e.Row,DsVaghfeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Fires after a row is marked Deleted. Reading its fields inside the handler throws.
            MyBase.OnRowDeleted(e)
            ' The Action passed on to typed handlers here is Delete.
            If (Not (Me.DsVaghfeRowDeletedEvent) Is Nothing) Then
                RaiseEvent DsVaghfeRowDeleted(Me, New DsVaghfeRowChangeEvent(CType(e.Row,DsVaghfeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Fires while the row is still readable, before it is marked Deleted.
            MyBase.OnRowDeleting(e)
            ' Typed handlers still see the row's values here, because the delete has not yet been
            ' applied.
            If (Not (Me.DsVaghfeRowDeletingEvent) Is Nothing) Then
                RaiseEvent DsVaghfeRowDeleting(Me, New DsVaghfeRowChangeEvent(CType(e.Row,DsVaghfeRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' The row ends up Detached, so code that looks for rows in the Deleted state will not find
        ''' it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveDsVaghfeRow(ByVal row As DsVaghfeRow)
            ' Rows.Remove raises the deleting and deleted events and drops the row at once. Unlike
            ' Delete, it leaves no Deleted row behind, so RejectChanges cannot bring it back.
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Named in the XmlSchemaProvider attribute on the table class. It describes a lone
        ''' DsVaghfeDataTable in XML as an optional inline schema followed by a diffgram, and
        ''' registers the DataSet schema the same way GetTypedDataSetSchema does.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' Constructing this builds a full DataSet with its table, so each call repeats that
            ' work.
            Dim ds As DsVaghfeh = New DsVaghfeh()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' The first wildcard accepts zero or more elements from the XML Schema namespace,
            ' meaning the inline schema, checked laxly.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' MinOccurs of 0 allows the inline schema to be missing altogether.
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue is how a schema particle expresses an unbounded upper limit, so any
            ' number of schema elements may appear.
            any1.MaxOccurs = Decimal.MaxValue
            ' Lax checks an element only where a schema for it is known and accepts it unchecked
            ' otherwise.
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' The second wildcard requires exactly one diffgram element. MinOccurs is 1 and
            ' MaxOccurs keeps its default of 1.
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            ' Lax here as well, so the diffgram content is checked only where a schema for it is
            ' known.
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            ' The attribute is named namespace. With the fixed value set below, any other value
            ' for it fails validation.
            attribute1.Name = "namespace"
            ' A fixed attribute ties the table type to this DataSet's namespace.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            ' Consumers rebuild the table under this fixed type name, so it must match the class
            ' name.
            attribute2.FixedValue = "DsVaghfeDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' A throwaway DataSet is made only to produce the schema text and its target
            ' namespace.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Same duplicate check as in GetTypedDataSetSchema: an identical schema is added only
            ' once.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    ' Every schema under the namespace is tried in turn, and a match with any one
                    ' of them skips the add.
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' s2 is emptied before each candidate so stale bytes are not compared.
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            ' Both streams start from the beginning for each candidate, because
                            ' the previous comparison may have moved them.
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Walks both streams byte by byte. Position equal to Length afterwards
                            ' means the two schemas are identical.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' A position at the end means the loop ran out of bytes rather than
                            ' stopping at a difference.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The streams are closed even on the early return above.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' The schema is added when it is not already present byte for byte.
            xs.Add(dsSchema)
            ' Callers receive the same complex type whether or not the schema was newly added.
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DsVaghfeRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The owning table, cached once in the constructor. Every accessor reaches the column
        ''' fields through it, so the table's InitVars or InitClass must already have bound them.
        ''' </summary>
        Private tableDsVaghfe As DsVaghfeDataTable
        
        ''' <summary>
        ''' Only DsVaghfeDataTable.NewRowFromBuilder calls this. Friend keeps code outside the
        ''' assembly from building rows directly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' The builder ties the row to its table, so Me.Table is already set when the next line
            ' reads it.
            MyBase.New(rb)
            ' The owning table is cached once. Rows are only ever built through NewRowFromBuilder
            ' of a DsVaghfeDataTable, so this cast holds.
            Me.tableDsVaghfe = CType(Me.Table,DsVaghfeDataTable)
        End Sub
        
        ''' <summary>
        ''' Ordinal 0 and argument 0 of AddDsVaghfeRow. No constraint makes Code unique, so several
        ''' rows may share one value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Code() As String
            Get
                Try 
                    ' CType of a DBNull to String throws InvalidCastException. Because this column
                    ' holds only strings or DBNull, the catch fires exactly when the cell is null
                    ' and turns it into a StrongTypingException. Call IsCodeNull first when the
                    ' value may be absent. Every getter below follows the same rule.
                    Return CType(Me(Me.tableDsVaghfe.CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    ' The original InvalidCastException is kept as the inner exception, and the
                    ' message names the column and the table.
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Code' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                ' Writes straight into the row. Inside an edit the change is held until EndEdit;
                ' otherwise RowChanging and RowChanged fire at once.
                Me(Me.tableDsVaghfe.CodeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 1 and argument 1 of AddDsVaghfeRow. Guard reads with IsFamilyNull, because the
        ''' getter throws on DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Family() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.FamilyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Family' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                ' An empty string is stored as a real value, so IsFamilyNull then returns False
                ' and the getter returns an empty string.
                Me(Me.tableDsVaghfe.FamilyColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 2. No format or length check is applied to the string on the way in.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NFather() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.NFatherColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NFather' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.NFatherColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 3. The getter throws StrongTypingException on DBNull, and IsCMeliNull tells the
        ''' two cases apart first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CMeli() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.CMeliColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CMeli' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.CMeliColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 4. The setter stores any string as given, with no trimming or validation.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShSh() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.ShShColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShSh' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.ShShColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 5. Setting it on an attached row raises DsVaghfeRowChanging, whose handlers can
        ''' reject the value by throwing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShMostakhdem() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.ShMostakhdemColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShMostakhdem' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.ShMostakhdemColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 6. Check IsMSodorNull before reading whenever the cell may not have been filled.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MSodor() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.MSodorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MSodor' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.MSodorColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 7. The value is text, so any date handling is left to the caller.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtBorn() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.DtBornColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtBorn' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.DtBornColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 8. An empty string and DBNull are different here: only DBNull makes the getter
        ''' throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.NameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 9, argument 9 of AddDsVaghfeRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Madrak() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.MadrakColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Madrak' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.MadrakColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 10. Use IsReshte_MadrakNull before reading when the cell may be empty.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Reshte_Madrak() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.Reshte_MadrakColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Reshte_Madrak' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.Reshte_MadrakColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 11. The setter accepts any string, since MaxLength is unlimited.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Post() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.PostColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Post' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.PostColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 12. The getter throws on DBNull rather than returning Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SnPost() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.SnPostColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SnPost' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.SnPostColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 13, argument 13 of AddDsVaghfeRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Reshteh_Shoghli() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.Reshteh_ShoghliColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Reshteh_Shoghli' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.Reshteh_ShoghliColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 14. Guard reads with IsRASTEHNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RASTEH() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.RASTEHColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RASTEH' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.RASTEHColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 15 and argument 15 of AddDsVaghfeRow. Its null test is IsRotbeShoghliNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RotbeShoghli() As String
            Get
                Try 
                    ' The row property keeps the full name RotbeShoghli but reads through
                    ' RotbeColumn. Both names refer to the same column, ordinal 15.
                    Return CType(Me(Me.tableDsVaghfe.RotbeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RotbeShoghli' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.RotbeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 16. The value stays text, so a number such as 1400 has to be parsed by the
        ''' caller before any arithmetic.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sal() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.salColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sal' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.salColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 17. No range is enforced, so any string is accepted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mah() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.mahColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mah' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.mahColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 18. No range is enforced, and reading it requires a non-null cell.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property roz() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.rozColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'roz' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.rozColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 19. Guard reads with IsTypeEstekhdamNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TypeEstekhdam() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.TypeEstekhdamColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TypeEstekhdam' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.TypeEstekhdamColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 20, argument 20 of AddDsVaghfeRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Vahed() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.VahedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Vahed' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.VahedColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 21. The getter throws StrongTypingException on DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mantagheh() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.MantaghehColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mantagheh' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.MantaghehColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 22. Empty strings are stored as values, not as nulls.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ostan() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.OstanColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ostan' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.OstanColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 23. Guard reads with IsTypeIsarNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TypeIsar() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.TypeIsarColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TypeIsar' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.TypeIsarColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 24, argument 24 of AddDsVaghfeRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HozorJebhe() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.HozorJebheColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HozorJebhe' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.HozorJebheColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 25. The setter stores the string as given.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property JanbAZI() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.JanbAZIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JanbAZI' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.JanbAZIColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 26. The getter throws if the cell holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Azaadegi() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.AzaadegiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Azaadegi' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.AzaadegiColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 27. The value is text, so counting or comparing it numerically needs a
        ''' conversion first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property olad() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.oladColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'olad' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.oladColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 28. No length limit applies, since MaxLength is left at -1.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sharh() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.SharhColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sharh' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.SharhColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 29. Guard reads with IsGorohNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Goroh() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.GorohColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Goroh' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.GorohColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 30, argument 30 of AddDsVaghfeRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MBorn() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.MBornColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MBorn' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.MBornColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 31. The getter throws StrongTypingException on DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TypeHokm() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.TypeHokmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TypeHokm' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.TypeHokmColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 32, the first Band column. Amounts are stored as strings, so '1,000' and '1000'
        ''' are different values to this column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BandA() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.BandAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BandA' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.BandAColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 33. Guard reads with IsBandASNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BandAS() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.BandASColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BandAS' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.BandASColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 34. The string is stored as given, with no numeric check.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BandB() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.BandBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BandB' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.BandBColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 35. The getter throws on DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BandBS() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.BandBSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BandBS' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.BandBSColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 36, argument 36 of AddDsVaghfeRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BandC() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.BandCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BandC' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.BandCColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 37. Guard reads with IsBandCsNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BandCs() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.BandCsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BandCs' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.BandCsColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 38. The value stays text, so the caller converts it before any arithmetic.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BandD() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.BandDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BandD' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.BandDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 39. The getter throws on DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BandDs() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.BandDsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BandDs' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.BandDsColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 40, argument 40 of AddDsVaghfeRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BandE() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.BandEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BandE' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.BandEColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 41. Guard reads with IsBandEsNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BandEs() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.BandEsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BandEs' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.BandEsColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 42. The string is stored as given.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BandF() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.BandFColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BandF' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.BandFColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 43. The getter throws on DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BandFs() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.BandFsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BandFs' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.BandFsColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 44, argument 44 of AddDsVaghfeRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BandG() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.BandGColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BandG' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.BandGColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 45. Guard reads with IsBandGsNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BandGs() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.BandGsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BandGs' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.BandGsColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 46. The value stays text, with no numeric check.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BandH() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.BandHColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BandH' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.BandHColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 47. The getter throws on DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BandHs() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.BandHsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BandHs' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.BandHsColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 48, argument 48 of AddDsVaghfeRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BandI() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.BandIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BandI' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.BandIColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 49. Its null test is IsBandIsNull, with the lowercase s of the column name kept.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BandIs() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.BandIsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BandIs' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.BandIsColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 50. The string is stored as given.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BandJ() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.BandJColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BandJ' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.BandJColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 51. The getter throws on DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BandJs() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.BandJsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BandJs' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.BandJsColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 52, argument 52 of AddDsVaghfeRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BandK() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.BandKColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BandK' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.BandKColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 53. Guard reads with IsBandKsNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BandKs() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.BandKsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BandKs' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.BandKsColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 54. The value stays text.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BandL() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.BandLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BandL' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.BandLColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 55, the last of the first Band run. The getter throws on DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BandLs() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.BandLsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BandLs' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.BandLsColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 56. No date parsing takes place, so any string is accepted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtEjra() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.DtEjraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtEjra' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.DtEjraColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 57. Guard reads with IsDtSodorNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtSodor() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.DtSodorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtSodor' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.DtSodorColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 58, argument 58 of AddDsVaghfeRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SnHokm() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.SnHokmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SnHokm' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.SnHokmColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 59. The getter throws on DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Taahol() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.TaaholColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Taahol' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.TaaholColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 60. The string is stored as given.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Maghta() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.MaghtaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Maghta' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.MaghtaColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 61. Guard reads with IsNoskhehNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Noskheh() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.NoskhehColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Noskheh' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.NoskhehColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 62, argument 62 of AddDsVaghfeRow, and the last column before the BandM pair.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _Zarib_Sanavati() As String
            Get
                Try 
                    ' The column name keeps its leading underscore, so the null check is
                    ' Is_Zarib_SanavatiNull, not IsZarib_SanavatiNull.
                    Return CType(Me(Me.tableDsVaghfe._Zarib_SanavatiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '_Zarib_Sanavati' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe._Zarib_SanavatiColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 63, argument 63 of AddDsVaghfeRow. It is not placed next to BandLs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BandM() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.BandMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BandM' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.BandMColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ordinal 64, the last argument of AddDsVaghfeRow. Guard reads with IsBandMsNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BandMs() As String
            Get
                Try 
                    Return CType(Me(Me.tableDsVaghfe.BandMsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BandMs' in table 'DsVaghfe' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDsVaghfe.BandMsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodeNull() As Boolean
            ' Returns True for DBNull. Check it before reading Code, because the getter throws on
            ' a null cell.
            Return Me.IsNull(Me.tableDsVaghfe.CodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodeNull()
            ' After this call IsCodeNull returns True and the Code getter throws. All the SetXNull
            ' methods below behave the same way for their own column.
            Me(Me.tableDsVaghfe.CodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 1. DataRow.IsNull is True only for DBNull, so an empty string counts as a value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFamilyNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.FamilyColumn)
        End Function
        
        ''' <summary>
        ''' Writes DBNull, the same value every cell of a fresh NewDsVaghfeRow holds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFamilyNull()
            Me(Me.tableDsVaghfe.FamilyColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 2. True right after NewDsVaghfeRow, until NFather is assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNFatherNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.NFatherColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNFatherNull()
            Me(Me.tableDsVaghfe.NFatherColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 3. A False result means the CMeli getter will return a string, possibly an empty
        ''' one.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCMeliNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.CMeliColumn)
        End Function
        
        ''' <summary>
        ''' On an attached row this is an ordinary change, so RowChanging and RowChanged fire just
        ''' as they do for the setter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCMeliNull()
            Me(Me.tableDsVaghfe.CMeliColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 4. Check this before reading ShSh.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShShNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.ShShColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShShNull()
            Me(Me.tableDsVaghfe.ShShColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 5. True only for DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShMostakhdemNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.ShMostakhdemColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShMostakhdemNull()
            Me(Me.tableDsVaghfe.ShMostakhdemColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 6. An empty string makes this return False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMSodorNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.MSodorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMSodorNull()
            Me(Me.tableDsVaghfe.MSodorColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 7. True until DtBorn receives a value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtBornNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.DtBornColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtBornNull()
            Me(Me.tableDsVaghfe.DtBornColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 8. Check this before reading Name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableDsVaghfe.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 9. True only for DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMadrakNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.MadrakColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMadrakNull()
            Me(Me.tableDsVaghfe.MadrakColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 10. An empty string makes this return False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReshte_MadrakNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.Reshte_MadrakColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReshte_MadrakNull()
            Me(Me.tableDsVaghfe.Reshte_MadrakColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 11. Check this before reading Post.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPostNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.PostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPostNull()
            Me(Me.tableDsVaghfe.PostColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 12. True only for DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSnPostNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.SnPostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSnPostNull()
            Me(Me.tableDsVaghfe.SnPostColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 13. Check this before reading Reshteh_Shoghli.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReshteh_ShoghliNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.Reshteh_ShoghliColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReshteh_ShoghliNull()
            Me(Me.tableDsVaghfe.Reshteh_ShoghliColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 14. True only for DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRASTEHNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.RASTEHColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRASTEHNull()
            Me(Me.tableDsVaghfe.RASTEHColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 15. The test goes through RotbeColumn, the same column that the RotbeShoghli
        ''' property reads.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRotbeShoghliNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.RotbeColumn)
        End Function
        
        ''' <summary>
        ''' Clears the column behind RotbeColumn, so the RotbeShoghli getter throws afterwards.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRotbeShoghliNull()
            Me(Me.tableDsVaghfe.RotbeColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 16. Check this before reading sal.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssalNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.salColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsalNull()
            Me(Me.tableDsVaghfe.salColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 17. True only for DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmahNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.mahColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmahNull()
            Me(Me.tableDsVaghfe.mahColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 18. An empty string makes this return False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsrozNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.rozColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetrozNull()
            Me(Me.tableDsVaghfe.rozColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 19. Check this before reading TypeEstekhdam.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeEstekhdamNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.TypeEstekhdamColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeEstekhdamNull()
            Me(Me.tableDsVaghfe.TypeEstekhdamColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 20. True only for DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVahedNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.VahedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVahedNull()
            Me(Me.tableDsVaghfe.VahedColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 21. Check this before reading Mantagheh.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMantaghehNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.MantaghehColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMantaghehNull()
            Me(Me.tableDsVaghfe.MantaghehColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 22. True only for DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOstanNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.OstanColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOstanNull()
            Me(Me.tableDsVaghfe.OstanColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 23. Check this before reading TypeIsar.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeIsarNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.TypeIsarColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeIsarNull()
            Me(Me.tableDsVaghfe.TypeIsarColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 24. An empty string makes this return False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHozorJebheNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.HozorJebheColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHozorJebheNull()
            Me(Me.tableDsVaghfe.HozorJebheColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 25. Check this before reading JanbAZI.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsJanbAZINull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.JanbAZIColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetJanbAZINull()
            Me(Me.tableDsVaghfe.JanbAZIColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 26. True only for DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAzaadegiNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.AzaadegiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAzaadegiNull()
            Me(Me.tableDsVaghfe.AzaadegiColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 27. Check this before reading olad.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsoladNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.oladColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetoladNull()
            Me(Me.tableDsVaghfe.oladColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 28. True only for DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSharhNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.SharhColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSharhNull()
            Me(Me.tableDsVaghfe.SharhColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 29. Check this before reading Goroh.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGorohNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.GorohColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGorohNull()
            Me(Me.tableDsVaghfe.GorohColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 30. True only for DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMBornNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.MBornColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMBornNull()
            Me(Me.tableDsVaghfe.MBornColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 31. Check this before reading TypeHokm.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeHokmNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.TypeHokmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeHokmNull()
            Me(Me.tableDsVaghfe.TypeHokmColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 32. True only for DBNull, so '0' counts as a value here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBandANull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.BandAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBandANull()
            Me(Me.tableDsVaghfe.BandAColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 33. Check this before reading BandAS.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBandASNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.BandASColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBandASNull()
            Me(Me.tableDsVaghfe.BandASColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 34. True only for DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBandBNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.BandBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBandBNull()
            Me(Me.tableDsVaghfe.BandBColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 35. Check this before reading BandBS.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBandBSNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.BandBSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBandBSNull()
            Me(Me.tableDsVaghfe.BandBSColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 36. True only for DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBandCNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.BandCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBandCNull()
            Me(Me.tableDsVaghfe.BandCColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 37. Check this before reading BandCs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBandCsNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.BandCsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBandCsNull()
            Me(Me.tableDsVaghfe.BandCsColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 38. True only for DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBandDNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.BandDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBandDNull()
            Me(Me.tableDsVaghfe.BandDColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 39. Check this before reading BandDs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBandDsNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.BandDsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBandDsNull()
            Me(Me.tableDsVaghfe.BandDsColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 40. True only for DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBandENull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.BandEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBandENull()
            Me(Me.tableDsVaghfe.BandEColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 41. Check this before reading BandEs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBandEsNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.BandEsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBandEsNull()
            Me(Me.tableDsVaghfe.BandEsColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 42. True only for DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBandFNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.BandFColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBandFNull()
            Me(Me.tableDsVaghfe.BandFColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 43. Check this before reading BandFs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBandFsNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.BandFsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBandFsNull()
            Me(Me.tableDsVaghfe.BandFsColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 44. True only for DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBandGNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.BandGColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBandGNull()
            Me(Me.tableDsVaghfe.BandGColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 45. Check this before reading BandGs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBandGsNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.BandGsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBandGsNull()
            Me(Me.tableDsVaghfe.BandGsColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 46. True only for DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBandHNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.BandHColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBandHNull()
            Me(Me.tableDsVaghfe.BandHColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 47. Check this before reading BandHs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBandHsNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.BandHsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBandHsNull()
            Me(Me.tableDsVaghfe.BandHsColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 48. True only for DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBandINull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.BandIColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBandINull()
            Me(Me.tableDsVaghfe.BandIColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 49. Check this before reading BandIs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBandIsNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.BandIsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBandIsNull()
            Me(Me.tableDsVaghfe.BandIsColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 50. True only for DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBandJNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.BandJColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBandJNull()
            Me(Me.tableDsVaghfe.BandJColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 51. Check this before reading BandJs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBandJsNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.BandJsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBandJsNull()
            Me(Me.tableDsVaghfe.BandJsColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 52. True only for DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBandKNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.BandKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBandKNull()
            Me(Me.tableDsVaghfe.BandKColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 53. Check this before reading BandKs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBandKsNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.BandKsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBandKsNull()
            Me(Me.tableDsVaghfe.BandKsColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 54. True only for DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBandLNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.BandLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBandLNull()
            Me(Me.tableDsVaghfe.BandLColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 55. Check this before reading BandLs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBandLsNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.BandLsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBandLsNull()
            Me(Me.tableDsVaghfe.BandLsColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 56. True only for DBNull, and an empty string counts as a value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtEjraNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.DtEjraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtEjraNull()
            Me(Me.tableDsVaghfe.DtEjraColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 57. Check this before reading DtSodor.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtSodorNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.DtSodorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtSodorNull()
            Me(Me.tableDsVaghfe.DtSodorColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 58. True only for DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSnHokmNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.SnHokmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSnHokmNull()
            Me(Me.tableDsVaghfe.SnHokmColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 59. Check this before reading Taahol.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTaaholNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.TaaholColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTaaholNull()
            Me(Me.tableDsVaghfe.TaaholColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 60. True only for DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaghtaNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.MaghtaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaghtaNull()
            Me(Me.tableDsVaghfe.MaghtaColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 61. Check this before reading Noskheh.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoskhehNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.NoskhehColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoskhehNull()
            Me(Me.tableDsVaghfe.NoskhehColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 62. The method name keeps the column's leading underscore.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_Zarib_SanavatiNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe._Zarib_SanavatiColumn)
        End Function
        
        ''' <summary>
        ''' After this call the _Zarib_Sanavati getter throws until a string is assigned again.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_Zarib_SanavatiNull()
            Me(Me.tableDsVaghfe._Zarib_SanavatiColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 63. Check this before reading BandM.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBandMNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.BandMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBandMNull()
            Me(Me.tableDsVaghfe.BandMColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Ordinal 64, the last column. Check this before reading BandMs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBandMsNull() As Boolean
            Return Me.IsNull(Me.tableDsVaghfe.BandMsColumn)
        End Function
        
        ''' <summary>
        ''' Clears the last column. The other 64 cells of the row are left unchanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBandMsNull()
            Me(Me.tableDsVaghfe.BandMsColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DsVaghfeRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The row the event is about. It is set once in the constructor and exposed read-only
        ''' through Row.
        ''' </summary>
        Private eventRow As DsVaghfeRow
        
        ''' <summary>
        ''' The DataRowAction copied from the base event, such as Add, Change, Delete or Commit.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Built by the table's four OnRow overrides, and only when a handler of the matching typed
        ''' event is attached.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DsVaghfeRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' The argument keeps a reference to the live row. Changes made through it affect the
            ' table.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' Returns the same row the base event carried, already typed as DsVaghfeRow, so handlers
        ''' can use its properties without a cast.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DsVaghfeRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Lets one handler attached to several of the events tell the cases apart. For example, an
        ''' added row reports Add and an edited one reports Change.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
