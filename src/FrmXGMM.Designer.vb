<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmXGMM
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

    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents txtPWRE As System.Windows.Forms.TextBox
    Friend WithEvents txtNewPW As System.Windows.Forms.TextBox
    Friend WithEvents txtYMM As System.Windows.Forms.TextBox
    Friend WithEvents lblQRMM As System.Windows.Forms.Label
    Friend WithEvents lblXMM As System.Windows.Forms.Label
    Friend WithEvents lblYMM As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtUser As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label

    Private Sub InitializeComponent()
        Me.Text = "修改密码" : Me.ClientSize = New Size(300, 230)
        Me.Panel1 = Docked(Of Panel)(Me, DockStyle.Top, "", 30) : Me.lblTitle = Put(Of Label)(Panel1, "修改密码", 10, 8, 200)
        Me.GroupBox1 = Docked(Of GroupBox)(Me, DockStyle.Fill)
        Row(GroupBox1, Label1, "操作员", txtUser, 20, 20) : Row(GroupBox1, lblYMM, "原密码", txtYMM, 20, 50)
        Row(GroupBox1, lblXMM, "新密码", txtNewPW, 20, 80) : Row(GroupBox1, lblQRMM, "确认密码", txtPWRE, 20, 110)
        txtUser.ReadOnly = True
        For Each t In {txtYMM, txtNewPW, txtPWRE}
            t.UseSystemPasswordChar = True
        Next
        Me.btnSave = Put(Of Button)(GroupBox1, "保存", 60, 150, 80) : Me.btnClose = Put(Of Button)(GroupBox1, "关闭", 160, 150, 80)
    End Sub
End Class
