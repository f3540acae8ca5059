Public Class FrmCPTJ

    Private db As Database
    Private dv As DataView

    Private Sub tsbExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExit.Click
        Close()
    End Sub

    ''' <summary>
    ''' This reuses the grid double-click handler with Nothing arguments, so that handler must not
    ''' read e.RowIndex or sender.
    ''' </summary>
    Private Sub tsbFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFind.Click
        Call dgvInfo_CellContentDoubleClick(Nothing, Nothing)
    End Sub

    Private Sub tsbExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
