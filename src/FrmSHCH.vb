Imports System.Data.OleDb
Public Class FrmSHCH
    '文件名:送货单维护
    '作用：对送货单进行维护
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


    Private Sub dgvInfo_DataError(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
