<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents tsmMZSF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmKSHD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmSHCX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmTC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmTJ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmSFZHCX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmPTSFCX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmJZSFCX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmYJZCX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmZFPJCX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmYPMLTJ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmXSJLCX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmSFXMTJ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmYSGZL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 废票查询ToolStripMenuItem As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmJCZL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmCPLB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmCPSZ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmKHZL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmSJZD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmGSXX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmXTGL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmSJBF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmCSH As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmYHGL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmQXGL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmXGMM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmXTXX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 操作日志ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmST As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmGJL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmZTL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmKZMB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmCK As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmCD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmSPPP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmCZPP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmPLTB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmBZ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmSYBZ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmXTZC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmGMXY As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmGY As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents stsZT As System.Windows.Forms.StatusStrip
    Friend WithEvents tslIE As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslName As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslReg As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslZT As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslUnit As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslTime As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Tools As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbKSHD As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbHDCX As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbKHSZ As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbCPZL As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbCalc As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbHelp As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpSF As System.Windows.Forms.TabPage
    Friend WithEvents 送货单参数设置ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents btnCPZL As System.Windows.Forms.Button
    Friend WithEvents btnKHSZ As System.Windows.Forms.Button
    Friend WithEvents btnHDCX As System.Windows.Forms.Button
    Friend WithEvents btnSHD As System.Windows.Forms.Button
    Friend WithEvents tpTools As System.Windows.Forms.TabPage
    Friend WithEvents tsbSJZD As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbBuy As System.Windows.Forms.ToolStripButton
    Friend WithEvents TimJL As System.Windows.Forms.Timer

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Text = "送货单管理系统" : Me.IsMdiContainer = True : Me.WindowState = FormWindowState.Maximized : Me.Size = New Size(1000, 700)
        Me.MenuStrip1 = Docked(Of MenuStrip)(Me, DockStyle.Top) : Me.MainMenuStrip = MenuStrip1
        Me.tsmMZSF = Item(Of ToolStripMenuItem)(MenuStrip1, "送货管理")
        Me.tsmKSHD = Item(Of ToolStripMenuItem)(tsmMZSF, "开送货单") : Me.tsmSHCX = Item(Of ToolStripMenuItem)(tsmMZSF, "送货单查询")
        Me.tsm1 = Item(Of ToolStripSeparator)(tsmMZSF) : Me.tsmTC = Item(Of ToolStripMenuItem)(tsmMZSF, "退出")
        Me.tsmTJ = Item(Of ToolStripMenuItem)(MenuStrip1, "统计查询")
        Me.tsmSFZHCX = Item(Of ToolStripMenuItem)(tsmTJ, "送货统计") : Me.tsmPTSFCX = Item(Of ToolStripMenuItem)(tsmTJ, "客户统计")
        Me.tsmJZSFCX = Item(Of ToolStripMenuItem)(tsmTJ, "产品统计") : Me.tsmYJZCX = Item(Of ToolStripMenuItem)(tsmTJ, "类别统计")
        Me.tsmZFPJCX = Item(Of ToolStripMenuItem)(tsmTJ, "对账单") : Me.ToolStripMenuItem4 = Item(Of ToolStripSeparator)(tsmTJ)
        Me.tsmYPMLTJ = Item(Of ToolStripMenuItem)(tsmTJ, "明细统计") : Me.tsmXSJLCX = Item(Of ToolStripMenuItem)(tsmTJ, "车号统计")
        Me.tsmSFXMTJ = Item(Of ToolStripMenuItem)(tsmTJ, "年度汇总") : Me.ToolStripSeparator1 = Item(Of ToolStripSeparator)(tsmTJ)
        Me.tsmYSGZL = Item(Of ToolStripMenuItem)(tsmTJ, "业务员统计") : Me.废票查询ToolStripMenuItem = Item(Of ToolStripSeparator)(tsmTJ)
        Me.tsmJCZL = Item(Of ToolStripMenuItem)(MenuStrip1, "基础资料")
        Me.tsmCPLB = Item(Of ToolStripMenuItem)(tsmJCZL, "产品类别") : Me.tsmCPSZ = Item(Of ToolStripMenuItem)(tsmJCZL, "产品资料")
        Me.tsmKHZL = Item(Of ToolStripMenuItem)(tsmJCZL, "客户资料") : Me.tsmSJZD = Item(Of ToolStripMenuItem)(tsmJCZL, "数据字典")
        Me.ToolStripSeparator2 = Item(Of ToolStripSeparator)(tsmJCZL) : Me.tsmGSXX = Item(Of ToolStripMenuItem)(tsmJCZL, "公司信息")
        Me.tsmXTGL = Item(Of ToolStripMenuItem)(MenuStrip1, "系统管理")
        Me.tsmSJBF = Item(Of ToolStripMenuItem)(tsmXTGL, "数据备份") : Me.tsmCSH = Item(Of ToolStripMenuItem)(tsmXTGL, "系统初始化")
        Me.ToolStripMenuItem3 = Item(Of ToolStripSeparator)(tsmXTGL) : Me.tsmYHGL = Item(Of ToolStripMenuItem)(tsmXTGL, "用户管理")
        Me.tsmQXGL = Item(Of ToolStripMenuItem)(tsmXTGL, "权限管理") : Me.tsmXGMM = Item(Of ToolStripMenuItem)(tsmXTGL, "修改密码")
        Me.ToolStripMenuItem7 = Item(Of ToolStripSeparator)(tsmXTGL) : Me.tsmXTXX = Item(Of ToolStripMenuItem)(tsmXTGL, "系统设置")
        Me.送货单参数设置ToolStripMenuItem = Item(Of ToolStripMenuItem)(tsmXTXX, "送货单参数设置") : Me.操作日志ToolStripMenuItem = Item(Of ToolStripMenuItem)(tsmXTXX, "操作日志")
        Me.tsmST = Item(Of ToolStripMenuItem)(MenuStrip1, "视图")
        Me.tsmGJL = Item(Of ToolStripMenuItem)(tsmST, "工具栏") : Me.tsmZTL = Item(Of ToolStripMenuItem)(tsmST, "状态栏") : Me.tsmKZMB = Item(Of ToolStripMenuItem)(tsmST, "快捷面板")
        tsmGJL.Checked = True : tsmZTL.Checked = True : tsmKZMB.Checked = True
        Me.tsmCK = Item(Of ToolStripMenuItem)(MenuStrip1, "窗口") : Me.MenuStrip1.MdiWindowListItem = tsmCK
        Me.tsmCD = Item(Of ToolStripMenuItem)(tsmCK, "层叠") : Me.tsmSPPP = Item(Of ToolStripMenuItem)(tsmCK, "水平平铺")
        Me.tsmCZPP = Item(Of ToolStripMenuItem)(tsmCK, "垂直平铺") : Me.tsmPLTB = Item(Of ToolStripMenuItem)(tsmCK, "排列图标")
        Me.ToolStripMenuItem1 = Item(Of ToolStripSeparator)(tsmCK)
        Me.tsmBZ = Item(Of ToolStripMenuItem)(MenuStrip1, "帮助")
        Me.tsmSYBZ = Item(Of ToolStripMenuItem)(tsmBZ, "使用帮助") : Me.tsmXTZC = Item(Of ToolStripMenuItem)(tsmBZ, "系统注册")
        Me.tsmGMXY = Item(Of ToolStripMenuItem)(tsmBZ, "购买") : Me.ToolStripMenuItem2 = Item(Of ToolStripSeparator)(tsmBZ)
        Me.tsmGY = Item(Of ToolStripMenuItem)(tsmBZ, "关于")
        Me.Tools = Docked(Of ToolStrip)(Me, DockStyle.Top)
        Me.tsbKSHD = Item(Of ToolStripButton)(Tools, "开送货单") : Me.tsbHDCX = Item(Of ToolStripButton)(Tools, "送货单查询")
        Me.ToolStripSeparator6 = Item(Of ToolStripSeparator)(Tools)
        Me.tsbKHSZ = Item(Of ToolStripButton)(Tools, "客户资料") : Me.tsbCPZL = Item(Of ToolStripButton)(Tools, "产品资料") : Me.tsbSJZD = Item(Of ToolStripButton)(Tools, "数据字典")
        Me.ToolStripSeparator7 = Item(Of ToolStripSeparator)(Tools) : Me.tsbCalc = Item(Of ToolStripButton)(Tools, "计算器")
        Me.ToolStripSeparator10 = Item(Of ToolStripSeparator)(Tools) : Me.tsbHelp = Item(Of ToolStripButton)(Tools, "帮助") : Me.tsbBuy = Item(Of ToolStripButton)(Tools, "购买")
        Me.ToolStripSeparator9 = Item(Of ToolStripSeparator)(Tools) : Me.tsbExit = Item(Of ToolStripButton)(Tools, "退出")
        Me.stsZT = Docked(Of StatusStrip)(Me, DockStyle.Bottom)
        Me.tslIE = Item(Of ToolStripStatusLabel)(stsZT, "操作员:") : Me.tslName = Item(Of ToolStripStatusLabel)(stsZT)
        Me.tslReg = Item(Of ToolStripStatusLabel)(stsZT, "未注册") : Me.tslZT = Item(Of ToolStripStatusLabel)(stsZT, "使用单位:")
        Me.tslUnit = Item(Of ToolStripStatusLabel)(stsZT) : Me.tslTime = Item(Of ToolStripStatusLabel)(stsZT)
        tslUnit.Spring = True
        Me.TabControl1 = Docked(Of TabControl)(Me, DockStyle.Left, "", 130)
        Me.tpSF = New TabPage("快捷") : Me.tpTools = New TabPage("工具") : TabControl1.TabPages.AddRange({tpSF, tpTools})
        Me.btnSHD = Put(Of Button)(tpSF, "开送货单", 10, 15, 100, 40) : Me.btnHDCX = Put(Of Button)(tpSF, "送货单查询", 10, 65, 100, 40)
        Me.btnKHSZ = Put(Of Button)(tpSF, "客户资料", 10, 115, 100, 40) : Me.btnCPZL = Put(Of Button)(tpSF, "产品资料", 10, 165, 100, 40)
        Me.Timer1 = New Timer(components) With {.Interval = 1000, .Enabled = True} : Me.TimJL = New Timer(components)
    End Sub
End Class
