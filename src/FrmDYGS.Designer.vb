<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDYGS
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

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents txtGS As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkNext As System.Windows.Forms.CheckBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel

    Private Sub InitializeComponent()
        Me.Text = "打印格式" : Me.ClientSize = New Size(360, 260) : Me.StartPosition = FormStartPosition.CenterParent
        Me.Panel2 = Docked(Of Panel)(Me, DockStyle.Bottom, "", 80)
        Me.Label2 = Put(Of Label)(Panel2, "格式", 10, 13, 40) : Me.txtGS = Put(Of TextBox)(Panel2, "", 55, 10, 120)
        Me.chkNext = Put(Of CheckBox)(Panel2, "下次不再显示", 190, 10, 150) : Me.LinkLabel1 = Put(Of LinkLabel)(Panel2, "在参数设置中可更改", 10, 48, 160)
        Me.btnOK = Put(Of Button)(Panel2, "确定", 180, 45, 75) : Me.btnCancel = Put(Of Button)(Panel2, "取消", 265, 45, 75)
        Me.Panel1 = Docked(Of Panel)(Me, DockStyle.Fill) : Me.dgvInfo = Grid(Panel1)
    End Sub
End Class
