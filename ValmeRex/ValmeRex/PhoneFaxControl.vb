Namespace ValmeRex
''' <summary>
''' A text box for phone and fax numbers: digits, space, "+", "-", "(", ")" and backspace.
''' </summary>
Public Class PhoneFaxControl

    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox.KeyPress
        If Not (Char.IsDigit(e.KeyChar) Or " +-()".Contains(e.KeyChar) Or e.KeyChar = ControlChars.Back) Then
            e.Handled = True
        End If
    End Sub
End Class
End Namespace
