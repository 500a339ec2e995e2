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

    ''' <summary>
    ''' Windows shows a bound row's new values as soon as code changes them; Mono's bindings show
    ''' them only when their list is refreshed, so each change to a row of data refreshes it.
    ''' </summary>
    Public Sub ShowRowChanges(ByVal data As DataSet)
        Dim table As DataTable
        For Each table In data.Tables
            AddHandler table.RowChanged, Sub(sender As Object, e As DataRowChangeEventArgs)
                                             If e.Action = DataRowAction.Change Then
                                                 CType(BindingContext(e.Row.Table), CurrencyManager).Refresh()
                                                 CType(BindingContext(data, e.Row.Table.TableName), CurrencyManager).Refresh()
                                             End If
                                         End Sub
        Next
    End Sub
End Class
