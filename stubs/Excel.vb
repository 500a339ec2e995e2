' Stand-in for Microsoft Excel's automation library (Excel is a host program that is not on
' this machine). It holds only the members StartModule1 calls. Every cell value that is set is
' written to standard output as row<TAB>column<TAB>value, so a run shows what the sheet holds.
Namespace Global.Excel

    Public Enum XlSheetVisibility
        xlSheetHidden = 0
        xlSheetVisible = -1
    End Enum

    Public Class ApplicationClass
        Public Visible As Boolean
        Public ReadOnly Workbooks As New Workbooks
        Public ReadOnly ActiveWindow As New Window
    End Class

    Public Class Window
        Public Visible As Boolean
    End Class

    Public Class Workbooks
        Public Function Add() As Workbook
            Return New Workbook
        End Function
    End Class

    Public Class Workbook
        Public ReadOnly ActiveSheet As Object = New Worksheet
    End Class

    Public Class Worksheet
        Public Visible As XlSheetVisibility

        Public ReadOnly Property Cells(ByVal row As Integer, ByVal column As Integer) As Range
            Get
                Return New Range(row, column)
            End Get
        End Property
    End Class

    Public Class Range
        Private ReadOnly row, column As Integer

        Public Sub New(ByVal r As Integer, ByVal c As Integer)
            row = r
            column = c
        End Sub

        Public WriteOnly Property Value() As Object
            Set(ByVal v As Object)
                System.Console.WriteLine(row & vbTab & column & vbTab & CStr(v))
            End Set
        End Property
    End Class

End Namespace
