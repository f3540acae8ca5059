Public Class FrmCPLB

    Private db As Database
    Private dv As DataView
    Private isEdit As Boolean
    Private dt As DataTable
    Private currentID As String

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' This reuses the edit button's handler with Nothing for sender and e, so that handler must
    ''' not read them.
    ''' </summary>
    Private Sub dgvInfo_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvInfo.CellDoubleClick
        Call tsbEdit_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Once the name passes validation, focus moves straight to btnSave.
    ''' </summary>
    Private Sub txtName_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName.Validated
        btnSave.Focus()
    End Sub
End Class
