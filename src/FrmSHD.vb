''' <summary>
''' 开送货单: writes a delivery note with its lines, as FrmHDCS's parameters say.
''' </summary>
Public Class FrmSHD
    ''' <summary>
    ''' The shared Database that the lookup, numbering and saving code all go through.
    ''' </summary>
    Private db As Database
    ''' <summary>
    ''' The lines of the note on screen; the grid is bound to it, and tsbNew replaces it with a new
    ''' table.
    ''' </summary>
    Private dtMX As DataTable
    ''' <summary>
    ''' False until the note is first saved. It decides whether saving takes a fresh number and
    ''' whether printing is allowed.
    ''' </summary>
    Private blnSaved As Boolean

    Private Sub FrmSHD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New Database
        FillItems(cboKH.Items, "SELECT 名称 FROM 客户资料 ORDER BY 编号")
        FillItems(tscCP.Items, "SELECT 编码 || ' ' || 名称 FROM 产品资料 ORDER BY 编码")
        FillDict({"业务员", "车号", "付款方式"}, cboYWY, cboCH, cboFKFS)
        ' This builds the first empty note, with its table, defaults and totals, before the
        ' parameter checks below set what is visible.
        Call tsbNew_Click(Nothing, Nothing)
        ' Which header fields and totals show (tabs 3 and 4 of FrmHDCS).
        Dim heads As Control() = {lblHTH, txtHTH, lblCH, cboCH, lblYWY, cboYWY, lblFKFS, cboFKFS}, chks = {"chkHTH_3", "chkCH_3", "chkYWY_3", "chkFKFS_3"}
        ' Each check box governs a label and its field. i \ 2 maps heads 0 and 1 to chks(0), heads
        ' 2 and 3 to chks(1), and so on, so heads must stay in label–field pairs in chks' order. A
        ' missing parameter defaults to "True", which shows the pair.
        For i As Integer = 0 To heads.Length - 1
            heads(i).Visible = CBool(FrmHDCS.GetParam(chks(i \ 2), "True"))
        Next
        lblSL.Visible = CBool(FrmHDCS.GetParam("chkSLHJ_4", "True")) : lblJE.Visible = CBool(FrmHDCS.GetParam("chkJEHJ_4", "True"))
    End Sub

    ''' <summary>A new note with the defaults of FrmHDCS's tab 2, its grid's columns as tab 3 says.</summary>
    Private Sub tsbNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbNew.Click
        dtMX = New DataTable
        For Each c In {"产品编码", "产品名称", "规格", "单位"}
            dtMX.Columns.Add(c)
        Next
        ' A column's DefaultValue fills every row added later, including the blank rows below. Val
        ' turns an empty or missing parameter into 0.
        dtMX.Columns.Add("数量", GetType(Double)).DefaultValue = Val(FrmHDCS.GetParam("txtSL_2"))
        dtMX.Columns.Add("单价", GetType(Double)).DefaultValue = 0
        ' An expression column that the table computes from the row, for example 4 × 2.5 = 10. It
        ' cannot be assigned, which is also why the grid marks it read-only.
        dtMX.Columns.Add("金额", GetType(Double), "数量 * 单价")
        dtMX.Columns.Add("备注")
        dtMX.Columns("单位").DefaultValue = FrmHDCS.GetParam("txtDW_2")
        ' The note starts with nudrow_2 blank lines, or 5 when that parameter is missing.
        For i As Integer = 1 To CInt(FrmHDCS.GetParam("nudrow_2", "5"))
            dtMX.Rows.Add()
        Next
        ' The handlers are attached after the blank rows are added, so those adds neither look up
        ' products nor recompute totals; the ShowTotals call at the end covers them.
        AddHandler dtMX.ColumnChanged, AddressOf dtMX_ColumnChanged
        AddHandler dtMX.RowChanged, Sub() ShowTotals()
        dgvMX.DataSource = dtMX
        ' 产品名称 is not in this list, so that column is always shown.
        Dim cols = {"产品编码", "规格", "单位", "数量", "单价", "金额", "备注"}
        Dim chks = {"chkCPBH_3", "chkGG_3", "chkDW_3", "chkSL_3", "chkDJ_3", "chkJE_3", "chkBZ_3"}
        For i As Integer = 0 To cols.Length - 1
            dgvMX.Columns(cols(i)).Visible = CBool(FrmHDCS.GetParam(chks(i), "True"))
        Next
        ' A standard numeric format with the given number of decimals; for example "N2" shows 2.5
        ' as 2.50.
        Dim fmt = "N" & FrmHDCS.GetParam("nudXS_2", "2")
        dgvMX.Columns("单价").DefaultCellStyle.Format = fmt : dgvMX.Columns("金额").DefaultCellStyle.Format = fmt
        dgvMX.Columns("金额").ReadOnly = True
        ' This number is only a preview. Because blnSaved is reset here, the first save takes a
        ' fresh number.
        txtDH.Text = NewNumber() : blnSaved = False
        ' The note's date is today moved by nudRQ_2 days, which is 0 by default.
        dtpRQ.Value = Today.AddDays(Val(FrmHDCS.GetParam("nudRQ_2", "0")))
        cboKH.SelectedIndex = -1 : txtBZ.Clear()
        txtHTH.Text = FrmHDCS.GetParam("txtHTH_2") : cboCH.Text = FrmHDCS.GetParam("txtSHCH_2")
        cboYWY.Text = FrmHDCS.GetParam("txtYWY_2") : cboFKFS.Text = FrmHDCS.GetParam("txtFKFS_2")
        ShowTotals()
    End Sub

    ''' <summary>The next number of today's notes, SH + date + serial.</summary>
    Private Function NewNumber() As String
        ' The prefix is "SH" followed by today's eight-digit date. The serial is the text after
        ' the prefix in the highest matching number, plus one: a highest serial of 007 gives 008.
        ' When no note matches, MAX yields NULL and the serial becomes 001.
        Dim prefix = "SH" & Today.ToString("yyyyMMdd")
        Dim last = db.GetValue("SELECT MAX(单号) FROM 送货单 WHERE 单号 LIKE @p0", prefix & "%")
        Return prefix & (If(IsDBNull(last), 0, CInt(Mid(last.ToString(), prefix.Length + 1))) + 1).ToString("000")
    End Function

    ''' <summary>A product code typed into a line brings its name, 规格, 单位 and 单价 from 产品资料.</summary>
    Private Sub dtMX_ColumnChanged(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        ' Only a change of product code triggers a lookup. The assignments below raise this event
        ' again for other columns, and those calls return here.
        If e.Column.ColumnName <> "产品编码" Then Return
        Dim dt = db.GetTable("SELECT 名称, 规格, 单位, 售价 FROM 产品资料 WHERE 编码=@p0", e.Row("产品编码"))
        ' An unknown code leaves the line's other fields as they are.
        If dt.Rows.Count = 0 Then Return
        e.Row("产品名称") = dt.Rows(0)(0) : e.Row("规格") = dt.Rows(0)(1)
        ' An empty unit in 产品资料 keeps the unit already on the line, which may be the tab-2
        ' default.
        If dt.Rows(0)(2).ToString() <> "" Then e.Row("单位") = dt.Rows(0)(2)
        ' The sale price becomes 单价, and 金额 follows from its expression.
        e.Row("单价") = dt.Rows(0)(3)
    End Sub

    Private Sub tscCP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tscCP.SelectedIndexChanged
        ' A cleared selection gives -1 and adds nothing.
        If tscCP.SelectedIndex < 0 Then Return
        ' The edit is committed first, so a value still in the grid's editor counts before the
        ' search for blank lines.
        Call Commit()
        ' Each item reads "code name", so the first word is the code.
        Dim code = tscCP.Text.Split(" "c)(0)
        Dim empty = dtMX.Select("产品编码 IS NULL OR 产品编码=''")
        ' The code goes into the first line without one, which raises ColumnChanged to fill in the
        ' name and price; otherwise a new line is appended.
        If empty.Length > 0 Then empty(0)("产品编码") = code Else dtMX.Rows.Add(code)
    End Sub

    ''' <summary>Ends the edit of the grid's current row, so that its values reach dtMX.</summary>
    Private Sub Commit()
        dgvMX.EndEdit()
        ' EndEdit only moves the editor's value into the row view. EndCurrentEdit then commits
        ' that row to dtMX, so that Select and Compute see it.
        BindingContext(dtMX).EndCurrentEdit()
    End Sub

    Private Sub ShowTotals()
        lblSL.Text = "数量合计: " & dtMX.Compute("SUM(数量)", "").ToString()
        lblJE.Text = "金额合计: " & Format(dtMX.Compute("SUM(金额)", ""), "0.00")
    End Sub

    Private Sub tsbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSave.Click
        Call Commit()
        ' Lines without both code and name are dropped. A NULL code fails the first comparison, so
        ' such a line is kept only when it has a name.
        Dim lines = dtMX.Select("产品编码 <> '' OR 产品名称 <> ''")
        If cboKH.Text = "" OrElse lines.Length = 0 Then
            MsgBox("请选择客户并至少录入一行产品", MsgBoxStyle.Exclamation)
            Return
        End If
        ' The first save numbers the note again at save time, in case another note has taken the
        ' previewed number since. Later saves keep the number and overwrite the note.
        If Not blnSaved Then txtDH.Text = NewNumber()
        ' When no customer has this name, khbh is Nothing and is stored as NULL.
        Dim khbh = db.GetValue("SELECT 编号 FROM 客户资料 WHERE 名称=@p0", cboKH.Text)
        db.Save("送货单", "单号", txtDH.Text, {"单号", "日期", "客户编号", "客户名称", "业务员", "送货车号", "合同号", "付款方式", "备注", "制单人", "制单日期"},
                {txtDH.Text, dtpRQ.Value.ToString("yyyy-MM-dd"), khbh, cboKH.Text, cboYWY.Text, cboCH.Text, txtHTH.Text, cboFKFS.Text, txtBZ.Text, FrmLogin.strUserName, Today.ToString("yyyy-MM-dd")})
        ' The lines are replaced as a whole. 行号 is renumbered 1, 2, ... in the order of the kept
        ' lines.
        db.Execute("DELETE FROM 送货明细 WHERE 单号=@p0", txtDH.Text)
        For i As Integer = 0 To lines.Length - 1
            Dim r = lines(i)
            ' VALUES without a column list depends on the column order of 送货明细 as ZalbeRa creates
            ' it.
            db.Execute("INSERT INTO 送货明细 VALUES(@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9)", txtDH.Text, i + 1, r("产品编码"), r("产品名称"), r("规格"), r("单位"), r("数量"), r("单价"), r("金额"), r("备注"))
        Next
        blnSaved = True
        MsgBox("送货单 " & txtDH.Text & " 已保存", MsgBoxStyle.Information)
        ' With chkZD_5 set, a save goes straight on to printing.
        If CBool(FrmHDCS.GetParam("chkZD_5", "False")) Then tsbPrint_Click(Nothing, Nothing)
    End Sub

    Private Sub tsbPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        If Not blnSaved Then
            MsgBox("请先保存送货单", MsgBoxStyle.Exclamation)
            Return
        End If
        ' Only the note's number is passed, which is why the note must be saved first.
        FrmDYGS.Print(txtDH.Text)
        ' With chkTC_5 set, the form closes after printing.
        If CBool(FrmHDCS.GetParam("chkTC_5", "False")) Then Close()
    End Sub

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Close()
    End Sub
End Class
