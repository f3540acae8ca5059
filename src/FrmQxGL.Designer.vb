<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmQXGL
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
    Friend WithEvents clbList As System.Windows.Forms.CheckedListBox
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnAll As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter

    Private Sub InitializeComponent()
        Me.Text = "权限管理" : Me.Size = New Size(560, 420)
        Me.lblTitle = Docked(Of Label)(Me, DockStyle.Top, "选择用户，勾选其可使用的模块（勾选即保存）")
        Me.StatusStrip1 = Docked(Of StatusStrip)(Me, DockStyle.Bottom) : Me.Panel1 = Docked(Of Panel)(Me, DockStyle.Bottom, "", 40)
        Me.btnAll = Put(Of Button)(Panel1, "全选", 200, 8, 80) : Me.btnClear = Put(Of Button)(Panel1, "全清", 290, 8, 80)
        Me.btnClose = Put(Of Button)(Panel1, "关闭", 380, 8, 80)
        Me.GroupBox1 = Docked(Of GroupBox)(Me, DockStyle.Left, "用户") : GroupBox1.Width = 300 : Me.dgvInfo = Grid(GroupBox1)
        Me.Splitter1 = Docked(Of Splitter)(Me, DockStyle.Left) : Me.Panel2 = Docked(Of Panel)(Me, DockStyle.Fill)
        Me.GroupBox2 = Docked(Of GroupBox)(Panel2, DockStyle.Fill, "模块") : Me.clbList = Docked(Of CheckedListBox)(GroupBox2, DockStyle.Fill)
        clbList.CheckOnClick = True
    End Sub
End Class
