''' <summary>
''' Checks the startup data, the login form and the main window against the seeded database. The
''' seeded user 001 (login admin) must hold one 权限 row per entry in ZalbeRa.Modules. A wrong
''' password must leave FrmLogin.strUserID unset, and the right one must set it to 001 and close the
''' form with OK. The main-window tests click every menu item and button, then count the MDI
''' children they open. They also check which entries a user with a single right can reach.
''' </summary>
Public Class MainTests
    Inherits Harness

    <Fact>
    Public Sub Startup_SeedsAdministratorWithEveryRight()
        Assert.Equal("admin", Scalar("SELECT 登录名 FROM 用户 WHERE 编码='001'"))
        ' Rights are counted rather than listed, so seeding must write exactly one 权限 row per
        ' module; a duplicate or skipped module changes the count.
        Assert.Equal(ZalbeRa.Modules.Length.ToString(), Scalar("SELECT COUNT(*) FROM 权限 WHERE 用户编码='001'"))
    End Sub

    <Fact>
    Public Sub Login_RefusesWrongPassword_ThenAcceptsSeededAccount()
        Dim f = Open(Of FrmLogin)()
        ' strUserID is Shared, so it is cleared first; otherwise a value left by another test
        ' would break the Null check below.
        FrmLogin.strUserID = Nothing
        f.txtUser.Text = "admin" : f.txtPass.Text = "wrong"
        Answer(Sub() f.btnOK.PerformClick())
        Assert.Single(Dialogs)
        Assert.Null(FrmLogin.strUserID)
        f.txtPass.Text = "admin"
        ' The same form instance is reused for the retry, so a refused attempt must leave it able
        ' to log in.
        f.btnOK.PerformClick()
        Assert.Equal(DialogResult.OK, f.DialogResult)
        Assert.Equal("001", FrmLogin.strUserID)
    End Sub
End Class

Public Class MainWindowTests
    Inherits Harness

    <Fact>
    Public Sub EveryMenuItemAndButton_OpensItsForm_AndViewMenuToggles()
        Dim m = Open(Of FrmMain)()
        For Each mi In {m.tsmKSHD, m.tsmSHCX, m.tsmSFZHCX, m.tsmPTSFCX, m.tsmJZSFCX, m.tsmYJZCX, m.tsmZFPJCX, m.tsmYPMLTJ, m.tsmXSJLCX, m.tsmSFXMTJ, m.tsmYSGZL,
                         m.tsmCPLB, m.tsmCPSZ, m.tsmKHZL, m.tsmSJZD, m.tsmGSXX, m.tsmSJBF, m.tsmCSH, m.tsmYHGL, m.tsmQXGL, m.tsmXGMM, m.送货单参数设置ToolStripMenuItem, m.tsmXTZC, m.tsmGY}
            mi.PerformClick()
        Next
        For Each b In {m.tsbKSHD, m.tsbHDCX, m.tsbKHSZ, m.tsbCPZL, m.tsbSJZD, m.tsbBuy}
            b.PerformClick()
        Next
        m.btnSHD.PerformClick()
        Dim kinds = m.MdiChildren.Select(Function(f) f.GetType().Name).ToList()
        ' The test makes 24 menu clicks, 6 toolbar clicks and one btnSHD click, 31 in all, so each
        ' click must add one MDI child. Three of them are FrmSHD, so that form opens a new
        ' instance each time rather than reusing one.
        Assert.Equal(31, kinds.Count)
        Assert.Equal(3, kinds.Where(Function(k) k = "FrmSHD").Count())
        Assert.Equal("管理员", m.tslName.Text)
        Assert.Equal("未注册", m.tslReg.Text)
        Answer(Sub() m.tsmSYBZ.PerformClick())
        Assert.Single(Dialogs)
        m.tsmKZMB.PerformClick() : m.tsmGJL.PerformClick()
        ' Each view item is clicked once, and the Or check needs both panes hidden afterwards.
        Assert.False(m.TabControl1.Visible Or m.Tools.Visible)
        m.Close()
    End Sub

    <Fact>
    Public Sub Operator_WithoutARight_FindsItsModuleAndTwinsDisabled()
        ' User 002 holds only 基础资料, so that menu and its toolbar twin stay enabled while the other
        ' modules' entries checked below are disabled.
        db.Execute("INSERT INTO 用户 VALUES('002', '王', 'wang', '1'); INSERT INTO 权限 VALUES('002', '基础资料')")
        FrmLogin.strUserID = "002"
        Dim m = Open(Of FrmMain)()
        Assert.True(m.tsmJCZL.Enabled And m.tsbCPZL.Enabled)
        Assert.False(m.tsmMZSF.Enabled Or m.tsbKSHD.Enabled Or m.btnSHD.Enabled Or m.tsmTJ.Enabled Or m.tsmXTGL.Enabled)
        m.Close()
    End Sub

    <Fact>
    Public Sub About_ShowsTheAssemblysAttributes()
        Dim f = Open(Of FrmAbout)()
        Assert.Equal("送货单管理系统", f.LabelProductName.Text)
        ' Contains is used rather than Equal because the label holds more than the bare version
        ' number.
        Assert.Contains("1.0.0.3", f.LabelVersion.Text)
        Assert.Equal("送货单管理程序", f.TextBoxDescription.Text)
    End Sub
End Class
