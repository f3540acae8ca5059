<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSJZD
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
    Friend WithEvents tsbSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDel As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents dgvLX As System.Windows.Forms.DataGridView
    Friend WithEvents txtZDMC As System.Windows.Forms.TextBox
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents tsbPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbAdd As System.Windows.Forms.ToolStripButton
    Friend WithEvents dgvTemp As System.Windows.Forms.DataGridView
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 添加ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 删除ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 保存ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 退出ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator

    Private Sub InitializeComponent()
        Me.Text = "数据字典" : Me.Size = New Size(600, 460)
        Me.Tools = Docked(Of ToolStrip)(Me, DockStyle.Top)
        Me.tsbAdd = Item(Of ToolStripButton)(Tools, "添加") : Me.tsbDel = Item(Of ToolStripButton)(Tools, "删除") : Me.tsbSave = Item(Of ToolStripButton)(Tools, "保存")
        Me.ToolStripSeparator1 = Item(Of ToolStripSeparator)(Tools) : Me.tsbPrint = Item(Of ToolStripButton)(Tools, "打印") : Me.tsbClose = Item(Of ToolStripButton)(Tools, "关闭")
        Me.Panel2 = Docked(Of Panel)(Me, DockStyle.Top, "", 36)
        Me.lblTitle = Put(Of Label)(Panel2, "名称", 10, 10, 40) : Me.txtZDMC = Put(Of TextBox)(Panel2, "", 55, 7, 200)
        Me.SplitContainer1 = Docked(Of SplitContainer)(Me, DockStyle.Fill) : SplitContainer1.SplitterDistance = 160
        Me.dgvLX = Grid(SplitContainer1.Panel1) : Me.dgvInfo = Grid(SplitContainer1.Panel2)
        Me.dgvTemp = New DataGridView With {.Visible = False} : Me.Controls.Add(dgvTemp)
        Me.ContextMenuStrip1 = New ContextMenuStrip : dgvInfo.ContextMenuStrip = ContextMenuStrip1
        Me.添加ToolStripMenuItem = Item(Of ToolStripMenuItem)(ContextMenuStrip1, "添加") : Me.删除ToolStripMenuItem = Item(Of ToolStripMenuItem)(ContextMenuStrip1, "删除")
        Me.保存ToolStripMenuItem = Item(Of ToolStripMenuItem)(ContextMenuStrip1, "保存") : Me.ToolStripMenuItem1 = Item(Of ToolStripSeparator)(ContextMenuStrip1)
        Me.退出ToolStripMenuItem = Item(Of ToolStripMenuItem)(ContextMenuStrip1, "退出")
    End Sub
End Class
