Partial Public Class FrmPoly

    Dim ds As System.Data.DataSet
    Public title As String
    Public editTitle As Boolean
    Public pForm As MIDImainAPP

    Sub New(ByRef d As System.Data.DataSet, ByVal pf As MIDImainAPP)
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        ' A child window shares its MDI parent's BindingContext, as on Windows; Mono hands it to
        ' the designer's bindings only when it is set before the form is created.
        Me.BindingContext = pf.BindingContext
        ' Mono repaints a grid whose rows are reset only when their number changes, so another
        ' polygon's concentrations stayed on screen.
        AddHandler CType(BindingContext(DataView1), CurrencyManager).ListChanged, Sub() DataGrid1.Invalidate()
        pf.GiveCaptionsAList(Me)
        ds = d
        pForm = pf

    End Sub

    ''' <summary>
    ''' Handles Form.Load. Connects textboxes and data grids to the appropriate dataset tables and loads the reference soil type data.
    ''' </summary>
    Private Sub FrmPoly_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim f As String
        editTitle = False
        ' Bind textboxes to data set
        Me.SetDataBindings()

        'bind data grids to dataset

        DataView1.Table = ds.Tables(2)
        DataView1.Sort = "UpperCell"
        ' Doubling single quotes keeps a title containing an apostrophe from breaking the filter
        ' expression; the same escaping is used wherever this filter is set.
        DataView1.RowFilter = "PolyTitle = '" & editPolyTitle.Text.Replace("'", "''") & "'"

        'bind reference datatable to reference values in xml file
        f = Application.StartupPath & "\SystemFiles\RefData.ref"
        readXMLdata(f, XmlSchema_refData1)
        aChanges()

    End Sub
    'This sets the databindings from the text boxes to the datasets.
    Public Sub SetDataBindings()
        ' All these bindings share one currency manager over ds.Tables(1). Adding a second binding
        ' to the same Text property throws, so this must run only once per form.
        Me.editPolyTitle.DataBindings.Add("Text", ds.Tables(1), "PolyTitle")
        Me.editArea.DataBindings.Add("Text", ds.Tables(1), "AreaPoly")
        Me.editVertCellDim.DataBindings.Add("Text", ds.Tables(1), "CellVertHT")
        Me.editNumberCells.DataBindings.Add("Text", ds.Tables(1), "CellNumber")
        'databinding for Polygon Parameters section in main panel
        Me.editRechargeRate.DataBindings.Add("Text", ds.Tables(1), "ReChargRate")
        'databinding for soil parameter section in main panel
        Me.editDryBulk.DataBindings.Add("Text", ds.Tables(1), "DryBulkDensity")
        Me.editPorsity.DataBindings.Add("Text", ds.Tables(1), "EffectivePorosity")
        Me.editVWaterC.DataBindings.Add("Text", ds.Tables(1), "VolumetricWaterCont")
        Me.editSoilOCC.DataBindings.Add("Text", ds.Tables(1), "SoilOrgCarbonCont")
        'databinding for boundary condition and ConcReChargeWater
        Me.editConcReChargeWater.DataBindings.Add("Text", ds.Tables(1), "ConcRechargeWater")
        Me.editUB.DataBindings.Add("Text", ds.Tables(1), "UBconditionVapor")
        Me.editLB.DataBindings.Add("Text", ds.Tables(1), "LBconditionVapor")
        'databinding for output options
        Me.editPV.DataBindings.Add("Text", ds.Tables(1), "PlotVariable")
        Me.editPT.DataBindings.Add("Text", ds.Tables(1), "PlotTime")
        'databinding for soiltype
        Me.editSoilName.DataBindings.Add("Text", ds.Tables(1), "Soil_Type")

    End Sub
    ''' <summary>
    ''' Purpose: Clears the passed dataset(d) and fills it with the data of an XML file.
    ''' </summary>
    ''' <param name="filename">(string) Name of XML file with data</param>
    ''' <param name="d">(Dataset) Dataset to fill w/ data</param>
    Public Sub readXMLdata(ByVal filename As String, ByVal d As System.Data.DataSet)

        Dim strm As System.IO.Stream

        Try

            ' The dataset is cleared only after the file opens, so a missing file leaves the
            ' reference data as it was; any read error is swallowed.
            strm = New IO.FileStream(filename, IO.FileMode.Open)

            d.Clear()

            d.ReadXml(strm)

            strm.Close()

        Catch er As Exception

            If Not strm Is Nothing Then strm.Close()


        End Try

    End Sub

    ''' <summary>
    ''' Calculate cell height based upon total polygon height and number of cells
    ''' </summary>
    Private Sub editNumberCells_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles editNumberCells.TextChanged
        setheight()
    End Sub

    ''' <summary>
    ''' Calculate vertical cell height
    ''' </summary>
    Private Sub editHtPoly_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles editHtPoly.TextChanged
        setVCellDim()
    End Sub

    ''' <summary>
    ''' Sets cell height based upon total cell height and number of cells
    ''' </summary>
    ''' <remarks></remarks>
    Sub setVCellDim()

        ' Cell height is polygon height divided by the number of cells, for example 100 ft / 20
        ' cells = 5 ft. LabelHT2 shows half the height, 50 ft, as the mid mark of the scale.
        Try
            'Vertical cell height
            Me.editVertCellDim.Text = CStr(CDbl(Me.editHtPoly.Text) / CDbl(Me.editNumberCells.Text))
            'Global height
            LabelHT.Text = editHtPoly.Text
            LabelHT2.Text = CDbl(editHtPoly.Text) / 2
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' calculates polygon height based upon cell number and cell vertical height
    ''' </summary>
    ''' <remarks></remarks>
    Sub setheight()

        ' Setting a TextBox to the same text raises no TextChanged, so the chain through
        ' setVCellDim stops once the values agree. Non-numeric input is ignored.
        Try
            'cells height
            Me.editNumberCells.Text = CStr(CInt(Me.editNumberCells.Text))
            'height of polygon in feet
            editHtPoly.Text = CStr(CDbl(Me.editNumberCells.Text) * CDbl(Me.editVertCellDim.Text))
            'Global height
            LabelHT.Text = editHtPoly.Text
            LabelHT2.Text = CDbl(editHtPoly.Text) / 2
        Catch ex As Exception

        End Try

    End Sub

    Private Sub editVertCellDim_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles editVertCellDim.TextChanged
        Call setheight()
    End Sub

    ''' <summary>
    ''' Bind combobox index to binding manger index for soiltype dataset
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' The combo is bound to ref_SoilType, so its index matches the row position the reference
        ' text boxes display.
        Me.BindingContext(XmlSchema_refData1, "ref_SoilType").Position = ComboBox1.SelectedIndex
    End Sub

    ''' <summary>
    ''' Save referece data to project dataset if user clicks on link
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Dim rowV As DataRow
        Dim rowC As DataRow

        For Each rowV In ds.Tables(1).Rows
            If rowV(0) = editPolyTitle.Text Then
                rowC = rowV
                Exit For

            End If

        Next

        For Each rowV In XmlSchema_refData1.Tables(1).Rows

            If rowV(0) = ComboBox1.Text Then
                ' Values are copied by column position, so a change to the column order of either
                ' table would put values in the wrong fields.
                rowC(14) = rowV(0)
                rowC(4) = rowV(1)
                rowC(5) = rowV(2)
                rowC(7) = rowV(3)
                rowC(6) = rowV(6)
            End If
        Next

        ' Returning to the first tab shows the copied values in the project fields.
        TabControl1.SelectedTab = TabControl1.TabPages(0)

    End Sub
    ''' <summary>
    ''' purpose: Create a new polygon with a unique default title
    ''' Post: The title is added to the project tree and a new row is added to the polygon data
    ''' </summary>
    Public Sub addPoly()
        Dim i As Integer
        Dim pname As String
        Dim x As Boolean
        Dim nr As DataRow

        ds.AcceptChanges()

        x = True
        'create a new Polygon title using i
        i = 1
        ' This finds the lowest unused "PolygonN" starting at 1. With Polygon1 and Polygon2
        ' present, pname ends as Polygon3.
        While x = True
            x = False
            pname = "Polygon" & i
            For Each nr In ds.Tables(1).Rows
                If nr(0) = pname Then
                    x = True
                End If
            Next
            i = i + 1
        End While
        'set columns default data with the new name
        ds.Tables(1).Columns(0).DefaultValue = pname
        'add poly name to tree
        pForm.actProjTREE.Nodes(0).Nodes(0).Nodes(0).Nodes.Add(pname)

        Try
            'Add new row to dataset
            Me.BindingContext(ds.Tables("PolyData")).EndCurrentEdit()

            Me.BindingContext(ds.Tables("PolyData")).AddNew()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Me.BindingContext(ds.Tables("PolyData")).EndCurrentEdit()

        ds.AcceptChanges()

    End Sub

    Private Sub editPolyTitle_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles editPolyTitle.TextChanged
        Dim nr As DataRow


        Try
            ' New concentration rows default to this polygon's title so they appear under this
            ' polygon's filter.
            ds.Tables(2).Columns(0).DefaultValue = editPolyTitle.Text
            DataView1.RowFilter = "PolyTitle = '" & editPolyTitle.Text.Replace("'", "''") & "'"
            ' editTitle is true only while the title box has focus. Text changes that come from
            ' moving between bound rows therefore never rename anything.
            If editTitle = True Then
                For Each nr In ds.Tables(2).Rows
                    If nr(0) = title Then
                        nr(0) = editPolyTitle.Text
                    End If
                Next
                pForm.updatePolyTree(editPolyTitle.Text, title)
                ' Keeping the latest name makes each keystroke rename from the previous one.
                ' Without it, rows renamed on the first keystroke would no longer match.
                title = editPolyTitle.Text
            End If
        Catch ex As Exception
            MsgBox(ex.Message, , "VLEACH Error")
        End Try

    End Sub

    Private Sub FrmPoly_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Try
            ' The filter is reapplied on activation because the concentration table may have
            ' changed while this form was inactive.
            Me.WindowState = FormWindowState.Maximized
            DataView1.Table = ds.Tables(2)
            DataView1.RowFilter = "PolyTitle = '" & editPolyTitle.Text.Replace("'", "''") & "'"
            aChanges()
        Catch ex As Exception
            MsgBox(ex.Message, , "VLEACH Error")
        End Try
    End Sub


    Private Sub editPolyTitle_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles editPolyTitle.Enter
        title = editPolyTitle.Text
        editTitle = True
    End Sub

    Private Sub editPolyTitle_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles editPolyTitle.Leave
        editTitle = False
    End Sub

    Private Sub FrmPoly_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Leave
        editTitle = False
    End Sub

    Private Sub editPV_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles editPV.TextChanged
        ' Only "Y", in either case, selects Yes. Anything else, including empty text, selects No.
        If UCase$(editPV.Text) = "Y" Then
            RadioButton1.Checked = True
        Else : RadioButton2.Checked = True
        End If


    End Sub

    ''' <summary>
    ''' This also fires when RadioButton1 is unchecked, which writes "N" to the row whose title
    ''' matches.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged

        Dim r As DataRow

        ds.AcceptChanges()
        Try
            For Each r In ds.Tables(1).Rows
                If r(0) = editPolyTitle.Text Then
                    If RadioButton1.Checked = True Then
                        r("PlotVariable") = "Y"
                        Exit Sub
                    Else
                        RadioButton2.Checked = True

                        r("PlotVariable") = "N"
                        Exit Sub
                    End If

                End If
            Next
        Catch ex As Exception


        End Try
    End Sub

    ''' <summary>
    ''' This commits pending grid and textbox edits, then marks all rows unchanged. Errors are
    ''' ignored.
    ''' </summary>
    Sub aChanges()


        Try
            DataGrid1.Select()
            Me.BindingContext(ds).EndCurrentEdit()
            ds.AcceptChanges()

        Catch ex As Exception

        End Try
    End Sub


End Class
