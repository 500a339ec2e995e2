Partial Class MIDImainAPP

    ''' <summary>
    ''' While a maximized child window is active, Mono shows a copy of MainMenu1 taken when that
    ''' child was first maximized. Each time a menu of the copy opens, its items take the enabled
    ''' state of the items they copy, so Run, Export and Open Folder follow what the code sets.
    ''' </summary>
    Private Sub MainMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem1.Popup, MenuItem2.Popup, MenuItem9.Popup, MenuItem24.Popup
        Dim shown As MenuItem = CType(sender, MenuItem)
        Dim original As MenuItem
        For Each original In MainMenu1.MenuItems
            If original.Text = shown.Text And Not original Is shown Then
                For i As Integer = 0 To shown.MenuItems.Count - 1
                    shown.MenuItems(i).Enabled = original.MenuItems(i).Enabled
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Mono's file dialogs answer with "/" paths; the code that reads them takes the name and
    ''' folder apart at "\". A path below the program's folder keeps that folder as
    ''' Application.StartupPath spells it, so it matches the paths the project list holds.
    ''' </summary>
    Private Function WindowsPath(ByVal path As String) As String
        Return path.Replace("/", "\").Replace(Application.StartupPath.Replace("/", "\"), Application.StartupPath)
    End Function
End Class
