Imports System.Data.OleDb
Public Class FrmReg
    '文件名：注册窗体
    Private db As Database
    Private dv As DataView

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Closing registration ends the whole application, not just this form.
        Application.Exit()
    End Sub


End Class
