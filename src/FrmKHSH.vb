' Shows per-customer order counts, quantities and amounts in a grid. The load handler hands
' ShowStat a select list and a grouping clause, and search reruns that same handler. Print and
' Excel export then work from whatever the grid holds.
Imports _启新_送货单管理系统.DBHelper


''' <summary>
''' 客户统计
''' </summary>
''' <remarks></remarks>
Public Class FrmKHSH

    Private _dbHelper As Database '数据库操作类
    Dim dv As DataView  '数据模型


    ''' <summary>
    ''' 退出已建窗体
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tsbExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExit.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' 按条件搜索
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tsbFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFind.Click
        ' Passing Nothing works because the load handler never reads its arguments.
        FrmKHSH_Load(Nothing, Nothing)
    End Sub


    Private Sub tsbPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        PrintGrid(dgvInfo.DataSource, Text)
    End Sub

    Private Sub FrmKHSH_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The last argument tells ShowStat whether the grid already has a data source. Grouping by
        ' both customer number and name gives two rows if one number has two spellings of the
        ' name. COUNT(DISTINCT d.单号) counts each order once, even when it has several m lines.
        ShowStat(Me, dgvInfo, "d.客户名称, d.客户编号, COUNT(DISTINCT d.单号) 单数, SUM(m.数量) 数量, SUM(m.金额) 金额", " GROUP BY d.客户编号, d.客户名称 ORDER BY d.客户编号", dgvInfo.DataSource IsNot Nothing)
    End Sub

    Private Sub tsbExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExcel.Click
        ExportGrid(dgvInfo, SaveFileDialog1)
    End Sub
End Class
