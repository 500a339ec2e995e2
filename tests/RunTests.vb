''' <summary>
''' The tests run the model from the GUI on the Sample project and check the files written into its
''' folder, the file list and the data read back. OpenSample selects Sample and opens it through
''' openSelectedNode, then pumps messages so the opened project is ready. HelpTests uses OpenSample
''' as well. RunInputTests makes a new project to run edge-case inputs.
''' </summary>
Public Class RunTests

    Shared Function OpenSample() As MIDImainAPP
        Dim main As MIDImainAPP = StartMain()
        main.mainTR.SelectedNode = main.mainTR.Nodes(0).Nodes(0)
        main.openSelectedNode()
        Pump()
        Return main
    End Function

    Shared Function SampleFile(ByVal name As String) As String
        Return Application.StartupPath & "\Projects\Sample\" & name
    End Function

    ''' <summary>Jobs 9 and 10: a run writes the model's outputs into the project and lists them.</summary>
    <Fact>
    Public Sub RunWritesTheOutputsIntoTheProjectAndListsThem()
        Dim main As MIDImainAPP = OpenSample()
        ' Earlier outputs are deleted first, so each file checked below comes from this run.
        For Each name As String In {"Sample.out", "Sample.prm", "Sample.prf", "Sample_GWIMP.dat", "Sample_SOILIMP.dat", "GraphOutVariable.var"}
            File.Delete(SampleFile(name))
        Next
        ' A run shows exactly one message box, captioned VLEACH, answered with OK.
        Answering(Sub() main.MenuItem19.PerformClick(), Reply(DialogResult.OK))
        Assert.Equal({"VLEACH"}, Captions)
        ' The list holds these six files in this order; GraphOutVariable.var is not among them.
        Assert.Equal({"Sample.inp", "Sample.out", "Sample.prf", "Sample.prm", "Sample_GWIMP.dat", "Sample_SOILIMP.dat"}, main.FileListBox1.Items.Cast(Of String)())
        ' GraphOutVariable.var has one line per polygon, in the tree's order.
        Assert.Equal({"Spill;Y;10;10", "Landfill;Y;15;12"}, File.ReadAllLines(SampleFile("GraphOutVariable.var")))
        Dim firstFlux As String = File.ReadAllLines(SampleFile("Sample_GWIMP.dat"))(0)
        ' The written .inp reads back, its polygon count line included.
        Dim imported As New Import
        ' Import reads the written .inp back, and PolyData must hold two rows for the two
        ' polygons.
        imported.importINPFile(SampleFile("Sample.inp"))
        Assert.Equal(2, imported.getDataset().Tables("PolyData").Rows.Count)

        main.mainTR.SelectedNode = main.mainTR.Nodes(0).Nodes(0)
        ' Choosing the file shows its text in outFileForm, which must contain the first line of
        ' the run's output.
        main.FileListBox1.SelectedItem = "Sample_GWIMP.dat"
        Assert.True(main.MenuItem25.Enabled)
        Assert.Contains(firstFlux, main.outFileForm.TextBox1.Text)

        ' A higher initial concentration gives a higher flux.
        main.vForm.XmlSchemaInit1.Tables("CellData").Rows(0)("Concentration") = 5000
        Answering(Sub() main.MenuItem19.PerformClick(), Reply(DialogResult.OK))
        Dim secondFlux As String = File.ReadAllLines(SampleFile("Sample_GWIMP.dat"))(0)
        Assert.Equal("0.000", secondFlux.Split(" "c)(0))
        ' The first field of the first line stays "0.000"; the second field is compared as a
        ' number against the first run's.
        Assert.True(CDbl(secondFlux.Split(" "c)(1)) > CDbl(firstFlux.Split(" "c)(1)))
        Finish(main)
    End Sub
End Class

''' <summary>
''' The run is checked on a newly made empty project, whose input the model takes once and refuses
''' after one value is changed.
''' </summary>
Public Class RunInputTests

    ''' <summary>
    ''' Before a run the graph asks for one; a polygon with no initial concentrations runs
    ''' (checkParameters gives it a zero row); an input the model refuses ends in the run's error
    ''' message and no output files.
    ''' </summary>
    <Fact>
    Public Sub PolygonWithoutConcentrationsRunsAndARefusedInputIsReported()
        Dim dir As String = ProjectTests.Folder("NoConc")
        Dim main As MIDImainAPP = StartMain()
        Answering(Sub() main.MenuItem3.PerformClick(), ProjectTests.Fill("NoConc", Nothing))
        Answering(Sub() EditTests.Click(main.vForm.LinkLabel1), Reply(DialogResult.OK))
        ' Selecting this node before any run shows one message captioned VleachGUI, and vleachout
        ' stays Nothing.
        Answering(Sub() main.actProjTREE.SelectedNode = main.actProjTREE.Nodes(0).Nodes(1).Nodes(1), Reply(DialogResult.OK))
        Assert.Equal({"VleachGUI"}, Captions)
        Assert.Null(main.vleachout)
        Answering(Sub() main.MenuItem19.PerformClick(), Reply(DialogResult.OK))
        Assert.Equal({"VLEACH"}, Captions)
        ' The exact line, spaces included, checks the fixed-width layout of the written .inp.
        Assert.Contains("   10   10         0", File.ReadAllLines(dir & "NoConc.inp"))
        Assert.Equal(11, File.ReadAllLines(dir & "NoConc_GWIMP.dat").Length)

        File.Delete(dir & "NoConc_GWIMP.dat")
        ' A zero VolumetricWaterCont on the first polygon makes the model refuse the input. Three
        ' dialogs follow, answered in the order the Captions check expects.
        main.vForm.XmlSchemaInit1.Tables("PolyData").Rows(0)("VolumetricWaterCont") = 0
        Answering(Sub() main.MenuItem19.PerformClick(), Reply(DialogResult.OK), Reply(DialogResult.OK), Reply(DialogResult.OK))
        Assert.Equal({"VLEACH", "VLEACH Error", "VleachGUI"}, Captions)
        ' The file was deleted before the run, so its absence shows the refused run wrote none.
        Assert.False(File.Exists(dir & "NoConc_GWIMP.dat"))
        Finish(main)
    End Sub
End Class
