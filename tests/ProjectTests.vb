Public Class ProjectTests

    Shared Function Folder(ByVal name As String) As String
        Dim dir As String = Application.StartupPath & "\Projects\" & name & "\"
        If Directory.Exists(dir) Then Directory.Delete(dir, True)
        Return dir
    End Function

    Shared Function Listed(ByVal main As MIDImainAPP) As String()
        Return (From n As TreeNode In main.mainTR.Nodes(0).Nodes Select n.Text).ToArray()
    End Function

    Shared Function Fill(ByVal name As String, ByVal baseline As String) As Func(Of Form, DialogResult)
        Return Function(f As Form)
                   Dim dialog As NewProject = CType(f, NewProject)
                   dialog.TextBox1.Text = name
                   If baseline IsNot Nothing Then
                       dialog.RadioButton2.Checked = True
                       dialog.ListBox1.SelectedItem = baseline
                   End If
                   Return DialogResult.OK
               End Function
    End Function

    ''' <summary>Job 3: the New Project dialog makes an empty project or a copy of a baseline, lists and opens it.</summary>
    <Fact>
    Public Sub NewProjectIsEmptyOrACopyOfABaseline()
        Dim main As MIDImainAPP = StartMain()
        Dim empty As String = Folder("Empty1"), copy As String = Folder("Copy1")
        Answering(Sub() main.MenuItem3.PerformClick(), Fill("Empty1", Nothing))
        Assert.True(File.Exists(empty & "Empty1.vlh"))
        Assert.Equal({"Sample", "Empty1"}, Listed(main))
        Assert.Equal("New VLEACH Project", main.vForm.editTitle.Text)
        Assert.Equal(0, main.vForm.ListBox1.Items.Count)

        Answering(Sub() main.MenuItem17.PerformClick(), Reply(DialogResult.No))
        Answering(Sub() main.MenuItem10.PerformClick(), Fill("Copy1", "Sample"))
        Assert.Equal({"Sample", "Empty1", "Copy1"}, Listed(main))
        Assert.Equal(copy, main.vForm.projectPath)
        Assert.Equal("Sample Project - TCE", main.vForm.editTitle.Text)
        Finish(main)
    End Sub

    ''' <summary>Job 4: the save dialog of MenuItem15 makes a project folder with its .vlh, listed and opened.</summary>
    <Fact>
    Public Sub SaveDialogMakesAProjectFolder()
        Dim main As MIDImainAPP = StartMain()
        Dim dir As String = Folder("Site2")
        Answering(Sub() main.MenuItem15.PerformClick(), Choose(dir.TrimEnd("\"c) & ".vlh"))
        Assert.True(File.Exists(dir & "Site2.vlh"))
        Assert.Equal({"Sample", "Site2"}, Listed(main))
        Assert.Equal(dir, main.projOrg.retrievePath(0, 1))
        Assert.Equal("Site2", main.projOrg.actName)
        Assert.Equal("New VLEACH Project", main.vForm.editTitle.Text)
        Finish(main)
    End Sub
End Class
