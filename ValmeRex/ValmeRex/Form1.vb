Imports System.Drawing.Text
Namespace ValmeRex
''' <summary>
''' Test Font (Help menu): shows a sample cheque text in any installed font and size, to choose
''' the fonts of a cheque layout.
''' </summary>
Public Class Form1
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ddlFont.Items.Clear()
        For Each family As FontFamily In New InstalledFontCollection().Families
            ddlFont.Items.Add(family.Name)
        Next
        ddlFont.Text = txtSample.Font.Name
    End Sub

    Private Sub ddlFont_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ddlFont.SelectedIndexChanged, numSize.ValueChanged
        Try
            txtSample.Font = New Font(ddlFont.Text, CSng(numSize.Value))
        Catch ex As Exception

        End Try
    End Sub
End Class
End Namespace
