' Stand-in for Microsoft.VisualBasic.Compatibility.VB6.FileListBox (the VB6 compatibility
' library is not on this machine). A ListBox of the names of the files in Path that match
' Pattern: ";"-separated wildcards, matched without regard to case as on Windows, sorted.
' Setting Path or Pattern, and Refresh, read the folder again.
Namespace Global.Microsoft.VisualBasic.Compatibility.VB6

    Public Class FileListBox
        Inherits System.Windows.Forms.ListBox

        Private folder As String = ""
        Private patterns As String = "*.*"

        Public Property Path() As String
            Get
                Return folder
            End Get
            Set(ByVal value As String)
                folder = value
                ReadFolder()
            End Set
        End Property

        Public Property Pattern() As String
            Get
                Return patterns
            End Get
            Set(ByVal value As String)
                patterns = value
                ReadFolder()
            End Set
        End Property

        Public Overrides Sub Refresh()
            ReadFolder()
            MyBase.Refresh()
        End Sub

        Private Sub ReadFolder()
            Dim names As New System.Collections.Generic.List(Of String)
            Dim name As String
            Dim wild As String
            Items.Clear()
            If folder = "" OrElse Not System.IO.Directory.Exists(folder) Then Exit Sub
            For Each name In System.IO.Directory.GetFiles(folder)
                name = System.IO.Path.GetFileName(name)
                For Each wild In patterns.Split(";"c)
                    If UCase(name) Like UCase(wild.Trim()) Then
                        names.Add(name)
                        Exit For
                    End If
                Next
            Next
            names.Sort(System.StringComparer.OrdinalIgnoreCase)
            Items.AddRange(names.ToArray())
        End Sub
    End Class

End Namespace
