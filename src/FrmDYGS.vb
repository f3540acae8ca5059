''' <summary>
''' Chooses the print format for one delivery note and prints it. Print goes straight to PrintNote
''' when parameter chkZDGS_5 is True; otherwise it opens this form with strDH set. btnOK saves
''' chkNext as chkZDGS_5, so later prints skip this dialog, and then prints. PrintNote loads the
''' note header and its lines, builds the report parameters and shows the report in FrmPrint241_3.
''' </summary>
Public Class FrmDYGS
    Dim db As Database
    Dim dv As DataView
    ''' <summary>The note to print.</summary>
    Public strDH As String

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub FrmDYGS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New Database
        Dim dt As New DataTable
        dt.Columns.Add("格式") : dt.Columns.Add("说明")
        ' Only one format is listed.
        dt.Rows.Add("241-3", "241mm 三等分送货单")
        dv = dt.DefaultView
        dgvInfo.DataSource = dv
        ' "241-3" is passed as the fallback for when cboSHD_5 gives nothing else.
        txtGS.Text = FrmHDCS.GetParam("cboSHD_5", "241-3")
    End Sub

    Private Sub dgvInfo_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvInfo.CellClick
        ' Row index -1 is the header row, so header clicks are ignored.
        If e.RowIndex >= 0 Then txtGS.Text = dgvInfo.Rows(e.RowIndex).Cells(0).Value.ToString()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The box is stored as the text True or False, which Print and LinkLabel1 read back with
        ' CBool.
        db.Execute("INSERT OR REPLACE INTO 参数(名称, 值) VALUES('chkZDGS_5', @p0)", chkNext.Checked.ToString())
        Close()
        ' PrintNote is Shared and uses only the note number, so it still runs after this form has
        ' closed.
        PrintNote(strDH)
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel1.LinkClicked
        Call New FrmHDCS().ShowDialog()
        ' The settings dialog may have changed chkZDGS_5, so the box is reloaded from it.
        chkNext.Checked = CBool(FrmHDCS.GetParam("chkZDGS_5", "False"))
    End Sub

    ''' <summary>Prints the note, asking for the format unless 固定打印格式 (chkZDGS_5, ticked as chkNext) is set.</summary>
    Public Shared Sub Print(ByVal dh As String)
        If CBool(FrmHDCS.GetParam("chkZDGS_5", "False")) Then PrintNote(dh) Else Call New FrmDYGS With {.strDH = dh}.ShowDialog()
    End Sub

    ''' <summary>Shows the note with its company header and lines in FrmPrint241_3.</summary>
    Public Shared Sub PrintNote(ByVal dh As String)
        Dim db As New Database
        ' Rows(0) throws if no note has this number.
        Dim head = db.GetTable("SELECT * FROM 送货单 WHERE 单号=@p0", dh).Rows(0)
        Dim lines = db.GetTable("SELECT 行号, 产品编码, 产品名称, 规格, 单位, 数量, 单价, 金额, 备注 FROM 送货明细 WHERE 单号=@p0 ORDER BY 行号", dh)
        ' When chkDJJE_5 is False, the price and amount columns are dropped before the lines are
        ' bound. The default True keeps them.
        If Not CBool(FrmHDCS.GetParam("chkDJJE_5", "True")) Then lines.Columns.Remove("单价") : lines.Columns.Remove("金额")
        Dim f As New FrmPrint241_3
        With f.ReportViewer1.LocalReport
            .ReportPath = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Report241_3.rdlc")
            ' The data source name must match the dataset name in the report definition.
            .DataSources.Add(New Microsoft.Reporting.WinForms.ReportDataSource("送货明细", lines))
            Dim ps As New List(Of Microsoft.Reporting.WinForms.ReportParameter)
            ps.Add(New Microsoft.Reporting.WinForms.ReportParameter("公司", UnitName()))
            For Each c In {"单号", "日期", "客户名称", "业务员", "送货车号", "合同号", "付款方式", "备注"}
                ps.Add(New Microsoft.Reporting.WinForms.ReportParameter(c, head(c).ToString()))
            Next
            ' Totals 数量 over the lines and shows up to two decimals; for example 12.50 becomes
            ' 12.5.
            ps.Add(New Microsoft.Reporting.WinForms.ReportParameter("合计", Format(lines.Compute("SUM(数量)", ""), "0.##")))
            ps.Add(New Microsoft.Reporting.WinForms.ReportParameter("备注1", FrmHDCS.GetParam("txtBZ_6")))
            ps.Add(New Microsoft.Reporting.WinForms.ReportParameter("备注2", FrmHDCS.GetParam("txtBZ2_6")))
            .SetParameters(ps)
        End With
        f.ReportViewer1.RefreshReport()
        f.Show()
    End Sub
End Class
