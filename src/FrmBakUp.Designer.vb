<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmBakUp
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbPath As System.Windows.Forms.TextBox
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents btnBakup As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.Text = "数据备份" : Me.ClientSize = New Size(460, 190)
        Me.Panel1 = Docked(Of Panel)(Me, DockStyle.Fill) : Me.GroupBox1 = Put(Of GroupBox)(Panel1, "备份", 10, 10, 440, 130)
        Me.Label1 = Put(Of Label)(GroupBox1, "备份到", 10, 30, 60) : Me.tbPath = Put(Of TextBox)(GroupBox1, "", 75, 27, 270)
        Me.btnOpen = Put(Of Button)(GroupBox1, "浏览", 355, 25, 70)
        Me.Label2 = Put(Of Label)(GroupBox1, "备份文件以日期命名，保存在所选文件夹中。", 10, 70, 400)
        Me.btnBakup = Put(Of Button)(Panel1, "备份", 260, 150, 80) : Me.btnClose = Put(Of Button)(Panel1, "关闭", 360, 150, 80)
        Me.FolderBrowserDialog1 = New FolderBrowserDialog
    End Sub
End Class
