Imports _启新_送货单管理系统.DBHelper


''' <summary>
''' 客户资料
''' </summary>
''' <remarks></remarks>
Public Class FrmKHZL

    Private _dbHelper As Database '数据库操作类
    Private dt As DataTable     '数据表
    Private dv As DataView  '数据模型
    ''' <summary>
    ''' Original customer name, captured when editing starts; while editing it is the key for both
    ''' the duplicate check and the save, so a renamed customer still updates its old row.
    ''' </summary>
    Private _kh As String '客户名称

    ''' <summary>
    ''' Visual Basic initializes Boolean fields to False, so this reads False until it is explicitly
    ''' set.
    ''' </summary>
    Private isAdd As Boolean


    ''' <summary>
    ''' 退出窗体，不保存，直接退出
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' 保存客户资料信息
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If txtName.Text.Trim() = "" Then
            MsgBox("客户名称不能为空", MsgBoxStyle.Exclamation)
            Return
        End If
        ' Passes Nothing when adding and the name captured at edit time otherwise, and stops
        ' without saving if Taken returns True.
        If Taken("客户资料", "名称", txtName.Text, If(isAdd, Nothing, _kh)) Then Return
        ' The 24 column names pair one-to-one, in order, with the 24 controls in Fields, so adding
        ' or moving a column means changing both lists together. Adding keys the row by the new
        ' name, editing by _kh.
        _dbHelper.Save("客户资料", "名称", If(isAdd, txtName.Text, _kh), {"编号", "名称", "拼音", "简称", "地区", "邮编", "电话", "地址", "类型", "传真", "车号", "付款方式", "业务员", "手机", "联系人", "停用", "备注", "英文名称", "主营", "银行账号", "开户行", "税号", "邮箱", "职务"}, Texts(Fields))
        ' Reloading disables Panel2 and rebinds the grid, which returns the form to browse mode.
        Call FrmKHZL_Load(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' A new array is built on each read, and its order must match the column list in
    ''' btnSave_Click.
    ''' </summary>
    Private ReadOnly Property Fields As Control()
        Get
            Return {txtBM, txtName, txtPY, txtCC, cboDQ, txtYB, txtTel, txtDZ, cboKHLX, txtCZ, cboCH, cboFKFS, cboYWY, txtSJ, txtLXR, cboStop, txtBZ, txtYWMC, txtZY, txtYHZH, txtKHH, txtSH, txtEmail, txtZW}
        End Get
    End Property

    Private Sub FrmKHZL_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _dbHelper = New Database
        FillDict({"地区", "客户类型", "车号", "付款方式", "业务员"}, cboDQ, cboKHLX, cboCH, cboFKFS, cboYWY)
        ' A disabled Panel2 means browse mode, and only in browse mode does selecting a grid row
        ' overwrite the fields.
        Panel2.Enabled = False
        dv = _dbHelper.GetView("SELECT * FROM 客户资料 ORDER BY 编号")
        dgvInfo.DataSource = dv
    End Sub

    Private Sub dgvInfo_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvInfo.SelectionChanged
        If Not Panel2.Enabled AndAlso dgvInfo.CurrentRow IsNot Nothing Then ShowRow(dgvInfo.CurrentRow.DataBoundItem, Fields)
    End Sub

    Private Sub tsbAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAdd.Click
        ShowRow(Nothing, Fields)
        isAdd = True : Panel2.Enabled = True
    End Sub

    Private Sub tsbEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEdit.Click
        If dgvInfo.CurrentRow Is Nothing Then Return
        ' txtName still shows the selected row's name here, because the fields were filled while
        ' Panel2 was disabled.
        isAdd = False : Panel2.Enabled = True : _kh = txtName.Text
    End Sub

    Private Sub tsbDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDel.Click
        ' OrElse skips the confirmation dialog when no row is selected.
        If dgvInfo.CurrentRow Is Nothing OrElse MsgBox("确定删除该客户吗？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Return
        ' Every row whose 名称 equals the selected row's name is deleted.
        _dbHelper.Execute("DELETE FROM 客户资料 WHERE 名称=@p0", dgvInfo.CurrentRow.Cells("名称").Value)
        Call FrmKHZL_Load(Nothing, Nothing)
    End Sub

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub
End Class
