Option Explicit On
Option Strict On
Partial Public Class FrmFind
    Private Database As Database
    Private mdv As DataView
    ''' <summary>
    ''' Shared, so callers can read these after the form closes; values persist between openings.
    ''' </summary>
    Public Shared strFind As String
    Public Shared strDate As String
    Public Shared blnOK As Boolean
    ''' <summary>The values of strFind's parameters @p0, @p1, ...</summary>
    Public Shared objArgs As Object() = {}
    Private cond As Text.StringBuilder
    Private args As List(Of Object)

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Must be reset, or a Shared earlier True would survive cancelling.
        blnOK = False
        Me.Close()
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' The load handler must tolerate Nothing for sender and e.
        FrmFind_Load(Nothing, Nothing)
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        cond = New Text.StringBuilder : args = New List(Of Object)
        Add("d.单号>=", txtDH1.Text) : Add("d.单号<=", txtDH2.Text)
        Add("d.客户编号=", cboKHBH.Text) : Add("d.客户名称=", cboKHMC.Text)
        Add("m.产品编码=", txtCPBH.Text) : Add("m.产品名称=", cboCPMC.Text)
        Add("m.规格=", txtGG.Text) : Add("d.合同号=", txtHTHM.Text)
        Add("d.业务员=", cboYWY.Text) : Add("d.送货车号=", cboSHCH.Text) : Add("d.制单人=", txtZD.Text)
        ' Cleared on every OK, because it is Shared and the caption from an earlier date search
        ' would otherwise remain.
        strDate = ""
        ' Index 1 turns the date range on; index 0 leaves dates out of the condition. Dates go in
        ' as "yyyy-MM-dd" strings.
        If cboSH.SelectedIndex = 1 Then
            Add("d.日期>=", dtpSH1.Value.ToString("yyyy-MM-dd")) : Add("d.日期<=", dtpSH2.Value.ToString("yyyy-MM-dd"))
            strDate = "(" & dtpSH1.Value.ToString("yyyy-MM-dd") & " 至 " & dtpSH2.Value.ToString("yyyy-MM-dd") & ")"
        End If
        If cboZD.SelectedIndex = 1 Then
            Add("d.制单日期>=", dtpZD1.Value.ToString("yyyy-MM-dd")) : Add("d.制单日期<=", dtpZD2.Value.ToString("yyyy-MM-dd"))
        End If
        ' The status combo picks a fixed suffix. Math.Max turns -1 (nothing selected) into 0,
        ' which adds nothing.
        cond.Append({"", " AND d.签回='是'", " AND d.签回<>'是'", " AND d.过账='是'", " AND d.过账<>'是'"}(Math.Max(cboZT.SelectedIndex, 0)))
        ' strFind is empty or starts with " AND ", so callers can append it after an existing
        ' WHERE test.
        strFind = cond.ToString() : objArgs = args.ToArray() : blnOK = True
        Me.Close()
    End Sub

    ''' <summary>Adds "AND test@pN" with value to the condition when value is filled.</summary>
    Private Sub Add(ByVal test As String, ByVal value As String)
        ' Blank or whitespace-only values add no test. The index comes from args.Count before the
        ' value is added, so @pN always matches its position in objArgs.
        If value.Trim() = "" Then Return
        cond.Append(" AND " & test & "@p" & args.Count)
        args.Add(value.Trim())
    End Sub

    Private Sub FrmFind_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Database = New Database
        ' With this reset, closing the form any way other than OK leaves blnOK False.
        blnOK = False
        Fill(cboKHBH, "SELECT 编号 FROM 客户资料 ORDER BY 编号") : Fill(cboKHMC, "SELECT 名称 FROM 客户资料 ORDER BY 编号")
        Fill(cboCPMC, "SELECT 名称 FROM 产品资料 ORDER BY 编码") : Fill(cboYWY, "SELECT 名称 FROM 数据字典 WHERE 类型='业务员'")
        Fill(cboSHCH, "SELECT 名称 FROM 数据字典 WHERE 类型='车号'")
        For Each c In {txtDH1, txtDH2, txtCPBH, txtGG, txtHTHM, txtZD}
            c.Clear()
        Next
        cboSH.SelectedIndex = 0 : cboZD.SelectedIndex = 0 : cboZT.SelectedIndex = 0
    End Sub

    Private Sub Fill(ByVal cbo As ComboBox, ByVal sql As String)
        FillItems(cbo.Items, sql)
        ' Cleared after filling so no list value is preselected, since btnOk would treat it as a
        ' filter.
        cbo.Text = ""
    End Sub
End Class
