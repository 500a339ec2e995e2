''' <summary>
''' Drives the project input form, its polygon list and the polygon editor through the main window
''' as a user would, then checks the tree, the list and the SimData, PolyData and CellData tables.
''' Click raises a LinkLabel's protected OnLinkClicked by reflection with its first link, because a
''' LinkLabel has no PerformClick. OpenCopy calls ProjectTests.Folder with the test's name, starts
''' the main window, and clicks MenuItem3 while answering its dialogs with ProjectTests.Fill(name,
''' "Sample"). Each test ends with Finish. As a worked case, a 50 ft polygon set to 80 ft shows 8 ft
''' cells, and 5 such cells give 40 ft.
''' </summary>
Public Class EditTests

    Shared Sub Click(ByVal link As LinkLabel)
        GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
    End Sub

    Shared Function OpenCopy(ByVal name As String) As MIDImainAPP
        ProjectTests.Folder(name)
        Dim main As MIDImainAPP = StartMain()
        Answering(Sub() main.MenuItem3.PerformClick(), ProjectTests.Fill(name, "Sample"))
        Return main
    End Function

    ''' <summary>Job 6: a reference chemical is copied into the simulation parameters.</summary>
    <Fact>
    Public Sub ReferenceChemicalIsCopiedIntoTheProject()
        Dim main As MIDImainAPP = OpenCopy("Chemical")
        Dim input As VleachInput = main.vForm
        input.TabControl1.SelectedIndex = 1
        input.ComboBox1.SelectedIndex = input.ComboBox1.FindStringExact("Benzene")
        Assert.Equal("59", input.editRefOCDC.Text)
        Click(input.LinkLabel2)
        Assert.Equal(0, input.TabControl1.SelectedIndex)
        Dim sim As DataRow = input.XmlSchemaInit1.Tables("SimData").Rows(0)
        Assert.Equal({"Benzene", "59", "0.228", "1750", "0.76"}, {sim("Chemical_Name"), sim("OCDCoeff"), sim("HLConst"), sim("WaterSolubility"), sim("FairDiffCoef")}.Select(Function(v) CStr(v)))
        Assert.Equal("Benzene", input.editChemicalName.Text)
        Finish(main)
    End Sub

    ''' <summary>Job 7: polygons are added, viewed and deleted; the tree, the list and NoPoly follow.</summary>
    <Fact>
    Public Sub PolygonsAreAddedViewedAndDeleted()
        Dim main As MIDImainAPP = OpenCopy("Polygons")
        Dim input As VleachInput = main.vForm
        Dim polygons As TreeNode = main.actProjTREE.Nodes(0).Nodes(0).Nodes(0)
        Answering(Sub() Click(input.LinkLabel1), Reply(DialogResult.Cancel))
        Assert.Equal(2, input.ListBox1.Items.Count)
        Answering(Sub() Click(input.LinkLabel1), Reply(DialogResult.OK))
        Assert.Equal({"Spill", "Landfill", "Polygon1"}, From n As TreeNode In polygons.Nodes Select n.Text)
        Assert.Equal(3, input.XmlSchemaInit1.Tables("SimData").Rows(0)("NoPoly"))

        input.ListBox1.SelectedIndex = 1
        Click(input.LinkLabel4)
        Assert.Equal("Landfill", main.actProjTREE.SelectedNode.Text)
        Assert.True(input.fmPoly.Visible)
        Assert.Equal("Landfill", input.fmPoly.editPolyTitle.Text)
        Assert.Equal(2, input.fmPoly.DataView1.Count)

        main.actProjTREE.SelectedNode = main.actProjTREE.Nodes(0).Nodes(0)
        input.ListBox1.SelectedIndex = 1
        Click(input.LinkLabel3)
        Assert.Equal({"Spill", "Polygon1"}, From n As TreeNode In polygons.Nodes Select n.Text)
        Assert.Equal(2, input.XmlSchemaInit1.Tables("SimData").Rows(0)("NoPoly"))
        Assert.Equal(0, input.XmlSchemaInit1.Tables("CellData").Select("PolyTitle = 'Landfill'").Length)
        Finish(main)
    End Sub

    ''' <summary>Job 7: the polygon editor's height and cell arithmetic, soil type copy, rename and plot choice.</summary>
    <Fact>
    Public Sub PolygonEditorKeepsItsFieldsInStep()
        Dim main As MIDImainAPP = OpenCopy("Editor")
        main.actProjTREE.SelectedNode = main.actProjTREE.Nodes(0).Nodes(0).Nodes(0).Nodes(0)
        Dim poly As FrmPoly = main.vForm.fmPoly
        Dim row As DataRow = main.vForm.XmlSchemaInit1.Tables("PolyData").Rows(0)
        Assert.Equal("50", poly.editHtPoly.Text)
        poly.editHtPoly.Text = "80"
        Assert.Equal("8", poly.editVertCellDim.Text)
        poly.editNumberCells.Text = "5"
        Assert.Equal("40", poly.editHtPoly.Text)

        poly.ComboBox1.SelectedIndex = poly.ComboBox1.FindStringExact("Clay")
        Click(poly.LinkLabel2)
        Assert.Equal({"Clay", "1.35", "0.38", "0.36", "0.006"}, {row("Soil_Type"), row("DryBulkDensity"), row("EffectivePorosity"), row("VolumetricWaterCont"), row("SoilOrgCarbonCont")}.Select(Function(v) CStr(v)))

        poly.RadioButton2.Checked = True
        Assert.Equal("N", row("PlotVariable"))
        poly.RadioButton1.Checked = True
        Assert.Equal("Y", row("PlotVariable"))

        poly.editPolyTitle.Focus()
        poly.title = "Spill"
        poly.editTitle = True
        poly.editPolyTitle.Text = "Source"
        Assert.Equal("Source", main.actProjTREE.Nodes(0).Nodes(0).Nodes(0).Nodes(0).Text)
        Assert.Equal(2, main.vForm.XmlSchemaInit1.Tables("CellData").Select("PolyTitle = 'Source'").Length)
        Assert.Equal(2, poly.DataView1.Count)
        Finish(main)
    End Sub

    ''' <summary>Job 7: after a polygon's plot option is set to No, another polygon is chosen, viewed and deleted.</summary>
    <Fact>
    Public Sub PlotOptionNoLeavesTheListWorking()
        Dim main As MIDImainAPP = OpenCopy("PlotNo")
        Dim input As VleachInput = main.vForm
        Dim polygons As TreeNode = main.actProjTREE.Nodes(0).Nodes(0).Nodes(0)
        Answering(Sub() Click(input.LinkLabel1), Reply(DialogResult.OK))
        main.actProjTREE.SelectedNode = polygons.Nodes(2)
        input.fmPoly.RadioButton2.Checked = True
        main.actProjTREE.SelectedNode = main.actProjTREE.Nodes(0).Nodes(0)
        input.ListBox1.SelectedIndex = 1
        Click(input.LinkLabel4)
        Assert.Equal("Landfill", main.actProjTREE.SelectedNode.Text)

        main.actProjTREE.SelectedNode = main.actProjTREE.Nodes(0).Nodes(0)
        Click(input.LinkLabel3)
        Assert.Equal({"Spill", "Polygon1"}, From n As TreeNode In polygons.Nodes Select n.Text)
        Assert.Equal({"Y", "N"}, From r As DataRow In input.XmlSchemaInit1.Tables("PolyData").Rows Select CStr(r("PlotVariable")))
        Finish(main)
    End Sub

    ''' <summary>Job 7: a saved project with one polygon lists it when opened, and Delete Polygon deletes it.</summary>
    <Fact>
    Public Sub OnePolygonIsListedAndDeleted()
        Dim main As MIDImainAPP = OpenCopy("OnePolygon")
        main.vForm.ListBox1.SelectedIndex = 1
        Click(main.vForm.LinkLabel3)
        main.MenuItem6.PerformClick()
        Answering(Sub() main.MenuItem17.PerformClick(), Reply(DialogResult.No))
        main.mainTR.SelectedNode = main.mainTR.Nodes(0).Nodes(1)
        main.MenuItem13.PerformClick()
        Assert.Equal("Spill", main.vForm.ListBox1.SelectedValue)
        Click(main.vForm.LinkLabel3)
        Assert.Equal(0, main.actProjTREE.Nodes(0).Nodes(0).Nodes(0).Nodes.Count)
        Assert.Equal(0, main.vForm.XmlSchemaInit1.Tables("PolyData").Rows.Count)
        Finish(main)
    End Sub
End Class
