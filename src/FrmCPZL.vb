Imports System.Data.SqlClient
Public Class FrmCPZL
    ''' <summary>
    ''' Database helper created in Load; every query and save on this form goes through it.
    ''' </summary>
    Dim db As Database
    ''' <summary>
    ''' View over all products; Filter narrows it through RowFilter, and printing copies from it.
    ''' </summary>
    Dim dv As DataView
    ''' <summary>
    ''' Holds the last RowFilter text built by Filter.
    ''' </summary>
    Dim theSql As String
    ''' <summary>
    ''' Shared, so every open instance of this form reads and fills the same print table.
    ''' </summary>
    Public Shared dtPrint As New DataTable
    ''' <summary>
    ''' True while a new product is being entered; btnSave uses it to pick the save key and
    ''' tslPY_Click uses it to decide whether to make a new code.
    ''' </summary>
    Dim blnAdd As Boolean
    ''' <summary>
    ''' Code the row had when editing began, so saving still finds that row if txtBM was changed.
    ''' </summary>
    Dim strOldID As String

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub FrmCPZL_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        db = New Database
        FillItems(cboLB.Items, "SELECT 名称 FROM 产品类别 ORDER BY 编号")
        FillDict({"单位", "颜色", "状态"}, cboDW, cboColor, cboZT)
        ' The '全部' row comes first, so Filter treats row index 0 as no category filter.
        dgvLB.DataSource = db.GetView("SELECT '全部' 类别 UNION ALL SELECT 名称 FROM 产品类别")
        Call Loads()
    End Sub

    Private Sub dgvInfo_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvInfo.CellClick
        ' Clicking a cell reruns the selection handler with Nothing for both arguments, so that
        ' handler must not use sender or e.
        Call dgvInfo_SelectionChanged(Nothing, Nothing)
    End Sub

    Private Sub tsbSX_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSX.Click
        Call Loads()
    End Sub

    Private Sub tslPY_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tslPY.Click
        ' A new ID is generated only while adding; editing keeps the record's existing ID.
        If blnAdd Then
            Call NewProductID()
        End If
    End Sub

    Public Class MyDataGridView
        Inherits System.Windows.Forms.DataGridView
    End Class

    Private ReadOnly Property Fields As Control()
        Get
            ' The order must match the column list in btnSave_Click, where positions 8, 9 and 11
            ' are 售价 (txtSJ), 进价 (txtJJ) and 单重 (txtDZ).
            Return {txtBM, cboLB, txtTXM, txtName, txtPY, cboDW, txtGG, txtCD, txtSJ, txtJJ, cboColor, txtDZ, txtBZ, cboZT}
        End Get
    End Property

    Private Sub Loads()
        dv = db.GetView("SELECT * FROM 产品资料 ORDER BY 编码")
        dgvInfo.DataSource = dv
        ' Disabling grb leaves edit mode, which lets dgvInfo_SelectionChanged show rows again.
        blnAdd = False : grb.Enabled = False
        Call Filter(Nothing, Nothing)
    End Sub

    ''' <summary>Keeps the products of the chosen category whose code, name or 拼音 hold what tsbPY holds.</summary>
    Private Sub Filter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvLB.SelectionChanged, tsbPY.TextChanged, tsbFind.Click
        ' Selecting a row in dgvLB during Load can raise this before Loads has created dv.
        If dv Is Nothing Then Return
        ' Quotes are doubled and each [, ], * or % is wrapped in brackets so it matches literally
        ' inside LIKE; for example 50% becomes 50[%].
        Dim s = System.Text.RegularExpressions.Regex.Replace(tsbPY.Text.Replace("'", "''"), "[\[\]*%]", "[$0]")
        theSql = "(编码 LIKE '%" & s & "%' OR 名称 LIKE '%" & s & "%' OR 拼音 LIKE '%" & s & "%')"
        ' Index 0 is the '全部' row, so only a real category adds the 类别 condition.
        If dgvLB.CurrentRow IsNot Nothing AndAlso dgvLB.CurrentRow.Index > 0 Then theSql &= " AND 类别='" & dgvLB.CurrentRow.Cells(0).Value.ToString().Replace("'", "''") & "'"
        dv.RowFilter = theSql
    End Sub

    Private Sub dgvInfo_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvInfo.SelectionChanged
        ' The row is shown only while grb is disabled, so moving the selection during an edit
        ' keeps the typed values.
        If Not grb.Enabled AndAlso dgvInfo.CurrentRow IsNot Nothing Then ShowRow(dgvInfo.CurrentRow.DataBoundItem, Fields)
    End Sub

    ''' <summary>The next free numeric product code.</summary>
    Private Sub NewProductID()
        ' IFNULL makes an empty table start at 1, so the first code is 0001. A highest code of
        ' 0042 gives 43, shown as 0043. Codes above 9999 keep all their digits.
        txtBM.Text = CInt(db.GetValue("SELECT IFNULL(MAX(CAST(编码 AS INTEGER)), 0) + 1 FROM 产品资料")).ToString("0000")
    End Sub

    Private Sub tsbAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAdd.Click
        ShowRow(Nothing, Fields)
        ' blnAdd must be set before tslPY_Click, because that handler only generates a code while
        ' blnAdd is true.
        blnAdd = True : grb.Enabled = True
        Call tslPY_Click(Nothing, Nothing)
        txtName.Focus()
    End Sub

    Private Sub tsbEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEdit.Click
        If dgvInfo.CurrentRow Is Nothing Then Return
        ' txtBM still shows the selected row because grb was disabled until now.
        blnAdd = False : grb.Enabled = True : strOldID = txtBM.Text
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If txtName.Text.Trim() = "" Then
            ErrorProvider1.SetError(txtName, "产品名称不能为空")
            Return
        End If
        ErrorProvider1.SetError(txtName, "")
        If Taken("产品资料", "编码", txtBM.Text, If(blnAdd, Nothing, strOldID)) Then Return
        Dim vals = Texts(Fields)
        ' Val reads the leading number and gives 0 for text that does not start with one; for
        ' example 12.5元 becomes 12.5.
        vals(8) = Val(txtSJ.Text) : vals(9) = Val(txtJJ.Text) : vals(11) = Val(txtDZ.Text)
        ' When editing, the key is strOldID, so the row is found by its old code even if 编码 itself
        ' was changed.
        db.Save("产品资料", "编码", If(blnAdd, txtBM.Text, strOldID), {"编码", "类别", "条形码", "名称", "拼音", "单位", "规格", "产地", "售价", "进价", "颜色", "单重", "备注", "状态"}, vals)
        Call Loads()
    End Sub

    Private Sub tsbDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDel.Click
        If dgvInfo.CurrentRow Is Nothing OrElse MsgBox("确定删除该产品吗？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Return
        db.Execute("DELETE FROM 产品资料 WHERE 编码=@p0", dgvInfo.CurrentRow.Cells("编码").Value)
        Call Loads()
    End Sub

    Private Sub tsbPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        ' ToTable copies only the rows that pass the current filter, in view order, and replaces
        ' the shared table.
        dtPrint = dv.ToTable()
        PrintGrid(dtPrint, Text)
    End Sub

    Private Sub tsbExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExcel.Click
        ExportGrid(dgvInfo, New SaveFileDialog)
    End Sub

    Private Sub tsbQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbQuit.Click
        Close()
    End Sub
End Class
