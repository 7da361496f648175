' Stand-in for Excel's COM interop (Microsoft.Office.Interop.Excel): there is no COM here. Only the
' members the program calls: opening a workbook, its sheets, the cells' values, closing and quitting.
' Every value is read from the workbook itself through ExcelDataReader (.xls and .xlsx).
Imports System.Collections.Generic
Imports System.IO
Imports ExcelDataReader

Namespace Microsoft.Office.Interop.Excel
    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks

        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        Public Function Open(Filename As String) As Workbook
            Dim book As New Workbook
            Using stream As FileStream = File.Open(Filename, FileMode.Open, FileAccess.Read, FileShare.ReadWrite),
                  reader As IExcelDataReader = ExcelReaderFactory.CreateReader(stream)
                Do
                    Dim sheet As New Worksheet
                    While reader.Read()
                        Dim row(reader.FieldCount - 1) As Object
                        reader.GetValues(row)
                        sheet.Rows.Add(row)
                    End While
                    book.Sheets.Add(sheet)
                Loop While reader.NextResult()
            End Using
            Return book
        End Function
    End Class

    Public Class Workbook
        Friend ReadOnly Sheets As New List(Of Worksheet)

        ''' <summary>The sheet at a 1-based index, as Excel counts them.</summary>
        Public ReadOnly Property Worksheets(Index As Integer) As Worksheet
            Get
                Return Sheets(Index - 1)
            End Get
        End Property

        Public Sub Close()
        End Sub
    End Class

    Public Class Worksheet
        Friend ReadOnly Rows As New List(Of Object())

        ''' <summary>The cell at a 1-based row and column; outside the used range its value is Nothing.</summary>
        Public ReadOnly Property Cells(RowIndex As Integer, ColumnIndex As Integer) As Range
            Get
                Dim row As Object() = If(RowIndex <= Rows.Count, Rows(RowIndex - 1), New Object() {})
                Return New Range With {.Value = If(ColumnIndex <= row.Length, row(ColumnIndex - 1), Nothing)}
            End Get
        End Property
    End Class

    Public Class Range
        Public Property Value As Object
    End Class
End Namespace
