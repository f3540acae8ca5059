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
        ' Selects the first category. The list must hold at least one item, or setting index 0
        ' throws.
        tsbLB.SelectedIndex = 0
    End Sub

    Private Sub dgvInfo_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvInfo.CellContentDoubleClick

    End Sub

    Private Sub tsbFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFind.Click
        ' Reuses the Excel handler. Sender and e arrive as Nothing, so it must not read them.
        tsbExcel_Click(Nothing, Nothing)
    End Sub
End Class
