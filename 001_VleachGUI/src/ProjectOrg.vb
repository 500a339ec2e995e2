Imports System.IO
Imports System.xml
''' <summary>
''' Keeps the project list. Child i of MainTREE's root is a project name and child i of pathTree's
''' root is its path, so both trees must be filled in the same row order.
''' </summary>
Public Class ProjectOrg
    'Holds projects
    'Holds hierarchical project data structure
    Public MainTREE As TreeView
    Dim ds1 As Dataset
    Public pathTree As New TreeView
    'Holds active project data
    Public actTREE As TreeView
    Public actPathTREE As New TreeView
    Public actPath As String
    Public actName As String
    Public actFlderPath As String
    Public vleachCT As Integer

    Public Sub New(ByVal mainTR As TreeView, ByVal ds As DataSet)
        MainTREE = mainTR
        ds1 = ds
        Call load_dataset()
        ' At least one row must be present after loading, or Rows(0) throws. A first cell of
        ' "INIT" marks an unused list, which is replaced by the Sample project.
        If ds1.Tables(0).Rows(0)(0) = "INIT" Then
            ds1.Tables(0).Rows(0).Delete()
            ds1.AcceptChanges()
            Call addProject(Application.StartupPath & "\Projects\Sample\", "Sample", "VLEACH")
            ' loadTree adds the path of every row, Sample's included.
            pathTree.Nodes(0).Nodes.Clear()
        End If
        Call loadTree()
    End Sub
    Sub load_dataset()
        ' Created 5/12/2005
        ' This function loads the dataset that holds the project paths

        Dim fs As Stream
        Dim file As String = Application.StartupPath & "\SystemFiles\ProjectDir.pds"

        Try
            ' If the file cannot be opened, the exception is shown and ds1 keeps whatever it
            ' held before, because Clear runs only after a successful open.
            fs = New FileStream(file, FileMode.Open)
            ds1.Clear()
            ds1.readXml(fs)
            fs.Close()
        Catch ex As Exception
            If fs IsNot Nothing Then fs.Close()
            MsgBox(ex.Message, , "Project List Error")
        End Try

        ' loadTree adds every project under Nodes(0), so these roots must exist before it runs.
        MainTREE.Nodes.Add("VLEACH Projects")
        pathTree.Nodes.Add("VLEACH Projects")

    End Sub
    Sub loadTree()
        ' Created 5/12/2005
        ' This function adds the rows of the Dataset to the Trees
        Dim dr As DataRow  'RowType in DSet
        vleachCT = 0
        ' Row columns are type, name and path, in the order addProject writes them.
        For Each dr In ds1.Tables(0).Rows
            ' Load children into this undernode
            MainTREE.Nodes(0).Nodes.Add(dr(1))
            ' Load children into this undernode
            pathTree.Nodes(0).Nodes.Add(dr(2))
            vleachCT += 1
        Next dr

    End Sub
    Sub ActProjTREE(ByVal TR As TreeView, ByVal path As String, ByVal Type As String)
        Select Case Type
            Case "VLEACH"
                actPath = path
                ' For "C:\P\S\run.inp", actFlderPath is "C:\P\S\" and actName is "run". The file
                ' part needs a "." or Substring(0, -1) throws.
                actFlderPath = path.Substring(0, path.LastIndexOf("\") + 1)
                Dim file As String = path.Substring(path.LastIndexOf("\") + 1)
                file = file.Substring(0, file.LastIndexOf("."))
                actName = file
                actTREE = TR
                actTREE.Nodes.Clear()
                actTREE.Nodes.Add("Project: " & file)
                ' The section nodes are addressed by index, Nodes(0) for parameters and Nodes(1)
                ' for results, so this order must be kept.
                actTREE.Nodes(0).Nodes.Add("Simulation Parameters")
                actTREE.Nodes(0).Nodes(0).Nodes.Add("Polygon(s)")
                actTREE.Nodes(0).Nodes.Add("Model Results")
                actTREE.Nodes(0).Nodes(1).Nodes.Add("View File Output")
                actTREE.Nodes(0).Nodes(1).Nodes.Add("View Graphical Output")
        End Select
    End Sub
    Function actRetrievePath() As String
        Return actPath
    End Function
    Function actRetrieveName() As String
        Return actName
    End Function
    Function actRetrieveFlderPath() As String
        Return actFlderPath
    End Function
    Function retrievePath(ByVal rootIDX As Integer, ByVal itemIDX As Integer) As String
        Return pathTree.Nodes(rootIDX).Nodes(itemIDX).Text
    End Function
    Sub del(ByVal rootIDX As Integer, ByVal itemIDX As Integer)
        ' Removes the path only; the name node and the dataset row stay.
        pathTree.Nodes(rootIDX).Nodes(itemIDX).Remove()
    End Sub
    Sub addProject(ByVal filename As String, ByVal projname As String, ByVal type As String)
        Dim itm(2) As String
        Select Case type
            Case "VLEACH"
                itm(0) = "VLEACH"
                itm(1) = projname
                itm(2) = filename
                ' True accepts the row at once, so it is not reported as a pending change.
                ds1.Tables(0).LoadDataRow(itm, True)
                pathTree.Nodes(0).Nodes.Add(filename)
        End Select
    End Sub
    Function getDataset() As Dataset
        Return ds1
    End Function
End Class
