''' <summary>
''' Fills the about dialog's title and labels from the application's assembly information when the
''' form loads, and closes the dialog when the OK button is clicked.
''' </summary>
Public NotInheritable Class FrmAbout

    Private Sub FrmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With My.Application.Info
            Me.Text = "关于 " & .Title
            LabelProductName.Text = .ProductName
            LabelVersion.Text = "版本 " & .Version.ToString()
            LabelCopyright.Text = .Copyright
            LabelCompanyName.Text = .CompanyName
            TextBoxDescription.Text = .Description
        End With
    End Sub
    Private Sub OKButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
