Imports _启新_送货单管理系统.DBHelper


''' <summary>
''' 客户资料
''' </summary>
''' <remarks></remarks>
Public Class FrmKHZL

    Private _dbHelper As Database '数据库操作类
    Private dt As DataTable     '数据表
    Private dv As DataView  '数据模型
    Private _kh As String '客户名称

    ''' <summary>
    ''' Visual Basic initializes Boolean fields to False, so this reads False until it is explicitly
    ''' set.
    ''' </summary>
    Private isAdd As Boolean


    ''' <summary>
    ''' 退出窗体，不保存，直接退出
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' 保存客户资料信息
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
End Class
