''' <summary>
''' Login before the main window; keeps the operator for the forms that need it.
''' </summary>
Public Class FrmLogin
    Public Shared strUserID As String
    Public Shared strUserName As String

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim dt = New Database().GetTable("SELECT 编码, 姓名 FROM 用户 WHERE 登录名=@p0 AND 密码=@p1", txtUser.Text, txtPass.Text)
        If dt.Rows.Count = 0 Then
            MsgBox("登录名或密码错误", MsgBoxStyle.Exclamation)
            txtPass.Clear()
            Return
        End If
        strUserID = dt.Rows(0)(0).ToString() : strUserName = dt.Rows(0)(1).ToString()
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
