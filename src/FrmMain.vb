''' <summary>
''' Toolbar and shortcut buttons reuse the menu handlers, so each function opens through one code
''' path.
''' </summary>
Public Class FrmMain
    ''' <summary>
    ''' Created in FrmMain_Load and used there for the per-module rights check.
    ''' </summary>
    Private db As Database
    Private idv As DataView
    Private JBview As DataView
    Private strLast$

    ''' <summary>
    ''' Runs once per process, before the first FrmMain is created or any shared member is used, so
    ''' ZalbeRa.Startup has finished before the window exists.
    ''' </summary>
    Shared Sub New()
        ZalbeRa.Startup()
    End Sub

    Private Sub tsmCascade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmCD.Click
        ' Only rearranges this form's MDI child windows.
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub tsmTileH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmSPPP.Click
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub tsmTileV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmCZPP.Click
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    ''' <summary>
    ''' ArrangeIcons only lines up the icons of minimized child windows; open children keep their
    ''' place.
    ''' </summary>
    Private Sub tsmArrIcons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmPLTB.Click
        Me.LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    ''' <summary>
    ''' Closing the main window also closes its MDI child windows.
    ''' </summary>
    Private Sub tsmExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmTC.Click, tsbExit.Click
        Me.Close()
    End Sub

    Private Sub tsbKSHD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbKSHD.Click
        ' Passes Nothing for sender and e, so the menu handler must not read either argument; the
        ' other forwarding handlers below rely on the same rule.
        Call tsmKSHD_Click(Nothing, Nothing)
    End Sub

    Private Sub tsbHDCX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbHDCX.Click
        Call tsmSHCX_Click(Nothing, Nothing)
    End Sub

    Private Sub tsbJHCX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Opens the same window as the menu handler, FrmDZD.
        Call tsmZFPJCX_Click(Nothing, Nothing)
    End Sub

    Private Sub tsbYSKCX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call tsmYSGZL_Click(Nothing, Nothing)
    End Sub

    Private Sub tsbSYCX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call tsmYJZCX_Click(Nothing, Nothing)
    End Sub

    Private Sub tsbMadPrt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub btnSHD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSHD.Click
        Call tsmKSHD_Click(Nothing, Nothing)
    End Sub

    Private Sub btnJHCX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call tsmZFPJCX_Click(Nothing, Nothing)
    End Sub

    Private Sub btnHDCX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHDCX.Click
        Call tsmSHCX_Click(Nothing, Nothing)
    End Sub

    Private Sub btnYSKCX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call tsmYSGZL_Click(Nothing, Nothing)
    End Sub

    Private Sub tsbHuanHuo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call tsmKZMB_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Maps each clicked menu item, toolbar button or shortcut button to the form type it opens, so
    ''' lookup is by the sender object itself. Several keys can share one type. It is filled in
    ''' FrmMain_Load, and Menu_Click depends on it.
    ''' </summary>
    Private forms As Dictionary(Of Object, Type)

    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New Database
        ' Twins such as tsmCPSZ, tsbCPZL and btnCPZL all map to FrmCPZL, so any of the three opens
        ' a new FrmCPZL. Adding a key twice would throw ArgumentException while the form loads.
        forms = New Dictionary(Of Object, Type) From {{tsmSFZHCX, GetType(FrmSHTJ)}, {tsmPTSFCX, GetType(FrmKHSH)}, {tsmJZSFCX, GetType(FrmCPTJ)},
            {tsmYPMLTJ, GetType(FrmMLTJ)}, {tsmXSJLCX, GetType(FrmSHCH)}, {tsmSFXMTJ, GetType(FrmNDHZ)}, {tsmCPLB, GetType(FrmCPLB)},
            {tsmCPSZ, GetType(FrmCPZL)}, {tsbCPZL, GetType(FrmCPZL)}, {btnCPZL, GetType(FrmCPZL)}, {tsmKHZL, GetType(FrmKHZL)},
            {tsbKHSZ, GetType(FrmKHZL)}, {btnKHSZ, GetType(FrmKHZL)}, {tsmSJZD, GetType(FrmSJZD)}, {tsbSJZD, GetType(FrmSJZD)},
            {tsmGSXX, GetType(FrmGSSZ)}, {tsmSJBF, GetType(FrmBakUp)}, {tsmCSH, GetType(FrmCSH)}, {tsmYHGL, GetType(FrmUser)},
            {tsmQXGL, GetType(FrmQXGL)}, {tsmXGMM, GetType(FrmXGMM)}, {送货单参数设置ToolStripMenuItem, GetType(FrmHDCS)},
            {tsmXTZC, GetType(FrmReg)}, {tsmGMXY, GetType(FrmReg)}, {tsbBuy, GetType(FrmReg)}, {tsmGY, GetType(FrmAbout)}}
        ' Each key is either a Control (the shortcut buttons) or a ToolStripItem; any other kind
        ' of key would fail the DirectCast with InvalidCastException.
        For Each k In forms.Keys
            If TypeOf k Is Control Then AddHandler DirectCast(k, Control).Click, AddressOf Menu_Click Else AddHandler DirectCast(k, ToolStripItem).Click, AddressOf Menu_Click
        Next
        tslName.Text = FrmLogin.strUserName
        tslUnit.Text = UnitName()
        ' Shows the load time; Timer1_Tick keeps it current afterwards.
        tslTime.Text = Now.ToString()
        ' The operator's rights: a main-menu module not held is disabled with its toolbar and shortcut twins.
        Dim twins As New Dictionary(Of ToolStripMenuItem, Object()) From {{tsmMZSF, {tsbKSHD, tsbHDCX, btnSHD, btnHDCX}},
            {tsmTJ, {}}, {tsmJCZL, {tsbKHSZ, tsbCPZL, tsbSJZD, btnKHSZ, btnCPZL}}, {tsmXTGL, {}}}
        For Each kv In twins
            ' The module is matched by the menu item's Text. Renaming a caption therefore changes
            ' which 权限 row it needs. For example, no row for tsmJCZL's text gives a count of 0, so
            ' held is False and the menu and its five twins are disabled.
            Dim held = CInt(db.GetValue("SELECT COUNT(*) FROM 权限 WHERE 用户编码=@p0 AND 模块=@p1", FrmLogin.strUserID, kv.Key.Text)) > 0
            kv.Key.Enabled = held
            For Each t In kv.Value
                ' t is typed Object, so Enabled is resolved at run time; this works for both
                ' Button and ToolStripItem. The twins are disabled separately because they call
                ' their handlers directly rather than through the menu. tsmTJ and tsmXTGL have no
                ' twins, so only the menu itself changes.
                t.Enabled = held
            Next
        Next
    End Sub

    Private Sub Menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' sender must be a key of forms, or the lookup throws KeyNotFoundException. That is why
        ' the forwarding handlers, which pass Nothing, call their menu handlers directly instead.
        ' Activator.CreateInstance needs a parameterless constructor, and each click builds a new
        ' window, so repeated clicks open several copies.
        OpenChild(CType(Activator.CreateInstance(forms(sender)), Form))
    End Sub

    ''' <summary>Shows f as a child window of the main window.</summary>
    Private Sub OpenChild(ByVal f As Form)
        ' Setting MdiParent throws unless this form is an MDI container.
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub tsmKSHD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmKSHD.Click
        ' A new FrmSHD opens on every click; tsbKSHD and btnSHD arrive here as well.
        OpenChild(New FrmSHD)
    End Sub

    Private Sub tsmSHCX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmSHCX.Click
        OpenChild(New FrmSHCX)
    End Sub

    Private Sub tsmZFPJCX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmZFPJCX.Click
        OpenChild(New FrmDZD)
    End Sub

    Private Sub tsmYSGZL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmYSGZL.Click
        OpenChild(New FrmYWYTJ)
    End Sub

    Private Sub tsmYJZCX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmYJZCX.Click
        OpenChild(New FrmLBTJ)
    End Sub

    Private Sub tsmKZMB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmKZMB.Click
        ' Checked follows the new visibility, so the menu tick stays in step even when tsbHuanHuo
        ' forwards here.
        TabControl1.Visible = Not TabControl1.Visible
        tsmKZMB.Checked = TabControl1.Visible
    End Sub

    Private Sub tsmGJL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmGJL.Click
        Tools.Visible = Not Tools.Visible
        tsmGJL.Checked = Tools.Visible
    End Sub

    Private Sub tsmZTL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmZTL.Click
        stsZT.Visible = Not stsZT.Visible
        tsmZTL.Checked = stsZT.Visible
    End Sub

    Private Sub tsmSYBZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmSYBZ.Click, tsbHelp.Click
        ' A static help text that describes the menu workflow; nothing on it is read from data.
        MsgBox("先在「基础资料」中录入产品类别、产品、客户和数据字典，再用「开送货单」开单并打印；" & vbCrLf &
               "「送货单查询」可签回、作废、过账和删除送货单；「统计查询」按条件统计并可打印、导出Excel；" & vbCrLf &
               "「系统管理」管理用户、权限、密码、备份和初始化。", MsgBoxStyle.Information, "使用帮助")
    End Sub

    Private Sub tsbCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCalc.Click
        Try
            ' Picks gnome-calculator when the platform reports Unix and calc.exe otherwise. A
            ' missing program throws, which the Catch turns into a warning box.
            Process.Start(If(Environment.OSVersion.Platform = PlatformID.Unix, "gnome-calculator", "calc.exe"))
        Catch ex As Exception
            MsgBox("无法启动计算器：" & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Replaces the load-time text on each tick, at whatever interval Timer1 has.
        tslTime.Text = Now.ToString()
    End Sub
End Class
