''' <summary>
''' The tests make, save, open, close, remove and delete projects through the menu items, and
''' Answering fills each modal dialog the click opens. Folder removes any folder left by an earlier
''' run, so each test starts without that project. Listed reads the project names under the tree
''' root in order. Fill and Choose build the answers that Answering hands to each dialog.
''' ProjectFileTests reuses these helpers, and every test ends with Finish so no exit prompt
''' appears.
''' </summary>
Public Class ProjectTests

    ''' <summary>
    ''' The folder and its contents are deleted but not created again, so any folder that exists
    ''' afterward was made by the application.
    ''' </summary>
    Shared Function Folder(ByVal name As String) As String
        Dim dir As String = Application.StartupPath & "\Projects\" & name & "\"
        If Directory.Exists(dir) Then Directory.Delete(dir, True)
        Return dir
    End Function

    Shared Function Listed(ByVal main As MIDImainAPP) As String()
        ' Only the direct children of the root are read, in tree order; the root's own text is
        ' left out.
        Return (From n As TreeNode In main.mainTR.Nodes(0).Nodes Select n.Text).ToArray()
    End Function

    ''' <summary>
    ''' Returns an answer for Answering that casts the dialog to NewProject. With baseline Nothing
    ''' only the name is typed, and the dialog's default makes an empty project. Otherwise
    ''' RadioButton2 and ListBox1 pick the baseline to copy. OK closes the dialog as accepted.
    ''' </summary>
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
        ' Both folders are cleared before the first click, so the files checked below can only
        ' come from this run.
        Dim empty As String = Folder("Empty1"), copy As String = Folder("Copy1")
        Answering(Sub() main.MenuItem3.PerformClick(), Fill("Empty1", Nothing))
        Assert.True(File.Exists(empty & "Empty1.vlh"))
        ' A new project is appended after Sample, not sorted in.
        Assert.Equal({"Sample", "Empty1"}, Listed(main))
        Assert.Equal("New VLEACH Project", main.vForm.editTitle.Text)
        Assert.Equal(0, main.vForm.ListBox1.Items.Count)

        ' The open project is closed, with No to its prompt, before MenuItem10 opens the same
        ' NewProject dialog again.
        Answering(Sub() main.MenuItem17.PerformClick(), Reply(DialogResult.No))
        Answering(Sub() main.MenuItem10.PerformClick(), Fill("Copy1", "Sample"))
        Assert.Equal({"Sample", "Empty1", "Copy1"}, Listed(main))
        ' projectPath keeps the trailing backslash that Folder returns.
        Assert.Equal(copy, main.vForm.projectPath)
        Assert.Equal("Sample Project - TCE", main.vForm.editTitle.Text)
        Finish(main)
    End Sub

    ''' <summary>Job 4: the save dialog of MenuItem15 makes a project folder with its .vlh, listed and opened.</summary>
    <Fact>
    Public Sub SaveDialogMakesAProjectFolder()
        Dim main As MIDImainAPP = StartMain()
        Dim dir As String = Folder("Site2")
        ' TrimEnd drops the last backslash, so the chosen file is "...\Projects\Site2.vlh" beside
        ' the folder. The application then makes the folder Site2 with Site2.vlh inside it, as the
        ' next line checks.
        Answering(Sub() main.MenuItem15.PerformClick(), Choose(dir.TrimEnd("\"c) & ".vlh"))
        Assert.True(File.Exists(dir & "Site2.vlh"))
        Assert.Equal({"Sample", "Site2"}, Listed(main))
        ' The path read back through retrievePath ends in a backslash, like Folder's result.
        Assert.Equal(dir, main.projOrg.retrievePath(0, 1))
        Assert.Equal("Site2", main.projOrg.actName)
        Assert.Equal("New VLEACH Project", main.vForm.editTitle.Text)
        Finish(main)
    End Sub
End Class

''' <summary>
''' The tests cover opening a .vlh from any folder, saving, closing, exiting and removing. They use
''' ProjectTests' Folder, Fill and Listed.
''' </summary>
Public Class ProjectFileTests

    ''' <summary>Job 5: a project file opened from another folder is listed once, however often it is opened.</summary>
    <Fact>
    Public Sub OpenedProjectFileIsListedOnce()
        ' The file lives under a new temp folder, outside Projects, and its folder is named Site3
        ' after the file.
        Dim dir As String = Path.Combine(Path.GetTempPath(), "vleach" & Guid.NewGuid().ToString("N"), "Site3") & "/"
        Directory.CreateDirectory(dir)
        File.Copy(Application.StartupPath & "\Projects\Sample\Sample.vlh", dir & "Site3.vlh")
        Dim main As MIDImainAPP = StartMain()
        ' Opening the same file twice must still leave exactly two entries in the list.
        For i As Integer = 1 To 2
            Answering(Sub() main.MenuItem21.PerformClick(), Choose(dir & "Site3.vlh"))
            Assert.Equal({"Sample", "Site3"}, ProjectTests.Listed(main))
            Assert.Equal("Site3", main.projOrg.actName)
            ' The temp path is joined with "/", while actFlderPath holds backslashes, so the
            ' expected value is converted.
            Assert.Equal(dir.Replace("/", "\"), main.projOrg.actFlderPath)
            ' Closing between openings makes the second opening start with no project open.
            Answering(Sub() main.MenuItem17.PerformClick(), Reply(DialogResult.No))
        Next
        Finish(main)
    End Sub

    ''' <summary>The saved .vlh is one XML document, with nothing of an older file after it.</summary>
    Shared Sub WellFormed(ByVal file As String)
        Dim doc As New Xml.XmlDocument
        doc.Load(file)
    End Sub

    ''' <summary>Job 8: Save writes the edits to the .vlh; Save As makes a new project with them and opens it.</summary>
    <Fact>
    Public Sub SaveAndSaveAsKeepTheEdits()
        Dim dir As String = ProjectTests.Folder("Saved")
        Dim copy As String = ProjectTests.Folder("SavedCopy")
        Dim main As MIDImainAPP = StartMain()
        Answering(Sub() main.MenuItem3.PerformClick(), ProjectTests.Fill("Saved", "Sample"))
        main.vForm.editSimTime.Text = "35"
        ' WriteValue pushes the new text into the bound data now; setting Text alone leaves the
        ' data unchanged until validation, so Save would write the old value.
        main.vForm.editSimTime.DataBindings(0).WriteValue()
        main.MenuItem6.PerformClick()
        WellFormed(dir & "Saved.vlh")
        Answering(Sub() main.MenuItem17.PerformClick(), Reply(DialogResult.No))
        ' Saved is the second node, after Sample. Reopening it with MenuItem13 reads the value
        ' back from the file, not from the form.
        main.mainTR.SelectedNode = main.mainTR.Nodes(0).Nodes(1)
        main.MenuItem13.PerformClick()
        Assert.Equal("35", main.vForm.editSimTime.Text)

        main.vForm.editSimTime.Text = "45"
        main.vForm.editSimTime.DataBindings(0).WriteValue()
        ' The chosen name is the folder path without its last backslash, so the new project takes
        ' the name SavedCopy.
        Answering(Sub() main.MenuItem7.PerformClick(), Choose(copy.TrimEnd("\"c)))
        Assert.Equal({"Sample", "Saved", "SavedCopy"}, ProjectTests.Listed(main))
        WellFormed(copy & "SavedCopy.vlh")
        Assert.Equal("SavedCopy", main.projOrg.actName)
        Assert.Equal("45", main.vForm.editSimTime.Text)
        Finish(main)
    End Sub

    ''' <summary>Job 13: Close with Cancel keeps the project open, Don't Save drops the edits, Save keeps them.</summary>
    <Fact>
    Public Sub CloseDialogCancelsDiscardsOrSaves()
        Dim dir As String = ProjectTests.Folder("Closing")
        Dim main As MIDImainAPP = StartMain()
        Answering(Sub() main.MenuItem3.PerformClick(), ProjectTests.Fill("Closing", "Sample"))
        main.vForm.editTitle.Text = "Edited"
        main.vForm.editTitle.DataBindings(0).WriteValue()
        ' With Cancel, Captions shows that exactly one dialog appeared, and the project stays
        ' open.
        Answering(Sub() main.MenuItem17.PerformClick(), Reply(DialogResult.Cancel))
        Assert.Equal({"Close Project"}, Captions)
        Assert.Equal("VLEACH", main.projectType)
        Answering(Sub() main.MenuItem17.PerformClick(), Reply(DialogResult.No))
        Assert.Equal("None", main.projectType)
        ' Reopening shows the title copied from Sample, so the edit dropped with No never reached
        ' the file.
        main.MenuItem13.PerformClick()
        Assert.Equal("Sample Project - TCE", main.vForm.editTitle.Text)
        main.vForm.editTitle.Text = "Edited"
        main.vForm.editTitle.DataBindings(0).WriteValue()
        ' Reply presses the dialog's OK button if it has one; otherwise it closes the dialog with
        ' OK.
        Answering(Sub() main.MenuItem17.PerformClick(), Reply(DialogResult.OK))
        WellFormed(dir & "Closing.vlh")
        main.MenuItem13.PerformClick()
        Assert.Equal("Edited", main.vForm.editTitle.Text)
        Finish(main)
    End Sub

    ''' <summary>Job 13: Exit saves the project list; the next start shows it as it was left.</summary>
    <Fact>
    Public Sub ExitSavesTheProjectList()
        ' Only the deletion matters here; the returned path is unused.
        ProjectTests.Folder("Kept")
        Dim main As MIDImainAPP = StartMain()
        Answering(Sub() main.MenuItem3.PerformClick(), ProjectTests.Fill("Kept", Nothing))
        Answering(Sub() main.MenuItem18.PerformClick(), Reply(DialogResult.No))
        ' The exit leaves a quit message behind, and TakeQuit absorbs it before the next window
        ' runs a modal loop.
        TakeQuit()
        ' Or evaluates both sides; either a disposed or a hidden window passes.
        Assert.True(main.IsDisposed Or Not main.Visible)
        ' A plain new window, not StartMain, so the list saved at exit is read instead of the
        ' restored shipped copy.
        Dim again As New MIDImainAPP
        again.Show()
        Assert.Equal({"Sample", "Kept"}, ProjectTests.Listed(again))
        again.mainTR.SelectedNode = again.mainTR.Nodes(0).Nodes(1)
        again.MenuItem13.PerformClick()
        Assert.Equal("Kept", again.projOrg.actName)
        Finish(again)
    End Sub

    ''' <summary>Job 14: Remove drops a project from the list but not its folder; Delete drops both.</summary>
    <Fact>
    Public Sub RemoveKeepsTheFolderAndDeleteDropsIt()
        Dim removed As String = ProjectTests.Folder("Removed"), deleted As String = ProjectTests.Folder("Deleted")
        Dim main As MIDImainAPP = StartMain()
        Answering(Sub() main.MenuItem3.PerformClick(), ProjectTests.Fill("Removed", Nothing))
        Answering(Sub() main.MenuItem17.PerformClick(), Reply(DialogResult.No))
        Answering(Sub() main.MenuItem3.PerformClick(), ProjectTests.Fill("Deleted", Nothing))
        Answering(Sub() main.MenuItem17.PerformClick(), Reply(DialogResult.No))

        ' The order is Sample, Removed, Deleted, so index 1 is Removed.
        main.mainTR.SelectedNode = main.mainTR.Nodes(0).Nodes(1)
        Answering(Sub() main.MenuItem20.PerformClick(), Reply(DialogResult.Yes))
        Assert.Equal({"Remove Project"}, Captions)
        Assert.Equal({"Sample", "Deleted"}, ProjectTests.Listed(main))
        Assert.True(File.Exists(removed & "Removed.vlh"))

        ' After the removal, Deleted has moved up to index 1.
        main.mainTR.SelectedNode = main.mainTR.Nodes(0).Nodes(1)
        Answering(Sub() main.MenuItem16.PerformClick(), Reply(DialogResult.Yes))
        Assert.Equal({"Sample"}, ProjectTests.Listed(main))
        Assert.False(Directory.Exists(deleted))

        ' A project opened from a folder that holds other files loses only its own files.
        File.WriteAllText(removed & "notes.txt", "")
        ' Reopening Removed's file lists it again, now from a folder that also holds notes.txt.
        Answering(Sub() main.MenuItem21.PerformClick(), Choose(removed & "Removed.vlh"))
        Answering(Sub() main.MenuItem17.PerformClick(), Reply(DialogResult.No))
        Answering(Sub() main.MenuItem16.PerformClick(), Reply(DialogResult.Yes))
        Assert.Equal({"Sample"}, ProjectTests.Listed(main))
        Assert.False(File.Exists(removed & "Removed.vlh"))
        Assert.True(File.Exists(removed & "notes.txt"))
        ' Sample still resolves to its own folder after the deletions.
        main.mainTR.SelectedNode = main.mainTR.Nodes(0).Nodes(0)
        Assert.Equal(Application.StartupPath & "\Projects\Sample\", main.Label8.Text)
        Finish(main)
    End Sub
End Class
