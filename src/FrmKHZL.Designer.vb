<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmKHZL
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents grpKH As System.Windows.Forms.GroupBox
    Friend WithEvents lblAge As System.Windows.Forms.Label
    Friend WithEvents lblPY As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtDZ As System.Windows.Forms.TextBox
    Friend WithEvents txtTel As System.Windows.Forms.TextBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents lblTel As System.Windows.Forms.Label
    Friend WithEvents lblSex As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblBH As System.Windows.Forms.Label
    Friend WithEvents txtBM As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents txtCC As System.Windows.Forms.TextBox
    Friend WithEvents txtPY As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cboDQ As System.Windows.Forms.ComboBox
    Friend WithEvents txtYB As System.Windows.Forms.TextBox
    Friend WithEvents lblKH As System.Windows.Forms.Label
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents tabXX As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Tools As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbAdd As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDel As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboKHLX As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCZ As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cboCH As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboFKFS As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboYWY As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtSJ As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtLXR As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cboStop As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtBZ As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtYWMC As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtZY As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtYHZH As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtKHH As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtSH As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtZW As System.Windows.Forms.TextBox
    Friend WithEvents pnlSave As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Text = "客户资料" : Me.Size = New Size(980, 560) : Me.ToolTip1 = New ToolTip(components)
        Me.Tools = Docked(Of ToolStrip)(Me, DockStyle.Top)
        Me.tsbAdd = Item(Of ToolStripButton)(Tools, "新增") : Me.tsbEdit = Item(Of ToolStripButton)(Tools, "修改")
        Me.tsbDel = Item(Of ToolStripButton)(Tools, "删除") : Me.tsbClose = Item(Of ToolStripButton)(Tools, "关闭")
        Me.Panel1 = Docked(Of Panel)(Me, DockStyle.Top, "", 30) : Me.lblTitle = Put(Of Label)(Panel1, "客户资料", 10, 8, 200)
        Me.dgvInfo = Grid(Me, DockStyle.Left) : dgvInfo.Width = 360 : Me.Splitter1 = Docked(Of Splitter)(Me, DockStyle.Left)
        Me.Panel2 = Docked(Of Panel)(Me, DockStyle.Fill) : Me.pnlSave = Docked(Of Panel)(Panel2, DockStyle.Bottom, "", 40)
        Me.btnSave = Put(Of Button)(pnlSave, "保存", 300, 8, 80) : Me.btnCancel = Put(Of Button)(Me, "退出", 763, ClientSize.Height - 32, 80) : btnCancel.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.tabXX = Docked(Of TabControl)(Panel2, DockStyle.Fill)
        Me.TabPage1 = New TabPage("基本信息") : Me.TabPage2 = New TabPage("其他信息") : tabXX.TabPages.AddRange({TabPage1, TabPage2})
        Me.grpKH = Docked(Of GroupBox)(TabPage1, DockStyle.Fill)
        Row(grpKH, lblBH, "编号", txtBM, 10, 20) : Row(grpKH, lblName, "名称", txtName, 210, 20) : Row(grpKH, lblPY, "拼音", txtPY, 410, 20)
        Row(grpKH, lblKH, "简称", txtCC, 10, 50) : Row(grpKH, lblAge, "地区", cboDQ, 210, 50) : Row(grpKH, lblSex, "邮编", txtYB, 410, 50)
        Row(grpKH, lblTel, "电话", txtTel, 10, 80) : Row(grpKH, lblAddress, "地址", txtDZ, 210, 80) : Row(grpKH, Label1, "客户类型", cboKHLX, 410, 80)
        Row(grpKH, Label2, "传真", txtCZ, 10, 110) : Row(grpKH, Label7, "车号", cboCH, 210, 110) : Row(grpKH, Label6, "付款方式", cboFKFS, 410, 110)
        Row(grpKH, Label5, "业务员", cboYWY, 10, 140) : Row(grpKH, Label4, "手机", txtSJ, 210, 140) : Row(grpKH, Label3, "联系人", txtLXR, 410, 140)
        Row(grpKH, Label14, "停用", cboStop, 10, 170) : Row(grpKH, Label16, "备注", txtBZ, 210, 170, 320)
        Row(TabPage2, Label15, "英文名称", txtYWMC, 10, 20) : Row(TabPage2, Label13, "主营", txtZY, 210, 20) : Row(TabPage2, Label12, "银行账号", txtYHZH, 410, 20)
        Row(TabPage2, Label11, "开户行", txtKHH, 10, 50) : Row(TabPage2, Label10, "税号", txtSH, 210, 50) : Row(TabPage2, Label9, "邮箱", txtEmail, 410, 50)
        Row(TabPage2, Label8, "职务", txtZW, 10, 80)
        cboStop.Items.AddRange({"否", "是"})
    End Sub
End Class
