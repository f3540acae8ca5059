Imports System.Data.OleDb
Imports System.Data.SqlClient

Public Class FrmSHCX
    '送货单查询
    '添加了打印功能

    Private db As Database
    Private dv As DataView
    Private dtSp As DataTable '商品信息指针
    Private dt As DataTable

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub 关闭ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub


    Private Sub dgvInfo_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvInfo.CurrentCellDirtyStateChanged
        ' Commit each edit as soon as the cell turns dirty, so a toggle in the 标识 checkbox column
        ' reaches the grid value without waiting for focus to leave the cell.
        dgvInfo.CommitEdit(DataGridViewDataErrorContexts.Display)
    End Sub
End Class
