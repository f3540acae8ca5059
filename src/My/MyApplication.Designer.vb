Option Strict On
Option Explicit On


Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global._启新_送货单管理系统.FrmMain
        End Sub

        ''' <summary>The login comes before the main window; cancelling it ends the program.</summary>
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            ZalbeRa.Startup()
            e.Cancel = New FrmLogin().ShowDialog() <> DialogResult.OK
        End Sub
    End Class
End Namespace
