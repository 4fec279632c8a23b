Namespace ValmeRex
''' <summary>
''' A text box that takes only digits, a decimal point and backspace (cheque numbers, amounts,
''' sizes). The forms read and set the text through TextBox and handle KeyPress and KeyUp on the
''' control itself, so the box's keys are raised again as the control's own.
''' </summary>
Public Class NumericControl

    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox.KeyPress
        Me.OnKeyPress(e)
        ' Blocks every key except 0-9, "." and backspace.
        If Not (Char.IsDigit(e.KeyChar) Or e.KeyChar = "." Or e.KeyChar = ControlChars.Back) Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox.KeyUp
        Me.OnKeyUp(e)
    End Sub
End Class
End Namespace
