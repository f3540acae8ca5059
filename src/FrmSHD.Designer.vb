<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmSHD
    Inherits System.Windows.Forms.Form

    Friend WithEvents Tools As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents tslCP As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tscCP As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents pnlHead As System.Windows.Forms.Panel
    Friend WithEvents lblDH As System.Windows.Forms.Label
    Friend WithEvents txtDH As System.Windows.Forms.TextBox
    Friend WithEvents lblRQ As System.Windows.Forms.Label
    Friend WithEvents dtpRQ As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblKH As System.Windows.Forms.Label
    Friend WithEvents cboKH As System.Windows.Forms.ComboBox
    Friend WithEvents lblYWY As System.Windows.Forms.Label
    Friend WithEvents cboYWY As System.Windows.Forms.ComboBox
    Friend WithEvents lblCH As System.Windows.Forms.Label
    Friend WithEvents cboCH As System.Windows.Forms.ComboBox
    Friend WithEvents lblHTH As System.Windows.Forms.Label
    Friend WithEvents txtHTH As System.Windows.Forms.TextBox
    Friend WithEvents lblFKFS As System.Windows.Forms.Label
    Friend WithEvents cboFKFS As System.Windows.Forms.ComboBox
    Friend WithEvents lblBZ As System.Windows.Forms.Label
    Friend WithEvents txtBZ As System.Windows.Forms.TextBox
    Friend WithEvents dgvMX As System.Windows.Forms.DataGridView
    Friend WithEvents stsHJ As System.Windows.Forms.StatusStrip
    Friend WithEvents lblSL As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblJE As System.Windows.Forms.ToolStripStatusLabel

    Private Sub InitializeComponent()
        Me.Text = "开送货单" : Me.Size = New Size(860, 520)
        Me.Tools = Docked(Of ToolStrip)(Me, DockStyle.Top)
        Me.tsbNew = Item(Of ToolStripButton)(Tools, "新单") : Me.tsbSave = Item(Of ToolStripButton)(Tools, "保存")
        Me.tsbPrint = Item(Of ToolStripButton)(Tools, "打印") : Me.tsbClose = Item(Of ToolStripButton)(Tools, "关闭")
        Me.tslCP = Item(Of ToolStripLabel)(Tools, "选择产品") : Me.tscCP = Item(Of ToolStripComboBox)(Tools) : tscCP.Width = 200
        Me.pnlHead = Docked(Of Panel)(Me, DockStyle.Top, "", 100)
        Row(pnlHead, lblDH, "单号", txtDH, 10, 10) : Row(pnlHead, lblRQ, "日期", dtpRQ, 210, 10) : Row(pnlHead, lblKH, "客户", cboKH, 410, 10, 200)
        Row(pnlHead, lblYWY, "业务员", cboYWY, 10, 40) : Row(pnlHead, lblCH, "送货车号", cboCH, 210, 40) : Row(pnlHead, lblHTH, "合同号", txtHTH, 410, 40)
        Row(pnlHead, lblFKFS, "付款方式", cboFKFS, 10, 70) : Row(pnlHead, lblBZ, "备注", txtBZ, 210, 70, 320)
        txtDH.ReadOnly = True : dtpRQ.Format = DateTimePickerFormat.Short : cboKH.DropDownStyle = ComboBoxStyle.DropDownList
        Me.stsHJ = Docked(Of StatusStrip)(Me, DockStyle.Bottom)
        Me.lblSL = Item(Of ToolStripStatusLabel)(stsHJ) : Me.lblJE = Item(Of ToolStripStatusLabel)(stsHJ)
        Me.dgvMX = Docked(Of DataGridView)(Me, DockStyle.Fill)
    End Sub
End Class
