Option Explicit On
Option Strict On
Imports System.Drawing.Imaging
Imports System.Data.OleDb
Partial Public Class FrmGSSZ
    Private Database As Database
    Private mdv As DataView
    Private _str送货单位 As String

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub


End Class
