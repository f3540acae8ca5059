''' <summary>
''' The program's one-time start-up: makes sure the database file and its tables exist and that
''' one administrator holds every right.
''' </summary>
Public Class ZalbeRa
    ''' <summary>The main menu's modules that rights are given for.</summary>
    Public Shared ReadOnly Modules() As String = {"送货管理", "统计查询", "基础资料", "系统管理"}
    ''' <summary>
    ''' This flag keeps Startup to one run per process; a second call returns at once.
    ''' </summary>
    Private Shared started As Boolean

    Public Shared Sub Startup()
        If started Then Return
        started = True
        Dim db As New Database
        ' CREATE TABLE IF NOT EXISTS leaves existing tables and their rows untouched. Running
        ' against an existing file therefore only adds missing tables, and columns added to a
        ' definition here never reach a table that already exists.
        For Each t In {"用户(编码 TEXT, 姓名 TEXT, 登录名 TEXT, 密码 TEXT)", "权限(用户编码 TEXT, 模块 TEXT)",
            "公司信息(全称 TEXT, 简称 TEXT, 英文名 TEXT, 地址 TEXT, 网址 TEXT, 电话 TEXT, 传真 TEXT, 邮箱 TEXT, 税号 TEXT, 开户行 TEXT, 账号 TEXT, 标志 BLOB)",
            "参数(名称 TEXT PRIMARY KEY, 值 TEXT)", "数据字典(类型 TEXT, 名称 TEXT)", "产品类别(编号 TEXT, 名称 TEXT)",
            "产品资料(编码 TEXT, 类别 TEXT, 条形码 TEXT, 名称 TEXT, 拼音 TEXT, 单位 TEXT, 规格 TEXT, 产地 TEXT, 售价 DOUBLE, 进价 DOUBLE, 颜色 TEXT, 单重 DOUBLE, 备注 TEXT, 状态 TEXT)",
            "客户资料(编号 TEXT, 名称 TEXT, 拼音 TEXT, 简称 TEXT, 地区 TEXT, 邮编 TEXT, 电话 TEXT, 地址 TEXT, 类型 TEXT, 传真 TEXT, 车号 TEXT, 付款方式 TEXT, 业务员 TEXT, 手机 TEXT, 联系人 TEXT, 停用 TEXT, 备注 TEXT, 英文名称 TEXT, 主营 TEXT, 银行账号 TEXT, 开户行 TEXT, 税号 TEXT, 邮箱 TEXT, 职务 TEXT)",
            "送货单(单号 TEXT, 日期 TEXT, 客户编号 TEXT, 客户名称 TEXT, 业务员 TEXT, 送货车号 TEXT, 合同号 TEXT, 付款方式 TEXT, 备注 TEXT, 制单人 TEXT, 制单日期 TEXT, 签回 TEXT DEFAULT '否', 作废 TEXT DEFAULT '否', 过账 TEXT DEFAULT '否')",
            "送货明细(单号 TEXT, 行号 INTEGER, 产品编码 TEXT, 产品名称 TEXT, 规格 TEXT, 单位 TEXT, 数量 DOUBLE, 单价 DOUBLE, 金额 DOUBLE, 备注 TEXT)"}
            db.Execute("CREATE TABLE IF NOT EXISTS " & t)
        Next
        ' The administrator is seeded only while 用户 is empty. It gets code 001 and one 权限 row for
        ' each entry of Modules.
        If CInt(db.GetValue("SELECT COUNT(*) FROM 用户")) = 0 Then
            db.Execute("INSERT INTO 用户 VALUES('001', '管理员', 'admin', 'admin')")
            For Each m In Modules
                db.Execute("INSERT INTO 权限 VALUES('001', @p0)", m)
            Next
        End If
    End Sub
End Class
