Imports _启新_送货单管理系统.DBHelper


''' <summary>
''' 列表统计
''' </summary>
''' <remarks></remarks>
Public Class FrmLBTJ

    Private _dbHelper As Database '数据库操作类
    Dim dv As DataView  '数据模型


    Private Sub tsbExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExit.Click
        Me.Close()
    End Sub


    Private Sub tsbFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFind.Click
        ' Search reruns the load handler with Nothing for both arguments, so that handler must not
        ' depend on either.
        FrmLBTJ_Load(Nothing, Nothing)
    End Sub


    Private Sub tsbPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
