''' <summary>
''' Password change screen; Close only closes the form.
''' </summary>
Public Class FrmXGMM

    Private db As Database

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

    Private Sub FrmXGMM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New Database
        ' User name comes from the shared login state.
        txtUser.Text = FrmLogin.strUserName
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' The old password must match the stored one for the logged-in code before any other check
        ' runs.
        If CInt(db.GetValue("SELECT COUNT(*) FROM 用户 WHERE 编码=@p0 AND 密码=@p1", FrmLogin.strUserID, txtYMM.Text)) = 0 Then
            MsgBox("原密码错误", MsgBoxStyle.Exclamation)
        ElseIf txtNewPW.Text = "" OrElse txtNewPW.Text <> txtPWRE.Text Then
            MsgBox("新密码不能为空，且两次输入必须一致", MsgBoxStyle.Exclamation)
        Else
            ' Updates only the logged-in user's row, by code.
            db.Execute("UPDATE 用户 SET 密码=@p0 WHERE 编码=@p1", txtNewPW.Text, FrmLogin.strUserID)
            MsgBox("密码已修改", MsgBoxStyle.Information)
            Close()
        End If
    End Sub
End Class
