''' <summary>
''' Exercises the system forms over the seeded notes: users, rights, password change, backup,
''' initialisation and registration. The tests assert on the number of dialogs raised and on rows in
''' 用户, 权限 and the note tables. Refusals are shown by a dialog while the tables stay unchanged, and
''' confirmations are given by answering Yes. The user test also relies on a changed user code
''' carrying over to that user's 权限 rows.
''' </summary>
Public Class SystemTests
    Inherits WithNotes

    <Fact>
    Public Sub Users_MadeAndDeleted_DuplicateLoginAndOperatorRefused_ReturnDropsEdits()
        Dim f = Open(Of FrmUser)()
        ' Return drops the unsaved name and reloads the current user, the seeded 管理员.
        f.txtName.Text = "改" : f.btnReturn.PerformClick()
        Assert.Equal("管理员", f.txtName.Text)
        ' Trying to delete the seeded administrator raises a dialog, and its login remains at the
        ' end.
        Answer(Sub() f.btnDel.PerformClick())
        f.btnNew.PerformClick() : f.txtID.Text = "002" : f.txtEnter.Text = "admin"
        ' Login admin is taken, and then code 001 is taken, so both saves are refused; with the
        ' delete dialog that makes three.
        Answer(Sub() f.btnEdit.PerformClick())
        f.txtID.Text = "001" : f.txtEnter.Text = "wang"
        Answer(Sub() f.btnEdit.PerformClick())
        Assert.Equal(3, Dialogs.Count)
        f.txtID.Text = "002" : f.btnEdit.PerformClick()
        db.Execute("INSERT INTO 权限 VALUES('002', '基础资料')")
        ' Changing 002's code to 003 also rewrites its 权限 row, which the query finds as the only
        ' non-001 entry.
        f.dgvInfo.CurrentCell = f.dgvInfo(0, 1) : f.txtID.Text = "003" : f.btnEdit.PerformClick()
        Assert.Equal("003", Scalar("SELECT group_concat(用户编码) FROM 权限 WHERE 用户编码<>'001'"))
        f.dgvInfo.CurrentCell = f.dgvInfo(0, 1)
        Answer(Sub() f.btnDel.PerformClick(), DialogResult.Yes)
        Assert.Equal("admin", Scalar("SELECT group_concat(登录名) FROM 用户"))
    End Sub

    <Fact>
    Public Sub Rights_TickedAllAndClearedForTheChosenUser()
        db.Execute("INSERT INTO 用户 VALUES('002', '王', 'wang', '1')")
        Dim f = Open(Of FrmQXGL)()
        ' Row 1 is user 002, which starts with no rights.
        f.dgvInfo.CurrentCell = f.dgvInfo(0, 1)
        Assert.Empty(f.clbList.CheckedItems)
        ' Ticking item 2 writes 基础资料 at once, with no save step.
        f.clbList.SetItemChecked(2, True)
        Assert.Equal("基础资料", Scalar("SELECT group_concat(模块) FROM 权限 WHERE 用户编码='002'"))
        f.btnAll.PerformClick()
        ' Ticking all writes four rows; clearing removes only 002's rows and leaves 001's four.
        Assert.Equal("4", Scalar("SELECT COUNT(*) FROM 权限 WHERE 用户编码='002'"))
        f.btnClear.PerformClick()
        Assert.Equal("0|4", Scalar("SELECT SUM(用户编码='002') || '|' || SUM(用户编码='001') FROM 权限"))
    End Sub

    <Fact>
    Public Sub Password_ChangedOnlyWithTheOldOneAndTwoMatchingNewOnes()
        Dim f = Open(Of FrmXGMM)()
        ' A wrong old password is refused first; then a right old password with mismatched new
        ' ones is refused, and 密码 stays admin.
        f.txtYMM.Text = "x" : f.txtNewPW.Text = "n" : f.txtPWRE.Text = "n"
        Answer(Sub() f.btnSave.PerformClick())
        f.txtYMM.Text = "admin" : f.txtPWRE.Text = "m"
        Answer(Sub() f.btnSave.PerformClick())
        Assert.Equal("admin", Scalar("SELECT 密码 FROM 用户"))
        f.txtPWRE.Text = "n"
        Answer(Sub() f.btnSave.PerformClick())
        ' Three dialogs: the two refusals and the one for the change.
        Assert.Equal("n|3", Scalar("SELECT 密码 FROM 用户") & "|" & Dialogs.Count)
    End Sub

    <Fact>
    Public Sub Backup_CopiesTheDatabaseIntoTheChosenFolder_EmptyPathRefused()
        Dim f = Open(Of FrmBakUp)()
        ' An empty path raises one dialog; a fresh temp directory then receives exactly one file
        ' matching shd_*.db.
        Answer(Sub() f.btnBakup.PerformClick())
        f.tbPath.Text = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())).FullName
        Answer(Sub() f.btnBakup.PerformClick())
        Assert.Equal(2, Dialogs.Count)
        Assert.Single(IO.Directory.GetFiles(f.tbPath.Text, "shd_*.db"))
    End Sub

    <Fact>
    Public Sub Initialisation_NeedsTheOperatorsPassword_ThenEmptiesTheChosenData()
        Dim f = Open(Of FrmCSH)()
        f.tbID.Text = "x"
        Answer(Sub() f.btnOK.PerformClick())
        ' A wrong password keeps GroupBox2 disabled; admin unlocks it.
        Assert.False(f.GroupBox2.Enabled)
        f.tbID.Text = "admin" : f.btnOK.PerformClick()
        Answer(Sub() f.btnSHD.PerformClick(), DialogResult.Yes)
        ' Clearing the notes empties 送货单 and 送货明细 but keeps both customers.
        Assert.Equal("0|0|2", Scalar("SELECT (SELECT COUNT(*) FROM 送货单) || '|' || (SELECT COUNT(*) FROM 送货明细) || '|' || COUNT(*) FROM 客户资料"))
    End Sub

    <Fact>
    Public Sub Registration_IsRefused()
        Dim f = Open(Of FrmReg)()
        f.txtReg.Text = "ANY-CODE"
        Answer(Sub() f.btnReg.PerformClick())
        ' Any code is refused with one dialog, while the serial box is filled.
        Assert.Single(Dialogs)
        Assert.NotEmpty(f.txtXLH.Text)
    End Sub
End Class
