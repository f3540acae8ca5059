Public Class FrmCSH
    Dim db As Database

    Private Sub btnSJZD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
