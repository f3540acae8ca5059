<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmReg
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

    Friend WithEvents btnReg As System.Windows.Forms.Button
    Friend WithEvents txtDWMC As System.Windows.Forms.TextBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblFWXH As System.Windows.Forms.Label
    Friend WithEvents lblDWMC As System.Windows.Forms.Label
    Friend WithEvents txtXLH As System.Windows.Forms.TextBox
    Friend WithEvents lblGP As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblReg As System.Windows.Forms.Label
    Friend WithEvents txtReg As System.Windows.Forms.TextBox
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents btnReturn As System.Windows.Forms.Button

    Private Sub InitializeComponent()
        Me.Text = "系统注册" : Me.ClientSize = New Size(420, 300)
        Me.Panel1 = Docked(Of Panel)(Me, DockStyle.Top, "", 30) : Me.lblTitle = Put(Of Label)(Panel1, "软件注册", 10, 8, 200)
        Me.GroupBox1 = Put(Of GroupBox)(Me, "", 10, 40, 400, 170)
        Row(GroupBox1, lblDWMC, "单位名称", txtDWMC, 10, 20, 300) : Row(GroupBox1, lblFWXH, "机器序列号", txtXLH, 10, 55, 300)
        Row(GroupBox1, lblReg, "注册码", txtReg, 10, 90, 300)
        txtDWMC.ReadOnly = True : txtXLH.ReadOnly = True
        Me.lblGP = Put(Of Label)(GroupBox1, "购买后凭机器序列号获取注册码。", 10, 130, 380)
        Me.lblInfo = Put(Of Label)(Me, "未注册", 10, 225, 380)
        Me.btnReg = Put(Of Button)(Me, "注册", 130, 255, 80) : Me.btnReturn = Put(Of Button)(Me, "返回", 220, 255, 80)
        Me.btnClose = Put(Of Button)(Me, "退出程序", 310, 255, 90)
    End Sub
End Class
