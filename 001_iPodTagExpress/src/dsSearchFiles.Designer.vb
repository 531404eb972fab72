'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsSearchFiles"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public NotInheritable Class dsSearchFiles
    Inherits Global.System.Data.DataSet
    
    Private tableSearchFiles As SearchFilesDataTable
    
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
            Me.InitTableReference(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.GetTableCollection().CollectionChanged, schemaChangedHandler1
            AddHandler Me.GetRelationCollection().CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("SearchFiles")) Is Nothing) Then
                Me.Tables.Add(New SearchFilesDataTable(ds.Tables("SearchFiles")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.UpdateTableReference
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.GetRelationCollection().CollectionChanged, schemaChangedHandler
    End Sub
    
    Public Function GetSearchFilesTable() As SearchFilesDataTable
        Return Me.tableSearchFiles
    End Function
    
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
    
    Public Function GetTableCollection() As Global.System.Data.DataTableCollection
        Return MyBase.Tables
    End Function
    
    Public Function GetRelationCollection() As Global.System.Data.DataRelationCollection
        Return MyBase.Relations
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsSearchFiles = CType(MyBase.Clone,dsSearchFiles)
        cln.UpdateTableReference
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
            If (Not (ds.Tables("SearchFiles")) Is Nothing) Then
                Me.Tables.Add(New SearchFilesDataTable(ds.Tables("SearchFiles")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.UpdateTableReference
        Else
            Me.ReadXml(reader)
            Me.UpdateTableReference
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
    Friend Sub UpdateTableReference()
        Me.InitTableReference(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Sub InitTableReference(ByVal initTable As Boolean)
        Me.tableSearchFiles = CType(MyBase.Tables("SearchFiles"),SearchFilesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSearchFiles) Is Nothing) Then
                Me.tableSearchFiles.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsSearchFiles"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsSearchFiles.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableSearchFiles = New SearchFilesDataTable()
        MyBase.Tables.Add(Me.tableSearchFiles)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSearchFiles() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.UpdateTableReference
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsSearchFiles = New dsSearchFiles()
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
    
    Public Delegate Sub SearchFilesRowChangeEventHandler(ByVal sender As Object, ByVal e As SearchFilesRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public NotInheritable Class SearchFilesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnSearchFiles_ID As Global.System.Data.DataColumn
        
        Private columnDateAdded As Global.System.Data.DataColumn
        
        Private columnDateModified As Global.System.Data.DataColumn
        
        Private columnDateRemoved As Global.System.Data.DataColumn
        
        Private columnProcessingStatus As Global.System.Data.DataColumn
        
        Private columnProcessingError As Global.System.Data.DataColumn
        
        Private columnFullFileName As Global.System.Data.DataColumn
        
        Private columnShortPath As Global.System.Data.DataColumn
        
        Private columnFileName As Global.System.Data.DataColumn
        
        Private columnArtist As Global.System.Data.DataColumn
        
        Private columnAlbum As Global.System.Data.DataColumn
        
        Private columnTrackNum As Global.System.Data.DataColumn
        
        Private columnTitle As Global.System.Data.DataColumn
        
        Private columnDuration As Global.System.Data.DataColumn
        
        Private columnYear As Global.System.Data.DataColumn
        
        Private columnGenre As Global.System.Data.DataColumn
        
        Private columnV2Genre As Global.System.Data.DataColumn
        
        Private columnFileDate As Global.System.Data.DataColumn
        
        Private columnIncludeOnIPod As Global.System.Data.DataColumn
        
        Private columnIncludeInITunes As Global.System.Data.DataColumn
        
        Private columnHashValue As Global.System.Data.DataColumn
        
        Private columnIsAlbumArtwork As Global.System.Data.DataColumn
        
        Private columnV2BPM As Global.System.Data.DataColumn
        
        Private rowChangingHandler As SearchFilesRowChangeEventHandler
        
        Private rowChangedHandler As SearchFilesRowChangeEventHandler
        
        Private rowDeletingHandler As SearchFilesRowChangeEventHandler
        
        Private rowDeletedHandler As SearchFilesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "SearchFiles"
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
        
        Public Function GetSearchFilesIdColumn() As Global.System.Data.DataColumn
            Return Me.columnSearchFiles_ID
        End Function
        
        Public Function GetDateAddedColumn() As Global.System.Data.DataColumn
            Return Me.columnDateAdded
        End Function
        
        Public Function GetDateModifiedColumn() As Global.System.Data.DataColumn
            Return Me.columnDateModified
        End Function
        
        Public Function GetDateRemovedColumn() As Global.System.Data.DataColumn
            Return Me.columnDateRemoved
        End Function
        
        Public Function GetProcessingStatusColumn() As Global.System.Data.DataColumn
            Return Me.columnProcessingStatus
        End Function
        
        Public Function GetProcessingErrorColumn() As Global.System.Data.DataColumn
            Return Me.columnProcessingError
        End Function
        
        Public Function GetFullFileNameColumn() As Global.System.Data.DataColumn
            Return Me.columnFullFileName
        End Function
        
        Public Function GetShortPathColumn() As Global.System.Data.DataColumn
            Return Me.columnShortPath
        End Function
        
        Public Function GetFileNameColumn() As Global.System.Data.DataColumn
            Return Me.columnFileName
        End Function
        
        Public Function GetArtistColumn() As Global.System.Data.DataColumn
            Return Me.columnArtist
        End Function
        
        Public Function GetAlbumColumn() As Global.System.Data.DataColumn
            Return Me.columnAlbum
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
        
        Public Function GetYearColumn() As Global.System.Data.DataColumn
            Return Me.columnYear
        End Function
        
        Public Function GetGenreColumn() As Global.System.Data.DataColumn
            Return Me.columnGenre
        End Function
        
        Public Function GetV2GenreColumn() As Global.System.Data.DataColumn
            Return Me.columnV2Genre
        End Function
        
        Public Function GetFileDateColumn() As Global.System.Data.DataColumn
            Return Me.columnFileDate
        End Function
        
        Public Function GetIncludeOnIPodColumn() As Global.System.Data.DataColumn
            Return Me.columnIncludeOnIPod
        End Function
        
        Public Function GetIncludeInITunesColumn() As Global.System.Data.DataColumn
            Return Me.columnIncludeInITunes
        End Function
        
        Public Function GetHashValueColumn() As Global.System.Data.DataColumn
            Return Me.columnHashValue
        End Function
        
        Public Function GetIsAlbumArtworkColumn() As Global.System.Data.DataColumn
            Return Me.columnIsAlbumArtwork
        End Function
        
        Public Function GetV2BpmColumn() As Global.System.Data.DataColumn
            Return Me.columnV2BPM
        End Function
        
        Public Function GetRowCount() As Integer
            Return Me.Rows.Count
        End Function
        
        Public Function GetSearchFilesRow(ByVal index As Integer) As SearchFilesRow
            Return CType(Me.Rows(index),SearchFilesRow)
        End Function
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddRowChangingHandler(ByVal handler As SearchFilesRowChangeEventHandler)
            Me.rowChangingHandler = CType([Delegate].Combine(Me.rowChangingHandler, handler),SearchFilesRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRowChangingHandler(ByVal handler As SearchFilesRowChangeEventHandler)
            Me.rowChangingHandler = CType([Delegate].Remove(Me.rowChangingHandler, handler),SearchFilesRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddRowChangedHandler(ByVal handler As SearchFilesRowChangeEventHandler)
            Me.rowChangedHandler = CType([Delegate].Combine(Me.rowChangedHandler, handler),SearchFilesRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRowChangedHandler(ByVal handler As SearchFilesRowChangeEventHandler)
            Me.rowChangedHandler = CType([Delegate].Remove(Me.rowChangedHandler, handler),SearchFilesRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddRowDeletingHandler(ByVal handler As SearchFilesRowChangeEventHandler)
            Me.rowDeletingHandler = CType([Delegate].Combine(Me.rowDeletingHandler, handler),SearchFilesRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRowDeletingHandler(ByVal handler As SearchFilesRowChangeEventHandler)
            Me.rowDeletingHandler = CType([Delegate].Remove(Me.rowDeletingHandler, handler),SearchFilesRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddRowDeletedHandler(ByVal handler As SearchFilesRowChangeEventHandler)
            Me.rowDeletedHandler = CType([Delegate].Combine(Me.rowDeletedHandler, handler),SearchFilesRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRowDeletedHandler(ByVal handler As SearchFilesRowChangeEventHandler)
            Me.rowDeletedHandler = CType([Delegate].Remove(Me.rowDeletedHandler, handler),SearchFilesRowChangeEventHandler)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddSearchFilesRow(ByVal row As SearchFilesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function AddSearchFilesRowWithValues(ByVal searchFilesId As Long, ByVal dateAdded As Date, ByVal dateModified As Date, ByVal dateRemoved As Date, ByVal processingStatus As String, ByVal processingError As String, ByVal fullFileName As String, ByVal shortPath As String, ByVal fileName As String, ByVal artist As String, ByVal album As String, ByVal trackNum As Short, ByVal title As String, ByVal duration As String, ByVal year As String, ByVal genre As String, ByVal v2Genre As String, ByVal fileDate As Date, ByVal includeOnIPod As Boolean, ByVal includeInITunes As Boolean, ByVal hashValue As String, ByVal isAlbumArtwork As String, ByVal v2Bpm As Short) As SearchFilesRow
            Dim rowSearchFilesRow As SearchFilesRow = CType(Me.NewRow,SearchFilesRow)
            Dim columnValuesArray() As Object = New Object() {searchFilesId, dateAdded, dateModified, dateRemoved, processingStatus, processingError, fullFileName, shortPath, fileName, artist, album, trackNum, title, duration, year, genre, v2Genre, fileDate, includeOnIPod, includeInITunes, hashValue, isAlbumArtwork, v2Bpm}
            rowSearchFilesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSearchFilesRow)
            Return rowSearchFilesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBySearchFilesId(ByVal searchFilesId As Long) As SearchFilesRow
            Return CType(Me.Rows.Find(New Object() {searchFilesId}),SearchFilesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SearchFilesDataTable = CType(MyBase.Clone,SearchFilesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SearchFilesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnSearchFiles_ID = MyBase.Columns("SearchFiles_ID")
            Me.columnDateAdded = MyBase.Columns("DateAdded")
            Me.columnDateModified = MyBase.Columns("DateModified")
            Me.columnDateRemoved = MyBase.Columns("DateRemoved")
            Me.columnProcessingStatus = MyBase.Columns("ProcessingStatus")
            Me.columnProcessingError = MyBase.Columns("ProcessingError")
            Me.columnFullFileName = MyBase.Columns("FullFileName")
            Me.columnShortPath = MyBase.Columns("ShortPath")
            Me.columnFileName = MyBase.Columns("FileName")
            Me.columnArtist = MyBase.Columns("Artist")
            Me.columnAlbum = MyBase.Columns("Album")
            Me.columnTrackNum = MyBase.Columns("TrackNum")
            Me.columnTitle = MyBase.Columns("Title")
            Me.columnDuration = MyBase.Columns("Duration")
            Me.columnYear = MyBase.Columns("Year")
            Me.columnGenre = MyBase.Columns("Genre")
            Me.columnV2Genre = MyBase.Columns("V2Genre")
            Me.columnFileDate = MyBase.Columns("FileDate")
            Me.columnIncludeOnIPod = MyBase.Columns("IncludeOnIPod")
            Me.columnIncludeInITunes = MyBase.Columns("IncludeInITunes")
            Me.columnHashValue = MyBase.Columns("HashValue")
            Me.columnIsAlbumArtwork = MyBase.Columns("IsAlbumArtwork")
            Me.columnV2BPM = MyBase.Columns("V2BPM")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnSearchFiles_ID = New Global.System.Data.DataColumn("SearchFiles_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSearchFiles_ID)
            Me.columnDateAdded = New Global.System.Data.DataColumn("DateAdded", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateAdded)
            Me.columnDateModified = New Global.System.Data.DataColumn("DateModified", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateModified)
            Me.columnDateRemoved = New Global.System.Data.DataColumn("DateRemoved", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateRemoved)
            Me.columnProcessingStatus = New Global.System.Data.DataColumn("ProcessingStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProcessingStatus)
            Me.columnProcessingError = New Global.System.Data.DataColumn("ProcessingError", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProcessingError)
            Me.columnFullFileName = New Global.System.Data.DataColumn("FullFileName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFullFileName)
            Me.columnShortPath = New Global.System.Data.DataColumn("ShortPath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShortPath)
            Me.columnFileName = New Global.System.Data.DataColumn("FileName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFileName)
            Me.columnArtist = New Global.System.Data.DataColumn("Artist", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArtist)
            Me.columnAlbum = New Global.System.Data.DataColumn("Album", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlbum)
            Me.columnTrackNum = New Global.System.Data.DataColumn("TrackNum", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrackNum)
            Me.columnTitle = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle)
            Me.columnDuration = New Global.System.Data.DataColumn("Duration", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDuration)
            Me.columnYear = New Global.System.Data.DataColumn("Year", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYear)
            Me.columnGenre = New Global.System.Data.DataColumn("Genre", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGenre)
            Me.columnV2Genre = New Global.System.Data.DataColumn("V2Genre", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnV2Genre)
            Me.columnFileDate = New Global.System.Data.DataColumn("FileDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFileDate)
            Me.columnIncludeOnIPod = New Global.System.Data.DataColumn("IncludeOnIPod", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIncludeOnIPod)
            Me.columnIncludeInITunes = New Global.System.Data.DataColumn("IncludeInITunes", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIncludeInITunes)
            Me.columnHashValue = New Global.System.Data.DataColumn("HashValue", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHashValue)
            Me.columnIsAlbumArtwork = New Global.System.Data.DataColumn("IsAlbumArtwork", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsAlbumArtwork)
            Me.columnV2BPM = New Global.System.Data.DataColumn("V2BPM", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnV2BPM)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnSearchFiles_ID}, true))
            Me.columnSearchFiles_ID.AllowDBNull = false
            Me.columnSearchFiles_ID.Unique = true
            Me.columnV2BPM.DefaultValue = CType(0,Short)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewSearchFilesRow() As SearchFilesRow
            Return CType(Me.NewRow,SearchFilesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SearchFilesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SearchFilesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.rowChangedHandler) Is Nothing) Then
                Me.rowChangedHandler.Invoke(Me, New SearchFilesRowChangeEvent(CType(e.Row,SearchFilesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.rowChangingHandler) Is Nothing) Then
                Me.rowChangingHandler.Invoke(Me, New SearchFilesRowChangeEvent(CType(e.Row,SearchFilesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.rowDeletedHandler) Is Nothing) Then
                Me.rowDeletedHandler.Invoke(Me, New SearchFilesRowChangeEvent(CType(e.Row,SearchFilesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.rowDeletingHandler) Is Nothing) Then
                Me.rowDeletingHandler.Invoke(Me, New SearchFilesRowChangeEvent(CType(e.Row,SearchFilesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveSearchFilesRow(ByVal row As SearchFilesRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsSearchFiles = New dsSearchFiles()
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
            attribute2.FixedValue = "SearchFilesDataTable"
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
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public NotInheritable Class SearchFilesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As SearchFilesRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As SearchFilesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public Function GetRow() As SearchFilesRow
            Return Me.eventRow
        End Function
        
        Public Function GetAction() As Global.System.Data.DataRowAction
            Return Me.eventAction
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SearchFilesRow
        Inherits Global.System.Data.DataRow
        
        Private tableSearchFiles As SearchFilesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSearchFiles = CType(Me.Table,SearchFilesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SearchFiles_ID() As Long
            Get
                Return CType(Me(Me.tableSearchFiles.GetSearchFilesIdColumn()),Long)
            End Get
            Set
                Me(Me.tableSearchFiles.GetSearchFilesIdColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateAdded() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSearchFiles.GetDateAddedColumn()),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Value for column 'DateAdded' in table 'SearchFiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSearchFiles.GetDateAddedColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateModified() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSearchFiles.GetDateModifiedColumn()),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Value for column 'DateModified' in table 'SearchFiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSearchFiles.GetDateModifiedColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateRemoved() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSearchFiles.GetDateRemovedColumn()),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Value for column 'DateRemoved' in table 'SearchFiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSearchFiles.GetDateRemovedColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProcessingStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableSearchFiles.GetProcessingStatusColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Value for column 'ProcessingStatus' in table 'SearchFiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSearchFiles.GetProcessingStatusColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProcessingError() As String
            Get
                Try 
                    Return CType(Me(Me.tableSearchFiles.GetProcessingErrorColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Value for column 'ProcessingError' in table 'SearchFiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSearchFiles.GetProcessingErrorColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FullFileName() As String
            Get
                Try 
                    Return CType(Me(Me.tableSearchFiles.GetFullFileNameColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Value for column 'FullFileName' in table 'SearchFiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSearchFiles.GetFullFileNameColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShortPath() As String
            Get
                Try 
                    Return CType(Me(Me.tableSearchFiles.GetShortPathColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Value for column 'ShortPath' in table 'SearchFiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSearchFiles.GetShortPathColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FileName() As String
            Get
                Try 
                    Return CType(Me(Me.tableSearchFiles.GetFileNameColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Value for column 'FileName' in table 'SearchFiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSearchFiles.GetFileNameColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Artist() As String
            Get
                Try 
                    Return CType(Me(Me.tableSearchFiles.GetArtistColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Value for column 'Artist' in table 'SearchFiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSearchFiles.GetArtistColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Album() As String
            Get
                Try 
                    Return CType(Me(Me.tableSearchFiles.GetAlbumColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Value for column 'Album' in table 'SearchFiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSearchFiles.GetAlbumColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TrackNum() As Short
            Get
                Try 
                    Return CType(Me(Me.tableSearchFiles.GetTrackNumColumn()),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Value for column 'TrackNum' in table 'SearchFiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSearchFiles.GetTrackNumColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Title() As String
            Get
                Try 
                    Return CType(Me(Me.tableSearchFiles.GetTitleColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Value for column 'Title' in table 'SearchFiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSearchFiles.GetTitleColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Duration() As String
            Get
                Try 
                    Return CType(Me(Me.tableSearchFiles.GetDurationColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Value for column 'Duration' in table 'SearchFiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSearchFiles.GetDurationColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Year() As String
            Get
                Try 
                    Return CType(Me(Me.tableSearchFiles.GetYearColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Value for column 'Year' in table 'SearchFiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSearchFiles.GetYearColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Genre() As String
            Get
                Try 
                    Return CType(Me(Me.tableSearchFiles.GetGenreColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Value for column 'Genre' in table 'SearchFiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSearchFiles.GetGenreColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property V2Genre() As String
            Get
                Try 
                    Return CType(Me(Me.tableSearchFiles.GetV2GenreColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Value for column 'V2Genre' in table 'SearchFiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSearchFiles.GetV2GenreColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FileDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSearchFiles.GetFileDateColumn()),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Value for column 'FileDate' in table 'SearchFiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSearchFiles.GetFileDateColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IncludeOnIPod() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableSearchFiles.GetIncludeOnIPodColumn()),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Value for column 'IncludeOnIPod' in table 'SearchFiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSearchFiles.GetIncludeOnIPodColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IncludeInITunes() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableSearchFiles.GetIncludeInITunesColumn()),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Value for column 'IncludeInITunes' in table 'SearchFiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSearchFiles.GetIncludeInITunesColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HashValue() As String
            Get
                Try 
                    Return CType(Me(Me.tableSearchFiles.GetHashValueColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Value for column 'HashValue' in table 'SearchFiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSearchFiles.GetHashValueColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsAlbumArtwork() As String
            Get
                Try 
                    Return CType(Me(Me.tableSearchFiles.GetIsAlbumArtworkColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Value for column 'IsAlbumArtwork' in table 'SearchFiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSearchFiles.GetIsAlbumArtworkColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property V2BPM() As Short
            Get
                Try 
                    Return CType(Me(Me.tableSearchFiles.GetV2BpmColumn()),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Value for column 'V2BPM' in table 'SearchFiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSearchFiles.GetV2BpmColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateAddedNull() As Boolean
            Return Me.IsNull(Me.tableSearchFiles.GetDateAddedColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateAddedNull()
            Me(Me.tableSearchFiles.GetDateAddedColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateModifiedNull() As Boolean
            Return Me.IsNull(Me.tableSearchFiles.GetDateModifiedColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateModifiedNull()
            Me(Me.tableSearchFiles.GetDateModifiedColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateRemovedNull() As Boolean
            Return Me.IsNull(Me.tableSearchFiles.GetDateRemovedColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateRemovedNull()
            Me(Me.tableSearchFiles.GetDateRemovedColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProcessingStatusNull() As Boolean
            Return Me.IsNull(Me.tableSearchFiles.GetProcessingStatusColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProcessingStatusNull()
            Me(Me.tableSearchFiles.GetProcessingStatusColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProcessingErrorNull() As Boolean
            Return Me.IsNull(Me.tableSearchFiles.GetProcessingErrorColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProcessingErrorNull()
            Me(Me.tableSearchFiles.GetProcessingErrorColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFullFileNameNull() As Boolean
            Return Me.IsNull(Me.tableSearchFiles.GetFullFileNameColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFullFileNameNull()
            Me(Me.tableSearchFiles.GetFullFileNameColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShortPathNull() As Boolean
            Return Me.IsNull(Me.tableSearchFiles.GetShortPathColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShortPathNull()
            Me(Me.tableSearchFiles.GetShortPathColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFileNameNull() As Boolean
            Return Me.IsNull(Me.tableSearchFiles.GetFileNameColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFileNameNull()
            Me(Me.tableSearchFiles.GetFileNameColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsArtistNull() As Boolean
            Return Me.IsNull(Me.tableSearchFiles.GetArtistColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetArtistNull()
            Me(Me.tableSearchFiles.GetArtistColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAlbumNull() As Boolean
            Return Me.IsNull(Me.tableSearchFiles.GetAlbumColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAlbumNull()
            Me(Me.tableSearchFiles.GetAlbumColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTrackNumNull() As Boolean
            Return Me.IsNull(Me.tableSearchFiles.GetTrackNumColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTrackNumNull()
            Me(Me.tableSearchFiles.GetTrackNumColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTitleNull() As Boolean
            Return Me.IsNull(Me.tableSearchFiles.GetTitleColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTitleNull()
            Me(Me.tableSearchFiles.GetTitleColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDurationNull() As Boolean
            Return Me.IsNull(Me.tableSearchFiles.GetDurationColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDurationNull()
            Me(Me.tableSearchFiles.GetDurationColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsYearNull() As Boolean
            Return Me.IsNull(Me.tableSearchFiles.GetYearColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetYearNull()
            Me(Me.tableSearchFiles.GetYearColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGenreNull() As Boolean
            Return Me.IsNull(Me.tableSearchFiles.GetGenreColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGenreNull()
            Me(Me.tableSearchFiles.GetGenreColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsV2GenreNull() As Boolean
            Return Me.IsNull(Me.tableSearchFiles.GetV2GenreColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetV2GenreNull()
            Me(Me.tableSearchFiles.GetV2GenreColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFileDateNull() As Boolean
            Return Me.IsNull(Me.tableSearchFiles.GetFileDateColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFileDateNull()
            Me(Me.tableSearchFiles.GetFileDateColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIncludeOnIPodNull() As Boolean
            Return Me.IsNull(Me.tableSearchFiles.GetIncludeOnIPodColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIncludeOnIPodNull()
            Me(Me.tableSearchFiles.GetIncludeOnIPodColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIncludeInITunesNull() As Boolean
            Return Me.IsNull(Me.tableSearchFiles.GetIncludeInITunesColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIncludeInITunesNull()
            Me(Me.tableSearchFiles.GetIncludeInITunesColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHashValueNull() As Boolean
            Return Me.IsNull(Me.tableSearchFiles.GetHashValueColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHashValueNull()
            Me(Me.tableSearchFiles.GetHashValueColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsAlbumArtworkNull() As Boolean
            Return Me.IsNull(Me.tableSearchFiles.GetIsAlbumArtworkColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsAlbumArtworkNull()
            Me(Me.tableSearchFiles.GetIsAlbumArtworkColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsV2BPMNull() As Boolean
            Return Me.IsNull(Me.tableSearchFiles.GetV2BpmColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetV2BPMNull()
            Me(Me.tableSearchFiles.GetV2BpmColumn()) = Global.System.Convert.DBNull
        End Sub
    End Class
End Class
