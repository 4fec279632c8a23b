' Paints WinForms menus and tool strips by overriding ToolStripRenderer hooks. Most overrides let
' the base renderer draw first, then paint gradients, borders, check boxes and separators on top,
' using colours and the rounded-rectangle helper from clsColor. Item and strip text is forced to
' black when the renderer initialises them, and again whenever a selected or open menu item
' background is painted. Every brush and pen created in a paint call is disposed before that call
' returns. The class keeps no fields, so each paint depends only on its event arguments.
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Namespace ValmeRex
Public Class clsMenuRender
    Inherits ToolStripRenderer
    Protected Overrides Sub InitializeItem(ByVal item As ToolStripItem)
        MyBase.InitializeItem(item)
        ' Applied per item as the renderer initialises it, so item text starts black whatever the
        ' strip's own colours are.
        item.ForeColor = Color.Black
    End Sub


    Protected Overrides Sub Initialize(ByVal toolStrip As ToolStrip)
        MyBase.Initialize(toolStrip)
        toolStrip.ForeColor = Color.Black
    End Sub

    Protected Overrides Sub OnRenderToolStripBackground(ByVal e As System.Windows.Forms.ToolStripRenderEventArgs)
        MyBase.OnRenderToolStripBackground(e)
        ' The gradient covers e.AffectedBounds, so it replaces whatever the base renderer painted
        ' there.
        Dim bGradient As New System.Drawing.Drawing2D.LinearGradientBrush(e.AffectedBounds, clsColor.clrHorBG_GrayBlue, clsColor.clrHorBG_White, Drawing2D.LinearGradientMode.Horizontal)
        e.Graphics.FillRectangle(bGradient, e.AffectedBounds)
        bGradient.Dispose()
    End Sub

    Protected Overrides Sub OnRenderImageMargin(ByVal e As System.Windows.Forms.ToolStripRenderEventArgs)
        MyBase.OnRenderImageMargin(e)
        Dim bImgMargin As New System.Drawing.Drawing2D.LinearGradientBrush(e.AffectedBounds, clsColor.clrImageMarginWhite, clsColor.clrImageMarginBlue, Drawing2D.LinearGradientMode.Horizontal)
        Dim bLine As New SolidBrush(clsColor.clrImageMarginLine)
        ' The one-pixel divider sits just past the margin's width. For example, a 24-pixel margin
        ' puts the dark line at x 24 and the white highlight at x 25, both starting 2 pixels down.
        Dim rLine As New Rectangle(e.AffectedBounds.Width, 2, 1, e.AffectedBounds.Height)
        Dim rWhite As New Rectangle(e.AffectedBounds.Width + 1, 2, 1, e.AffectedBounds.Height)
        Dim bWhite As New SolidBrush(Color.White)
        Dim bSubmenuBG As New SolidBrush(clsColor.clrSubmenuBG)
        ' The whole strip is filled first, so the margin gradient, divider and border drawn next
        ' land on top of the submenu background.
        Dim rBorderBG As New Rectangle(0, 0, e.ToolStrip.Width, e.ToolStrip.Height)
        Dim pnBG As New System.Drawing.Pen(clsColor.clrMenuBorder)
        ' DrawRectangle strokes one pixel past the width and height, so W-1 and H-2 starting at y
        ' 1 keep the border inside the strip.
        Dim rSubMenuBorder As New Rectangle(0, 1, e.ToolStrip.Width - 1, e.ToolStrip.Height - 2)

        e.Graphics.FillRectangle(bSubmenuBG, rBorderBG)
        e.Graphics.FillRectangle(bImgMargin, e.AffectedBounds)
        e.Graphics.FillRectangle(bLine, rLine)
        e.Graphics.FillRectangle(bWhite, rWhite)
        e.Graphics.DrawRectangle(pnBG, rSubMenuBorder)
        bImgMargin.Dispose() : bLine.Dispose() : bWhite.Dispose() : bSubmenuBG.Dispose() : pnBG.Dispose()
    End Sub

    Protected Overrides Sub OnRenderItemCheck(ByVal e As System.Windows.Forms.ToolStripItemImageRenderEventArgs)
        MyBase.OnRenderItemCheck(e)
        ' Both branches draw the same 20x20 box with an 18x18 inner fill and the image at (5,3).
        ' Only the outer border colour changes with selection.
        If e.Item.Selected = True Then
            Dim rBG As New Rectangle(3, 1, 20, 20)
            Dim rBG_ As New Rectangle(4, 2, 18, 18)

            Dim bBorder = New SolidBrush(clsColor.clrToolstripBtn_Border)
            Dim bBG As New SolidBrush(clsColor.clrCheckBG)
            e.Graphics.FillRectangle(bBorder, rBG)
            e.Graphics.FillRectangle(bBG, rBG_)
            e.Graphics.DrawImage(e.Image, New Point(5, 3))
            bBorder.Dispose() : bBG.Dispose()

        Else
            Dim rBG As New Rectangle(3, 1, 20, 20)
            Dim rBG_ As New Rectangle(4, 2, 18, 18)

            Dim bBorder = New SolidBrush(clsColor.clrSelectedBG_Drop_Border)
            Dim bBG As New SolidBrush(clsColor.clrCheckBG)
            e.Graphics.FillRectangle(bBorder, rBG)
            e.Graphics.FillRectangle(bBG, rBG_)
            e.Graphics.DrawImage(e.Image, New Point(5, 3))
            bBorder.Dispose() : bBG.Dispose()

        End If
    End Sub


    Protected Overrides Sub OnRenderSeparator(ByVal e As System.Windows.Forms.ToolStripSeparatorRenderEventArgs)
        MyBase.OnRenderSeparator(e)
        Dim bBorder = New SolidBrush(clsColor.clrImageMarginLine)
        Dim rBorder As New Rectangle(32, 3, e.Item.Width - 32, 1)
        Dim rBG As New Rectangle(32, 4, e.Item.Width - 32, 1)

        Dim bwhite As New SolidBrush(Color.White)


        e.Graphics.FillRectangle(bBorder, rBorder)
        e.Graphics.FillRectangle(bwhite, rBG)
        bBorder.Dispose() : bwhite.Dispose()
    End Sub

    Protected Overrides Sub OnRenderArrow(ByVal e As System.Windows.Forms.ToolStripArrowRenderEventArgs)
        ' Must be set before calling the base, which draws the arrow in e.ArrowColor.
        e.ArrowColor = Color.Black
        MyBase.OnRenderArrow(e)
    End Sub

    Protected Overrides Sub OnRenderMenuItemBackground(ByVal e As System.Windows.Forms.ToolStripItemRenderEventArgs)
        MyBase.OnRenderMenuItemBackground(e)
        ' Disabled items get only the base background. For enabled items, the style depends on
        ' whether the item is top-level or on a drop-down, and whether it is selected.
        If e.Item.Enabled Then
            If e.Item.IsOnDropDown = False AndAlso e.Item.Selected = True Then
                ' Top-level selection uses a vertical gradient inset 3 pixels horizontally and 2
                ' vertically. It is outlined in the border colour, then by a white rounded
                ' rectangle one pixel further out on every side.
                Dim rGradient As New Rectangle(3, 2, e.Item.Width - 6, e.Item.Height - 4)
                Dim bGradient As New Drawing2D.LinearGradientBrush(rGradient, clsColor.clrSelectedBG_White, clsColor.clrSelectedBG_Header_Blue, Drawing2D.LinearGradientMode.Vertical)
                Dim bBorder As New SolidBrush(clsColor.clrToolstripBtn_Border)
                e.Graphics.FillRectangle(bGradient, rGradient)
                bGradient.Dispose() : bBorder.Dispose()
                clsColor.DrawRoundedRectangle(e.Graphics, rGradient.Left - 1, rGradient.Top - 1, rGradient.Width, rGradient.Height + 1, 4, clsColor.clrToolstripBtn_Border)
                clsColor.DrawRoundedRectangle(e.Graphics, rGradient.Left - 2, rGradient.Top - 2, rGradient.Width + 2, rGradient.Height + 3, 4, Color.White)

                ' Re-applied on each paint so selected text stays black.
                e.Item.ForeColor = Color.Black
                
            ElseIf e.Item.IsOnDropDown = True AndAlso e.Item.Selected = True Then
                ' Drop-down selection starts at x 4 rather than 3. It uses a different gradient
                ' end colour and a single rounded border with corner value 6 and no white ring.
                Dim rGradient As New Rectangle(4, 2, e.Item.Width - 6, e.Item.Height - 4)
                Dim bGradient As New Drawing2D.LinearGradientBrush(rGradient, clsColor.clrSelectedBG_White, clsColor.clrSelectedBG_Blue, Drawing2D.LinearGradientMode.Vertical)
                Dim bBorder As New SolidBrush(clsColor.clrSelectedBG_Border)
                e.Graphics.FillRectangle(bGradient, rGradient)
                bGradient.Dispose() : bBorder.Dispose()
                clsColor.DrawRoundedRectangle(e.Graphics, rGradient.Left - 1, rGradient.Top - 1, rGradient.Width, rGradient.Height + 1, 6, clsColor.clrSelectedBG_Border)
                e.Item.ForeColor = Color.Black
                
            End If


            ' This check runs after the selection branches. For a top-level item whose drop-down
            ' is showing, the open-menu gradient and borders are painted over any selection style
            ' drawn above.
            If DirectCast(e.Item, ToolStripMenuItem).DropDown.Visible AndAlso e.Item.IsOnDropDown = False Then
                Dim rGradient As New Rectangle(3, 2, e.Item.Width - 6, e.Item.Height - 4)
                Dim bGradient As New Drawing2D.LinearGradientBrush(rGradient, Color.White, clsColor.clrSelectedBG_Drop_Blue, Drawing2D.LinearGradientMode.Vertical)
                Dim bBorder As New SolidBrush(clsColor.clrSelectedBG_Drop_Border)
                e.Graphics.FillRectangle(bGradient, rGradient)
                bGradient.Dispose() : bBorder.Dispose()
                clsColor.DrawRoundedRectangle(e.Graphics, rGradient.Left - 1, rGradient.Top - 1, rGradient.Width, rGradient.Height + 1, 4, clsColor.clrSelectedBG_Drop_Border)
                clsColor.DrawRoundedRectangle(e.Graphics, rGradient.Left - 2, rGradient.Top - 2, rGradient.Width + 2, rGradient.Height + 3, 4, Color.White)

                e.Item.ForeColor = Color.Black

            End If
        End If

    End Sub
End Class
End Namespace
