<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSHCX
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


    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents txtLSH As System.Windows.Forms.TextBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbFind As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbOut As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rdbID As System.Windows.Forms.RadioButton
    Friend WithEvents rdbDate As System.Windows.Forms.RadioButton
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblD As System.Windows.Forms.Label
    Friend WithEvents dtpBegin As System.Windows.Forms.DateTimePicker
    Friend WithEvents dgvMX As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbQH As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbZF As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbGZ As System.Windows.Forms.ToolStripButton
    Friend WithEvents cboQH As System.Windows.Forms.ComboBox
    Friend WithEvents 标识 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents tsbDel As System.Windows.Forms.ToolStripButton
    Friend WithEvents cboZF As System.Windows.Forms.ComboBox
    Friend WithEvents cboGZ As System.Windows.Forms.ComboBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 全选ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 全清ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 关闭ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Private Sub InitializeComponent()
        Me.Text = "送货单查询" : Me.Size = New Size(900, 560)
        Me.ToolStrip1 = Docked(Of ToolStrip)(Me, DockStyle.Top)
        Me.tsbFind = Item(Of ToolStripButton)(ToolStrip1, "查询") : Me.ToolStripSeparator2 = Item(Of ToolStripSeparator)(ToolStrip1)
        Me.tsbQH = Item(Of ToolStripButton)(ToolStrip1, "签回") : Me.tsbZF = Item(Of ToolStripButton)(ToolStrip1, "作废")
        Me.tsbGZ = Item(Of ToolStripButton)(ToolStrip1, "过账") : Me.tsbDel = Item(Of ToolStripButton)(ToolStrip1, "删除")
        Me.ToolStripSeparator3 = Item(Of ToolStripSeparator)(ToolStrip1) : Me.tsbPrint = Item(Of ToolStripButton)(ToolStrip1, "打印")
        Me.tsbOut = Item(Of ToolStripButton)(ToolStrip1, "导出") : Me.ToolStripSeparator1 = Item(Of ToolStripSeparator)(ToolStrip1)
        Me.tsbClose = Item(Of ToolStripButton)(ToolStrip1, "关闭")
        Me.GroupBox1 = Docked(Of GroupBox)(Me, DockStyle.Top, "查询条件") : GroupBox1.Height = 55
        Me.rdbDate = Put(Of RadioButton)(GroupBox1, "按日期", 10, 20, 70) : Me.dtpBegin = Put(Of DateTimePicker)(GroupBox1, "", 85, 20, 110)
        Me.lblD = Put(Of Label)(GroupBox1, "至", 200, 23, 20) : Me.dtpEnd = Put(Of DateTimePicker)(GroupBox1, "", 225, 20, 110)
        Me.rdbID = Put(Of RadioButton)(GroupBox1, "按单号", 350, 20, 70) : Me.txtLSH = Put(Of TextBox)(GroupBox1, "", 425, 20, 130)
        dtpBegin.Format = DateTimePickerFormat.Short : dtpEnd.Format = DateTimePickerFormat.Short
        Me.cboQH = Put(Of ComboBox)(GroupBox1, "是", 580, 20, 60) : Me.cboZF = Put(Of ComboBox)(GroupBox1, "是", 650, 20, 60)
        Me.cboGZ = Put(Of ComboBox)(GroupBox1, "是", 720, 20, 60)
        For Each c In {cboQH, cboZF, cboGZ}
            c.Items.AddRange({"是", "否"})
        Next
        Me.StatusStrip1 = Docked(Of StatusStrip)(Me, DockStyle.Bottom)
        Me.dgvMX = Grid(Me, DockStyle.Bottom) : dgvMX.Height = 160
        Me.dgvInfo = Grid(Me) : dgvInfo.ReadOnly = False
        Me.标识 = New DataGridViewCheckBoxColumn With {.HeaderText = "标识", .Width = 40} : dgvInfo.Columns.Add(标识)
        Me.ContextMenuStrip1 = New ContextMenuStrip : dgvInfo.ContextMenuStrip = ContextMenuStrip1
        Me.全选ToolStripMenuItem = Item(Of ToolStripMenuItem)(ContextMenuStrip1, "全选") : Me.全清ToolStripMenuItem = Item(Of ToolStripMenuItem)(ContextMenuStrip1, "全清")
        Me.ToolStripMenuItem1 = Item(Of ToolStripSeparator)(ContextMenuStrip1) : Me.关闭ToolStripMenuItem = Item(Of ToolStripMenuItem)(ContextMenuStrip1, "关闭")
        Me.SaveFileDialog1 = New SaveFileDialog
    End Sub
End Class
