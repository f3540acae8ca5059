<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUser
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
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents txtEnter As System.Windows.Forms.TextBox
    Friend WithEvents txtPass As System.Windows.Forms.TextBox
    Friend WithEvents lblEnter As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblPass As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents btnQuit As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents lblYHBM As System.Windows.Forms.Label
    Friend WithEvents btnReturn As System.Windows.Forms.Button

    Private Sub InitializeComponent()
        Me.Text = "用户管理" : Me.Size = New Size(620, 400)
        Me.Panel1 = Docked(Of Panel)(Me, DockStyle.Top, "", 30) : Me.lblTitle = Put(Of Label)(Panel1, "用户管理", 10, 8, 200)
        Me.GroupBox1 = Docked(Of GroupBox)(Me, DockStyle.Right, "用户信息") : GroupBox1.Width = 260
        Row(GroupBox1, lblYHBM, "编码", txtID, 10, 25) : Row(GroupBox1, lblName, "姓名", txtName, 10, 55)
        Row(GroupBox1, lblEnter, "登录名", txtEnter, 10, 85) : Row(GroupBox1, lblPass, "密码", txtPass, 10, 115)
        txtPass.UseSystemPasswordChar = True
        Me.btnNew = Put(Of Button)(GroupBox1, "新建", 20, 160, 70) : Me.btnEdit = Put(Of Button)(GroupBox1, "保存", 100, 160, 70)
        Me.btnDel = Put(Of Button)(GroupBox1, "删除", 180, 160, 70) : Me.btnReturn = Put(Of Button)(GroupBox1, "撤销", 20, 195, 70)
        Me.btnQuit = Put(Of Button)(GroupBox1, "退出", 100, 195, 70)
        Me.dgvInfo = Grid(Me)
    End Sub
End Class
