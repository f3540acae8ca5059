' Builds a yearly summary of line amounts grouped by a key chosen in tsbLB, with one column per
' month and a total, and shows it in dgvInfo for export or printing. Setting the index at load
' raises SelectedIndexChanged if the index changes. That event runs Sums(False) to fill the grid,
' and each later key change does the same. Find and Excel both run Sums(True) and export only when
' it returns True.
Imports System.Data.OleDb
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms
Imports Microsoft.International.Converters.TraditionalChineseToSimplifiedConverter.ChineseConverter
Public Class FrmNDHZ

    Private db As Database           '对象引用
    Private dv As DataView           '数据集（视图）

    Private Sub tsbExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExit.Click
        Me.Close()
    End Sub

    Private Sub FrmNDHZ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tsbLB.SelectedIndex = 0
    End Sub

    Private Sub dgvInfo_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvInfo.CellContentDoubleClick

    End Sub

    Private Sub tsbFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFind.Click
        tsbExcel_Click(Nothing, Nothing)
    End Sub

    ''' <summary>One row per customer, product or salesperson (tsbLB) and year, a column per month.</summary>
    Private Function Sums(ByVal ask As Boolean) As Boolean
        ' The month is read from characters 6–7 of the date text, and the year from characters
        ' 1–4. For example, i = 3 yields SUM(CASE WHEN substr(d.日期, 6, 2)='03' THEN m.金额 ELSE 0.0
        ' END) [3月].
        Dim months = String.Join(", ", Enumerable.Range(1, 12).Select(Function(i) "SUM(CASE WHEN substr(d.日期, 6, 2)='" & i.ToString("00") & "' THEN m.金额 ELSE 0.0 END) [" & i & "月]"))
        ' Index 0 is customer, 1 is product and 2 is salesperson. Math.Max maps an unselected
        ' index of -1 to customer.
        Dim key = {"d.客户名称", "m.产品名称", "d.业务员"}(Math.Max(tsbLB.SelectedIndex, 0))
        ' GROUP BY 1, 2 groups by the name and year columns by position, and ORDER BY 2, 1 sorts
        ' by year, then name. IFNULL gives a missing key an empty name, so those rows group
        ' together.
        Return ShowStat(Me, dgvInfo, "IFNULL(" & key & ", '') 名称, substr(d.日期, 1, 4) 年份, " & months & ", SUM(m.金额) 合计", " GROUP BY 1, 2 ORDER BY 2, 1", ask)
    End Function

    Private Sub tsbLB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbLB.SelectedIndexChanged
        Sums(False)
    End Sub

    ''' <summary>Sums the year narrowed by FrmFind, then exports it.</summary>
    Private Sub tsbExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExcel.Click
        If Sums(True) Then ExportGrid(dgvInfo, SaveFileDialog1)
    End Sub

    Private Sub tsbPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        ' Prints the current summary under the form caption.
        PrintGrid(dgvInfo.DataSource, Text)
    End Sub
End Class
