Namespace ValmeRex
''' <summary>
''' The "Print Last Cheque" tab of the main window: shows frmLastChqPrinting (the reprint of the
''' company's latest cheque) inside the tab page instead of as a dialog.
''' </summary>
Public Class frmLastChequePrinting
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents LastChq As frmLastChqPrinting

    Private Sub frmLastChequePrinting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            LastChq = New frmLastChqPrinting
            LastChq.TopLevel = False
            LastChq.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
            LastChq.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Controls.Add(LastChq)
            LastChq.Show()
        Catch ex As Exception
        End Try
    End Sub
End Class
End Namespace
