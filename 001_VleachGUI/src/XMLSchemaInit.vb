Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of a VLEACH project (.vlh): the simulation data,
'''the polygons and their initial concentrations. The code reads the tables by position too, so
'''they are added in this order.
'''</summary>
<Global.System.Serializable(), _
 Global.System.ComponentModel.ToolboxItem(True), _
 Global.System.Diagnostics.DebuggerStepThrough(), _
 Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class XMLSchemaInit
    Inherits DataSet

    ''' <summary>
    ''' PolyData is the only table kept in a field. SimData and CellData are reached through Tables,
    ''' by name or by position.
    ''' </summary>
    Private tablePolyData As PolyDataDataTable

    Public Sub New()
        MyBase.New()
        ' This builds only the schema, so the set starts with three tables and no rows.
        InitClass()
    End Sub

    <Global.System.ComponentModel.BrowsableAttribute(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property PolyData() As PolyDataDataTable
        Get
            ' This is the same object as Tables(1) and Tables("PolyData").
            Return Me.tablePolyData
        End Get
    End Property

    Private Sub InitClass()
        Me.DataSetName = "XMLSchemaInit"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/XMLSchemaInit.xsd"
        ' The DataSet's locale governs string comparison and sorting in its tables, so these stay
        ' the same whatever culture the machine uses.
        Me.Locale = New System.Globalization.CultureInfo("en-US")
        ' With case-insensitive tables, a Select or Find for "polygon1" matches a row titled
        ' "Polygon1".
        Me.CaseSensitive = False
        Me.EnforceConstraints = True
        ' SimData is added first, so it is Tables(0). Each default fills its column in a row made
        ' by NewRow, so a new row starts with Title "Untitled", TimeStep 0.1 and SimTime 10.
        Me.Tables.Add(NewTable(New DataTable("SimData"), _
            "Title", GetType(String), "Untitled", "NoPoly", GetType(Integer), 0, _
            "TimeStep", GetType(Double), 0.1, "SimTime", GetType(Double), 10, _
            "OutTimeInt", GetType(Double), 1, "ProfTimeInt", GetType(Double), 5, _
            "OCDCoeff", GetType(Double), 0, "HLConst", GetType(Double), 0, _
            "WaterSolubility", GetType(Double), 0, "FairDiffCoef", GetType(Double), 0, _
            "Chemical_Name", GetType(String), ""))
        ' The table is built through the typed class, so its rows are PolyDataRow. A new polygon
        ' row starts as "Polygon1" with CellNumber 10 and PlotVariable "Y".
        Me.tablePolyData = NewTable(New PolyDataDataTable, _
            "PolyTitle", GetType(String), "Polygon1", "AreaPoly", GetType(Double), 1000, _
            "CellVertHT", GetType(Double), 1, "ReChargRate", GetType(Double), 0.5, _
            "DryBulkDensity", GetType(Double), 1.6, "EffectivePorosity", GetType(Double), 0.4, _
            "VolumetricWaterCont", GetType(Double), 0.3, "SoilOrgCarbonCont", GetType(Double), 0.005, _
            "ConcRechargeWater", GetType(Double), 0, "UBconditionVapor", GetType(Double), -1, _
            "LBconditionVapor", GetType(Double), 0, "CellNumber", GetType(Integer), 10, _
            "PlotVariable", GetType(String), "Y", "PlotTime", GetType(Double), 5, _
            "Soil_Type", GetType(String), "")
        ' PolyData is added after SimData and before CellData, which fixes it at position 1.
        Me.Tables.Add(Me.tablePolyData)
        ' CellData sits at position 2. It refers to a polygon only by its PolyTitle text, because
        ' no DataRelation or constraint ties it to PolyData here.
        Me.Tables.Add(NewTable(New DataTable("CellData"), _
            "PolyTitle", GetType(String), "Polygon1", "UpperCell", GetType(Integer), 1, _
            "LowerCell", GetType(Integer), 1, "Concentration", GetType(Double), 0))
    End Sub

    ''' <summary>
    ''' Adds the columns given as (name, type, default) triples to table, in that order.
    ''' </summary>
    Friend Shared Function NewTable(Of T As DataTable)(ByVal table As T, ByVal ParamArray columns() As Object) As T
        ' The array is walked three items at a time, so 9 items make 3 columns. A length that is
        ' not a multiple of 3 makes columns(i + 1) or columns(i + 2) run past the end and throw.
        For i As Integer = 0 To columns.Length - 1 Step 3
            ' MappingType.Element writes each value as a child element in XML rather than as an
            ' attribute. Adding a name that is already used throws DuplicateNameException.
            table.Columns.Add(New DataColumn(CStr(columns(i)), CType(columns(i + 1), System.Type), Nothing, Data.MappingType.Element))
            ' The default is set after Add, by looking the column up by name. The value is
            ' converted to the column's type, so the Integer 10 given for the Double column
            ' SimTime is accepted.
            table.Columns(CStr(columns(i))).DefaultValue = columns(i + 2)
        Next
        ' The method returns the very table it was given, typed as T, so a PolyDataDataTable comes
        ' back without a cast.
        Return table
    End Function

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class PolyDataDataTable
        Inherits DataTable

        Friend Sub New()
            MyBase.New("PolyData")
        End Sub

        Protected Overrides Function CreateInstance() As DataTable
            ' DataTable's Clone and Copy call CreateInstance, so copies of this table are still
            ' PolyDataDataTable.
            Return New PolyDataDataTable
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' Every row the table makes, whether by NewRow or while loading, is a PolyDataRow, so
            ' code can cast any of its rows to use the typed properties.
            Return New PolyDataRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            ' This must name the same row class that NewRowFromBuilder creates, so the two change
            ' together.
            Return GetType(PolyDataRow)
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class PolyDataRow
        Inherits DataRow

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property PolyTitle() As String
            Get
                ' CType of DBNull to String throws, so this getter fails on a title set to DBNull.
                ' A row made by NewRow holds the default "Polygon1" instead.
                Return CType(Me("PolyTitle"), String)
            End Get
            Set(ByVal Value As String)
                Me("PolyTitle") = Value
            End Set
        End Property

        Public Property PlotVariable() As String
            Get
                Return CType(Me("PlotVariable"), String)
            End Get
            Set(ByVal Value As String)
                Me("PlotVariable") = Value
            End Set
        End Property

        Public Property PlotTime() As Double
            Get
                Return CType(Me("PlotTime"), Double)
            End Get
            Set(ByVal Value As Double)
                Me("PlotTime") = Value
            End Set
        End Property

        Public Property CellNumber() As Integer
            Get
                ' The column is Integer-typed, so the cell holds an Integer and the CType only
                ' unboxes it; a DBNull cell throws here as well.
                Return CType(Me("CellNumber"), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me("CellNumber") = Value
            End Set
        End Property
    End Class

End Class
