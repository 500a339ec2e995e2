' Keeps a series of (Year, MassFlux) number pairs in a DataSet whose single table "VleachOut" is
' strongly typed. The table is either built fresh by InitClass, or, on deserialization and XML
' reads, added empty and filled by merging an untyped DataSet. InitVars then caches the table and
' both columns, and VleachOutRow reads and writes through those cached columns, so every path that
' swaps the table or its columns ends with InitVars. VleachOutDataTable raises typed events around
' each row change and deletion.
Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(), _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
 Global.System.Diagnostics.DebuggerStepThrough(), _
 Global.System.ComponentModel.ToolboxItem(True)> _
Public Class XMLSchemaVleachOutput1
    Inherits DataSet

    ''' <summary>
    ''' Cached "VleachOut" table; Nothing whenever Tables holds no table of that name after
    ''' InitVars.
    ''' </summary>
    Private tableVleachOut As VleachOutDataTable

    Public Sub New()
        MyBase.New()
        InitClass()
        Dim schemaChangedHandler As ComponentModel.CollectionChangeEventHandler = New ComponentModel.CollectionChangeEventHandler(AddressOf Me.SchemaChanged)
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    ''' <summary>
    ''' Rebuilds the schema from the "XmlSchema" entry when it exists, else uses the InitClass
    ''' default; GetSerializationData then loads the rows into whichever schema was set up.
    ''' </summary>
    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
        MyBase.New()
        Dim schema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        If Not (schema Is Nothing) Then
            Dim ds As DataSet = New DataSet
            ds.ReadXmlSchema(New Xml.XmlTextReader(New IO.StringReader(schema)))
            ' Adding the typed table first makes Merge, which pairs tables by name, put the
            ' columns and rows into this VleachOutDataTable.
            If Not (ds.Tables("VleachOut") Is Nothing) Then
                Me.Tables.Add(New VleachOutDataTable(ds.Tables("VleachOut")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' MissingSchemaAction.Add creates the Year and MassFlux columns the empty typed table
            ' lacks, after which InitVars can find them by name.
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
    Public ReadOnly Property VleachOut() As VleachOutDataTable
        Get
            Return Me.tableVleachOut
        End Get
    End Property

    ''' <summary>
    ''' After the base Clone, InitVars re-points the fields so VleachOut returns the clone's table,
    ''' not this one's.
    ''' </summary>
    Public Overrides Function Clone() As DataSet
        Dim cln As XMLSchemaVleachOutput1 = CType(MyBase.Clone, XMLSchemaVleachOutput1)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Discards the current content with Reset, then reloads from XML in the same order as
    ''' deserialization; XML lacking a "VleachOut" table leaves VleachOut Nothing.
    ''' </summary>
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Xml.XmlReader)
        Me.Reset()
        Dim ds As DataSet = New DataSet
        ds.ReadXml(reader)
        If Not (ds.Tables("VleachOut") Is Nothing) Then
            Me.Tables.Add(New VleachOutDataTable(ds.Tables("VleachOut")))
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
        ' Rewinds past what the writer produced so XmlSchema.Read parses from the start.
        stream.Position = 0
        Return Xml.Schema.XmlSchema.Read(New Xml.XmlTextReader(stream), Nothing)
    End Function

    ''' <summary>
    ''' Resolves the table by name each time, so the field tracks the Tables collection; if the
    ''' table is gone, the column refresh is skipped.
    ''' </summary>
    Friend Sub InitVars()
        Me.tableVleachOut = CType(Me.Tables("VleachOut"), VleachOutDataTable)
        If Not (Me.tableVleachOut Is Nothing) Then
            Me.tableVleachOut.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Default schema: case-insensitive, en-US locale, constraints enforced, and an empty VleachOut
    ''' table created and registered.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = "XMLSchemaVleachOutput1"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/XMLSchemaVleachOutput1.xsd"
        Me.Locale = New System.Globalization.CultureInfo("en-US")
        Me.CaseSensitive = False
        Me.EnforceConstraints = True
        Me.tableVleachOut = New VleachOutDataTable
        Me.Tables.Add(Me.tableVleachOut)
    End Sub

    ''' <summary>
    ''' Found by name through the ShouldSerialize convention; False keeps VleachOut out of designer
    ''' serialization.
    ''' </summary>
    Private Function ShouldSerializeVleachOut() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Reacts only to removals, re-reading Tables so the cached table field drops a removed table;
    ''' additions and other actions do nothing.
    ''' </summary>
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As ComponentModel.CollectionChangeEventArgs)
        If e.Action = ComponentModel.CollectionChangeAction.Remove Then
            Me.InitVars()
        End If
    End Sub

    Public Delegate Sub VleachOutRowChangeEventHandler(ByVal sender As Object, ByVal e As VleachOutRowChangeEvent)

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class VleachOutDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Cached columns, bound by InitClass for a new table or by InitVars once Merge or Clone
        ''' has supplied them.
        ''' </summary>
        Private columnYear As DataColumn

        Private columnMassFlux As DataColumn

        Friend Sub New()
            MyBase.New("VleachOut")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Takes table-level settings but no columns or rows, which Merge adds later.
        ''' CaseSensitive, Locale and Namespace are copied only when they differ from the source
        ''' DataSet's, so matching values stay inherited; Prefix, MinimumCapacity and
        ''' DisplayExpression are always copied. table.DataSet must be set.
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
                ' Equals Rows.Count, which still includes rows marked deleted until changes are
                ' accepted.
                Return Me.Rows.Count
            End Get
        End Property

        Friend ReadOnly Property YearColumn() As DataColumn
            Get
                Return Me.columnYear
            End Get
        End Property

        Friend ReadOnly Property MassFluxColumn() As DataColumn
            Get
                Return Me.columnMassFlux
            End Get
        End Property

        ''' <summary>
        ''' Every row is a VleachOutRow because NewRowFromBuilder creates them, so the cast holds; a
        ''' bad index fails in Rows.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As VleachOutRow
            Get
                Return CType(Me.Rows(index), VleachOutRow)
            End Get
        End Property

        Public Event VleachOutRowChanged As VleachOutRowChangeEventHandler

        Public Event VleachOutRowDeleting As VleachOutRowChangeEventHandler

        Public Event VleachOutRowDeleted As VleachOutRowChangeEventHandler

        Public Event VleachOutRowChanging As VleachOutRowChangeEventHandler

        Public Overloads Sub AddVleachOutRow(ByVal row As VleachOutRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Values are placed by column position, Year first, MassFlux second, matching InitClass:
        ''' AddVleachOutRow(2.0, 0.35) yields Year 2.0 and MassFlux 0.35. Swapping the column order
        ''' in InitClass would silently swap them.
        ''' </summary>
        Public Overloads Function AddVleachOutRow(ByVal Year As Double, ByVal MassFlux As Double) As VleachOutRow
            Dim rowVleachOutRow As VleachOutRow = CType(Me.NewRow, VleachOutRow)
            rowVleachOutRow.ItemArray = New Object() {Year, MassFlux}
            Me.Rows.Add(rowVleachOutRow)
            Return rowVleachOutRow
        End Function

        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As DataTable
            Dim cln As VleachOutDataTable = CType(MyBase.Clone, VleachOutDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Used by the base Clone to create the copy, so the copy is a VleachOutDataTable and the
        ''' cast in Clone succeeds.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New VleachOutDataTable
        End Function

        ''' <summary>
        ''' Binds fields by column name; a missing column leaves its field Nothing.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnYear = MyBase.Columns("Year")
            Me.columnMassFlux = MyBase.Columns("MassFlux")
        End Sub

        ''' <summary>
        ''' Both columns hold Double values, map to XML elements and reject DBNull.
        ''' </summary>
        Private Sub InitClass()
            Me.columnYear = New DataColumn("Year", GetType(Double), Nothing, Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYear)
            Me.columnMassFlux = New DataColumn("MassFlux", GetType(Double), Nothing, Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMassFlux)
            Me.columnYear.AllowDBNull = False
            Me.columnMassFlux.AllowDBNull = False
        End Sub

        Public Function NewVleachOutRow() As VleachOutRow
            Return CType(Me.NewRow, VleachOutRow)
        End Function

        ''' <summary>
        ''' Called from NewRow, making each new row a VleachOutRow whose accessors use this table's
        ''' cached columns.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VleachOutRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(VleachOutRow)
        End Function

        ''' <summary>
        ''' The base event fires first; VleachOutRowChangedEvent is the event's backing delegate,
        ''' checked so no argument object is built when nobody listens.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.VleachOutRowChangedEvent) Is Nothing) Then
                RaiseEvent VleachOutRowChanged(Me, New VleachOutRowChangeEvent(CType(e.Row, VleachOutRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.VleachOutRowChangingEvent) Is Nothing) Then
                RaiseEvent VleachOutRowChanging(Me, New VleachOutRowChangeEvent(CType(e.Row, VleachOutRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Deleted and Deleting follow the same order: base event, then the typed event with the
        ''' row and its action.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.VleachOutRowDeletedEvent) Is Nothing) Then
                RaiseEvent VleachOutRowDeleted(Me, New VleachOutRowChangeEvent(CType(e.Row, VleachOutRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.VleachOutRowDeletingEvent) Is Nothing) Then
                RaiseEvent VleachOutRowDeleting(Me, New VleachOutRowChangeEvent(CType(e.Row, VleachOutRow), e.Action))
            End If
        End Sub

        Public Sub RemoveVleachOutRow(ByVal row As VleachOutRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class VleachOutRow
        Inherits DataRow

        ''' <summary>
        ''' Table cached when the row is built; Year and MassFlux go through its column fields,
        ''' which must already be bound.
        ''' </summary>
        Private tableVleachOut As VleachOutDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableVleachOut = CType(Me.Table, VleachOutDataTable)
        End Sub

        Public Property Year() As Double
            Get
                ' Converts the stored value to Double without a DBNull check, so a row still
                ' holding DBNull in this column fails the read.
                Return CType(Me(Me.tableVleachOut.YearColumn), Double)
            End Get
            Set(ByVal Value As Double)
                Me(Me.tableVleachOut.YearColumn) = Value
            End Set
        End Property

        Public Property MassFlux() As Double
            Get
                Return CType(Me(Me.tableVleachOut.MassFluxColumn), Double)
            End Get
            Set(ByVal Value As Double)
                Me(Me.tableVleachOut.MassFluxColumn) = Value
            End Set
        End Property

    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class VleachOutRowChangeEvent
        Inherits EventArgs

        Private eventRow As VleachOutRow

        Private eventAction As DataRowAction

        ''' <summary>
        ''' Stores the row and the DataRowAction of the base event; neither can change afterwards.
        ''' </summary>
        Public Sub New(ByVal row As VleachOutRow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As VleachOutRow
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
