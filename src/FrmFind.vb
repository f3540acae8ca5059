Option Explicit On
Option Strict On
Partial Public Class FrmFind
    Private Database As Database
    Private mdv As DataView
    ''' <summary>
    ''' Shared, so callers can read these after the form closes; values persist between openings.
    ''' </summary>
    Public Shared strFind As String
    Public Shared strDate As String
    Public Shared blnOK As Boolean

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Must be reset, or a Shared earlier True would survive cancelling.
        blnOK = False
        Me.Close()
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The load handler must tolerate Nothing for sender and e.
        FrmInstant_Load(Nothing, Nothing)
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
