' Lists document lines, with header fields from alias d and line fields from alias m, in dgvInfo,
' sorted by document number and then line number. The grid can then be exported or printed. Load
' fills the grid through ShowStat with a last argument of False. The export path passes True and
' exports only when ShowStat returns True.
Imports System.Data.OleDb
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms
Imports Microsoft.International.Converters.TraditionalChineseToSimplifiedConverter.ChineseConverter
Public Class FrmMLTJ

    Private db As Database           '对象引用
    Private dv As DataView           '数据集（视图）

    Private Sub tsbExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Find reuses the export handler, so a search also ends in an export whenever ShowStat returns
    ''' True.
    ''' </summary>
    Private Sub tsbFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFind.Click
        '查询
        tsbExcel_Click(Nothing, Nothing)

    End Sub

    Private Sub FrmMLTJ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ShowStat(Me, dgvInfo, Fields, " ORDER BY d.单号, m.行号", False)
    End Sub

    ''' <summary>
    ''' Load and export share this one column list, so both show the same columns in the same order.
    ''' </summary>
    Private Const Fields As String = "d.日期, d.单号, d.客户名称, m.产品编码, m.产品名称, m.规格, m.单位, m.数量, m.单价, m.金额, m.备注"

    ''' <summary>Lists the lines narrowed by FrmFind, then exports them.</summary>
    Private Sub tsbExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExcel.Click
        If ShowStat(Me, dgvInfo, Fields, " ORDER BY d.单号, m.行号", True) Then ExportGrid(dgvInfo, SaveFileDialog1)
    End Sub

    Private Sub tsbPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        ' Prints whatever the grid holds from the last load or search, titled with the form
        ' caption.
        PrintGrid(dgvInfo.DataSource, Text)
    End Sub
End Class
