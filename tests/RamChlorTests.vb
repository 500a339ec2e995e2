''' <summary>
''' The tests build a temp folder holding the CSV files and variables.var that the output form
''' reads. They open the form on that folder and check which rows the chart's DataTable holds for
''' the chosen list entries and radio buttons. Column a of every generated row encodes its t, z, y
''' and x, so the row's origin can be checked from its value.
''' </summary>
Public Class RamChlorTests

    ''' <summary>
    ''' REMChlor.csv and Risk.csv get the same 24 rows: 2 times × 2 z × 2 y × 3 x, with x varying
    ''' fastest. Column a is t*1000+z*100+y*10+x; for t=2, z=3, y=5, x=20 that gives
    ''' 2000+300+50+20=2370.
    ''' </summary>
    Shared Function Folder(ByVal variables As String) As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "remchlor" & Guid.NewGuid().ToString("N")) & "/"
        Directory.CreateDirectory(dir)
        File.WriteAllText(dir & "variables.var", variables)
        Dim rows As New Text.StringBuilder("time,x,y,z,a,b,c,d,total" & vbLf)
        For Each t As Integer In {1, 2}
            For Each z As Integer In {0, 3}
                For Each y As Integer In {0, 5}
                    For Each x As Integer In {0, 10, 20}
                        rows.AppendFormat("{0},{1},{2},{3},{4},1,2,3,4" & vbLf, t, x, y, z, t * 1000 + z * 100 + y * 10 + x)
                    Next
                Next
            Next
        Next
        File.WriteAllText(dir & "REMChlor.csv", rows.ToString())
        File.WriteAllText(dir & "Risk.csv", rows.ToString())
        ' Discharge.csv has no header and three rows; the third fields are 7, 8 and 9, and the
        ' first fields are 1, 1 and 2.
        File.WriteAllText(dir & "Discharge.csv", "1,0,7,1,1,1,1" & vbLf & "1,10,8,1,1,1,1" & vbLf & "2,0,9,1,1,1,1" & vbLf)
        Return dir
    End Function

    ''' <summary>
    ''' Only actFlderPath is set on the new ProjectOrg, so the form reads from dir. Show runs the
    ''' form's load step, where any message box opens.
    ''' </summary>
    Shared Function Shown(ByVal dir As String) As RamChlorOuput
        Dim p As New ProjectOrg(New TreeView, New XMLSchemaProj1)
        p.actFlderPath = dir
        Dim form As New RamChlorOuput(p, {"PCE", "TCE", "DCE", "VC"})
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' The column index is zero-based, so with the generated header column 4 is a.
    ''' </summary>
    Shared Function FirstValues(ByVal form As RamChlorOuput, ByVal column As Integer) As Double()
        Return (From r As DataRow In CType(form.Chart1.DataSource, DataTable).Rows Select CDbl(r(column))).ToArray()
    End Function

    ''' <summary>Job 17: the chart holds the rows of the chosen time, Y and Z, for each data set.</summary>
    <Fact>
    Public Sub ChartHoldsTheRowsOfTheChosenSet()
        Dim form As RamChlorOuput = Shown(Folder("T,1" & vbLf & "T,2" & vbLf & "X,0" & vbLf & "X,10" & vbLf & "X,20" & vbLf & "Y,0" & vbLf & "Y,5" & vbLf & "Z,0" & vbLf & "Z,3" & vbLf))
        ' With the first entries chosen (t=1, z=0, y=0), the rows are 1000, 1010 and 1020 across
        ' x.
        Assert.Equal({1000, 1010, 1020}, FirstValues(form, 4))
        Assert.Equal(9, CType(form.Chart1.DataSource, DataTable).Columns.Count)
        form.ListBox1.SelectedIndex = 1
        form.ListBox2.SelectedIndex = 1
        form.ListBox3.SelectedIndex = 1
        ' With the second entry of each list chosen, the rows are those of t=2, z=3, y=5: 2350
        ' plus x.
        Assert.Equal({2350, 2360, 2370}, FirstValues(form, 4))
        form.RadioButton2.Checked = True
        form.ListBox2.SelectedIndex = 1
        ' After switching data sets, t and z are back at their first entries (t=1, z=0) and only Y
        ' is set to 5, giving 1050 plus x.
        Assert.Equal({1050, 1060, 1070}, FirstValues(form, 4))
        form.RadioButton3.Checked = True
        ' Discharge rows of the first time have 7 and 8 in column 2, and its seven fields make the
        ' seven columns.
        Assert.Equal({7, 8}, FirstValues(form, 2))
        Assert.Equal(7, CType(form.Chart1.DataSource, DataTable).Columns.Count)

        form.CheckedListBox1.SelectedIndex = 1
        form.CheckedListBox1.SetItemChecked(1, False)
        Assert.False(form.Chart1.Series(1).Visible)
        form.Dispose()
    End Sub

    ''' <summary>A NaN in variables.var shows its message and hides the chart.</summary>
    <Fact>
    Public Sub NotANumberShowsItsMessage()
        Dim form As RamChlorOuput = Nothing
        ' The NaN message box is modal and opens while the form is shown, so Shown runs inside
        ' Answering and the form is assigned from the lambda.
        Answering(Sub() form = Shown(Folder("T,1" & vbLf & "X,NaN" & vbLf)), Reply(DialogResult.OK))
        Assert.Equal({"Not A Number - Error"}, Captions)
        Assert.False(form.Chart1.Visible)
        form.Dispose()
    End Sub
End Class
