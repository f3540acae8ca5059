<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmLogin
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblUser As System.Windows.Forms.Label
    Friend WithEvents txtUser As System.Windows.Forms.TextBox
    Friend WithEvents lblPass As System.Windows.Forms.Label
    Friend WithEvents txtPass As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

    Private Sub InitializeComponent()
        Me.Text = "用户登录" : Me.ClientSize = New Size(260, 120) : Me.StartPosition = FormStartPosition.CenterScreen
        Row(Me, lblUser, "登录名", txtUser, 20, 15)
        Row(Me, lblPass, "密码", txtPass, 20, 45)
        txtPass.UseSystemPasswordChar = True
        Me.btnOK = Put(Of Button)(Me, "登录", 60, 80, 70) : Me.btnCancel = Put(Of Button)(Me, "取消", 140, 80, 70)
        btnCancel.DialogResult = DialogResult.Cancel : Me.AcceptButton = btnOK : Me.CancelButton = btnCancel
    End Sub
End Class
