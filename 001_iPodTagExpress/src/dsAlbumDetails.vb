'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsAlbumDetails"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public NotInheritable Class dsAlbumDetails
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Cached typed reference to the table named "MDAR_CD" in Tables. InitClass sets it, and
    ''' BindTables refreshes it. It is Nothing when no table of that name is present, so
    ''' GetMdarCdTable can return Nothing after that table has been removed.
    ''' </summary>
    Private tableMDAR_CD As MdarCdDataTable
    
    ''' <summary>
    ''' Cached reference to the "AlbumWmid" table, kept in step with Tables by InitClass, BindTables
    ''' and SchemaChanged the same way as the MDAR_CD field.
    ''' </summary>
    Private tableAlbumWmid As AlbumWmidDataTable
    
    ''' <summary>
    ''' Cached reference to the "track" table. The lookup in BindTables uses the lower-case name
    ''' "track", which is the TableName that TrackDataTable's constructor assigns.
    ''' </summary>
    Private tabletrack As TrackDataTable
    
    ''' <summary>
    ''' Backing store for the overridden SchemaSerializationMode property. It starts as
    ''' IncludeSchema and InitClass sets the same value again, so output carries the schema unless a
    ''' caller changes the mode.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    ''' <summary>
    ''' Builds a fresh, empty dataset. BeginInit and EndInit bracket InitClass, so the dataset name,
    ''' namespace and the three typed tables are set up as one initialisation. The SchemaChanged
    ''' handler is attached only after InitClass, so the initial table additions never reach it.
    ''' From then on, every removal of a table or relation makes the cached table fields rebind.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' Restores the dataset from serialization data along one of three paths. Binary-serialized
    ''' data already holds the typed tables, so only the cached fields are looked up and the
    ''' handlers attached. Otherwise the schema string stored under "XmlSchema" is used. With
    ''' IncludeSchema it is rebuilt through typed wrappers and a merge; with any other mode it is
    ''' read straight into this instance. The base constructor is called with False as its third
    ''' argument, and all schema construction is done here.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            ' BindTables(False) refreshes only the three table fields and skips column rebinding.
            ' The typed tables' own serialization constructors have already called their
            ' Bind*Columns methods.
            Me.BindTables(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.GetTables().CollectionChanged, schemaChangedHandler1
            AddHandler Me.GetRelations().CollectionChanged, schemaChangedHandler1
            Return
        End If
        ' The schema arrives as an XSD string and is applied before GetSerializationData runs
        ' further down. That way the tables the schema describes exist by the time the rows are
        ' loaded into them.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' A plain DataSet parses the schema first. Any of the three known table names found
            ' there is then wrapped in its typed class. Tables with other names are not wrapped
            ' here and reach this instance as plain tables through the Merge below.
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' Each wrapper comes from the Friend constructor, which copies table-level settings
            ' but creates no columns. A name that is absent from the schema leaves that typed
            ' table out, and its cached field later becomes Nothing.
            If (Not (ds.Tables("MDAR_CD")) Is Nothing) Then
                Me.Tables.Add(New MdarCdDataTable(ds.Tables("MDAR_CD")))
            End If
            If (Not (ds.Tables("AlbumWmid")) Is Nothing) Then
                Me.Tables.Add(New AlbumWmidDataTable(ds.Tables("AlbumWmid")))
            End If
            If (Not (ds.Tables("track")) Is Nothing) Then
                Me.Tables.Add(New TrackDataTable(ds.Tables("track")))
            End If
            ' Dataset-level settings are copied from the parsed schema, so the typed instance
            ' takes the same name, prefix, namespace, locale, case sensitivity and constraint
            ' setting that were serialized.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge with MissingSchemaAction.Add supplies the columns that the empty typed
            ' wrappers lack, and preserveChanges is False. RebindTables must follow, because only
            ' then do the table fields and each table's column fields point at the merged objects.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.RebindTables
        Else
            ' For any mode other than IncludeSchema, the XSD string is read directly into this
            ' instance instead of going through a temporary dataset and typed wrappers.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Loads the serialized rows into whatever tables now exist on this instance.
        Me.GetSerializationData(info, context)
        ' The handler is attached last, so none of the table additions made above are reported to
        ' SchemaChanged.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.GetRelations().CollectionChanged, schemaChangedHandler
    End Sub
    
    ''' <summary>
    ''' Returns the cached field rather than doing a fresh lookup. It is current only because
    ''' InitClass, BindTables and SchemaChanged keep it in step with Tables, and it is Nothing when
    ''' no "MDAR_CD" table exists.
    ''' </summary>
    Public Function GetMdarCdTable() As MdarCdDataTable
        Return Me.tableMDAR_CD
    End Function
    
    ''' <summary>
    ''' Returns the cached AlbumWmid table. It can be Nothing after a schema-driven rebuild that
    ''' lacked that table, or after the table was removed.
    ''' </summary>
    Public Function GetAlbumWmidTable() As AlbumWmidDataTable
        Return Me.tableAlbumWmid
    End Function
    
    ''' <summary>
    ''' Returns the cached track table, with the same Nothing cases as the other two getters.
    ''' </summary>
    Public Function GetTrackTable() As TrackDataTable
        Return Me.tabletrack
    End Function
    
    ''' <summary>
    ''' Overrides the base property with the private field above. Clone copies the value explicitly
    ''' to the clone. Deserialization picks its path with DetermineSchemaSerializationMode from the
    ''' incoming data, not from this property.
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
    ''' Plain accessor for the base Tables collection. The binary deserialization path uses it to
    ''' attach SchemaChanged.
    ''' </summary>
    Public Function GetTables() As Global.System.Data.DataTableCollection
        Return Me.Tables
    End Function
    
    ''' <summary>
    ''' Plain accessor for the base Relations collection. Both constructors use it to attach
    ''' SchemaChanged, so removing a relation also triggers a full rebind.
    ''' </summary>
    Public Function GetRelations() As Global.System.Data.DataRelationCollection
        Return Me.Relations
    End Function
    
    ''' <summary>
    ''' Override of the base DataSet hook that builds the derived schema. It runs the same InitClass
    ''' as the public constructor inside BeginInit/EndInit, but unlike that constructor it attaches
    ''' no SchemaChanged handler.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' The base Clone produces a copy of the schema without rows. It is cast back to this type, and
    ''' RebindTables then points the clone's cached table and column fields at its own tables
    ''' instead of leaving them unset. The serialization mode lives in a private field, so it is
    ''' copied by hand.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsAlbumDetails = CType(MyBase.Clone,dsAlbumDetails)
        cln.RebindTables
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    ''' <summary>
    ''' Returning False keeps designer serialization from writing out the Tables collection.
    ''' InitClass recreates the tables whenever an instance is constructed.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Same as for Tables: the Relations collection is not written by designer serialization.
    ''' InitClass creates no relations in any case.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Called when XmlSerializer reads this dataset back. If the XML carries its schema, the
    ''' instance is reset and refilled the same way the deserialization constructor handles an
    ''' included schema, except that ds.ReadXml loads schema and rows together. Otherwise ReadXml
    ''' reads into the existing typed tables. Both branches finish with RebindTables, so the cached
    ''' table and column fields match what was read.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset clears the tables that InitClass created. Without it, adding the typed
            ' wrappers below under the same names would hit the duplicate table-name check of
            ' Tables.Add.
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ' The whole XML, schema and rows, is loaded into a plain DataSet first. Only then are
            ' the known table names looked for and wrapped.
            ds.ReadXml(reader)
            If (Not (ds.Tables("MDAR_CD")) Is Nothing) Then
                Me.Tables.Add(New MdarCdDataTable(ds.Tables("MDAR_CD")))
            End If
            If (Not (ds.Tables("AlbumWmid")) Is Nothing) Then
                Me.Tables.Add(New AlbumWmidDataTable(ds.Tables("AlbumWmid")))
            End If
            If (Not (ds.Tables("track")) Is Nothing) Then
                Me.Tables.Add(New TrackDataTable(ds.Tables("track")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merging the temporary dataset supplies the wrapper columns and the rows in one step.
            ' MissingSchemaAction.Add also brings in any tables or columns that have no typed
            ' counterpart.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.RebindTables
        Else
            ' When the XML has no inline schema, the rows are read into the tables already defined
            ' by InitClass. RebindTables then refreshes every cached reference, including the
            ' column fields.
            Me.ReadXml(reader)
            Me.RebindTables
        End If
    End Sub
    
    ''' <summary>
    ''' Serializes the dataset schema to an in-memory XSD and parses it back as an XmlSchema object.
    ''' The four schema-provider methods compare this object against schemas that are already in an
    ''' XmlSchemaSet.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' The stream is rewound to 0 so the reader starts at the first byte of the written schema
        ' rather than where writing stopped.
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    ''' <summary>
    ''' Full rebind. It refreshes the dataset's table fields and, for each table present, that
    ''' table's column fields. It is used after Merge, ReadXml, Clone and every table or relation
    ''' removal.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Sub RebindTables()
        Me.BindTables(true)
    End Sub
    
    ''' <summary>
    ''' Looks each typed table up by name. A missing name sets the field to Nothing. A table with
    ''' that name that is not of the typed class makes CType throw InvalidCastException. With
    ''' initTable True, each table that is present also re-resolves its column fields by name; with
    ''' False, only the three table fields change.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Sub BindTables(ByVal initTable As Boolean)
        ' The order MDAR_CD, AlbumWmid, track does not matter here, since each lookup is
        ' independent of the other two.
        Me.tableMDAR_CD = CType(Me.Tables("MDAR_CD"),MdarCdDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMDAR_CD) Is Nothing) Then
                Me.tableMDAR_CD.BindMdarCdColumns
            End If
        End If
        Me.tableAlbumWmid = CType(Me.Tables("AlbumWmid"),AlbumWmidDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAlbumWmid) Is Nothing) Then
                Me.tableAlbumWmid.BindAlbumWmidColumns
            End If
        End If
        Me.tabletrack = CType(Me.Tables("track"),TrackDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletrack) Is Nothing) Then
                Me.tabletrack.BindTrackColumns
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' Defines the fixed schema. It sets the dataset name, an empty prefix, the namespace,
    ''' constraint enforcement and IncludeSchema mode, then creates the three typed tables and adds
    ''' them. Each table is stored in its field before being added, so the fields are valid without
    ''' a BindTables call. No relations or constraints between the tables are created, so
    ''' EnforceConstraints has none to check.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsAlbumDetails"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSet1.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        ' The tables enter Tables in the order MDAR_CD, AlbumWmid, track. Index-based access to
        ' Tables follows this order.
        Me.tableMDAR_CD = New MdarCdDataTable
        Me.Tables.Add(Me.tableMDAR_CD)
        Me.tableAlbumWmid = New AlbumWmidDataTable
        Me.Tables.Add(Me.tableAlbumWmid)
        Me.tabletrack = New TrackDataTable
        Me.Tables.Add(Me.tabletrack)
    End Sub
    
    ''' <summary>
    ''' Follows the ShouldSerializeXxx naming pattern for the MDAR_CD table and returns False
    ''' unconditionally, like the two methods after it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeMdarCd() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAlbumWmid() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTrack() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Acts only on removals. When a table or relation is removed, RebindTables re-reads all three
    ''' table fields by name, so the field for a removed table becomes Nothing. Additions are
    ''' ignored, so a table added later under one of the known names stays unbound until another
    ''' path calls RebindTables.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.RebindTables
        End If
    End Sub
    
    ''' <summary>
    ''' Schema provider named in the class's XmlSchemaProvider attribute. It returns a complex type
    ''' whose content is a single xs:any element in the dataset's namespace. It also puts the
    ''' dataset's own schema into the set xs, unless the comparison loop below finds an existing
    ''' schema in that target namespace that it treats as the same.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' A temporary instance supplies the namespace and the serialized schema. Creating it runs
        ' the full public constructor, including InitClass.
        Dim ds As dsAlbumDetails = New dsAlbumDetails
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
        ' Restricts the wildcard to elements in the dataset's namespace. The detailed element
        ' definitions come from the dataset schema that is added to xs.
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' Only schemas under the same target namespace are candidates. If xs holds nothing for
        ' that namespace, the comparison is skipped and the schema is added at once.
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                ' s1 receives the dataset schema's bytes once. For each candidate, s2 is truncated
                ' with SetLength(0) and rewritten, so its length reflects only that candidate, and
                ' a differing length skips the byte loop entirely.
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        ' Both streams are rewound and compared byte by byte. The loop ends at the
                        ' end of s1 or after reading the first pair of bytes that differ. For
                        ' example, with two 5-byte streams that differ at index 2, ReadByte has
                        ' moved s1 to position 3 when the loop stops; 3 is not 5, so the next
                        ' candidate is tried.
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        ' Reaching the end of s1 counts as a match. The type is returned without
                        ' adding the dataset schema to xs a second time.
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                ' These checks run in the Finally block, so both streams are closed on every exit
                ' path, including the early Return from inside the loop.
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        ' Reached when the namespace was not yet in xs or no candidate was taken as a match. The
        ' dataset schema is registered alongside the returned type.
        xs.Add(dsSchema)
        Return type
    End Function
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public NotInheritable Class AlbumWmidRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Row and action captured when AlbumWmidDataTable raises one of its four typed row events.
        ''' Neither field changes after construction; GetRow and GetAction expose them.
        ''' </summary>
        Private eventRow As AlbumWmid_Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Built by the table's OnRow* overrides with the row cast to AlbumWmid_Row and the action
        ''' taken from the base event arguments.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As AlbumWmid_Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public Function GetRow() As AlbumWmid_Row
            Return Me.eventRow
        End Function
        
        ''' <summary>
        ''' The action tells handlers which change occurred, such as Add, Change or Delete. The same
        ''' handler type serves all four events.
        ''' </summary>
        Public Function GetAction() As Global.System.Data.DataRowAction
            Return Me.eventAction
        End Function
    End Class
    
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTrackTableSchema")>  _
    Public NotInheritable Class TrackDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Column fields are set by InitClass for a new table and re-resolved by name in
        ''' BindTrackColumns after deserialization, cloning or a merge. trackRow reads and writes
        ''' every property through them.
        ''' </summary>
        Private columnTrackRequestId As Global.System.Data.DataColumn
        
        Private columnTrackWmid As Global.System.Data.DataColumn
        
        Private columnTrackNum As Global.System.Data.DataColumn
        
        Private columnTitle As Global.System.Data.DataColumn
        
        Private columnDuration As Global.System.Data.DataColumn
        
        Private columnUniqueFileId As Global.System.Data.DataColumn
        
        Private columnPerformers As Global.System.Data.DataColumn
        
        Private columnComposers As Global.System.Data.DataColumn
        
        Private columnConductors As Global.System.Data.DataColumn
        
        Private columnPeriod As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Multicast delegate fields for the four typed row events. They change only through the
        ''' synchronized Add/Remove methods and are read by the OnRow* overrides; Nothing means no
        ''' subscriber.
        ''' </summary>
        Private trackRowChangingHandler As TrackRowChangeEventHandler
        
        Private trackRowChangedHandler As TrackRowChangeEventHandler
        
        Private trackRowDeletingHandler As TrackRowChangeEventHandler
        
        Private trackRowDeletedHandler As TrackRowChangeEventHandler
        
        ''' <summary>
        ''' Creates the table named "track" with its ten string columns. The name is assigned before
        ''' InitClass and is the key the dataset's BindTables and SchemaChanged use to find this
        ''' table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "track"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Wrapper used when a plain table parsed from a schema is turned into the typed class. It
        ''' copies the name, prefix and minimum capacity. It copies case sensitivity, locale and
        ''' namespace only where the source differs from its own dataset, so matching values keep
        ''' following the dataset this table joins. No columns are created; the caller merges them
        ''' in and rebinds. table.DataSet is dereferenced, so the source table must belong to a
        ''' dataset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared through ToString, which for CultureInfo gives the culture name.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' The base constructor restores columns and rows. BindTrackColumns then points the column
        ''' fields at the restored columns, which is why the dataset can bind this table with
        ''' initTable False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.BindTrackColumns
        End Sub
        
        ''' <summary>
        ''' Column accessors return the cached DataColumn fields. These are Nothing before InitClass
        ''' or BindTrackColumns has run, and stay Nothing for any column name that a schema-driven
        ''' rebuild did not include.
        ''' </summary>
        Public Function GetTrackRequestIdColumn() As Global.System.Data.DataColumn
            Return Me.columnTrackRequestId
        End Function
        
        Public Function GetTrackWmidColumn() As Global.System.Data.DataColumn
            Return Me.columnTrackWmid
        End Function
        
        Public Function GetTrackNumColumn() As Global.System.Data.DataColumn
            Return Me.columnTrackNum
        End Function
        
        Public Function GetTitleColumn() As Global.System.Data.DataColumn
            Return Me.columnTitle
        End Function
        
        Public Function GetDurationColumn() As Global.System.Data.DataColumn
            Return Me.columnDuration
        End Function
        
        Public Function GetUniqueFileIdColumn() As Global.System.Data.DataColumn
            Return Me.columnUniqueFileId
        End Function
        
        Public Function GetPerformersColumn() As Global.System.Data.DataColumn
            Return Me.columnPerformers
        End Function
        
        Public Function GetComposersColumn() As Global.System.Data.DataColumn
            Return Me.columnComposers
        End Function
        
        Public Function GetConductorsColumn() As Global.System.Data.DataColumn
            Return Me.columnConductors
        End Function
        
        Public Function GetPeriodColumn() As Global.System.Data.DataColumn
            Return Me.columnPeriod
        End Function
        
        ''' <summary>
        ''' Counts every entry in Rows, including rows marked Deleted whose deletion has not yet
        ''' been accepted.
        ''' </summary>
        Public Function TrackRowCount() As Integer
            Return Me.Rows.Count
        End Function
        
        ''' <summary>
        ''' Positional access, valid from 0 to TrackRowCount - 1. With three rows, index 3 makes the
        ''' Rows indexer throw IndexOutOfRangeException. The cast succeeds because NewRowFromBuilder
        ''' makes every row of this table a trackRow.
        ''' </summary>
        Public Function GetTrackRow(ByVal index As Integer) As trackRow
            Return CType(Me.Rows(index),trackRow)
        End Function
        
        ''' <summary>
        ''' Synchronized locks on the table instance, so concurrent add and remove calls on the same
        ''' table cannot lose a subscriber between reading the field and reassigning it. Combining
        ''' with a Nothing field yields just the new handler.
        ''' </summary>
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddTrackRowChangingHandler(ByVal handler As TrackRowChangeEventHandler)
            Me.trackRowChangingHandler = CType(Global.System.Delegate.Combine(Me.trackRowChangingHandler, handler),TrackRowChangeEventHandler)
        End Sub
        
        ''' <summary>
        ''' Delegate.Remove drops the last matching occurrence. Removing a handler that is not
        ''' subscribed leaves the field unchanged, and removing the only one sets it back to
        ''' Nothing.
        ''' </summary>
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTrackRowChangingHandler(ByVal handler As TrackRowChangeEventHandler)
            Me.trackRowChangingHandler = CType(Global.System.Delegate.Remove(Me.trackRowChangingHandler, handler),TrackRowChangeEventHandler)
        End Sub
        
        ''' <summary>
        ''' Subscribers added here are called from OnRowChanged, after the base RowChanged event,
        ''' once a change has been applied to a row.
        ''' </summary>
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddTrackRowChangedHandler(ByVal handler As TrackRowChangeEventHandler)
            Me.trackRowChangedHandler = CType(Global.System.Delegate.Combine(Me.trackRowChangedHandler, handler),TrackRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTrackRowChangedHandler(ByVal handler As TrackRowChangeEventHandler)
            Me.trackRowChangedHandler = CType(Global.System.Delegate.Remove(Me.trackRowChangedHandler, handler),TrackRowChangeEventHandler)
        End Sub
        
        ''' <summary>
        ''' Subscribers added here are called from OnRowDeleting, before a row is deleted, with the
        ''' row still readable.
        ''' </summary>
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddTrackRowDeletingHandler(ByVal handler As TrackRowChangeEventHandler)
            Me.trackRowDeletingHandler = CType(Global.System.Delegate.Combine(Me.trackRowDeletingHandler, handler),TrackRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTrackRowDeletingHandler(ByVal handler As TrackRowChangeEventHandler)
            Me.trackRowDeletingHandler = CType(Global.System.Delegate.Remove(Me.trackRowDeletingHandler, handler),TrackRowChangeEventHandler)
        End Sub
        
        ''' <summary>
        ''' Subscribers added here are called from OnRowDeleted, after the deletion has been
        ''' recorded.
        ''' </summary>
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddTrackRowDeletedHandler(ByVal handler As TrackRowChangeEventHandler)
            Me.trackRowDeletedHandler = CType(Global.System.Delegate.Combine(Me.trackRowDeletedHandler, handler),TrackRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTrackRowDeletedHandler(ByVal handler As TrackRowChangeEventHandler)
            Me.trackRowDeletedHandler = CType(Global.System.Delegate.Remove(Me.trackRowDeletedHandler, handler),TrackRowChangeEventHandler)
        End Sub
        
        ''' <summary>
        ''' Adds a row created by NewTrackRow. The base collection rejects a row that already
        ''' belongs to a table, and the add raises the Changing and Changed events with action Add.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddTrackRow(ByVal row As trackRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Creates, fills and adds a row in one call. Values are matched to columns by position, so
        ''' the array order must follow the column order in InitClass: TrackRequestId at index 0,
        ''' Period at index 9. Because the row is added before it is returned, subscribers receive
        ''' its Changing and Changed events with action Add during this call.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function CreateTrackRow( _
                    ByVal TrackRequestId As String,  _
                    ByVal TrackWmid As String,  _
                    ByVal TrackNum As String,  _
                    ByVal Title As String,  _
                    ByVal Duration As String,  _
                    ByVal UniqueFileId As String,  _
                    ByVal Performers As String,  _
                    ByVal Composers As String,  _
                    ByVal Conductors As String,  _
                    ByVal Period As String) As trackRow
            Dim rowtrackRow As trackRow = CType(Me.NewRow,trackRow)
            Dim columnValuesArray() As Object = New Object() {TrackRequestId, TrackWmid, TrackNum, Title, Duration, UniqueFileId, Performers, Composers, Conductors, Period}
            rowtrackRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtrackRow)
            Return rowtrackRow
        End Function
        
        ''' <summary>
        ''' Lets For Each walk the table directly. Items come from Rows typed as Object and need a
        ''' cast to trackRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' The base Clone copies the schema into a new instance made by CreateInstance.
        ''' BindTrackColumns then points the clone's column fields at its own columns instead of
        ''' leaving them unset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TrackDataTable = CType(MyBase.Clone,TrackDataTable)
            cln.BindTrackColumns
            Return cln
        End Function
        
        ''' <summary>
        ''' Base-class hook for making a new table of this type, as Clone does, so copies are
        ''' TrackDataTable rather than plain DataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TrackDataTable
        End Function
        
        ''' <summary>
        ''' Re-resolves each column field by name from Columns. A name that is not present leaves
        ''' its field Nothing, and the matching trackRow property then has no column to use.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub BindTrackColumns()
            Me.columnTrackRequestId = Me.Columns("TrackRequestId")
            Me.columnTrackWmid = Me.Columns("TrackWmid")
            Me.columnTrackNum = Me.Columns("TrackNum")
            Me.columnTitle = Me.Columns("Title")
            Me.columnDuration = Me.Columns("Duration")
            Me.columnUniqueFileId = Me.Columns("UniqueFileId")
            Me.columnPerformers = Me.Columns("Performers")
            Me.columnComposers = Me.Columns("Composers")
            Me.columnConductors = Me.Columns("Conductors")
            Me.columnPeriod = Me.Columns("Period")
        End Sub
        
        ''' <summary>
        ''' Creates the ten columns, all String, mapped as XML elements and with no expression. The
        ''' order in which they are added fixes the column positions that CreateTrackRow's value
        ''' array relies on.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnTrackRequestId = New Global.System.Data.DataColumn("TrackRequestId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnTrackRequestId)
            Me.columnTrackWmid = New Global.System.Data.DataColumn("TrackWmid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnTrackWmid)
            Me.columnTrackNum = New Global.System.Data.DataColumn("TrackNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnTrackNum)
            Me.columnTitle = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnTitle)
            Me.columnDuration = New Global.System.Data.DataColumn("Duration", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnDuration)
            Me.columnUniqueFileId = New Global.System.Data.DataColumn("UniqueFileId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnUniqueFileId)
            Me.columnPerformers = New Global.System.Data.DataColumn("Performers", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPerformers)
            Me.columnComposers = New Global.System.Data.DataColumn("Composers", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnComposers)
            Me.columnConductors = New Global.System.Data.DataColumn("Conductors", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnConductors)
            Me.columnPeriod = New Global.System.Data.DataColumn("Period", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPeriod)
        End Sub
        
        ''' <summary>
        ''' Returns a detached row with this table's columns. It is not in Rows, and raises no row
        ''' events, until it is passed to AddTrackRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTrackRow() As trackRow
            Return CType(Me.NewRow,trackRow)
        End Function
        
        ''' <summary>
        ''' Base-class factory hook that every row of this table goes through, which is why the
        ''' casts to trackRow throughout this class succeed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New trackRow(builder)
        End Function
        
        ''' <summary>
        ''' Tells the base table the row type it produces, matching the type created in
        ''' NewRowFromBuilder.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(trackRow)
        End Function
        
        ''' <summary>
        ''' The base call runs first and raises the plain RowChanged event. The typed handler field
        ''' is then copied to a local before the Nothing check, so a removal on another thread
        ''' between the check and the call cannot leave a Nothing reference to invoke.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            Dim handler As TrackRowChangeEventHandler = Me.trackRowChangedHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New TrackRowChangeEvent(CType(e.Row,trackRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Runs before a change is applied to the row. An exception thrown by a typed subscriber
        ''' propagates to the code that made the change.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            Dim handler As TrackRowChangeEventHandler = Me.trackRowChangingHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New TrackRowChangeEvent(CType(e.Row,trackRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Runs after a row has been deleted, using the same local-copy pattern. The event carries
        ''' the row whose state now reflects the deletion.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            Dim handler As TrackRowChangeEventHandler = Me.trackRowDeletedHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New TrackRowChangeEvent(CType(e.Row,trackRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Runs before a row is deleted. Subscribers still see the row's current values here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            Dim handler As TrackRowChangeEventHandler = Me.trackRowDeletingHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New TrackRowChangeEvent(CType(e.Row,trackRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Removes the row from Rows entirely instead of only marking it Deleted. The row therefore
        ''' no longer appears among the table's rows as a pending deletion.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTrackRow(ByVal row As trackRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Schema provider for this table type when it is serialized on its own. It builds a
        ''' complex type that allows any number of XML Schema elements, followed by at least one
        ''' diffgram element, plus fixed namespace and tableTypeName attributes. The dataset schema
        ''' is registered in xs with the same duplicate check as GetTypedDataSetSchema.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTrackTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As dsAlbumDetails = New dsAlbumDetails
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            ' Zero or more elements from the XML Schema namespace. Decimal.MaxValue as MaxOccurs
            ' expresses an unbounded upper limit, and Lax processing validates these elements only
            ' where a declaration is available.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            ' At least one element from the diffgram namespace, also processed laxly.
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            ' Two attributes with fixed values: the namespace taken from a temporary dataset, and
            ' the table type name string exactly as written on the next lines.
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "trackDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The dataset schema is produced from a temporary dsAlbumDetails instance. The
            ' remainder repeats the dataset provider's comparison, so this provider and the
            ' dataset provider register the same schema under the same rule.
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
                        ' Each candidate is written into an emptied s2, and only candidates whose
                        ' byte length equals s1's go on to the byte comparison.
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' A comparison that reaches the end of s1 returns the type and leaves
                            ' xs unchanged. Otherwise the dataset schema is added after the loop.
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
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public NotInheritable Class MdarCdRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Row and action for MdarCdDataTable's typed events, fixed at construction and exposed
        ''' through GetRow and GetAction.
        ''' </summary>
        Private eventRow As _MDAR_CDRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Constructed in the table's OnRow* overrides with the base event's row cast to
        ''' _MDAR_CDRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As _MDAR_CDRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public Function GetRow() As _MDAR_CDRow
            Return Me.eventRow
        End Function
        
        Public Function GetAction() As Global.System.Data.DataRowAction
            Return Me.eventAction
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public NotInheritable Class TrackRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Row and action for TrackDataTable's typed events. The row is the same object the base
        ''' event reported, cast to trackRow.
        ''' </summary>
        Private eventRow As trackRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Built once per event raise and per subscriber list, so every handler in a multicast
        ''' delegate receives the same instance.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As trackRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public Function GetRow() As trackRow
            Return Me.eventRow
        End Function
        
        Public Function GetAction() As Global.System.Data.DataRowAction
            Return Me.eventAction
        End Function
    End Class
    
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetAlbumWmidTableSchema")>  _
    Public NotInheritable Class AlbumWmidDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Only two string columns. _MDAR_CD_Id additionally carries two extended properties, which
        ''' InitClass sets.
        ''' </summary>
        Private columnAlbumWmid_Text As Global.System.Data.DataColumn
        
        Private column_MDAR_CD_Id As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Handler fields for the four typed events. As in the track table, the synchronized
        ''' Add/Remove methods change them and the OnRow* overrides read them.
        ''' </summary>
        Private albumWmidRowChangingHandler As AlbumWmidRowChangeEventHandler
        
        Private albumWmidRowChangedHandler As AlbumWmidRowChangeEventHandler
        
        Private albumWmidRowDeletingHandler As AlbumWmidRowChangeEventHandler
        
        Private albumWmidRowDeletedHandler As AlbumWmidRowChangeEventHandler
        
        ''' <summary>
        ''' Creates the table named "AlbumWmid" with its two columns. The name must match the key
        ''' used by the dataset's BindTables.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "AlbumWmid"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Typed wrapper for a plain "AlbumWmid" table found in a schema. It copies the name,
        ''' prefix, capacity and the settings that differ from the source dataset, and adds no
        ''' columns until the dataset merges them in.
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
        
        ''' <summary>
        ''' Restores the table from serialization data and then re-resolves both column fields by
        ''' name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.BindAlbumWmidColumns
        End Sub
        
        ''' <summary>
        ''' Returns the cached AlbumWmid_Text column, which is Nothing before binding.
        ''' </summary>
        Public Function GetAlbumWmidTextColumn() As Global.System.Data.DataColumn
            Return Me.columnAlbumWmid_Text
        End Function
        
        ''' <summary>
        ''' Returns the cached _MDAR_CD_Id column. The accessor name drops the underscores that the
        ''' column name keeps.
        ''' </summary>
        Public Function GetMdarCdIdColumn() As Global.System.Data.DataColumn
            Return Me.column_MDAR_CD_Id
        End Function
        
        ''' <summary>
        ''' Row count for this table. Rows marked Deleted but not yet accepted are included.
        ''' </summary>
        Public Function AlbumWmidRowCount() As Integer
            Return Me.Rows.Count
        End Function
        
        ''' <summary>
        ''' Index must lie from 0 to AlbumWmidRowCount - 1. Every row here is built by
        ''' NewRowFromBuilder, so the cast to AlbumWmid_Row holds.
        ''' </summary>
        Public Function GetAlbumWmidRow(ByVal index As Integer) As AlbumWmid_Row
            Return CType(Me.Rows(index),AlbumWmid_Row)
        End Function
        
        ''' <summary>
        ''' Synchronized add of a Changing subscriber, using the same Combine pattern as the track
        ''' table.
        ''' </summary>
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddAlbumWmidRowChangingHandler(ByVal handler As AlbumWmidRowChangeEventHandler)
            Me.albumWmidRowChangingHandler = CType(Global.System.Delegate.Combine(Me.albumWmidRowChangingHandler, handler),AlbumWmidRowChangeEventHandler)
        End Sub
        
        ''' <summary>
        ''' Remove of a Changing subscriber. An unknown handler leaves the field as it was.
        ''' </summary>
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveAlbumWmidRowChangingHandler(ByVal handler As AlbumWmidRowChangeEventHandler)
            Me.albumWmidRowChangingHandler = CType(Global.System.Delegate.Remove(Me.albumWmidRowChangingHandler, handler),AlbumWmidRowChangeEventHandler)
        End Sub
        
        ''' <summary>
        ''' Changed subscribers are invoked after the base RowChanged event.
        ''' </summary>
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddAlbumWmidRowChangedHandler(ByVal handler As AlbumWmidRowChangeEventHandler)
            Me.albumWmidRowChangedHandler = CType(Global.System.Delegate.Combine(Me.albumWmidRowChangedHandler, handler),AlbumWmidRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveAlbumWmidRowChangedHandler(ByVal handler As AlbumWmidRowChangeEventHandler)
            Me.albumWmidRowChangedHandler = CType(Global.System.Delegate.Remove(Me.albumWmidRowChangedHandler, handler),AlbumWmidRowChangeEventHandler)
        End Sub
        
        ''' <summary>
        ''' Deleting subscribers run before the row is deleted.
        ''' </summary>
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddAlbumWmidRowDeletingHandler(ByVal handler As AlbumWmidRowChangeEventHandler)
            Me.albumWmidRowDeletingHandler = CType(Global.System.Delegate.Combine(Me.albumWmidRowDeletingHandler, handler),AlbumWmidRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveAlbumWmidRowDeletingHandler(ByVal handler As AlbumWmidRowChangeEventHandler)
            Me.albumWmidRowDeletingHandler = CType(Global.System.Delegate.Remove(Me.albumWmidRowDeletingHandler, handler),AlbumWmidRowChangeEventHandler)
        End Sub
        
        ''' <summary>
        ''' Deleted subscribers run after the deletion has been recorded.
        ''' </summary>
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddAlbumWmidRowDeletedHandler(ByVal handler As AlbumWmidRowChangeEventHandler)
            Me.albumWmidRowDeletedHandler = CType(Global.System.Delegate.Combine(Me.albumWmidRowDeletedHandler, handler),AlbumWmidRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveAlbumWmidRowDeletedHandler(ByVal handler As AlbumWmidRowChangeEventHandler)
            Me.albumWmidRowDeletedHandler = CType(Global.System.Delegate.Remove(Me.albumWmidRowDeletedHandler, handler),AlbumWmidRowChangeEventHandler)
        End Sub
        
        ''' <summary>
        ''' Adds a row obtained from NewAlbumWmidRow. A row that already belongs to a table is
        ''' refused by the base collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddAlbumWmidRow(ByVal row As AlbumWmid_Row)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' The value array puts AlbumWmid_Text at position 0 and _MDAR_CD_Id at position 1,
        ''' matching InitClass. Since both columns are strings, swapped arguments are stored without
        ''' error, each in the other column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function CreateAlbumWmidRow(ByVal AlbumWmid_Text As String, ByVal _MDAR_CD_Id As String) As AlbumWmid_Row
            Dim rowAlbumWmidRow As AlbumWmid_Row = CType(Me.NewRow,AlbumWmid_Row)
            Dim columnValuesArray() As Object = New Object() {AlbumWmid_Text, _MDAR_CD_Id}
            rowAlbumWmidRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAlbumWmidRow)
            Return rowAlbumWmidRow
        End Function
        
        ''' <summary>
        ''' Enumerates Rows so the table can be used directly in For Each. Items need a cast to
        ''' AlbumWmid_Row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' After the base copy, the clone's two column fields are rebound to its own columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AlbumWmidDataTable = CType(MyBase.Clone,AlbumWmidDataTable)
            cln.BindAlbumWmidColumns
            Return cln
        End Function
        
        ''' <summary>
        ''' Ensures the base class creates copies of this table as AlbumWmidDataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AlbumWmidDataTable
        End Function
        
        ''' <summary>
        ''' Looks both columns up by name. A missing "_MDAR_CD_Id" column leaves its field Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub BindAlbumWmidColumns()
            Me.columnAlbumWmid_Text = Me.Columns("AlbumWmid_Text")
            Me.column_MDAR_CD_Id = Me.Columns("_MDAR_CD_Id")
        End Sub
        
        ''' <summary>
        ''' Adds AlbumWmid_Text first and _MDAR_CD_Id second. This order is the positional contract
        ''' CreateAlbumWmidRow relies on.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnAlbumWmid_Text = New Global.System.Data.DataColumn("AlbumWmid_Text", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnAlbumWmid_Text)
            Me.column_MDAR_CD_Id = New Global.System.Data.DataColumn("_MDAR_CD_Id", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            ' Two extended properties are attached to _MDAR_CD_Id before it joins the table. Their
            ' keys and the first value come from StringResolver.ResolveString, and the second
            ' value is the column's own name. These key/value pairs are stored with the column and
            ' written out with the dataset schema.
            Me.column_MDAR_CD_Id.ExtendedProperties.Add(Global.StringResolver.ResolveString(-1449064216), Global.StringResolver.ResolveString(-1449064267))
            Me.column_MDAR_CD_Id.ExtendedProperties.Add(Global.StringResolver.ResolveString(-1449064275), "_MDAR_CD_Id")
            Me.Columns.Add(Me.column_MDAR_CD_Id)
        End Sub
        
        ''' <summary>
        ''' Returns a detached AlbumWmid_Row that must be passed to AddAlbumWmidRow before it
        ''' belongs to Rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewAlbumWmidRow() As AlbumWmid_Row
            Return CType(Me.NewRow,AlbumWmid_Row)
        End Function
        
        ''' <summary>
        ''' Factory hook that makes every row of this table an AlbumWmid_Row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AlbumWmid_Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AlbumWmid_Row)
        End Function
        
        ''' <summary>
        ''' The base RowChanged event fires first, then the typed subscribers, read through a local
        ''' copy of the field.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            Dim handler As AlbumWmidRowChangeEventHandler = Me.albumWmidRowChangedHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New AlbumWmidRowChangeEvent(CType(e.Row,AlbumWmid_Row), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Typed Changing subscribers run after the base RowChanging event and before the change is
        ''' applied.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            Dim handler As AlbumWmidRowChangeEventHandler = Me.albumWmidRowChangingHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New AlbumWmidRowChangeEvent(CType(e.Row,AlbumWmid_Row), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Typed Deleted subscribers run after the base RowDeleted event.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            Dim handler As AlbumWmidRowChangeEventHandler = Me.albumWmidRowDeletedHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New AlbumWmidRowChangeEvent(CType(e.Row,AlbumWmid_Row), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Typed Deleting subscribers run after the base RowDeleting event, while the row still
        ''' holds its values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            Dim handler As AlbumWmidRowChangeEventHandler = Me.albumWmidRowDeletingHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New AlbumWmidRowChangeEvent(CType(e.Row,AlbumWmid_Row), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Drops the row from Rows outright rather than marking it Deleted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveAlbumWmidRow(ByVal row As AlbumWmid_Row)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Schema provider for this table type: lax wildcards for the XML Schema and diffgram
        ''' namespaces plus fixed namespace and tableTypeName attributes. The dataset schema is
        ''' added to xs unless the byte comparison takes an existing one as the same.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetAlbumWmidTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            ' The temporary dataset provides both the namespace used for the fixed attribute and
            ' the schema compared against xs.
            Dim ds As dsAlbumDetails = New dsAlbumDetails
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
            attribute2.FixedValue = "AlbumWmidDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Without a schema under the same target namespace in xs, the dataset schema is added
            ' directly after this block.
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
                            
                            ' The same first-difference loop as in the other providers. For
                            ' example, two 4-byte streams that match completely leave s1 at
                            ' position 4, which equals its length and counts as a match.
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
    
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetMdarCdTableSchema")>  _
    Public NotInheritable Class MdarCdDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Twenty-nine string column fields. InitClass creates them, and BindMdarCdColumns
        ''' re-resolves them by name after deserialization, cloning or a merge.
        ''' </summary>
        Private columnReturnCode As Global.System.Data.DataColumn
        
        Private columnIsExactMatch As Global.System.Data.DataColumn
        
        Private columnAlbumId As Global.System.Data.DataColumn
        
        Private columnVolume As Global.System.Data.DataColumn
        
        Private columnArtistWmid As Global.System.Data.DataColumn
        
        Private columnTitle As Global.System.Data.DataColumn
        
        Private columnPerformerName As Global.System.Data.DataColumn
        
        Private columnSmallCoverArtURL As Global.System.Data.DataColumn
        
        Private columnLargeCoverArtURL As Global.System.Data.DataColumn
        
        Private columnBuyNowLink As Global.System.Data.DataColumn
        
        Private columnMoreInfoLink As Global.System.Data.DataColumn
        
        Private columnLabel As Global.System.Data.DataColumn
        
        Private columnReleaseDate As Global.System.Data.DataColumn
        
        Private columnMaxVolume As Global.System.Data.DataColumn
        
        Private columnGenre As Global.System.Data.DataColumn
        
        Private columnStyle As Global.System.Data.DataColumn
        
        Private columnRating As Global.System.Data.DataColumn
        
        Private columnTotalTime As Global.System.Data.DataColumn
        
        Private columnA_id As Global.System.Data.DataColumn
        
        Private columnP_id As Global.System.Data.DataColumn
        
        Private columnSource As Global.System.Data.DataColumn
        
        Private columnWmCollectionId As Global.System.Data.DataColumn
        
        Private columnWmCollectiongroupId As Global.System.Data.DataColumn
        
        Private columnUniqueFileId As Global.System.Data.DataColumn
        
        Private columnDataProviderParams As Global.System.Data.DataColumn
        
        Private columnDataProviderLogo As Global.System.Data.DataColumn
        
        Private columnWizardDisplayType As Global.System.Data.DataColumn
        
        Private columnComunityRating As Global.System.Data.DataColumn
        
        Private columnIsMultiDisc As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Handler fields for the typed MDAR_CD row events. Each is Nothing until a subscriber is
        ''' added.
        ''' </summary>
        Private mdarCdRowChangingHandler As MdarCdRowChangeEventHandler
        
        Private mdarCdRowChangedHandler As MdarCdRowChangeEventHandler
        
        Private mdarCdRowDeletingHandler As MdarCdRowChangeEventHandler
        
        Private mdarCdRowDeletedHandler As MdarCdRowChangeEventHandler
        
        ''' <summary>
        ''' Creates the table named "MDAR_CD" with all 29 columns and two table-level extended
        ''' properties.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "MDAR_CD"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Typed wrapper for a plain "MDAR_CD" table parsed from a schema. Only table-level
        ''' settings are copied; the 29 columns arrive later through the dataset's Merge and are
        ''' bound by RebindTables.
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
        
        ''' <summary>
        ''' Deserialization restores columns and rows in the base class. The column fields are then
        ''' bound by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.BindMdarCdColumns
        End Sub
        
        ''' <summary>
        ''' Column accessors return the cached fields. Each is Nothing until InitClass or
        ''' BindMdarCdColumns has run.
        ''' </summary>
        Public Function GetReturnCodeColumn() As Global.System.Data.DataColumn
            Return Me.columnReturnCode
        End Function
        
        Public Function GetIsExactMatchColumn() As Global.System.Data.DataColumn
            Return Me.columnIsExactMatch
        End Function
        
        Public Function GetAlbumIdColumn() As Global.System.Data.DataColumn
            Return Me.columnAlbumId
        End Function
        
        Public Function GetVolumeColumn() As Global.System.Data.DataColumn
            Return Me.columnVolume
        End Function
        
        Public Function GetArtistWmidColumn() As Global.System.Data.DataColumn
            Return Me.columnArtistWmid
        End Function
        
        Public Function GetTitleColumn() As Global.System.Data.DataColumn
            Return Me.columnTitle
        End Function
        
        Public Function GetPerformerNameColumn() As Global.System.Data.DataColumn
            Return Me.columnPerformerName
        End Function
        
        ''' <summary>
        ''' The accessor names use Url, while the columns and fields use URL. BindMdarCdColumns
        ''' looks the columns up by their URL names.
        ''' </summary>
        Public Function GetSmallCoverArtUrlColumn() As Global.System.Data.DataColumn
            Return Me.columnSmallCoverArtURL
        End Function
        
        Public Function GetLargeCoverArtUrlColumn() As Global.System.Data.DataColumn
            Return Me.columnLargeCoverArtURL
        End Function
        
        Public Function GetBuyNowLinkColumn() As Global.System.Data.DataColumn
            Return Me.columnBuyNowLink
        End Function
        
        Public Function GetMoreInfoLinkColumn() As Global.System.Data.DataColumn
            Return Me.columnMoreInfoLink
        End Function
        
        Public Function GetLabelColumn() As Global.System.Data.DataColumn
            Return Me.columnLabel
        End Function
        
        Public Function GetReleaseDateColumn() As Global.System.Data.DataColumn
            Return Me.columnReleaseDate
        End Function
        
        Public Function GetMaxVolumeColumn() As Global.System.Data.DataColumn
            Return Me.columnMaxVolume
        End Function
        
        Public Function GetGenreColumn() As Global.System.Data.DataColumn
            Return Me.columnGenre
        End Function
        
        Public Function GetStyleColumn() As Global.System.Data.DataColumn
            Return Me.columnStyle
        End Function
        
        Public Function GetRatingColumn() As Global.System.Data.DataColumn
            Return Me.columnRating
        End Function
        
        Public Function GetTotalTimeColumn() As Global.System.Data.DataColumn
            Return Me.columnTotalTime
        End Function
        
        ''' <summary>
        ''' GetAIdColumn and GetPIdColumn return the A_id and P_id columns. The accessor names drop
        ''' the underscore.
        ''' </summary>
        Public Function GetAIdColumn() As Global.System.Data.DataColumn
            Return Me.columnA_id
        End Function
        
        Public Function GetPIdColumn() As Global.System.Data.DataColumn
            Return Me.columnP_id
        End Function
        
        Public Function GetSourceColumn() As Global.System.Data.DataColumn
            Return Me.columnSource
        End Function
        
        Public Function GetWmCollectionIdColumn() As Global.System.Data.DataColumn
            Return Me.columnWmCollectionId
        End Function
        
        Public Function GetWmCollectiongroupIdColumn() As Global.System.Data.DataColumn
            Return Me.columnWmCollectiongroupId
        End Function
        
        Public Function GetUniqueFileIdColumn() As Global.System.Data.DataColumn
            Return Me.columnUniqueFileId
        End Function
        
        Public Function GetDataProviderParamsColumn() As Global.System.Data.DataColumn
            Return Me.columnDataProviderParams
        End Function
        
        Public Function GetDataProviderLogoColumn() As Global.System.Data.DataColumn
            Return Me.columnDataProviderLogo
        End Function
        
        Public Function GetWizardDisplayTypeColumn() As Global.System.Data.DataColumn
            Return Me.columnWizardDisplayType
        End Function
        
        Public Function GetComunityRatingColumn() As Global.System.Data.DataColumn
            Return Me.columnComunityRating
        End Function
        
        Public Function GetIsMultiDiscColumn() As Global.System.Data.DataColumn
            Return Me.columnIsMultiDisc
        End Function
        
        ''' <summary>
        ''' Number of entries in Rows, counting rows marked Deleted that have not yet been accepted.
        ''' </summary>
        Public Function MdarCdRowCount() As Integer
            Return Me.Rows.Count
        End Function
        
        ''' <summary>
        ''' Valid indexes run from 0 to MdarCdRowCount - 1. The cast holds because rows are created
        ''' as _MDAR_CDRow by NewRowFromBuilder.
        ''' </summary>
        Public Function GetMdarCdRow(ByVal index As Integer) As _MDAR_CDRow
            Return CType(Me.Rows(index),_MDAR_CDRow)
        End Function
        
        ''' <summary>
        ''' Adds a Changing subscriber under the instance lock. Combine with a Nothing field yields
        ''' the handler itself.
        ''' </summary>
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddMdarCdRowChangingHandler(ByVal handler As MdarCdRowChangeEventHandler)
            Me.mdarCdRowChangingHandler = CType(Global.System.Delegate.Combine(Me.mdarCdRowChangingHandler, handler),MdarCdRowChangeEventHandler)
        End Sub
        
        ''' <summary>
        ''' Removes a Changing subscriber. When the last one is removed, the field returns to
        ''' Nothing and OnRowChanging skips the typed call.
        ''' </summary>
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveMdarCdRowChangingHandler(ByVal handler As MdarCdRowChangeEventHandler)
            Me.mdarCdRowChangingHandler = CType(Global.System.Delegate.Remove(Me.mdarCdRowChangingHandler, handler),MdarCdRowChangeEventHandler)
        End Sub
        
        ''' <summary>
        ''' Changed subscribers receive an MdarCdRowChangeEvent after the base RowChanged event.
        ''' </summary>
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddMdarCdRowChangedHandler(ByVal handler As MdarCdRowChangeEventHandler)
            Me.mdarCdRowChangedHandler = CType(Global.System.Delegate.Combine(Me.mdarCdRowChangedHandler, handler),MdarCdRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveMdarCdRowChangedHandler(ByVal handler As MdarCdRowChangeEventHandler)
            Me.mdarCdRowChangedHandler = CType(Global.System.Delegate.Remove(Me.mdarCdRowChangedHandler, handler),MdarCdRowChangeEventHandler)
        End Sub
        
        ''' <summary>
        ''' Deleting subscribers are called before a row is deleted.
        ''' </summary>
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddMdarCdRowDeletingHandler(ByVal handler As MdarCdRowChangeEventHandler)
            Me.mdarCdRowDeletingHandler = CType(Global.System.Delegate.Combine(Me.mdarCdRowDeletingHandler, handler),MdarCdRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveMdarCdRowDeletingHandler(ByVal handler As MdarCdRowChangeEventHandler)
            Me.mdarCdRowDeletingHandler = CType(Global.System.Delegate.Remove(Me.mdarCdRowDeletingHandler, handler),MdarCdRowChangeEventHandler)
        End Sub
        
        ''' <summary>
        ''' Deleted subscribers are called after a row has been deleted.
        ''' </summary>
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddMdarCdRowDeletedHandler(ByVal handler As MdarCdRowChangeEventHandler)
            Me.mdarCdRowDeletedHandler = CType(Global.System.Delegate.Combine(Me.mdarCdRowDeletedHandler, handler),MdarCdRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveMdarCdRowDeletedHandler(ByVal handler As MdarCdRowChangeEventHandler)
            Me.mdarCdRowDeletedHandler = CType(Global.System.Delegate.Remove(Me.mdarCdRowDeletedHandler, handler),MdarCdRowChangeEventHandler)
        End Sub
        
        ''' <summary>
        ''' Adds a row from NewMdarCdRow. The add raises Changing and Changed with action Add.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddMdarCdRow(ByVal row As _MDAR_CDRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Takes 29 values by position, ReturnCode at index 0 through IsMultiDisc at index 28,
        ''' which is the same order InitClass adds the columns. Reordering either the parameters or
        ''' the columns shifts every value into a neighbouring column without any error, since all
        ''' columns are strings.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function CreateMdarCdRow( _
                    ByVal ReturnCode As String,  _
                    ByVal IsExactMatch As String,  _
                    ByVal AlbumId As String,  _
                    ByVal Volume As String,  _
                    ByVal ArtistWmid As String,  _
                    ByVal Title As String,  _
                    ByVal PerformerName As String,  _
                    ByVal SmallCoverArtURL As String,  _
                    ByVal LargeCoverArtURL As String,  _
                    ByVal BuyNowLink As String,  _
                    ByVal MoreInfoLink As String,  _
                    ByVal Label As String,  _
                    ByVal ReleaseDate As String,  _
                    ByVal MaxVolume As String,  _
                    ByVal Genre As String,  _
                    ByVal Style As String,  _
                    ByVal Rating As String,  _
                    ByVal TotalTime As String,  _
                    ByVal A_id As String,  _
                    ByVal P_id As String,  _
                    ByVal Source As String,  _
                    ByVal WmCollectionId As String,  _
                    ByVal WmCollectiongroupId As String,  _
                    ByVal UniqueFileId As String,  _
                    ByVal DataProviderParams As String,  _
                    ByVal DataProviderLogo As String,  _
                    ByVal WizardDisplayType As String,  _
                    ByVal ComunityRating As String,  _
                    ByVal IsMultiDisc As String) As _MDAR_CDRow
            Dim rowMDAR_CDRow As _MDAR_CDRow = CType(Me.NewRow,_MDAR_CDRow)
            Dim columnValuesArray() As Object = New Object() {ReturnCode, IsExactMatch, AlbumId, Volume, ArtistWmid, Title, PerformerName, SmallCoverArtURL, LargeCoverArtURL, BuyNowLink, MoreInfoLink, Label, ReleaseDate, MaxVolume, Genre, Style, Rating, TotalTime, A_id, P_id, Source, WmCollectionId, WmCollectiongroupId, UniqueFileId, DataProviderParams, DataProviderLogo, WizardDisplayType, ComunityRating, IsMultiDisc}
            ' Assigning ItemArray to the detached row fills every column at once. An array longer
            ' than the column count makes ItemArray throw ArgumentException.
            rowMDAR_CDRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowMDAR_CDRow)
            Return rowMDAR_CDRow
        End Function
        
        ''' <summary>
        ''' Enumerates Rows so For Each works on the table itself.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' The clone's 29 column fields are rebound to its own columns after the base copy.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MdarCdDataTable = CType(MyBase.Clone,MdarCdDataTable)
            cln.BindMdarCdColumns
            Return cln
        End Function
        
        ''' <summary>
        ''' Makes the base class create MdarCdDataTable instances when it copies this table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MdarCdDataTable
        End Function
        
        ''' <summary>
        ''' Each column field is looked up by name. A column missing after a schema-driven rebuild
        ''' leaves its field Nothing, and the matching row property has no column to use.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub BindMdarCdColumns()
            Me.columnReturnCode = Me.Columns("ReturnCode")
            Me.columnIsExactMatch = Me.Columns("IsExactMatch")
            Me.columnAlbumId = Me.Columns("AlbumId")
            Me.columnVolume = Me.Columns("Volume")
            Me.columnArtistWmid = Me.Columns("ArtistWmid")
            Me.columnTitle = Me.Columns("Title")
            Me.columnPerformerName = Me.Columns("PerformerName")
            Me.columnSmallCoverArtURL = Me.Columns("SmallCoverArtURL")
            Me.columnLargeCoverArtURL = Me.Columns("LargeCoverArtURL")
            Me.columnBuyNowLink = Me.Columns("BuyNowLink")
            Me.columnMoreInfoLink = Me.Columns("MoreInfoLink")
            Me.columnLabel = Me.Columns("Label")
            Me.columnReleaseDate = Me.Columns("ReleaseDate")
            Me.columnMaxVolume = Me.Columns("MaxVolume")
            Me.columnGenre = Me.Columns("Genre")
            Me.columnStyle = Me.Columns("Style")
            Me.columnRating = Me.Columns("Rating")
            Me.columnTotalTime = Me.Columns("TotalTime")
            Me.columnA_id = Me.Columns("A_id")
            Me.columnP_id = Me.Columns("P_id")
            Me.columnSource = Me.Columns("Source")
            Me.columnWmCollectionId = Me.Columns("WmCollectionId")
            Me.columnWmCollectiongroupId = Me.Columns("WmCollectiongroupId")
            Me.columnUniqueFileId = Me.Columns("UniqueFileId")
            Me.columnDataProviderParams = Me.Columns("DataProviderParams")
            Me.columnDataProviderLogo = Me.Columns("DataProviderLogo")
            Me.columnWizardDisplayType = Me.Columns("WizardDisplayType")
            Me.columnComunityRating = Me.Columns("ComunityRating")
            Me.columnIsMultiDisc = Me.Columns("IsMultiDisc")
        End Sub
        
        ''' <summary>
        ''' Creates the 29 String columns, mapped as XML elements, in the positional order
        ''' CreateMdarCdRow depends on. It then adds two table-level extended properties.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnReturnCode = New Global.System.Data.DataColumn("ReturnCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnReturnCode)
            Me.columnIsExactMatch = New Global.System.Data.DataColumn("IsExactMatch", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIsExactMatch)
            Me.columnAlbumId = New Global.System.Data.DataColumn("AlbumId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnAlbumId)
            Me.columnVolume = New Global.System.Data.DataColumn("Volume", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnVolume)
            Me.columnArtistWmid = New Global.System.Data.DataColumn("ArtistWmid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnArtistWmid)
            Me.columnTitle = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnTitle)
            Me.columnPerformerName = New Global.System.Data.DataColumn("PerformerName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPerformerName)
            Me.columnSmallCoverArtURL = New Global.System.Data.DataColumn("SmallCoverArtURL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSmallCoverArtURL)
            Me.columnLargeCoverArtURL = New Global.System.Data.DataColumn("LargeCoverArtURL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnLargeCoverArtURL)
            Me.columnBuyNowLink = New Global.System.Data.DataColumn("BuyNowLink", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnBuyNowLink)
            Me.columnMoreInfoLink = New Global.System.Data.DataColumn("MoreInfoLink", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnMoreInfoLink)
            Me.columnLabel = New Global.System.Data.DataColumn("Label", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnLabel)
            Me.columnReleaseDate = New Global.System.Data.DataColumn("ReleaseDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnReleaseDate)
            Me.columnMaxVolume = New Global.System.Data.DataColumn("MaxVolume", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnMaxVolume)
            Me.columnGenre = New Global.System.Data.DataColumn("Genre", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnGenre)
            Me.columnStyle = New Global.System.Data.DataColumn("Style", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnStyle)
            Me.columnRating = New Global.System.Data.DataColumn("Rating", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnRating)
            Me.columnTotalTime = New Global.System.Data.DataColumn("TotalTime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnTotalTime)
            Me.columnA_id = New Global.System.Data.DataColumn("A_id", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnA_id)
            Me.columnP_id = New Global.System.Data.DataColumn("P_id", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnP_id)
            Me.columnSource = New Global.System.Data.DataColumn("Source", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSource)
            Me.columnWmCollectionId = New Global.System.Data.DataColumn("WmCollectionId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnWmCollectionId)
            Me.columnWmCollectiongroupId = New Global.System.Data.DataColumn("WmCollectiongroupId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnWmCollectiongroupId)
            Me.columnUniqueFileId = New Global.System.Data.DataColumn("UniqueFileId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnUniqueFileId)
            Me.columnDataProviderParams = New Global.System.Data.DataColumn("DataProviderParams", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnDataProviderParams)
            Me.columnDataProviderLogo = New Global.System.Data.DataColumn("DataProviderLogo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnDataProviderLogo)
            Me.columnWizardDisplayType = New Global.System.Data.DataColumn("WizardDisplayType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnWizardDisplayType)
            Me.columnComunityRating = New Global.System.Data.DataColumn("ComunityRating", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnComunityRating)
            Me.columnIsMultiDisc = New Global.System.Data.DataColumn("IsMultiDisc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIsMultiDisc)
            ' Table-level extended properties: a fixed string under "DataContainer" and the table
            ' name under "TableName". They are added after the columns and hold no row data.
            Me.ExtendedProperties.Add("DataContainer", "C:\Users\user\Documents\Visual Studio\Projects\iPodTagExpress\ExpressTagsDB\dsAlbumDetails.xsd")
            Me.ExtendedProperties.Add("TableName", "MDAR_CD")
        End Sub
        
        ''' <summary>
        ''' Returns a detached _MDAR_CDRow that joins Rows only through AddMdarCdRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewMdarCdRow() As _MDAR_CDRow
            Return CType(Me.NewRow,_MDAR_CDRow)
        End Function
        
        ''' <summary>
        ''' Factory hook that makes every row of this table an _MDAR_CDRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New _MDAR_CDRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(_MDAR_CDRow)
        End Function
        
        ''' <summary>
        ''' The plain RowChanged event is raised first, then the typed subscribers through a local
        ''' copy of the field.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            Dim handler As MdarCdRowChangeEventHandler = Me.mdarCdRowChangedHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New MdarCdRowChangeEvent(CType(e.Row,_MDAR_CDRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Typed Changing subscribers see the row before the change is applied.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            Dim handler As MdarCdRowChangeEventHandler = Me.mdarCdRowChangingHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New MdarCdRowChangeEvent(CType(e.Row,_MDAR_CDRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Typed Deleted subscribers run once the deletion is recorded.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            Dim handler As MdarCdRowChangeEventHandler = Me.mdarCdRowDeletedHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New MdarCdRowChangeEvent(CType(e.Row,_MDAR_CDRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Typed Deleting subscribers run before the deletion, after the base RowDeleting event.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            Dim handler As MdarCdRowChangeEventHandler = Me.mdarCdRowDeletingHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New MdarCdRowChangeEvent(CType(e.Row,_MDAR_CDRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Removes the row from Rows entirely rather than marking it for a later deletion.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveMdarCdRow(ByVal row As _MDAR_CDRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Schema provider for this table type, built the same way as the other two table
        ''' providers. Only the fixed tableTypeName value written on its own line below differs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetMdarCdTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As dsAlbumDetails = New dsAlbumDetails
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
            attribute2.FixedValue = "MDAR_CDDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The dataset schema from a temporary instance is added to xs unless the byte loop
            ' takes an existing schema in that namespace as the same.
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
    Public Class _MDAR_CDRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Typed reference to the owning table, cast once in the constructor. Every property
        ''' reaches its cached column object through it.
        ''' </summary>
        Private tableMDAR_CD As MdarCdDataTable
        
        ''' <summary>
        ''' Rows are built only through the table's NewRowFromBuilder, so Me.Table is an
        ''' MdarCdDataTable and the cast succeeds. The constructor is Friend, so code outside the
        ''' assembly obtains rows through NewMdarCdRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMDAR_CD = CType(Me.Table,MdarCdDataTable)
        End Sub
        
        ''' <summary>
        ''' The getter casts the stored value to String. A DBNull value makes the cast throw
        ''' InvalidCastException, which is rethrown as StrongTypingException with a message naming
        ''' the column and the table. Callers therefore check IsReturnCodeNull before reading. The
        ''' setter writes straight into the row's current value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReturnCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableMDAR_CD.GetReturnCodeColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für die Spalte 'ReturnCode' in der Tabelle 'MDAR_CD' ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMDAR_CD.GetReturnCodeColumn()) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same DBNull rule as ReturnCode: read only after IsIsExactMatchNull returns False. The
        ''' value is kept as text and not converted to a Boolean.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsExactMatch() As String
            Get
                Try 
                    Return CType(Me(Me.tableMDAR_CD.GetIsExactMatchColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für die Spalte 'IsExactMatch' in der Tabelle 'MDAR_CD' ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMDAR_CD.GetIsExactMatchColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AlbumId() As String
            Get
                Try 
                    Return CType(Me(Me.tableMDAR_CD.GetAlbumIdColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für die Spalte 'AlbumId' in der Tabelle 'MDAR_CD' ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMDAR_CD.GetAlbumIdColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Volume() As String
            Get
                Try 
                    Return CType(Me(Me.tableMDAR_CD.GetVolumeColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für die Spalte 'Volume' in der Tabelle 'MDAR_CD' ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMDAR_CD.GetVolumeColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ArtistWmid() As String
            Get
                Try 
                    Return CType(Me(Me.tableMDAR_CD.GetArtistWmidColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für die Spalte 'ArtistWmid' in der Tabelle 'MDAR_CD' ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMDAR_CD.GetArtistWmidColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Title() As String
            Get
                Try 
                    Return CType(Me(Me.tableMDAR_CD.GetTitleColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für die Spalte 'Title' in der Tabelle 'MDAR_CD' ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMDAR_CD.GetTitleColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PerformerName() As String
            Get
                Try 
                    Return CType(Me(Me.tableMDAR_CD.GetPerformerNameColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für die Spalte 'PerformerName' in der Tabelle 'MDAR_CD' ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMDAR_CD.GetPerformerNameColumn()) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reaches its column through GetSmallCoverArtUrlColumn. The property spells URL in
        ''' capitals, the accessor spells Url.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SmallCoverArtURL() As String
            Get
                Try 
                    Return CType(Me(Me.tableMDAR_CD.GetSmallCoverArtUrlColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für die Spalte 'SmallCoverArtURL' in der Tabelle 'MDAR_CD' ist DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableMDAR_CD.GetSmallCoverArtUrlColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LargeCoverArtURL() As String
            Get
                Try 
                    Return CType(Me(Me.tableMDAR_CD.GetLargeCoverArtUrlColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für die Spalte 'LargeCoverArtURL' in der Tabelle 'MDAR_CD' ist DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableMDAR_CD.GetLargeCoverArtUrlColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BuyNowLink() As String
            Get
                Try 
                    Return CType(Me(Me.tableMDAR_CD.GetBuyNowLinkColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für die Spalte 'BuyNowLink' in der Tabelle 'MDAR_CD' ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMDAR_CD.GetBuyNowLinkColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MoreInfoLink() As String
            Get
                Try 
                    Return CType(Me(Me.tableMDAR_CD.GetMoreInfoLinkColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für die Spalte 'MoreInfoLink' in der Tabelle 'MDAR_CD' ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMDAR_CD.GetMoreInfoLinkColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Label() As String
            Get
                Try 
                    Return CType(Me(Me.tableMDAR_CD.GetLabelColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für die Spalte 'Label' in der Tabelle 'MDAR_CD' ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMDAR_CD.GetLabelColumn()) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The value is kept as a string; no date parsing or format check happens here or in the
        ''' setter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReleaseDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableMDAR_CD.GetReleaseDateColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für die Spalte 'ReleaseDate' in der Tabelle 'MDAR_CD' ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMDAR_CD.GetReleaseDateColumn()) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as a string like every column of this table, so no numeric conversion or range
        ''' check applies on read or write.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxVolume() As String
            Get
                Try 
                    Return CType(Me(Me.tableMDAR_CD.GetMaxVolumeColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für die Spalte 'MaxVolume' in der Tabelle 'MDAR_CD' ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMDAR_CD.GetMaxVolumeColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Genre() As String
            Get
                Try 
                    Return CType(Me(Me.tableMDAR_CD.GetGenreColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für die Spalte 'Genre' in der Tabelle 'MDAR_CD' ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMDAR_CD.GetGenreColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Style() As String
            Get
                Try 
                    Return CType(Me(Me.tableMDAR_CD.GetStyleColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für die Spalte 'Style' in der Tabelle 'MDAR_CD' ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMDAR_CD.GetStyleColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Rating() As String
            Get
                Try 
                    Return CType(Me(Me.tableMDAR_CD.GetRatingColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für die Spalte 'Rating' in der Tabelle 'MDAR_CD' ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMDAR_CD.GetRatingColumn()) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Text value with no time parsing. A DBNull value throws StrongTypingException like the
        ''' other getters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalTime() As String
            Get
                Try 
                    Return CType(Me(Me.tableMDAR_CD.GetTotalTimeColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für die Spalte 'TotalTime' in der Tabelle 'MDAR_CD' ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMDAR_CD.GetTotalTimeColumn()) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Uses GetAIdColumn, whose name lacks the underscore of the column "A_id".
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property A_id() As String
            Get
                Try 
                    Return CType(Me(Me.tableMDAR_CD.GetAIdColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für die Spalte 'A_id' in der Tabelle 'MDAR_CD' ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMDAR_CD.GetAIdColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_id() As String
            Get
                Try 
                    Return CType(Me(Me.tableMDAR_CD.GetPIdColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für die Spalte 'P_id' in der Tabelle 'MDAR_CD' ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMDAR_CD.GetPIdColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Source() As String
            Get
                Try 
                    Return CType(Me(Me.tableMDAR_CD.GetSourceColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für die Spalte 'Source' in der Tabelle 'MDAR_CD' ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMDAR_CD.GetSourceColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WmCollectionId() As String
            Get
                Try 
                    Return CType(Me(Me.tableMDAR_CD.GetWmCollectionIdColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für die Spalte 'WmCollectionId' in der Tabelle 'MDAR_CD' ist DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableMDAR_CD.GetWmCollectionIdColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WmCollectiongroupId() As String
            Get
                Try 
                    Return CType(Me(Me.tableMDAR_CD.GetWmCollectiongroupIdColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für die Spalte 'WmCollectiongroupId' in der Tabelle 'MDAR_CD' ist DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableMDAR_CD.GetWmCollectiongroupIdColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UniqueFileId() As String
            Get
                Try 
                    Return CType(Me(Me.tableMDAR_CD.GetUniqueFileIdColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für die Spalte 'UniqueFileId' in der Tabelle 'MDAR_CD' ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMDAR_CD.GetUniqueFileIdColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataProviderParams() As String
            Get
                Try 
                    Return CType(Me(Me.tableMDAR_CD.GetDataProviderParamsColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für die Spalte 'DataProviderParams' in der Tabelle 'MDAR_CD' ist DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMDAR_CD.GetDataProviderParamsColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataProviderLogo() As String
            Get
                Try 
                    Return CType(Me(Me.tableMDAR_CD.GetDataProviderLogoColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für die Spalte 'DataProviderLogo' in der Tabelle 'MDAR_CD' ist DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableMDAR_CD.GetDataProviderLogoColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WizardDisplayType() As String
            Get
                Try 
                    Return CType(Me(Me.tableMDAR_CD.GetWizardDisplayTypeColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für die Spalte 'WizardDisplayType' in der Tabelle 'MDAR_CD' ist DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableMDAR_CD.GetWizardDisplayTypeColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ComunityRating() As String
            Get
                Try 
                    Return CType(Me(Me.tableMDAR_CD.GetComunityRatingColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für die Spalte 'ComunityRating' in der Tabelle 'MDAR_CD' ist DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableMDAR_CD.GetComunityRatingColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsMultiDisc() As String
            Get
                Try 
                    Return CType(Me(Me.tableMDAR_CD.GetIsMultiDiscColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für die Spalte 'IsMultiDisc' in der Tabelle 'MDAR_CD' ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMDAR_CD.GetIsMultiDiscColumn()) = value
            End Set
        End Property
        
        ''' <summary>
        ''' DataRow.IsNull checks the current value for DBNull. The string property cannot report a
        ''' null itself, so this is the guard to use before reading ReturnCode.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReturnCodeNull() As Boolean
            Return Me.IsNull(Me.tableMDAR_CD.GetReturnCodeColumn())
        End Function
        
        ''' <summary>
        ''' Stores DBNull. Afterwards IsReturnCodeNull returns True and the ReturnCode getter throws
        ''' StrongTypingException until a string is assigned again.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReturnCodeNull()
            Me(Me.tableMDAR_CD.GetReturnCodeColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsExactMatchNull() As Boolean
            Return Me.IsNull(Me.tableMDAR_CD.GetIsExactMatchColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsExactMatchNull()
            Me(Me.tableMDAR_CD.GetIsExactMatchColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAlbumIdNull() As Boolean
            Return Me.IsNull(Me.tableMDAR_CD.GetAlbumIdColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAlbumIdNull()
            Me(Me.tableMDAR_CD.GetAlbumIdColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVolumeNull() As Boolean
            Return Me.IsNull(Me.tableMDAR_CD.GetVolumeColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVolumeNull()
            Me(Me.tableMDAR_CD.GetVolumeColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsArtistWmidNull() As Boolean
            Return Me.IsNull(Me.tableMDAR_CD.GetArtistWmidColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetArtistWmidNull()
            Me(Me.tableMDAR_CD.GetArtistWmidColumn()) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for the Title getter. The track row has its own Title with a separate null check.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTitleNull() As Boolean
            Return Me.IsNull(Me.tableMDAR_CD.GetTitleColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTitleNull()
            Me(Me.tableMDAR_CD.GetTitleColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPerformerNameNull() As Boolean
            Return Me.IsNull(Me.tableMDAR_CD.GetPerformerNameColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPerformerNameNull()
            Me(Me.tableMDAR_CD.GetPerformerNameColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSmallCoverArtURLNull() As Boolean
            Return Me.IsNull(Me.tableMDAR_CD.GetSmallCoverArtUrlColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSmallCoverArtURLNull()
            Me(Me.tableMDAR_CD.GetSmallCoverArtUrlColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLargeCoverArtURLNull() As Boolean
            Return Me.IsNull(Me.tableMDAR_CD.GetLargeCoverArtUrlColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLargeCoverArtURLNull()
            Me(Me.tableMDAR_CD.GetLargeCoverArtUrlColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBuyNowLinkNull() As Boolean
            Return Me.IsNull(Me.tableMDAR_CD.GetBuyNowLinkColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBuyNowLinkNull()
            Me(Me.tableMDAR_CD.GetBuyNowLinkColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMoreInfoLinkNull() As Boolean
            Return Me.IsNull(Me.tableMDAR_CD.GetMoreInfoLinkColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMoreInfoLinkNull()
            Me(Me.tableMDAR_CD.GetMoreInfoLinkColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLabelNull() As Boolean
            Return Me.IsNull(Me.tableMDAR_CD.GetLabelColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLabelNull()
            Me(Me.tableMDAR_CD.GetLabelColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReleaseDateNull() As Boolean
            Return Me.IsNull(Me.tableMDAR_CD.GetReleaseDateColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReleaseDateNull()
            Me(Me.tableMDAR_CD.GetReleaseDateColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaxVolumeNull() As Boolean
            Return Me.IsNull(Me.tableMDAR_CD.GetMaxVolumeColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaxVolumeNull()
            Me(Me.tableMDAR_CD.GetMaxVolumeColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGenreNull() As Boolean
            Return Me.IsNull(Me.tableMDAR_CD.GetGenreColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGenreNull()
            Me(Me.tableMDAR_CD.GetGenreColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStyleNull() As Boolean
            Return Me.IsNull(Me.tableMDAR_CD.GetStyleColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStyleNull()
            Me(Me.tableMDAR_CD.GetStyleColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRatingNull() As Boolean
            Return Me.IsNull(Me.tableMDAR_CD.GetRatingColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRatingNull()
            Me(Me.tableMDAR_CD.GetRatingColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalTimeNull() As Boolean
            Return Me.IsNull(Me.tableMDAR_CD.GetTotalTimeColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalTimeNull()
            Me(Me.tableMDAR_CD.GetTotalTimeColumn()) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Tests the column returned by GetAIdColumn, which is "A_id".
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsA_idNull() As Boolean
            Return Me.IsNull(Me.tableMDAR_CD.GetAIdColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetA_idNull()
            Me(Me.tableMDAR_CD.GetAIdColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_idNull() As Boolean
            Return Me.IsNull(Me.tableMDAR_CD.GetPIdColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_idNull()
            Me(Me.tableMDAR_CD.GetPIdColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSourceNull() As Boolean
            Return Me.IsNull(Me.tableMDAR_CD.GetSourceColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSourceNull()
            Me(Me.tableMDAR_CD.GetSourceColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWmCollectionIdNull() As Boolean
            Return Me.IsNull(Me.tableMDAR_CD.GetWmCollectionIdColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWmCollectionIdNull()
            Me(Me.tableMDAR_CD.GetWmCollectionIdColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWmCollectiongroupIdNull() As Boolean
            Return Me.IsNull(Me.tableMDAR_CD.GetWmCollectiongroupIdColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWmCollectiongroupIdNull()
            Me(Me.tableMDAR_CD.GetWmCollectiongroupIdColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUniqueFileIdNull() As Boolean
            Return Me.IsNull(Me.tableMDAR_CD.GetUniqueFileIdColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUniqueFileIdNull()
            Me(Me.tableMDAR_CD.GetUniqueFileIdColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataProviderParamsNull() As Boolean
            Return Me.IsNull(Me.tableMDAR_CD.GetDataProviderParamsColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataProviderParamsNull()
            Me(Me.tableMDAR_CD.GetDataProviderParamsColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataProviderLogoNull() As Boolean
            Return Me.IsNull(Me.tableMDAR_CD.GetDataProviderLogoColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataProviderLogoNull()
            Me(Me.tableMDAR_CD.GetDataProviderLogoColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWizardDisplayTypeNull() As Boolean
            Return Me.IsNull(Me.tableMDAR_CD.GetWizardDisplayTypeColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWizardDisplayTypeNull()
            Me(Me.tableMDAR_CD.GetWizardDisplayTypeColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsComunityRatingNull() As Boolean
            Return Me.IsNull(Me.tableMDAR_CD.GetComunityRatingColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetComunityRatingNull()
            Me(Me.tableMDAR_CD.GetComunityRatingColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsMultiDiscNull() As Boolean
            Return Me.IsNull(Me.tableMDAR_CD.GetIsMultiDiscColumn())
        End Function
        
        ''' <summary>
        ''' Clears IsMultiDisc to DBNull. This is the last of the 29 Is/Set pairs, one per column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsMultiDiscNull()
            Me(Me.tableMDAR_CD.GetIsMultiDiscColumn()) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class AlbumWmid_Row
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Owning table reference cast in the constructor. Both properties read their columns
        ''' through it.
        ''' </summary>
        Private tableAlbumWmid As AlbumWmidDataTable
        
        ''' <summary>
        ''' Called only by AlbumWmidDataTable.NewRowFromBuilder, so the cast of Me.Table to the
        ''' typed table succeeds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAlbumWmid = CType(Me.Table,AlbumWmidDataTable)
        End Sub
        
        ''' <summary>
        ''' A DBNull value makes the String cast fail, and the getter rethrows that as
        ''' StrongTypingException naming the column and the table. Check IsAlbumWmid_TextNull first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AlbumWmid_Text() As String
            Get
                Try 
                    Return CType(Me(Me.tableAlbumWmid.GetAlbumWmidTextColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für die Spalte 'AlbumWmid_Text' in der Tabelle 'AlbumWmid' ist DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableAlbumWmid.GetAlbumWmidTextColumn()) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads the "_MDAR_CD_Id" column through GetMdarCdIdColumn. A DBNull value raises
        ''' StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _MDAR_CD_Id() As String
            Get
                Try 
                    Return CType(Me(Me.tableAlbumWmid.GetMdarCdIdColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für die Spalte '_MDAR_CD_Id' in der Tabelle 'AlbumWmid' ist DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableAlbumWmid.GetMdarCdIdColumn()) = value
            End Set
        End Property
        
        ''' <summary>
        ''' True when AlbumWmid_Text holds DBNull, the only state in which its getter throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAlbumWmid_TextNull() As Boolean
            Return Me.IsNull(Me.tableAlbumWmid.GetAlbumWmidTextColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAlbumWmid_TextNull()
            Me(Me.tableAlbumWmid.GetAlbumWmidTextColumn()) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null check for _MDAR_CD_Id. The method name keeps the leading underscore of the
        ''' property.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_MDAR_CD_IdNull() As Boolean
            Return Me.IsNull(Me.tableAlbumWmid.GetMdarCdIdColumn())
        End Function
        
        ''' <summary>
        ''' Sets _MDAR_CD_Id to DBNull, after which its getter throws until a string is assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_MDAR_CD_IdNull()
            Me(Me.tableAlbumWmid.GetMdarCdIdColumn()) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class trackRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Owning track table, cast once at construction. Every property looks its column up
        ''' through it.
        ''' </summary>
        Private tabletrack As TrackDataTable
        
        ''' <summary>
        ''' Called only from TrackDataTable.NewRowFromBuilder, so Me.Table is always a
        ''' TrackDataTable here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletrack = CType(Me.Table,TrackDataTable)
        End Sub
        
        ''' <summary>
        ''' The getter casts the column value to String and turns the InvalidCastException from a
        ''' DBNull value into StrongTypingException. The setter writes the current value directly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TrackRequestId() As String
            Get
                Try 
                    Return CType(Me(Me.tabletrack.GetTrackRequestIdColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für die Spalte 'TrackRequestId' in der Tabelle 'track' ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletrack.GetTrackRequestIdColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TrackWmid() As String
            Get
                Try 
                    Return CType(Me(Me.tabletrack.GetTrackWmidColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für die Spalte 'TrackWmid' in der Tabelle 'track' ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletrack.GetTrackWmidColumn()) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The track number is held as text, so no numeric ordering or validation is applied by
        ''' this row class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TrackNum() As String
            Get
                Try 
                    Return CType(Me(Me.tabletrack.GetTrackNumColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für die Spalte 'TrackNum' in der Tabelle 'track' ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletrack.GetTrackNumColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Title() As String
            Get
                Try 
                    Return CType(Me(Me.tabletrack.GetTitleColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für die Spalte 'Title' in der Tabelle 'track' ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletrack.GetTitleColumn()) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The duration is stored as text with no parsing. A DBNull value makes the getter throw,
        ''' like every other property here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Duration() As String
            Get
                Try 
                    Return CType(Me(Me.tabletrack.GetDurationColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für die Spalte 'Duration' in der Tabelle 'track' ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletrack.GetDurationColumn()) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Has the same column name as the MDAR_CD table's UniqueFileId, but the two are separate
        ''' columns in different tables with no relation defined between them.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UniqueFileId() As String
            Get
                Try 
                    Return CType(Me(Me.tabletrack.GetUniqueFileIdColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für die Spalte 'UniqueFileId' in der Tabelle 'track' ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletrack.GetUniqueFileIdColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Performers() As String
            Get
                Try 
                    Return CType(Me(Me.tabletrack.GetPerformersColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für die Spalte 'Performers' in der Tabelle 'track' ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletrack.GetPerformersColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Composers() As String
            Get
                Try 
                    Return CType(Me(Me.tabletrack.GetComposersColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für die Spalte 'Composers' in der Tabelle 'track' ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletrack.GetComposersColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Conductors() As String
            Get
                Try 
                    Return CType(Me(Me.tabletrack.GetConductorsColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für die Spalte 'Conductors' in der Tabelle 'track' ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletrack.GetConductorsColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Period() As String
            Get
                Try 
                    Return CType(Me(Me.tabletrack.GetPeriodColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für die Spalte 'Period' in der Tabelle 'track' ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletrack.GetPeriodColumn()) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Guard for TrackRequestId: True when the column holds DBNull, the case in which the
        ''' getter throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTrackRequestIdNull() As Boolean
            Return Me.IsNull(Me.tabletrack.GetTrackRequestIdColumn())
        End Function
        
        ''' <summary>
        ''' Puts DBNull into TrackRequestId, so IsTrackRequestIdNull becomes True.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTrackRequestIdNull()
            Me(Me.tabletrack.GetTrackRequestIdColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTrackWmidNull() As Boolean
            Return Me.IsNull(Me.tabletrack.GetTrackWmidColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTrackWmidNull()
            Me(Me.tabletrack.GetTrackWmidColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTrackNumNull() As Boolean
            Return Me.IsNull(Me.tabletrack.GetTrackNumColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTrackNumNull()
            Me(Me.tabletrack.GetTrackNumColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTitleNull() As Boolean
            Return Me.IsNull(Me.tabletrack.GetTitleColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTitleNull()
            Me(Me.tabletrack.GetTitleColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDurationNull() As Boolean
            Return Me.IsNull(Me.tabletrack.GetDurationColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDurationNull()
            Me(Me.tabletrack.GetDurationColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUniqueFileIdNull() As Boolean
            Return Me.IsNull(Me.tabletrack.GetUniqueFileIdColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUniqueFileIdNull()
            Me(Me.tabletrack.GetUniqueFileIdColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPerformersNull() As Boolean
            Return Me.IsNull(Me.tabletrack.GetPerformersColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPerformersNull()
            Me(Me.tabletrack.GetPerformersColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsComposersNull() As Boolean
            Return Me.IsNull(Me.tabletrack.GetComposersColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetComposersNull()
            Me(Me.tabletrack.GetComposersColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsConductorsNull() As Boolean
            Return Me.IsNull(Me.tabletrack.GetConductorsColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetConductorsNull()
            Me(Me.tabletrack.GetConductorsColumn()) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null check for Period, the last column in the track table's positional order.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPeriodNull() As Boolean
            Return Me.IsNull(Me.tabletrack.GetPeriodColumn())
        End Function
        
        ''' <summary>
        ''' Clears Period to DBNull. This is the last of the ten Is/Set pairs, one per track column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPeriodNull()
            Me(Me.tabletrack.GetPeriodColumn()) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    ''' <summary>
    ''' Signature the track table invokes for all four typed row events, passing the table as
    ''' sender.
    ''' </summary>
    Public Delegate Sub TrackRowChangeEventHandler(ByVal sender As Object, ByVal e As TrackRowChangeEvent)
    
    ''' <summary>
    ''' Handler signature shared by the four AlbumWmid row events. The table passes itself as
    ''' sender.
    ''' </summary>
    Public Delegate Sub AlbumWmidRowChangeEventHandler(ByVal sender As Object, ByVal e As AlbumWmidRowChangeEvent)
    
    ''' <summary>
    ''' Handler signature for the MDAR_CD row events. Subscribers attach through MdarCdDataTable's
    ''' Add/Remove methods rather than through a declared event.
    ''' </summary>
    Public Delegate Sub MdarCdRowChangeEventHandler(ByVal sender As Object, ByVal e As MdarCdRowChangeEvent)
End Class
