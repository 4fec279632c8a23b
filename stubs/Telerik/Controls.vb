' Stands in for Telerik UI for WinForms: the simple Rad controls, each over the nearest WinForms control,
' with the element tree root, ISupportInitialize and the few members the program sets beyond WinForms.
Imports System.ComponentModel
Imports Telerik.WinControls.Enumerations

Namespace Telerik.WinControls.UI

    Public Class RadForm
        Inherits Form
        Implements ISupportInitialize
        Public ReadOnly Property RootElement As New RootRadElement()
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadLabel
        Inherits Label
        Implements ISupportInitialize
        Public Sub New()
            AutoSize = True
        End Sub
        Public ReadOnly Property RootElement As New RootRadElement()
        Public Property TextAlignment As ContentAlignment
            Get
                Return TextAlign
            End Get
            Set(value As ContentAlignment)
                TextAlign = value
            End Set
        End Property
        ''' <summary>
        ''' TextWrap is only kept and changes nothing shown, while in Telerik it decides whether the
        ''' label wraps its text onto more lines.
        ''' </summary>
        Public Property TextWrap As Boolean = True
        ''' <summary>A text in the html-like markup ("&lt;html&gt;VOUCHER NO: &lt;b&gt;...") is shown without its tags.</summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                ' Telerik draws the formatting this markup asks for, such as bold text; this stub
                ' shows only the plain text that is left once the tags are removed.
                If value IsNot Nothing AndAlso value.StartsWith("<html>", StringComparison.OrdinalIgnoreCase) Then value = System.Text.RegularExpressions.Regex.Replace(value, "<[^>]*>", "")
                MyBase.Text = value
            End Set
        End Property
        Public Property BorderVisible As Boolean
            Get
                Return BorderStyle <> BorderStyle.None
            End Get
            Set(value As Boolean)
                BorderStyle = If(value, BorderStyle.FixedSingle, BorderStyle.None)
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadButton
        Inherits Button
        Implements ISupportInitialize
        Public ReadOnly Property RootElement As New RootRadElement()
        Public ReadOnly Property ButtonElement As RadButtonElement
        Public Sub New()
            ButtonElement = New RadButtonElement(Me)
            RootElement.Children.Add(ButtonElement)
        End Sub
        Public Function GetChildAt(index As Integer) As RadElement
            Return RootElement.GetChildAt(index)
        End Function
        Public Property TextAlignment As ContentAlignment
            Get
                Return TextAlign
            End Get
            Set(value As ContentAlignment)
                TextAlign = value
            End Set
        End Property
        Public Property ImageAlignment As ContentAlignment
            Get
                Return ImageAlign
            End Get
            Set(value As ContentAlignment)
                ImageAlign = value
            End Set
        End Property
        Public Property TextWrap As Boolean
        Public Property AllowShowFocusCues As Boolean
        ''' <summary>
        ''' ThemeName is only kept and no theme is applied, unlike Telerik, where it chooses the
        ''' theme the button is drawn with.
        ''' </summary>
        Public Property ThemeName As String
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            ButtonText.Draw(Me, e)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadTextBox
        Inherits TextBox
        Implements ISupportInitialize
        Public ReadOnly Property RootElement As New RootRadElement()
        Public Sub New()
            RootElement.Children.Add(New RadTextBoxElement(Me))
        End Sub
        Public Function GetChildAt(index As Integer) As RadElement
            Return RootElement.GetChildAt(index)
        End Function
        ''' <summary>
        ''' Focusable is only kept, so the box still takes focus as a WinForms TextBox does; in
        ''' Telerik, False keeps focus away from it.
        ''' </summary>
        Public Property Focusable As Boolean = True

        ''' <summary>Raised before the text changes (typing or code), with the old text still in place and the new one in NewValue.</summary>
        Public Event TextChanging(sender As Object, e As TextChangingEventArgs)

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                If value <> MyBase.Text Then
                    Dim e As New TextChangingEventArgs(value)
                    RaiseEvent TextChanging(Me, e)
                    If e.Cancel Then Return
                End If
                MyBase.Text = value
            End Set
        End Property

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse [ReadOnly] Then Return
            ' The text as the key leaves it: the selection replaced by the character, or Backspace's deletion.
            Dim newText As String = MyBase.Text.Remove(SelectionStart, SelectionLength)
            If e.KeyChar = ControlChars.Back Then
                If SelectionLength = 0 AndAlso SelectionStart > 0 Then newText = newText.Remove(SelectionStart - 1, 1)
            ElseIf Not Char.IsControl(e.KeyChar) Then
                newText = newText.Insert(SelectionStart, e.KeyChar)
            Else
                newText = MyBase.Text
            End If
            Dim args As New TextChangingEventArgs(newText)
            RaiseEvent TextChanging(Me, args)
            If args.Cancel Then e.Handled = True
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>What RadCheckBox and RadRadioButton share: the toggle state (Off = 0, On = 1).</summary>
    Public Interface RadToggleButton
        Property ToggleState As ToggleState
    End Interface

    Public Class StateChangedEventArgs
        Inherits EventArgs
    End Class

    Public Class RadCheckBox
        Inherits CheckBox
        Implements ISupportInitialize, RadToggleButton
        Public ReadOnly Property RootElement As New RootRadElement()
        Public Sub New()
            RootElement.Children.Add(New RadCheckBoxElement(Me))
        End Sub
        Public Function GetChildAt(index As Integer) As RadElement
            Return RootElement.GetChildAt(index)
        End Function
        Public Property TextWrap As Boolean

        Public Event ToggleStateChanged(sender As Object, args As StateChangedEventArgs)

        Public Property ToggleState As ToggleState Implements RadToggleButton.ToggleState
            Get
                Return CType(CheckState, ToggleState)
            End Get
            Set(value As ToggleState)
                CheckState = CType(value, CheckState)
            End Set
        End Property

        ''' <summary>Checked sets the toggle state, so a box ticked from code raises ToggleStateChanged too (Mono's
        ''' CheckBox.Checked raises no CheckStateChanged).</summary>
        Public Shadows Property Checked As Boolean
            Get
                Return MyBase.Checked
            End Get
            Set(value As Boolean)
                ToggleState = If(value, ToggleState.On, ToggleState.Off)
            End Set
        End Property

        Protected Overrides Sub OnCheckStateChanged(e As EventArgs)
            MyBase.OnCheckStateChanged(e)
            RaiseEvent ToggleStateChanged(Me, New StateChangedEventArgs())
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadRadioButton
        Inherits RadioButton
        Implements ISupportInitialize, RadToggleButton
        Public ReadOnly Property RootElement As New RootRadElement()

        Public Event ToggleStateChanged(sender As Object, args As StateChangedEventArgs)

        Public Property IsChecked As Boolean
            Get
                Return Checked
            End Get
            Set(value As Boolean)
                Checked = value
            End Set
        End Property

        Public Property ToggleState As ToggleState Implements RadToggleButton.ToggleState
            Get
                Return If(Checked, ToggleState.On, ToggleState.Off)
            End Get
            Set(value As ToggleState)
                Checked = (value = ToggleState.On)
            End Set
        End Property

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            MyBase.OnCheckedChanged(e)
            RaiseEvent ToggleStateChanged(Me, New StateChangedEventArgs())
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadGroupBox
        Inherits GroupBox
        Implements ISupportInitialize
        Public ReadOnly Property RootElement As New RootRadElement()
        Public Property HeaderText As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property
        ''' <summary>
        ''' The header margin and the header and footer image settings are only kept and no image is
        ''' drawn, unlike Telerik's group box, which shows them.
        ''' </summary>
        Public Property HeaderMargin As Padding
        Public Property HeaderImageIndex As Integer = -1
        Public Property HeaderImageKey As String
        Public Property FooterImageIndex As Integer = -1
        Public Property FooterImageKey As String
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadPanel
        Inherits Panel
        Implements ISupportInitialize
        Public ReadOnly Property RootElement As New RootRadElement()
        Public Property AutoScrollToCurrentControl As Boolean = True
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A panel whose content sits in an inner scrolling panel.</summary>
    Public Class RadScrollablePanel
        Inherits Panel
        Implements ISupportInitialize
        Public ReadOnly Property PanelContainer As New Panel() With {.Dock = DockStyle.Fill, .AutoScroll = True}
        Public Sub New()
            Controls.Add(PanelContainer)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A line across the middle of the control.</summary>
    Public Class RadSeparator
        Inherits Control
        Implements ISupportInitialize
        Public ReadOnly Property RootElement As New RootRadElement()
        Public Sub New()
            RootElement.Children.Add(New SeparatorElement())
        End Sub
        Public Function GetChildAt(index As Integer) As RadElement
            Return RootElement.GetChildAt(index)
        End Function
        ''' <summary>
        ''' ShadowOffset is only kept and a single line is drawn with no shadow, whereas Telerik's
        ''' separator also draws a shadow line at this offset.
        ''' </summary>
        Public Property ShadowOffset As Point
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim line = CType(GetChildAt(0).GetChildAt(0), Primitives.LinePrimitive)
            If line.SeparatorOrientation = SepOrientation.Vertical Then
                e.Graphics.DrawLine(SystemPens.ControlDark, Width \ 2, 0, Width \ 2, Height)
            Else
                e.Graphics.DrawLine(SystemPens.ControlDark, 0, Height \ 2, Width, Height \ 2)
            End If
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadDateTimePicker
        Inherits DateTimePicker
        Implements ISupportInitialize
        Public ReadOnly Property RootElement As New RootRadElement()
        Public Property NullDate As Date

        ''' <summary>The value; Nothing leaves the shown date as it is.</summary>
        Public Property NullableValue As Date?
            Get
                Return Value
            End Get
            Set(value As Date?)
                ' In Telerik, Nothing clears the shown date to its null text and the getter then
                ' returns Nothing; here the last date stays shown, and the getter always returns a
                ' date.
                If value.HasValue Then Me.Value = value.Value
            End Set
        End Property

        ''' <summary>Clamped to the range WinForms can show.</summary>
        Public Shadows Property MinDate As Date
            Get
                Return MyBase.MinDate
            End Get
            Set(value As Date)
                If value < MinimumDateTime Then value = MinimumDateTime
                MyBase.MinDate = value
            End Set
        End Property

        Public Shadows Property MaxDate As Date
            Get
                Return MyBase.MaxDate
            End Get
            Set(value As Date)
                If value > MaximumDateTime Then value = MaximumDateTime
                MyBase.MaxDate = value
            End Set
        End Property

        ''' <summary>Clamped like MinDate/MaxDate: a designer's Date(0) shows the earliest date.</summary>
        Public Shadows Property Value As Date
            Get
                Return MyBase.Value
            End Get
            Set(value As Date)
                If value < MyBase.MinDate Then value = MyBase.MinDate
                If value > MyBase.MaxDate Then value = MyBase.MaxDate
                MyBase.Value = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>An item of a drop-down list: its shown text.</summary>
    Public Class RadListDataItem
        Public Sub New(text As String)
            Me.Text = text
        End Sub
        Public ReadOnly Property Text As String
    End Class

    Public Class RadDropDownList
        Inherits ComboBox
        Implements ISupportInitialize
        Public ReadOnly Property RootElement As New RootRadElement()
        Public Property DropDownAnimationEnabled As Boolean
        Public Property ShowImageInEditorArea As Boolean

        ''' <summary>
        ''' These arguments carry no Position, unlike Telerik's PositionChangedEventArgs, so the new
        ''' index can only be read from SelectedIndex.
        ''' </summary>
        Public Shadows Event SelectedIndexChanged(sender As Object, e As Data.PositionChangedEventArgs)

        ''' <summary>A pick-only list draws its items itself, so that with no item selected it shows its text.</summary>
        Public Shadows Property DropDownStyle As RadDropDownStyle
            Get
                Return If(MyBase.DropDownStyle = ComboBoxStyle.DropDownList, RadDropDownStyle.DropDownList, RadDropDownStyle.DropDown)
            End Get
            Set(value As RadDropDownStyle)
                MyBase.DropDownStyle = If(value = RadDropDownStyle.DropDownList, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
                DrawMode = If(value = RadDropDownStyle.DropDownList, DrawMode.OwnerDrawFixed, DrawMode.Normal)
            End Set
        End Property

        ''' <summary>A text that names no item (a placeholder such as "SELECT .....") is shown as it is with no
        ''' item selected (SelectedIndex -1, without a SelectedIndexChanged), in both styles, so that picking any
        ''' item selects it.</summary>
        Public Overrides Property Text As String
            Get
                If SelectedIndex < 0 AndAlso MyBase.DropDownStyle = ComboBoxStyle.DropDownList Then Return If(_text, "")
                Return MyBase.Text
            End Get
            Set(value As String)
                If FindStringExact(value) < 0 Then
                    _text = value
                    _settingText = True
                    SelectedIndex = -1
                    _settingText = False
                    Invalidate()
                End If
                MyBase.Text = value
            End Set
        End Property
        Private _text As String
        Private _settingText As Boolean

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            TextRenderer.DrawText(e.Graphics, If(e.Index < 0, Text, GetItemText(Items(e.Index))), e.Font, e.Bounds, e.ForeColor, TextFormatFlags.VerticalCenter)
            e.DrawFocusRectangle()
            MyBase.OnDrawItem(e)
        End Sub

        ''' <summary>The selected item, or Nothing when none is selected.</summary>
        Public Shadows ReadOnly Property SelectedItem As RadListDataItem
            Get
                If SelectedIndex < 0 Then Return Nothing
                ' Each read builds a new item that holds only the shown text, so two reads never
                ' give the same object and no other data of the item comes along; Telerik returns
                ' the item itself from Items.
                Return New RadListDataItem(GetItemText(MyBase.SelectedItem))
            End Get
        End Property

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If Not _settingText Then RaiseEvent SelectedIndexChanged(Me, New Data.PositionChangedEventArgs())
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' A Telerik button shows its text however low it is; Mono's Button draws none in a button lower
    ''' than its font's height + 9 (the alignment dialog's 20-pixel buttons), so the text is drawn here.
    ''' </summary>
    Friend Module ButtonText
        Sub Draw(btn As ButtonBase, e As PaintEventArgs)
            If btn.ClientSize.Height < btn.Font.Height + 9 Then TextRenderer.DrawText(e.Graphics, btn.Text, btn.Font, btn.ClientRectangle, If(btn.Enabled, btn.ForeColor, SystemColors.GrayText), TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
        End Sub
    End Module

    ''' <summary>A menu entry of a RadDropDownButton.</summary>
    Public Class RadMenuItem
        Inherits RadButtonItem
        Public Property ImageIndex As Integer = -1
        Public Property [Class] As String
        Public Property RightToLeft As Boolean
        Public Event Click As EventHandler
        Friend Sub PerformClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>A button that opens a menu of its items.</summary>
    Public Class RadDropDownButton
        Inherits Button
        Implements ISupportInitialize
        Public ReadOnly Property RootElement As New RootRadElement()
        Public ReadOnly Property Items As New List(Of RadItem)

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            Dim menu As New ContextMenuStrip()
            For Each item In Items.OfType(Of RadMenuItem)()
                If item.Visibility = ElementVisibility.Visible Then
                    menu.Items.Add(item.Text, item.Image, Sub() item.PerformClick())
                End If
            Next
            menu.Show(Me, New Point(0, Height))
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            ButtonText.Draw(Me, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace Telerik.WinControls.UI.Data
    Public Class PositionChangedEventArgs
        Inherits EventArgs
    End Class
End Namespace
