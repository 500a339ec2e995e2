Public Class InputFile
    ''' <summary>
    ''' Writes the same fixed-width layout that Import reads.
    ''' </summary>
    Public Sub WriteInp(ByVal data As DataSet, ByVal fileName As String)
        Dim DRow As System.Data.DataRow = data.Tables(0).Rows(0)
        Dim RecN As System.Data.DataRow
        Dim file As New System.IO.FileStream(fileName, IO.FileMode.Create)
        Dim writer As New System.IO.StreamWriter(file)
        Dim itmCount As Integer
        Dim buffer As String

        'Write out title of project
        writer.WriteLine(CStr(DRow(0)))
        'Write out Chemical Name - Useless data
        writer.WriteLine(validate(CStr(DRow(1)), 3, True))
        'Write out NoPoly, pollimit, inltop, inlbot
        buffer = validate(CStr(DRow(2)), 10, True) & validate(CStr(DRow(3)), 10, True) & _
                    validate(CStr(DRow(4)), 10, True) & validate(CStr(DRow(5)), 10, True)
        writer.WriteLine(buffer)
        'Write out outlbot, satthick, bottommost grid level, rechargetopost
        buffer = validate(CStr(DRow(6)), 10, True) & validate(CStr(DRow(7)), 10, True) & _
                    validate(CStr(DRow(8)), 10, True) & validate(CStr(DRow(9)), 10, True)
        writer.WriteLine(buffer)
        'For each polygon
        For Each DRow In data.Tables(1).Rows
            'Write out title
            writer.WriteLine(CStr(DRow(0)))
            'Write out polyno, polytype, revapcell#, facing side#, negative prod well cell#, positive prod well cell#, extraction well cell#
            buffer = validate(CStr(DRow(1)), 10, True) & validate(CStr(DRow(2)), 10, True) & _
                 validate(CStr(DRow(3)), 10, True) & validate(CStr(DRow(4)), 10, True) & _
                 validate(CStr(DRow(5)), 10, True) & validate(CStr(DRow(6)), 10, True) & _
                 validate(CStr(DRow(7)), 10, True)
            writer.WriteLine(buffer)
            'Write out watbudtol, minstepsprint, maxstepsprint
            buffer = validate(CStr(DRow(8)), 10, True) & validate(CStr(DRow(9)), 10, True) & _
                 validate(CStr(DRow(10)), 10, True)
            writer.WriteLine(buffer)
            'Write out numhzcell, hzcomMethod and hzcompressdepth
            buffer = validate(CStr(DRow(11)), 5, True) & validate(CStr(DRow(12)), 1, True) & _
                 validate(CStr(DRow(13)), 10, True)
            writer.WriteLine(buffer)
            'sort R and C
            data.Tables(2).DefaultView.Sort = "UpperCell"
            For itmCount = 0 To data.Tables(2).DefaultView.Count - 1
                RecN = data.Tables(2).DefaultView(itmCount).Row
                ' Rows are joined by title, so two polygons with the same title each get both sets
                ' of rows.
                If DRow(0) = RecN(0) Then
                    'If polygon title is equal to current polygon title write out rowcell, colcell and dist
                    buffer = validate(CStr(RecN(1)), 5, True) & validate(CStr(RecN(2)), 5, True) & _
                         validate(CStr(RecN(3)), 10, True)
                    writer.WriteLine(buffer)
                End If
            Next
        Next
        writer.Close()
        file.Close()

    End Sub
    ''' <summary>
    ''' Right-aligns into charlen columns, e.g. "12" at 5 gives "   12". Longer values are cut to
    ''' the first charlen characters, e.g. "123456" at 5 gives "12345".
    ''' </summary>
    Function validate(ByVal itm As String, ByVal charlen As Integer, ByVal num As Boolean) As String
        Dim strlen As Integer
        Dim i As Integer

        'Trims extra space off
        itm = Trim(itm)
        strlen = itm.Length

        For i = strlen To charlen - 1
            itm = " " & itm
        Next

        Return itm.Substring(0, charlen)

    End Function

End Class
