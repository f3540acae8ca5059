' Shows quantity and amount totals per category in a grid, computed by ShowStat from a select list
' and grouping clause. Search reruns the load handler, and print and export use the grid's current
' contents.
Imports _启新_送货单管理系统.DBHelper


''' <summary>
''' 类别统计
''' </summary>
''' <remarks></remarks>
Public Class FrmLBTJ

    Private _dbHelper As Database '数据库操作类
    Dim dv As DataView  '数据模型


    Private Sub tsbExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExit.Click
        Me.Close()
    End Sub


    Private Sub tsbFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFind.Click
        FrmLBTJ_Load(Nothing, Nothing)
    End Sub


    Private Sub tsbPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        PrintGrid(dgvInfo.DataSource, Text)
    End Sub

    Private Sub FrmLBTJ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' IFNULL shows a missing category as an empty string, so those rows get a blank label.
        ShowStat(Me, dgvInfo, "IFNULL(p.类别, '') 类别, SUM(m.数量) 数量, SUM(m.金额) 金额", " GROUP BY p.类别 ORDER BY p.类别", dgvInfo.DataSource IsNot Nothing)
    End Sub

    Private Sub tsbExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExcel.Click
        ExportGrid(dgvInfo, SaveFileDialog1)
    End Sub
End Class
