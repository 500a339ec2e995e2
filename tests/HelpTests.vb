''' <summary>
''' The tests put shell-script recorders first on PATH in place of the programs the application
''' starts. They then click menu items and buttons and compare the path the application passed with
''' the expected project folder or document. Recorders must run before the click it watches.
''' Recorded polls for the recorder's output because the started process runs apart from the test.
''' Each argument file is deleted before the next click, so every check reads the argument of that
''' click alone.
''' </summary>
Public Class HelpTests

    ''' <summary>
    ''' Puts recorders named IEXPLORE.EXE and xdg-open first on PATH; each writes the argument it
    ''' was started with to a file of its own name.
    ''' </summary>
    Shared Function Recorders() As String
        ' A new Guid folder per call keeps each test's recorders and their output apart, and the
        ' trailing "/" lets file names be appended directly.
        Dim dir As String = Path.Combine(Path.GetTempPath(), "rec" & Guid.NewGuid().ToString("N")) & "/"
        Directory.CreateDirectory(dir)
        For Each name As String In {"IEXPLORE.EXE", "xdg-open"}
            ' printf writes all arguments joined by spaces with no newline into "<name>.arg" next
            ' to the script, so the file compares equal to the expected path as it stands.
            File.WriteAllText(dir & name, "#!/bin/sh" & vbLf & "printf '%s' ""$*"" > """ & dir & name & ".arg""" & vbLf)
            ' WaitForExit makes the scripts executable before PATH points at them.
            Process.Start("chmod", "+x " & dir & name).WaitForExit()
        Next
        ' The ":" separator is the Unix one; the change holds for the whole process, and each
        ' later call puts its own newer folder in front.
        Environment.SetEnvironmentVariable("PATH", dir & ":" & Environment.GetEnvironmentVariable("PATH"))
        Return dir
    End Function

    Shared Function Recorded(ByVal file As String) As String
        ' 50 tries of 100 ms give about five seconds; a file that exists but is still empty is not
        ' read yet, and Nothing on timeout makes the Assert fail instead of hanging.
        For i As Integer = 1 To 50
            If IO.File.Exists(file) AndAlso New FileInfo(file).Length > 0 Then Return IO.File.ReadAllText(file)
            Threading.Thread.Sleep(100)
        Next
        Return Nothing
    End Function

    ''' <summary>Job 15: Button1 and MenuItem26 open the project folder.</summary>
    <Fact>
    Public Sub FolderItemsOpenTheProjectFolder()
        Dim dir As String = Recorders()
        Dim main As MIDImainAPP = RunTests.OpenSample()
        main.MenuItem26.PerformClick()
        Assert.Equal(Application.StartupPath & "\Projects\Sample\", Recorded(dir & "IEXPLORE.EXE.arg"))
        ' Deleting the file keeps the second check from passing on the first click's argument.
        File.Delete(dir & "IEXPLORE.EXE.arg")
        ' The project is closed, with No given to its prompt, so Button1 is checked from a tree
        ' selection with no project open.
        Answering(Sub() main.MenuItem17.PerformClick(), Reply(DialogResult.No))
        main.mainTR.SelectedNode = main.mainTR.Nodes(0).Nodes(0)
        main.Button1.PerformClick()
        Assert.Equal(Application.StartupPath & "\Projects\Sample\", Recorded(dir & "IEXPLORE.EXE.arg"))
        Finish(main)
    End Sub

    ''' <summary>Job 16: the manuals and the help file reach the viewer; About names the program and its version.</summary>
    <Fact>
    Public Sub HelpItemsOpenTheirDocumentsAndAboutShowsTheVersion()
        Dim dir As String = Recorders()
        Dim main As MIDImainAPP = StartMain()
        ' Each pair is a menu item and the path, below StartupPath, that its click must hand to
        ' xdg-open.
        For Each item As KeyValuePair(Of MenuItem, String) In {New KeyValuePair(Of MenuItem, String)(main.MenuItem8, "\UserManuals\Vleach.pdf"),
                                                                New KeyValuePair(Of MenuItem, String)(main.MenuItem28, "\UserManuals\WinInterface_Manual.pdf"),
                                                                New KeyValuePair(Of MenuItem, String)(main.MenuItem4, "\VLEACH HELP.chm")}
            File.Delete(dir & "xdg-open.arg")
            item.Key.PerformClick()
            Assert.Equal(Application.StartupPath & item.Value, Recorded(dir & "xdg-open.arg"))
        Next
        main.MenuItem14.PerformClick()
        ' Single throws unless exactly one About window is open.
        Dim about As FrmAbout = Application.OpenForms.OfType(Of FrmAbout)().Single()
        Assert.Equal("VleachGUI" & vbCrLf & "Version 1.0.0", about.Label1.Text)
        about.Close()
        Finish(main)
    End Sub
End Class
