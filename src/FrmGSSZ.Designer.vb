Imports System.Windows.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGSSZ
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtTel As System.Windows.Forms.TextBox
    Friend WithEvents txtHttp As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtEngName As System.Windows.Forms.TextBox
    Friend WithEvents txtJC As System.Windows.Forms.TextBox
    Friend WithEvents txtCC As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents txtSH As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents txtZH As System.Windows.Forms.TextBox
    Friend WithEvents txtBank As System.Windows.Forms.TextBox
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox

    Private Sub InitializeComponent()
        Me.Text = "公司信息" : Me.ClientSize = New Size(620, 420)
        Me.Panel1 = Docked(Of Panel)(Me, DockStyle.Top, "", 40)
        Me.PictureBox2 = Put(Of PictureBox)(Panel1, "", 5, 5, 30, 30) : Me.lblTitle = Put(Of Label)(Panel1, "公司信息设置", 40, 12, 200)
        Me.GroupBox1 = Docked(Of GroupBox)(Me, DockStyle.Fill)
        Row(GroupBox1, Label1, "公司全称", txtCC, 10, 20, 300) : Row(GroupBox1, Label2, "简称", txtJC, 10, 50)
        Row(GroupBox1, Label3, "英文名称", txtEngName, 10, 80, 300) : Row(GroupBox1, Label4, "地址", txtAddress, 10, 110, 300)
        Row(GroupBox1, Label5, "网址", txtHttp, 10, 140) : Row(GroupBox1, Label6, "电话", txtTel, 10, 170)
        Row(GroupBox1, Label7, "传真", txtFax, 10, 200) : Row(GroupBox1, Label8, "邮箱", txtEmail, 10, 230)
        Row(GroupBox1, Label9, "税号", txtSH, 10, 260) : Row(GroupBox1, Label10, "开户行", txtBank, 10, 290)
        Row(GroupBox1, Label11, "账号", txtZH, 10, 320)
        Me.Label12 = Put(Of Label)(GroupBox1, "公司标志", 420, 20) : Me.PictureBox1 = Put(Of PictureBox)(GroupBox1, "", 420, 45, 160, 120)
        PictureBox1.BorderStyle = BorderStyle.FixedSingle : PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
        Me.btnOpen = Put(Of Button)(GroupBox1, "选择图片", 420, 175, 90)
        Me.btnSave = Put(Of Button)(GroupBox1, "保存", 400, 330, 80) : Me.btnClose = Put(Of Button)(GroupBox1, "关闭", 500, 330, 80)
        Me.OpenFileDialog1 = New OpenFileDialog With {.Filter = "图片|*.png;*.jpg;*.bmp;*.gif"}
    End Sub
End Class
