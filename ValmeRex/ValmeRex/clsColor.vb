Imports System.Drawing
Imports System.Drawing.Drawing2D

Namespace ValmeRex
''' <summary>
''' The menu and toolbar palette clsMenuRender paints with, and the rounded outline it draws
''' around a selected item.
''' </summary>
Public Class clsColor
    Public Shared clrHorBG_GrayBlue As Color = Color.FromArgb(227, 239, 255)
    Public Shared clrHorBG_White As Color = Color.White
    Public Shared clrImageMarginWhite As Color = Color.White
    Public Shared clrImageMarginBlue As Color = Color.FromArgb(233, 238, 238)
    Public Shared clrImageMarginLine As Color = Color.FromArgb(197, 197, 197)
    Public Shared clrSubmenuBG As Color = Color.FromArgb(250, 250, 250)
    Public Shared clrMenuBorder As Color = Color.FromArgb(151, 151, 151)
    Public Shared clrCheckBG As Color = Color.FromArgb(252, 241, 194)
    Public Shared clrToolstripBtn_Border As Color = Color.FromArgb(219, 206, 153)
    Public Shared clrSelectedBG_White As Color = Color.FromArgb(255, 252, 242)
    Public Shared clrSelectedBG_Header_Blue As Color = Color.FromArgb(255, 232, 166)
    Public Shared clrSelectedBG_Blue As Color = Color.FromArgb(255, 226, 145)
    Public Shared clrSelectedBG_Border As Color = Color.FromArgb(229, 195, 101)
    Public Shared clrSelectedBG_Drop_Blue As Color = Color.FromArgb(209, 224, 245)
    Public Shared clrSelectedBG_Drop_Border As Color = Color.FromArgb(138, 168, 209)

    ''' <summary>
    ''' Outlines the rectangle (x, y, width, height) with corners of the given radius in a 1 px pen
    ''' of the given colour.
    ''' </summary>
    Public Shared Sub DrawRoundedRectangle(ByVal g As Graphics, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal radius As Integer, ByVal color As Color)
        Dim oldMode As SmoothingMode = g.SmoothingMode
        Try
            Using path As GraphicsPath = DrawingHelper.RoundedRect(New RectangleF(x, y, width, height), radius)
                Using pn As New Pen(color)
                    g.SmoothingMode = SmoothingMode.AntiAlias
                    g.DrawPath(pn, path)
                End Using
            End Using
        Catch ex As Exception

        Finally
            g.SmoothingMode = oldMode
        End Try
    End Sub
End Class
End Namespace
