Imports System.Data.OleDb
Public Class FrmSHCH
    '文件名:车号统计
    '作用：按送货车号统计送货单
    '附属文件：无
    Private db As Database
    Private dv As DataView

    '退出
    Private Sub tsbExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExit.Click
        Me.Close()
    End Sub

    '查找
    Private Sub tsbFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFind.Click
        ' Find reruns the Load handler with Nothing as sender and args, so that handler must not
        ' read either.
        Call FrmSHCH_Load(Nothing, Nothing)
    End Sub


    ''' <summary>
    ''' An empty DataError handler keeps the grid from raising its default error dialog when a cell
    ''' value is bad.
    ''' </summary>
    Private Sub dgvInfo_DataError(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvInfo.DataError

    End Sub

    Private Sub FrmSHCH_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The select list names aliases d and m, so ShowStat must join notes as d with detail rows
        ' as m. COUNT(DISTINCT) counts a note with three detail rows once while summing all three
        ' quantities, and a null car number shows as an empty string. The last argument is True
        ' once the grid is bound.
        ShowStat(Me, dgvInfo, "IFNULL(d.送货车号, '') 送货车号, COUNT(DISTINCT d.单号) 单数, SUM(m.数量) 数量, SUM(m.金额) 金额", " GROUP BY d.送货车号", dgvInfo.DataSource IsNot Nothing)
    End Sub

    Private Sub tsbPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        PrintGrid(dgvInfo.DataSource, Text)
    End Sub

    Private Sub tsbExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExcel.Click
        ExportGrid(dgvInfo, SaveFileDialog1)
    End Sub
End Class
