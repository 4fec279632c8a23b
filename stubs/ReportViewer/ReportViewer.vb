' Stand-in for Microsoft.Reporting.WinForms.ReportViewer: shows the local report plainly, its
' title and parameters in a label over a grid of the data set's fields and rows.
Imports System.Windows.Forms

Namespace Microsoft.Reporting.WinForms

    Public Class ReportViewer
        Inherits UserControl

        Private ReadOnly m_report As New LocalReport
        Private ReadOnly m_header As New Label With {.Dock = DockStyle.Top, .AutoSize = True}
        Private ReadOnly m_grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False}

        Public Sub New()
            Controls.Add(m_grid)
            Controls.Add(m_header)
        End Sub

        Public Property ProcessingMode As ProcessingMode

        Public ReadOnly Property LocalReport As LocalReport
            Get
                Return m_report
            End Get
        End Property

        ''' <summary>Reads the report's data and parameters into the label and the grid.</summary>
        Public Sub RefreshReport()
            Dim fields As List(Of String) = m_report.Fields()
            Dim data As DataTable = m_report.Data()
            m_header.Text = m_report.Title() & String.Concat(m_report.Parameters.Select(Function(p) Environment.NewLine & p.Name & ": " & p.Value))
            m_grid.Columns.Clear()
            For Each f As String In fields
                m_grid.Columns.Add(f, f)
            Next
            For Each r As DataRow In data.Rows
                m_grid.Rows.Add(fields.Select(Function(f) CObj(If(data.Columns.Contains(f), PageLayout.Text(r(f)), ""))).ToArray())
            Next
        End Sub
    End Class
End Namespace
