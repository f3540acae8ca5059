<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCSH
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

    Friend WithEvents lblSQM As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSJZD As System.Windows.Forms.Button
    Friend WithEvents btnCPLB As System.Windows.Forms.Button
    Friend WithEvents btnSHD As System.Windows.Forms.Button
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents tbID As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnKHZL As System.Windows.Forms.Button
    Friend WithEvents btnCPXX As System.Windows.Forms.Button

    Private Sub InitializeComponent()
        Me.Text = "系统初始化" : Me.ClientSize = New Size(420, 330)
        Me.Panel1 = Docked(Of Panel)(Me, DockStyle.Top, "", 30) : Me.lblTitle = Put(Of Label)(Panel1, "系统初始化：清空所选数据，不可恢复", 10, 8, 380)
        Me.GroupBox1 = Put(Of GroupBox)(Me, "授权", 10, 40, 400, 70)
        Me.lblSQM = Put(Of Label)(GroupBox1, "操作员密码", 10, 30, 80) : Me.tbID = Put(Of MaskedTextBox)(GroupBox1, "", 95, 27, 180)
        tbID.UseSystemPasswordChar = True : Me.btnOK = Put(Of Button)(GroupBox1, "确定", 290, 25, 90)
        Me.GroupBox2 = Put(Of GroupBox)(Me, "清除数据", 10, 120, 400, 130)
        Me.btnSJZD = Put(Of Button)(GroupBox2, "清除数据字典", 10, 25, 120) : Me.btnCPLB = Put(Of Button)(GroupBox2, "清除产品类别", 140, 25, 120)
        Me.btnSHD = Put(Of Button)(GroupBox2, "清除送货单", 270, 25, 120) : Me.btnKHZL = Put(Of Button)(GroupBox2, "清除客户资料", 10, 70, 120)
        Me.btnCPXX = Put(Of Button)(GroupBox2, "清除产品资料", 140, 70, 120)
        Me.lblInfo = Put(Of Label)(Me, "先输入操作员密码授权。", 10, 265, 280) : Me.btnCancel = Put(Of Button)(Me, "关闭", 320, 260, 90)
    End Sub
End Class
