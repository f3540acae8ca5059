Imports System.Data.SqlClient
Public Class FrmCPZL
    Dim db As Database
    Dim dv As DataView
    Dim theSql As String
    ''' <summary>
    ''' Shared, so every open instance of this form reads and fills the same print table.
    ''' </summary>
    Public Shared dtPrint As New DataTable
    Dim blnAdd As Boolean

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub FrmCPZL_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Private Sub dgvInfo_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvInfo.CellClick
        ' Clicking a cell reruns the selection handler with Nothing for both arguments, so that
        ' handler must not use sender or e.
        Call dgvInfo_SelectionChanged(Nothing, Nothing)
    End Sub

    Private Sub ManTopWindow_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Call Loads()
    End Sub

    Private Sub tslPY_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' A new ID is generated only while adding; editing keeps the record's existing ID.
        If blnAdd Then
            Call NewCustomerID()
        End If
    End Sub

    Public Class MyDataGridView
        Inherits System.Windows.Forms.DataGridView
    End Class
End Class
