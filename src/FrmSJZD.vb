''' <summary>
''' Data dictionary editor; the context menu and toolbar share one set of actions.
''' </summary>
Public Class FrmSJZD

    Private db As Database
    Private dv As DataView
    Private dt As DataTable
    Private strLX As String

    Private Sub tsbClose_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Close()
    End Sub

    Private Sub dgvInfo_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
    End Sub

    ''' <summary>
    ''' Menu items reuse the toolbar handlers with Nothing arguments, so those handlers must not
    ''' read sender or e.
    ''' </summary>
    Private Sub 添加ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        tsbAdd_Click(Nothing, Nothing)
    End Sub

    Private Sub 删除ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        tsbDel_Click(Nothing, Nothing)
    End Sub

    Private Sub 保存ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        tsbSave_Click(Nothing, Nothing)
    End Sub

End Class
