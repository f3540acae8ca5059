''' <summary>
''' These tests drive the real forms against the WithNotes data through Harness. FrmHDCS settings
''' are saved and read back; FrmSHD then builds a note under parameters written straight into 参数,
''' saves it, prints it and starts another; and FrmSHCX finds, marks and deletes notes. Every modal
''' message or dialog a click opens is answered by Answer, and the Dialogs list records how many
''' appeared. Each test starts from a fresh copy of the template database with the administrator
''' logged in.
''' </summary>
Public Class DeliveryNoteTests
    Inherits WithNotes

    <Fact>
    Public Sub Parameters_SavedAndReopenedUnchanged()
        Dim f = Open(Of FrmHDCS)()
        f.chkGG_3.Checked = False : f.txtYWY_2.Text = "张" : f.nudrow_2.Value = 2 : f.txtBZ_6.Text = "谢谢惠顾"
        Answer(Sub() f.btnSave.PerformClick())
        f = Open(Of FrmHDCS)()
        Assert.False(f.chkGG_3.Checked)
        Assert.True(f.chkDJ_3.Checked)
        ' The three values are joined into one string, so a single assertion checks them all.
        Assert.Equal("张|2|谢谢惠顾", f.txtYWY_2.Text & "|" & f.nudrow_2.Value & "|" & f.txtBZ_6.Text)
    End Sub

    <Fact>
    Public Sub Note_SavedWithAmountsTotalsAndUniqueNumber_AsTheParametersSay_AndPrinted()
        ' Writing 参数 directly stands in for FrmHDCS; the 全称 set here is expected to appear in the
        ' printed report.
        db.Execute("INSERT INTO 参数 VALUES('chkGG_3', 'False'), ('txtYWY_2', '张'), ('nudrow_2', '2'); INSERT INTO 公司信息(全称) VALUES('启新公司')")
        Dim f = Open(Of FrmSHD)()
        Assert.Equal("张", f.cboYWY.Text)
        Assert.False(f.dgvMX.Columns("规格").Visible)
        Assert.Equal(2, DirectCast(f.dgvMX.DataSource, DataTable).Rows.Count)
        Answer(Sub() f.tsbSave.PerformClick())
        ' Saving with no customer and no lines must stop after exactly one message.
        Assert.Single(Dialogs)
        f.cboKH.SelectedItem = "甲"
        f.dgvMX(0, 0).Value = "P1" : f.dgvMX("数量", 0).Value = 2
        ' The items are ordered by 编码 as P1, P2, P3, so index 2 is P3, a 灯泡 at 2.5; 4 × 2.5 gives
        ' 10. Moving the current cell commits the edit.
        f.tscCP.SelectedIndex = 2 : f.dgvMX("数量", 1).Value = 4 : f.dgvMX.CurrentCell = f.dgvMX(0, 0)
        ' A line with a name but no code still counts. The total is P1 2 × 10 = 20, plus 10, plus
        ' 1 × 5 = 5, giving 35.
        DirectCast(f.dgvMX.DataSource, DataTable).Rows.Add(Nothing, "赠品", Nothing, Nothing, 1, 5)
        Assert.Equal("螺丝|灯泡|10", f.dgvMX(1, 0).Value & "|" & f.dgvMX(1, 1).Value & "|" & f.dgvMX("金额", 1).Value)
        Assert.Equal("金额合计: 35.00", f.lblJE.Text)
        Answer(Sub() f.tsbSave.PerformClick())
        Dim dh = f.txtDH.Text
        ' SQLite writes the sum of doubles as 35.0.
        Assert.Equal("甲|管理员|35.0", Scalar("SELECT 客户名称 || '|' || 制单人 || '|' || SUM(金额) FROM 送货单 d JOIN 送货明细 m USING(单号) WHERE 单号=@p0", dh))
        Answer(Sub() f.tsbPrint.PerformClick(), answer:=Sub(d)
                                                            DirectCast(d, FrmDYGS).chkNext.Checked = True : DirectCast(d, FrmDYGS).btnOK.PerformClick()
                                                        End Sub)
        Dim report = Application.OpenForms.OfType(Of FrmPrint241_3)().Last().ReportViewer1.Text
        Assert.Contains("启新公司", report) : Assert.Contains(dh, report) : Assert.Contains("灯泡", report)
        Assert.True(Open(Of FrmHDCS)().chkZDGS_5.Checked)
        f.tsbNew.PerformClick() : f.cboKH.SelectedItem = "乙" : f.dgvMX(0, 0).Value = "P2"
        Answer(Sub() f.tsbSave.PerformClick())
        Assert.NotEqual(dh, f.txtDH.Text)
        Assert.False(f.dgvMX.Columns("规格").Visible)
        ' None of the seeded SH00x numbers match 'SH2%', so a count of 2 shows that the second
        ' note did not overwrite the first.
        Assert.Equal("2", Scalar("SELECT COUNT(*) FROM 送货单 WHERE 单号 LIKE 'SH2%'"))
    End Sub
End Class

Public Class QueryTests
    Inherits WithNotes

    <Fact>
    Public Sub Notes_FoundByDateAndNumber_MarkedAndDeletedWhenTicked()
        Dim f = Open(Of FrmSHCX)()
        ' Only SH001 falls within this January range.
        f.dtpBegin.Value = #1/1/2026# : f.dtpEnd.Value = #1/31/2026# : f.tsbFind.PerformClick()
        Assert.Equal("SH001", f.dgvInfo(1, 0).Value)
        Assert.Single(f.dgvInfo.Rows)
        f.rdbID.Checked = True : f.txtLSH.Text = "SH00" : f.tsbFind.PerformClick()
        f.dgvInfo.CurrentCell = f.dgvInfo(1, 1)
        Assert.Equal("灯泡", f.dgvMX("产品名称", 0).Value)
        Answer(Sub() f.tsbZF.PerformClick())
        Assert.Single(Dialogs)
        f.dgvInfo(0, 0).Value = True : f.dgvInfo(0, 1).Value = True : f.tsbQH.PerformClick()
        Assert.Equal("是", f.dgvInfo("签回", 1).Value)
        f.dgvInfo(0, 2).Value = True
        Answer(Sub() f.tsbDel.PerformClick(), DialogResult.Yes)
        ' Only the ticked SH003 is deleted, along with its lines: 0 of its lines and 3 notes
        ' remain.
        Assert.Equal("0|3", Scalar("SELECT (SELECT COUNT(*) FROM 送货明细 WHERE 单号='SH003') || '|' || COUNT(*) FROM 送货单"))
        f.全选ToolStripMenuItem.PerformClick()
        Assert.True(f.dgvInfo.Rows.Cast(Of DataGridViewRow)().All(Function(r) CBool(r.Cells(0).Value)))
    End Sub
End Class
