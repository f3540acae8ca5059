<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>A fresh database for each test, the admin logged in, and answers for the dialogs a job opens.</summary>
Public MustInherit Class Harness
    Private Shared template As String
    Protected db As New Database
    ''' <summary>Titles of the dialogs answered so far in this test.</summary>
    Protected Dialogs As New List(Of String)

    Protected Sub New()
        If template Is Nothing Then
            Database.FileName = IO.Path.Combine(IO.Path.GetTempPath(), "shd-test.db")
            IO.File.Delete(Database.FileName)
            ZalbeRa.Startup()
            template = Database.FileName & ".template"
            IO.File.Copy(Database.FileName, template, True)
        End If
        IO.File.Copy(template, Database.FileName, True)
        FrmLogin.strUserID = "001" : FrmLogin.strUserName = "管理员"
    End Sub

    ''' <summary>Runs job; each modal dialog it opens is handed to answer (or closed with result).</summary>
    Protected Sub Answer(ByVal job As Action, Optional ByVal result As DialogResult = DialogResult.OK, Optional ByVal answer As Action(Of Form) = Nothing)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f In Application.OpenForms.Cast(Of Form)().Reverse()
                                   If f.Modal AndAlso f.Visible AndAlso Not f.Disposing Then
                                       Dialogs.Add(f.Text & "|" & f.GetType().Name)
                                       If answer IsNot Nothing Then
                                           answer(f)
                                       ElseIf result = DialogResult.OK AndAlso f.AcceptButton IsNot Nothing Then
                                           f.AcceptButton.PerformClick()
                                       Else
                                           f.DialogResult = result
                                       End If
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            job()
        Finally
            t.Stop()
        End Try
    End Sub

    ''' <summary>Shows the form so that its Load runs and its grids bind.</summary>
    Protected Function Open(Of T As {Form, New})() As T
        Dim f As New T
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Protected Function Scalar(ByVal sql As String, ByVal ParamArray args() As Object) As String
        Return db.GetValue(sql, args).ToString()
    End Function
End Class

''' <summary>Two customers, three products in two categories, two salespeople and four notes, SH004 void.</summary>
Public MustInherit Class WithNotes
    Inherits Harness

    Protected Sub New()
        For Each stmt In {"INSERT INTO 客户资料(编号, 名称) VALUES('K01', '甲'), ('K02', '乙')",
                         "INSERT INTO 产品类别 VALUES('01', '五金'), ('02', '电器')",
                         "INSERT INTO 产品资料(编码, 类别, 名称, 规格, 单位, 售价) VALUES('P1', '五金', '螺丝', 'M6', '盒', 10), ('P2', '五金', '螺母', 'M6', '盒', 5), ('P3', '电器', '灯泡', '5W', '只', 2.5)",
                         "INSERT INTO 送货单(单号, 日期, 客户编号, 客户名称, 业务员, 送货车号, 作废) VALUES('SH001', '2026-01-10', 'K01', '甲', '张', 'A1', '否'), ('SH002', '2026-02-05', 'K02', '乙', '李', 'A2', '否'), ('SH003', '2026-02-06', 'K01', '甲', '张', 'A1', '否'), ('SH004', '2026-02-07', 'K02', '乙', '李', 'A2', '是')",
                         "INSERT INTO 送货明细(单号, 行号, 产品编码, 产品名称, 数量, 单价, 金额) VALUES('SH001', 1, 'P1', '螺丝', 2, 10, 20), ('SH001', 2, 'P2', '螺母', 1, 5.5, 5.5), ('SH002', 1, 'P3', '灯泡', 4, 2.5, 10), ('SH003', 1, 'P1', '螺丝', 1, 10, 10), ('SH004', 1, 'P2', '螺母', 100, 5, 500)"}
            db.Execute(stmt)
        Next
    End Sub

    ''' <summary>The value in column of the grid's row whose first cell is key.</summary>
    Protected Function Cell(ByVal dgv As DataGridView, ByVal key As String, ByVal column As String) As Double
        Dim dt = DirectCast(dgv.DataSource, DataTable)
        Return CDbl(dt.Select().First(Function(r) r(0).ToString() = key)(column))
    End Function
End Class
