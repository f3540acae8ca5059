''' <summary>
''' Password change screen; Close only closes the form.
''' </summary>
Public Class FrmXGMM

    Private db As Database

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Close()
    End Sub

End Class
