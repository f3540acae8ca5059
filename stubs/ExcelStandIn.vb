' Stand-in for Microsoft Excel, which the program drives late-bound through
' CreateObject("Excel.Application"). Only the members the program calls are here; the cells go
' into a real .xls file through NPOI when the workbook is saved.
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel

Namespace ExcelStandIn
    <Runtime.InteropServices.ProgId("Excel.Application")>
    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks
        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        Public Function Add() As Workbook
            Return New Workbook
        End Function
    End Class

    Public Class Workbook
        Private ReadOnly book As New HSSFWorkbook
        Public Function Worksheets(ByVal index As Integer) As Worksheet
            ' Sheets are created on demand up to index, whereas a new Excel workbook already holds
            ' its sheets.
            Do While book.NumberOfSheets < index
                book.CreateSheet("Sheet" & (book.NumberOfSheets + 1))
            Loop
            Return New Worksheet(book.GetSheetAt(index - 1))
        End Function
        Public Sub SaveAs(ByVal fileName As String)
            Using fs As New IO.FileStream(fileName, IO.FileMode.Create)
                book.Write(fs)
            End Using
        End Sub
    End Class

    Public Class Worksheet
        Private ReadOnly sheet As ISheet
        Public Sub New(ByVal sheet As ISheet)
            Me.sheet = sheet
        End Sub
        Public Function Cells(ByVal row As Integer, ByVal col As Integer) As Range
            Dim r = If(sheet.GetRow(row - 1), sheet.CreateRow(row - 1))
            Return New Range(If(r.GetCell(col - 1), r.CreateCell(col - 1)))
        End Function
    End Class

    Public Class Range
        Private ReadOnly cell As ICell
        Public Sub New(ByVal cell As ICell)
            Me.cell = cell
        End Sub
        Public WriteOnly Property Value As Object
            Set(ByVal v As Object)
                If TypeOf v Is Double OrElse TypeOf v Is Long OrElse TypeOf v Is Integer Then cell.SetCellValue(CDbl(v)) Else cell.SetCellValue(If(v Is Nothing OrElse v Is DBNull.Value, "", v.ToString()))
            End Set
        End Property
    End Class
End Namespace
