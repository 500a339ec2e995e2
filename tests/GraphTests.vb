''' <summary>
''' Opens the sample project, clicks MenuItem19 with its dialog answered OK, then opens the output
''' graph and checks its grid against Sample_GWIMP.dat. The file holds one block of lines per
''' plotted polygon, Spill's and then Landfill's, so the table has half as many rows as the file has
''' lines. Line i gives Spill, line i plus the row count gives Landfill, and Total is their sum. The
''' test also checks that unchecking a polygon hides its series, and that Freeze Scale keeps a Y
''' maximum of 500 through thRoutine while clearing it restores the largest Total. Finally, a soil
''' profile has 12 depths, with concentration on the X axis.
''' </summary>
Public Class GraphTests

    ''' <summary>Job 11: the graph shows each plotted polygon's flux and their Total, and each soil profile.</summary>
    <Fact>
    Public Sub GraphShowsFluxPerPolygonTotalAndSoilProfiles()
        Dim main As MIDImainAPP = RunTests.OpenSample()
        Answering(Sub() main.MenuItem19.PerformClick(), Reply(DialogResult.OK))
        Dim graph As New VleachOutputGraph(main.projOrg, main)
        graph.MdiParent = main
        graph.Show()
        Pump()
        Dim table As DataTable = CType(graph.DataGrid1.DataSource, DataTable)
        Assert.Same(table, graph.Chart1.DataSource)
        Assert.Equal({"Time", "Spill", "Landfill", "Total"}, From c As DataColumn In table.Columns Select c.ColumnName)
        Dim lines() As String = File.ReadAllLines(RunTests.SampleFile("Sample_GWIMP.dat"))
        Assert.Equal(lines.Length \ 2, table.Rows.Count)
        For i As Integer = 0 To table.Rows.Count - 1
            Dim row As DataRow = table.Rows(i)
            Assert.Equal(CDbl(lines(i).Split(" "c)(1)), CDbl(row("Spill")))
            Assert.Equal(CDbl(lines(i + table.Rows.Count).Split(" "c)(1)), CDbl(row("Landfill")))
            Assert.Equal(CDbl(row("Spill")) + CDbl(row("Landfill")), CDbl(row("Total")), 6)
        Next

        ' Unchecking a polygon hides its line.
        graph.ClbGWIMP.SelectedIndex = 0
        graph.ClbGWIMP.SetItemChecked(0, False)
        Assert.False(graph.Chart1.Series(0).Visible)

        ' Freeze Scale keeps the axes when the view reloads.
        graph.CheckBox1.Checked = True
        graph.Chart1.AxisY.Max = 500
        graph.thRoutine()
        Assert.Equal(500, graph.Chart1.AxisY.Max)
        graph.CheckBox1.Checked = False
        Assert.Equal(CDbl(table.Compute("Max(Total)", "")), graph.Chart1.AxisY.Max, 6)

        graph.RadioButton2.Checked = True
        graph.LbSOILIMP.SelectedIndex = 1
        Dim soil As DataTable = CType(graph.DataGrid1.DataSource, DataTable)
        Assert.Equal({"Depth", "Landfill"}, From c As DataColumn In soil.Columns Select c.ColumnName)
        Assert.Equal(12, soil.Rows.Count)
        Assert.Equal("Landfill, Time = 15 Years", graph.Chart1.Titles(1).Text)
        ' The profile's X axis is the concentration.
        Assert.Equal(CDbl(soil.Compute("Max(Landfill)", "")), graph.Chart1.AxisX.Max, 6)
        Finish(main)
    End Sub
End Class
