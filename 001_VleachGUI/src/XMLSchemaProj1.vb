' Keeps a list of entries, each with required Type, Name and Path strings, in a DataSet whose
' single table "Project" is strongly typed. The table is built either by InitClass, or, on
' deserialization and XML reads, by adding an empty ProjectDataTable and then merging an untyped
' DataSet into it. After either path, InitVars caches the table and its three columns in fields.
' ProjectRow reads and writes values through those cached columns, so any step that replaces the
' table or its columns must end with InitVars. ProjectDataTable re-raises the base row events as
' typed events carrying a ProjectRowChangeEvent.
Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(), _
 Global.System.ComponentModel.ToolboxItem(True), _
 Global.System.Diagnostics.DebuggerStepThrough(), _
 Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class XMLSchemaProj1
    Inherits DataSet

    ''' <summary>
    ''' Cached "Project" table, set by InitClass or InitVars; InitVars resets it to Nothing when no
    ''' table of that name exists.
    ''' </summary>
    Private tableProject As ProjectDataTable

    ''' <summary>
    ''' Builds the schema first, then hooks SchemaChanged on both collections so later removals
    ''' refresh the cached table field.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitClass()
        Dim schemaChangedHandler As ComponentModel.CollectionChangeEventHandler = New ComponentModel.CollectionChangeEventHandler(AddressOf Me.SchemaChanged)
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    ''' <summary>
    ''' The "XmlSchema" entry holds the schema text: when present the schema is rebuilt from it,
    ''' otherwise InitClass supplies the default one, and in both cases GetSerializationData then
    ''' loads the data.
    ''' </summary>
    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
        MyBase.New()
        Dim schema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        If Not (schema Is Nothing) Then
            Dim ds As DataSet = New DataSet
            ds.ReadXmlSchema(New Xml.XmlTextReader(New IO.StringReader(schema)))
            ' The typed table is added before Merge, so Merge, which matches tables by name, fills
            ' this ProjectDataTable instead of adding a plain DataTable.
            If Not (ds.Tables("Project") Is Nothing) Then
                Me.Tables.Add(New ProjectDataTable(ds.Tables("Project")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' MissingSchemaAction.Add lets the merge create the columns the empty typed table
            ' still lacks; the columns exist only after this call, so InitVars must follow it.
            Me.Merge(ds, False, Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.InitClass()
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As ComponentModel.CollectionChangeEventHandler = New ComponentModel.CollectionChangeEventHandler(AddressOf SchemaChanged)
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    <Global.System.ComponentModel.BrowsableAttribute(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Project() As ProjectDataTable
        Get
            Return Me.tableProject
        End Get
    End Property

    ''' <summary>
    ''' The base Clone copies the schema into a new instance of this class; InitVars then points the
    ''' table and column fields at the clone's own objects.
    ''' </summary>
    Public Overrides Function Clone() As DataSet
        Dim cln As XMLSchemaProj1 = CType(MyBase.Clone, XMLSchemaProj1)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Returning False keeps the base DataSet from serializing the Tables collection; the
    ''' constructors rebuild it.
    ''' </summary>
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Reset clears the current content; the XML is then loaded with the same add-typed-table,
    ''' copy-settings, Merge, InitVars order as deserialization. If the XML has no "Project" table,
    ''' Project ends up Nothing.
    ''' </summary>
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Xml.XmlReader)
        Me.Reset()
        Dim ds As DataSet = New DataSet
        ds.ReadXml(reader)
        If Not (ds.Tables("Project") Is Nothing) Then
            Me.Tables.Add(New ProjectDataTable(ds.Tables("Project")))
        End If
        Me.DataSetName = ds.DataSetName
        Me.Prefix = ds.Prefix
        Me.Namespace = ds.Namespace
        Me.Locale = ds.Locale
        Me.CaseSensitive = ds.CaseSensitive
        Me.EnforceConstraints = ds.EnforceConstraints
        Me.Merge(ds, False, Data.MissingSchemaAction.Add)
        Me.InitVars()
    End Sub

    Protected Overrides Function GetSchemaSerializable() As Xml.Schema.XmlSchema
        Dim stream As IO.MemoryStream = New IO.MemoryStream
        Me.WriteXmlSchema(New Xml.XmlTextWriter(stream, Nothing))
        ' The writer leaves the stream at its end; rewinding lets the reader start at the first
        ' byte of the schema.
        stream.Position = 0
        Return Xml.Schema.XmlSchema.Read(New Xml.XmlTextReader(stream), Nothing)
    End Function

    ''' <summary>
    ''' Looks the table up by name, so the field always matches the current Tables collection; a
    ''' missing table leaves it Nothing and skips the column refresh.
    ''' </summary>
    Friend Sub InitVars()
        Me.tableProject = CType(Me.Tables("Project"), ProjectDataTable)
        If Not (Me.tableProject Is Nothing) Then
            Me.tableProject.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "XMLSchemaProj1"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/XMLSchemaProj1.xsd"
        Me.Locale = New System.Globalization.CultureInfo("en-US")
        Me.CaseSensitive = False
        Me.EnforceConstraints = True
        Me.tableProject = New ProjectDataTable
        Me.Tables.Add(Me.tableProject)
    End Sub

    Private Function ShouldSerializeProject() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Only removals matter: after a table or relation is removed, InitVars re-reads Tables so the
    ''' field stops holding a removed table. Additions are ignored.
    ''' </summary>
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As ComponentModel.CollectionChangeEventArgs)
        If e.Action = ComponentModel.CollectionChangeAction.Remove Then
            Me.InitVars()
        End If
    End Sub

    Public Delegate Sub ProjectRowChangeEventHandler(ByVal sender As Object, ByVal e As ProjectRowChangeEvent)

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class ProjectDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Cached columns, filled by InitClass for a new table or by InitVars after Merge or Clone
        ''' supplies them.
        ''' </summary>
        Private columnType As DataColumn

        Private columnName As DataColumn

        Private columnPath As DataColumn

        Friend Sub New()
            MyBase.New("Project")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Copies table settings but no columns or rows, which arrive later through Merge.
        ''' CaseSensitive, Locale and Namespace are copied only where the source differs from its
        ''' own DataSet, so an inherited setting stays inherited; two locales that both print as
        ''' en-US leave Locale untouched. The source must belong to a DataSet.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        <Global.System.ComponentModel.BrowsableAttribute(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Friend ReadOnly Property TypeColumn() As DataColumn
            Get
                Return Me.columnType
            End Get
        End Property

        Friend ReadOnly Property NameColumn() As DataColumn
            Get
                Return Me.columnName
            End Get
        End Property

        Friend ReadOnly Property PathColumn() As DataColumn
            Get
                Return Me.columnPath
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As ProjectRow
            Get
                ' The cast holds because NewRowFromBuilder makes every row a ProjectRow; an index
                ' outside 0 to Count-1 fails in Rows.
                Return CType(Me.Rows(index), ProjectRow)
            End Get
        End Property

        Public Event ProjectRowChanged As ProjectRowChangeEventHandler

        Public Event ProjectRowDeleted As ProjectRowChangeEventHandler

        Public Event ProjectRowChanging As ProjectRowChangeEventHandler

        Public Event ProjectRowDeleting As ProjectRowChangeEventHandler

        Public Overloads Sub AddProjectRow(ByVal row As ProjectRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' ItemArray assigns by column position, so the arguments follow the InitClass order:
        ''' AddProjectRow("A", "B", "C") gives Type "A", Name "B", Path "C". No column allows
        ''' DBNull, so a row lacking any value cannot be added.
        ''' </summary>
        Public Overloads Function AddProjectRow(ByVal Type As String, ByVal Name As String, ByVal Path As String) As ProjectRow
            Dim rowProjectRow As ProjectRow = CType(Me.NewRow, ProjectRow)
            rowProjectRow.ItemArray = New Object() {Type, Name, Path}
            Me.Rows.Add(rowProjectRow)
            Return rowProjectRow
        End Function

        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As DataTable
            ' The base Clone builds the copy through CreateInstance, which is why the cast
            ' succeeds; InitVars then binds the copy's columns.
            Dim cln As ProjectDataTable = CType(MyBase.Clone, ProjectDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            Return New ProjectDataTable
        End Function

        Friend Sub InitVars()
            Me.columnType = MyBase.Columns("Type")
            Me.columnName = MyBase.Columns("Name")
            Me.columnPath = MyBase.Columns("Path")
        End Sub

        ''' <summary>
        ''' Adds the three string columns as XML elements, in the order AddProjectRow relies on, and
        ''' makes each required.
        ''' </summary>
        Private Sub InitClass()
            Me.columnType = New DataColumn("Type", GetType(String), Nothing, Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnName = New DataColumn("Name", GetType(String), Nothing, Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnPath = New DataColumn("Path", GetType(String), Nothing, Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPath)
            Me.columnType.AllowDBNull = False
            Me.columnName.AllowDBNull = False
            Me.columnPath.AllowDBNull = False
        End Sub

        Public Function NewProjectRow() As ProjectRow
            Return CType(Me.NewRow, ProjectRow)
        End Function

        ''' <summary>
        ''' NewRow calls this, so every row the table creates is a ProjectRow bound to this table.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ProjectRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(ProjectRow)
        End Function

        ''' <summary>
        ''' Base handling runs first, so RowChanged handlers run before ProjectRowChanged; the typed
        ''' event and its argument are created only when ProjectRowChangedEvent, the event's backing
        ''' delegate, has subscribers. The other three overrides follow the same order.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ProjectRowChangedEvent) Is Nothing) Then
                RaiseEvent ProjectRowChanged(Me, New ProjectRowChangeEvent(CType(e.Row, ProjectRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ProjectRowChangingEvent) Is Nothing) Then
                RaiseEvent ProjectRowChanging(Me, New ProjectRowChangeEvent(CType(e.Row, ProjectRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ProjectRowDeletedEvent) Is Nothing) Then
                RaiseEvent ProjectRowDeleted(Me, New ProjectRowChangeEvent(CType(e.Row, ProjectRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ProjectRowDeletingEvent) Is Nothing) Then
                RaiseEvent ProjectRowDeleting(Me, New ProjectRowChangeEvent(CType(e.Row, ProjectRow), e.Action))
            End If
        End Sub

        Public Sub RemoveProjectRow(ByVal row As ProjectRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class ProjectRow
        Inherits DataRow

        ''' <summary>
        ''' Owning table, cached at construction; every accessor goes through its column fields, so
        ''' those must be bound before values are used.
        ''' </summary>
        Private tableProject As ProjectDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableProject = CType(Me.Table, ProjectDataTable)
        End Sub

        Public Property Type() As String
            Get
                ' The value is converted to String with no DBNull check, so reading a field that
                ' still holds DBNull fails the conversion.
                Return CType(Me(Me.tableProject.TypeColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.tableProject.TypeColumn) = Value
            End Set
        End Property

        Public Property Name() As String
            Get
                Return CType(Me(Me.tableProject.NameColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.tableProject.NameColumn) = Value
            End Set
        End Property

        Public Property Path() As String
            Get
                Return CType(Me(Me.tableProject.PathColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.tableProject.PathColumn) = Value
            End Set
        End Property

    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class ProjectRowChangeEvent
        Inherits EventArgs

        Private eventRow As ProjectRow

        Private eventAction As DataRowAction

        Public Sub New(ByVal row As ProjectRow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ProjectRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property

    End Class

End Class
