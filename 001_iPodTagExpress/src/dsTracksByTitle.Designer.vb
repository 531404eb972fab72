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
 Global.System.Xml.Serialization.XmlRootAttribute("dsTracksByTitle"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public NotInheritable Class dsTracksByTitle
    Inherits Global.System.Data.DataSet
    
    Private tableMDSR_CD As CdTable
    
    Private tableSearchResult As SearchResultTable
    
    Private tableResult As ResultTable
    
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
            Me.BindTypedTables(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.GetTables().CollectionChanged, schemaChangedHandler1
            AddHandler Me.GetRelations().CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("_MDSR_CD")) Is Nothing) Then
                MyBase.Tables.Add(New CdTable(ds.Tables("_MDSR_CD")))
            End If
            If (Not (ds.Tables("SearchResult")) Is Nothing) Then
                MyBase.Tables.Add(New SearchResultTable(ds.Tables("SearchResult")))
            End If
            If (Not (ds.Tables("Result")) Is Nothing) Then
                MyBase.Tables.Add(New ResultTable(ds.Tables("Result")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.ApplyTypedTables
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.GetRelations().CollectionChanged, schemaChangedHandler
    End Sub
    
    Public Function GetCdTable() As CdTable
        Return Me.tableMDSR_CD
    End Function
    
    Public Function GetSearchResultTable() As SearchResultTable
        Return Me.tableSearchResult
    End Function
    
    Public Function GetResultTable() As ResultTable
        Return Me.tableResult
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
    
    Public Function GetTables() As Global.System.Data.DataTableCollection
        Return MyBase.Tables
    End Function
    
    Public Function GetRelations() As Global.System.Data.DataRelationCollection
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
        Dim cln As dsTracksByTitle = CType(MyBase.Clone,dsTracksByTitle)
        cln.ApplyTypedTables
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
            If (Not (ds.Tables("_MDSR_CD")) Is Nothing) Then
                MyBase.Tables.Add(New CdTable(ds.Tables("_MDSR_CD")))
            End If
            If (Not (ds.Tables("SearchResult")) Is Nothing) Then
                MyBase.Tables.Add(New SearchResultTable(ds.Tables("SearchResult")))
            End If
            If (Not (ds.Tables("Result")) Is Nothing) Then
                MyBase.Tables.Add(New ResultTable(ds.Tables("Result")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.ApplyTypedTables
        Else
            Me.ReadXml(reader)
            Me.ApplyTypedTables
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
    Friend Sub ApplyTypedTables()
        Me.BindTypedTables(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Sub BindTypedTables(ByVal initTable As Boolean)
        Me.tableMDSR_CD = CType(MyBase.Tables("_MDSR_CD"),CdTable)
        If (initTable = true) Then
            If (Not (Me.tableMDSR_CD) Is Nothing) Then
                Me.tableMDSR_CD.InitVars
            End If
        End If
        Me.tableSearchResult = CType(MyBase.Tables("SearchResult"),SearchResultTable)
        If (initTable = true) Then
            If (Not (Me.tableSearchResult) Is Nothing) Then
                Me.tableSearchResult.InitVars
            End If
        End If
        Me.tableResult = CType(MyBase.Tables("Result"),ResultTable)
        If (initTable = true) Then
            If (Not (Me.tableResult) Is Nothing) Then
                Me.tableResult.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsTracksByTitle"
        Me.Prefix = ""
        Me.Namespace = "dsTracksByTitle.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableMDSR_CD = New CdTable()
        MyBase.Tables.Add(Me.tableMDSR_CD)
        Me.tableSearchResult = New SearchResultTable()
        MyBase.Tables.Add(Me.tableSearchResult)
        Me.tableResult = New ResultTable()
        MyBase.Tables.Add(Me.tableResult)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerialize_MDSR_CD() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSearchResult() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeResult() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.ApplyTypedTables
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsTracksByTitle = New dsTracksByTitle()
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
    
    Public Delegate Sub CdRowChangeEventHandler(ByVal sender As Object, ByVal e As CdRowChangeEvent)
    
    Public Delegate Sub SearchResultRowChangeEventHandler(ByVal sender As Object, ByVal e As SearchResultRowChangeEvent)
    
    Public Delegate Sub ResultRowChangeEventHandler(ByVal sender As Object, ByVal e As ResultRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public NotInheritable Class CdTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnReturnCode As Global.System.Data.DataColumn
        
        Private columnSearchResultCount As Global.System.Data.DataColumn
        
        Private columnResultType As Global.System.Data.DataColumn
        
        Private cdRowChangingHandler As CdRowChangeEventHandler
        
        Private cdRowChangedHandler As CdRowChangeEventHandler
        
        Private cdRowDeletingHandler As CdRowChangeEventHandler
        
        Private cdRowDeletedHandler As CdRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "_MDSR_CD"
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
        
        Public Function GetReturnCodeColumn() As Global.System.Data.DataColumn
            Return Me.columnReturnCode
        End Function
        
        Public Function GetSearchResultCountColumn() As Global.System.Data.DataColumn
            Return Me.columnSearchResultCount
        End Function
        
        Public Function GetResultTypeColumn() As Global.System.Data.DataColumn
            Return Me.columnResultType
        End Function
        
        Public Function RowCount() As Integer
            Return Me.Rows.Count
        End Function
        
        Public Function GetCdRow(ByVal index As Integer) As _MDSR_CDRow
            Return CType(Me.Rows(index),_MDSR_CDRow)
        End Function
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddCdRowChanging(ByVal handler As CdRowChangeEventHandler)
            Me.cdRowChangingHandler = CType(Global.System.Delegate.Combine(Me.cdRowChangingHandler, handler),CdRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCdRowChanging(ByVal handler As CdRowChangeEventHandler)
            Me.cdRowChangingHandler = CType(Global.System.Delegate.Remove(Me.cdRowChangingHandler, handler),CdRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddCdRowChanged(ByVal handler As CdRowChangeEventHandler)
            Me.cdRowChangedHandler = CType(Global.System.Delegate.Combine(Me.cdRowChangedHandler, handler),CdRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCdRowChanged(ByVal handler As CdRowChangeEventHandler)
            Me.cdRowChangedHandler = CType(Global.System.Delegate.Remove(Me.cdRowChangedHandler, handler),CdRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddCdRowDeleting(ByVal handler As CdRowChangeEventHandler)
            Me.cdRowDeletingHandler = CType(Global.System.Delegate.Combine(Me.cdRowDeletingHandler, handler),CdRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCdRowDeleting(ByVal handler As CdRowChangeEventHandler)
            Me.cdRowDeletingHandler = CType(Global.System.Delegate.Remove(Me.cdRowDeletingHandler, handler),CdRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddCdRowDeleted(ByVal handler As CdRowChangeEventHandler)
            Me.cdRowDeletedHandler = CType(Global.System.Delegate.Combine(Me.cdRowDeletedHandler, handler),CdRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCdRowDeleted(ByVal handler As CdRowChangeEventHandler)
            Me.cdRowDeletedHandler = CType(Global.System.Delegate.Remove(Me.cdRowDeletedHandler, handler),CdRowChangeEventHandler)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddCdRow(ByVal row As _MDSR_CDRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function AddCdRowFromValues(ByVal ReturnCode As String, ByVal SearchResultCount As String, ByVal ResultType As String) As _MDSR_CDRow
            Dim row_MDSR_CDRow As _MDSR_CDRow = CType(Me.NewRow,_MDSR_CDRow)
            Dim columnValuesArray() As Object = New Object() {ReturnCode, SearchResultCount, ResultType}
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
            Dim cln As CdTable = CType(MyBase.Clone,CdTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CdTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnReturnCode = MyBase.Columns("ReturnCode")
            Me.columnSearchResultCount = MyBase.Columns("SearchResultCount")
            Me.columnResultType = MyBase.Columns("ResultType")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnReturnCode = New Global.System.Data.DataColumn("ReturnCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReturnCode)
            Me.columnSearchResultCount = New Global.System.Data.DataColumn("SearchResultCount", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSearchResultCount)
            Me.columnResultType = New Global.System.Data.DataColumn("ResultType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnResultType)
            Me.ExtendedProperties.Add("Generator_DataSetName", "dsTracksByTitle")
            Me.ExtendedProperties.Add("Generator_UserTableName", "_MDSR_CD")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewCdRow() As _MDSR_CDRow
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
            Dim handler As CdRowChangeEventHandler = Me.cdRowChangedHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New CdRowChangeEvent(CType(e.Row,_MDSR_CDRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            Dim handler As CdRowChangeEventHandler = Me.cdRowChangingHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New CdRowChangeEvent(CType(e.Row,_MDSR_CDRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            Dim handler As CdRowChangeEventHandler = Me.cdRowDeletedHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New CdRowChangeEvent(CType(e.Row,_MDSR_CDRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            Dim handler As CdRowChangeEventHandler = Me.cdRowDeletingHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New CdRowChangeEvent(CType(e.Row,_MDSR_CDRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCdRow(ByVal row As _MDSR_CDRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsTracksByTitle = New dsTracksByTitle()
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
            attribute2.FixedValue = "_MDSR_CDDataTable"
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public NotInheritable Class SearchResultTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private searchResultRowChangingHandler As SearchResultRowChangeEventHandler
        
        Private searchResultRowChangedHandler As SearchResultRowChangeEventHandler
        
        Private searchResultRowDeletingHandler As SearchResultRowChangeEventHandler
        
        Private searchResultRowDeletedHandler As SearchResultRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "SearchResult"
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
        
        Public Function RowCount() As Integer
            Return Me.Rows.Count
        End Function
        
        Public Function GetSearchResultRow(ByVal index As Integer) As SearchResultRow
            Return CType(Me.Rows(index),SearchResultRow)
        End Function
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddSearchResultRowChanging(ByVal handler As SearchResultRowChangeEventHandler)
            Me.searchResultRowChangingHandler = CType(Global.System.Delegate.Combine(Me.searchResultRowChangingHandler, handler),SearchResultRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveSearchResultRowChanging(ByVal handler As SearchResultRowChangeEventHandler)
            Me.searchResultRowChangingHandler = CType(Global.System.Delegate.Remove(Me.searchResultRowChangingHandler, handler),SearchResultRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddSearchResultRowChanged(ByVal handler As SearchResultRowChangeEventHandler)
            Me.searchResultRowChangedHandler = CType(Global.System.Delegate.Combine(Me.searchResultRowChangedHandler, handler),SearchResultRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveSearchResultRowChanged(ByVal handler As SearchResultRowChangeEventHandler)
            Me.searchResultRowChangedHandler = CType(Global.System.Delegate.Remove(Me.searchResultRowChangedHandler, handler),SearchResultRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddSearchResultRowDeleting(ByVal handler As SearchResultRowChangeEventHandler)
            Me.searchResultRowDeletingHandler = CType(Global.System.Delegate.Combine(Me.searchResultRowDeletingHandler, handler),SearchResultRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveSearchResultRowDeleting(ByVal handler As SearchResultRowChangeEventHandler)
            Me.searchResultRowDeletingHandler = CType(Global.System.Delegate.Remove(Me.searchResultRowDeletingHandler, handler),SearchResultRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddSearchResultRowDeleted(ByVal handler As SearchResultRowChangeEventHandler)
            Me.searchResultRowDeletedHandler = CType(Global.System.Delegate.Combine(Me.searchResultRowDeletedHandler, handler),SearchResultRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveSearchResultRowDeleted(ByVal handler As SearchResultRowChangeEventHandler)
            Me.searchResultRowDeletedHandler = CType(Global.System.Delegate.Remove(Me.searchResultRowDeletedHandler, handler),SearchResultRowChangeEventHandler)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddSearchResultRow(ByVal row As SearchResultRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function AddNewSearchResultRow() As SearchResultRow
            Dim rowSearchResultRow As SearchResultRow = CType(Me.NewRow,SearchResultRow)
            Dim columnValuesArray() As Object = New Object() {}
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
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SearchResultTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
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
            Dim handler As SearchResultRowChangeEventHandler = Me.searchResultRowChangedHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New SearchResultRowChangeEvent(CType(e.Row,SearchResultRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            Dim handler As SearchResultRowChangeEventHandler = Me.searchResultRowChangingHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New SearchResultRowChangeEvent(CType(e.Row,SearchResultRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            Dim handler As SearchResultRowChangeEventHandler = Me.searchResultRowDeletedHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New SearchResultRowChangeEvent(CType(e.Row,SearchResultRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            Dim handler As SearchResultRowChangeEventHandler = Me.searchResultRowDeletingHandler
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
            Dim ds As dsTracksByTitle = New dsTracksByTitle()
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
            attribute2.FixedValue = "SearchResultDataTable"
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public NotInheritable Class ResultTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnbestmatch As Global.System.Data.DataColumn
        
        Private columnid_track As Global.System.Data.DataColumn
        
        Private columnid_album As Global.System.Data.DataColumn
        
        Private columnVolume As Global.System.Data.DataColumn
        
        Private columnIsMultiDisc As Global.System.Data.DataColumn
        
        Private columntrackname As Global.System.Data.DataColumn
        
        Private columntracknum As Global.System.Data.DataColumn
        
        Private columnalbumPerformer As Global.System.Data.DataColumn
        
        Private columnalbumFullTitle As Global.System.Data.DataColumn
        
        Private columnAlbumCover As Global.System.Data.DataColumn
        
        Private columnalbumGenre As Global.System.Data.DataColumn
        
        Private columnalbumReleaseDate As Global.System.Data.DataColumn
        
        Private columnbuyNowLink As Global.System.Data.DataColumn
        
        Private resultRowChangingHandler As ResultRowChangeEventHandler
        
        Private resultRowChangedHandler As ResultRowChangeEventHandler
        
        Private resultRowDeletingHandler As ResultRowChangeEventHandler
        
        Private resultRowDeletedHandler As ResultRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Result"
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
        
        Public Function GetBestmatchColumn() As Global.System.Data.DataColumn
            Return Me.columnbestmatch
        End Function
        
        Public Function GetIdTrackColumn() As Global.System.Data.DataColumn
            Return Me.columnid_track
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
        
        Public Function GetTrackNameColumn() As Global.System.Data.DataColumn
            Return Me.columntrackname
        End Function
        
        Public Function GetTrackNumColumn() As Global.System.Data.DataColumn
            Return Me.columntracknum
        End Function
        
        Public Function GetAlbumPerformerColumn() As Global.System.Data.DataColumn
            Return Me.columnalbumPerformer
        End Function
        
        Public Function GetAlbumFullTitleColumn() As Global.System.Data.DataColumn
            Return Me.columnalbumFullTitle
        End Function
        
        Public Function GetAlbumCoverColumn() As Global.System.Data.DataColumn
            Return Me.columnAlbumCover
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
        
        Public Function RowCount() As Integer
            Return Me.Rows.Count
        End Function
        
        Public Function GetResultRow(ByVal index As Integer) As ResultRow
            Return CType(Me.Rows(index),ResultRow)
        End Function
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddResultRowChanging(ByVal handler As ResultRowChangeEventHandler)
            Me.resultRowChangingHandler = CType(Global.System.Delegate.Combine(Me.resultRowChangingHandler, handler),ResultRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveResultRowChanging(ByVal handler As ResultRowChangeEventHandler)
            Me.resultRowChangingHandler = CType(Global.System.Delegate.Remove(Me.resultRowChangingHandler, handler),ResultRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddResultRowChanged(ByVal handler As ResultRowChangeEventHandler)
            Me.resultRowChangedHandler = CType(Global.System.Delegate.Combine(Me.resultRowChangedHandler, handler),ResultRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveResultRowChanged(ByVal handler As ResultRowChangeEventHandler)
            Me.resultRowChangedHandler = CType(Global.System.Delegate.Remove(Me.resultRowChangedHandler, handler),ResultRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddResultRowDeleting(ByVal handler As ResultRowChangeEventHandler)
            Me.resultRowDeletingHandler = CType(Global.System.Delegate.Combine(Me.resultRowDeletingHandler, handler),ResultRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveResultRowDeleting(ByVal handler As ResultRowChangeEventHandler)
            Me.resultRowDeletingHandler = CType(Global.System.Delegate.Remove(Me.resultRowDeletingHandler, handler),ResultRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddResultRowDeleted(ByVal handler As ResultRowChangeEventHandler)
            Me.resultRowDeletedHandler = CType(Global.System.Delegate.Combine(Me.resultRowDeletedHandler, handler),ResultRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveResultRowDeleted(ByVal handler As ResultRowChangeEventHandler)
            Me.resultRowDeletedHandler = CType(Global.System.Delegate.Remove(Me.resultRowDeletedHandler, handler),ResultRowChangeEventHandler)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddResultRow(ByVal row As ResultRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function AddResultRowFromValues( _
                    ByVal bestmatch As String,  _
                    ByVal id_track As String,  _
                    ByVal id_album As String,  _
                    ByVal Volume As String,  _
                    ByVal IsMultiDisc As String,  _
                    ByVal trackname As String,  _
                    ByVal tracknum As String,  _
                    ByVal albumPerformer As String,  _
                    ByVal albumFullTitle As String,  _
                    ByVal AlbumCover As String,  _
                    ByVal albumGenre As String,  _
                    ByVal albumReleaseDate As String,  _
                    ByVal buyNowLink As String) As ResultRow
            Dim rowResultRow As ResultRow = CType(Me.NewRow,ResultRow)
            Dim columnValuesArray() As Object = New Object() {bestmatch, id_track, id_album, Volume, IsMultiDisc, trackname, tracknum, albumPerformer, albumFullTitle, AlbumCover, albumGenre, albumReleaseDate, buyNowLink}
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
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ResultTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnbestmatch = MyBase.Columns("bestmatch")
            Me.columnid_track = MyBase.Columns("id_track")
            Me.columnid_album = MyBase.Columns("id_album")
            Me.columnVolume = MyBase.Columns("Volume")
            Me.columnIsMultiDisc = MyBase.Columns("IsMultiDisc")
            Me.columntrackname = MyBase.Columns("trackname")
            Me.columntracknum = MyBase.Columns("tracknum")
            Me.columnalbumPerformer = MyBase.Columns("albumPerformer")
            Me.columnalbumFullTitle = MyBase.Columns("albumFullTitle")
            Me.columnAlbumCover = MyBase.Columns("AlbumCover")
            Me.columnalbumGenre = MyBase.Columns("albumGenre")
            Me.columnalbumReleaseDate = MyBase.Columns("albumReleaseDate")
            Me.columnbuyNowLink = MyBase.Columns("buyNowLink")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnbestmatch = New Global.System.Data.DataColumn("bestmatch", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbestmatch)
            Me.columnid_track = New Global.System.Data.DataColumn("id_track", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid_track)
            Me.columnid_album = New Global.System.Data.DataColumn("id_album", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid_album)
            Me.columnVolume = New Global.System.Data.DataColumn("Volume", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVolume)
            Me.columnIsMultiDisc = New Global.System.Data.DataColumn("IsMultiDisc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsMultiDisc)
            Me.columntrackname = New Global.System.Data.DataColumn("trackname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntrackname)
            Me.columntracknum = New Global.System.Data.DataColumn("tracknum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntracknum)
            Me.columnalbumPerformer = New Global.System.Data.DataColumn("albumPerformer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalbumPerformer)
            Me.columnalbumFullTitle = New Global.System.Data.DataColumn("albumFullTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalbumFullTitle)
            Me.columnAlbumCover = New Global.System.Data.DataColumn("AlbumCover", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlbumCover)
            Me.columnalbumGenre = New Global.System.Data.DataColumn("albumGenre", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalbumGenre)
            Me.columnalbumReleaseDate = New Global.System.Data.DataColumn("albumReleaseDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalbumReleaseDate)
            Me.columnbuyNowLink = New Global.System.Data.DataColumn("buyNowLink", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbuyNowLink)
            Me.columnAlbumCover.Caption = "AlbumCover"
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
            Dim handler As ResultRowChangeEventHandler = Me.resultRowChangedHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New ResultRowChangeEvent(CType(e.Row,ResultRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            Dim handler As ResultRowChangeEventHandler = Me.resultRowChangingHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New ResultRowChangeEvent(CType(e.Row,ResultRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            Dim handler As ResultRowChangeEventHandler = Me.resultRowDeletedHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New ResultRowChangeEvent(CType(e.Row,ResultRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            Dim handler As ResultRowChangeEventHandler = Me.resultRowDeletingHandler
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
            Dim ds As dsTracksByTitle = New dsTracksByTitle()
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
            attribute2.FixedValue = "ResultDataTable"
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
    Public NotInheritable Class CdRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As _MDSR_CDRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As _MDSR_CDRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public Function Row() As _MDSR_CDRow
            Return Me.eventRow
        End Function
        
        Public Function Action() As Global.System.Data.DataRowAction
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
        
        Public Function Row() As SearchResultRow
            Return Me.eventRow
        End Function
        
        Public Function Action() As Global.System.Data.DataRowAction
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
        
        Public Function Row() As ResultRow
            Return Me.eventRow
        End Function
        
        Public Function Action() As Global.System.Data.DataRowAction
            Return Me.eventAction
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class _MDSR_CDRow
        Inherits Global.System.Data.DataRow
        
        Private tableMDSR_CD As CdTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMDSR_CD = CType(Me.Table,CdTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReturnCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableMDSR_CD.GetReturnCodeColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert in Spalte ReturnCode ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMDSR_CD.GetReturnCodeColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SearchResultCount() As String
            Get
                Try 
                    Return CType(Me(Me.tableMDSR_CD.GetSearchResultCountColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert in Spalte SearchResultCount ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMDSR_CD.GetSearchResultCountColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ResultType() As String
            Get
                Try 
                    Return CType(Me(Me.tableMDSR_CD.GetResultTypeColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert in Spalte ResultType ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMDSR_CD.GetResultTypeColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReturnCodeNull() As Boolean
            Return Me.IsNull(Me.tableMDSR_CD.GetReturnCodeColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReturnCodeNull()
            Me(Me.tableMDSR_CD.GetReturnCodeColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSearchResultCountNull() As Boolean
            Return Me.IsNull(Me.tableMDSR_CD.GetSearchResultCountColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSearchResultCountNull()
            Me(Me.tableMDSR_CD.GetSearchResultCountColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsResultTypeNull() As Boolean
            Return Me.IsNull(Me.tableMDSR_CD.GetResultTypeColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetResultTypeNull()
            Me(Me.tableMDSR_CD.GetResultTypeColumn()) = Global.System.Convert.DBNull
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
        Public Property bestmatch() As String
            Get
                Try 
                    Return CType(Me(Me.tableResult.GetBestmatchColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert in Spalte bestmatch ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResult.GetBestmatchColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_track() As String
            Get
                Try 
                    Return CType(Me(Me.tableResult.GetIdTrackColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert in Spalte id_track ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResult.GetIdTrackColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_album() As String
            Get
                Try 
                    Return CType(Me(Me.tableResult.GetIdAlbumColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert in Spalte id_album ist DBNull.", e)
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
                    Throw New Global.System.Data.StrongTypingException("Der Wert in Spalte Volume ist DBNull.", e)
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
                    Throw New Global.System.Data.StrongTypingException("Der Wert in Spalte IsMultiDisc ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResult.GetIsMultiDiscColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property trackname() As String
            Get
                Try 
                    Return CType(Me(Me.tableResult.GetTrackNameColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert in Spalte trackname ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResult.GetTrackNameColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tracknum() As String
            Get
                Try 
                    Return CType(Me(Me.tableResult.GetTrackNumColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert in Spalte tracknum ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResult.GetTrackNumColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property albumPerformer() As String
            Get
                Try 
                    Return CType(Me(Me.tableResult.GetAlbumPerformerColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert in Spalte albumPerformer ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResult.GetAlbumPerformerColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property albumFullTitle() As String
            Get
                Try 
                    Return CType(Me(Me.tableResult.GetAlbumFullTitleColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert in Spalte albumFullTitle ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResult.GetAlbumFullTitleColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AlbumCover() As String
            Get
                Try 
                    Return CType(Me(Me.tableResult.GetAlbumCoverColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert in Spalte AlbumCover ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResult.GetAlbumCoverColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property albumGenre() As String
            Get
                Try 
                    Return CType(Me(Me.tableResult.GetAlbumGenreColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert in Spalte albumGenre ist DBNull.", e)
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
                    Throw New Global.System.Data.StrongTypingException("Der Wert in Spalte albumReleaseDate ist DBNull.", e)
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
                    Throw New Global.System.Data.StrongTypingException("Der Wert in Spalte buyNowLink ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResult.GetBuyNowLinkColumn()) = value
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
        Public Function Isid_trackNull() As Boolean
            Return Me.IsNull(Me.tableResult.GetIdTrackColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_trackNull()
            Me(Me.tableResult.GetIdTrackColumn()) = Global.System.Convert.DBNull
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
        Public Function IstracknameNull() As Boolean
            Return Me.IsNull(Me.tableResult.GetTrackNameColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettracknameNull()
            Me(Me.tableResult.GetTrackNameColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstracknumNull() As Boolean
            Return Me.IsNull(Me.tableResult.GetTrackNumColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettracknumNull()
            Me(Me.tableResult.GetTrackNumColumn()) = Global.System.Convert.DBNull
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
        Public Function IsalbumFullTitleNull() As Boolean
            Return Me.IsNull(Me.tableResult.GetAlbumFullTitleColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetalbumFullTitleNull()
            Me(Me.tableResult.GetAlbumFullTitleColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAlbumCoverNull() As Boolean
            Return Me.IsNull(Me.tableResult.GetAlbumCoverColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAlbumCoverNull()
            Me(Me.tableResult.GetAlbumCoverColumn()) = Global.System.Convert.DBNull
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
    End Class
    
End Class
