''' <summary>
''' Screen for managing user accounts; Quit only closes the form.
''' </summary>
Public Class FrmUser

    Private db As Database
    Private dv As DataView
    ''' <summary>
    ''' Code of the user shown in the boxes as it was loaded; Nothing means a new user is being
    ''' entered.
    ''' </summary>
    Private strID As String

    Private Sub btnQuit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnQuit.Click
        Close()
    End Sub

    Private Sub FrmUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New Database
        dv = db.GetView("SELECT 编码, 姓名, 登录名, 密码 FROM 用户 ORDER BY 编码")
        dgvInfo.DataSource = dv
        ' The password column stays in the view so ShowRow can fill txtPass; it is only hidden
        ' from the grid.
        If dgvInfo.Columns.Contains("密码") Then dgvInfo.Columns("密码").Visible = False
    End Sub

    ''' <summary>Shows the chosen user, dropping edits not saved.</summary>
    Private Sub btnReturn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturn.Click, dgvInfo.SelectionChanged
        If dgvInfo.CurrentRow Is Nothing Then Return
        ShowRow(dgvInfo.CurrentRow.DataBoundItem, txtID, txtName, txtEnter, txtPass)
        ' Read after the fill, so later edits to txtID do not change the key used to save.
        strID = txtID.Text
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        ShowRow(Nothing, txtID, txtName, txtEnter, txtPass)
        strID = Nothing
        txtID.Focus()
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If txtID.Text.Trim() = "" OrElse txtEnter.Text.Trim() = "" Then
            MsgBox("编码和登录名不能为空", MsgBoxStyle.Exclamation)
        ElseIf CInt(db.GetValue("SELECT COUNT(*) FROM 用户 WHERE (登录名=@p0 OR 编码=@p2) AND 编码<>@p1", txtEnter.Text, If(strID, ""), txtID.Text)) > 0 Then
            MsgBox("编码或登录名已存在", MsgBoxStyle.Exclamation)
        Else
            ' Moves permission rows to the new code before the user row is rewritten.
            If strID IsNot Nothing Then db.Execute("UPDATE 权限 SET 用户编码=@p0 WHERE 用户编码=@p1", txtID.Text, strID)
            ' Keyed on the original code, so a changed code updates the same row instead of adding
            ' one.
            db.Save("用户", "编码", If(strID, txtID.Text), {"编码", "姓名", "登录名", "密码"}, Texts(txtID, txtName, txtEnter, txtPass))
            ' Reloads the grid.
            FrmUser_Load(Nothing, Nothing)
        End If
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        ' Needs a user chosen from the grid; a new, unsaved entry has nothing to delete.
        If strID Is Nothing Then Return
        If strID = FrmLogin.strUserID Then
            MsgBox("不能删除当前操作员", MsgBoxStyle.Exclamation)
        ElseIf MsgBox("确定删除该用户吗？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            db.Execute("DELETE FROM 用户 WHERE 编码=@p0", strID)
            ' Permission rows go with the user.
            db.Execute("DELETE FROM 权限 WHERE 用户编码=@p0", strID)
            FrmUser_Load(Nothing, Nothing)
        End If
    End Sub
End Class
