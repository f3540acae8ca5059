Public Class FrmBakUp
    Private db As Database

    ''' <summary>
    ''' Closing runs no backup, and any path typed into tbPath is lost.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
