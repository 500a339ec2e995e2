' Stand-in for a document viewer (xdg-open), which is not on this machine. VleachGUI's help items
' start it with a manual or the help file; it names the document it was asked to open on standard
' output, or says on standard error that the document is not there.
Module Viewer
    Function Main(ByVal args() As String) As Integer
        Dim document As String = String.Join(" ", args)
        If Not System.IO.File.Exists(document) Then
            Console.Error.WriteLine("xdg-open: no such document: " & document)
            Return 1
        End If
        Console.WriteLine("Opening document " & document)
        Return 0
    End Function
End Module
