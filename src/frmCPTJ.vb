''' <summary>
''' Shows per-product totals of quantity and amount, grouped by product code and name. Loading the
''' form, the find button and a double-click on grid content all run one handler. That handler
''' passes ShowStat the select list, the grouping clause and whether the grid already holds data.
''' Excel export and printing both work from the same grid.
''' </summary>
Public Class FrmCPTJ

    Private db As Database
    Private dv As DataView

    Private Sub tsbExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExit.Click
        Close()
    End Sub

    ''' <summary>
    ''' This reuses the grid double-click handler with Nothing arguments, so that handler must not
    ''' read e.RowIndex or sender.
    ''' </summary>
    Private Sub tsbFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFind.Click
        Call dgvInfo_CellContentDoubleClick(Nothing, Nothing)
    End Sub

    Private Sub tsbExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExcel.Click
        ExportGrid(dgvInfo, SaveFileDialog1)
    End Sub

    Private Sub FrmCPTJ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call dgvInfo_CellContentDoubleClick(Nothing, Nothing)
    End Sub

    Private Sub dgvInfo_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvInfo.CellContentDoubleClick
        ' On the first load DataSource is still Nothing, so the flag is False; later calls pass
        ' True.
        ShowStat(Me, dgvInfo, "m.产品名称, m.产品编码, m.规格, m.单位, SUM(m.数量) 数量, SUM(m.金额) 金额", " GROUP BY m.产品编码, m.产品名称 ORDER BY m.产品编码", dgvInfo.DataSource IsNot Nothing)
    End Sub

    Private Sub tsbPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        PrintGrid(dgvInfo.DataSource, Text)
    End Sub
End Class
