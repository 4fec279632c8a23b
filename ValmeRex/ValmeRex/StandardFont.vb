Namespace ValmeRex
Public Class StandardFont
    Protected Shared fontName As String = "Tahoma"
    Protected Shared fontSize As Integer = 9
    Protected Shared fontStyle As FontStyle = FontStyle.Regular
    ''' <summary>
    ''' Built once on first use of the class, so later changes to the three fields above leave it
    ''' unchanged.
    ''' </summary>
    Protected Shared FS As New Font(fontName, fontSize, fontStyle)
    Public Sub setFont()
        For Each f As Form In Application.OpenForms
            f.Font = FS
            ' Only direct children are visited; controls inside containers are not reached here.
            For Each ctl In f.Controls
                ctl.Font = FS 
                'ForeColor Only works with radlabel and label, since the type of radLabel or Label doesn't need to be defined.
                If TypeOf ctl Is Telerik.WinControls.UI.RadLabel Or TypeOf ctl Is Label Then
                    ctl.ForeColor = Color.Gray
                End If
            Next
            f.Invalidate()
        Next

    End Sub
End Class


End Namespace
