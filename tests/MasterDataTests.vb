''' <summary>
''' Drives the master-data forms through their buttons and checks the rows they leave behind,
''' reading each outcome back with SQL. Each test seeds what its form loads, then saves, edits and
''' deletes, and answers any confirmation dialog. Empty or duplicate input must raise a dialog or an
''' ErrorProvider message and write nothing. The tests also check that renaming a category rewrites
''' 产品资料.类别. They cover product codes generated as four-digit counters, the text filter, and company
''' data and logo surviving a reopen.
''' </summary>
Public Class MasterDataTests
    Inherits Harness

    <Fact>
    Public Sub Category_SavedEditedAndDeleted_EmptyRefused()
        Dim f = Open(Of FrmCPLB)()
        For Each c In {"01 五金", "02 电器"}.Select(Function(x) x.Split(" "c))
            f.txtID.Text = c(0) : f.txtName.Text = c(1) : f.btnSave.PerformClick()
        Next
        ' The repeat save and the reused code 02 below must each raise one dialog, which gives the
        ' count of 2.
        Answer(Sub() f.btnSave.PerformClick())
        f.txtID.Text = "02" : f.txtName.Text = "工具"
        Answer(Sub() f.btnSave.PerformClick())
        Assert.Equal(2, Dialogs.Count)
        ' A product that names 五金 lets the check below prove that renaming the category also
        ' rewrites 产品资料.类别.
        db.Execute("INSERT INTO 产品资料(编码, 类别) VALUES('P1', '五金')")
        f.dgvInfo.CurrentCell = f.dgvInfo(0, 0) : f.tsbEdit.PerformClick()
        f.txtName.Text = "五金件" : f.tsbSave.PerformClick()
        ' Both names are joined into one string so a single Scalar checks the category and the
        ' product row together.
        Assert.Equal("五金件|五金件", Scalar("SELECT 名称 || '|' || (SELECT 类别 FROM 产品资料) FROM 产品类别 WHERE 编号='01'"))
        ' The Yes answer deletes the current row 01, leaving only 电器.
        Answer(Sub() f.tsbDel.PerformClick(), DialogResult.Yes)
        Assert.Equal("电器", Scalar("SELECT group_concat(名称) FROM 产品类别"))
    End Sub

    <Fact>
    Public Sub Product_NewCodeSavedFilteredShownAndDeleted_EmptyNameFlagged()
        db.Execute("INSERT INTO 产品类别 VALUES('01', '五金'), ('02', '电器'); INSERT INTO 数据字典 VALUES('单位', '盒')")
        Dim f = Open(Of FrmCPZL)()
        Assert.Equal({"五金", "电器"}, f.cboLB.Items.Cast(Of String)())
        Assert.Equal("盒", f.cboDW.Items(0))
        f.tsbAdd.PerformClick()
        ' On an empty table the first code is 0001, and the second saved product gets 0002.
        Assert.Equal("0001", f.txtBM.Text)
        ' Saving with no name sets an ErrorProvider message on txtName, and nothing is inserted.
        f.btnSave.PerformClick()
        Assert.NotEqual("", f.ErrorProvider1.GetError(f.txtName))
        Assert.Equal("0", Scalar("SELECT COUNT(*) FROM 产品资料"))
        For Each p In {"螺丝 ls 五金", "灯泡 dp 电器"}.Select(Function(x) x.Split(" "c))
            f.tsbAdd.PerformClick()
            f.txtName.Text = p(0) : f.txtPY.Text = p(1) : f.cboLB.Text = p(2) : f.txtSJ.Text = "2.5" : f.btnSave.PerformClick()
        Next
        Assert.Equal("0002", Scalar("SELECT 编码 FROM 产品资料 WHERE 名称='灯泡'"))
        ' A filter made of brackets and an asterisk must empty the grid without raising an error.
        f.tsbPY.Text = "[M6*]"
        Assert.True(f.tsbPY.Width > 0 And f.dgvInfo.Rows.Count = 0)
        ' Upper-case LS still finds the product saved with ls, so matching ignores case; column 3
        ' holds the name.
        f.tsbPY.Text = "LS"
        Assert.Equal("螺丝", f.dgvInfo(3, 0).Value)
        Assert.Single(f.dgvInfo.Rows)
        ' With the filter cleared and the third category row current, 灯泡 is listed, and making its
        ' row current fills the editors.
        f.tsbPY.Text = "" : f.dgvLB.CurrentCell = f.dgvLB(0, 2)
        f.dgvInfo.CurrentCell = f.dgvInfo(0, 0)
        Assert.Equal("灯泡", f.txtName.Text)
        ' Code 0001 already belongs to 螺丝, so this save is refused before the confirmed delete
        ' removes 灯泡.
        f.tsbEdit.PerformClick() : f.txtBM.Text = "0001"
        Answer(Sub() f.btnSave.PerformClick())
        Answer(Sub() f.tsbDel.PerformClick(), DialogResult.Yes)
        Assert.Equal("螺丝", Scalar("SELECT group_concat(名称) FROM 产品资料"))
        ' With the first category row current, printing fills the Shared FrmCPZL.dtPrint with the
        ' one remaining product.
        f.dgvLB.CurrentCell = f.dgvLB(0, 0)
        Answer(Sub() f.tsbPrint.PerformClick())
        Assert.Single(FrmCPZL.dtPrint.Rows)
    End Sub

    <Fact>
    Public Sub Customer_SavedEditedAndDeleted_EmptyNameRefused_CombosFromDictionary()
        db.Execute("INSERT INTO 数据字典 VALUES('地区', '华东'), ('业务员', '张')")
        Dim f = Open(Of FrmKHZL)()
        Assert.Equal("华东", f.cboDQ.Items(0))
        f.tsbAdd.PerformClick()
        ' A new customer with an empty name raises the single dialog.
        Answer(Sub() f.btnSave.PerformClick())
        Assert.Single(Dialogs)
        f.txtBM.Text = "K01" : f.txtName.Text = "甲" : f.cboYWY.Text = "张" : f.btnSave.PerformClick()
        f.tsbEdit.PerformClick() : f.txtTel.Text = "123" : f.btnSave.PerformClick()
        ' A second customer named 甲 is refused, so the query by name finds one row with the edited
        ' phone.
        f.tsbAdd.PerformClick() : f.txtName.Text = "甲"
        Answer(Sub() f.btnSave.PerformClick())
        Assert.Equal("K01|张|123", Scalar("SELECT 编号 || '|' || 业务员 || '|' || 电话 FROM 客户资料 WHERE 名称='甲'"))
        ' Changing the name box to 乙 does not stop the delete from removing 甲.
        f.txtName.Text = "乙"
        Answer(Sub() f.tsbDel.PerformClick(), DialogResult.Yes)
        Assert.Equal("0", Scalar("SELECT COUNT(*) FROM 客户资料"))
    End Sub

    <Fact>
    Public Sub Dictionary_EntriesAddedDeletedAndSavedForTheChosenType()
        Dim f = Open(Of FrmSJZD)()
        ' The sixth type row is the one the saved entries carry, 车号.
        f.dgvLX.CurrentCell = f.dgvLX(0, 5)
        For Each n In {"A1", "A2"}
            f.txtZDMC.Text = n : f.tsbAdd.PerformClick()
        Next
        ' Cell (1,1) lies in the second entry, so A2 is removed and only A1 is written on save.
        f.dgvInfo.CurrentCell = f.dgvInfo(1, 1) : f.tsbDel.PerformClick()
        Answer(Sub() f.tsbSave.PerformClick())
        Assert.Equal("车号:A1", Scalar("SELECT group_concat(类型 || ':' || 名称) FROM 数据字典"))
    End Sub

    <Fact>
    Public Sub Company_FieldsAndLogoSurviveReopening_AndNameShowsInStatusBar()
        Dim f = Open(Of FrmGSSZ)()
        ' A 4×4 bitmap gives a width to check after reopening, which shows the logo was stored and
        ' not just displayed.
        f.txtCC.Text = "启新公司" : f.txtZH.Text = "6222" : f.PictureBox1.Image = New Drawing.Bitmap(4, 4)
        Answer(Sub() f.btnSave.PerformClick())
        f = Open(Of FrmGSSZ)()
        Assert.Equal("6222", f.txtZH.Text)
        Assert.Equal(4, f.PictureBox1.Image.Width)
        ' A newly opened FrmMain shows the saved company name in its status bar.
        Assert.Equal("启新公司", Open(Of FrmMain)().tslUnit.Text)
    End Sub
End Class
