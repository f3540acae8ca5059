''' <summary>
''' Clears whole groups of data, but only after the logged-in user's password is entered again.
''' GroupBox2 starts disabled. btnOK enables it only when 用户 has a row with FrmLogin.strUserID and
''' the typed password. Each button passes a display name and one or more table names to Clear,
''' which asks for confirmation and then deletes every row from each table in the given order. The
''' 送货单 button clears both the note headers and 送货明细.
''' </summary>
Public Class FrmCSH
    Dim db As Database

    Private Sub btnSJZD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSJZD.Click
        Clear("数据字典", "数据字典")
    End Sub

    Private Sub FrmCSH_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New Database
        GroupBox2.Enabled = False
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' A count above zero means the code and password match, and the result is used directly as
        ' the enabled state.
        GroupBox2.Enabled = CInt(db.GetValue("SELECT COUNT(*) FROM 用户 WHERE 编码=@p0 AND 密码=@p1", FrmLogin.strUserID, tbID.Text)) > 0
        lblInfo.Text = If(GroupBox2.Enabled, "已授权，请选择要清除的数据。", "密码错误，未授权。")
        If Not GroupBox2.Enabled Then MsgBox("密码错误", MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>Empties the tables after the user confirms.</summary>
    Private Sub Clear(ByVal what As String, ByVal ParamArray tables() As String)
        If MsgBox("确定清除全部" & what & "吗？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Return
        For Each t In tables
            ' Table names cannot be SQL parameters, so they are joined into the text; every caller
            ' here passes fixed literal names.
            db.Execute("DELETE FROM " & t)
        Next
        lblInfo.Text = what & "已清除。"
    End Sub

    Private Sub btnCPLB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCPLB.Click
        Clear("产品类别", "产品类别")
    End Sub

    Private Sub btnSHD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSHD.Click
        Clear("送货单", "送货单", "送货明细")
    End Sub

    Private Sub btnKHZL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKHZL.Click
        Clear("客户资料", "客户资料")
    End Sub

    Private Sub btnCPXX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCPXX.Click
        Clear("产品资料", "产品资料")
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub
End Class
