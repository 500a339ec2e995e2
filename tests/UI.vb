''' <summary>
''' Answers the modal dialogs and message boxes a test's action opens, as a user would, and keeps
''' the caption of each one it answered.
''' </summary>
Public Module UI
    Public Captions As New List(Of String)

    ''' <summary>
    ''' Runs action; each modal form it opens is handed in turn to the next answer, which fills it
    ''' in and returns the DialogResult that closes it.
    ''' </summary>
    Public Sub Answering(ByVal action As Action, ByVal ParamArray answers() As Func(Of Form, DialogResult))
        Dim queue As New Queue(Of Func(Of Form, DialogResult))(answers)
        Dim timer As New Timer With {.Interval = 150}
        Dim idle As Integer = 0
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       If f.Modal AndAlso f.Visible AndAlso queue.Count > 0 Then
                                           Captions.Add(f.Text)
                                           f.DialogResult = queue.Dequeue()(f)
                                           Exit For
                                       ElseIf f.Modal AndAlso f.Visible Then
                                           ' A dialog nobody expected fails the test instead of hanging it.
                                           idle += 1
                                           If idle > 20 Then
                                               Captions.Add("unanswered: " & f.Text)
                                               f.DialogResult = DialogResult.Cancel
                                           End If
                                           Exit For
                                       End If
                                   Next
                               End Sub
        Captions.Clear()
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
    End Sub

    ''' <summary>Presses the button named after result (a message box's Yes, No, OK), or else closes with result.</summary>
    Public Function Reply(ByVal result As DialogResult) As Func(Of Form, DialogResult)
        Return Function(f As Form)
                   For Each b As Button In f.Controls.OfType(Of Button)()
                       If b.Text.Replace("&", "") = result.ToString() Then
                           b.PerformClick()
                           Return f.DialogResult
                       End If
                   Next
                   Return result
               End Function
    End Function

    ''' <summary>Starts the main window on the project list as it was first shipped.</summary>
    Public Function StartMain() As MIDImainAPP
        Dim list As String = Application.StartupPath & "\SystemFiles\ProjectDir.pds"
        If Not File.Exists(list & ".orig") Then File.Copy(list, list & ".orig")
        File.Copy(list & ".orig", list, True)
        Dim main As New MIDImainAPP
        main.Show()
        Return main
    End Function

    ''' <summary>Closes the window without the save and exit steps of a user's close.</summary>
    Public Sub Finish(ByVal main As MIDImainAPP)
        main.closeFlag = True
        main.Dispose()
    End Sub

    ''' <summary>Types a file name into Mono's file dialog, as "/" path, and presses its Open or Save button.</summary>
    Public Function Choose(ByVal path As String) As Func(Of Form, DialogResult)
        Return Function(f As Form)
                   Dim controls As New List(Of Control)
                   Dim pending As New Queue(Of Control)(New Control() {f})
                   While pending.Count > 0
                       Dim c As Control = pending.Dequeue()
                       controls.Add(c)
                       For Each child As Control In c.Controls
                           pending.Enqueue(child)
                       Next
                   End While
                   controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path.Replace("\", "/")
                   controls.OfType(Of Button)().First(Function(b) b.Text = "Open" Or b.Text = "Save").PerformClick()
                   Return f.DialogResult
               End Function
    End Function

    ''' <summary>
    ''' Application.Exit leaves a quit message that would end the next modal loop at once; a
    ''' throwaway dialog takes it.
    ''' </summary>
    Public Sub TakeQuit()
        Using f As New Form, t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub() f.Close()
            t.Start()
            f.ShowDialog()
        End Using
    End Sub

    Public Sub Pump()
        For i As Integer = 1 To 5
            Application.DoEvents()
        Next
    End Sub
End Module
