''' <summary>
''' Lets the user pick a folder and copy the database file into it under a time-stamped name.
''' btnOpen fills tbPath from the folder dialog, though the path can also be typed. btnBakup refuses
''' a blank path, then copies Database.FileName into that folder.
''' </summary>
Public Class FrmBakUp
    Private db As Database

    ''' <summary>
    ''' Closing runs no backup, and any path typed into tbPath is lost.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then tbPath.Text = FolderBrowserDialog1.SelectedPath
    End Sub

    Private Sub btnBakup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBakup.Click
        If tbPath.Text.Trim() = "" Then
            MsgBox("请选择备份文件夹", MsgBoxStyle.Exclamation)
            Return
        End If
        ' The name is shd_, then the date as yyyyMMdd, an underscore and the 24-hour time, so a
        ' copy made at 14:05:09 ends in _140509.db.
        Dim file = IO.Path.Combine(tbPath.Text, "shd_" & Now.ToString("yyyyMMdd_HHmmss") & ".db")
        IO.File.Copy(Database.FileName, file)
        MsgBox("已备份到 " & file, MsgBoxStyle.Information)
    End Sub
End Class
