' Stand-in for Internet Explorer (IEXPLORE.EXE), a host program that is not on this machine.
' VleachGUI starts it with a project folder; it lists that folder on standard output.
Module Browser
    Function Main(ByVal args() As String) As Integer
        If args.Length = 0 Then
            Console.Error.WriteLine("IEXPLORE: no folder given")
            Return 1
        End If
        Dim folder As String = String.Join(" ", args)
        Console.WriteLine("Folder " & folder)
        For Each entry As String In System.IO.Directory.GetFileSystemEntries(folder)
            Console.WriteLine("  " & System.IO.Path.GetFileName(entry))
        Next
        Return 0
    End Function
End Module
