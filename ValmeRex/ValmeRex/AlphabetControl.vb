' Blocks every keystroke in the TextBox except ASCII letters, the space and Backspace.
Imports System.Drawing.Drawing2D
Namespace ValmeRex
Public Class AlphabetControl
 
    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox.KeyPress
        If Asc(e.KeyChar) < 65 Or (Asc(e.KeyChar) > 90 And Asc(e.KeyChar) < 97) Or Asc(e.KeyChar) > 122 Then
            If Asc(e.KeyChar) <> 32 Then
                e.Handled = True
            End If
        End If
        ' Backspace has code 8, so the range test above blocks it, and this lets it through again.
        If e.KeyChar = ControlChars.Back Then
            e.Handled = False
        End If
    End Sub
End Class

End Namespace
