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
    ''' Mono tells the bindings that a row was deleted before its view of the table is up to date,
    ''' and a box that changes data when it is shown (the plot option) then corrupts the view, so
    ''' the bindings wait while a row is deleted. When the current row moves, Mono's data grid takes
    ''' the focus as soon as it follows, and the box it takes it from writes its text to the new
    ''' row, so the box with the focus is shown the new row first.
    ''' </summary>
    Public Sub ShowRowChanges(ByVal data As DataSet)
        Dim table As DataTable
        For Each table In data.Tables
            Dim manager As CurrencyManager = CType(BindingContext(table), CurrencyManager)
            AddHandler table.RowChanged, Sub(sender As Object, e As DataRowChangeEventArgs)
                                             If e.Action = DataRowAction.Change Then
                                                 manager.Refresh()
                                                 CType(BindingContext(data, e.Row.Table.TableName), CurrencyManager).Refresh()
                                             End If
                                         End Sub
            AddHandler table.RowDeleting, Sub(sender As Object, e As DataRowChangeEventArgs) manager.SuspendBinding()
            AddHandler table.RowDeleted, Sub(sender As Object, e As DataRowChangeEventArgs) manager.ResumeBinding()
            AddHandler manager.CurrentChanged, Sub(sender As Object, e As EventArgs)
                                                   For Each b As Binding In manager.Bindings
                                                       If b.Control.FindForm().ActiveControl Is b.Control Then b.ReadValue()
                                                   Next
                                               End Sub
        Next
    End Sub

    ''' <summary>
    ''' Windows selects a bound list's current row again each time its items are reset; Mono only
    ''' when one item is listed, so a reset while a row was being chosen left nothing selected.
    ''' </summary>
    Public Sub KeepSelection(ByVal list As ListBox)
        Dim manager As CurrencyManager = CType(BindingContext(list.DataSource), CurrencyManager)
        AddHandler manager.ItemChanged, Sub(sender As Object, e As ItemChangedEventArgs)
                                            If e.Index = -1 And manager.Count > 0 Then list.SelectedIndex = manager.Position
                                        End Sub
    End Sub

    ''' <summary>
    ''' The input forms draw their section captions with data grids that show no list. Mono's grid
    ''' throws when it loses the focus without a list, which ended the program when such a caption
    ''' had been clicked, so each gets an empty one.
    ''' </summary>
    Public Sub GiveCaptionsAList(ByVal parent As Control)
        Dim c As Control
        For Each c In parent.Controls
            If TypeOf c Is DataGrid AndAlso CType(c, DataGrid).DataSource Is Nothing Then CType(c, DataGrid).DataSource = New Object() {}
            GiveCaptionsAList(c)
        Next
    End Sub
End Class
