' Main MDI window of the program. It keeps a tree of known projects (mainTR) backed by the
' XmlSchemaProj11 dataset through projOrg, and saveDIR writes that dataset to ProjectDir.pds.
' Opening a project swaps the project-list tab for the active-project tab, creates a VleachInput
' child form, and points FileListBox1 at that project's output files. Selecting a node in
' actProjTREE shows one MDI child and hides the rest. Shutdown runs through closeproject, which
' reads closeFlag to decide whether to exit. projectType, vForm, vleachout, outFileForm and the
' two saved tab pages are state shared across all handlers.
Option Strict Off
Option Explicit On 
Imports System.IO
Public Class MIDImainAPP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Built in Load around mainTR and the dataset. Its paths are looked up by (parent index, node
    ''' index) of a mainTR node, so it has to be called while that node is still in the tree.
    ''' </summary>
    Public projOrg As ProjectOrg
    ''' <summary>
    ''' A handler that gets an exception while using this form replaces it with a new instance and
    ''' repeats the same steps.
    ''' </summary>
    Public outFileForm As New frmOutputFile
    ''' <summary>
    ''' Set by OpenProjNew to the open project's input form. Save, run, close and polygon code all
    ''' dereference it.
    ''' </summary>
    Public vForm As VleachInput
    Public polyForm As FrmPoly
    ''' <summary>
    ''' Created only when "View Graphical Output" is chosen. closeproject and a model run set it to
    ''' Nothing, so the next view builds a fresh graph.
    ''' </summary>
    Public vleachout As VleachOutputGraph
    ''' <summary>
    ''' This class only assigns "None" (in Load and after a close) and "VLEACH" (when a project is
    ''' opened or saved as). The save and close branches switch on it.
    ''' </summary>
    Public projectType As String
    ''' <summary>
    ''' True while the application is exiting. Closing returns at once when it is set, and
    ''' closeproject calls Application.Exit only when it is set. A cancelled project close puts it
    ''' back to False.
    ''' </summary>
    Public closeFlag As Boolean
    ''' <summary>
    ''' At most one of these pages is in mainTabCTL at a time. They are kept here so showActProject
    ''' and showMainProject can re-add the removed one.
    ''' </summary>
    Public TPageActProj, TPageProj As TabPage

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub MIDImainAPP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        closeFlag = False
        projectType = "None"
        ' projOrg is built before any tree or tab work, because every later path lookup goes
        ' through it.
        projOrg = New ProjectOrg(Me.mainTR, Me.XmlSchemaProj11)
        mainTR.Nodes(0).Expand()
        ' Both pages are captured before the second is removed, so the window starts on the
        ' project list and the active-project page can be added back later.
        TPageProj = mainTabCTL.TabPages(0)
        TPageActProj = mainTabCTL.TabPages(1)
        mainTabCTL.TabPages.RemoveAt(1)
    End Sub

    Private Sub mainTR_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles mainTR.DoubleClick
        ' A double-click on the root node does nothing. Any other node is opened only if its .vlh
        ' file exists at the folder from retrievePath plus the node text. For example, folder
        ' "C:\P\Site1\" and node "Site1" are checked as "C:\P\Site1\Site1.vlh".
        If mainTR.Nodes(0).IsSelected Then
            Exit Sub
        ElseIf Not File.Exists(projOrg.retrievePath(mainTR.SelectedNode.Parent.Index, mainTR.SelectedNode.Index) & mainTR.SelectedNode.Text & ".vlh") Then
            MsgBox("Project path has changed or been deleted. Please remove from project list.", , "Error")
            Exit Sub
        End If
        OpenProjNew(mainTR.SelectedNode, "VLEACH")
    End Sub


    'This is void of any reason,, the xml_Schema is holding the source for name and path and I assume the combo
    Private Sub FileListBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FileListBox1.SelectedIndexChanged
        Dim fileExtension As String
        fileExtension = CStr(FileListBox1.SelectedItem)
        ' The extension is whatever follows the last dot, so "Site1_GWIMP.dat" gives "dat" and
        ' enables MenuItem25. A name with no dot has LastIndexOf -1 and is compared whole.
        fileExtension = fileExtension.Substring(fileExtension.LastIndexOf(".") + 1)
        If UCase(fileExtension) = "DAT" Then
            MenuItem25.Enabled = True
        Else
            MenuItem25.Enabled = False
        End If
        Dim theForm As Form

        Try
            ' The first attempt reuses the existing output form. If that throws, the Catch builds
            ' a new form and runs the same show sequence on it.
            Try
                outFileForm.showFiles(projOrg.retrievePath(mainTR.SelectedNode.Parent.Index, mainTR.SelectedNode.Index) & CStr(FileListBox1.SelectedItem))

                outFileForm.MdiParent = Me
                outFileForm.WindowState = FormWindowState.Maximized
                outFileForm.Show()
                outFileForm.Activate()
            Catch ex As Exception
                outFileForm = New frmOutputFile
                outFileForm.showFiles(projOrg.retrievePath(mainTR.SelectedNode.Parent.Index, mainTR.SelectedNode.Index) & CStr(FileListBox1.SelectedItem))
                outFileForm.MdiParent = Me
                outFileForm.WindowState = FormWindowState.Maximized
                outFileForm.Show()
                outFileForm.Activate()
            End Try
            ' Only children named "frmOutputFile" stay visible. Every other MDI child is hidden,
            ' not closed, so it keeps its state.
            For Each theForm In Me.MdiChildren
                If theForm.Name = "frmOutputFile" Then
                    theForm.Activate()
                    theForm.Show()
                    theForm.WindowState = FormWindowState.Maximized
                Else
                    theForm.Hide()
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message, , "Error")
        End Try
    End Sub

    Private Sub MIDImainAPP_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Application.Exit in closeproject raises Closing again; that call lets the window close.
        If closeFlag Then Exit Sub
        saveDIR()
        closeFlag = True
        ' Cancelling here hands the shutdown to closeproject. If the user cancels the project
        ' close there, closeFlag goes back to False and the window stays open.
        e.Cancel = True
        closeproject()
    End Sub

    Private Sub actProjTREE_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles actProjTREE.AfterSelect
        ' AfterSelect and Click both land here, so clicking the node that is already selected
        ' still brings its view forward again.
        activeProjTree_Change()
    End Sub

    Private Sub actProjTREE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles actProjTREE.Click
        activeProjTree_Change()
    End Sub
    ''' <summary>
    ''' Display Output Files,, Sim Parameters, Graphical ,, Polygons,, 
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub activeProjTree_Change()
        Dim openFlag As Boolean
        Dim CurForm As Form
        openFlag = False
        ' Views are chosen by node text. A node whose text matches no case falls to Case Else,
        ' where it is treated as a polygon name if its parent is "Polygon(s)".
        Select Case actProjTREE.SelectedNode.Text
            Case "View Model Results", "Model Results", "View File Output" 'selection to desired layer of application
                Label4.Visible = True
                Label2.Visible = True
                FileListBox1.Visible = True
                ' openFlag records whether an output form already exists among the children. Every
                ' other child is hidden in the same pass.
                For Each CurForm In Me.MdiChildren
                    If CurForm.Name = "frmOutputFile" Then
                        CurForm.Activate()
                        CurForm.Show()
                        openFlag = True
                        CurForm.WindowState = FormWindowState.Maximized
                    Else
                        CurForm.Hide()
                    End If
                Next
                ' With no output files the message appears after the other children have already
                ' been hidden, and no output form is opened.
                If FileListBox1.Items.Count = 0 Then
                    MsgBox("No Output Files - Please Run Model!", , "Error")
                    Exit Sub
                Else
                    If Not openFlag Then
                        Try
                            outFileForm.showFiles(projOrg.retrievePath(mainTR.SelectedNode.Parent.Index, mainTR.SelectedNode.Index) & CStr(FileListBox1.SelectedItem))
                            outFileForm.MdiParent = Me
                            outFileForm.Show()
                            outFileForm.WindowState = FormWindowState.Maximized

                        Catch ex As Exception
                            ' The fallback selects the second file, or the first when only one
                            ' exists, because index 1 then throws. Changing SelectedIndex can
                            ' raise FileListBox1_SelectedIndexChanged, which shows the file as
                            ' well.
                            outFileForm = New frmOutputFile
                            Try
                                FileListBox1.SelectedIndex = 1
                            Catch ex2 As Exception
                                FileListBox1.SelectedIndex = 0
                            End Try
                            outFileForm.showFiles(projOrg.retrievePath(mainTR.SelectedNode.Parent.Index, mainTR.SelectedNode.Index) & CStr(FileListBox1.SelectedItem))
                            outFileForm.MdiParent = Me
                            outFileForm.Show()
                            outFileForm.WindowState = FormWindowState.Maximized
                        End Try
                    End If
                End If

            Case "Simulation Parameters"
                Try
                    Dim CurFormS As Form
                    For Each CurFormS In Me.MdiChildren
                        ' Only the child named "VleachInput" stays visible, maximized. Others are
                        ' hidden.
                        If CurFormS.Name = "VleachInput" Then
                            CurFormS.WindowState = FormWindowState.Maximized
                            CurFormS.Activate()
                            CurFormS.Show()
                        Else
                            CurFormS.Hide()
                        End If
                    Next
                Catch ex As Exception
                    MsgBox(ex.Message, , "Error")
                End Try

            ' The "Polygon(s)" node itself shows nothing. Its children are handled in Case Else.
            Case "Polygon(s)"

            Case "View Graphical Output"
                ' The graph needs the project's "_GWIMP.dat" file in the active folder. For
                ' example, "C:\P\Site1\" with name "Site1" needs "C:\P\Site1\Site1_GWIMP.dat".
                If Not File.Exists(projOrg.actFlderPath & projOrg.actName & "_GWIMP.dat") Then
                    MsgBox("Please Run VLEACH Model to view Graphical Output.")
                    Exit Sub
                End If
                Try
                    ' While vleachout is Nothing this call throws, and the Catch creates the graph
                    ' form as an MDI child.
                    vleachout.Show()
                    vleachout.WindowState = FormWindowState.Maximized
                Catch ex As Exception
                    vleachout = New VleachOutputGraph(projOrg, Me)
                    vleachout.MdiParent = Me
                    vleachout.Show()
                    vleachout.WindowState = FormWindowState.Maximized
                End Try
            Case Else
                'close all other child menu items and show this one
                Try

                    ' These steps run for every unmatched node before the parent check. Any
                    ' exception, for instance from a node with no Parent, ends in the empty Catch
                    ' and nothing is shown.
                    vForm.fmPoly.title = False
                    vForm.fmPoly.editArea.Select()
                    If actProjTREE.SelectedNode.Parent.Text = "Polygon(s)" Then
                        ' Selecting the polygon name in the input form's list comes before the
                        ' FrmPoly child is brought forward.
                        vForm.ListBox1.SelectedValue = actProjTREE.SelectedNode.Text
                        Dim CurFormP As Form
                        For Each CurFormP In Me.MdiChildren
                            If CurFormP.Name = "FrmPoly" Then
                                CurFormP.WindowState = FormWindowState.Maximized
                                CurFormP.Show()
                                CurFormP.Activate()
                            Else
                                CurFormP.Hide()
                            End If
                        Next
                    End If

                Catch
                End Try
        End Select
    End Sub


    Public Sub projNEW(ByVal type As String)
        ' Reset clears settings left by saveAS, which shares this dialog. Only the "VLEACH" type
        ' is handled below.
        SaveFileDialog1.Reset()
        SaveFileDialog1.Filter = "Creates Project Folder\Project File|"
        Select Case type
            Case "VLEACH"
                SaveFileDialog1.Title = "New VLEACH Project"
                SaveFileDialog1.InitialDirectory = Application.StartupPath & "\Projects"
                SaveFileDialog1.DefaultExt = "vlh"
                Dim strPrjN, strPrjPath, fileName As String

                If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                    SaveFileDialog1.FileName = WindowsPath(SaveFileDialog1.FileName)

                    projectType = "VLEACH"
                    strPrjN = SaveFileDialog1.FileName ''//PATH WITH PREVIOUS NAME
                    ' Example: "C:\App\Projects\Site1.vlh" gives the folder
                    ' "C:\App\Projects\Site1". The next steps give the file
                    ' "C:\App\Projects\Site1\Site1.vlh" and the name "Site1". The file name's substring
                    ' keeps its leading backslash.
                    strPrjN = strPrjN.Remove(SaveFileDialog1.FileName.LastIndexOf("."), SaveFileDialog1.FileName.Length - SaveFileDialog1.FileName.LastIndexOf("."))
                    ' CreateDirectory does nothing if the folder already exists, so reusing a
                    ' folder name is not an error here.
                    Directory.CreateDirectory(strPrjN) ''//CREATE FOLDER WITH OLD NAME

                    strPrjPath = strPrjN & "\"
                    ''REPLACE WITH OLD FOLDER WITH OLD NAME FOR COPYING
                    strPrjN = strPrjN & SaveFileDialog1.FileName.Substring(SaveFileDialog1.FileName.LastIndexOf("\"), SaveFileDialog1.FileName.Length - SaveFileDialog1.FileName.LastIndexOf("\"))
                    ' Unlike NewProject, which passes overwrite True, this copy throws if the
                    ' project file already exists. No Try in this method catches that.
                    File.Copy(Application.StartupPath & "\SystemFiles\SysProjStart.vlh", strPrjN)
                    ' This yields the bare name between the last backslash and the last dot, which
                    ' becomes the node text and the project name.
                    strPrjN = SaveFileDialog1.FileName.Substring(SaveFileDialog1.FileName.LastIndexOf("\") + 1, SaveFileDialog1.FileName.LastIndexOf(".") - SaveFileDialog1.FileName.LastIndexOf("\") - 1)
                    fileName = strPrjN
                    mainTR.Nodes(0).Nodes.Add(fileName)
                    projOrg.addProject(strPrjPath, fileName, "VLEACH")

                    Dim Ntree As System.Windows.Forms.TreeNode
                    ' The loop does not exit on a match, so every node with this text is selected
                    ' and opened in turn.
                    For Each Ntree In mainTR.Nodes(0).Nodes
                        If Ntree.Text = fileName Then
                            mainTR.SelectedNode = Ntree
                            OpenProjNew(Ntree, "VLEACH")
                        End If
                    Next
                End If

        End Select

    End Sub

    Public Sub OpenProjNew(ByVal node As TreeNode, ByVal type As String)
        Dim vleachOpen As VleachInput
        Dim activeFileName As String
        Select Case type
            Case "VLEACH"
                ' The node argument is not read. Every path comes from mainTR.SelectedNode, so
                ' each caller sets SelectedNode before calling.
                projOrg.ActProjTREE(Me.actProjTREE, projOrg.retrievePath(mainTR.SelectedNode.Parent.Index, mainTR.SelectedNode.Index) & mainTR.SelectedNode.Text & ".vlh", "VLEACH")
                TPageActProj.ImageIndex = 0
                showActProject()
                actProjTREE.ExpandAll()
                ' The first node three levels down is selected. This raises AfterSelect, so
                ' activeProjTree_Change runs before the new VleachInput below exists.
                actProjTREE.SelectedNode = actProjTREE.Nodes(0).Nodes(0).Nodes(0)
                Try
                    vleachOpen = New VleachInput(projOrg.actRetrievePath(), projOrg.retrievePath(mainTR.SelectedNode.Parent.Index, mainTR.SelectedNode.Index), mainTR.SelectedNode.Text, Me)
                    vleachOpen.MdiParent = Me

                    startPanel.Visible = False
                    vleachOpen.Show()
                    vForm = vleachOpen
                    'GET FOCUS OUT OF THE mainTR FIX
                    actProjTREE.Select()
                    'Output Files
                    FileListBox1.Path = projOrg.retrievePath(mainTR.SelectedNode.Parent.Index, mainTR.SelectedNode.Index)
                    activeFileName = mainTR.SelectedNode.Text
                    ' For a project "Site1" the list shows Site1.prf, Site1.prm, Site1.inp,
                    ' Site1.out, and every Site1*.dat file such as Site1_GWIMP.dat.
                    FileListBox1.Pattern = activeFileName & ".prf;" & activeFileName & ".prm;" & activeFileName & ".inp;" & activeFileName & ".out;" & activeFileName & "*.dat"

                    ' The tab control already holds only TPageActProj at this point, so this call
                    ' removes that page and adds it back.
                    showActProject()
                    projectType = "VLEACH"
                    MenuItem26.Enabled = True
                Catch ex As Exception
                    MsgBox(ex.Message, , "VLEACH Error")
                End Try
        End Select

    End Sub

    Public Sub saveProject()
        Select Case projectType
            Case "VLEACH"
                Try
                    ' Saving is skipped when no MDI child is open. Otherwise the input form writes
                    ' its own parameters.
                    If MdiChildren.Length = 0 Then
                        Exit Sub
                    Else
                        vForm.saveParameters()
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message, , "VLEACH Error")
                End Try
        End Select

    End Sub

    Public Sub saveAS()
        Dim strPrjN, strPrjPath, fileName As String
        Select Case projectType
            Case "VLEACH"
                SaveFileDialog1.Reset()
                SaveFileDialog1.Title = "Save As ..."
                SaveFileDialog1.InitialDirectory = Application.StartupPath & "\Projects"
                SaveFileDialog1.DefaultExt = "vlh"
                SaveFileDialog1.Filter = "Creates Project Folder\Project File|.vlh"

                If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                    SaveFileDialog1.FileName = WindowsPath(SaveFileDialog1.FileName)
                    ''//PATH WITH PREVIOUS NAME
                    strPrjN = SaveFileDialog1.FileName
                    ' The path steps match projNEW: "C:\App\Projects\New1.vlh" gives the folder
                    ' "C:\App\Projects\New1\" and the file path "C:\App\Projects\New1\New1.vlh",
                    ' which is passed to vForm.SaveAS.
                    strPrjN = strPrjN.Remove(SaveFileDialog1.FileName.LastIndexOf("."), SaveFileDialog1.FileName.Length - SaveFileDialog1.FileName.LastIndexOf("."))
                    ''//CREATE FOLDER WITH OLD NAME
                    Directory.CreateDirectory(strPrjN)
                    strPrjPath = strPrjN & "\"

                    ''REPLACE WITH OLD FOLDER WITH OLD NAME FOR COPYING
                    strPrjN = strPrjN & SaveFileDialog1.FileName.Substring(SaveFileDialog1.FileName.LastIndexOf("\"), SaveFileDialog1.FileName.Length - SaveFileDialog1.FileName.LastIndexOf("\"))
                    vForm.SaveAS(strPrjN)
                    strPrjN = SaveFileDialog1.FileName.Substring(SaveFileDialog1.FileName.LastIndexOf("\") + 1, SaveFileDialog1.FileName.LastIndexOf(".") - SaveFileDialog1.FileName.LastIndexOf("\") - 1)
                    fileName = strPrjN

                    mainTR.Nodes(0).Nodes.Add(fileName)
                    projOrg.addProject(strPrjPath, fileName, "VLEACH")
                    ' The saved copy is registered in the list before the current project is
                    ' closed. The new copy is then found by name and opened in its place.
                    vForm.saveFlag = True
                    closeproject()

                    Dim Ntree As System.Windows.Forms.TreeNode
                    For Each Ntree In mainTR.Nodes(0).Nodes
                        If Ntree.Text = fileName Then
                            mainTR.SelectedNode = Ntree
                            OpenProjNew(Ntree, "VLEACH")
                        End If
                    Next
                End If
        End Select
    End Sub
    Public Sub saveDIR()
        ' Pending row edits are committed before writing, so the file holds the current project
        ' list.
        XmlSchemaProj11.AcceptChanges()
        Dim dirFileName As String
        dirFileName = Application.StartupPath & "\SystemFiles\ProjectDir.pds"
        Dim wr As FileStream
        Try
            ' Create writes ProjectDir.pds whether or not it exists; a failure is shown.
            wr = New FileStream(dirFileName, FileMode.Create)
            XmlSchemaProj11.WriteXml(wr)
            wr.Close()
        Catch ex As Exception
            ' wr is still Nothing if the FileStream constructor threw, so it is closed only when
            ' it was opened.
            If Not wr Is Nothing Then
                wr.Close()
            End If
            MsgBox(ex.Message, , "Project List Error")
            Exit Sub
        End Try
    End Sub

    Public Sub closeproject()

        Dim theForm As Form
        Select Case projectType
            Case "VLEACH"
                ' closeProj can set cancelFlag. In that case the whole close is abandoned and any
                ' exit that closeFlag was carrying is dropped.
                vForm.closeProj()

                Try
                    If vForm.cancelFlag = True Then
                        vForm.cancelFlag = False
                        Me.closeFlag = False

                        Exit Sub

                    End If

                    TPageActProj.ImageIndex = 0
                    showMainProject()
                    startPanel.Visible = True
                    ' MdiChildren returns an array, so closing forms inside the loop does not
                    ' disturb the enumeration. Each form is shown before it is closed.
                    For Each theForm In Me.MdiChildren
                        theForm.Show()
                        theForm.Close()
                    Next
                    ' After a close, projectType is "None", so save, save-as and close do nothing
                    ' until another project is opened. The graph form is discarded.
                    projectType = "None"
                    vleachout = Nothing
                    MenuItem19.Enabled = False
                    MenuItem21.Enabled = True
                    MenuItem3.Enabled = True
                Catch ex As Exception
                End Try
        End Select

        ' MenuItem26 is disabled even when projectType was not "VLEACH".
        MenuItem26.Enabled = False

        'This must be the last code line wherewith preceded vb code .. Else problems other than file
        If closeFlag = True Then
            Application.Exit()
        End If
    End Sub

    Public Sub updatePolyTree(ByVal newName As String, ByVal oldname As String)

        ' Only the first node at the fourth level of actProjTREE whose text equals oldname is
        ' renamed. If none matches, nothing changes.
        For Each rootNode As TreeNode In Me.actProjTREE.Nodes(0).Nodes(0).Nodes(0).Nodes
            If rootNode.Text = oldname Then
                rootNode.Text = newName
                Exit Sub
            End If
        Next
    End Sub

    Public Sub openSelectedNode()
        Try
            ' Only children of "VLEACH Projects" are opened. With no selection, or the root
            ' selected, the Parent access throws and the user is asked to select a project.
            If mainTR.SelectedNode.Parent.Text = "VLEACH Projects" Then
                OpenProjNew(mainTR.SelectedNode, "VLEACH")
            End If
        Catch ex As Exception
            MsgBox("Please Select Project and Retry!", , "Error")

        End Try

    End Sub

    Public Sub openProjFile()

        OpenFileDialog1.InitialDirectory = Application.StartupPath & "\Projects"
        Dim treeName, Path As String
        Dim row As DataRow
        Dim Ntree As System.Windows.Forms.TreeNode

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            OpenFileDialog1.FileName = WindowsPath(OpenFileDialog1.FileName)
            ' For "C:\P\Site1\Site1.vlh", treeName is "Site1" and Path is "C:\P\Site1\", trailing
            ' backslash kept as the list stores it.
            treeName = OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.LastIndexOf("\") + 1, OpenFileDialog1.FileName.LastIndexOf(".") - OpenFileDialog1.FileName.LastIndexOf("\") - 1)
            Path = OpenFileDialog1.FileName.Substring(0, OpenFileDialog1.FileName.LastIndexOf("\") + 1)
            ' Only the first filter entry is acted on. Any other filter choice closes the dialog
            ' without opening anything.
            If Me.OpenFileDialog1.FilterIndex = 1 Then
                XmlSchemaProj11.AcceptChanges()
                For Each row In XmlSchemaProj11.Tables(0).Rows
                    ' A project already listed with the same type, name and folder is opened from
                    ' its existing node, so the list gains no duplicate. The node is then matched
                    ' by text alone.
                    If row(0) = "VLEACH" And row(1) = treeName And row(2) = Path Then
                        For Each Ntree In mainTR.Nodes(0).Nodes
                            If Ntree.Text = treeName Then
                                mainTR.SelectedNode = Ntree
                                openSelectedNode()
                                projectType = "VLEACH"
                                Exit Sub
                            End If
                        Next
                    End If
                Next
                ' An unlisted file is registered with projOrg and given a new node, which is
                ' selected before opening because OpenProjNew reads SelectedNode.
                projOrg.addProject(Path, treeName, "VLEACH")
                mainTR.SelectedNode = mainTR.Nodes(0).Nodes.Add(treeName)
                openSelectedNode()
                projectType = "VLEACH"
            End If
        End If
    End Sub

    Public Sub showActProject()
        ' Whatever page sits at index 0 is removed. This relies on exactly one page being in the
        ' control, as Load leaves it.
        mainTabCTL.TabPages.RemoveAt(0)

        mainTabCTL.TabPages.Add(TPageActProj)


    End Sub
    Public Sub showMainProject()
        ' The counterpart of showActProject, with the same single-page rule. closeproject uses it
        ' to return to the project list.
        mainTabCTL.TabPages.RemoveAt(0)
        mainTabCTL.TabPages.Add(TPageProj)
    End Sub

    'basically controlling any action taken against the widget

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        ' MenuItem3 and MenuItem10 both open the NewProject dialog. MenuItem15 uses the save-file
        ' route in projNEW instead.
        Me.NewProject()
    End Sub

    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        Me.NewProject()
    End Sub

    Private Sub MenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem15.Click
        projNEW("VLEACH")
    End Sub

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        saveProject()
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        saveAS()
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        Dim proc As New System.Diagnostics.Process
        Try
            proc.EnableRaisingEvents = False
            ' The manual path is wrapped in single quotes and handed to xdg-open. Any failure to
            ' start the process shows the message below.
            proc.Start("xdg-open", "'" & Application.StartupPath & "\UserManuals\Vleach.pdf'")

        Catch ex As Exception

            MsgBox("Couldn't Start Adobe Reader", , "Error")

        End Try
    End Sub

    Private Sub MenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem13.Click
        openSelectedNode()
    End Sub

    Private Sub MenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem14.Click
        Dim the_about_box As New FrmAbout
        the_about_box.Show()
    End Sub


    Private Sub MenuItem16_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem16.Click
        Dim treeName As String
        ' This Try only checks that a non-root node is selected. With no selection or the root
        ' selected, the menu does nothing.
        Try
            treeName = mainTR.SelectedNode.Parent.Text
        Catch ex As Exception
            Exit Sub
        End Try
        treeName = mainTR.SelectedNode.Text
        Dim treePath As String
        Dim response As DialogResult
        response = MsgBox("Delete " & treeName & " Project Files", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Project Delete")
        If response <> DialogResult.Yes Then
            Exit Sub
        End If

        Dim row As DataRow
        For Each row In XmlSchemaProj11.Tables(0).Rows
            ' A row must match both the name in column 1 and the folder in column 2. Two projects
            ' with the same name in different folders are therefore kept apart.
            If row(1) = treeName And row(2) = projOrg.retrievePath(mainTR.SelectedNode.Parent.Index, mainTR.SelectedNode.Index) Then
                treePath = CStr(row(2))
                ' The stored folder ends in a separator, which is cut off: "C:\P\Site1\" becomes
                ' "C:\P\Site1".
                treePath = treePath.Substring(0, treePath.Length - 1)
                Try
                    Directory.SetCurrentDirectory(Application.StartupPath)
                    ' Only this project's files go; the folder goes too, with the graph file of
                    ' the last run, once nothing else is left in it.
                    For Each treeFile As String In New String() {".vlh", ".inp", ".out", ".prm", ".prf", "_GWIMP.dat", "_SOILIMP.dat"}
                        File.Delete(treePath & "\" & treeName & treeFile)
                    Next
                    ' For example, a folder holding only GraphOutVariable.var has 1 entry and 1
                    ' match and is deleted, and an empty folder gives 0 = 0. Any other leftover
                    ' keeps the folder.
                    If Directory.GetFileSystemEntries(treePath).Length = Directory.GetFiles(treePath, "GraphOutVariable.var").Length Then Directory.Delete(treePath, True)
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.OKOnly, "Error")
                End Try
                ' projOrg.del takes the node's indices, so it has to run before the node is
                ' removed. It runs even if deleting the files failed.
                projOrg.del(mainTR.SelectedNode.Parent.Index, mainTR.SelectedNode.Index)
                ' The loop is left right after this, because deleting a row can change the
                ' collection being enumerated. The row goes at once, as removing the node raises AfterSelect.
                XmlSchemaProj11.Tables(0).Rows.Remove(row)
                mainTR.SelectedNode.Remove()
                Exit Sub
            End If
        Next
        MsgBox("Error Deleting From Project List")
        Exit Sub

    End Sub

    Private Sub MenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem17.Click

        closeproject()

    End Sub

    Private Sub MenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem18.Click
        closeproject()
        ' The list is saved after the project is closed. closeFlag is False here, so closeproject
        ' does not exit and the exit happens below.
        saveDIR()
        Application.Exit()
    End Sub

    Private Sub MenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem19.Click

        ' After the run the file list is reloaded and any old graph form is closed and dropped.
        ' The Catch covers vleachout being Nothing. The current tree selection is then shown again
        ' so new outputs appear.
        vForm.runVleach()
        FileListBox1.Refresh()
        Try
            vleachout.Close()
            vleachout = Nothing
        Catch
        End Try
        activeProjTree_Change()

    End Sub

    Private Sub MenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem20.Click

        Dim treeName As String
        Try
            treeName = mainTR.SelectedNode.Parent.Text
        Catch ex As Exception
            Exit Sub
        End Try
        treeName = mainTR.SelectedNode.Text
        Dim response As DialogResult
        response = MsgBox("Remove " & treeName & " Project from Project Directory", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Remove Project")
        If response <> DialogResult.Yes Then
            Exit Sub
        End If
        Dim row As DataRow
        For Each row In XmlSchemaProj11.Tables(0).Rows
            If row(1) = treeName And row(2) = projOrg.retrievePath(mainTR.SelectedNode.Parent.Index, mainTR.SelectedNode.Index) Then

                ' Same matching and order as the delete menu, but only the list entry and the node
                ' go. The project files stay on disk.
                projOrg.del(mainTR.SelectedNode.Parent.Index, mainTR.SelectedNode.Index)
                XmlSchemaProj11.Tables(0).Rows.Remove(row)
                mainTR.SelectedNode.Remove()
                ' The removal is committed at once.
                XmlSchemaProj11.AcceptChanges()

                Exit Sub
            End If

        Next
        MsgBox("Error Deleting From Project List")
        Exit Sub
    End Sub

    Private Sub MenuItem21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem21.Click
        openProjFile()

    End Sub


    Private Sub MenuItem25_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem25.Click
        Try
            Dim strtemp As String
            strtemp = projOrg.actRetrievePath()
            ' Everything after the last backslash of the active path is replaced by the selected
            ' file. "C:\P\Site1\Site1.vlh" with "Site1_GWIMP.dat" gives
            ' "C:\P\Site1\Site1_GWIMP.dat", passed in double quotes.
            strtemp = strtemp.Substring(0, strtemp.LastIndexOf("\") + 1)
            strtemp = strtemp & FileListBox1.SelectedItem
            Dim proc As New System.Diagnostics.Process
            proc.EnableRaisingEvents = False
            proc.Start(Application.StartupPath & "\SystemFiles\GUI_EXCEL.EXE", """" & strtemp & """")
        Catch
            MsgBox("Error: Unable to create Excel Application", , "Error")
        End Try
    End Sub


    Private Sub MenuItem26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem26.Click
        Dim strStartupPath As String
        ' The folder opened is the input form's project path for "VLEACH", projOrg's active folder
        ' for "PESTAN", and the Projects folder under the startup path otherwise.
        If projectType = "VLEACH" Or projectType = "PESTAN" Then
            If projectType = "VLEACH" Then
                strStartupPath = vForm.projectPath
            Else
                strStartupPath = projOrg.actFlderPath
            End If
        Else
            strStartupPath = Application.StartupPath & "\Projects"
        End If
        Process.Start("IEXPLORE.EXE", "'" & strStartupPath & "'")

    End Sub


    Private Sub mainTR_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles mainTR.AfterSelect
        Dim strNodeName As String
        strNodeName = mainTR.SelectedNode.Text
        ' The two group headers clear both labels, which Button1 reads as "no project selected".
        If strNodeName = "VLEACH Projects" Or strNodeName = "PESTAN Projects" Then
            Label7.Text = ""
            Label8.Text = ""
        Else
            Dim row As DataRow
            For Each row In XmlSchemaProj11.Tables(0).Rows
                ' The first row with this name in column 1 fills the labels. A node with no
                ' matching row leaves the previous text in place.
                If row(1) = strNodeName Then
                    Label7.Text = CStr(row(1))

                    Label8.Text = CStr(row(2))
                    Exit Sub

                End If
            Next
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Label8 holds the folder set by mainTR_AfterSelect. It is empty only after a header node
        ' was selected, or before any selection.
        If Label8.Text = "" Then
            MsgBox("Please Select a Project", , "VLEACH")
        Else

            Dim strStartupPath As String

            strStartupPath = Label8.Text

            Process.Start("IEXPLORE.EXE", "'" & strStartupPath & "'")
        End If
    End Sub

    Private Sub MenuItem28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem28.Click


        Dim proc As New System.Diagnostics.Process
        Try
            proc.EnableRaisingEvents = False
            proc.Start("xdg-open", "'" & Application.StartupPath & "\UserManuals\WinInterface_Manual.pdf'")

        Catch ex As Exception

            MsgBox("Couldn't Start Adobe Reader", , "Error")

        End Try
    End Sub

    Public Function getPolyOutOption(ByVal polyName As String) As String
        Dim row As XMLSchemaInit.PolyDataRow
        ' Returns "PlotVariable;PlotTime" for the first PolyData row titled polyName, with
        ' PlotTime passed through CDbl. For example, a PlotTime of 10.5 gives "…;10.5". With no
        ' match the function ends without Return and yields Nothing.
        For Each row In vForm.XmlSchemaInit1.Tables("PolyData").Rows
            If row.PolyTitle = polyName Then
                Return row.PlotVariable & ";" & CDbl(row.PlotTime)
            End If
        Next
    End Function

    Public Sub NewProject()
        Dim MyOtherForm As New NewProject(projOrg.getDataset) ' must pass main DataSET
        Dim Ntree As System.Windows.Forms.TreeNode
        If MyOtherForm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' TextBox2 is used as the folder and joined directly to TextBox1 and ".vlh", so it has
            ' to end with a separator. The baseline branch copies TextBox4 & TextBox3 & ".vlh",
            ' while the empty branch copies the template. Both overwrite an existing file.
            If MyOtherForm.RadioButton2.Checked Then 'create with BaseLine
                Try

                    System.IO.Directory.CreateDirectory(MyOtherForm.TextBox2.Text)
                    System.IO.File.Copy(MyOtherForm.TextBox4.Text & MyOtherForm.TextBox3.Text & ".vlh", MyOtherForm.TextBox2.Text & MyOtherForm.TextBox1.Text & ".vlh", True)
                    ' The node is added before projOrg.addProject, and selected before
                    ' OpenProjNew, which reads SelectedNode.
                    Ntree = mainTR.Nodes(0).Nodes.Add(MyOtherForm.TextBox1.Text)

                    projOrg.addProject(MyOtherForm.TextBox2.Text, MyOtherForm.TextBox1.Text, "VLEACH")
                    mainTR.SelectedNode = Ntree
                    OpenProjNew(Ntree, "VLEACH")
                Catch er As Exception
                    MsgBox(er.Message, , "Error Creating Project")
                End Try


            Else 'create with Empty
                Try
                    System.IO.Directory.CreateDirectory(MyOtherForm.TextBox2.Text)
                    System.IO.File.Copy(Application.StartupPath & "\SystemFiles\SysProjStart.vlh", MyOtherForm.TextBox2.Text & MyOtherForm.TextBox1.Text & ".vlh", True)
                    Ntree = mainTR.Nodes(0).Nodes.Add(MyOtherForm.TextBox1.Text)
                    projOrg.addProject(MyOtherForm.TextBox2.Text, MyOtherForm.TextBox1.Text, "VLEACH")
                    mainTR.SelectedNode = Ntree
                    OpenProjNew(Ntree, "VLEACH")
                Catch ex As Exception
                    MsgBox(ex.Message, , "Error Creating Project")
                End Try
            End If

        End If
    End Sub

    Private Sub MenuItem4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        Dim proc As New System.Diagnostics.Process
        Try
            proc.EnableRaisingEvents = False
            ' The help file path is quoted and opened through xdg-open. A failure to start it
            ' shows the message below.
            proc.Start("xdg-open", "'" & Application.StartupPath & "\VLEACH HELP.chm'")
        Catch ex As Exception
            MsgBox("Couldn't Start Help File", , "Error")
        End Try
    End Sub
End Class
