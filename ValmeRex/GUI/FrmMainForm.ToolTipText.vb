Imports vb = Microsoft.VisualBasic
Imports System
Imports System.Drawing.Printing

Imports BL
Imports BL.MyExtensions
Namespace GUI
Partial Public Class FrmMainForm
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' Matches on the control's Name string, so renaming a label in the designer silently stops its
    ''' tooltip from changing. A name with no branch, such as lblExit, leaves the text from the
    ''' previous hover in place.
    ''' </summary>
    Sub setToolTip(ByVal lblName As String)

        '====================================
        'English
        '==================================

        If language = "en-US" Then
            ' For example, hovering lblErpt shows the lblSupportticket resource and lblRegKey
            ' shows lblReg, so the resource key does not always equal the control name.
            If lblName = "lblPayee" Then
                ' Each branch copies a string property of the strongly typed English resource
                ' class into the one shared tooltip label, so every hover overwrites the same
                ' Text. The resource key is fixed at compile time by the property name, while the
                ' control is picked at run time by comparing lblName.
                lblToolTipText.Text = My.Resources.rsEnglish.lblPayee
            ElseIf lblName = "lblCust" Then
                lblToolTipText.Text = My.Resources.rsEnglish.lblCust
            ElseIf lblName = "lblDeposit" Then
                lblToolTipText.Text = My.Resources.rsEnglish.lblDeposit
            ElseIf lblName = "lblWithdrawal" Then
                lblToolTipText.Text = My.Resources.rsEnglish.lblWithdrawal
            ElseIf lblName = "lblRecon" Then
                lblToolTipText.Text = My.Resources.rsEnglish.lblRecon
            ElseIf lblName = "lblBatch" Then
                ' A resource named here that is later renamed or removed stops the project from
                ' compiling. A renamed control compiles fine and just stops matching its branch.
                lblToolTipText.Text = My.Resources.rsEnglish.lblBatch
            ElseIf lblName = "lblCompany" Then
                lblToolTipText.Text = My.Resources.rsEnglish.lblCompany
            ElseIf lblName = "lblAddUser" Then
                ' lblAddUser gets a tooltip here but has no branch in Label_Over, so hovering it
                ' changes the text and background but loads no picture of its own.
                lblToolTipText.Text = My.Resources.rsEnglish.lblAddUser
            ElseIf lblName = "lblEditUser" Then
                lblToolTipText.Text = My.Resources.rsEnglish.lblEditUser
            ElseIf lblName = "lblBank" Then
                lblToolTipText.Text = My.Resources.rsEnglish.lblBank
            ElseIf lblName = "lblVoucher" Then
                lblToolTipText.Text = My.Resources.rsEnglish.lblVoucher
            ElseIf lblName = "lblCancelCheque" Then
                lblToolTipText.Text = My.Resources.rsEnglish.lblCancelCheque
            ElseIf lblName = "lblCancelVoucher" Then
                lblToolTipText.Text = My.Resources.rsEnglish.lblCancelVoucher
            ElseIf lblName = "lblEditDeposit" Then
                lblToolTipText.Text = My.Resources.rsEnglish.lblEditDeposit
            ElseIf lblName = "lblBackupDB" Then
                lblToolTipText.Text = My.Resources.rsEnglish.lblBackupDB
            ElseIf lblName = "lblManual" Then
                ' lblManual is in the same position as lblAddUser. It has a tooltip entry in every
                ' language list but no hover picture in Label_Over.
                lblToolTipText.Text = My.Resources.rsEnglish.lblManual
            ElseIf lblName = "lblSupport" Then
                lblToolTipText.Text = My.Resources.rsEnglish.lblSupport
            ElseIf lblName = "lblErpt" Then
                lblToolTipText.Text = My.Resources.rsEnglish.lblSupportticket
            ElseIf lblName = "lblRegKey" Then
                lblToolTipText.Text = My.Resources.rsEnglish.lblReg
            ElseIf lblName = "lblAlign" Then
                lblToolTipText.Text = My.Resources.rsEnglish.lblAlign
            ElseIf lblName = "lblErpt" Then
                lblToolTipText.Text = My.Resources.rsEnglish.lblSupportticket
            ElseIf lblName = "lblBuyNow" Then
                ' lblBuyNow reads the lblBuy resource and lblDefaultPrinter below reads
                ' lblPrinter. When adding a control, check the resource class for the real
                ' property name rather than assuming it matches the control.
                lblToolTipText.Text = My.Resources.rsEnglish.lblBuy
            ElseIf lblName = "lblDefaultPrinter" Then
                lblToolTipText.Text = My.Resources.rsEnglish.lblPrinter
            End If

        End If


        '====================================
        'French
        '==================================

        If language = "fr-FR" Then

            ' The French list has its own set of names; a name missing here keeps whatever text
            ' was showing before, even if the English list handles it.
            If lblName = "lblPayee" Then
                ' Same shape as the English list but reading the French resource class. Each
                ' property used here must exist in that class, independently of the English one,
                ' for the project to compile.
                lblToolTipText.Text = My.Resources.rsFrench.lblPayee
            ElseIf lblName = "lblCust" Then
                lblToolTipText.Text = My.Resources.rsFrench.lblCust
            ElseIf lblName = "lblDeposit" Then
                lblToolTipText.Text = My.Resources.rsFrench.lblDeposit
            ElseIf lblName = "lblWithdrawal" Then
                lblToolTipText.Text = My.Resources.rsFrench.lblWithdrawal
            ElseIf lblName = "lblRecon" Then
                lblToolTipText.Text = My.Resources.rsFrench.lblRecon
            ElseIf lblName = "lblBatch" Then
                lblToolTipText.Text = My.Resources.rsFrench.lblBatch
            ElseIf lblName = "lblCompany" Then
                lblToolTipText.Text = My.Resources.rsFrench.lblCompany
            ElseIf lblName = "lblAddUser" Then
                lblToolTipText.Text = My.Resources.rsFrench.lblAddUser
            ElseIf lblName = "lblEditUser" Then
                lblToolTipText.Text = My.Resources.rsFrench.lblEditUser
            ElseIf lblName = "lblBank" Then
                lblToolTipText.Text = My.Resources.rsFrench.lblBank
            ElseIf lblName = "lblBankBal" Then
                ' lblBankBal appears only in this French list and has no hover picture in
                ' Label_Over. Under en-US or zh-CHS, hovering it leaves the tooltip label as it
                ' was.
                lblToolTipText.Text = My.Resources.rsFrench.lblBankBal
            ElseIf lblName = "lblVoucher" Then
                lblToolTipText.Text = My.Resources.rsFrench.lblVoucher
            ElseIf lblName = "lblCancelCheque" Then
                lblToolTipText.Text = My.Resources.rsFrench.lblCancelCheque
            ElseIf lblName = "lblCancelVoucher" Then
                lblToolTipText.Text = My.Resources.rsFrench.lblCancelVoucher
            ElseIf lblName = "lblEditDeposit" Then
                lblToolTipText.Text = My.Resources.rsFrench.lblEditDeposit
            ElseIf lblName = "lblBackupDB" Then
                lblToolTipText.Text = My.Resources.rsFrench.lblBackupDB
            ElseIf lblName = "lblManual" Then
                lblToolTipText.Text = My.Resources.rsFrench.lblManual
            ElseIf lblName = "lblSupport" Then
                lblToolTipText.Text = My.Resources.rsFrench.lblSupport
            ElseIf lblName = "lblErpt" Then
                ' The French list ends after the support ticket and printer names. lblRegKey,
                ' lblAlign and lblBuyNow have no branch here, so under fr-FR hovering them leaves
                ' the tooltip label holding the last text set by an earlier hover.
                lblToolTipText.Text = My.Resources.rsFrench.lblSupportticket
            ElseIf lblName = "lblDefaultPrinter" Then
                lblToolTipText.Text = My.Resources.rsFrench.lblPrinter
            End If
        End If

        '====================================
        'Chinese
        '==================================

        If language = "zh-CHS" Then
            ' Each language block is checked independently, but only one can match because
            ' language holds a single value.
            If lblName = "lblPayee" Then
                ' The Chinese list follows the English one name for name and maps each control to
                ' the same resource key, read from the Chinese resource class. A change to one of
                ' these two lists usually needs the same change in the other.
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
                lblToolTipText.Text = My.Resources.rsChinese.lblReg
            ElseIf lblName = "lblAlign" Then
                lblToolTipText.Text = My.Resources.rsChinese.lblAlign
            ElseIf lblName = "lblErpt" Then
                lblToolTipText.Text = My.Resources.rsChinese.lblSupportticket
            ElseIf lblName = "lblBuyNow" Then
                lblToolTipText.Text = My.Resources.rsChinese.lblBuy
            ElseIf lblName = "lblDefaultPrinter" Then
                ' A language value other than the three tested, or a name absent from the matching
                ' list, ends the method without touching the tooltip label.
                lblToolTipText.Text = My.Resources.rsChinese.lblPrinter
            End If
        End If
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only for controls wired to it with AddHandler. The
    ''' (Object, EventArgs) signature fits events such as MouseEnter.
    ''' </summary>
    Private Sub Label_Over(sender As Object, e As EventArgs)
        ' Typed as Control rather than a specific label class, so any control wired to this
        ' handler can supply the Name, Cursor and BackgroundImage used below.
        Dim lable As Control
        ' CType throws InvalidCastException if the sender is not a Control, so only controls may
        ' be wired to this handler.
        lable = CType(sender, System.Windows.Forms.Control)


        ' The hand cursor is set on the control itself, so it stays in effect for that control
        ' after the mouse leaves.
        lable.Cursor = System.Windows.Forms.Cursors.Hand
        ' Runs before any image is loaded, so the tooltip still updates when a later
        ' Image.FromFile call throws because a file is missing.
        setToolTip(lable.Name.ToString)

        ' Applied to every sender, including controls with no hover image below. Image.FromFile
        ' throws FileNotFoundException if the file is absent, and GDI+ keeps the file locked while
        ' the Image is in use.
        lable.BackgroundImage = System.Drawing.Image.FromFile(Application.StartupPath & "/Image/MouseOver/bgmover.jpg")

        ' Each branch loads a fresh Image from disk on every hover. A name not listed here gets
        ' only the background image.
        If lable.Name = "lblPayee" Then
            ' The hover picture is assigned through the designer field rather than through lable.
            ' A branch therefore only works while the Name string and the field refer to the same
            ' control. The control ends up with the shared background in BackgroundImage and its
            ' own picture in Image.
            Me.lblPayee.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/Image/MouseOver/payee.jpg")
        ElseIf lable.Name = "lblCust" Then
            ' File names are fixed strings, not derived from control names. For example, lblCust
            ' loads client.jpg and lblDefaultPrinter loads setprinter.jpg, so a new entry needs
            ' both a name test and a matching file under Image/MouseOver.
            Me.lblCust.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/Image/MouseOver/client.jpg")
        ElseIf lable.Name = "lblDeposit" Then
            Me.lblDeposit.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/Image/MouseOver/deposit.jpg")
        ElseIf lable.Name = "lblWithdrawal" Then
            Me.lblWithdrawal.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/Image/MouseOver/withdrawal.jpg")
        ElseIf lable.Name = "lblRecon" Then
            Me.lblRecon.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/Image/MouseOver/recon.jpg")
        ElseIf lable.Name = "lblBatch" Then
            Me.lblBatch.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/Image/MouseOver/batch.jpg")
        ElseIf lable.Name = "lblAlign" Then
            ' lblAlign has a hover picture here in every language but a tooltip only under en-US
            ' and zh-CHS.
            Me.lblAlign.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/Image/MouseOver/align.jpg")
        ElseIf lable.Name = "lblCompany" Then
            Me.lblCompany.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/Image/MouseOver/company.jpg")
        ElseIf lable.Name = "lblEditUser" Then
            Me.lblEditUser.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/Image/MouseOver/edituser.jpg")
        ElseIf lable.Name = "lblBank" Then
            Me.lblBank.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/Image/MouseOver/bank.jpg")
        ElseIf lable.Name = "lblVoucher" Then
            Me.lblVoucher.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/Image/MouseOver/voucher.jpg")
        ElseIf lable.Name = "lblCancelCheque" Then
            Me.lblCancelCheque.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/Image/MouseOver/cancelcheque.jpg")
        ElseIf lable.Name = "lblCancelVoucher" Then
            Me.lblCancelVoucher.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/Image/MouseOver/cancelvoucher.jpg")
        ElseIf lable.Name = "lblEditDeposit" Then
            Me.lblEditDeposit.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/Image/MouseOver/editdeposit.jpg")
        ElseIf lable.Name = "lblBackupDB" Then
            ' The file name backup.jpg differs from the control name lblBackupDB. Keep the file on
            ' disk under this exact name, or every hover on this control throws from
            ' Image.FromFile.
            Me.lblBackupDB.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/Image/MouseOver/backup.jpg")
        ElseIf lable.Name = "lblDefaultPrinter" Then
            ' The path is built by appending a forward-slash relative path to
            ' Application.StartupPath. Windows file APIs accept either slash, so the same file
            ' resolves whichever separator is used.
            Me.lblDefaultPrinter.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/Image/MouseOver/setprinter.jpg")
        ElseIf lable.Name = "lblSupport" Then
            Me.lblSupport.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/Image/MouseOver/support.jpg")
        ElseIf lable.Name = "lblErpt" Then
            ' lblErpt loads supportticket.jpg, matching the lblSupportticket resource that
            ' setToolTip shows for it. The control name itself appears in neither the file name
            ' nor the resource key.
            Me.lblErpt.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/Image/MouseOver/supportticket.jpg")
        ElseIf lable.Name = "lblBuyNow" Then
            Me.lblBuyNow.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/Image/MouseOver/buynow.jpg")
        ElseIf lable.Name = "lblRegKey" Then
            ' lblRegKey loads registration.jpg here, while setToolTip reads the lblReg resource
            ' for it under en-US and zh-CHS and nothing under fr-FR.
            Me.lblRegKey.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/Image/MouseOver/registration.jpg")
        ElseIf lable.Name = "lblExit" Then
            ' lblExit is the only name in this chain with no branch in any setToolTip language
            ' list. Hovering it changes its picture and background while the tooltip label keeps
            ' the previous text.
            Me.lblExit.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/Image/MouseOver/exit.jpg")
        End If

    End Sub

End Class
End Namespace
