Option Explicit On
Option Strict On
Imports System.Drawing.Imaging
Imports System.Data.OleDb
Partial Public Class FrmGSSZ
    Private Database As Database
    Private mdv As DataView
    Private _str送货单位 As String

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private ReadOnly Property Fields As Control()
        Get
            Return {txtCC, txtJC, txtEngName, txtAddress, txtHttp, txtTel, txtFax, txtEmail, txtSH, txtBank, txtZH}
        End Get
    End Property

    Private Sub FrmGSSZ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Database = New Database
        Dim dt = Database.GetTable("SELECT * FROM 公司信息")
        ' If the table is empty, the controls stay blank.
        If dt.Rows.Count = 0 Then Return
        ShowRow(dt.Rows(0), Fields)
        ' The logo is stored as image bytes. DBNull means no logo.
        If Not IsDBNull(dt.Rows(0)("标志")) Then PictureBox1.Image = Image.FromStream(New IO.MemoryStream(DirectCast(dt.Rows(0)("标志"), Byte())))
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then PictureBox1.Image = Image.FromFile(OpenFileDialog1.FileName)
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Without an image, the logo column is written as DBNull.
        Dim logo As Object = DBNull.Value
        If PictureBox1.Image IsNot Nothing Then
            Dim ms As New IO.MemoryStream
            ' The image is re-encoded as PNG, whatever format the file was opened in.
            PictureBox1.Image.Save(ms, ImageFormat.Png)
            logo = ms.ToArray()
        End If
        Dim vals As New List(Of Object)(Texts(Fields))
        vals.Add(logo)
        ' Deleting before inserting keeps the table at a single row.
        Database.Execute("DELETE FROM 公司信息")
        Database.Execute("INSERT INTO 公司信息 VALUES(@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11)", vals.ToArray())
        ' The main form's status label is updated only when this form is hosted in FrmMain.
        If TypeOf MdiParent Is FrmMain Then DirectCast(MdiParent, FrmMain).tslUnit.Text = txtCC.Text
        MsgBox("公司信息已保存", MsgBoxStyle.Information)
    End Sub
End Class
