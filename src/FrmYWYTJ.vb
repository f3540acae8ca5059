''' <summary>
''' Salesperson statistics screen with search, print and Excel export.
''' </summary>
Public Class FrmYWYTJ

    Private db As Database
    Private dv As DataView

    Private Sub tsbExit_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Close()
    End Sub

    ''' <summary>
    ''' Runs the find handler on open, passing Nothing, so that handler must not read sender or e.
    ''' </summary>
    Private Sub FrmYWYTJ_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        tsbFind_Click(Nothing, Nothing)
    End Sub

    Private Sub tsbPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

End Class
