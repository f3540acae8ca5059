<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCPZL
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Tools As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbFind As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDel As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbQuit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tslPY As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsbPY As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents tsbAdd As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents grb As System.Windows.Forms.GroupBox
    Friend WithEvents txtSJ As System.Windows.Forms.TextBox
    Friend WithEvents txtCD As System.Windows.Forms.TextBox
    Friend WithEvents txtGG As System.Windows.Forms.TextBox
    Friend WithEvents cboDW As System.Windows.Forms.ComboBox
    Friend WithEvents txtPY As System.Windows.Forms.TextBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtTXM As System.Windows.Forms.TextBox
    Friend WithEvents cboLB As System.Windows.Forms.ComboBox
    Friend WithEvents txtBM As System.Windows.Forms.TextBox
    Friend WithEvents lblSJ As System.Windows.Forms.Label
    Friend WithEvents lblCD As System.Windows.Forms.Label
    Friend WithEvents lblGG As System.Windows.Forms.Label
    Friend WithEvents lblBZDW As System.Windows.Forms.Label
    Friend WithEvents lblPY As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblTXM As System.Windows.Forms.Label
    Friend WithEvents lblLX As System.Windows.Forms.Label
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents tsbSX As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents tsbExcel As System.Windows.Forms.ToolStripButton
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents txtJJ As System.Windows.Forms.TextBox
    Friend WithEvents lblCLJ As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dgvLB As System.Windows.Forms.DataGridView
    Friend WithEvents cboColor As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtDZ As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtBZ As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboZT As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Text = "产品资料" : Me.Size = New Size(900, 600) : Me.ErrorProvider1 = New ErrorProvider(components)
        Me.Tools = Docked(Of ToolStrip)(Me, DockStyle.Top)
        Me.tsbAdd = Item(Of ToolStripButton)(Tools, "新增") : Me.tsbEdit = Item(Of ToolStripButton)(Tools, "修改") : Me.tsbDel = Item(Of ToolStripButton)(Tools, "删除")
        Me.ToolStripSeparator1 = Item(Of ToolStripSeparator)(Tools) : Me.tslPY = Item(Of ToolStripLabel)(Tools, "编码/名称/拼音")
        Me.tsbPY = Item(Of ToolStripTextBox)(Tools) : tsbPY.Control.MinimumSize = New Size(120, 0) : Me.tsbFind = Item(Of ToolStripButton)(Tools, "查找")
        Me.ToolStripSeparator2 = Item(Of ToolStripSeparator)(Tools) : Me.tsbSX = Item(Of ToolStripButton)(Tools, "刷新")
        Me.tsbPrint = Item(Of ToolStripButton)(Tools, "打印") : Me.tsbExcel = Item(Of ToolStripButton)(Tools, "导出Excel")
        Me.ToolStripSeparator3 = Item(Of ToolStripSeparator)(Tools) : Me.tsbQuit = Item(Of ToolStripButton)(Tools, "退出")
        Me.SplitContainer1 = Docked(Of SplitContainer)(Me, DockStyle.Fill) : SplitContainer1.SplitterDistance = 150
        Me.Label6 = Docked(Of Label)(SplitContainer1.Panel1, DockStyle.Top, "产品类别") : Me.dgvLB = Grid(SplitContainer1.Panel1)
        Me.Panel1 = Docked(Of Panel)(SplitContainer1.Panel2, DockStyle.Bottom, "", 200)
        Me.Label7 = Docked(Of Label)(SplitContainer1.Panel2, DockStyle.Top, "产品列表") : Me.dgvInfo = Grid(SplitContainer1.Panel2)
        Me.grb = Docked(Of GroupBox)(Panel1, DockStyle.Fill, "产品信息")
        Row(grb, lblID, "编码", txtBM, 10, 20) : Row(grb, lblLX, "类别", cboLB, 210, 20) : Row(grb, lblTXM, "条形码", txtTXM, 410, 20)
        Row(grb, lblName, "名称", txtName, 10, 50) : Row(grb, lblPY, "拼音", txtPY, 210, 50) : Row(grb, lblBZDW, "单位", cboDW, 410, 50)
        Row(grb, lblGG, "规格", txtGG, 10, 80) : Row(grb, lblCD, "产地", txtCD, 210, 80) : Row(grb, lblSJ, "售价", txtSJ, 410, 80)
        Row(grb, lblCLJ, "进价", txtJJ, 10, 110) : Row(grb, Label1, "颜色", cboColor, 210, 110) : Row(grb, Label2, "单重", txtDZ, 410, 110)
        Row(grb, Label3, "备注", txtBZ, 10, 140) : Row(grb, Label4, "状态", cboZT, 210, 140)
        Me.btnSave = Put(Of Button)(grb, "保存", 430, 140, 70) : Me.btnClose = Put(Of Button)(Panel1, "关闭", 510, 140, 70)
    End Sub
End Class
