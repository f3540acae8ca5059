Public Class FrmDYGS
    Dim db As Database
    Dim dv As DataView

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
