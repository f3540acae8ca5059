Imports System.Data.OleDb
Public Class FrmReg
    '文件名：注册窗体
    Private db As Database
    Private dv As DataView

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Closing registration ends the whole application, not just this form.
        Application.Exit()
    End Sub

    Private Sub FrmReg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New Database
        txtDWMC.Text = UnitName()
        Dim hash = Security.Cryptography.MD5.Create().ComputeHash(System.Text.Encoding.UTF8.GetBytes(Environment.MachineName))
        ' The serial is the first 8 of the 16 MD5 bytes of the machine name in UTF-8, written as
        ' hex with the dashes removed, so it is 16 characters long and the same on every run on
        ' one machine.
        txtXLH.Text = BitConverter.ToString(hash, 0, 8).Replace("-", "")
    End Sub

    Private Sub btnReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReg.Click
        ' Verify is given the serial as it appears in its box together with the typed code; this
        ' form only reports the outcome.
        If RegCheck.Verify(txtXLH.Text, txtReg.Text) Then
            MsgBox("注册成功", MsgBoxStyle.Information)
        Else
            MsgBox("注册码无效，注册失败", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub btnReturn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturn.Click
        Close()
    End Sub
End Class
