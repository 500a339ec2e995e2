Option Explicit On 
Imports SoftwareFX.ChartFX


''' <summary>
''' Form that charts one REMChlor output set (concentration, cancer risk or mass discharge)
''' against distance X for the time, Y and Z picked in the side lists.
''' </summary>
Public Class RamChlorOuput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' arr needs at least four entries, because setChartAxis names the first four series from
    ''' it and adds "Total" as the fifth.
    ''' </summary>
    Public Sub New(ByVal p As ProjectOrg, ByVal arr As String())
        MyBase.New()
        projorg = p
        arrName = arr
        InitializeComponent()
    End Sub

    Public projorg As ProjectOrg
    Public Ytab As TabPage
    Public Ztab As TabPage
    Public fileName As String
    Public flagFirst As Boolean = True
    Public Firstflag As Boolean = True
    Public arrName As String()
    Private Sub RamChlorOuput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fileName = "REMChlor"
        Chart1.MenuBar = True
        Chart1.Printer.ForceColors = True

        ' These angles replace the designer values of 10 and 20.
        Chart1.AngleX = 11
        Chart1.AngleY = 11
        Chart1.MenuBarObj.RemoveAt(4, 1)
        Chart1.ToolBarObj.RemoveAt(15, 1)
        Chart1.ToolBarObj.RemoveAt(0, 1)


        Chart1.Gallery = CType(1, Gallery)
        ' The list selections made at the end of LoadTime draw the first chart.
        Call LoadTime()
    End Sub

    Public Sub setChartAxis()
        If (RadioButton1.Checked = True) Then

            Chart1.AxisX.Title.Text = "Distance X (Meters)"

            Chart1.AxisY.Title.Text = "Concentration (µg/L)"
            Chart1.AxisX.Gridlines = True
            Chart1.AxisY.Gridlines = True

            Chart1.Titles(0).Text = "Concentration  vs. Distance at Time =" & CStr(ListBox1.SelectedItem) & " Years"
            Label2.Text = "Concentration  vs. Distance at Time =" & CStr(ListBox1.SelectedItem) & " Years"
        ElseIf (RadioButton2.Checked = True) Then

            Chart1.AxisX.Title.Text = "Distance X (Meters)"
            Chart1.AxisY.Title.Text = "Cancer Risk Factor"
            Chart1.AxisX.Gridlines = True
            Chart1.AxisY.Gridlines = True
            Chart1.Titles(0).Text = "Risk Factor  vs. Distance at Time =" & CStr(ListBox1.SelectedItem) & " Years"
            Label2.Text = "Risk Factor  vs. Distance at Time =" & CStr(ListBox1.SelectedItem) & " Years"
        Else
            Chart1.AxisX.Title.Text = "Distance X (Meters)"

            Chart1.AxisY.Title.Text = "Mass Discharge (Kg/d)"
            Chart1.AxisX.Gridlines = True
            Chart1.AxisY.Gridlines = True
            Chart1.Titles(0).Text = "Mass Discharge  vs. Distance at Time =" & CStr(ListBox1.SelectedItem) & " Years"
            Label2.Text = "Mass Discharge  vs. Distance at Time =" & CStr(ListBox1.SelectedItem) & " Years"
        End If


        ' Adds the five series entries only once; CheckedListBox1_ItemCheck only acts when the
        ' list holds exactly five.
        If (CheckedListBox1.Items.Count < 5) Then

            CheckedListBox1.Items.Add(arrName(0), True)
            CheckedListBox1.Items.Add(arrName(1), True)
            CheckedListBox1.Items.Add(arrName(2), True)
            CheckedListBox1.Items.Add(arrName(3), True)
            CheckedListBox1.Items.Add("Total", True)
        End If
    End Sub


    Public Sub thRoutine()
        Try
            Call setFile()
            Call setChartAxis()
            Call LoadOuput()

            ' Mass discharge sets seven DataType entries and the other sets nine. Entries 0
            ' and 1 match in both; entries 2 and 3 differ.
            If (RadioButton3.Checked = True) Then
                Me.Chart1.DataType(0) = DataType.Ignore
                Chart1.DataType(1) = DataType.X

                Chart1.DataType(2) = DataType.YData
                Chart1.DataType(3) = DataType.YData
                Chart1.DataType(4) = DataType.YData
                Chart1.DataType(5) = DataType.YData
                Chart1.DataType(6) = DataType.YData
            Else
                Chart1.DataType(0) = DataType.Ignore
                Chart1.DataType(1) = DataType.X

                Chart1.DataType(2) = DataType.Ignore
                Chart1.DataType(3) = DataType.Ignore
                Chart1.DataType(4) = DataType.YData
                Chart1.DataType(5) = DataType.YData
                Chart1.DataType(6) = DataType.YData

                Chart1.DataType(7) = DataType.YData
                Chart1.DataType(8) = DataType.YData
            End If


            With Chart1
                .ToolBar = True
            End With

        Catch
            ' Any exception from the three calls above ends up here, not only a bad number.
            MsgBox("Please check Model Output files for Errors", , " Not A Number Error")

        End Try
    End Sub

    ''' <summary>
    ''' Fills the time, X, Y and Z lists from variables.var, whose lines read "tag,value" with
    ''' tag T, X, Y or Z. Lines with other tags are skipped.
    ''' </summary>
    Public Sub LoadTime()

        Me.ListBox1.Items.Clear()
        Me.ListBox2.Items.Clear()
        Me.ListBox3.Items.Clear()
        Me.ListBox4.Items.Clear()

        Dim splitOut() As String
        Dim strm As System.IO.Stream
        Dim rd As System.IO.StreamReader

        Dim myString As String
        Dim jj As Integer
        Dim vl As String
        Try


            fileName = projorg.actFlderPath + "variables.var"
            strm = New System.IO.FileStream(fileName, IO.FileMode.Open, IO.FileAccess.Read)
            rd = New System.IO.StreamReader(strm)
            myString = rd.ReadLine


            ' Stops at end of file or at the first empty line.
            Do While (myString <> Nothing Or Trim(myString) <> "")
                splitOut = myString.Split(",")
                ' A NaN value hides the chart and the side panels, and leaves the lists partly
                ' filled.
                If (Trim(splitOut(1)) = "NaN") Then
                    MsgBox("Please Check Input Parameters - Run Model to Fix Output File Errors", , "Not A Number - Error")
                    Me.Chart1.Visible = False
                    Me.TabControl1.Visible = False
                    Me.TabControl2.Visible = False
                    Me.Panel3.Visible = False
                    Me.Splitter1.Visible = False
                    Me.Splitter2.Visible = False
                    rd.Close()
                    strm.Close()

                    Exit Sub
                End If
                Select Case (splitOut(0))

                    Case "T"
                        Me.ListBox1.Items.Add(splitOut(1))
                    Case "X"
                        Me.ListBox4.Items.Add(splitOut(1))
                    Case "Y"
                        Me.ListBox2.Items.Add(splitOut(1))
                    Case "Z"
                        Me.ListBox3.Items.Add(splitOut(1))

                End Select
                myString = rd.ReadLine
            Loop

            rd.Close()
            strm.Close()

            ' Setting these to True keeps the ListBox1 and ListBox2 selections below from
            ' redrawing. ListBox3 has no such flag, so the selection at the end draws the
            ' chart once.
            list1 = True
            list2 = True

            Me.Chart1.Visible = True
            Me.TabControl1.Visible = True
            Me.TabControl2.Visible = True
            Me.Panel3.Visible = True
            Me.Splitter1.Visible = True
            Me.Splitter2.Visible = True
            Me.ListBox1.SelectedIndex = 0
            ' Picks the first Y value that is zero or more. If there is none, ListBox2 stays
            ' unselected. A value that is not numeric makes CDbl throw into the Catch below.
            For jj = 0 To ListBox2.Items.Count - 1
                vl = CStr(Me.ListBox2.Items.Item(jj))
                If (CDbl(vl) >= 0) Then
                    Me.ListBox2.SelectedIndex = jj
                    Exit For
                End If
            Next
            Me.ListBox3.SelectedIndex = 0
        Catch E As Exception
            ' rd and strm are still Nothing if the open failed, so closing them may throw.
            Try
                rd.Close()
                strm.Close()
            Catch

            End Try
            MsgBox("Time Variable Error - " + E.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Scans fileName.csv for the rows of the selected time. Column 0 holds the time, column 2
    ''' Y and column 3 Z.
    ''' </summary>
    Public Sub LoadOuput()
        Dim splitOut() As String
        Dim strm As System.IO.Stream
        Dim rd As System.IO.StreamReader
        Dim myString As String
        Dim p As Object
        Dim found As Boolean
        Try
            ' fileName is replaced by the full path here, so setFile must reset it to a bare
            ' name before the next call.
            fileName = projorg.actFlderPath + fileName + ".csv"
            strm = New System.IO.FileStream(fileName, IO.FileMode.Open, IO.FileAccess.Read)
            rd = New System.IO.StreamReader(strm)
            myString = rd.ReadLine
            If (RadioButton3.Checked <> True) Then
                If (RadioButton1.Checked = True) Then

                    ' Skips every row of the earlier time steps. For example, 2 Z, 3 Y and 10
                    ' X positions with time index 4 skip 2*3*10*4 = 240 lines.
                    For p = 0 To (ListBox3.Items.Count * ListBox2.Items.Count * ListBox4.Items.Count * ListBox1.SelectedIndex) - 1
                        rd.ReadLine()

                    Next
                    myString = rd.ReadLine
                Else
                    ' The risk set drops the first line; the discharge set scans from the
                    ' first line.
                    myString = rd.ReadLine
                End If
            End If
            found = False
            Dim tbl As New DataTable
            For Each p In (If(RadioButton3.Checked, "Time,X,", "Time,X,Y,Z,") & String.Join(",", arrName, 0, 4) & ",Total").Split(",")
                tbl.Columns.Add(p, GetType(Double))
            Next
            ' Rows of one time must be contiguous: after the first match, the first row with
            ' another time ends the scan.
            Do While (myString <> Nothing Or Trim(myString) <> "")
                splitOut = myString.Split(",")
                If (Trim(splitOut(0)) = Trim(CStr(ListBox1.SelectedItem))) Then

                    If (RadioButton3.Checked <> True) Then
                        If (RadioButton1.Checked = True) Then

                            If ((CDbl(splitOut(2)) = CDbl(ListBox2.SelectedItem)) And (CDbl(splitOut(3)) = CDbl(Me.ListBox3.SelectedItem))) Then
                                tbl.Rows.Add(splitOut)

                            End If
                        Else
                            If ((CDbl(splitOut(2)) = CDbl(Me.ListBox2.SelectedItem)) And (CDbl(splitOut(3)) = 0)) Then
                                tbl.Rows.Add(splitOut)
                            End If
                        End If
                    Else
                        tbl.Rows.Add(splitOut)
                    End If
                    found = True


                Else
                    ' This exits once any matching row has been seen.
                    If (found = True) Then
                        Exit Do
                    End If
                End If
                myString = rd.ReadLine
            Loop
            Chart1.DataSource = tbl
            DataGrid4.DataSource = tbl

            rd.Close()
            strm.Close()
        Catch E As Exception
            If Not rd Is Nothing Then rd.Close()
            If Not strm Is Nothing Then strm.Close()
            MsgBox("load ouput" + E.Message)
        End Try


    End Sub



    ''' <summary>
    ''' Picks the output file name from the selected data set. The first call only clears
    ''' flagFirst and leaves fileName as it is.
    ''' </summary>
    Public Sub setFile()
        If (flagFirst = True) Then
            flagFirst = False
            Exit Sub
        Else
            If (RadioButton1.Checked = True) Then
                fileName = "REMChlor"
            ElseIf (RadioButton2.Checked = True) Then
                fileName = "Risk"
            Else
                fileName = "Discharge"
            End If
        End If
    End Sub
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        ' CheckedChanged also fires on the button losing its check; only the newly checked one
        ' redraws.
        If (RadioButton2.Checked = True) Then
            Call setFile()

            Try
                ' Setting SelectedIndex to its current value raises no event, so the chart is
                ' redrawn directly. Otherwise the ListBox1 handler redraws it.
                If (Me.ListBox1.SelectedIndex = 0) Then
                    Call thRoutine()
                Else
                    Me.ListBox1.SelectedIndex = 0
                End If

            Catch

            End Try
        End If
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        If (RadioButton3.Checked = True) Then
            Call setFile()
            Try
                If (Me.ListBox1.SelectedIndex = 0) Then
                    Call thRoutine()
                Else
                    Me.ListBox1.SelectedIndex = 0
                End If

            Catch

            End Try
        End If
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If (RadioButton1.Checked = True) Then
            Call setFile()
            Try
                If (Me.ListBox1.SelectedIndex = 0) Then
                    Call thRoutine()
                Else
                    Me.ListBox1.SelectedIndex = 0
                End If

            Catch

            End Try
        End If
    End Sub
    Public list1 As Boolean = True
    Public list2 As Boolean = True
    ''' <summary>
    ''' list1 swallows the first change after LoadTime; every later time change redraws.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        If (list1 = False) Then
            Call thRoutine()
        End If
        list1 = False
    End Sub

    Private Sub ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox2.SelectedIndexChanged
        If (list2 = False) Then
            Call thRoutine()

        End If
        list2 = False
    End Sub


    ''' <summary>
    ''' No flag here, so every Z change redraws, including the one LoadTime makes.
    ''' </summary>
    Private Sub ListBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox3.SelectedIndexChanged
        Call thRoutine()
    End Sub

    ''' <summary>
    ''' ItemCheck fires before the new state applies, so Unchecked here means the item is about
    ''' to become checked and its series is shown.
    ''' </summary>
    Private Sub CheckedListBox1_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles CheckedListBox1.ItemCheck
        If (CheckedListBox1.Items.Count <> 5) Then


        Else
            ' The first event once the list holds five items is ignored.
            If (Firstflag = True) Then
                Firstflag = False


            Else
                ' Uses SelectedIndex rather than e.Index, which depends on CheckOnClick making
                ' the clicked item the selected one.
                Select Case Me.CheckedListBox1.SelectedIndex
                    Case 0
                        If (CheckedListBox1.GetItemCheckState(0) = CheckState.Unchecked) Then
                            Chart1.Series(0).Visible = True
                        Else
                            Chart1.Series(0).Visible = False

                        End If

                    Case 1
                        If (CheckedListBox1.GetItemCheckState(1) = CheckState.Unchecked) Then
                            Chart1.Series(1).Visible = True
                        Else
                            Chart1.Series(1).Visible = False

                        End If

                    Case 2
                        If (CheckedListBox1.GetItemCheckState(2) = CheckState.Unchecked) Then
                            Chart1.Series(2).Visible = True
                        Else
                            Chart1.Series(2).Visible = False

                        End If
                    Case 3
                        If (CheckedListBox1.GetItemCheckState(3) = CheckState.Unchecked) Then
                            Chart1.Series(3).Visible = True
                        Else
                            Chart1.Series(3).Visible = False

                        End If
                    Case 4
                        If (CheckedListBox1.GetItemCheckState(4) = CheckState.Unchecked) Then
                            Chart1.Series(4).Visible = True
                        Else
                            Chart1.Series(4).Visible = False

                        End If
                End Select
            End If

        End If
    End Sub
End Class
