''' <summary>
''' Form class whose Load handler is empty, doing nothing on load.
''' </summary>
Public Class FrmPrint241_3

    Private Sub FrmPrint241_3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
End Class
