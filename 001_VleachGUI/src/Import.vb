' Loads a fixed-width text input file into the dataset returned by getDataset, which is the
' XMLSchemaInit instance this object creates. importINPFile reads the header lines into one row of
' table 0. For each polygon it then reads four header lines into table 1 and the distance records
' that follow into table 2, linked by polygon title. Fields sit at fixed column offsets, so a line
' shorter than the expected width makes Substring throw. Rows are found by index from 0, so the
' tables should be empty before importing, as clearData leaves them.
Imports System.IO

Public Class Import
    Public tempProjData As New XMLSchemaInit

    Function getDataset() As Dataset
        Return tempProjData
    End Function
    Sub clearData()
        tempProjData.Clear()
    End Sub
    Sub importINPFile(ByVal file As String)
        Dim polyRow(10) As Object
        Dim cellRow(14) As Object
        Dim distRow(3) As Object
        Dim nextpoly As Boolean
        Dim i As Integer
        Dim j As Integer

        Dim myFile As New FileStream(file, FileMode.Open)
        Dim myReader As New StreamReader(myFile)
        polyRow(0) = myReader.ReadLine()
        Dim buffer As String = myReader.ReadLine()
        polyRow(1) = buffer.Substring(0, 3)
        buffer = myReader.ReadLine()
        polyRow(2) = buffer.Substring(0, 10)
        polyRow(3) = buffer.Substring(10, 10)
        polyRow(4) = buffer.Substring(20, 10)
        polyRow(5) = buffer.Substring(30, 10)
        buffer = myReader.ReadLine()
        polyRow(6) = buffer.Substring(0, 10)
        polyRow(7) = buffer.Substring(10, 10)
        polyRow(8) = buffer.Substring(20, 10)
        polyRow(9) = buffer.Substring(30, 10)
        polyRow(10) = "Chemical Name"
        tempProjData.Tables(0).Rows.Add(polyRow)

        ' The polygon count comes from the NoPoly column just read, so a value of 2 runs i from 0
        ' to 1 and reads two polygon blocks.
        For i = 0 To CInt(tempProjData.Tables(0).Rows(0)("NoPoly") - 1)
            nextpoly = False
            cellRow(0) = myReader.ReadLine()
            buffer = myReader.ReadLine()
            cellRow(1) = buffer.Substring(0, 10)
            cellRow(2) = buffer.Substring(10, 10)
            cellRow(3) = buffer.Substring(20, 10)
            cellRow(4) = buffer.Substring(30, 10)
            cellRow(5) = buffer.Substring(40, 10)
            cellRow(6) = buffer.Substring(50, 10)
            cellRow(7) = buffer.Substring(60, 10)
            buffer = myReader.ReadLine()
            cellRow(8) = buffer.Substring(0, 10)
            cellRow(9) = buffer.Substring(10, 10)
            cellRow(10) = buffer.Substring(20, 10)
            buffer = myReader.ReadLine()
            cellRow(11) = buffer.Substring(0, 5)
            cellRow(12) = buffer.Substring(5, 1)
            cellRow(13) = buffer.Substring(6, 10)
            cellRow(14) = "Soil Type"
            tempProjData.Tables(1).Rows.Add(cellRow)

            j = tempProjData.Tables(2).Rows.Count
            While (nextpoly = False)
                buffer = myReader.ReadLine()
                ' ReadLine returns Nothing at end of file, and VB string comparison also treats an
                ' empty line as equal to Nothing, so either one ends this polygon's records.
                If buffer = Nothing Then
                    Exit While
                End If
                distRow(0) = tempProjData.Tables(1).Rows(i)("PolyTitle")
                distRow(1) = buffer.Substring(0, 5)
                distRow(2) = buffer.Substring(5, 5)
                distRow(3) = buffer.Substring(10, 10)
                tempProjData.Tables(2).Rows.Add(distRow)
                ' j indexes the distance row just added. The polygon's records end once a row's
                ' LowerCell equals the polygon's CellNumber.
                If tempProjData.Tables(2).Rows(j)("LowerCell") = tempProjData.Tables(1).Rows(i)("CellNumber") Then
                    nextpoly = True
                End If
                j += 1
            End While
            nextpoly = False
        Next
        myReader.Close()
        myFile.Close()
    End Sub

    Public Sub New()

    End Sub
End Class
