' Keeps one reusable tooltip form, replacing it once disposed, and gives its window a drop shadow.
' A timer raises its opacity in small steps, and a click on either label closes it.
Imports Telerik.WinControls.UI
Namespace ValmeRex
Public Class CustomToolTip

    'single instance of the form 

    Private Shared m_GlobalForm As CustomToolTip
    Public Shared Property GlobalForm() As CustomToolTip
        Get
            ' A disposed form cannot be shown again, so the getter builds a new one instead of
            ' returning it.
            If (m_GlobalForm Is Nothing OrElse m_GlobalForm.IsDisposed) Then
                m_GlobalForm = New CustomToolTip()
            End If
            Return m_GlobalForm
        End Get
        Set(ByVal value As CustomToolTip)
            m_GlobalForm = value
        End Set
    End Property


    'adds a drop shadow to the tooltip window

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Const CS_DROPSHADOW As Integer = &H20000
            Dim cp As CreateParams = MyBase.CreateParams
            ' The Or keeps the base form's class styles and adds the shadow bit.
            cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW
            Return cp
        End Get
    End Property

    Private Sub lblHeader_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblHeader.Click
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Each tick adds 0.01 until opacity reaches 0.95, then the ticks change nothing.
        If Opacity < 0.95 Then
            Opacity = Opacity + 0.01
        End If
    End Sub

    Private Sub RadLabel1_Click(sender As Object, e As EventArgs) Handles RadLabel1.Click
        Me.Close()
    End Sub

End Class
End Namespace
