Public Class ExcelTests

    ''' <summary>Job 18: each line becomes a row of cells, as many as the first line has words.</summary>
    <Fact>
    Public Sub EachLineBecomesARowOfCells()
        Dim path As String = IO.Path.GetTempFileName()
        File.WriteAllText(path, "Time  Spill Total" & vbLf & "0.000   1.5 2.5" & vbLf & "1.000 1.4  2.3" & vbLf & "2.000 1.3" & vbLf & "3.000 1.2 2.1 9.9" & vbLf)
        Dim cells As New StringWriter
        Dim out As TextWriter = Console.Out
        Console.SetOut(cells)
        Try
            GUI_EXCEL.StartModule1.file = Nothing
            Answering(Sub() GUI_EXCEL.StartModule1.Main({path}))
        Finally
            Console.SetOut(out)
            TakeQuit()
        End Try
        Assert.Equal("1	1	Time|1	2	Spill|1	3	Total|2	1	0.000|2	2	1.5|2	3	2.5|3	1	1.000|3	2	1.4|3	3	2.3|4	1	2.000|4	2	1.3|4	3	|5	1	3.000|5	2	1.2|5	3	2.1|", cells.ToString().Replace(vbCrLf, "|").Replace(vbLf, "|"))
    End Sub

    ''' <summary>A file that can't be read gives the export's error message and no cells.</summary>
    <Fact>
    Public Sub AMissingFileGivesTheExportError()
        Dim cells As New StringWriter
        Dim out As TextWriter = Console.Out
        Console.SetOut(cells)
        Try
            GUI_EXCEL.StartModule1.file = Nothing
            Answering(Sub() GUI_EXCEL.StartModule1.Main({"/no/such/file.dat"}), Reply(DialogResult.OK))
        Finally
            Console.SetOut(out)
            TakeQuit()
        End Try
        Assert.Equal({"EXCEL Export Error"}, Captions)
        Assert.Equal("", cells.ToString())
    End Sub
End Class
