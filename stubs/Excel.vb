' Stand-in for the Excel application that the program reaches through CreateObject("Excel.Application"),
' which can't be had here. It opens comma-separated files: each line is a row of the active sheet's used
' range, each field a cell, with rows and columns counted from 1.
Namespace Global.Excel
    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks

        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        Public Function Open(ByVal Filename As String) As Workbook
            Dim sheet As New Range
            Using parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(Filename)
                parser.SetDelimiters(",")
                Do Until parser.EndOfData
                    sheet.Rows.Add(parser.ReadFields())
                Loop
            End Using
            Return New Workbook With {.ActiveSheet = New Worksheet With {.UsedRange = sheet}}
        End Function
    End Class

    Public Class Workbook
        Public Property ActiveSheet As Worksheet

        Public Sub Close(Optional ByVal SaveChanges As Object = Nothing)
        End Sub
    End Class

    Public Class Worksheet
        Public Property UsedRange As Range
    End Class

    Public Class Range
        Public ReadOnly Property Rows As New Collections.Generic.List(Of String())

        ''' <summary>The one cell at row and column, both from 1; a cell past the row's fields is empty.</summary>
        Public ReadOnly Property Cells(ByVal RowIndex As Integer, ByVal ColumnIndex As Integer) As Range
            Get
                Dim cell As New Range
                If ColumnIndex <= Rows(RowIndex - 1).Length Then cell.Rows.Add({Rows(RowIndex - 1)(ColumnIndex - 1)})
                Return cell
            End Get
        End Property

        Public ReadOnly Property Value As Object
            Get
                If Rows.Count = 0 Then Return Nothing
                Return Rows(0)(0)
            End Get
        End Property
    End Class
End Namespace
