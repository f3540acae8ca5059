Public Class MainTests
    Inherits Harness

    <Fact>
    Public Sub Startup_SeedsAdministratorWithEveryRight()
        Assert.Equal("admin", Scalar("SELECT 登录名 FROM 用户 WHERE 编码='001'"))
        Assert.Equal(ZalbeRa.Modules.Length.ToString(), Scalar("SELECT COUNT(*) FROM 权限 WHERE 用户编码='001'"))
    End Sub

    <Fact>
    Public Sub Login_RefusesWrongPassword_ThenAcceptsSeededAccount()
        Dim f = Open(Of FrmLogin)()
        FrmLogin.strUserID = Nothing
        f.txtUser.Text = "admin" : f.txtPass.Text = "wrong"
        Answer(Sub() f.btnOK.PerformClick())
        Assert.Single(Dialogs)
        Assert.Null(FrmLogin.strUserID)
        f.txtPass.Text = "admin"
        f.btnOK.PerformClick()
        Assert.Equal(DialogResult.OK, f.DialogResult)
        Assert.Equal("001", FrmLogin.strUserID)
    End Sub
End Class
