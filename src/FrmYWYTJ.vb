''' <summary>
''' Summarizes totals for each d.业务员 through ShowStat when the form loads and on Find. The print and
''' export buttons then act on the filled grid.
''' </summary>
Public Class FrmYWYTJ

    Private db As Database
    Private dv As DataView

    Private Sub tsbExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbExit.Click
        Close()
    End Sub

    Private Sub FrmYWYTJ_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Reuses the Find handler with Nothing arguments, so that handler must not read sender or
        ' e.
        tsbFind_Click(Nothing, Nothing)
    End Sub

    Private Sub tsbPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        PrintGrid(dgvInfo.DataSource, Text)
    End Sub

    Private Sub tsbFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFind.Click
        ' IFNULL turns a missing d.业务员 into an empty string, so those rows form one group.
        ' COUNT(DISTINCT d.单号) counts each 单号 once even when several m rows join to it.
        ShowStat(Me, dgvInfo, "IFNULL(d.业务员, '') 业务员, COUNT(DISTINCT d.单号) 单数, SUM(m.数量) 数量, SUM(m.金额) 金额", " GROUP BY d.业务员", dgvInfo.DataSource IsNot Nothing)
    End Sub

    Private Sub tsbExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExcel.Click
        ExportGrid(dgvInfo, SaveFileDialog1)
    End Sub
End Class
