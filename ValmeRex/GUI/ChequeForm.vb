' Manages the selection handles of a cheque layout designer: four small blue squares drawn just
' outside the corners of whichever element is selected. Field labels live on the pLayout panel and
' get their handles there, while pLayout itself sits on pGrid and gets its own four handles there.
' Clicking a label or the panel updates Selectedlist and swaps which handles are shown. Every
' handle placement reuses the shared point1 field as scratch space before assigning it to a
' handle's Location.
Imports DL
Imports BL
Imports System.Drawing.Drawing2D
Imports Telerik.WinControls.UI

Namespace GUI
Partial Public Class ChequeForm
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' Declared WithEvents so that Handles clauses elsewhere in the partial class can bind to these
    ''' controls' events.
    ''' </summary>
    Friend WithEvents btnTopL As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadGroupBox5 As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents UCY As NumericControl
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents UCX As NumericControl
    Friend WithEvents pButton As System.Windows.Forms.Panel
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnDelete As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSave As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnPreview As Telerik.WinControls.UI.RadButton
    Friend WithEvents lblAuthorizedPerson As System.Windows.Forms.Label
    Friend WithEvents lblCompany As System.Windows.Forms.Label
    Friend WithEvents lblLine As Telerik.WinControls.UI.RadLabel
    Friend WithEvents mnuCompany As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuAuthPerson As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents btnManual As Telerik.WinControls.UI.RadButton
    Friend WithEvents rdoBottomRight As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoBottomCenter As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoManual As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoTopLeft As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoTopCentre As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoTopRight As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoCenterLeft As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoCenterRight As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoBottomLeft As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents RadGroupBox1 As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents UCHeight As NumericControl
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents UCWidth As NumericControl
    Friend WithEvents lnklblVideo As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel

    ''' <summary>
    ''' Detaches every label handle (14 groups of four) from pLayout, giving 56 handles in all. A
    ''' handle not currently on the panel is simply skipped by ControlCollection.Remove. The handles
    ''' are detached but not disposed, so createBlock can add the same instances again.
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


    End Sub

    ''' <summary>
    ''' Takes the four panel handles off pGrid. The refresh and invalidate calls make pGrid repaint
    ''' the area the handles covered.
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
    ''' Sets up the four handles bl1 to bl4 around lbl and adds them to pLayout. lbl's Location must
    ''' therefore be in pLayout's coordinates. For a label at (100,40) sized 80x20, the handles land
    ''' at (94,34), (180,34), (94,60) and (180,60).
    ''' </summary>
    Private Sub createBlock(ByVal lbl As Control, ByVal bl1 As CreateBlocks, ByVal bl2 As CreateBlocks, ByVal bl3 As CreateBlocks, ByVal bl4 As CreateBlocks)
        ' The top-left handle sits 6 pixels up and left, so its 6x6 square ends exactly at the
        ' label's corner without covering it.
        point1.X = lbl.Location.X - 6
        point1.Y = lbl.Location.Y - 6
        bl1.LineColor = Color.Black
        bl1.rectFillColor = Brushes.Blue
        bl1.Location = point1
        ' New Point(6,6) converted to a Size gives a 6x6 square, matching the 6-pixel offsets used
        ' for placement.
        bl1.Size = New Size(New Point(6, 6))
        pLayout.Controls.Add(bl1)

        ' Location.X plus Width is the first column past the label's right edge, so the right-hand
        ' handles sit just outside it.
        point1.X = lbl.Location.X + lbl.Size.Width
        point1.Y = lbl.Location.Y - 6
        bl2.LineColor = Color.Black
        bl2.rectFillColor = Brushes.Blue
        bl2.Location = point1
        bl2.Size = New Size(New Point(6, 6))
        pLayout.Controls.Add(bl2)

        ' Location.Y plus Height is the first row below the label, so the lower handles sit just
        ' outside its bottom edge.
        point1.X = lbl.Location.X - 6
        point1.Y = lbl.Location.Y + lbl.Size.Height
        bl3.LineColor = Color.Black
        bl3.rectFillColor = Brushes.Blue
        bl3.Location = point1
        bl3.Size = New Size(New Point(6, 6))
        pLayout.Controls.Add(bl3)

        point1.X = lbl.Location.X + lbl.Size.Width
        point1.Y = lbl.Location.Y + lbl.Size.Height
        bl4.LineColor = Color.Black
        bl4.rectFillColor = Brushes.Blue
        bl4.Location = point1
        bl4.Size = New Size(New Point(6, 6))
        pLayout.Controls.Add(bl4)


    End Sub
    ''' <summary>
    ''' Clicking empty panel space drops all label handles and makes pLayout the only selected item.
    ''' It does not call create_pLayoutblocks.
    ''' </summary>
    Private Sub pLayout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pLayout.Click
        Remove_PLayout_Blocks()
        Selectedlist.Clear()
        Selectedlist.Add(pLayout)
    End Sub
    ''' <summary>
    ''' Uses the same corner arithmetic as createBlock, but around pLayout itself, with the handles
    ''' added to pGrid. pLayout's Location is therefore read in pGrid's coordinates.
    ''' </summary>
    Private Sub create_pLayoutblocks()

        point1.X = pLayout.Location.X - 6
        point1.Y = pLayout.Location.Y - 6
        bpLayout1.LineColor = Color.Black
        bpLayout1.rectFillColor = Brushes.Blue
        bpLayout1.Location = point1
        bpLayout1.Size = New Size(New Point(6, 6))
        pGrid.Controls.Add(bpLayout1)

        point1.X = pLayout.Location.X + pLayout.Size.Width
        point1.Y = pLayout.Location.Y - 6
        bpLayout2.LineColor = Color.Black
        bpLayout2.rectFillColor = Brushes.Blue
        bpLayout2.Location = point1
        bpLayout2.Size = New Size(New Point(6, 6))
        pGrid.Controls.Add(bpLayout2)

        point1.X = pLayout.Location.X - 6
        point1.Y = pLayout.Location.Y + pLayout.Size.Height
        bpLayout3.LineColor = Color.Black
        bpLayout3.rectFillColor = Brushes.Blue
        bpLayout3.Location = point1
        bpLayout3.Size = New Size(New Point(6, 6))
        pGrid.Controls.Add(bpLayout3)

        point1.X = pLayout.Location.X + pLayout.Size.Width
        point1.Y = pLayout.Location.Y + pLayout.Size.Height
        bpLayout4.LineColor = Color.Black
        bpLayout4.rectFillColor = Brushes.Blue
        bpLayout4.Location = point1
        bpLayout4.Size = New Size(New Point(6, 6))
        pGrid.Controls.Add(bpLayout4)

    End Sub
    ''' <summary>
    ''' Redraws the handles of the control under the mouse once the button is released, so that they
    ''' follow the control's current location.
    ''' </summary>
    Public Sub Label_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim ctrl As Control = CType(sender, Control)
        create_lblblocks(ctrl)
    End Sub
    ''' <summary>
    ''' Selecting a label always deselects the panel: the panel's handles are removed and pLayout is
    ''' taken out of Selectedlist before the label is added.
    ''' </summary>
    Private Sub Label_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ctrl As Control = CType(sender, Control)
        ctrl.Focus()
        ' Panel handles live on pGrid, not pLayout, so Remove_PLayout_Blocks alone would leave
        ' them visible.
        remove_pGrid_blocks()
        Selectedlist.Remove(pLayout)

        ' In multi-select mode the click adds to the current selection and keeps the handles of
        ' labels already selected. Nothing here checks whether ctrl is already in Selectedlist.
        If isMultipleSelect Then
            Selectedlist.Add(ctrl)
            cr.addItem(ctrl)
            create_lblblocks(ctrl)
        Else
            ' In single-select mode the old handles and selection are cleared first, so afterwards
            ' only the clicked label is selected and has handles.
            Remove_PLayout_Blocks()
            Selectedlist.Clear()
            Selectedlist.Add(ctrl)
            cr.addItem(ctrl)
            create_lblblocks(ctrl)

        End If

    End Sub


End Class
End Namespace
