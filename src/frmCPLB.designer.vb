<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCPLB
    Inherits System.Windows.Forms.Form

    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents tsbSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tools As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDel As System.Windows.Forms.ToolStripButton
    Friend WithEvents gbSet As System.Windows.Forms.GroupBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.Text = "产品类别" : Me.Size = New Size(460, 420) : Me.ToolTip1 = New ToolTip
        Me.Tools = Docked(Of ToolStrip)(Me, DockStyle.Top)
        Me.tsbEdit = Item(Of ToolStripButton)(Tools, "修改") : Me.tsbSave = Item(Of ToolStripButton)(Tools, "保存")
        Me.tsbDel = Item(Of ToolStripButton)(Tools, "删除") : Me.tsbClose = Item(Of ToolStripButton)(Tools, "关闭")
        Me.StatusStrip1 = Docked(Of StatusStrip)(Me, DockStyle.Bottom)
        Me.gbSet = Docked(Of GroupBox)(Me, DockStyle.Top, "类别设置") : gbSet.Height = 100
        Row(gbSet, lblID, "编号", txtID, 10, 20) : Row(gbSet, lblName, "名称", txtName, 10, 50)
        Me.btnSave = Put(Of Button)(gbSet, "保存", 230, 20, 70) : Me.btnClose = Put(Of Button)(gbSet, "关闭", 230, 50, 70)
        Me.lblInfo = Put(Of Label)(gbSet, "填写编号和名称后保存；双击列表修改。", 10, 78, 400)
        Me.GroupBox1 = Docked(Of GroupBox)(Me, DockStyle.Fill, "类别列表") : Me.dgvInfo = Grid(GroupBox1)
    End Sub
End Class
