<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNDHZ
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Tools As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbFind As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbExcel As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents tsbLB As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel

    Private Sub InitializeComponent()
        StatLayout(Me, "年度汇总", Tools, tsbFind, ToolStripSeparator6, tsbPrint, tsbExcel, ToolStripSeparator9, tsbExit, dgvInfo, SaveFileDialog1)
        Me.ToolStripLabel1 = Item(Of ToolStripLabel)(Tools, "汇总方式") : Me.tsbLB = Item(Of ToolStripComboBox)(Tools)
        tsbLB.DropDownStyle = ComboBoxStyle.DropDownList : tsbLB.Items.AddRange({"客户", "产品", "业务员"})
    End Sub
End Class
