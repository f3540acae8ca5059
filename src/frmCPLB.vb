''' <summary>
''' Maintains the product category table (编号, 名称) through a grid. Load binds a fresh view of all
''' categories. Edit, or a double-click, copies the current row into txtID and txtName, sets isEdit
''' and records the original ID in currentID. Save checks the fields and uniqueness, writes the row,
''' clears the boxes and reloads. Delete asks for confirmation, removes the row by its first cell
''' and reloads.
''' </summary>
Public Class FrmCPLB

    Private db As Database
    Private dv As DataView
    Private isEdit As Boolean
    Private dt As DataTable
    Private currentID As String

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' This reuses the edit button's handler with Nothing for sender and e, so that handler must
    ''' not read them.
    ''' </summary>
    Private Sub dgvInfo_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvInfo.CellDoubleClick
        Call tsbEdit_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Once the name passes validation, focus moves straight to btnSave.
    ''' </summary>
    Private Sub txtName_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName.Validated
        btnSave.Focus()
    End Sub

    Private Sub FrmCPLB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New Database
        dv = db.GetView("SELECT 编号, 名称 FROM 产品类别 ORDER BY 编号")
        dgvInfo.DataSource = dv
    End Sub

    Private Sub tsbEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEdit.Click
        If dgvInfo.CurrentRow Is Nothing Then Return
        isEdit = True
        ShowRow(dgvInfo.CurrentRow.DataBoundItem, txtID, txtName)
        ' currentID keeps the ID as loaded, so save can still find the row if the user changes
        ' txtID.
        currentID = txtID.Text
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click, tsbSave.Click
        If txtID.Text.Trim() = "" OrElse txtName.Text.Trim() = "" Then
            MsgBox("请填写类别编号和名称", MsgBoxStyle.Exclamation)
            Return
        End If
        ' Taken gets the original ID when editing and Nothing when adding.
        If Taken("产品类别", "编号", txtID.Text, If(isEdit, currentID, Nothing)) Then Return
        ' This must run before Save: the subquery reads the old 名称 still stored under currentID.
        ' Renaming 电器 to 家电 moves products with 类别 电器 to 家电; after Save it would match only the
        ' new name.
        If isEdit Then db.Execute("UPDATE 产品资料 SET 类别=@p1 WHERE 类别=(SELECT 名称 FROM 产品类别 WHERE 编号=@p0)", currentID, txtName.Text)
        ' The key is the original ID when editing and the typed ID when adding.
        db.Save("产品类别", "编号", If(isEdit, currentID, txtID.Text), {"编号", "名称"}, Texts(txtID, txtName))
        isEdit = False
        ShowRow(Nothing, txtID, txtName)
        ' Each reload builds a new Database and view, and rebinds the grid.
        FrmCPLB_Load(Nothing, Nothing)
    End Sub

    Private Sub tsbDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDel.Click
        If dgvInfo.CurrentRow Is Nothing OrElse MsgBox("确定删除该类别吗？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Return
        ' Cells(0) holds 编号 because the load query selects it first.
        db.Execute("DELETE FROM 产品类别 WHERE 编号=@p0", dgvInfo.CurrentRow.Cells(0).Value)
        FrmCPLB_Load(Nothing, Nothing)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub
End Class
