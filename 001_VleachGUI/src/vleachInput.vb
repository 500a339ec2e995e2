Imports System
Imports System.Data
Imports System.IO
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Windows.Forms
Imports Microsoft.VisualBasic

Public Class VleachInput
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New(ByVal pPathName As String, ByVal ppath As String, ByVal pName As String, ByVal midi As MIDImainAPP)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        ' A child window shares its MDI parent's BindingContext, as on Windows; Mono hands it to
        ' the designer's bindings only when it is set before the form is created.
        Me.BindingContext = midi.BindingContext
        midi.ShowRowChanges(XmlSchemaInit1)
        midi.KeepSelection(ListBox1)
        midi.GiveCaptionsAList(Me)
        projectPath = ppath
        pFilename = pPathName
        projName = pName
        pForm = midi

    End Sub

#End Region

#Region " Form Global Variables "
    Public projectPath As String
    Public pFilename As String
    Public projName As String
    Public pForm As MIDImainAPP
    Public fmPoly As FrmPoly
    Public saveFlag As Boolean
    Public cancelFlag As Boolean
#End Region

    Private Sub VleachInput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim RRow As DataRow
        Dim RefData1 As String
        saveFlag = False
        cancelFlag = False
        ' Hidden grids do nothing on Windows. Mono's answer each move to a new row and throw
        ' before they have counted the rows, which stops the polygon list from being filled.
        DataGrid1.DataSource = Nothing
        DataGrid2.DataSource = Nothing
        pForm.MenuItem8.Enabled = True
        pForm.MenuItem21.Enabled = False
        pForm.MenuItem3.Enabled = False
        pForm.MenuItem19.Enabled = True
        readXMLdata(pFilename, XmlSchemaInit1)

        ' FrmPoly gets this form's dataset, so edits there change the same rows that get saved and
        ' run.
        Me.fmPoly = New FrmPoly(XmlSchemaInit1, Me.pForm)
        Me.fmPoly.MdiParent = Me.MdiParent
        RefData1 = Application.StartupPath & "\SystemFiles\RefData.ref"
        readXMLdata(RefData1, XmlSchema_refData1)

        'load actproj tree
        For Each RRow In XmlSchemaInit1.Tables(1).Rows
            ' This assumes the tree already has the path Nodes(0).Nodes(0).Nodes(0).
            pForm.actProjTREE.Nodes(0).Nodes(0).Nodes(0).Nodes.Add(RRow(0))
        Next

        pForm.actProjTREE.ExpandAll()


    End Sub

    Public Sub SaveAS(ByVal newfileName As String)

        Dim fs As Stream

        Try

            fs = New FileStream(newfileName, FileMode.Create)
            XmlSchemaInit1.WriteXml(fs)
            fs.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OKOnly, "VLEACH Error")
            If Not fs Is Nothing Then fs.Close()
        End Try

    End Sub

    Public Sub saveParameters()
        Dim fs As Stream
        Dim filename As String

        Try
            filename = pFilename
            fs = New FileStream(filename, FileMode.Create)
            XmlSchemaInit1.WriteXml(fs)
            fs.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OKOnly, "VLEACH Error")
            If Not fs Is Nothing Then fs.Close()
        End Try
    End Sub
    ''' <summary>
    ''' If the file cannot be opened, d keeps its previous contents and the error is shown. A
    ''' failure inside ReadXml leaves d cleared or only partly filled.
    ''' </summary>
    Public Sub readXMLdata(ByVal filename As String, ByVal d As DataSet)

        Dim fs As Stream
        Try
            fs = New FileStream(filename, FileMode.Open)
            d.Clear()
            d.ReadXml(fs)
            fs.Close()
        Catch ex As Exception
            If Not fs Is Nothing Then fs.Close()
            MsgBox(ex.Message, MsgBoxStyle.OKOnly, "VLEACH Error")
        End Try
    End Sub

    Public Sub setupInputFiles()

        'copy .inp file to temp folder
        File.Copy(projectPath & projName & ".inp", Application.StartupPath & "\ModelOut\XXXXXX.inp", True)
    End Sub

    Public Sub GraphicVariableFile()

        'Graphics file write
        Dim fp As FileStream
        Dim sw As StreamWriter
        Dim PRow As XMLSchemaInit.PolyDataRow

        Try

            ' Deleting first matters because OpenOrCreate does not truncate an existing file. Each
            ' polygon gives one line such as "Area A;Conc;10;3".
            File.Delete(projectPath & "GraphOutVariable.var")
            fp = New FileStream(projectPath & "GraphOutVariable.var", FileMode.OpenOrCreate)
            sw = New StreamWriter(fp)

            For Each PRow In XmlSchemaInit1.Tables("PolyData").Rows

                sw.WriteLine(PRow.PolyTitle & ";" & PRow.PlotVariable & ";" & PRow.PlotTime & ";" & PRow.CellNumber)

            Next

        Catch ex As Exception
            MsgBox(ex.Message)

        Finally
            If Not sw Is Nothing Then sw.Close()
            If Not fp Is Nothing Then fp.Close()
        End Try
    End Sub

    Public Sub copyTOproject()
        Try
            ' Any missing output file stops the remaining copies and shows one message.
            ' projectPath is joined with no separator, so it must end with one.
            File.Copy(Application.StartupPath & "\ModelOut\XXXXXX.out", projectPath & projName & ".out", True)
            File.Copy(Application.StartupPath & "\ModelOut\XXXXXX.prm", projectPath & projName & ".prm", True)
            File.Copy(Application.StartupPath & "\ModelOut\XXXXXX.prf", projectPath & projName & ".prf", True)
            File.Copy(Application.StartupPath & "\ModelOut\GWIMP.DAT", projectPath & projName & "_GWIMP.dat", True)
            File.Copy(Application.StartupPath & "\ModelOut\SOILIMP.DAT", projectPath & projName & "_SOILIMP.dat", True)
        Catch ex As Exception
            MsgBox("Model has encountered an error, Please check Input Parameters and retry", MsgBoxStyle.OKOnly, "VLEACH Error")
        End Try
    End Sub

    ''' <summary>
    ''' Changes the process working directory to ModelOut first, because the model is started
    ''' without its own working directory and so reads and writes its fixed-name files there.
    ''' WaitForExit blocks this form until the model closes.
    ''' </summary>
    Public Sub VleachStart()
        ChDir(Application.StartupPath & "\ModelOut")
        Dim vl As New Process()

        vl.EnableRaisingEvents = True
        vl.StartInfo.FileName = Application.StartupPath & "\SystemFiles\VleachForGUI.exe"
        vl.Start()
        vl.WaitForExit()
        vl.Dispose()


        MsgBox("VLEACH Model Simulation has completed", MsgBoxStyle.OKOnly, "VLEACH")

    End Sub

    ''' <summary>
    ''' Each polygon row (Tables(1)) needs a cell row (Tables(2)) with the same column 0 and column
    ''' 2 equal to its CellNumber. For example, polygon "P1" with CellNumber 5 and no match gets the
    ''' row ("P1", 5, 5, 0). The first match jumps out of the inner loop.
    ''' </summary>
    Public Sub checkParameters()
        Dim rowI As DataRow
        Dim rowC As DataRow
        Dim newCell As Boolean = True
        Dim polyNo As Integer
        Dim curVal(3) As Object

        XmlSchemaInit1.AcceptChanges()

        Try

            'Look for a reference with polynumber in simdat table - cell value, cell
            For Each rowI In XmlSchemaInit1.Tables(1).Rows
                newCell = True
                polyNo = rowI.Item("CellNumber")
                For Each rowC In XmlSchemaInit1.Tables(2).Rows   'Look in cell table
                    If rowI.Item(0) = rowC.Item(0) Then
                        If rowC.Item(2) = polyNo Then
                            'this is in the cell table already
                            newCell = False
                            'Atleast one is found with the polynumber in the element name
                            GoTo skipCheck
                        End If
                    End If
                Next

skipCheck:
                If newCell = True Then
                    'Add entry to cellDAT
                    curVal(0) = rowI.Item(0)
                    curVal(1) = polyNo
                    curVal(2) = polyNo
                    curVal(3) = 0
                    XmlSchemaInit1.Tables(2).Rows.Add(curVal)
                End If

            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OKOnly, "VLEACH Error")
        End Try

    End Sub

    Public Sub runVleach()
        Dim input As InputFile

        'save chemical data in poly table to XMLschemaInit
        fmPoly.aChanges()

        ' Must follow aChanges, so the polygon edits are in the dataset before missing cell rows
        ' are added.
        checkParameters()
        'Setup the grid selected state
        TextBox2.Select()

        'Make the ModelOut directory
        Try
            ' Removes the whole output folder so a failed run cannot leave older result files for
            ' copyTOproject to pick up. Errors are ignored here and when the folder is recreated.
            System.IO.Directory.Delete(Application.StartupPath & "\ModelOut\", True)
        Catch ex As Exception
        End Try

        Try
            Directory.CreateDirectory(Application.StartupPath & "\ModelOut\")
        Catch ex As Exception

        End Try

        'commit or cancel current edits on combobox bindings and TextBox bindings
        Me.fmPoly.BindingContext(XmlSchemaInit1).EndCurrentEdit()
        ' Pending text box and combo box edits are pushed into the dataset before AcceptChanges
        ' and WriteInp. Without this, the value being typed is not written to the .inp file. After
        ' AcceptChanges, saveboolean returns False until the next edit.
        Me.BindingContext(XmlSchemaInit1).EndCurrentEdit()

        XmlSchemaInit1.AcceptChanges()

        'Write XML INPUT file
        input = New InputFile()
        input.WriteInp(XmlSchemaInit1, projectPath & projName & ".inp")

        'copy .inp files to modelout dir wityh XXXXXX.inp
        setupInputFiles()

        'Run simulation
        VleachStart()

        'Copy output files to project directory
        copyTOproject()

        GraphicVariableFile()

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Moves the reference bindings so the read-only boxes show the chosen chemical.
        Me.BindingContext(XmlSchema_refData1, "ref_Chemical").Position = ComboBox1.SelectedIndex
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked

        Dim rChem As DataRow
        Dim rSimTime As DataRow = XmlSchemaInit1.Tables("SimData").Rows(0)

        ' Matches on name. Every match is copied into SimData row 0 by column position, so the
        ' last duplicate wins.
        For Each rChem In XmlSchema_refData1.Tables(0).Rows
            If rChem.Item(0) = ComboBox1.Text Then
                rSimTime.Item(10) = rChem.Item(0)
                rSimTime.Item(6) = rChem.Item(2)
                rSimTime.Item(7) = rChem.Item(3)
                rSimTime.Item(8) = rChem.Item(4)
                rSimTime.Item(9) = rChem.Item(5)
            End If


        Next
        'Switch Tab to chem parameters
        Me.TabControl1.SelectedTab = Me.TabControl1.TabPages(0)

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        Dim nPoly As NewPolygon


        nPoly = New NewPolygon(XmlSchemaInit1, Me.pForm)
        If nPoly.ShowDialog() = DialogResult.OK Then
            ' Row 0, column 1 of the first table gets the number of polygons in ListBox1, which is
            ' bound to PolyData.
            XmlSchemaInit1.Tables(0).Rows(0).Item(1) = ListBox1.Items.Count


        End If
    End Sub

    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        Dim newNode As TreeNode

        For Each newNode In Me.pForm.actProjTree.Nodes(0).Nodes(0).Nodes(0).Nodes
            If newNode.Text = ListBox1.SelectedValue Then Me.pForm.actProjTree.SelectedNode = newNode
        Next
    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Dim LRow As DataRow

        ' Committing first makes every row Unchanged, so Delete only marks rows and the For Each
        ' loops keep running. Deleted cell rows are skipped by the RowState test.
        XmlSchemaInit1.AcceptChanges()

        For Each LRow In XmlSchemaInit1.Tables(1).Rows
            ' Look for the Reference in the poly table and remove it
            If ListBox1.SelectedValue = LRow(0) Then
                ' remove the selected node from the PolySelected
                Dim nodess As TreeNode

                For Each nodess In Me.pForm.actProjTree.Nodes(0).Nodes(0).Nodes(0).Nodes
                    If nodess.Text = LRow.Item(0) Then nodess.Remove()
                Next
                Dim LpRow As DataRow
                Try
                    For Each LpRow In XmlSchemaInit1.Tables(2).Rows    'Look in cell table
                        If LRow(0) = LpRow(0) And LpRow.RowState <> DataRowState.Deleted Then
                            LpRow.Delete()
                        End If
                    Next
                Catch
                End Try

                LRow.Delete()
                ' This AcceptChanges removes the marked rows from the collection being enumerated,
                ' so the loop has to stop here.
                XmlSchemaInit1.AcceptChanges()
                Exit For
            End If
        Next

        XmlSchemaInit1.Tables(0).Rows(0).Item(1) = ListBox1.Items.Count

    End Sub

    Private Sub editNoPoly_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editNoPoly.TextChanged
        LabNoPoly.Text = editNoPoly.Text
    End Sub

    Private Sub VleachInput_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ListBox1.Refresh()
    End Sub

    Public Function saveboolean() As Boolean

        Return XmlSchemaInit1.HasChanges
    End Function


    ''' <summary>
    ''' An OK result saves and a Cancel result sets cancelFlag for the caller. Any other result
    ''' closes without saving. A true saveFlag skips the dialog.
    ''' </summary>
    Public Sub closeProj()
        Dim saveFrm As New Close()
        Dim x As DialogResult

        Me.Show()
        Me.Activate()
        Me.WindowState = FormWindowState.Maximized

        'Show the close dialogbox
        If saveFlag <> True Then

            x = saveFrm.ShowDialog(Me)

            If x = Windows.Forms.DialogResult.OK Then
                'then save the parameters
                saveParameters()

            ElseIf x = Windows.Forms.DialogResult.Cancel Then
                cancelFlag = True
                Exit Sub
            End If

        End If
    End Sub

End Class
