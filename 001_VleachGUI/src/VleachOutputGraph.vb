' Shows VLEACH model output in a chart and a data grid. It plots either groundwater mass flux over
' time for several compounds or a soil concentration profile against depth for one compound. On
' load, setOptions reads GraphOutVariable.var to fill the compound lists, the time labels and the
' per-compound line counts. Every refresh then goes through thRoutine, which resets the shared
' dataset from the template in dat, picks the file with setFile, shapes the columns with
' setChartAxis and fills the rows with LoadOuput before rebinding the chart. The radio buttons
' choose the mode, and getstring, setFile, setChartAxis and LoadOuput all read it, so they must
' run within one thRoutine call.
Imports System.IO
Imports SoftwareFX.ChartFX

Public Class VleachOutputGraph
    Inherits System.Windows.Forms.Form
    Dim projOrg As ProjectOrg
    Dim filename As String
    Dim pForm As MIDImainAPP
    ''' <summary>
    ''' Set only at the end of the Load handler, so the radio button and checked-list handlers do
    ''' not refresh the chart while the form is still being set up.
    ''' </summary>
    Dim stFlag As Boolean = False
    ''' <summary>
    ''' Empty copy of the dataset, taken before any rows or columns are added; clearData restores
    ''' the working dataset from it on every refresh.
    ''' </summary>
    Dim dat As New DataSet
    Dim DataIDX As Integer
    ''' <summary>
    ''' Filled by setOptions: outtime holds each flagged compound's time (with a trailing empty
    ''' entry), outs holds the same times joined by semicolons, and polycell holds the number of
    ''' lines each compound has in the soil file.
    ''' </summary>
    Dim outtime(), outs, polycell() As String
    Dim plotFound As Boolean = False
    ''' <summary>
    ''' Saved axis ranges, one set for groundwater mode and the s-prefixed set for soil mode, so
    ''' each mode keeps its own scale while CheckBox1 is ticked.
    ''' </summary>
    Dim xMin, xMax, yMin, yMax, sxMin, sxMax, syMin, syMax As Double
    Public Sub New(ByVal p As ProjectOrg, ByVal midi As MIDImainAPP)
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call

        projOrg = p
        pForm = midi
    End Sub
    Private Sub VleachOutputGraph_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dat = XmlSchemaVleachOutput11.Copy
        DataIDX = 1
        setOptions()
        ' setOptions must run first, because thRoutine depends on the plotFound, polycell and list
        ' contents it fills.
        thRoutine()
        Try
            ' This throws when no compound was flagged and the list is empty; the error is
            ' ignored.
            LbSOILIMP.SelectedIndex = 0
        Catch
        End Try
        stFlag = True
        Chart1.Chart3D = False
        Chart1.Printer.ForceColors = True
        Chart1.MenuBarObj.RemoveAt(4, 1)
        Chart1.ToolBarObj.RemoveAt(15, 1)
        Chart1.ToolBarObj.RemoveAt(0, 1)
    End Sub
    ''' <summary>
    ''' The soil file lists compounds one after another in list order, with polycell(i) lines each.
    ''' Example: polycell {10, 12, 8} with the third compound selected skips 22 lines and then reads
    ''' 8.
    ''' </summary>
    Sub SoilLoad(ByVal sr As StreamReader)
        Dim temp(1) As Object
        Dim tlin, Header() As String
        Dim iter As Integer
        Dim no As Double = 0
        'store in depth vs. conc. skipping Total Conc.
        For iter = 0 To LbSOILIMP.SelectedIndex - 1
            no += polycell(iter)
        Next
        For iter = 1 To no 'skript the other times
            sr.ReadLine()
        Next
        For iter = 1 To polycell(LbSOILIMP.SelectedIndex) 'TimeSteps n - PolyMembers m
            ' In soil mode getstring moves the line's last field to the front, so Header(0) is the
            ' file's last field and the row's second value is the file's first field.
            tlin = getstring(sr.ReadLine)
            Header = Trim(tlin).Split(" ")
            temp(0) = Header(0)
            'finds total mass output the uncleared string held by getstring()
            temp(1) = Header(Header.Length - 1)
            XmlSchemaVleachOutput11.Tables(0).Rows.Add(temp)
        Next
    End Sub
    Public Sub LoadOuput()
        Dim Header() As String
        Dim temp(1) As Object
        Dim fs As FileStream
        Dim sr As StreamReader
        Try
            Dim tlin, newTime As String
            ' filename is overwritten with the full path here, so setFile must reset it before
            ' each call.
            filename = projOrg.actFlderPath & "\" & filename & ".dat"
            fs = New FileStream(filename, FileMode.Open, FileAccess.Read)
            sr = New StreamReader(fs)
            If RadioButton2.Checked Then
                SoilLoad(sr)
                sr.Close()
                fs.Close()
                Exit Sub
            End If
            Dim k, test As Integer

            'read first set
            tlin = getstring(sr.ReadLine)
            Header = Trim(tlin).Split(" ")
            newTime = Header(0)
            'get file time
            temp(0) = Header(0)
            'finds total mass output the uncleared string held by getstring()
            temp(1) = Header(Header.Length - 1)
            XmlSchemaVleachOutput11.Tables(0).Rows.Add(temp)
            tlin = getstring(sr.ReadLine)
            ' A line whose first field equals the first time value marks the start of the next
            ' compound's block. That line stays in Header and temp for the second loop.
            Do Until tlin = Nothing
                Header = Trim(tlin).Split(" ")
                temp(0) = Header(0)
                'finds total mass output the uncleared string held by getstring()
                temp(1) = Header(Header.Length - 1)
                If Header(0) = newTime Then
                    Exit Do
                End If
                XmlSchemaVleachOutput11.Tables(0).Rows.Add(temp)
                tlin = getstring(sr.ReadLine)
            Loop
            ' test is the row being filled and k the column; each time the first time value
            ' returns, k goes up and test goes back to row 0. Example: lines "0 1.0", "5 2.0", "0
            ' 3.0", "5 4.0" give rows (0, 1.0, 3.0) and (5, 2.0, 4.0).
            test = 0
            k = 1
            Do Until tlin = Nothing
                If Header(0) = newTime Then
                    k = k + 1
                    test = 0
                End If
                'add column 
                Dim myRow As XMLSchemaVleachOutput1.VleachOutRow
                ' If a later block has more lines than the first, this row lookup throws, and the
                ' Catch reports it as a data error.
                myRow = CType(XmlSchemaVleachOutput11.Tables(0).Rows(test), XMLSchemaVleachOutput1.VleachOutRow)
                myRow(k) = temp(1)
                tlin = getstring(sr.ReadLine)
                ' At end of file tlin is Nothing, which Trim turns into an empty string, so the
                ' split still succeeds and the loop then ends.
                Header = Trim(tlin).Split(" ")
                temp(1) = Header(Header.Length - 1)
                test = test + 1
            Loop
        Catch ex As Exception
            MsgBox("Please Check Model Output for Errors.", , "VLEACH DATA ERROR")
            Exit Sub
        Finally
            If Not sr Is Nothing Then sr.Close()
            If Not fs Is Nothing Then fs.Close()
        End Try
    End Sub
    'Return the correct string read in the line parsed based upon the option selected
    Public Function getstring(ByVal sr As String) As String
        Dim temp() As String
        Dim x As String
        If RadioButton1.Checked = True Then
            x = sr
        Else
            temp = Trim(sr).Split(" ")
            x = temp(temp.Length - 1) & " " & temp(0)
            ' A Nothing or empty line joins to a single space, which is turned back into Nothing
            ' so that the callers' end-of-file tests still stop. Example: "2.0 5 0.001" becomes
            ' "0.001 2.0".
            If x = " " Then x = Nothing
        End If
        Return x
    End Function
    'Set the chart axis description and title based on the output
    Public Sub setChartAxis()
        If RadioButton1.Checked = True Then
            Chart1.AxisX.Title.Text = "Time (Years)"
            Chart1.AxisY.Title.Text = "Mass Flux to Groundwater (g/yr)"
            Chart1.AxisX.Title.Font = Chart1.Titles(0).Font
            Chart1.AxisY.Title.Font = Chart1.Titles(0).Font
            Chart1.AxisX.Gridlines = True
            Chart1.AxisY.Gridlines = True
            Chart1.Titles(0).Text = "Groundwater Impact"

            ' Column 1 is renamed to the first compound, and one Double column is added for each
            ' remaining list item, the last of which is Total.
            XmlSchemaVleachOutput11.Tables(0).Columns(0).ColumnName = "Time"
            XmlSchemaVleachOutput11.Tables(0).Columns(1).ColumnName = ClbGWIMP.Items(0)

            For iter As Integer = 1 To ClbGWIMP.Items.Count - 1
                XmlSchemaVleachOutput11.Tables(0).Columns.Add(ClbGWIMP.Items(iter), GetType(System.Double))
            Next
            Dim myColumn As DataColumn
            Dim totstr As String
            ' Builds a sum of the compound columns for the Total column, so the DataTable computes
            ' it. Example: columns Time, A, B, Total give "A + B + ", which is cut at the last
            ' plus to "A + B ".
            For Each myColumn In XmlSchemaVleachOutput11.Tables(0).Columns
                If myColumn.ColumnName <> "Time" And myColumn.ColumnName <> "Total" Then
                    totstr &= myColumn.ColumnName & " + "
                End If
            Next
            totstr = totstr.Substring(0, totstr.LastIndexOf("+"))

            XmlSchemaVleachOutput11.Tables(0).Columns(XmlSchemaVleachOutput11.Tables(0).Columns.Count - 1).Expression = totstr

            Chart1.Titles(1).Text = Nothing

        ElseIf RadioButton2.Checked = True Then
            Chart1.AxisX.Title.Text = "Concentration in Soil (g/g)"
            Chart1.AxisY.Title.Text = "Depth (Feet)"
            Chart1.AxisX.Title.Font = Chart1.Titles(0).Font
            Chart1.AxisY.Title.Font = Chart1.Titles(0).Font
            Chart1.AxisX.Gridlines = True
            Chart1.AxisY.Gridlines = True
            Chart1.Titles(0).Text = "Soil Concentration Profile"
            If Not LbSOILIMP.SelectedItem = "Total" Then
                Chart1.Titles(1).Text = LbSOILIMP.SelectedItem & ", Time = " & outtime(LbSOILIMP.SelectedIndex) & " Years"
            Else
                Chart1.Titles(1).Text = "Total, Time(s) = " & outs & " Years"
            End If
            Chart1.Titles(1).Font = Chart1.Titles(0).Font
            ' Only columns 0 and 1 are renamed; no columns are added in this mode.
            XmlSchemaVleachOutput11.Tables(0).Columns(0).ColumnName = "Depth"
            XmlSchemaVleachOutput11.Tables(0).Columns(1).ColumnName = LbSOILIMP.SelectedItem
        End If
    End Sub
    Public Sub setFile()
        If RadioButton1.Checked = True Then
            filename = projOrg.actName & "_GWIMP"
        ElseIf RadioButton2.Checked = True Then
            filename = projOrg.actName & "_SOILIMP"
        End If
    End Sub
    ''' <summary>
    ''' Reads lines of the form name;flag;time;count, and only lines flagged Y add the compound to
    ''' both lists. Example: two flagged lines with times 10 and 20 give outs "10;20" and outtime
    ''' {"10", "20", ""}.
    ''' </summary>
    Private Sub setOptions()
        Dim tlin, pup, puc As String
        Dim newPolySet() As String
        Dim fs As FileStream
        Dim sr As StreamReader
        Try
            fs = New FileStream(projOrg.actFlderPath & "\GraphOutVariable.var", FileMode.Open, FileAccess.Read)
            sr = New StreamReader(fs)
            ClbGWIMP.Items.Clear()
            LbSOILIMP.Items.Clear()
            tlin = sr.ReadLine
            Do Until tlin = Nothing
                newPolySet = tlin.Split(";")
                ' A line with fewer than two fields throws here, and reading stops at that point
                ' while the compounds already added are kept.
                If Trim(newPolySet(1)) = "Y" Then
                    ClbGWIMP.Items.Add(newPolySet(0), True)
                    LbSOILIMP.Items.Add(newPolySet(0))
                    'times as string
                    pup += newPolySet(2) & ";"
                    'polygon cell counts as string
                    puc += newPolySet(3) & ";"
                    plotFound = True
                End If
                tlin = sr.ReadLine
            Loop
            If plotFound = True Then
                ' Total goes only into the groundwater list, as its last item; setChartAxis relies
                ' on this for the summed column.
                ClbGWIMP.Items.Add("Total", True)
            End If
        Catch
        End Try
        ' If no compound was flagged, pup is Nothing and this throws; the error is ignored and
        ' plotFound stays False.
        Try
            'y=outtime as array of time steps
            outtime = pup.Split(";")
            'outputs Y groundwater display total time , Y so displayTotalTimes ,total time
            outs = pup.Remove(pup.LastIndexOf(";"), 1)
            puc = puc.Remove(puc.LastIndexOf(";"), 1)
            'display total time steps
            'yy=polycnt as array of members in poly for each time
            polycell = puc.Split(";")
        Catch ex As Exception
        End Try
        If Not sr Is Nothing Then sr.Close()
        If Not fs Is Nothing Then fs.Close()
    End Sub
    'clear all data for this time stem
    Public Sub clearData()
        XmlSchemaVleachOutput11 = dat.Copy
        Chart1.ClearData(ClearDataFlag.Columns)
        Chart1.ClearData(ClearDataFlag.SeriesLabels)
        Chart1.ClearData(ClearDataFlag.Data)
        Chart1.ClearData(ClearDataFlag.UserLegend)
    End Sub
    Public Sub thRoutine()
        Try
            ' The current axis ranges are saved into the set for the checked mode before the chart
            ' is cleared, so they can be put back at the end.
            If RadioButton1.Checked = True Then
                xMin = Chart1.AxisX.Min
                xMax = Chart1.AxisX.Max
                yMin = Chart1.AxisY.Min
                yMax = Chart1.AxisY.Max
            Else
                sxMin = Chart1.AxisX.Min
                sxMax = Chart1.AxisX.Max
                syMin = Chart1.AxisY.Min
                syMax = Chart1.AxisY.Max
            End If
            clearData()

            ' plotFound stays False unless setOptions found a compound flagged Y; the chart is then
            ' left empty.
            If plotFound = False Then Exit Sub

            ' setFile names the file that LoadOuput opens, and setChartAxis must add the compound
            ' columns before LoadOuput writes into them.
            setFile()
            setChartAxis()
            LoadOuput()
            If RadioButton1.Checked = True Then
                Chart1.DataType(0) = DataType.X
                ' Column 0 is the x value, and every compound column plus Total is a y series.
                For iter As Integer = 1 To ClbGWIMP.Items.Count
                    Chart1.DataType(iter) = DataType.YData
                Next
                Chart1.DataSource = XmlSchemaVleachOutput11.Tables(0)
                DataGrid1.DataSource = XmlSchemaVleachOutput11.Tables(0)
            Else
                Chart1.DataType(0) = DataType.YData
                ' Depth goes on the y axis and the concentration column on the x axis. Because
                ' only columns 0 and 1 exist in this mode, column 1 is always the one set to X
                ' when DataIDX matches.
                For iter As Integer = 1 To ClbGWIMP.Items.Count
                    If iter = DataIDX Then
                        Chart1.DataType(1) = DataType.X
                    Else
                        Chart1.DataType(iter) = DataType.Ignore
                    End If
                Next
                Chart1.DataSource = XmlSchemaVleachOutput11.Tables(0)
                DataGrid1.DataSource = XmlSchemaVleachOutput11.Tables(0)
                Chart1.Series(0).Legend = LbSOILIMP.SelectedItem
            End If
            With Chart1
                .ToolBar = True
            End With
            If CheckBox1.Checked = True Then
                If RadioButton1.Checked = True Then
                    Chart1.AxisX.Min = xMin
                    Chart1.AxisX.Max = xMax
                    Chart1.AxisY.Min = yMin
                    Chart1.AxisY.Max = yMax
                Else
                    Chart1.AxisX.Min = sxMin
                    Chart1.AxisX.Max = sxMax
                    Chart1.AxisY.Min = syMin
                    Chart1.AxisY.Max = syMax
                End If
            End If
        Catch
            MsgBox("Please check Model Output files for Errors", , " Not A Number Error")
        End Try
    End Sub
    ''' <summary>
    ''' This fires on every mode switch. CheckBox1 is cleared first so the old mode's scale is not
    ''' reapplied, and the two lists swap visibility.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If stFlag = True Then
            CheckBox1.Checked = False
            thRoutine()
            ClbGWIMP.Visible = Not ClbGWIMP.Visible
            LbSOILIMP.Visible = Not LbSOILIMP.Visible

        End If
    End Sub
    ''' <summary>
    ''' ItemCheck fires before the new state is applied, so negating the selected item's current
    ''' state gives its new visibility.
    ''' </summary>
    Private Sub ClbGWIMP_ItemCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles ClbGWIMP.ItemCheck
        If stFlag = True Then
            Chart1.Series(ClbGWIMP.SelectedIndex).Visible = Not CBool(ClbGWIMP.GetItemCheckState(ClbGWIMP.SelectedIndex))
            thRoutine()
        End If
    End Sub
    Private Sub LbSOILIMP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LbSOILIMP.SelectedIndexChanged
        If RadioButton2.Checked = True Then
            ' The +1 skips column 0, which matches thRoutine's one-based use of DataIDX.
            DataIDX = LbSOILIMP.SelectedIndex + 1
            thRoutine()
        End If
    End Sub
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Unticking returns both axes to automatic scaling; while the box is ticked, thRoutine
        ' restores the saved ranges on each refresh.
        If CheckBox1.Checked = False Then
            Chart1.AxisX.ResetScale()
            Chart1.AxisY.ResetScale()
        End If

    End Sub
End Class
