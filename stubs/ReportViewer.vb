' Stand-in for Microsoft's ReportViewer control, a report renderer that cannot be had here. It
' keeps the parameters and data sources it is given and, on RefreshReport, shows them as text.
Namespace Global.Microsoft.Reporting.WinForms
    Public Class ReportViewer
        Inherits TextBox
        Public ReadOnly Property LocalReport As New LocalReport
        Public Sub New()
            Multiline = True : Me.ReadOnly = True : ScrollBars = ScrollBars.Both
        End Sub
        Public Sub RefreshReport()
            Dim sb As New Text.StringBuilder
            For Each p In LocalReport.Parameters
                sb.AppendLine(p.Name & ": " & p.Value)
            Next
            For Each ds In LocalReport.DataSources
                For Each r As DataRow In DirectCast(ds.Value, DataTable).Rows
                    sb.AppendLine(String.Join("  ", r.ItemArray))
                Next
            Next
            Text = sb.ToString()
        End Sub
    End Class

    Public Class LocalReport
        ''' <summary>
        ''' ReportPath is stored but never read here, so no report definition shapes the output,
        ''' unlike the real LocalReport.
        ''' </summary>
        Public Property ReportPath As String
        Public ReadOnly Property DataSources As New List(Of ReportDataSource)
        Public ReadOnly Parameters As New List(Of ReportParameter)
        Public Sub SetParameters(ByVal ps As IEnumerable(Of ReportParameter))
            Parameters.AddRange(ps)
        End Sub
    End Class

    Public Class ReportDataSource
        Public Name As String, Value As Object
        Public Sub New(ByVal name As String, ByVal value As Object)
            Me.Name = name : Me.Value = value
        End Sub
    End Class

    Public Class ReportParameter
        Public Name As String, Value As String
        Public Sub New(ByVal name As String, ByVal value As String)
            Me.Name = name : Me.Value = value
        End Sub
    End Class
End Namespace
