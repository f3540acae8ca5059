<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public NotInheritable Class FrmAbout
    Inherits System.Windows.Forms.Form

    Friend WithEvents TableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents LabelProductName As System.Windows.Forms.Label
    Friend WithEvents LabelVersion As System.Windows.Forms.Label
    Friend WithEvents LabelCompanyName As System.Windows.Forms.Label
    Friend WithEvents TextBoxDescription As System.Windows.Forms.TextBox
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents LabelCopyright As System.Windows.Forms.Label

    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.Text = "关于" : Me.ClientSize = New Size(420, 260) : Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.TableLayoutPanel = Docked(Of TableLayoutPanel)(Me, DockStyle.Fill)
        Me.LogoPictureBox = New PictureBox With {.Dock = DockStyle.Fill}
        Me.LabelProductName = New Label With {.Dock = DockStyle.Fill} : Me.LabelVersion = New Label With {.Dock = DockStyle.Fill}
        Me.LabelCopyright = New Label With {.Dock = DockStyle.Fill} : Me.LabelCompanyName = New Label With {.Dock = DockStyle.Fill}
        Me.TextBoxDescription = New TextBox With {.Dock = DockStyle.Fill, .Multiline = True, .ReadOnly = True}
        Me.OKButton = New Button With {.Text = "确定", .Anchor = AnchorStyles.Right}
        TableLayoutPanel.ColumnCount = 2 : TableLayoutPanel.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 33)) : TableLayoutPanel.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 67))
        TableLayoutPanel.Controls.Add(LogoPictureBox, 0, 0) : TableLayoutPanel.SetRowSpan(LogoPictureBox, 6)
        For Each c As Control In {LabelProductName, LabelVersion, LabelCopyright, LabelCompanyName, TextBoxDescription, OKButton}
            TableLayoutPanel.Controls.Add(c, 1, TableLayoutPanel.Controls.Count - 1)
        Next
        Me.AcceptButton = OKButton
    End Sub
End Class
