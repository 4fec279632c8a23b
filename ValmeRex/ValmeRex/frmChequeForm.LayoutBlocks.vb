' Draws and clears the small 6x6 corner handles that mark a selection on the cheque layout. A
' clicked control's handles go on pLayout, and the handles for pLayout itself go on pGrid. Label
' clicks update Selectedlist, either adding to it in multiple-select mode or replacing it, and
' then place that control's four handles. A click on the panel clears the list and selects only
' pLayout. The handles are fixed CreateBlocks fields, one set of four per field label, that are
' added to and removed from their container. The shared point1 field carries each computed corner
' from one assignment to the next.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Resources
Imports System.Windows.Forms
Imports Telerik.WinControls
Imports Telerik.WinControls.Enumerations
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.UI.Data

Namespace ValmeRex
Partial Public Class frmChequeForm
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Takes every field's handle set off pLayout, not just the handles of the current selection.
    ''' ControlCollection.Remove ignores a control that is not in the collection, so this works
    ''' whether zero, one or many labels are marked.
    ''' </summary>
    Public Sub Remove_PLayout_Blocks()
        pLayout.Controls.Remove(brec1)
        pLayout.Controls.Remove(brec2)
        pLayout.Controls.Remove(brec3)
        pLayout.Controls.Remove(brec4)

        pLayout.Controls.Remove(bamt1)
        pLayout.Controls.Remove(bamt2)
        pLayout.Controls.Remove(bamt3)
        pLayout.Controls.Remove(bamt4)
        pLayout.Controls.Remove(bword11)
        pLayout.Controls.Remove(bword12)
        pLayout.Controls.Remove(bword13)
        pLayout.Controls.Remove(bword14)
        pLayout.Controls.Remove(bword21)
        pLayout.Controls.Remove(bword22)
        pLayout.Controls.Remove(bword23)
        pLayout.Controls.Remove(bword24)
        pLayout.Controls.Remove(bD11)
        pLayout.Controls.Remove(bD12)
        pLayout.Controls.Remove(bD13)
        pLayout.Controls.Remove(bD14)
        pLayout.Controls.Remove(bD21)
        pLayout.Controls.Remove(bD22)
        pLayout.Controls.Remove(bD23)
        pLayout.Controls.Remove(bD24)
        pLayout.Controls.Remove(bM11)
        pLayout.Controls.Remove(bM12)
        pLayout.Controls.Remove(bM13)
        pLayout.Controls.Remove(bM14)
        pLayout.Controls.Remove(bM21)
        pLayout.Controls.Remove(bM22)
        pLayout.Controls.Remove(bM23)
        pLayout.Controls.Remove(bM24)
        pLayout.Controls.Remove(bY11)
        pLayout.Controls.Remove(bY12)
        pLayout.Controls.Remove(bY13)
        pLayout.Controls.Remove(bY14)
        pLayout.Controls.Remove(bY21)
        pLayout.Controls.Remove(bY22)
        pLayout.Controls.Remove(bY23)
        pLayout.Controls.Remove(bY24)

        pLayout.Controls.Remove(fm11)
        pLayout.Controls.Remove(fm12)
        pLayout.Controls.Remove(fm13)
        pLayout.Controls.Remove(fm14)

        pLayout.Controls.Remove(cs11)
        pLayout.Controls.Remove(cs12)
        pLayout.Controls.Remove(cs13)
        pLayout.Controls.Remove(cs14)

        pLayout.Controls.Remove(bACPay1)
        pLayout.Controls.Remove(bACPay2)
        pLayout.Controls.Remove(bACPay3)
        pLayout.Controls.Remove(bACPay4)

        pLayout.Controls.Remove(bCompany1)
        pLayout.Controls.Remove(bCompany2)
        pLayout.Controls.Remove(bCompany3)
        pLayout.Controls.Remove(bCompany4)

        pLayout.Controls.Remove(bAuthorized1)
        pLayout.Controls.Remove(bAuthorized2)
        pLayout.Controls.Remove(bAuthorized3)
        pLayout.Controls.Remove(bAuthorized4)

        pLayout.Controls.Remove(bLine1)
        pLayout.Controls.Remove(bLine2)
        pLayout.Controls.Remove(bLine3)
        pLayout.Controls.Remove(bLine4)

        pLayout.Controls.Remove(bSepara11)
        pLayout.Controls.Remove(bSepara12)
        pLayout.Controls.Remove(bSepara13)
        pLayout.Controls.Remove(bSepara14)

        pLayout.Controls.Remove(bSepara21)
        pLayout.Controls.Remove(bSepara22)
        pLayout.Controls.Remove(bSepara23)
        pLayout.Controls.Remove(bSepara24)

        pLayout.Controls.Remove(bM3_1)
        pLayout.Controls.Remove(bM3_2)
        pLayout.Controls.Remove(bM3_3)
        pLayout.Controls.Remove(bM3_4)

        pLayout.Controls.Remove(bY3_1)
        pLayout.Controls.Remove(bY3_2)
        pLayout.Controls.Remove(bY3_3)
        pLayout.Controls.Remove(bY3_4)

        pLayout.Controls.Remove(bY4_1)
        pLayout.Controls.Remove(bY4_2)
        pLayout.Controls.Remove(bY4_3)
        pLayout.Controls.Remove(bY4_4)

        pLayout.Controls.Remove(bSign_1)
        pLayout.Controls.Remove(bSign_2)
        pLayout.Controls.Remove(bSign_3)
        pLayout.Controls.Remove(bSign_4)
    End Sub

    ''' <summary>
    ''' Takes the panel's four handles off pGrid. Refresh and Invalidate then repaint the grid so
    ''' the spots the handles covered are redrawn.
    ''' </summary>
    Private Sub remove_pGrid_blocks()
        pGrid.Controls.Remove(bpLayout1)
        pGrid.Controls.Remove(bpLayout2)
        pGrid.Controls.Remove(bpLayout3)
        pGrid.Controls.Remove(bpLayout4)
        pGrid.Refresh()
        pGrid.Invalidate()
    End Sub

    ''' <summary>
    ''' Places the four handles just outside the control's corners, in this order: bl1 top-left, bl2
    ''' top-right, bl3 bottom-left, bl4 bottom-right. For example, a label at (100, 40) sized 80x20
    ''' gets handles at (94, 34), (180, 34), (94, 60) and (180, 60). Each 6x6 handle touches the
    ''' label's edge without covering it. lbl.Location is used directly as a pLayout position, which
    ''' matches where the handles are added.
    ''' </summary>
    Private Sub createBlock(ByVal lbl As Control, ByVal bl1 As CreateBlocks, ByVal bl2 As CreateBlocks, ByVal bl3 As CreateBlocks, ByVal bl4 As CreateBlocks)
        ' point1 is a shared field that is overwritten for each corner. Only its value at the
        ' moment Location is assigned matters.
        point1.X = lbl.Location.X - 6
        point1.Y = lbl.Location.Y - 6
        bl1.LineColor = Color.Black
        bl1.rectFillColor = Brushes.Blue
        bl1.Location = point1
        bl1.Size = New Size(6, 6)
        pLayout.Controls.Add(bl1)
        point1.X = lbl.Location.X + lbl.Size.Width
        point1.Y = lbl.Location.Y - 6
        bl2.LineColor = Color.Black
        bl2.rectFillColor = Brushes.Blue
        bl2.Location = point1
        bl2.Size = New Size(6, 6)
        pLayout.Controls.Add(bl2)
        point1.X = lbl.Location.X - 6
        point1.Y = lbl.Location.Y + lbl.Size.Height
        bl3.LineColor = Color.Black
        bl3.rectFillColor = Brushes.Blue
        bl3.Location = point1
        bl3.Size = New Size(6, 6)
        pLayout.Controls.Add(bl3)
        point1.X = lbl.Location.X + lbl.Size.Width
        point1.Y = lbl.Location.Y + lbl.Size.Height
        bl4.LineColor = Color.Black
        bl4.rectFillColor = Brushes.Blue
        bl4.Location = point1
        bl4.Size = New Size(6, 6)
        pLayout.Controls.Add(bl4)
    End Sub

    ''' <summary>
    ''' WinForms raises Click before MouseUp. This handler first clears the label handles and makes
    ''' pLayout the only entry in Selectedlist. pLayout_MouseUp then draws the panel's own handles.
    ''' </summary>
    Private Sub pLayout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pLayout.Click
        Remove_PLayout_Blocks()
        Selectedlist.Clear()
        Selectedlist.Add(pLayout)
    End Sub

    ''' <summary>
    ''' Uses the same corner arithmetic as createBlock, applied to pLayout. It reads pLayout's
    ''' Location within its parent and adds the handles to pGrid, so the handles line up only while
    ''' pLayout sits directly in pGrid.
    ''' </summary>
    Private Sub create_pLayoutblocks()
        point1.X = pLayout.Location.X - 6
        point1.Y = pLayout.Location.Y - 6
        bpLayout1.LineColor = Color.Black
        bpLayout1.rectFillColor = Brushes.Blue
        bpLayout1.Location = point1
        bpLayout1.Size = New Size(6, 6)
        pGrid.Controls.Add(bpLayout1)
        point1.X = pLayout.Location.X + pLayout.Size.Width
        point1.Y = pLayout.Location.Y - 6
        bpLayout2.LineColor = Color.Black
        bpLayout2.rectFillColor = Brushes.Blue
        bpLayout2.Location = point1
        bpLayout2.Size = New Size(6, 6)
        pGrid.Controls.Add(bpLayout2)
        point1.X = pLayout.Location.X - 6
        point1.Y = pLayout.Location.Y + pLayout.Size.Height
        bpLayout3.LineColor = Color.Black
        bpLayout3.rectFillColor = Brushes.Blue
        bpLayout3.Location = point1
        bpLayout3.Size = New Size(6, 6)
        pGrid.Controls.Add(bpLayout3)
        point1.X = pLayout.Location.X + pLayout.Size.Width
        point1.Y = pLayout.Location.Y + pLayout.Size.Height
        bpLayout4.LineColor = Color.Black
        bpLayout4.rectFillColor = Brushes.Blue
        bpLayout4.Location = point1
        bpLayout4.Size = New Size(6, 6)
        pGrid.Controls.Add(bpLayout4)
    End Sub

    ''' <summary>
    ''' Redraws handles for the control under the mouse at its current location. create_lblblocks
    ''' draws only for names found in Selectedlist, so a mouse-up on an unselected label draws
    ''' nothing.
    ''' </summary>
    Public Sub Label_MouseUp(sender As Object, e As MouseEventArgs)
        Dim ctrl As Control = DirectCast(sender, Control)
        create_lblblocks(ctrl)
    End Sub

    Private Sub Label_Click(sender As Object, e As EventArgs)
        Dim ctrl As Control = DirectCast(sender, Control)
        ' Focusing the clicked label and taking pLayout out of the selection means the panel and
        ' labels are never both selected after a label click.
        ctrl.Focus()
        remove_pGrid_blocks()
        Selectedlist.Remove(pLayout)
        ' In multiple-select mode, existing entries and their handles stay and the clicked label
        ' is appended. Clicking a label that is already selected adds a second entry for it.
        If isMultipleSelect = True Then
            Selectedlist.Add(ctrl)
            cr.addItem(ctrl)
            create_lblblocks(ctrl)
        Else
            ' In single-select mode, every label's handles are cleared before the list is reset,
            ' so only the clicked label ends up marked.
            Remove_PLayout_Blocks() 'remove block of playout
            Selectedlist.Clear()
            Selectedlist.Add(ctrl)
            cr.addItem(ctrl)
            create_lblblocks(ctrl)
        End If
    End Sub

    ''' <summary>
    ''' Walks Selectedlist and, for each entry whose Name equals c.Name, picks the label field and
    ''' handle set tied to that name. Matching is by Name, not by reference. The position comes from
    ''' the named field, such as lblRecipient, rather than from c itself. A name that appears twice
    ''' in the list places the same four handles twice at the same spots. A name outside this chain
    ''' draws nothing.
    ''' </summary>
    Private Sub create_lblblocks(ByVal c As Control)
        For Each c1 As Control In Selectedlist
            If c1.Name = c.Name Then
                If (c.Name = "lblRecipient") Then
                    createBlock(lblRecipient, brec1, brec2, brec3, brec4)
                ElseIf (c.Name = "lblAmount") Then
                    createBlock(lblAmount, bamt1, bamt2, bamt3, bamt4)
                ElseIf (c.Name = "lblAmountWord1") Then
                    createBlock(lblAmountWord1, bword11, bword12, bword13, bword14)
                ElseIf (c.Name = "lblAmountWord2") Then
                    createBlock(lblAmountWord2, bword21, bword22, bword23, bword24)
                ElseIf (c.Name = "lblACPay") Then
                    createBlock(lblACPay, bACPay1, bACPay2, bACPay3, bACPay4)
                ElseIf (c.Name = "lblD1") Then
                    createBlock(lblD1, bD11, bD12, bD13, bD14)
                ElseIf (c.Name = "lblD2") Then
                    createBlock(lblD2, bD21, bD22, bD23, bD24)
                ElseIf (c.Name = "lblM1") Then
                    createBlock(lblM1, bM11, bM12, bM13, bM14)
                ElseIf (c.Name = "fm") Then
                    ' fm and CS are matched by their exact Name like the labels, and they use the
                    ' cs and fm handle fields that Remove_PLayout_Blocks also clears.
                    createBlock(fm, fm11, fm12, fm13, fm14)
                ElseIf (c.Name = "CS") Then
                    createBlock(CS, cs11, cs12, cs13, cs14)
                ElseIf (c.Name = "lblM2") Then
                    createBlock(lblM2, bM21, bM22, bM23, bM24)
                ElseIf (c.Name = "lblY1") Then
                    createBlock(lblY1, bY11, bY12, bY13, bY14)
                ElseIf (c.Name = "lblY2") Then
                    createBlock(lblY2, bY21, bY22, bY23, bY24)
                ElseIf (c.Name = "lblCompany") Then
                    createBlock(lblCompany, bCompany1, bCompany2, bCompany3, bCompany4)
                ElseIf (c.Name = "lblAuthorizedPerson") Then
                    createBlock(lblAuthorizedPerson, bAuthorized1, bAuthorized2, bAuthorized3, bAuthorized4)
                ElseIf (c.Name = "lblLine") Then
                    createBlock(lblLine, bLine1, bLine2, bLine3, bLine4)
                ElseIf (c.Name = "lblSeparator1") Then
                    createBlock(lblSeparator1, bSepara11, bSepara12, bSepara13, bSepara14)
                ElseIf (c.Name = "lblSeparator2") Then
                    createBlock(lblSeparator2, bSepara21, bSepara22, bSepara23, bSepara24)
                ElseIf (c.Name = "lblM3") Then
                    createBlock(lblM3, bM3_1, bM3_2, bM3_3, bM3_4)
                ElseIf (c.Name = "lblY3") Then
                    createBlock(lblY3, bY3_1, bY3_2, bY3_3, bY3_4)
                ElseIf (c.Name = "lblY4") Then
                    ' lblM3, lblY3 and lblY4 have their own handle sets, separate from the pairs
                    ' for D, M and Y 1 and 2.
                    createBlock(lblY4, bY4_1, bY4_2, bY4_3, bY4_4)
                ElseIf (c.Name = "lblDigitalSignature") Then
                    createBlock(lblDigitalSignature, bSign_1, bSign_2, bSign_3, bSign_4)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs after pLayout_Click and places the panel's four handles at pLayout's current bounds.
    ''' They stay on pGrid until a label click calls remove_pGrid_blocks.
    ''' </summary>
    Private Sub pLayout_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pLayout.MouseUp
        create_pLayoutblocks()
    End Sub
End Class
End Namespace
