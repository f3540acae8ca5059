Imports System.Windows.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFind
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtDH1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDH2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cboZT As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtZD As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cboZD As System.Windows.Forms.ComboBox
    Friend WithEvents dtpZD2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents dtpZD1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cboSH As System.Windows.Forms.ComboBox
    Friend WithEvents dtpSH2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents dtpSH1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cboSHCH As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cboYWY As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtHTHM As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtGG As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cboCPMC As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtCPBH As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboKHMC As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboKHBH As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnZT As System.Windows.Forms.Button
    Friend WithEvents btnHTHM As System.Windows.Forms.Button
    Friend WithEvents btnGG As System.Windows.Forms.Button
    Friend WithEvents btnCPMC As System.Windows.Forms.Button
    Friend WithEvents btnCPBH As System.Windows.Forms.Button
    Friend WithEvents btnKHMC As System.Windows.Forms.Button

    Private Sub InitializeComponent()
        Me.Text = "查询条件" : Me.ClientSize = New Size(560, 390) : Me.StartPosition = FormStartPosition.CenterParent
        Row(Me, Label1, "单号从", txtDH1, 10, 10) : Row(Me, Label2, "到", txtDH2, 280, 10)
        Row(Me, Label3, "客户编号", cboKHBH, 10, 40) : Row(Me, Label4, "客户名称", cboKHMC, 280, 40)
        Row(Me, Label5, "产品编号", txtCPBH, 10, 70) : Row(Me, Label6, "产品名称", cboCPMC, 280, 70)
        Row(Me, Label7, "规格", txtGG, 10, 100) : Row(Me, Label8, "合同号", txtHTHM, 280, 100)
        Row(Me, Label9, "业务员", cboYWY, 10, 130) : Row(Me, Label10, "送货车号", cboSHCH, 280, 130)
        Me.btnKHMC = Put(Of Button)(Me, "...", 475, 40, 30) : Me.btnCPBH = Put(Of Button)(Me, "...", 205, 70, 30)
        Me.btnCPMC = Put(Of Button)(Me, "...", 475, 70, 30) : Me.btnGG = Put(Of Button)(Me, "...", 205, 100, 30)
        Me.btnHTHM = Put(Of Button)(Me, "...", 475, 100, 30)
        Me.GroupBox1 = Put(Of GroupBox)(Me, "日期与状态", 10, 165, 540, 170)
        Row(GroupBox1, Label11, "送货日期", cboSH, 10, 20, 80) : Me.dtpSH1 = Put(Of DateTimePicker)(GroupBox1, "", 170, 20, 150)
        Me.Label12 = Put(Of Label)(GroupBox1, "至", 330, 23, 25) : Me.dtpSH2 = Put(Of DateTimePicker)(GroupBox1, "", 360, 20, 150)
        Row(GroupBox1, Label14, "制单日期", cboZD, 10, 55, 80) : Me.dtpZD1 = Put(Of DateTimePicker)(GroupBox1, "", 170, 55, 150)
        Me.Label13 = Put(Of Label)(GroupBox1, "至", 330, 58, 25) : Me.dtpZD2 = Put(Of DateTimePicker)(GroupBox1, "", 360, 55, 150)
        Row(GroupBox1, Label15, "制单人", txtZD, 10, 90) : Row(GroupBox1, Label16, "状态", cboZT, 10, 125)
        Me.btnZT = Put(Of Button)(GroupBox1, "...", 205, 125, 30)
        For Each c In {cboSH, cboZD, cboZT}
            c.DropDownStyle = ComboBoxStyle.DropDownList
        Next
        For Each d In {dtpSH1, dtpSH2, dtpZD1, dtpZD2}
            d.Format = DateTimePickerFormat.Short
        Next
        cboSH.Items.AddRange({"不限", "按日期"}) : cboZD.Items.AddRange({"不限", "按日期"})
        cboZT.Items.AddRange({"全部", "已签回", "未签回", "已过账", "未过账"})
        Me.btnClear = Put(Of Button)(Me, "清除", 250, 350, 80) : Me.btnOk = Put(Of Button)(Me, "确定", 350, 350, 80)
        Me.btnCancel = Put(Of Button)(Me, "取消", 450, 350, 80)
    End Sub
End Class
