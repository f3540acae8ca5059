' Edits which main-menu modules each user may open, keeping one 权限 row per user and module.
' Loading binds the 用户 grid, and selecting a user resets the checklist and ticks that user's
' stored modules, with blnLoad set so those ticks are not written back. Any other check change,
' whether a click or one made by the all or clear buttons, reaches clbList_ItemCheck, which
' updates the selected user's row at once.
Imports System.Data.SqlClient
Public Class FrmQXGL
    '文件名：权限管理
    '作用：对各个模块的权限的管理，对单独的用户设置访问权限
    '附属文件：无
    '代码页：每个窗体单独设置，在load事件中
    Private db As Database
    Private dv1 As DataView
    Private dv2 As DataView
    Private dv3 As DataView
    ''' <summary>
    ''' True only while a user's stored rights are being shown, so ItemCheck skips the database.
    ''' </summary>
    Private blnLoad As Boolean

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Call RefreshlstMK()
    End Sub


    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub FrmQXGL_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New Database
        ' This runs before the grid has data, so there is no current row and ItemCheck writes
        ' nothing.
        Call RefreshlstMK()
        dv1 = db.GetView("SELECT 编码, 姓名, 登录名 FROM 用户 ORDER BY 编码")
        dgvInfo.DataSource = dv1
    End Sub

    ''' <summary>Lists the main menu's modules, none ticked; for the chosen user, unless loading, that drops the rights.</summary>
    Private Sub RefreshlstMK()
        ' Items are added only once, so later calls just untick them.
        If clbList.Items.Count = 0 Then clbList.Items.AddRange(ZalbeRa.Modules)
        For i As Integer = 0 To clbList.Items.Count - 1
            clbList.SetItemChecked(i, False)
        Next
    End Sub

    Private Sub dgvInfo_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvInfo.SelectionChanged
        If dgvInfo.CurrentRow Is Nothing Then Return
        blnLoad = True
        Call RefreshlstMK()
        ' Cell 0 holds the user's 编码, and stored module names not in the list are skipped.
        For Each r As DataRow In db.GetTable("SELECT 模块 FROM 权限 WHERE 用户编码=@p0", dgvInfo.CurrentRow.Cells(0).Value).Rows
            If clbList.Items.Contains(r(0)) Then clbList.SetItemChecked(clbList.Items.IndexOf(r(0)), True)
        Next
        blnLoad = False
    End Sub

    Private Sub clbList_ItemCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles clbList.ItemCheck
        If blnLoad OrElse dgvInfo.CurrentRow Is Nothing Then Return
        Dim id = dgvInfo.CurrentRow.Cells(0).Value
        ' Deleting first means ticking never leaves a duplicate row, and unticking needs only this
        ' step.
        db.Execute("DELETE FROM 权限 WHERE 用户编码=@p0 AND 模块=@p1", id, clbList.Items(e.Index))
        ' NewValue is used because ItemCheck fires before the state changes.
        If e.NewValue = CheckState.Checked Then db.Execute("INSERT INTO 权限(用户编码, 模块) VALUES(@p0, @p1)", id, clbList.Items(e.Index))
    End Sub

    Private Sub btnAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAll.Click
        ' Each item this ticks raises ItemCheck, which saves one row per module for the selected
        ' user.
        For i As Integer = 0 To clbList.Items.Count - 1
            clbList.SetItemChecked(i, True)
        Next
    End Sub
End Class
