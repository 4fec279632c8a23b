' Stands in for Telerik UI for WinForms: the element tree (elements, primitives, shapes, themes, enums)
' that the designers set values on. Elements that mirror a control pass Text, ForeColor and the image
' settings on to it; everything else is only kept, as WinForms cannot show it.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace Telerik.WinControls

    Public Enum ElementVisibility
        Visible = 0
        Hidden = 1
        Collapsed = 2
    End Enum

    Public Enum RadDropDownStyle
        DropDown = 0
        DropDownList = 1
    End Enum

    Public Enum GradientStyles
        Solid = 0
        Linear = 1
    End Enum

    Public Enum RadFitToSizeMode
        FitToParentBounds = 0
        FitToParentContent = 1
        FitToParentPadding = 2
    End Enum

    Public Enum SepOrientation
        Horizontal = 0
        Vertical = 1
    End Enum

    ''' <summary>A node of the element tree; a control's elements hang under its RootElement.</summary>
    Public Class RadElement
        Friend Host As Control
        Private ReadOnly _children As New List(Of RadElement)

        Public ReadOnly Property Children As List(Of RadElement)
            Get
                Return _children
            End Get
        End Property

        Public Function GetChildAt(index As Integer) As RadElement
            Return _children(index)
        End Function

        ''' <summary>
        ''' These settings are only kept and nothing here lays out or draws from them, whereas in
        ''' Telerik they rotate, flip, hide or stretch the element.
        ''' </summary>
        Public Property Name As String
        Public Property Margin As Padding
        Public Property Padding As Padding
        Public Property Alignment As ContentAlignment
        Public Property AngleTransform As Single
        Public Property FlipText As Boolean
        Public Property AccessibleDescription As String
        Public Property AccessibleName As String
        Public Property TextOrientation As Orientation
        Public Property Visibility As ElementVisibility
        Public Property StretchHorizontally As Boolean
        Public Property StretchVertically As Boolean
        Public Property KeyTip As String
        Public Property ToolTipText As String
    End Class

    Public Class VisualElement
        Inherits RadElement
        Private _foreColor As Color
        Private _backColor As Color

        Public Property ForeColor As Color
            Get
                Return If(Host IsNot Nothing, Host.ForeColor, _foreColor)
            End Get
            Set(value As Color)
                _foreColor = value
                If Host IsNot Nothing Then Host.ForeColor = value
            End Set
        End Property

        ''' <summary>
        ''' BackColor stays on the element and is not passed on to the host control as ForeColor is;
        ''' in Telerik it colours the element's fill.
        ''' </summary>
        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value
            End Set
        End Property

        Public Property SmoothingMode As SmoothingMode
        Public Property Shape As ElementShape
    End Class

    Public Class RadItem
        Inherits VisualElement
        Private _text As String

        Public Property Text As String
            Get
                Return If(Host IsNot Nothing, Host.Text, _text)
            End Get
            Set(value As String)
                _text = value
                If Host IsNot Nothing AndAlso value IsNot Nothing Then Host.Text = value
            End Set
        End Property
    End Class

    ''' <summary>The root of a control's element tree; it keeps what is set on it.</summary>
    Public Class RootRadElement
        Inherits RadItem
        ''' <summary>
        ''' This is only kept, and the control's region is not cut to the shape as Telerik does when
        ''' it is True.
        ''' </summary>
        Public Property ApplyShapeToControl As Boolean
    End Class

    Public Class ElementShape
        Inherits Component
    End Class

    Public Class RoundRectShape
        Inherits ElementShape
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
    End Class

    Public Class EllipseShape
        Inherits ElementShape
    End Class

    Public Class RadThemeManager
        Inherits Component
    End Class

    ''' <summary>Arguments of RadTextBox.TextChanging, raised before the text changes.</summary>
    Public Class TextChangingEventArgs
        Inherits CancelEventArgs
        ''' <summary>
        ''' Telerik's arguments also carry OldValue; here only the new text is given, and the old
        ''' text is still in the box's Text while the event runs.
        ''' </summary>
        Public ReadOnly Property NewValue As String
        Public Sub New(newValue As String)
            Me.NewValue = newValue
        End Sub
    End Class

End Namespace

Namespace Telerik.WinControls.Enumerations
    Public Enum ToggleState
        Off = 0
        [On] = 1
        Indeterminate = 2
    End Enum
End Namespace

Namespace Telerik.WinControls.Primitives
    Public Class BasePrimitive
        Inherits VisualElement
    End Class

    Public Class BorderPrimitive
        Inherits BasePrimitive
        ''' <summary>
        ''' The border widths and colours are only kept and no border is drawn from them, unlike
        ''' Telerik's border primitive.
        ''' </summary>
        Public Property Width As Single
        Public Property LeftWidth As Single
        Public Property TopWidth As Single
        Public Property RightWidth As Single
        Public Property BottomWidth As Single
        Public Property LeftColor As Color
        Public Property TopColor As Color
        Public Property RightColor As Color
        Public Property BottomColor As Color
    End Class

    Public Class FillPrimitive
        Inherits BasePrimitive
        Public Property FitToSizeMode As RadFitToSizeMode
    End Class

    Public Class LinePrimitive
        Inherits FillPrimitive
        Public Property SeparatorOrientation As SepOrientation
        Public Property SweepAngle As Integer
    End Class
End Namespace

Namespace Telerik.WinControls.Themes
    ''' <summary>
    ''' These theme components load nothing, so no theme ever applies, unlike Telerik, where
    ''' creating one makes its theme available to the controls.
    ''' </summary>
    Public Class BreezeTheme
        Inherits Component
    End Class
    Public Class Office2010BlueTheme
        Inherits Component
    End Class
    Public Class Office2010BlackTheme
        Inherits Component
    End Class
    Public Class Windows7Theme
        Inherits Component
    End Class
    Public Class AquaTheme
        Inherits Component
    End Class
End Namespace

Namespace Telerik.WinControls.UI
    Public Class LightVisualElement
        Inherits VisualElement
        Public Property TextAlignment As ContentAlignment
    End Class

    Public Class RadButtonItem
        Inherits RadItem
        Private _image As Image
        Private _relation As TextImageRelation
        Private _imageAlignment As ContentAlignment
        Private _textAlignment As ContentAlignment

        Private ReadOnly Property HostButton As ButtonBase
            Get
                Return TryCast(Host, ButtonBase)
            End Get
        End Property

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                If HostButton IsNot Nothing Then HostButton.Image = value
            End Set
        End Property

        Public Property ImageKey As String

        Public Property TextImageRelation As TextImageRelation
            Get
                Return _relation
            End Get
            Set(value As TextImageRelation)
                _relation = value
                If HostButton IsNot Nothing Then HostButton.TextImageRelation = value
            End Set
        End Property

        Public Property ImageAlignment As ContentAlignment
            Get
                Return _imageAlignment
            End Get
            Set(value As ContentAlignment)
                _imageAlignment = value
                If HostButton IsNot Nothing AndAlso value <> 0 Then HostButton.ImageAlign = value
            End Set
        End Property

        Public Property TextAlignment As ContentAlignment
            Get
                Return _textAlignment
            End Get
            Set(value As ContentAlignment)
                _textAlignment = value
                If HostButton IsNot Nothing AndAlso value <> 0 Then HostButton.TextAlign = value
            End Set
        End Property
    End Class

    ''' <summary>The element of a button: fill, text/image and border (child 2) below it.</summary>
    Public Class RadButtonElement
        Inherits RadButtonItem
        Friend Sub New(host As Control)
            Me.Host = host
            Children.Add(New Primitives.FillPrimitive())
            Children.Add(New LightVisualElement())
            Children.Add(New Primitives.BorderPrimitive())
        End Sub
    End Class

    Public Class RadToggleButtonElement
        Inherits RadButtonElement
        Friend Sub New(host As Control)
            MyBase.New(host)
        End Sub
        Public Property ToggleState As Enumerations.ToggleState
            Get
                Return CType(Host, RadToggleButton).ToggleState
            End Get
            Set(value As Enumerations.ToggleState)
                CType(Host, RadToggleButton).ToggleState = value
            End Set
        End Property
    End Class

    Public Class RadCheckBoxElement
        Inherits RadToggleButtonElement
        Friend Sub New(host As Control)
            MyBase.New(host)
        End Sub
    End Class

    Public Class RadTextBoxElement
        Inherits RadItem
        Friend Sub New(host As Control)
            Me.Host = host
        End Sub
    End Class

    Public Class SeparatorElement
        Inherits LightVisualElement
        Friend Sub New()
            Children.Add(New Primitives.LinePrimitive())
        End Sub
        Public Property ShadowOffset As Point
    End Class
End Namespace
