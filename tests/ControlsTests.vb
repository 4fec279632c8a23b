Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

Public Class ControlsTests
    ''' <summary>Types each key into the control's box as the box would: a key left unhandled goes in.</summary>
    Private Shared Function TypeKeys(ctl As UserControl, keys As String) As String
        Dim box As TextBox = CType(ctl.Controls("TextBox"), TextBox)
        Dim onKeyPress As MethodInfo = GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic)
        For Each c As Char In keys
            Dim e As New KeyPressEventArgs(c)
            onKeyPress.Invoke(box, New Object() {e})
            If Not e.Handled Then box.AppendText(c)
        Next
        Return box.Text
    End Function

    <Fact>
    Public Sub NumericControlRefusesALetterAndKeepsANumber()
        Assert.Equal("12.5", TypeKeys(New ValmeRex.NumericControl(), "12a.5"))
    End Sub

    <Fact>
    Public Sub NumericControlRaisesTheBoxKeysAsItsOwn()
        Dim ctl As New ValmeRex.NumericControl()
        Dim seen As String = ""
        AddHandler ctl.KeyPress, Sub(s, e) seen &= e.KeyChar
        TypeKeys(ctl, "7" & Chr(13))
        Assert.Equal("7" & Chr(13), seen)
    End Sub

    <Fact>
    Public Sub PhoneFaxControlKeepsPhoneSignsAndRefusesLetters()
        Assert.Equal("+65 (1) 2-3", TypeKeys(New ValmeRex.PhoneFaxControl(), "+65 (1) 2-3x"))
    End Sub
End Class
