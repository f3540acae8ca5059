''' <summary>
''' What the forms share: compact layout for InitializeComponent, filling fields and combos,
''' printing a grid, exporting it to Excel and the statistics query.
''' </summary>
Public Module FormKit

    Public Function Put(Of T As {Control, New})(ByVal parent As Control, ByVal text As String, ByVal x As Integer, ByVal y As Integer, Optional ByVal w As Integer = 0, Optional ByVal h As Integer = 0) As T
        Dim c As New T With {.Text = text, .Location = New Point(x, y)}
        If w > 0 Then c.Width = w
        If h > 0 Then c.Height = h
        parent.Controls.Add(c)
        c.BringToFront()
        Return c
    End Function

    Public Function Docked(Of T As {Control, New})(ByVal parent As Control, ByVal dock As DockStyle, Optional ByVal text As String = "", Optional ByVal size As Integer = 0) As T
        Dim c As New T With {.Text = text, .Dock = dock}
        If size > 0 Then c.Size = New Size(size, size)
        parent.Controls.Add(c)
        c.BringToFront()
        Return c
    End Function

    ''' <summary>A label at (x, y) and its field to the right of it.</summary>
    Public Sub Row(Of T As {Control, New})(ByVal parent As Control, ByRef lbl As Label, ByVal text As String, ByRef field As T, ByVal x As Integer, ByVal y As Integer, Optional ByVal w As Integer = 120)
        lbl = Put(Of Label)(parent, text, x, y + 3, 70)
        field = Put(Of T)(parent, "", x + 72, y, w)
    End Sub

    ''' <summary>Gives each control that one of the form's fields holds that field's name, as the designer would.</summary>
    Public Sub NameControls(ByVal f As Form)
        For Each p In f.GetType().GetProperties(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.DeclaredOnly)
            If GetType(Control).IsAssignableFrom(p.PropertyType) Then DirectCast(p.GetValue(f, Nothing), Control).Name = p.Name
        Next
    End Sub

    ''' <summary>An item added to a tool strip, menu or status bar, or to a menu item's drop-down.</summary>
    Public Function Item(Of T As {ToolStripItem, New})(ByVal owner As Object, Optional ByVal text As String = "") As T
        Dim i As New T With {.Text = text}
        If TypeOf owner Is ToolStrip Then DirectCast(owner, ToolStrip).Items.Add(i) Else DirectCast(owner, ToolStripDropDownItem).DropDownItems.Add(i)
        Return i
    End Function

    Public Function Grid(ByVal parent As Control, Optional ByVal dock As DockStyle = DockStyle.Fill) As DataGridView
        Dim g = Docked(Of DataGridView)(parent, dock)
        g.ReadOnly = True : g.AllowUserToAddRows = False : g.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Return g
    End Function

    ''' <summary>The toolbar and grid that every statistics form has.</summary>
    Public Sub StatLayout(ByVal f As Form, ByVal title As String, ByRef tools As ToolStrip, ByRef find As ToolStripButton, ByRef sep6 As ToolStripSeparator, ByRef print As ToolStripButton, ByRef excel As ToolStripButton, ByRef sep9 As ToolStripSeparator, ByRef quit As ToolStripButton, ByRef dgv As DataGridView, ByRef dlg As SaveFileDialog)
        f.Text = title : f.Size = New Size(760, 480)
        tools = Docked(Of ToolStrip)(f, DockStyle.Top)
        find = Item(Of ToolStripButton)(tools, "查询") : sep6 = Item(Of ToolStripSeparator)(tools)
        print = Item(Of ToolStripButton)(tools, "打印") : excel = Item(Of ToolStripButton)(tools, "导出Excel")
        sep9 = Item(Of ToolStripSeparator)(tools) : quit = Item(Of ToolStripButton)(tools, "退出")
        dgv = Grid(f) : dlg = New SaveFileDialog
    End Sub

    ''' <summary>The texts of the controls, as values for a statement.</summary>
    Public Function Texts(ByVal ParamArray ctrls() As Control) As Object()
        Return Array.ConvertAll(ctrls, Function(c) CObj(c.Text))
    End Function

    ''' <summary>Shows the row's first columns (a DataRow or DataRowView; Nothing clears) in the controls.</summary>
    Public Sub ShowRow(ByVal row As Object, ByVal ParamArray ctrls() As Control)
        For i As Integer = 0 To ctrls.Length - 1
            ctrls(i).Text = If(row Is Nothing, "", row(i).ToString())
        Next
    End Sub

    ''' <summary>Fills a combo's items with the first column of the query's rows.</summary>
    Public Sub FillItems(ByVal items As ComboBox.ObjectCollection, ByVal sql As String, ByVal ParamArray args() As Object)
        items.Clear()
        For Each r As DataRow In New Database().GetTable(sql, args).Rows
            items.Add(r(0).ToString())
        Next
    End Sub

    ''' <summary>Fills the combos with the data dictionary's entries of their types.</summary>
    Public Sub FillDict(ByVal types() As String, ByVal ParamArray cbos() As ComboBox)
        For i As Integer = 0 To cbos.Length - 1
            FillItems(cbos(i).Items, "SELECT 名称 FROM 数据字典 WHERE 类型=@p0 ORDER BY 名称", types(i))
        Next
    End Sub

    ''' <summary>True, after a message, when a row of the table other than oldKey's already holds value as its keyColumn.</summary>
    Public Function Taken(ByVal table As String, ByVal keyColumn As String, ByVal value As String, ByVal oldKey As String) As Boolean
        Taken = value <> oldKey AndAlso CInt(New Database().GetValue("SELECT COUNT(*) FROM " & table & " WHERE " & keyColumn & "=@p0", value)) > 0
        If Taken Then MsgBox(keyColumn & " " & value & " 已存在", MsgBoxStyle.Exclamation)
    End Function

    ''' <summary>The company's name from 公司信息, empty until it is set.</summary>
    Public Function UnitName() As String
        Return CStr(New Database().GetValue("SELECT 全称 FROM 公司信息") & "")
    End Function

    ''' <summary>Shows the table's rows in a print preview, a page at a time, its columns spread over the page's width.</summary>
    Public Sub PrintGrid(ByVal dt As DataTable, ByVal title As String)
        Dim doc As New Printing.PrintDocument, rowNo As Integer = -1
        Dim fnt = SystemFonts.DefaultFont
        doc.DefaultPageSettings.Margins = New Printing.Margins(40, 40, 60, 60)
        AddHandler doc.BeginPrint, Sub() rowNo = -1
        AddHandler doc.PrintPage,
            Sub(s As Object, e As Printing.PrintPageEventArgs)
                Dim y As Single = e.MarginBounds.Top, w As Single = e.MarginBounds.Width / dt.Columns.Count
                e.Graphics.DrawString(title, New Font(fnt.FontFamily, 14), Brushes.Black, e.MarginBounds.Left, y) : y += 30
                Do While rowNo < dt.Rows.Count AndAlso y < e.MarginBounds.Bottom
                    For c As Integer = 0 To dt.Columns.Count - 1
                        Dim v = If(rowNo < 0, dt.Columns(c).ColumnName, dt.Rows(rowNo)(c))
                        e.Graphics.DrawString(v.ToString(), fnt, Brushes.Black, New RectangleF(e.MarginBounds.Left + c * w, y, w, fnt.Height))
                    Next
                    rowNo += 1 : y += 20
                Loop
                e.HasMorePages = rowNo < dt.Rows.Count
            End Sub
        Using dlg As New PrintPreviewDialog With {.Document = doc, .Width = 800, .Height = 600}
            dlg.ShowDialog()
        End Using
    End Sub

    ''' <summary>Writes the grid's header and rows to an Excel file chosen in dlg.</summary>
    Public Sub ExportGrid(ByVal dgv As DataGridView, ByVal dlg As SaveFileDialog)
        dlg.Filter = "Excel 文件|*.xls"
        If dlg.ShowDialog() <> DialogResult.OK Then Return
        Dim xl As Object = CreateObject("Excel.Application")
        Dim wb As Object = xl.Workbooks.Add()
        Dim ws As Object = wb.Worksheets(1)
        For c As Integer = 0 To dgv.Columns.Count - 1
            ws.Cells(1, c + 1).Value = dgv.Columns(c).HeaderText
            For r As Integer = 0 To dgv.Rows.Count - 1
                ws.Cells(r + 2, c + 1).Value = dgv(c, r).Value
            Next
        Next
        wb.SaveAs(dlg.FileName)
        xl.Quit()
        MsgBox("已导出到 " & dlg.FileName, MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Fills dgv with the delivery lines (d 送货单, m 送货明细, p 产品资料) that are not void,
    ''' grouped as asked, with a total row. With ask it first takes the condition from FrmFind
    ''' (False when that is cancelled); from then on the form keeps to that condition, in its Tag with its title.
    ''' </summary>
    Public Function ShowStat(ByVal f As Form, ByVal dgv As DataGridView, ByVal fields As String, ByVal group As String, ByVal ask As Boolean) As Boolean
        If ask Then
            Call New FrmFind().ShowDialog()
            If Not FrmFind.blnOK Then Return False
            f.Tag = {f.Text.Split(" "c)(0), FrmFind.strFind, FrmFind.objArgs}
            f.Text = f.Tag(0) & " " & FrmFind.strDate
        End If
        Dim cond As String = "", args() As Object = {}
        If f.Tag IsNot Nothing Then cond = f.Tag(1) : args = f.Tag(2)
        Dim dt = New Database().GetTable("SELECT " & fields & " FROM 送货单 d JOIN 送货明细 m ON m.单号=d.单号 LEFT JOIN 产品资料 p ON p.编码=m.产品编码 WHERE d.作废<>'是'" & cond & group, args)
        Dim total = dt.NewRow()
        total(0) = "合计"
        For Each c As DataColumn In dt.Columns
            If c.ColumnName <> "单价" AndAlso (c.DataType Is GetType(Double) OrElse c.DataType Is GetType(Long)) Then total(c) = dt.Compute("SUM([" & c.ColumnName & "])", "")
        Next
        dt.Rows.Add(total)
        dgv.DataSource = dt
        Return True
    End Function
End Module
