Imports System.Windows.Forms
Imports VleachGUI

''' <summary>
''' Shows RamChlorOuput for a folder of REMChlor output (variables.var, REMChlor.csv, Risk.csv,
''' Discharge.csv) given on the command line, with a ProjectOrg built as the program builds it.
''' </summary>
Module Program
    Sub Main(ByVal args() As String)
        Dim p As New ProjectOrg(New TreeView, New XMLSchemaProj1)
        p.actFlderPath = IO.Path.GetFullPath(args(0)) & IO.Path.DirectorySeparatorChar
        Application.Run(New RamChlorOuput(p, New String() {"PCE", "TCE", "DCE", "VC"}))
    End Sub
End Module
