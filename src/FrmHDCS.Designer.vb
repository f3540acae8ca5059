<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmHDCS
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cboZJ_1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboZL_1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboSL_1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboZBZ_1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboYWY_1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDJLY_1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblZJJS As System.Windows.Forms.Label
    Friend WithEvents lblZLJS As System.Windows.Forms.Label
    Friend WithEvents lblSLJS As System.Windows.Forms.Label
    Friend WithEvents lblSHDBZ As System.Windows.Forms.Label
    Friend WithEvents lblYWYLY As System.Windows.Forms.Label
    Friend WithEvents lblDJLY As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblLRTQ As System.Windows.Forms.Label
    Friend WithEvents chkCPLB_1 As System.Windows.Forms.CheckBox
    Friend WithEvents lblMRWZ As System.Windows.Forms.Label
    Friend WithEvents chkCPYS_1 As System.Windows.Forms.CheckBox
    Friend WithEvents lblDKH As System.Windows.Forms.Label
    Friend WithEvents chkCPDZ_1 As System.Windows.Forms.CheckBox
    Friend WithEvents lblBCH As System.Windows.Forms.Label
    Friend WithEvents lblXSFW As System.Windows.Forms.Label
    Friend WithEvents chkCPBZ_1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkBNXG_1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkBHMC_1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkQSR_1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGXKHZL_1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkBLRMC_1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkBLRSL_1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkBLRDJ_1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkLRDW_1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkXGZL_1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkXGJE_1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkLRDJ_1 As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents cboLRTQ_1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboMRWZ_1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDKH_1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBCH_1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboXSFW_1 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSHCH_2 As System.Windows.Forms.TextBox
    Friend WithEvents txtHTH_2 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents nudXS_2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtSL_2 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents nudRQ_2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents nudrow_2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblFKFS_2 As System.Windows.Forms.Label
    Friend WithEvents lblYWY_2 As System.Windows.Forms.Label
    Friend WithEvents lblSHCH_2 As System.Windows.Forms.Label
    Friend WithEvents lblHTHM_2 As System.Windows.Forms.Label
    Friend WithEvents lblMRXS_2 As System.Windows.Forms.Label
    Friend WithEvents lblSL_2 As System.Windows.Forms.Label
    Friend WithEvents lblRQ_2 As System.Windows.Forms.Label
    Friend WithEvents lblHS_2 As System.Windows.Forms.Label
    Friend WithEvents txtFKFS_2 As System.Windows.Forms.TextBox
    Friend WithEvents txtYWY_2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents chkDWJS_2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCPMC_2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkKHMC_2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkBZ4_2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkYSJS_2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkKHBH_2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCPBH_2 As System.Windows.Forms.CheckBox
    Friend WithEvents txtDW_2 As System.Windows.Forms.TextBox
    Friend WithEvents lblMRDW_2 As System.Windows.Forms.Label
    Friend WithEvents chkDY_2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkYDY_2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkYQH_2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkYSK_2 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents chkCPCBJ_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCPDW_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCPYS_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCPDZ_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCPGG_3 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents chkFKFS_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkYWY_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCH_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkHTH_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCPLB_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSL2_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkYS_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkZL_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkDZ_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkBZ7_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkBZ6_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkBZ5_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkBZ4_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkBZ3_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkBZ2_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkBZ_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkDZBH_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCBJ_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkZK_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkJE_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkDJ_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSL_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkDW_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGG_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCPBH_3 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents chkSLHJ_4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkJEHJ_4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkZLHJ_4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkDZHJ_4 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents chkFKFS_4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkYWY_4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSHCH_4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkHTH_4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkJYBZ_4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkJYFK_4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkJYYS_4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkJYKH_4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkJYCP_4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkJYYWY_4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkJYCH_4 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents cboPrint As System.Windows.Forms.ComboBox
    Friend WithEvents chkZD_5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTC_5 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents cboDZD_5 As System.Windows.Forms.ComboBox
    Friend WithEvents cboSHD_5 As System.Windows.Forms.ComboBox
    Friend WithEvents chkZDGS_5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkDJJE_5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkDZD_5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSHD_5 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtBZ2_6 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtBZ_6 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents chkPLSC_1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkQT4_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkQT3_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkQT2_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkQT1_3 As System.Windows.Forms.CheckBox
    Friend WithEvents cboYSBS_6 As System.Windows.Forms.ComboBox

    ''' <summary>A check box at place i of a four-column grid in parent.</summary>
    Private Function Chk(ByVal parent As Control, ByVal text As String, ByVal i As Integer) As CheckBox
        Return Put(Of CheckBox)(parent, text, 10 + (i Mod 4) * 135, 20 + (i \ 4) * 25, 130)
    End Function

    Private Sub InitializeComponent()
        Me.Text = "送货单参数设置" : Me.ClientSize = New Size(600, 470)
        Me.Panel1 = Docked(Of Panel)(Me, DockStyle.Bottom, "", 40)
        Me.btnSave = Put(Of Button)(Panel1, "保存", 400, 8, 80) : Me.btnCancel = Put(Of Button)(Panel1, "取消", 500, 8, 80)
        Me.TabControl1 = Docked(Of TabControl)(Me, DockStyle.Fill)
        Me.TabPage1 = New TabPage("录入") : Me.TabPage2 = New TabPage("默认值") : Me.TabPage3 = New TabPage("显示列")
        Me.TabPage4 = New TabPage("合计") : Me.TabPage5 = New TabPage("打印") : Me.TabPage6 = New TabPage("备注")
        TabControl1.TabPages.AddRange({TabPage1, TabPage2, TabPage3, TabPage4, TabPage5, TabPage6})
        Me.GroupBox1 = Put(Of GroupBox)(TabPage1, "录入选项", 5, 5, 575, 200)
        Me.chkCPLB_1 = Chk(GroupBox1, "录入产品类别", 0)
        Me.chkCPYS_1 = Chk(GroupBox1, "录入产品颜色", 1)
        Me.chkCPDZ_1 = Chk(GroupBox1, "录入产品单重", 2)
        Me.chkCPBZ_1 = Chk(GroupBox1, "录入产品备注", 3)
        Me.chkBNXG_1 = Chk(GroupBox1, "单价不能修改", 4)
        Me.chkBHMC_1 = Chk(GroupBox1, "编号带出名称", 5)
        Me.chkQSR_1 = Chk(GroupBox1, "全部手工输入", 6)
        Me.chkGXKHZL_1 = Chk(GroupBox1, "更新客户资料", 7)
        Me.chkBLRMC_1 = Chk(GroupBox1, "不录入名称", 8)
        Me.chkBLRSL_1 = Chk(GroupBox1, "不录入数量", 9)
        Me.chkBLRDJ_1 = Chk(GroupBox1, "不录入单价", 10)
        Me.chkLRDW_1 = Chk(GroupBox1, "录入单位", 11)
        Me.chkXGZL_1 = Chk(GroupBox1, "可修改重量", 12)
        Me.chkXGJE_1 = Chk(GroupBox1, "可修改金额", 13)
        Me.chkLRDJ_1 = Chk(GroupBox1, "录入单价", 14)
        Me.chkPLSC_1 = Chk(GroupBox1, "批量删除", 15)
        Row(GroupBox1, lblLRTQ, "录入提取", cboLRTQ_1, 10, 125, 90) : Row(GroupBox1, lblMRWZ, "默认位置", cboMRWZ_1, 200, 125, 90)
        Row(GroupBox1, lblDKH, "打开后", cboDKH_1, 390, 125, 90) : Row(GroupBox1, lblBCH, "保存后", cboBCH_1, 10, 160, 90)
        Row(GroupBox1, lblXSFW, "显示范围", cboXSFW_1, 200, 160, 90)
        Me.GroupBox2 = Put(Of GroupBox)(TabPage1, "计算与来源", 5, 210, 575, 120)
        Row(GroupBox2, lblZJJS, "总价计算", cboZJ_1, 10, 20, 90) : Row(GroupBox2, lblZLJS, "重量计算", cboZL_1, 200, 20, 90)
        Row(GroupBox2, lblSLJS, "数量计算", cboSL_1, 390, 20, 90) : Row(GroupBox2, lblSHDBZ, "送货单备注", cboZBZ_1, 10, 55, 90)
        Row(GroupBox2, lblYWYLY, "业务员来源", cboYWY_1, 200, 55, 90) : Row(GroupBox2, lblDJLY, "单价来源", cboDJLY_1, 390, 55, 90)
        Me.GroupBox3 = Put(Of GroupBox)(TabPage2, "新单默认值", 5, 5, 575, 190)
        Row(GroupBox3, lblHS_2, "默认行数", nudrow_2, 10, 20, 60) : Me.Label20 = Put(Of Label)(GroupBox3, "行", 145, 23, 30)
        Row(GroupBox3, lblRQ_2, "日期推后", nudRQ_2, 200, 20, 60) : Me.Label21 = Put(Of Label)(GroupBox3, "天", 335, 23, 30)
        Row(GroupBox3, lblMRXS_2, "小数位数", nudXS_2, 390, 20, 60) : Me.Label22 = Put(Of Label)(GroupBox3, "位", 525, 23, 30)
        Row(GroupBox3, lblSL_2, "默认数量", txtSL_2, 10, 55, 100) : Row(GroupBox3, lblHTHM_2, "合同号", txtHTH_2, 200, 55, 100)
        Row(GroupBox3, lblSHCH_2, "送货车号", txtSHCH_2, 390, 55, 100) : Row(GroupBox3, lblYWY_2, "业务员", txtYWY_2, 10, 90, 100)
        Row(GroupBox3, lblFKFS_2, "付款方式", txtFKFS_2, 200, 90, 100) : Row(GroupBox3, lblMRDW_2, "默认单位", txtDW_2, 390, 90, 100)
        nudrow_2.Value = 5 : nudXS_2.Value = 2
        Me.GroupBox4 = Put(Of GroupBox)(TabPage2, "其他", 5, 200, 575, 110)
        Me.chkCPBH_2 = Chk(GroupBox4, "显示产品编号", 0)
        Me.chkCPMC_2 = Chk(GroupBox4, "显示产品名称", 1)
        Me.chkKHBH_2 = Chk(GroupBox4, "显示客户编号", 2)
        Me.chkKHMC_2 = Chk(GroupBox4, "显示客户名称", 3)
        Me.chkDWJS_2 = Chk(GroupBox4, "按单位计算", 4)
        Me.chkYSJS_2 = Chk(GroupBox4, "按颜色计算", 5)
        Me.chkBZ4_2 = Chk(GroupBox4, "使用备注4", 6)
        Me.chkDY_2 = Chk(GroupBox4, "标记已打印", 7)
        Me.chkYDY_2 = Chk(GroupBox4, "只查已打印", 8)
        Me.chkYQH_2 = Chk(GroupBox4, "只查已签回", 9)
        Me.chkYSK_2 = Chk(GroupBox4, "只查已收款", 10)
        Me.GroupBox5 = Put(Of GroupBox)(TabPage3, "表头显示", 5, 5, 575, 50)
        Me.chkHTH_3 = Chk(GroupBox5, "合同号", 0)
        Me.chkCH_3 = Chk(GroupBox5, "送货车号", 1)
        Me.chkYWY_3 = Chk(GroupBox5, "业务员", 2)
        Me.chkFKFS_3 = Chk(GroupBox5, "付款方式", 3)
        Me.GroupBox6 = Put(Of GroupBox)(TabPage3, "明细显示列", 5, 60, 575, 230)
        Me.chkCPBH_3 = Chk(GroupBox6, "产品编码", 0)
        Me.chkGG_3 = Chk(GroupBox6, "规格", 1)
        Me.chkDW_3 = Chk(GroupBox6, "单位", 2)
        Me.chkSL_3 = Chk(GroupBox6, "数量", 3)
        Me.chkDJ_3 = Chk(GroupBox6, "单价", 4)
        Me.chkJE_3 = Chk(GroupBox6, "金额", 5)
        Me.chkBZ_3 = Chk(GroupBox6, "备注", 6)
        Me.chkZK_3 = Chk(GroupBox6, "折扣", 7)
        Me.chkCBJ_3 = Chk(GroupBox6, "成本价", 8)
        Me.chkDZBH_3 = Chk(GroupBox6, "对照编号", 9)
        Me.chkDZ_3 = Chk(GroupBox6, "单重", 10)
        Me.chkZL_3 = Chk(GroupBox6, "重量", 11)
        Me.chkYS_3 = Chk(GroupBox6, "颜色", 12)
        Me.chkSL2_3 = Chk(GroupBox6, "数量2", 13)
        Me.chkCPLB_3 = Chk(GroupBox6, "产品类别", 14)
        Me.chkBZ2_3 = Chk(GroupBox6, "备注2", 15)
        Me.chkBZ3_3 = Chk(GroupBox6, "备注3", 16)
        Me.chkBZ4_3 = Chk(GroupBox6, "备注4", 17)
        Me.chkBZ5_3 = Chk(GroupBox6, "备注5", 18)
        Me.chkBZ6_3 = Chk(GroupBox6, "备注6", 19)
        Me.chkBZ7_3 = Chk(GroupBox6, "备注7", 20)
        Me.chkCPGG_3 = Chk(GroupBox6, "产品规格", 21)
        Me.chkCPDZ_3 = Chk(GroupBox6, "产品单重", 22)
        Me.chkCPYS_3 = Chk(GroupBox6, "产品颜色", 23)
        Me.chkCPDW_3 = Chk(GroupBox6, "产品单位", 24)
        Me.chkCPCBJ_3 = Chk(GroupBox6, "产品成本价", 25)
        Me.chkQT1_3 = Chk(GroupBox6, "其他1", 26)
        Me.chkQT2_3 = Chk(GroupBox6, "其他2", 27)
        Me.chkQT3_3 = Chk(GroupBox6, "其他3", 28)
        Me.chkQT4_3 = Chk(GroupBox6, "其他4", 29)
        Me.GroupBox8 = Put(Of GroupBox)(TabPage4, "显示合计", 5, 5, 575, 50)
        Me.chkSLHJ_4 = Chk(GroupBox8, "数量合计", 0)
        Me.chkJEHJ_4 = Chk(GroupBox8, "金额合计", 1)
        Me.chkZLHJ_4 = Chk(GroupBox8, "重量合计", 2)
        Me.chkDZHJ_4 = Chk(GroupBox8, "单重合计", 3)
        Me.GroupBox7 = Put(Of GroupBox)(TabPage4, "沿用与记忆", 5, 60, 575, 100)
        Me.chkHTH_4 = Chk(GroupBox7, "沿用合同号", 0)
        Me.chkSHCH_4 = Chk(GroupBox7, "沿用送货车号", 1)
        Me.chkYWY_4 = Chk(GroupBox7, "沿用业务员", 2)
        Me.chkFKFS_4 = Chk(GroupBox7, "沿用付款方式", 3)
        Me.chkJYKH_4 = Chk(GroupBox7, "记忆客户", 4)
        Me.chkJYCP_4 = Chk(GroupBox7, "记忆产品", 5)
        Me.chkJYYWY_4 = Chk(GroupBox7, "记忆业务员", 6)
        Me.chkJYCH_4 = Chk(GroupBox7, "记忆车号", 7)
        Me.chkJYFK_4 = Chk(GroupBox7, "记忆付款方式", 8)
        Me.chkJYYS_4 = Chk(GroupBox7, "记忆颜色", 9)
        Me.chkJYBZ_4 = Chk(GroupBox7, "记忆备注", 10)
        For Each g In {GroupBox5, GroupBox6, GroupBox8}
            For Each c As CheckBox In g.Controls
                c.Checked = True
            Next
        Next
        Me.GroupBox10 = Put(Of GroupBox)(TabPage5, "打印机", 5, 5, 575, 80)
        Me.cboPrint = Put(Of ComboBox)(GroupBox10, "", 10, 20, 300)
        Me.chkZD_5 = Chk(GroupBox10, "保存后自动打印", 4) : Me.chkTC_5 = Chk(GroupBox10, "打印后关闭", 5)
        Me.GroupBox9 = Put(Of GroupBox)(TabPage5, "打印格式", 5, 90, 575, 120)
        Me.chkSHD_5 = Chk(GroupBox9, "送货单格式", 0)
        Me.chkDZD_5 = Chk(GroupBox9, "对账单格式", 1)
        Me.chkZDGS_5 = Chk(GroupBox9, "固定打印格式", 2)
        Me.chkDJJE_5 = Chk(GroupBox9, "打印单价和金额", 3)
        Me.cboSHD_5 = Put(Of ComboBox)(GroupBox9, "241-3", 10, 50, 125) : Me.cboDZD_5 = Put(Of ComboBox)(GroupBox9, "", 145, 50, 125)
        chkDJJE_5.Checked = True
        Me.GroupBox11 = Put(Of GroupBox)(TabPage6, "备注一", 5, 5, 575, 90)
        Me.Label24 = Put(Of Label)(GroupBox11, "打印在送货单底部的第一行备注", 10, 20, 300) : Me.txtBZ_6 = Put(Of TextBox)(GroupBox11, "", 10, 45, 550)
        Me.Label25 = Put(Of Label)(GroupBox11, "", 320, 20, 100)
        Me.GroupBox12 = Put(Of GroupBox)(TabPage6, "备注二", 5, 100, 575, 90)
        Me.Label26 = Put(Of Label)(GroupBox12, "打印在送货单底部的第二行备注", 10, 20, 300) : Me.txtBZ2_6 = Put(Of TextBox)(GroupBox12, "", 10, 45, 550)
        Me.Label27 = Put(Of Label)(GroupBox12, "", 320, 20, 100)
        Me.GroupBox13 = Put(Of GroupBox)(TabPage6, "联次", 5, 195, 575, 60)
        Me.Label28 = Put(Of Label)(GroupBox13, "颜色标识", 10, 25, 70) : Me.cboYSBS_6 = Put(Of ComboBox)(GroupBox13, "", 85, 22, 200)
        Me.Label29 = Put(Of Label)(GroupBox13, "白联存根 红联客户 黄联回单", 300, 25, 260)
        cboYSBS_6.Items.AddRange({"白/红/黄", "白/红/蓝"})
    End Sub
End Class
