''' <summary>
''' Lists delivery note lines by date and note number for a statement. Load and tsbFind both call
''' ShowStat with the columns and ordering. The last argument is False on the first load and True on
''' later searches, because by then the grid already has a data source. Print passes the grid's
''' data, and Excel export uses SaveFileDialog1.
''' </summary>
Public Class FrmDZD
    Dim db As Database
    Dim dv As DataView

    Private Sub tsbExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExit.Click
        Me.Close()
    End Sub

    Private Sub tsbFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFind.Click
        ' A search reruns the whole Load handler with Nothing arguments, so Load must not use
        ' sender or e.
        Call FrmDZD_Load(Nothing, Nothing)
    End Sub

    Private Sub dgvInfo_CellFormatting(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub FrmDZD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ShowStat(Me, dgvInfo, "d.日期, d.单号, d.客户名称, m.产品名称, m.规格, m.数量, m.单价, m.金额", " ORDER BY d.日期, d.单号, m.行号", dgvInfo.DataSource IsNot Nothing)
    End Sub

    Private Sub tsbPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        PrintGrid(dgvInfo.DataSource, Text)
    End Sub

    Private Sub tsbExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExcel.Click
        ExportGrid(dgvInfo, SaveFileDialog1)
    End Sub
End Class
