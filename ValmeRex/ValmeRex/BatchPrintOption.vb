' A dialog that records how a batch print should run: every item, a numbered from-to range, or per
' cheque, plus whether the user confirmed. The radio handlers store a lowercase keyword in
' PrintOpiton and enable the two number boxes only for the range option. Leave handlers validate
' the boxes and copy accepted numbers into intFrom and intTo. OK and Close set FlagOK and close
' the form, so the public fields hold the result afterwards.
Namespace ValmeRex
Public Class BatchPrintOption
    ''' <summary>
    ''' Set to True only by btnOK; btnClose resets it to False.
    ''' </summary>
    Public FlagOK As Boolean = False
    Public PrintOpiton As String = ""
    Public intFrom As Integer = 0
    Public intTo As Integer = 0
    Public endno As Integer

    Private Sub rdoSequence_ToggleStateChanged(ByVal sender As Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles rdoSequence.ToggleStateChanged
        Try
            ' ToggleStateChanged also fires when the button is unchecked, so this test lets only
            ' the newly checked option act.
            If Me.rdoSequence.IsChecked = True Then
                Me.UCFrom.Enabled = True
                Me.UCTO.Enabled = True
                PrintOpiton = "sequence"
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub rdoAll_ToggleStateChanged(ByVal sender As Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles rdoAll.ToggleStateChanged
        Try
            If Me.rdoAll.IsChecked = True Then
                ' The boxes are disabled, but intFrom and intTo keep any values accepted earlier.
                Me.UCTO.Enabled = False
                Me.UCFrom.Enabled = False
                PrintOpiton = "all"
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            ' The range is not checked again here; intFrom and intTo hold the last values accepted
            ' on Leave, or 0 if none were.
            FlagOK = True
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub UCFrom_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UCFrom.Leave
        Try
            ' Non-numeric text makes CDbl throw; the Catch shows the message and
            ' intFrom keeps its old value.
            If (UCFrom.TextBox.Text = "" OrElse CDbl(UCFrom.TextBox.Text) = 0) Then
                MessageBox.Show("Please enter valid start number!", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                UCFrom.Focus()
            Else
                ' The string is implicitly converted to Integer, so "12" stores 12.
                intFrom = UCFrom.TextBox.Text
            End If
        Catch ex As Exception
            MessageBox.Show("Please enter valid start number!", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            UCFrom.Focus()
        End Try
    End Sub

    Private Sub UCTO_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UCTO.Leave
        Try
            ' Or evaluates every conversion, so empty or non-numeric text in either box throws,
            ' the Catch shows the message and intTo keeps its old value. Equal ends are accepted: from 5
            ' to 5 passes.
            If (CInt(UCFrom.TextBox.Text) > CInt(UCTO.TextBox.Text) Or CDbl(UCTO.TextBox.Text) = 0) Then
                MessageBox.Show("Please enter valid end number!", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                UCTO.Focus()
            Else
                ' Reached only when the end is non-zero and not below the start: from 3 to 7
                ' stores 7, while from 7 to 3 shows the message.
                intTo = UCTO.TextBox.Text
            End If
        Catch ex As Exception
            MessageBox.Show("Please enter valid end number!", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            UCTO.Focus()
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        FlagOK = False
        Me.Close()
    End Sub

    Private Sub rdoPerCheque_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoPerCheque.Click
        ' The number boxes' enabled state is left as the previous option set it.
        PrintOpiton = "cheque"
    End Sub

    Private Sub rdoPerCheque_ToggleStateChanged(ByVal sender As System.Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles rdoPerCheque.ToggleStateChanged
        If Me.rdoPerCheque.IsChecked = True Then
            PrintOpiton = "cheque"
        End If
    End Sub
End Class
End Namespace
