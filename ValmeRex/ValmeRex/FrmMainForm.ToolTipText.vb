' Fills one shared status label on the main form with a localized description of whichever
' main-form label it is given, for example when the user points at that label. The caller passes
' the label's name as a string, and the method picks text from one of three resource sets
' according to the current value of language. English and French also set the label's alignment
' for every known name. Chinese sets only the text, except for lblAdvSearch. If the name or
' language matches nothing, the label keeps its previous text and alignment.
Imports BL

Namespace ValmeRex
Partial Public Class FrmMainForm
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' The single label whose Text and TextAlignment setToolTip overwrites on each matching call.
    ''' It is shared by every name the method knows, so the last successful call decides what the
    ''' label shows.
    ''' </summary>
    Friend WithEvents lblToolTipText As Telerik.WinControls.UI.RadLabel

    ''' <summary>
    ''' lblName must equal a control name exactly as written in the branches below, such as
    ''' "lblPayee". Any other string, including Nothing or an empty string, matches no branch and
    ''' leaves the label unchanged. The three language checks are separate If blocks rather than
    ''' ElseIf, but their values differ, so at most one block runs per call.
    ''' </summary>
    Public Sub setToolTip(ByVal lblName As String)
        'Set Tooltip according to the selected language.

        If language = "en-US" Then
            ' English branch. Each name reads the resource property of the same name, except
            ' lblErpt, lblRegKey, lblBuyNow and lblDefaultPrinter, which read lblSupportticket,
            ' lblReg, lblBuy and lblPrinter. A new tooltip needs a matching entry in each resource
            ' set and a branch in each language block.
            If lblName = "lblPayee" Then
                lblToolTipText.Text = My.Resources.rsEnglish.lblPayee
                lblToolTipText.TextAlignment = ContentAlignment.MiddleLeft
            ElseIf lblName = "lblCust" Then
                lblToolTipText.Text = My.Resources.rsEnglish.lblCust
                lblToolTipText.TextAlignment = ContentAlignment.MiddleLeft
            ElseIf lblName = "lblDeposit" Then
                lblToolTipText.Text = My.Resources.rsEnglish.lblDeposit
                lblToolTipText.TextAlignment = ContentAlignment.MiddleLeft
            ElseIf lblName = "lblWithdrawal" Then
                lblToolTipText.Text = My.Resources.rsEnglish.lblWithdrawal
                lblToolTipText.TextAlignment = ContentAlignment.MiddleLeft
            ElseIf lblName = "lblRecon" Then
                lblToolTipText.Text = My.Resources.rsEnglish.lblRecon
                lblToolTipText.TextAlignment = ContentAlignment.MiddleLeft
            ElseIf lblName = "lblBatch" Then
                lblToolTipText.Text = My.Resources.rsEnglish.lblBatch
                ' Names that are centred here are lblBatch, lblCancelCheque, lblCancelVoucher,
                ' lblEditDeposit, lblBackupDB, lblManual, lblSupport, lblErpt, lblRegKey and
                ' lblBuyNow. All other names are left-aligned. The French block uses the same
                ' split, so a change to one block's alignment should be copied to the other.
                lblToolTipText.TextAlignment = ContentAlignment.MiddleCenter
            ElseIf lblName = "lblCompany" Then
                ' From here on, alignment is set before text, while the earlier branches do the
                ' reverse. Both assignments finish before the method returns, so the order does
                ' not change what the label ends up showing.
                lblToolTipText.TextAlignment = ContentAlignment.MiddleLeft
                lblToolTipText.Text = My.Resources.rsEnglish.lblCompany
            ElseIf lblName = "lblAddUser" Then
                lblToolTipText.TextAlignment = ContentAlignment.MiddleLeft
                lblToolTipText.Text = My.Resources.rsEnglish.lblAddUser
            ElseIf lblName = "lblEditUser" Then
                lblToolTipText.TextAlignment = ContentAlignment.MiddleLeft
                lblToolTipText.Text = My.Resources.rsEnglish.lblEditUser
            ElseIf lblName = "lblBank" Then
                lblToolTipText.TextAlignment = ContentAlignment.MiddleLeft
                lblToolTipText.Text = My.Resources.rsEnglish.lblBank
            ElseIf lblName = "lblVoucher" Then
                lblToolTipText.TextAlignment = ContentAlignment.MiddleLeft
                lblToolTipText.Text = My.Resources.rsEnglish.lblVoucher
            ElseIf lblName = "lblCancelCheque" Then
                lblToolTipText.TextAlignment = ContentAlignment.MiddleCenter
                lblToolTipText.Text = My.Resources.rsEnglish.lblCancelCheque
            ElseIf lblName = "lblCancelVoucher" Then
                lblToolTipText.TextAlignment = ContentAlignment.MiddleCenter
                lblToolTipText.Text = My.Resources.rsEnglish.lblCancelVoucher
            ElseIf lblName = "lblEditDeposit" Then
                lblToolTipText.TextAlignment = ContentAlignment.MiddleCenter
                lblToolTipText.Text = My.Resources.rsEnglish.lblEditDeposit
            ElseIf lblName = "lblBackupDB" Then
                lblToolTipText.TextAlignment = ContentAlignment.MiddleCenter
                lblToolTipText.Text = My.Resources.rsEnglish.lblBackupDB
            ElseIf lblName = "lblManual" Then
                lblToolTipText.TextAlignment = ContentAlignment.MiddleCenter
                lblToolTipText.Text = My.Resources.rsEnglish.lblManual
            ElseIf lblName = "lblSupport" Then
                lblToolTipText.TextAlignment = ContentAlignment.MiddleCenter
                lblToolTipText.Text = My.Resources.rsEnglish.lblSupport
            ElseIf lblName = "lblErpt" Then
                lblToolTipText.TextAlignment = ContentAlignment.MiddleCenter
                ' The control name lblErpt does not match its resource name, lblSupportticket.
                ' Renaming either side needs this mapping updated in all three language blocks.
                lblToolTipText.Text = My.Resources.rsEnglish.lblSupportticket
            ElseIf lblName = "lblRegKey" Then
                lblToolTipText.TextAlignment = ContentAlignment.MiddleCenter
                ' The text is built rather than read whole: the resource string, one space, then
                ' SubMain.appName. A resource value R and an application name N give "R N".
                lblToolTipText.Text = My.Resources.rsEnglish.lblReg & " " & SubMain.appName
            ElseIf lblName = "lblAlign" Then
                lblToolTipText.TextAlignment = ContentAlignment.MiddleLeft
                lblToolTipText.Text = My.Resources.rsEnglish.lblAlign
            ElseIf lblName = "lblBuyNow" Then
                lblToolTipText.TextAlignment = ContentAlignment.MiddleCenter
                lblToolTipText.Text = My.Resources.rsEnglish.lblBuy
            ElseIf lblName = "lblDefaultPrinter" Then
                lblToolTipText.TextAlignment = ContentAlignment.MiddleLeft
                lblToolTipText.Text = My.Resources.rsEnglish.lblPrinter
            ElseIf lblName = "lblAdvSearch" Then
                lblToolTipText.TextAlignment = ContentAlignment.MiddleLeft
                lblToolTipText.Text = My.Resources.rsEnglish.lblAdvSearch
            End If
        End If

        ' French branch. It mirrors the English branch name for name, with the same
        ' resource-property mapping and the same left or centre alignment for each name, reading
        ' from rsFrench instead of rsEnglish.
        If language = "fr-FR" Then
            If lblName = "lblPayee" Then
                lblToolTipText.Text = My.Resources.rsFrench.lblPayee
                lblToolTipText.TextAlignment = ContentAlignment.MiddleLeft
            ElseIf lblName = "lblCust" Then
                lblToolTipText.Text = My.Resources.rsFrench.lblCust
                lblToolTipText.TextAlignment = ContentAlignment.MiddleLeft
            ElseIf lblName = "lblDeposit" Then
                lblToolTipText.Text = My.Resources.rsFrench.lblDeposit
                lblToolTipText.TextAlignment = ContentAlignment.MiddleLeft
            ElseIf lblName = "lblWithdrawal" Then
                lblToolTipText.Text = My.Resources.rsFrench.lblWithdrawal
                lblToolTipText.TextAlignment = ContentAlignment.MiddleLeft
            ElseIf lblName = "lblRecon" Then
                lblToolTipText.Text = My.Resources.rsFrench.lblRecon
                lblToolTipText.TextAlignment = ContentAlignment.MiddleLeft
            ElseIf lblName = "lblBatch" Then
                lblToolTipText.Text = My.Resources.rsFrench.lblBatch
                lblToolTipText.TextAlignment = ContentAlignment.MiddleCenter
            ElseIf lblName = "lblCompany" Then
                lblToolTipText.TextAlignment = ContentAlignment.MiddleLeft
                lblToolTipText.Text = My.Resources.rsFrench.lblCompany
            ElseIf lblName = "lblAddUser" Then
                lblToolTipText.TextAlignment = ContentAlignment.MiddleLeft
                lblToolTipText.Text = My.Resources.rsFrench.lblAddUser
            ElseIf lblName = "lblEditUser" Then
                lblToolTipText.TextAlignment = ContentAlignment.MiddleLeft
                lblToolTipText.Text = My.Resources.rsFrench.lblEditUser
            ElseIf lblName = "lblBank" Then
                lblToolTipText.TextAlignment = ContentAlignment.MiddleLeft
                lblToolTipText.Text = My.Resources.rsFrench.lblBank
            ElseIf lblName = "lblVoucher" Then
                lblToolTipText.TextAlignment = ContentAlignment.MiddleLeft
                lblToolTipText.Text = My.Resources.rsFrench.lblVoucher
            ElseIf lblName = "lblCancelCheque" Then
                lblToolTipText.TextAlignment = ContentAlignment.MiddleCenter
                lblToolTipText.Text = My.Resources.rsFrench.lblCancelCheque
            ElseIf lblName = "lblCancelVoucher" Then
                lblToolTipText.TextAlignment = ContentAlignment.MiddleCenter
                lblToolTipText.Text = My.Resources.rsFrench.lblCancelVoucher
            ElseIf lblName = "lblEditDeposit" Then
                lblToolTipText.TextAlignment = ContentAlignment.MiddleCenter
                lblToolTipText.Text = My.Resources.rsFrench.lblEditDeposit
            ElseIf lblName = "lblBackupDB" Then
                lblToolTipText.TextAlignment = ContentAlignment.MiddleCenter
                lblToolTipText.Text = My.Resources.rsFrench.lblBackupDB
            ElseIf lblName = "lblManual" Then
                lblToolTipText.TextAlignment = ContentAlignment.MiddleCenter
                lblToolTipText.Text = My.Resources.rsFrench.lblManual
            ElseIf lblName = "lblSupport" Then
                lblToolTipText.TextAlignment = ContentAlignment.MiddleCenter
                lblToolTipText.Text = My.Resources.rsFrench.lblSupport
            ElseIf lblName = "lblErpt" Then
                lblToolTipText.TextAlignment = ContentAlignment.MiddleCenter
                lblToolTipText.Text = My.Resources.rsFrench.lblSupportticket
            ElseIf lblName = "lblRegKey" Then
                lblToolTipText.TextAlignment = ContentAlignment.MiddleCenter
                ' The French text is built the same way as the English one, with SubMain.appName
                ' appended after a space, so the application name appears in the same form
                ' whatever the language.
                lblToolTipText.Text = My.Resources.rsFrench.lblReg & " " & SubMain.appName
            ElseIf lblName = "lblAlign" Then
                lblToolTipText.TextAlignment = ContentAlignment.MiddleLeft
                lblToolTipText.Text = My.Resources.rsFrench.lblAlign
            ElseIf lblName = "lblBuyNow" Then
                lblToolTipText.TextAlignment = ContentAlignment.MiddleCenter
                lblToolTipText.Text = My.Resources.rsFrench.lblBuy
            ElseIf lblName = "lblDefaultPrinter" Then
                lblToolTipText.TextAlignment = ContentAlignment.MiddleLeft
                lblToolTipText.Text = My.Resources.rsFrench.lblPrinter
            ElseIf lblName = "lblAdvSearch" Then
                lblToolTipText.TextAlignment = ContentAlignment.MiddleLeft
                lblToolTipText.Text = My.Resources.rsFrench.lblAdvSearch
            End If
        End If

        ' Chinese branch. Apart from lblAdvSearch, no branch here assigns TextAlignment, so the
        ' label keeps whatever alignment the previous call left. For example, after an English
        ' call for lblBackupDB sets MiddleCenter, a Chinese call for lblPayee shows its text
        ' centred, not left-aligned.
        If language = "zh-CHS" Then
            If lblName = "lblPayee" Then
                ' Each line replaces only the text, reading the same resource property names as
                ' the other two blocks, including the lblSupportticket, lblReg, lblBuy and
                ' lblPrinter mappings.
                lblToolTipText.Text = My.Resources.rsChinese.lblPayee
            ElseIf lblName = "lblCust" Then
                lblToolTipText.Text = My.Resources.rsChinese.lblCust
            ElseIf lblName = "lblDeposit" Then
                lblToolTipText.Text = My.Resources.rsChinese.lblDeposit
            ElseIf lblName = "lblWithdrawal" Then
                lblToolTipText.Text = My.Resources.rsChinese.lblWithdrawal
            ElseIf lblName = "lblRecon" Then
                lblToolTipText.Text = My.Resources.rsChinese.lblRecon
            ElseIf lblName = "lblBatch" Then
                lblToolTipText.Text = My.Resources.rsChinese.lblBatch
            ElseIf lblName = "lblCompany" Then
                lblToolTipText.Text = My.Resources.rsChinese.lblCompany
            ElseIf lblName = "lblAddUser" Then
                lblToolTipText.Text = My.Resources.rsChinese.lblAddUser
            ElseIf lblName = "lblEditUser" Then
                lblToolTipText.Text = My.Resources.rsChinese.lblEditUser
            ElseIf lblName = "lblBank" Then
                lblToolTipText.Text = My.Resources.rsChinese.lblBank
            ElseIf lblName = "lblVoucher" Then
                lblToolTipText.Text = My.Resources.rsChinese.lblVoucher
            ElseIf lblName = "lblCancelCheque" Then
                lblToolTipText.Text = My.Resources.rsChinese.lblCancelCheque
            ElseIf lblName = "lblCancelVoucher" Then
                lblToolTipText.Text = My.Resources.rsChinese.lblCancelVoucher
            ElseIf lblName = "lblEditDeposit" Then
                lblToolTipText.Text = My.Resources.rsChinese.lblEditDeposit
            ElseIf lblName = "lblBackupDB" Then
                lblToolTipText.Text = My.Resources.rsChinese.lblBackupDB
            ElseIf lblName = "lblManual" Then
                lblToolTipText.Text = My.Resources.rsChinese.lblManual
            ElseIf lblName = "lblSupport" Then
                lblToolTipText.Text = My.Resources.rsChinese.lblSupport
            ElseIf lblName = "lblErpt" Then
                lblToolTipText.Text = My.Resources.rsChinese.lblSupportticket
            ElseIf lblName = "lblRegKey" Then
                ' The text is built the same way as in the other languages: the rsChinese.lblReg
                ' value, a space, then SubMain.appName.
                lblToolTipText.Text = My.Resources.rsChinese.lblReg & " " & SubMain.appName
            ElseIf lblName = "lblAlign" Then
                lblToolTipText.Text = My.Resources.rsChinese.lblAlign
            ElseIf lblName = "lblBuyNow" Then
                lblToolTipText.Text = My.Resources.rsChinese.lblBuy
            ElseIf lblName = "lblDefaultPrinter" Then
                lblToolTipText.Text = My.Resources.rsChinese.lblPrinter
            ElseIf lblName = "lblAdvSearch" Then
                ' This is the only Chinese branch that fixes alignment, setting MiddleLeft to
                ' match the English and French handling of lblAdvSearch.
                lblToolTipText.TextAlignment = ContentAlignment.MiddleLeft
                lblToolTipText.Text = My.Resources.rsChinese.lblAdvSearch
            End If

        End If
    End Sub

End Class
End Namespace
