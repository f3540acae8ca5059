Imports System.Data.OleDb
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms
Imports Microsoft.International.Converters.TraditionalChineseToSimplifiedConverter.ChineseConverter
Public Class FrmMLTJ

    Private db As Database           '对象引用
    Private dv As DataView           '数据集（视图）

    Private Sub tsbExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The search button reuses the Excel button's handler and passes Nothing as sender and e, so
    ''' that handler must never read either argument.
    ''' </summary>
    Private Sub tsbFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFind.Click
        '查询
        tsbExcel_Click(Nothing, Nothing)

    End Sub

    Private Sub FrmMLTJ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
