''' <summary>
''' Runs each statistics form over the seeded delivery notes and checks grid totals, find, Excel
''' export and print preview. The theory creates one form per data row and finds its only
''' DataGridView. It then reads a cell by row key and column through Cell. Every form must show the
''' same grand total of 45.5, so the differing per-row expectations come only from how each form
''' groups the notes.
''' </summary>
Public Class StatisticsTests
    Inherits WithNotes

    <Theory>
    <InlineData(GetType(FrmSHTJ), "SH001", "金额", 25.5)>
    <InlineData(GetType(FrmKHSH), "甲", "金额", 35.5)>
    <InlineData(GetType(FrmCPTJ), "螺丝", "数量", 3)>
    <InlineData(GetType(FrmLBTJ), "五金", "金额", 35.5)>
    <InlineData(GetType(FrmYWYTJ), "张", "金额", 35.5)>
    <InlineData(GetType(FrmSHCH), "A1", "金额", 35.5)>
    <InlineData(GetType(FrmDZD), "合计", "金额", 45.5)>
    <InlineData(GetType(FrmMLTJ), "合计", "数量", 8)>
    <InlineData(GetType(FrmNDHZ), "甲", "1月", 25.5)>
    Public Sub EachForm_SumsTheNotesLeavingOutVoidOnes(ByVal form As Type, ByVal key As String, ByVal column As String, ByVal expected As Double)
        Dim f = DirectCast(Activator.CreateInstance(form), Form)
        f.Show()
        ' Single throws unless the form holds exactly one DataGridView directly among its
        ' controls.
        Dim dgv = f.Controls.OfType(Of DataGridView)().Single()
        Assert.Equal(expected, Cell(dgv, key, column))
        ' FrmNDHZ has month columns and keeps its grand total in a 合计 column; the other forms keep
        ' it under 金额.
        Assert.Equal(45.5, Cell(dgv, "合计", If(column = "1月", "合计", "金额")))
    End Sub

    <Fact>
    Public Sub Find_NarrowsToOneCustomerAndTitlesTheDates_EachFormKeepingItsOwn()
        Dim y = Open(Of FrmNDHZ)()
        ' FrmNDHZ is opened and its find accepted first, so the last check can show that FrmKHSH's
        ' filter does not reach it; any other dialog is cancelled.
        Answer(Sub() y.tsbFind.PerformClick(), answer:=Sub(d) If TypeOf d Is FrmFind Then DirectCast(d, FrmFind).btnOk.PerformClick() Else d.DialogResult = DialogResult.Cancel)
        Dim f = Open(Of FrmKHSH)()
        Answer(Sub() f.tsbFind.PerformClick(), answer:=Sub(d)
                                                            Dim fd = DirectCast(d, FrmFind)
                                                            ' Customer 乙 with the second cboSH entry over
                                                            ' February 2026 leaves two grid rows summing to 10.
                                                            fd.cboKHMC.Text = "乙" : fd.cboSH.SelectedIndex = 1
                                                            fd.dtpSH1.Value = #2/1/2026# : fd.dtpSH2.Value = #2/28/2026#
                                                            fd.btnOk.PerformClick()
                                                        End Sub)
        Assert.Equal(10, Cell(f.dgvInfo, "合计", "金额"))
        Assert.Equal(2, f.dgvInfo.Rows.Count)
        ' The chosen range appears in the window title in yyyy-MM-dd form.
        Assert.Contains("2026-02-01 至 2026-02-28", f.Text)
        ' Cancelling a later find keeps the previous filter, so the total stays 10.
        Answer(Sub() f.tsbFind.PerformClick(), answer:=Sub(d) DirectCast(d, FrmFind).btnCancel.PerformClick())
        Assert.Equal(10, Cell(f.dgvInfo, "合计", "金额"))
        ' Index 2 of tsbLB regroups FrmNDHZ so that 张 totals 35.5, unaffected by FrmKHSH's filter.
        y.tsbLB.SelectedIndex = 2
        Assert.Equal(35.5, Cell(y.dgvInfo, "张", "合计"))
    End Sub

    <Fact>
    Public Sub Excel_WritesTheGridToAnXlsFile_AndPrintShowsAPreview()
        Dim f = Open(Of FrmSHTJ)()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "shtj.xls")
        ' The file is deleted first so the read below sees this export and not an earlier one.
        IO.File.Delete(file)
        f.SaveFileDialog1.FileName = file
        Answer(Sub() f.tsbExcel.PerformClick())
        Dim book As New NPOI.HSSF.UserModel.HSSFWorkbook(IO.File.OpenRead(file))
        ' Row 0 holds headers, so the first note is in row 1; the 45.5 total sits in row 4, column
        ' 5.
        Assert.Equal("SH001", book.GetSheetAt(0).GetRow(1).GetCell(0).StringCellValue)
        Assert.Equal(45.5, book.GetSheetAt(0).GetRow(4).GetCell(5).NumericCellValue)
        Answer(Sub() f.tsbPrint.PerformClick())
        Assert.Contains(Dialogs, Function(d) d.EndsWith("PrintPreviewDialog"))
    End Sub
End Class
