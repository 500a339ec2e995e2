Imports System.IO
Imports System.Runtime.InteropServices.Marshal

Module StartModule1
    Public [file] As String

    '  -- INPUT FILE FORMAT --
    ' TAB delimeted "EXCEL" file
    ' First Line is Column Heading -- Single Spaces denote separate cells on EXCEL

    '  -- OUTPUT EXCEL FORMAT --
    '    Column_Head1   Column_2   Column_3 .....
    'Col     Data           | 
    'res     Data           | 
    'itt    Data            |

    Sub Main(ByVal CmdArgs() As String)
        Try
            For i As Integer = 0 To CmdArgs.Length - 1
                file = file & CmdArgs(i) & " "
            Next
            exportEXCEL()
        Catch ex As Exception
            MsgBox("Requires FilePath Argument", , "EXCEL Export Error")
        End Try
        Application.Exit()
    End Sub

    Public Sub exportEXCEL()
        Dim excelApp As New Excel.ApplicationClass
        If excelApp Is Nothing Then
            MsgBox("Couldn't start Excel", Nothing)
            Exit Sub
        End If
        Dim outputsheet As New Excel.Worksheet
        Dim fileStream As FileStream
        Dim fileReader As StreamReader

        Try
            excelApp.Visible = True
            ' === New BLANK EXCEL in App for Output ===
            outputsheet = excelApp.Workbooks.Add.ActiveSheet
            excelApp.ActiveWindow.Visible = True
            ' -- Make New Sheet Visible --
            With outputsheet
                .Visible = Excel.XlSheetVisibility.xlSheetVisible
            End With

            ' --- READ Data from File ---
            Dim strLine() As String
            Dim strWord As String

            fileStream = New FileStream(Trim(file), IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
            fileReader = New StreamReader(fileStream)

            Dim strLineTrim As String
            strLineTrim = fileReader.ReadLine
            strLineTrim = Trim(strLineTrim)
            strLine = strLineTrim.Split(" ")
            Dim intLineCount As Integer
            intLineCount = 1
            Dim intNumWords As Integer = 0
            Dim cntWord As Integer
            Dim strHeader() As String

            For Each strWord In strLine
                ' Repeated spaces make empty strings in the Split result; skipping them keeps gaps
                ' out of the cells.
                If strWord.Length > 0 Then
                    intNumWords = intNumWords + 1
                End If
            Next
            ' Row width is fixed by the first line's non-empty words, so every row writes exactly
            ' that many cells.
            ReDim strHeader(intNumWords - 1)

            ' An empty or all-space line equals Nothing here, so reading stops there as well as at
            ' end of file.
            While strLineTrim <> Nothing
                cntWord = 0
                ' A shorter row leaves its last cells empty, not holding the row above's words.
                Array.Clear(strHeader, 0, intNumWords)
                ' -- Cycle through columns in each row --
                For Each strWord In strLine
                    ' Words past the first line's count are left out.
                    If strWord.Length > 0 And cntWord < intNumWords Then
                        strHeader(cntWord) = strWord
                        cntWord = cntWord + 1
                    End If
                Next
                ' -- Copy ROW of string HEADERS --
                For i As Integer = 1 To strHeader.Length
                    ' Excel cells are 1-based, so column i takes word i - 1.
                    outputsheet.Cells(intLineCount, i).value = strHeader(i - 1)
                Next
                intLineCount = intLineCount + 1
                strLineTrim = fileReader.ReadLine

                ' At end of file ReadLine gives Nothing, which Trim turns into an empty string, so
                ' Split still works.
                strLineTrim = Trim(strLineTrim)
                strLine = strLineTrim.Split(" ")
            End While


            ' === STOP ====
            outputsheet = Nothing
            ' Excel is never quit, so the filled workbook stays open for the user.
            excelApp = Nothing

            fileReader.Close()
            fileStream.Close()
        Catch ex As Exception
            ' -- DISPLAY ERROR --
            MsgBox(ex.Message, Nothing, "EXCEL Export Error")
            If Not fileReader Is Nothing Then fileReader.Close()
            If Not fileStream Is Nothing Then fileStream.Close()
            outputsheet = Nothing
            excelApp = Nothing
        End Try
        ' END TRY 

    End Sub

End Module
