''' <summary>
''' The tests check the main window as StartMain leaves it: the shipped list under the tree root,
''' and what selecting or double-clicking the Sample node fills in. Setting SelectedNode and
''' invoking the double-click stand in for the mouse, and Pump lets the queued work finish before
''' the form is read.
''' </summary>
Public Class MainWindowTests

    ''' <summary>Jobs 1 and 2: the first start lists Sample; choosing it shows its name and folder.</summary>
    <Fact>
    Public Sub StartListsSampleAndShowsTheChosenProject()
        Dim main As MIDImainAPP = StartMain()
        Dim root As TreeNode = main.mainTR.Nodes(0)
        Assert.Equal("VLEACH Projects", root.Text)
        Assert.Equal(1, root.Nodes.Count)
        Assert.Equal("Sample", root.Nodes(0).Text)
        main.mainTR.SelectedNode = root.Nodes(0)
        Assert.Equal("Sample", main.Label7.Text)
        Assert.Equal(Application.StartupPath & "\Projects\Sample\", main.Label8.Text)
        Finish(main)
    End Sub

    ''' <summary>Job 5: double-clicking a listed project shows its parameters and its polygons.</summary>
    <Fact>
    Public Sub OpeningSampleShowsItsParametersAndPolygons()
        Dim main As MIDImainAPP = StartMain()
        main.mainTR.SelectedNode = main.mainTR.Nodes(0).Nodes(0)
        ' OnDoubleClick is protected, so reflection raises it on the tree as a real double-click
        ' would.
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main.mainTR, {EventArgs.Empty})
        Pump()
        Assert.Equal("Sample Project - TCE", main.vForm.editTitle.Text)
        Assert.Equal("Trichloroethylene", main.vForm.editChemicalName.Text)
        ' The polygons node sits three levels down the active project tree, under the first child
        ' of the first child.
        Dim polygons As TreeNode = main.actProjTREE.Nodes(0).Nodes(0).Nodes(0)
        Assert.Equal("Polygon(s)", polygons.Text)
        ' Order counts: Spill must come before Landfill.
        Assert.Equal({"Spill", "Landfill"}, From n As TreeNode In polygons.Nodes Select n.Text)
        Assert.True(main.MenuItem19.Enabled)
        Assert.Equal(5, main.vForm.ComboBox1.Items.Count)
        Finish(main)
    End Sub
End Class
