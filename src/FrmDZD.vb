Public Class FrmDZD
    Dim db As Database
    Dim dv As DataView

    ''' <summary>
    ''' Wired to tsbExit through Handles, despite the method name.
    ''' </summary>
    Private Sub tsbQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExit.Click
        Me.Close()
    End Sub

    Private Sub tsbFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFind.Click
        ' A search reruns the whole Load handler with Nothing arguments, so Load must not use
        ' sender or e.
        Call FrmDZD_Load(Nothing, Nothing)
    End Sub

    Private Sub dgvInfo_CellFormatting(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
End Class
