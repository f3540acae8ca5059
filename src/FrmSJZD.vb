''' <summary>
''' Data dictionary editor; the context menu and toolbar share one set of actions.
''' </summary>
Public Class FrmSJZD

    Private db As Database
    Private dv As DataView
    ''' <summary>
    ''' Entries of the current type; replaced on every type change, so pending adds and deletes live
    ''' only here until saved.
    ''' </summary>
    Private dt As DataTable
    ''' <summary>
    ''' Current type name, set on selection and used as the key for adding, saving and the print
    ''' title.
    ''' </summary>
    Private strLX As String

    Private Sub tsbClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbClose.Click, 退出ToolStripMenuItem.Click
        Close()
    End Sub

    Private Sub dgvInfo_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
    End Sub

    ''' <summary>
    ''' Menu items reuse the toolbar handlers with Nothing arguments, so those handlers must not
    ''' read sender or e.
    ''' </summary>
    Private Sub 添加ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 添加ToolStripMenuItem.Click
        tsbAdd_Click(Nothing, Nothing)
    End Sub

    Private Sub 删除ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 删除ToolStripMenuItem.Click
        tsbDel_Click(Nothing, Nothing)
    End Sub

    Private Sub 保存ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 保存ToolStripMenuItem.Click
        tsbSave_Click(Nothing, Nothing)
    End Sub

    Private Sub FrmSJZD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New Database
        Dim types As New DataTable
        types.Columns.Add("类型")
        ' The type list is fixed in code, not read from the database, so a new type needs a new
        ' entry here.
        For Each t In {"单位", "颜色", "状态", "地区", "客户类型", "车号", "付款方式", "业务员"}
            types.Rows.Add(t)
        Next
        dgvLX.DataSource = types
    End Sub

    ''' <summary>Shows the entries of the chosen type; unsaved changes of the type left are dropped.</summary>
    Private Sub dgvLX_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvLX.SelectionChanged
        ' CurrentRow is Nothing while the grid is empty or has no current cell.
        If dgvLX.CurrentRow Is Nothing Then Return
        strLX = dgvLX.CurrentRow.Cells(0).Value.ToString()
        dt = db.GetTable("SELECT 类型, 名称 FROM 数据字典 WHERE 类型=@p0 ORDER BY 名称", strLX)
        dv = dt.DefaultView
        dgvInfo.DataSource = dv
    End Sub

    Private Sub tsbAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAdd.Click
        ' Before any type is chosen dt is Nothing; blank or all-space names are ignored.
        If dt Is Nothing OrElse txtZDMC.Text.Trim() = "" Then Return
        ' The new row is Added and shows in dv at once, after the loaded rows, because the view
        ' has no Sort of its own.
        dt.Rows.Add(strLX, txtZDMC.Text.Trim())
        txtZDMC.Clear()
    End Sub

    Private Sub tsbDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDel.Click
        ' Deleting through the row view hides the row from dv, so the save loop below skips it.
        If dgvInfo.CurrentRow IsNot Nothing Then DirectCast(dgvInfo.CurrentRow.DataBoundItem, DataRowView).Delete()
    End Sub

    Private Sub tsbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSave.Click
        If dt Is Nothing Then Return
        ' Save replaces the whole type: all its stored rows go, then every row still visible is
        ' inserted; loaded 3, deleted 1 and added 1 gives 3 inserts.
        db.Execute("DELETE FROM 数据字典 WHERE 类型=@p0", strLX)
        For Each r As DataRowView In dv
            db.Execute("INSERT INTO 数据字典(类型, 名称) VALUES(@p0, @p1)", strLX, r("名称"))
        Next
        ' Reached only after all writes, so the rows then count as unchanged.
        dt.AcceptChanges()
        MsgBox("已保存", MsgBoxStyle.Information)
    End Sub

    Private Sub tsbPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        ' ToTable copies only the visible rows, in view order.
        If dv IsNot Nothing Then PrintGrid(dv.ToTable(), Text & " - " & strLX)
    End Sub
End Class
