' Stand-in for SoftwareFX ChartFX, a commercial chart renderer that is not on this machine.
' It holds only the members and types that VleachOutputGraph and RamChlorOuput name, and keeps
' what is set. It paints its titles and each YData column of its DataSource against the X column
' (or the row order) as a plain line, with the axis range, and nothing more.
Imports System.Drawing

Namespace Global.SoftwareFX.ChartFX

    Public Enum DataType
        Ignore = -2
        NotSet = 0
        X = 1
        YData = 2
    End Enum

    Public Enum ClearDataFlag
        Data = 1
        Columns = 2
        SeriesLabels = 4
        UserLegend = 8
    End Enum

    Public Enum Gallery
        Lines = 1
    End Enum

    Public Enum AxisFormat
        Number = 1
    End Enum

    Public Enum AxesStyle
        None = 0
    End Enum

    Public Enum MarkerShape
        None = 0
    End Enum

    Public Enum Scheme
        Solid = 0
    End Enum

    Public Enum SmoothFlags
        None = 0
    End Enum

    Public Class TitleDockable
        Public Text As String
        Public Font As Font
        Public DrawingArea As Boolean
    End Class

    Public Class SeriesAttributes
        Public LineWidth As Short = 1
        Public Legend As String
        Friend Owner As Chart
        Private shown As Boolean = True

        ' Showing or hiding a series redraws its chart at once.
        Public Property Visible() As Boolean
            Get
                Return shown
            End Get
            Set(ByVal value As Boolean)
                shown = value
                If Owner IsNot Nothing Then Owner.Invalidate()
            End Set
        End Property
    End Class

    Public Class ConditionalAttributes
    End Class

    ' A list that grows when it is indexed past its end, as the forms set Titles(1) and
    ' Series(n) beyond the entries the designer adds.
    Public Class GrowingList(Of T As New)
        Inherits System.Collections.Generic.List(Of T)
        Private ReadOnly created As Action(Of T)

        Public Sub New(Optional ByVal onCreate As Action(Of T) = Nothing)
            created = onCreate
        End Sub

        Default Public Shadows ReadOnly Property Item(ByVal index As Integer) As T
            Get
                While Count <= index
                    Dim entry As New T
                    Add(entry)
                    If created IsNot Nothing Then created(entry)
                End While
                Return MyBase.Item(index)
            End Get
        End Property
    End Class

    Public Class LabelsFormat
        Public Decimals As Integer
        Public Format As AxisFormat
    End Class

    Public Class AxisTitle
        Public Text As String
        Public Font As Font
    End Class

    Public Class Axis
        ''' <summary>
        ''' These flags are only stored: this stub draws no gridlines and never flips an axis,
        ''' whereas ChartFX draws gridlines when Gridlines is set.
        ''' </summary>
        Public Gridlines, MinorGridlines, Notify, Inverted As Boolean
        Public LabelAngle As Short
        ''' <summary>
        ''' LogBase is only stored, and the stub always plots on a linear scale, whereas ChartFX
        ''' uses this value for a logarithmic axis.
        ''' </summary>
        Public LogBase As Double
        Public Font As Font
        Public ReadOnly LabelsFormat As New LabelsFormat
        Public ReadOnly Title As New AxisTitle
        Private ReadOnly owner As Chart
        Private ReadOnly isX As Boolean
        Private fixedMin, fixedMax As Double
        Private hasMin, hasMax As Boolean

        Friend Sub New(ByVal chart As Chart, ByVal x As Boolean)
            owner = chart
            isX = x
        End Sub

        ' The data's range until code sets a value; ResetScale lets it follow the data again.
        Public Property Min() As Double
            Get
                If hasMin Then Return fixedMin
                Return owner.DataRange(isX)(0)
            End Get
            Set(ByVal value As Double)
                fixedMin = value
                hasMin = True
                owner.Invalidate()
            End Set
        End Property

        Public Property Max() As Double
            Get
                If hasMax Then Return fixedMax
                Return owner.DataRange(isX)(1)
            End Get
            Set(ByVal value As Double)
                fixedMax = value
                hasMax = True
                owner.Invalidate()
            End Set
        End Property

        Public Sub ResetScale()
            hasMin = False
            hasMax = False
            owner.Invalidate()
        End Sub
    End Class

    ' Menu and tool bar: this stand-in draws neither, so removing their entries changes nothing.
    Public Class CommandBar
        Public Sub RemoveAt(ByVal index As Integer, ByVal count As Integer)
        End Sub
    End Class

    Public Class PrinterSettings
        Public ForceColors As Boolean
    End Class

    Public Class LegendBox
        Public BackColor As Color
        Public AutoContourLabels As Boolean
    End Class

    Public Class Chart
        Inherits System.Windows.Forms.Control

        Public AngleX, AngleY, BottomGap, TopGap, LeftGap, RightGap, View3DDepth, NSeries, NValues As Integer
        Public Chart3D, View3D, Cluster, SerLegBox, MenuBar, ToolBar As Boolean
        Public Border As Boolean = True
        Public MarkerSize As Short
        Public MarkerShape As MarkerShape
        Public Gallery As Gallery
        Public AxesStyle As AxesStyle
        Public Scheme As Scheme
        Public SmoothFlags As SmoothFlags
        Public Palette, DesignTimeData As String
        Public BorderObject As Object
        Public ReadOnly Titles As New GrowingList(Of TitleDockable)
        Public ReadOnly Series As New GrowingList(Of SeriesAttributes)(Sub(s) s.Owner = Me)
        Public ReadOnly ConditionalAttributes As New System.Collections.Generic.List(Of ConditionalAttributes)
        Public ReadOnly MenuBarObj As New CommandBar
        Public ReadOnly ToolBarObj As New CommandBar
        Public ReadOnly Printer As New PrinterSettings
        Public ReadOnly LegendBoxObj As New LegendBox
        Public ReadOnly UserLegendBoxObj As New LegendBox
        Public ReadOnly AxisX, AxisY As Axis
        Private ReadOnly types As New System.Collections.Generic.List(Of DataType)
        Private table As DataTable

        Public Sub New()
            AxisX = New Axis(Me, True)
            AxisY = New Axis(Me, False)
            BackColor = Color.White
            SetStyle(System.Windows.Forms.ControlStyles.ResizeRedraw, True)
        End Sub

        ' Grows when indexed past its end, as the forms set an entry for each column they bind.
        Public Property DataType(ByVal index As Integer) As DataType
            Get
                While types.Count <= index
                    types.Add(ChartFX.DataType.NotSet)
                End While
                Return types(index)
            End Get
            Set(ByVal value As DataType)
                If DataType(index) <> value Then types(index) = value
                Invalidate()
            End Set
        End Property

        Public Property DataSource() As Object
            Get
                Return table
            End Get
            Set(ByVal value As Object)
                table = CType(value, DataTable)
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' In this stub every flag drops the whole DataSource and the flag argument is ignored,
        ''' whereas ChartFX clears only the parts the flag names.
        ''' </summary>
        Public Sub ClearData(ByVal flag As ClearDataFlag)
            table = Nothing
            Invalidate()
        End Sub

        ' The columns plotted as lines, and the X column (-1 for the row order).
        Private Function YColumns() As System.Collections.Generic.List(Of Integer)
            Dim cols As New System.Collections.Generic.List(Of Integer)
            If table Is Nothing Then Return cols
            For i As Integer = 0 To table.Columns.Count - 1
                If DataType(i) = ChartFX.DataType.YData Then cols.Add(i)
            Next
            Return cols
        End Function

        Private Function XColumn() As Integer
            If table Is Nothing Then Return -1
            For i As Integer = 0 To table.Columns.Count - 1
                If DataType(i) = ChartFX.DataType.X Then Return i
            Next
            Return -1
        End Function

        Private Function Value(ByVal row As Integer, ByVal column As Integer) As Double
            If column < 0 Then Return row
            Dim v As Object = table.Rows(row)(column)
            If IsDBNull(v) OrElse Not IsNumeric(v) Then Return Double.NaN
            Return CDbl(v)
        End Function

        ' Smallest and largest value of the X column (or row numbers) or of every YData column.
        Friend Function DataRange(ByVal x As Boolean) As Double()
            Dim lo As Double = Double.MaxValue
            Dim hi As Double = Double.MinValue
            Dim cols As New System.Collections.Generic.List(Of Integer)
            If x Then cols.Add(XColumn()) Else cols = YColumns()
            If table IsNot Nothing Then
                For r As Integer = 0 To table.Rows.Count - 1
                    For Each c As Integer In cols
                        Dim v As Double = Value(r, c)
                        If Not Double.IsNaN(v) Then
                            lo = System.Math.Min(lo, v)
                            hi = System.Math.Max(hi, v)
                        End If
                    Next
                Next
            End If
            If lo > hi Then Return New Double() {0, 1}
            Return New Double() {lo, hi}
        End Function

        Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            Dim titleFont As Font = Font
            If Titles.Count > 0 AndAlso Titles(0).Font IsNot Nothing Then titleFont = Titles(0).Font
            Dim top As Single = 5
            For Each t As TitleDockable In Titles
                If t.Text <> "" Then
                    g.DrawString(t.Text, If(t.Font, titleFont), Brushes.Black, 10, top)
                    top += g.MeasureString(t.Text, If(t.Font, titleFont)).Height
                End If
            Next
            Dim area As New Rectangle(60, CInt(top) + 10, Width - 80, Height - CInt(top) - 50)
            If area.Width <= 0 OrElse area.Height <= 0 Then Exit Sub
            g.DrawRectangle(Pens.Black, area)
            If table Is Nothing OrElse table.Rows.Count = 0 Then Exit Sub
            Dim x0 As Double = AxisX.Min, x1 As Double = AxisX.Max
            Dim y0 As Double = AxisY.Min, y1 As Double = AxisY.Max
            If x1 = x0 Then x1 = x0 + 1
            If y1 = y0 Then y1 = y0 + 1
            g.DrawString(y1.ToString("G4"), Font, Brushes.Black, 2, area.Top)
            g.DrawString(y0.ToString("G4"), Font, Brushes.Black, 2, area.Bottom - 12)
            g.DrawString(x0.ToString("G4"), Font, Brushes.Black, area.Left, area.Bottom + 2)
            g.DrawString(x1.ToString("G4"), Font, Brushes.Black, area.Right - 40, area.Bottom + 2)
            g.DrawString(AxisX.Title.Text, Font, Brushes.Black, area.Left + area.Width \ 2 - 60, area.Bottom + 16)
            Dim xc As Integer = XColumn()
            Dim colours() As Color = {Color.Blue, Color.Red, Color.Green, Color.Orange, Color.Purple, Color.Brown, Color.Black}
            Dim n As Integer = 0
            g.SetClip(area)
            For Each c As Integer In YColumns()
                If Series(n).Visible Then
                    Dim points As New System.Collections.Generic.List(Of PointF)
                    For r As Integer = 0 To table.Rows.Count - 1
                        Dim xv As Double = Value(r, xc), yv As Double = Value(r, c)
                        If Not Double.IsNaN(xv) AndAlso Not Double.IsNaN(yv) Then
                            points.Add(New PointF(CSng(area.Left + (xv - x0) / (x1 - x0) * area.Width), CSng(area.Bottom - (yv - y0) / (y1 - y0) * area.Height)))
                        End If
                    Next
                    If points.Count > 1 Then g.DrawLines(New Pen(colours(n Mod colours.Length), 2), points.ToArray())
                End If
                n += 1
            Next
            g.ResetClip()
        End Sub
    End Class

End Namespace

Namespace Global.SoftwareFX.ChartFX.Borders

    Public Enum ImageBorderType
        Rounded = 1
    End Enum

    Public Class ImageBorder
        Public Type As ImageBorderType
        Public Color As System.Drawing.Color

        Public Sub New(ByVal borderType As ImageBorderType)
            Type = borderType
        End Sub
    End Class

End Namespace
