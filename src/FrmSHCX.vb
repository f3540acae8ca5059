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


    Private Sub 关闭ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 关闭ToolStripMenuItem.Click, tsbClose.Click
        Me.Close()
    End Sub


    Private Sub dgvInfo_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvInfo.CurrentCellDirtyStateChanged
        ' Commit each edit as soon as the cell turns dirty, so a toggle in the 标识 checkbox column
        ' reaches the grid value without waiting for focus to leave the cell.
        dgvInfo.CommitEdit(DataGridViewDataErrorContexts.Display)
    End Sub

    Private Sub FrmSHCX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New Database
        rdbDate.Checked = True
        ' The start date becomes the first of the month: on the 17th, AddDays(1 - 17) steps back
        ' 16 days.
        dtpBegin.Value = Today.AddDays(1 - Today.Day)
        ' db must be created before this first search, which uses it.
        Call tsbFind_Click(Nothing, Nothing)
    End Sub

    Private Sub tsbFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFind.Click
        Dim sql = "SELECT 单号, 日期, 客户名称, 业务员, 送货车号, 合同号, 付款方式, 备注, 制单人, 签回, 作废, 过账 FROM 送货单 WHERE "
        If rdbDate.Checked Then
            ' Both bounds go as yyyy-MM-dd text, and both are inclusive.
            dv = db.GetView(sql & "日期>=@p0 AND 日期<=@p1 ORDER BY 单号", dtpBegin.Value.ToString("yyyy-MM-dd"), dtpEnd.Value.ToString("yyyy-MM-dd"))
        Else
            ' The pattern '%' || @p0 || '%' matches any 单号 containing the trimmed text, so an
            ' empty box lists every note.
            dv = db.GetView(sql & "单号 LIKE '%' || @p0 || '%' ORDER BY 单号", txtLSH.Text.Trim())
        End If
        dgvInfo.DataSource = dv
        ' After each rebind, only the 标识 tick column stays editable.
        For Each c As DataGridViewColumn In dgvInfo.Columns
            c.ReadOnly = c IsNot 标识
        Next
    End Sub

    Private Sub dgvInfo_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvInfo.SelectionChanged
        If dgvInfo.CurrentRow Is Nothing OrElse dv Is Nothing Then Return
        ' The detail grid is queried again by the current row's 单号 each time the selection moves.
        dgvMX.DataSource = db.GetView("SELECT 行号, 产品编码, 产品名称, 规格, 单位, 数量, 单价, 金额, 备注 FROM 送货明细 WHERE 单号=@p0 ORDER BY 行号", dgvInfo.CurrentRow.Cells("单号").Value)
    End Sub

    ''' <summary>The numbers of the ticked notes; none ticked is refused with a message.</summary>
    Private Function Ticked() As List(Of String)
        Dim list As New List(Of String)
        For Each r As DataGridViewRow In dgvInfo.Rows
            ' An untouched tick cell holds Nothing, which If turns into False before CBool.
            If CBool(If(r.Cells(标识.Index).Value, False)) Then list.Add(r.Cells("单号").Value.ToString())
        Next
        ' The empty list is still returned after the warning, so callers do nothing for it.
        If list.Count = 0 Then MsgBox("请先勾选送货单", MsgBoxStyle.Exclamation)
        Return list
    End Function

    ''' <summary>Sets 签回, 作废 or 过账 of the ticked notes.</summary>
    Private Sub Mark(ByVal column As String, ByVal value As String)
        For Each dh In Ticked()
            ' Only the column name is spliced into the SQL text. The three buttons pass the fixed
            ' names 签回, 作废 or 过账, and the value and number travel as parameters.
            db.Execute("UPDATE 送货单 SET " & column & "=@p0 WHERE 单号=@p1", value, dh)
        Next
        ' The notes are queried again so the grid shows the new values.
        Call tsbFind_Click(Nothing, Nothing)
    End Sub

    Private Sub tsbQH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbQH.Click
        ' The stored value is whatever text the matching combo box shows, including an empty one.
        Mark("签回", cboQH.Text)
    End Sub

    Private Sub tsbZF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbZF.Click
        Mark("作废", cboZF.Text)
    End Sub

    Private Sub tsbGZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbGZ.Click
        Mark("过账", cboGZ.Text)
    End Sub

    Private Sub tsbDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDel.Click
        Dim list = Ticked()
        ' With nothing ticked, the method returns quietly after Ticked's warning; otherwise
        ' deletion needs a Yes to the count shown.
        If list.Count = 0 OrElse MsgBox("确定删除勾选的 " & list.Count & " 张送货单吗？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Return
        For Each dh In list
            ' Detail rows are deleted before their note header, so none are left behind under a
            ' removed number.
            db.Execute("DELETE FROM 送货明细 WHERE 单号=@p0", dh)
            db.Execute("DELETE FROM 送货单 WHERE 单号=@p0", dh)
        Next
        Call tsbFind_Click(Nothing, Nothing)
    End Sub

    Private Sub 全选ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 全选ToolStripMenuItem.Click, 全清ToolStripMenuItem.Click
        For Each r As DataGridViewRow In dgvInfo.Rows
            ' Both menu items share this handler: 全选 ticks every row and 全清 clears every row.
            r.Cells(标识.Index).Value = sender Is 全选ToolStripMenuItem
        Next
    End Sub

    Private Sub tsbPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        ' Only the current row's note is printed, not the ticked ones.
        If dgvInfo.CurrentRow IsNot Nothing Then FrmDYGS.Print(dgvInfo.CurrentRow.Cells("单号").Value.ToString())
    End Sub

    Private Sub tsbOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbOut.Click
        ExportGrid(dgvInfo, SaveFileDialog1)
    End Sub
End Class
