Imports System.Data.SqlClient
Public Class FrmQXGL
    '文件名：权限管理
    '作用：对各个模块的权限的管理，对单独的用户设置访问权限
    '附属文件：无
    '代码页：每个窗体单独设置，在load事件中
    Private db As Database
    Private dv1 As DataView
    Private dv2 As DataView
    Private dv3 As DataView

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Clear does not touch clbList itself; it only calls RefreshlstMK.
        Call RefreshlstMK()
    End Sub


    ''' <summary>
    ''' Only this form closes here, while the registration form's close button exits the whole
    ''' application.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub


End Class
