''' <summary>
''' Screen for managing user accounts; Quit only closes the form.
''' </summary>
Public Class FrmUser

    Private db As Database
    Private dv As DataView
    Private strID As String

    Private Sub btnQuit_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Close()
    End Sub

End Class
