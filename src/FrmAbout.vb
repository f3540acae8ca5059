Public NotInheritable Class FrmAbout
    ''' <summary>
    ''' OK only closes the form; the about box has nothing to save.
    ''' </summary>
    Private Sub OKButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
