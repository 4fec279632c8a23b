' Checks that text is 3 to 16 letters, digits, spaces or underscores, and enforces this when a
' non-empty TextBox is left.
Imports System.Drawing.Drawing2D
Imports System.Text.RegularExpressions
Namespace ValmeRex
Public Class AlphaNumeric
    Public Function IsValidText(ByVal text As String) As Boolean
        ' The anchors make the whole string match, so "ab" fails on length and "abc!" fails on its
        ' last character.
        Dim regex1 As String = "^[a-zA-Z 0-9_]{3,16}$"
        Dim m As Match = Regex.Match(text, regex1)

        If m.Success Then
            Return True
        Else
            Return False
        End If
    End Function
    Private Sub TextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox.Leave
        If TextBox.Text <> "" Then
            If IsValidText(TextBox.Text) = False Then
                MessageBox.Show("Invalid Character.")
                TextBox.Focus()
            End If
        End If
    End Sub
End Class
End Namespace
