Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsAlbumResults"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public NotInheritable Class dsAlbumResults
    Inherits Global.System.Data.DataSet
    
    Private tableResult As ResultTable
    
    Private tableReturnCode As ReturnCodeTable
    
    Private tableSearchResult As SearchResultTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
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
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.BindTables(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.GetTableCollection().CollectionChanged, schemaChangedHandler1
            AddHandler Me.GetRelationCollection().CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue(StringResolver.ResolveString(-1449059184), GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            Dim schemaReader As Global.System.Xml.XmlTextReader = New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema))
            schemaReader.XmlResolver = Nothing
            ds.ReadXmlSchema(schemaReader)
            If (Not (ds.Tables(StringResolver.ResolveString(-1449059263))) Is Nothing) Then
                Me.Tables.Add(New ResultTable(ds.Tables(StringResolver.ResolveString(-1449059263))))
            End If
            If (Not (ds.Tables(StringResolver.ResolveString(-1449059734))) Is Nothing) Then
                Me.Tables.Add(New ReturnCodeTable(ds.Tables(StringResolver.ResolveString(-1449059734))))
            End If
            If (Not (ds.Tables(StringResolver.ResolveString(-1449059362))) Is Nothing) Then
                Me.Tables.Add(New SearchResultTable(ds.Tables(StringResolver.ResolveString(-1449059362))))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.RebindTables()
        Else
            Dim schemaReader As Global.System.Xml.XmlTextReader = New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema))
            schemaReader.XmlResolver = Nothing
            Me.ReadXmlSchema(schemaReader)
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.GetRelationCollection().CollectionChanged, schemaChangedHandler
    End Sub
    
    Public Function GetResultTable() As ResultTable
        Return Me.tableResult
    End Function
    
    Public Function GetReturnCodeTable() As ReturnCodeTable
        Return Me.tableReturnCode
    End Function
    
    Public Function GetSearchResultTable() As SearchResultTable
        Return Me.tableSearchResult
    End Function
    
    <Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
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
        Dim cln As dsAlbumResults = CType(MyBase.Clone,dsAlbumResults)
        cln.RebindTables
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
            If (Not (ds.Tables(StringResolver.ResolveString(-1449059263))) Is Nothing) Then
                Me.Tables.Add(New ResultTable(ds.Tables(StringResolver.ResolveString(-1449059263))))
            End If
            If (Not (ds.Tables(StringResolver.ResolveString(-1449059734))) Is Nothing) Then
                Me.Tables.Add(New ReturnCodeTable(ds.Tables(StringResolver.ResolveString(-1449059734))))
            End If
            If (Not (ds.Tables(StringResolver.ResolveString(-1449059362))) Is Nothing) Then
                Me.Tables.Add(New SearchResultTable(ds.Tables(StringResolver.ResolveString(-1449059362))))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.RebindTables
        Else
            Me.ReadXml(reader)
            Me.RebindTables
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
    Friend Sub RebindTables()
        Me.BindTables(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Sub BindTables(ByVal initTable As Boolean)
        Me.tableResult = CType(Me.Tables(StringResolver.ResolveString(-1449059263)),ResultTable)
        If (initTable = true) Then
            If (Not (Me.tableResult) Is Nothing) Then
                Me.tableResult.BindColumns
            End If
        End If
        Me.tableReturnCode = CType(Me.Tables(StringResolver.ResolveString(-1449059734)),ReturnCodeTable)
        If (initTable = true) Then
            If (Not (Me.tableReturnCode) Is Nothing) Then
                Me.tableReturnCode.BindColumns
            End If
        End If
        Me.tableSearchResult = CType(Me.Tables(StringResolver.ResolveString(-1449059362)),SearchResultTable)
        If (initTable = true) Then
            If (Not (Me.tableSearchResult) Is Nothing) Then
                Me.tableSearchResult.BindColumns
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = StringResolver.ResolveString(-1449057112)
        Me.Prefix = ""
        Me.Namespace = StringResolver.ResolveString(-1449057147)
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableResult = New ResultTable()
        Me.Tables.Add(Me.tableResult)
        Me.tableReturnCode = New ReturnCodeTable()
        Me.Tables.Add(Me.tableReturnCode)
        Me.tableSearchResult = New SearchResultTable()
        Me.Tables.Add(Me.tableSearchResult)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeResult() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeReturnCode() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSearchResult() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.RebindTables
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsAlbumResults = New dsAlbumResults()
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
    
    Public Delegate Sub ResultRowChangeEventHandler(ByVal sender As Object, ByVal e As ResultRowChangeEvent)
    
    Public Delegate Sub SearchResultRowChangeEventHandler(ByVal sender As Object, ByVal e As SearchResultRowChangeEvent)
    
    Public Delegate Sub ReturnCodeRowChangeEventHandler(ByVal sender As Object, ByVal e As ReturnCodeRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public NotInheritable Class ReturnCodeTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnReturnCode As Global.System.Data.DataColumn
        
        Private columnSearchResultCount As Global.System.Data.DataColumn
        
        Private columnResultType As Global.System.Data.DataColumn
        
        Private columnCdId As Global.System.Data.DataColumn
        
        Private rowChangingHandler As ReturnCodeRowChangeEventHandler
        
        Private rowChangedHandler As ReturnCodeRowChangeEventHandler
        
        Private rowDeletingHandler As ReturnCodeRowChangeEventHandler
        
        Private rowDeletedHandler As ReturnCodeRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = StringResolver.ResolveString(-1449059734)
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
            Me.BindColumns
        End Sub
        
        Public Function GetReturnCodeColumn() As Global.System.Data.DataColumn
            Return Me.columnReturnCode
        End Function
        
        Public Function GetSearchResultCountColumn() As Global.System.Data.DataColumn
            Return Me.columnSearchResultCount
        End Function
        
        Public Function GetResultTypeColumn() As Global.System.Data.DataColumn
            Return Me.columnResultType
        End Function
        
        Public Function GetCdIdColumn() As Global.System.Data.DataColumn
            Return Me.columnCdId
        End Function
        
        Public Function GetRowCount() As Integer
            Return Me.Rows.Count
        End Function
        
        Public Function GetReturnCodeRow(ByVal index As Integer) As _MDSR_CDRow
            Return CType(Me.Rows(index),_MDSR_CDRow)
        End Function
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddReturnCodeRowChangingHandler(ByVal handler As ReturnCodeRowChangeEventHandler)
            Me.rowChangingHandler = CType(Global.System.Delegate.Combine(Me.rowChangingHandler, handler),ReturnCodeRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveReturnCodeRowChangingHandler(ByVal handler As ReturnCodeRowChangeEventHandler)
            Me.rowChangingHandler = CType(Global.System.Delegate.Remove(Me.rowChangingHandler, handler),ReturnCodeRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddReturnCodeRowChangedHandler(ByVal handler As ReturnCodeRowChangeEventHandler)
            Me.rowChangedHandler = CType(Global.System.Delegate.Combine(Me.rowChangedHandler, handler),ReturnCodeRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveReturnCodeRowChangedHandler(ByVal handler As ReturnCodeRowChangeEventHandler)
            Me.rowChangedHandler = CType(Global.System.Delegate.Remove(Me.rowChangedHandler, handler),ReturnCodeRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddReturnCodeRowDeletingHandler(ByVal handler As ReturnCodeRowChangeEventHandler)
            Me.rowDeletingHandler = CType(Global.System.Delegate.Combine(Me.rowDeletingHandler, handler),ReturnCodeRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveReturnCodeRowDeletingHandler(ByVal handler As ReturnCodeRowChangeEventHandler)
            Me.rowDeletingHandler = CType(Global.System.Delegate.Remove(Me.rowDeletingHandler, handler),ReturnCodeRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddReturnCodeRowDeletedHandler(ByVal handler As ReturnCodeRowChangeEventHandler)
            Me.rowDeletedHandler = CType(Global.System.Delegate.Combine(Me.rowDeletedHandler, handler),ReturnCodeRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveReturnCodeRowDeletedHandler(ByVal handler As ReturnCodeRowChangeEventHandler)
            Me.rowDeletedHandler = CType(Global.System.Delegate.Remove(Me.rowDeletedHandler, handler),ReturnCodeRowChangeEventHandler)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddReturnCodeRow(ByVal row As _MDSR_CDRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function CreateReturnCodeRow(ByVal ReturnCode As String, ByVal SearchResultCount As String, ByVal ResultType As String, ByVal _MDSR_CD_Id As String) As _MDSR_CDRow
            Dim row_MDSR_CDRow As _MDSR_CDRow = CType(Me.NewRow,_MDSR_CDRow)
            Dim columnValuesArray() As Object = New Object() {ReturnCode, SearchResultCount, ResultType, _MDSR_CD_Id}
            row_MDSR_CDRow.ItemArray = columnValuesArray
            Me.Rows.Add(row_MDSR_CDRow)
            Return row_MDSR_CDRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ReturnCodeTable = CType(MyBase.Clone,ReturnCodeTable)
            cln.BindColumns
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ReturnCodeTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub BindColumns()
            Me.columnReturnCode = MyBase.Columns(StringResolver.ResolveString(-1449062918))
            Me.columnSearchResultCount = MyBase.Columns(StringResolver.ResolveString(-1449059748))
            Me.columnResultType = MyBase.Columns(StringResolver.ResolveString(-1449059788))
            Me.columnCdId = MyBase.Columns(StringResolver.ResolveString(-1449059803))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnReturnCode = New Global.System.Data.DataColumn(StringResolver.ResolveString(-1449062918), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReturnCode)
            Me.columnSearchResultCount = New Global.System.Data.DataColumn(StringResolver.ResolveString(-1449059748), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSearchResultCount)
            Me.columnResultType = New Global.System.Data.DataColumn(StringResolver.ResolveString(-1449059788), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnResultType)
            Me.columnCdId = New Global.System.Data.DataColumn(StringResolver.ResolveString(-1449059803), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnCdId.ExtendedProperties.Add(StringResolver.ResolveString(-1449064216), StringResolver.ResolveString(-1449059822))
            Me.columnCdId.ExtendedProperties.Add(StringResolver.ResolveString(-1449064275), StringResolver.ResolveString(-1449059803))
            MyBase.Columns.Add(Me.columnCdId)
            Me.ExtendedProperties.Add(StringResolver.ResolveString(-1449063437), StringResolver.ResolveString(-1449059830))
            Me.ExtendedProperties.Add(StringResolver.ResolveString(-1449063488), StringResolver.ResolveString(-1449059734))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewReturnCodeRow() As _MDSR_CDRow
            Return CType(Me.NewRow,_MDSR_CDRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New _MDSR_CDRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(_MDSR_CDRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            Dim handler As ReturnCodeRowChangeEventHandler = Me.rowChangedHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New ReturnCodeRowChangeEvent(CType(e.Row,_MDSR_CDRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            Dim handler As ReturnCodeRowChangeEventHandler = Me.rowChangingHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New ReturnCodeRowChangeEvent(CType(e.Row,_MDSR_CDRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            Dim handler As ReturnCodeRowChangeEventHandler = Me.rowDeletedHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New ReturnCodeRowChangeEvent(CType(e.Row,_MDSR_CDRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            Dim handler As ReturnCodeRowChangeEventHandler = Me.rowDeletingHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New ReturnCodeRowChangeEvent(CType(e.Row,_MDSR_CDRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveReturnCodeRow(ByVal row As _MDSR_CDRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsAlbumResults = New dsAlbumResults()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = StringResolver.ResolveString(-1449063518)
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = StringResolver.ResolveString(-1449063539)
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = StringResolver.ResolveString(-1449063587)
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = StringResolver.ResolveString(-1449063603)
            attribute2.FixedValue = StringResolver.ResolveString(-1449059354)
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public NotInheritable Class ResultTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnbestmatch As Global.System.Data.DataColumn
        
        Private columnid_album As Global.System.Data.DataColumn
        
        Private columnVolume As Global.System.Data.DataColumn
        
        Private columnIsMultiDisc As Global.System.Data.DataColumn
        
        Private columnalbumFullTitle As Global.System.Data.DataColumn
        
        Private columnalbumCover As Global.System.Data.DataColumn
        
        Private columnalbumPerformer As Global.System.Data.DataColumn
        
        Private columnnumberOfTracks As Global.System.Data.DataColumn
        
        Private columnalbumGenre As Global.System.Data.DataColumn
        
        Private columnalbumReleaseDate As Global.System.Data.DataColumn
        
        Private columnbuyNowLink As Global.System.Data.DataColumn
        
        Private columnSearchResult_Id As Global.System.Data.DataColumn
        
        Private rowChangingHandler As ResultRowChangeEventHandler
        
        Private rowChangedHandler As ResultRowChangeEventHandler
        
        Private rowDeletingHandler As ResultRowChangeEventHandler
        
        Private rowDeletedHandler As ResultRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = StringResolver.ResolveString(-1449059263)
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
            Me.BindColumns
        End Sub
        
        Public Function GetBestmatchColumn() As Global.System.Data.DataColumn
            Return Me.columnbestmatch
        End Function
        
        Public Function GetIdAlbumColumn() As Global.System.Data.DataColumn
            Return Me.columnid_album
        End Function
        
        Public Function GetVolumeColumn() As Global.System.Data.DataColumn
            Return Me.columnVolume
        End Function
        
        Public Function GetIsMultiDiscColumn() As Global.System.Data.DataColumn
            Return Me.columnIsMultiDisc
        End Function
        
        Public Function GetAlbumFullTitleColumn() As Global.System.Data.DataColumn
            Return Me.columnalbumFullTitle
        End Function
        
        Public Function GetAlbumCoverColumn() As Global.System.Data.DataColumn
            Return Me.columnalbumCover
        End Function
        
        Public Function GetAlbumPerformerColumn() As Global.System.Data.DataColumn
            Return Me.columnalbumPerformer
        End Function
        
        Public Function GetNumberOfTracksColumn() As Global.System.Data.DataColumn
            Return Me.columnnumberOfTracks
        End Function
        
        Public Function GetAlbumGenreColumn() As Global.System.Data.DataColumn
            Return Me.columnalbumGenre
        End Function
        
        Public Function GetAlbumReleaseDateColumn() As Global.System.Data.DataColumn
            Return Me.columnalbumReleaseDate
        End Function
        
        Public Function GetBuyNowLinkColumn() As Global.System.Data.DataColumn
            Return Me.columnbuyNowLink
        End Function
        
        Public Function GetSearchResultIdColumn() As Global.System.Data.DataColumn
            Return Me.columnSearchResult_Id
        End Function
        
        Public Function GetRowCount() As Integer
            Return Me.Rows.Count
        End Function
        
        Public Function GetResultRow(ByVal index As Integer) As ResultRow
            Return CType(Me.Rows(index),ResultRow)
        End Function
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddResultRowChangingHandler(ByVal handler As ResultRowChangeEventHandler)
            Me.rowChangingHandler = CType(Global.System.Delegate.Combine(Me.rowChangingHandler, handler),ResultRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveResultRowChangingHandler(ByVal handler As ResultRowChangeEventHandler)
            Me.rowChangingHandler = CType(Global.System.Delegate.Remove(Me.rowChangingHandler, handler),ResultRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddResultRowChangedHandler(ByVal handler As ResultRowChangeEventHandler)
            Me.rowChangedHandler = CType(Global.System.Delegate.Combine(Me.rowChangedHandler, handler),ResultRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveResultRowChangedHandler(ByVal handler As ResultRowChangeEventHandler)
            Me.rowChangedHandler = CType(Global.System.Delegate.Remove(Me.rowChangedHandler, handler),ResultRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddResultRowDeletingHandler(ByVal handler As ResultRowChangeEventHandler)
            Me.rowDeletingHandler = CType(Global.System.Delegate.Combine(Me.rowDeletingHandler, handler),ResultRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveResultRowDeletingHandler(ByVal handler As ResultRowChangeEventHandler)
            Me.rowDeletingHandler = CType(Global.System.Delegate.Remove(Me.rowDeletingHandler, handler),ResultRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddResultRowDeletedHandler(ByVal handler As ResultRowChangeEventHandler)
            Me.rowDeletedHandler = CType(Global.System.Delegate.Combine(Me.rowDeletedHandler, handler),ResultRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveResultRowDeletedHandler(ByVal handler As ResultRowChangeEventHandler)
            Me.rowDeletedHandler = CType(Global.System.Delegate.Remove(Me.rowDeletedHandler, handler),ResultRowChangeEventHandler)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddResultRow(ByVal row As ResultRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function CreateResultRow( _
                    ByVal bestmatch As Boolean,  _
                    ByVal id_album As String,  _
                    ByVal Volume As String,  _
                    ByVal IsMultiDisc As String,  _
                    ByVal albumFullTitle As String,  _
                    ByVal albumCover As String,  _
                    ByVal albumPerformer As String,  _
                    ByVal numberOfTracks As String,  _
                    ByVal albumGenre As String,  _
                    ByVal albumReleaseDate As String,  _
                    ByVal buyNowLink As String,  _
                    ByVal SearchResult_Id As String) As ResultRow
            Dim rowResultRow As ResultRow = CType(Me.NewRow,ResultRow)
            Dim columnValuesArray() As Object = New Object() {bestmatch, id_album, Volume, IsMultiDisc, albumFullTitle, albumCover, albumPerformer, numberOfTracks, albumGenre, albumReleaseDate, buyNowLink, SearchResult_Id}
            rowResultRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowResultRow)
            Return rowResultRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ResultTable = CType(MyBase.Clone,ResultTable)
            cln.BindColumns
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ResultTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub BindColumns()
            Me.columnbestmatch = MyBase.Columns(StringResolver.ResolveString(-1449059278))
            Me.columnid_album = MyBase.Columns(StringResolver.ResolveString(-1449059294))
            Me.columnVolume = MyBase.Columns(StringResolver.ResolveString(-1449062968))
            Me.columnIsMultiDisc = MyBase.Columns(StringResolver.ResolveString(-1449063931))
            Me.columnalbumFullTitle = MyBase.Columns(StringResolver.ResolveString(-1449059307))
            Me.columnalbumCover = MyBase.Columns(StringResolver.ResolveString(-1449059314))
            Me.columnalbumPerformer = MyBase.Columns(StringResolver.ResolveString(-1449058817))
            Me.columnnumberOfTracks = MyBase.Columns(StringResolver.ResolveString(-1449058840))
            Me.columnalbumGenre = MyBase.Columns(StringResolver.ResolveString(-1449058875))
            Me.columnalbumReleaseDate = MyBase.Columns(StringResolver.ResolveString(-1449058894))
            Me.columnbuyNowLink = MyBase.Columns(StringResolver.ResolveString(-1449058899))
            Me.columnSearchResult_Id = MyBase.Columns(StringResolver.ResolveString(-1449058918))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnbestmatch = New Global.System.Data.DataColumn(StringResolver.ResolveString(-1449059278), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbestmatch)
            Me.columnid_album = New Global.System.Data.DataColumn(StringResolver.ResolveString(-1449059294), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid_album)
            Me.columnVolume = New Global.System.Data.DataColumn(StringResolver.ResolveString(-1449062968), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVolume)
            Me.columnIsMultiDisc = New Global.System.Data.DataColumn(StringResolver.ResolveString(-1449063931), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsMultiDisc)
            Me.columnalbumFullTitle = New Global.System.Data.DataColumn(StringResolver.ResolveString(-1449059307), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalbumFullTitle)
            Me.columnalbumCover = New Global.System.Data.DataColumn(StringResolver.ResolveString(-1449059314), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalbumCover)
            Me.columnalbumPerformer = New Global.System.Data.DataColumn(StringResolver.ResolveString(-1449058817), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalbumPerformer)
            Me.columnnumberOfTracks = New Global.System.Data.DataColumn(StringResolver.ResolveString(-1449058840), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnumberOfTracks)
            Me.columnalbumGenre = New Global.System.Data.DataColumn(StringResolver.ResolveString(-1449058875), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalbumGenre)
            Me.columnalbumReleaseDate = New Global.System.Data.DataColumn(StringResolver.ResolveString(-1449058894), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalbumReleaseDate)
            Me.columnbuyNowLink = New Global.System.Data.DataColumn(StringResolver.ResolveString(-1449058899), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbuyNowLink)
            Me.columnSearchResult_Id = New Global.System.Data.DataColumn(StringResolver.ResolveString(-1449058918), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSearchResult_Id)
            Me.ExtendedProperties.Add(StringResolver.ResolveString(-1449058956), StringResolver.ResolveString(-1449058967))
            Me.ExtendedProperties.Add(StringResolver.ResolveString(-1449058983), StringResolver.ResolveString(-1449059014))
            Me.ExtendedProperties.Add(StringResolver.ResolveString(-1449059055), StringResolver.ResolveString(-1449059586))
            Me.ExtendedProperties.Add(StringResolver.ResolveString(-1449059620), StringResolver.ResolveString(-1449059649))
            Me.ExtendedProperties.Add(StringResolver.ResolveString(-1449059671), StringResolver.ResolveString(-1449059701))
            Me.ExtendedProperties.Add(StringResolver.ResolveString(-1449063437), StringResolver.ResolveString(-1449059716))
            Me.ExtendedProperties.Add(StringResolver.ResolveString(-1449063488), StringResolver.ResolveString(-1449059263))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewResultRow() As ResultRow
            Return CType(Me.NewRow,ResultRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ResultRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ResultRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            Dim handler As ResultRowChangeEventHandler = Me.rowChangedHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New ResultRowChangeEvent(CType(e.Row,ResultRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            Dim handler As ResultRowChangeEventHandler = Me.rowChangingHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New ResultRowChangeEvent(CType(e.Row,ResultRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            Dim handler As ResultRowChangeEventHandler = Me.rowDeletedHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New ResultRowChangeEvent(CType(e.Row,ResultRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            Dim handler As ResultRowChangeEventHandler = Me.rowDeletingHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New ResultRowChangeEvent(CType(e.Row,ResultRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveResultRow(ByVal row As ResultRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsAlbumResults = New dsAlbumResults()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = StringResolver.ResolveString(-1449063518)
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = StringResolver.ResolveString(-1449063539)
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = StringResolver.ResolveString(-1449063587)
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = StringResolver.ResolveString(-1449063603)
            attribute2.FixedValue = StringResolver.ResolveString(-1449059649)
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public NotInheritable Class SearchResultTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnSearchResult_Id As Global.System.Data.DataColumn
        
        Private columnCdId As Global.System.Data.DataColumn
        
        Private rowChangingHandler As SearchResultRowChangeEventHandler
        
        Private rowChangedHandler As SearchResultRowChangeEventHandler
        
        Private rowDeletingHandler As SearchResultRowChangeEventHandler
        
        Private rowDeletedHandler As SearchResultRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = StringResolver.ResolveString(-1449059362)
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
            Me.BindColumns
        End Sub
        
        Public Function GetSearchResultIdColumn() As Global.System.Data.DataColumn
            Return Me.columnSearchResult_Id
        End Function
        
        Public Function GetCdIdColumn() As Global.System.Data.DataColumn
            Return Me.columnCdId
        End Function
        
        Public Function GetRowCount() As Integer
            Return Me.Rows.Count
        End Function
        
        Public Function GetSearchResultRow(ByVal index As Integer) As SearchResultRow
            Return CType(Me.Rows(index),SearchResultRow)
        End Function
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddSearchResultRowChangingHandler(ByVal handler As SearchResultRowChangeEventHandler)
            Me.rowChangingHandler = CType(Global.System.Delegate.Combine(Me.rowChangingHandler, handler),SearchResultRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveSearchResultRowChangingHandler(ByVal handler As SearchResultRowChangeEventHandler)
            Me.rowChangingHandler = CType(Global.System.Delegate.Remove(Me.rowChangingHandler, handler),SearchResultRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddSearchResultRowChangedHandler(ByVal handler As SearchResultRowChangeEventHandler)
            Me.rowChangedHandler = CType(Global.System.Delegate.Combine(Me.rowChangedHandler, handler),SearchResultRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveSearchResultRowChangedHandler(ByVal handler As SearchResultRowChangeEventHandler)
            Me.rowChangedHandler = CType(Global.System.Delegate.Remove(Me.rowChangedHandler, handler),SearchResultRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddSearchResultRowDeletingHandler(ByVal handler As SearchResultRowChangeEventHandler)
            Me.rowDeletingHandler = CType(Global.System.Delegate.Combine(Me.rowDeletingHandler, handler),SearchResultRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveSearchResultRowDeletingHandler(ByVal handler As SearchResultRowChangeEventHandler)
            Me.rowDeletingHandler = CType(Global.System.Delegate.Remove(Me.rowDeletingHandler, handler),SearchResultRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddSearchResultRowDeletedHandler(ByVal handler As SearchResultRowChangeEventHandler)
            Me.rowDeletedHandler = CType(Global.System.Delegate.Combine(Me.rowDeletedHandler, handler),SearchResultRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveSearchResultRowDeletedHandler(ByVal handler As SearchResultRowChangeEventHandler)
            Me.rowDeletedHandler = CType(Global.System.Delegate.Remove(Me.rowDeletedHandler, handler),SearchResultRowChangeEventHandler)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddSearchResultRow(ByVal row As SearchResultRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function CreateSearchResultRow(ByVal SearchResult_Id As String, ByVal _MDSR_CD_Id As String) As SearchResultRow
            Dim rowSearchResultRow As SearchResultRow = CType(Me.NewRow,SearchResultRow)
            Dim columnValuesArray() As Object = New Object() {SearchResult_Id, _MDSR_CD_Id}
            rowSearchResultRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSearchResultRow)
            Return rowSearchResultRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SearchResultTable = CType(MyBase.Clone,SearchResultTable)
            cln.BindColumns
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SearchResultTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub BindColumns()
            Me.columnSearchResult_Id = MyBase.Columns(StringResolver.ResolveString(-1449058918))
            Me.columnCdId = MyBase.Columns(StringResolver.ResolveString(-1449059803))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnSearchResult_Id = New Global.System.Data.DataColumn(StringResolver.ResolveString(-1449058918), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSearchResult_Id)
            Me.columnCdId = New Global.System.Data.DataColumn(StringResolver.ResolveString(-1449059803), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnCdId.ExtendedProperties.Add(StringResolver.ResolveString(-1449064216), StringResolver.ResolveString(-1449059822))
            Me.columnCdId.ExtendedProperties.Add(StringResolver.ResolveString(-1449064275), StringResolver.ResolveString(-1449059803))
            MyBase.Columns.Add(Me.columnCdId)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewSearchResultRow() As SearchResultRow
            Return CType(Me.NewRow,SearchResultRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SearchResultRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SearchResultRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            Dim handler As SearchResultRowChangeEventHandler = Me.rowChangedHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New SearchResultRowChangeEvent(CType(e.Row,SearchResultRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            Dim handler As SearchResultRowChangeEventHandler = Me.rowChangingHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New SearchResultRowChangeEvent(CType(e.Row,SearchResultRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            Dim handler As SearchResultRowChangeEventHandler = Me.rowDeletedHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New SearchResultRowChangeEvent(CType(e.Row,SearchResultRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            Dim handler As SearchResultRowChangeEventHandler = Me.rowDeletingHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New SearchResultRowChangeEvent(CType(e.Row,SearchResultRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveSearchResultRow(ByVal row As SearchResultRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsAlbumResults = New dsAlbumResults()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = StringResolver.ResolveString(-1449063518)
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = StringResolver.ResolveString(-1449063539)
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = StringResolver.ResolveString(-1449063587)
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = StringResolver.ResolveString(-1449063603)
            attribute2.FixedValue = StringResolver.ResolveString(-1449059379)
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
    Public Class _MDSR_CDRow
        Inherits Global.System.Data.DataRow
        
        Private tableReturnCode As ReturnCodeTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReturnCode = CType(Me.Table,ReturnCodeTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReturnCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableReturnCode.GetReturnCodeColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringResolver.ResolveString(-1449056686), e)
                End Try
            End Get
            Set
                Me(Me.tableReturnCode.GetReturnCodeColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SearchResultCount() As String
            Get
                Try 
                    Return CType(Me(Me.tableReturnCode.GetSearchResultCountColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringResolver.ResolveString(-1449056740), e)
                End Try
            End Get
            Set
                Me(Me.tableReturnCode.GetSearchResultCountColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ResultType() As String
            Get
                Try 
                    Return CType(Me(Me.tableReturnCode.GetResultTypeColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringResolver.ResolveString(-1449056319), e)
                End Try
            End Get
            Set
                Me(Me.tableReturnCode.GetResultTypeColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CdId() As String
            Get
                Try 
                    Return CType(Me(Me.tableReturnCode.GetCdIdColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringResolver.ResolveString(-1449056373), e)
                End Try
            End Get
            Set
                Me(Me.tableReturnCode.GetCdIdColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReturnCodeNull() As Boolean
            Return Me.IsNull(Me.tableReturnCode.GetReturnCodeColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReturnCodeNull()
            Me(Me.tableReturnCode.GetReturnCodeColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSearchResultCountNull() As Boolean
            Return Me.IsNull(Me.tableReturnCode.GetSearchResultCountColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSearchResultCountNull()
            Me(Me.tableReturnCode.GetSearchResultCountColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsResultTypeNull() As Boolean
            Return Me.IsNull(Me.tableReturnCode.GetResultTypeColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetResultTypeNull()
            Me(Me.tableReturnCode.GetResultTypeColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_MDSR_CD_IdNull() As Boolean
            Return Me.IsNull(Me.tableReturnCode.GetCdIdColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_MDSR_CD_IdNull()
            Me(Me.tableReturnCode.GetCdIdColumn()) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ResultRow
        Inherits Global.System.Data.DataRow
        
        Private tableResult As ResultTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableResult = CType(Me.Table,ResultTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bestmatch() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableResult.GetBestmatchColumn()),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringResolver.ResolveString(-1449059423), e)
                End Try
            End Get
            Set
                Me(Me.tableResult.GetBestmatchColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_album() As String
            Get
                Try 
                    Return CType(Me(Me.tableResult.GetIdAlbumColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringResolver.ResolveString(-1449059475), e)
                End Try
            End Get
            Set
                Me(Me.tableResult.GetIdAlbumColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Volume() As String
            Get
                Try 
                    Return CType(Me(Me.tableResult.GetVolumeColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringResolver.ResolveString(-1449059544), e)
                End Try
            End Get
            Set
                Me(Me.tableResult.GetVolumeColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsMultiDisc() As String
            Get
                Try 
                    Return CType(Me(Me.tableResult.GetIsMultiDiscColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringResolver.ResolveString(-1449060119), e)
                End Try
            End Get
            Set
                Me(Me.tableResult.GetIsMultiDiscColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property albumFullTitle() As String
            Get
                Try 
                    Return CType(Me(Me.tableResult.GetAlbumFullTitleColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringResolver.ResolveString(-1449060205), e)
                End Try
            End Get
            Set
                Me(Me.tableResult.GetAlbumFullTitleColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property albumCover() As String
            Get
                Try 
                    Return CType(Me(Me.tableResult.GetAlbumCoverColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringResolver.ResolveString(-1449060264), e)
                End Try
            End Get
            Set
                Me(Me.tableResult.GetAlbumCoverColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property albumPerformer() As String
            Get
                Try 
                    Return CType(Me(Me.tableResult.GetAlbumPerformerColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringResolver.ResolveString(-1449060347), e)
                End Try
            End Get
            Set
                Me(Me.tableResult.GetAlbumPerformerColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property numberOfTracks() As String
            Get
                Try 
                    Return CType(Me(Me.tableResult.GetNumberOfTracksColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringResolver.ResolveString(-1449059894), e)
                End Try
            End Get
            Set
                Me(Me.tableResult.GetNumberOfTracksColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property albumGenre() As String
            Get
                Try 
                    Return CType(Me(Me.tableResult.GetAlbumGenreColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringResolver.ResolveString(-1449059981), e)
                End Try
            End Get
            Set
                Me(Me.tableResult.GetAlbumGenreColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property albumReleaseDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableResult.GetAlbumReleaseDateColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringResolver.ResolveString(-1449060036), e)
                End Try
            End Get
            Set
                Me(Me.tableResult.GetAlbumReleaseDateColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property buyNowLink() As String
            Get
                Try 
                    Return CType(Me(Me.tableResult.GetBuyNowLinkColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringResolver.ResolveString(-1449056541), e)
                End Try
            End Get
            Set
                Me(Me.tableResult.GetBuyNowLinkColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SearchResult_Id() As String
            Get
                Try 
                    Return CType(Me(Me.tableResult.GetSearchResultIdColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringResolver.ResolveString(-1449056596), e)
                End Try
            End Get
            Set
                Me(Me.tableResult.GetSearchResultIdColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbestmatchNull() As Boolean
            Return Me.IsNull(Me.tableResult.GetBestmatchColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbestmatchNull()
            Me(Me.tableResult.GetBestmatchColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_albumNull() As Boolean
            Return Me.IsNull(Me.tableResult.GetIdAlbumColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_albumNull()
            Me(Me.tableResult.GetIdAlbumColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVolumeNull() As Boolean
            Return Me.IsNull(Me.tableResult.GetVolumeColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVolumeNull()
            Me(Me.tableResult.GetVolumeColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsMultiDiscNull() As Boolean
            Return Me.IsNull(Me.tableResult.GetIsMultiDiscColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsMultiDiscNull()
            Me(Me.tableResult.GetIsMultiDiscColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsalbumFullTitleNull() As Boolean
            Return Me.IsNull(Me.tableResult.GetAlbumFullTitleColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetalbumFullTitleNull()
            Me(Me.tableResult.GetAlbumFullTitleColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsalbumCoverNull() As Boolean
            Return Me.IsNull(Me.tableResult.GetAlbumCoverColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetalbumCoverNull()
            Me(Me.tableResult.GetAlbumCoverColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsalbumPerformerNull() As Boolean
            Return Me.IsNull(Me.tableResult.GetAlbumPerformerColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetalbumPerformerNull()
            Me(Me.tableResult.GetAlbumPerformerColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnumberOfTracksNull() As Boolean
            Return Me.IsNull(Me.tableResult.GetNumberOfTracksColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnumberOfTracksNull()
            Me(Me.tableResult.GetNumberOfTracksColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsalbumGenreNull() As Boolean
            Return Me.IsNull(Me.tableResult.GetAlbumGenreColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetalbumGenreNull()
            Me(Me.tableResult.GetAlbumGenreColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsalbumReleaseDateNull() As Boolean
            Return Me.IsNull(Me.tableResult.GetAlbumReleaseDateColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetalbumReleaseDateNull()
            Me(Me.tableResult.GetAlbumReleaseDateColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbuyNowLinkNull() As Boolean
            Return Me.IsNull(Me.tableResult.GetBuyNowLinkColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbuyNowLinkNull()
            Me(Me.tableResult.GetBuyNowLinkColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSearchResult_IdNull() As Boolean
            Return Me.IsNull(Me.tableResult.GetSearchResultIdColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSearchResult_IdNull()
            Me(Me.tableResult.GetSearchResultIdColumn()) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SearchResultRow
        Inherits Global.System.Data.DataRow
        
        Private tableSearchResult As SearchResultTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSearchResult = CType(Me.Table,SearchResultTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SearchResult_Id() As String
            Get
                Try 
                    Return CType(Me(Me.tableSearchResult.GetSearchResultIdColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringResolver.ResolveString(-1449056459), e)
                End Try
            End Get
            Set
                Me(Me.tableSearchResult.GetSearchResultIdColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CdId() As String
            Get
                Try 
                    Return CType(Me(Me.tableSearchResult.GetCdIdColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringResolver.ResolveString(-1449057051), e)
                End Try
            End Get
            Set
                Me(Me.tableSearchResult.GetCdIdColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSearchResult_IdNull() As Boolean
            Return Me.IsNull(Me.tableSearchResult.GetSearchResultIdColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSearchResult_IdNull()
            Me(Me.tableSearchResult.GetSearchResultIdColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_MDSR_CD_IdNull() As Boolean
            Return Me.IsNull(Me.tableSearchResult.GetCdIdColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_MDSR_CD_IdNull()
            Me(Me.tableSearchResult.GetCdIdColumn()) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public NotInheritable Class ReturnCodeRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As _MDSR_CDRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As _MDSR_CDRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public Function GetReturnCodeRow() As _MDSR_CDRow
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
    Public NotInheritable Class ResultRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ResultRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ResultRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public Function GetResultRow() As ResultRow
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
    Public NotInheritable Class SearchResultRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As SearchResultRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As SearchResultRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public Function GetSearchResultRow() As SearchResultRow
            Return Me.eventRow
        End Function
        
        Public Function GetAction() As Global.System.Data.DataRowAction
            Return Me.eventAction
        End Function
    End Class
End Class
