' Declares the main form's twenty-three menu labels and attaches the same pair of mouse handlers
' to each of them. addHandler_Label pairs MouseMove with Label_Over and MouseLeave with
' Label_Leave for every label. The labels must exist before that method runs, and running it again
' adds every handler a second time.
Namespace ValmeRex
Partial Public Class FrmMainForm
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' These fields are WithEvents, but their events are hooked with AddHandler rather than Handles
    ''' clauses. A subscription therefore stays with the label object that was in the field when
    ''' addHandler_Label ran. Putting a new label into a field later leaves that label without hover
    ''' handlers until the method runs again.
    ''' </summary>
    Friend WithEvents lblCompany As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblAlign As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblBank As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblEditUser As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblEditDeposit As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblCancelVoucher As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblCancelCheque As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblBatch As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblWithdrawal As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblDeposit As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblRecon As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblDefaultPrinter As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblVoucher As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblCust As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblPayee As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblBackupDB As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblAdvSearch As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblSupport As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblErpt As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblBuyNow As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblRegKey As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblExit As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblDemo As Telerik.WinControls.UI.RadLabel

    ''' <summary>
    ''' Each field must already hold a label, because AddHandler on a field that is Nothing throws
    ''' NullReferenceException. AddHandler does not check for existing subscriptions, so a second
    ''' call makes each handler fire twice per event.
    ''' </summary>
    Public Sub addHandler_Label()
        ' MouseMove fires repeatedly while the pointer moves over a label, not once on entry.
        ' Label_Over can therefore run many times before the matching MouseLeave.
        AddHandler lblPayee.MouseMove, AddressOf Label_Over
        AddHandler lblPayee.MouseLeave, AddressOf Label_Leave
        AddHandler lblCust.MouseMove, AddressOf Label_Over
        AddHandler lblCust.MouseLeave, AddressOf Label_Leave
        AddHandler lblDeposit.MouseMove, AddressOf Label_Over
        AddHandler lblDeposit.MouseLeave, AddressOf Label_Leave
        AddHandler lblWithdrawal.MouseMove, AddressOf Label_Over
        AddHandler lblWithdrawal.MouseLeave, AddressOf Label_Leave
        AddHandler lblRecon.MouseMove, AddressOf Label_Over
        AddHandler lblRecon.MouseLeave, AddressOf Label_Leave
        AddHandler lblBatch.MouseMove, AddressOf Label_Over
        AddHandler lblBatch.MouseLeave, AddressOf Label_Leave
        AddHandler lblAlign.MouseMove, AddressOf Label_Over
        AddHandler lblAlign.MouseLeave, AddressOf Label_Leave
        AddHandler lblCompany.MouseMove, AddressOf Label_Over
        AddHandler lblCompany.MouseLeave, AddressOf Label_Leave
        AddHandler lblEditUser.MouseMove, AddressOf Label_Over
        AddHandler lblEditUser.MouseLeave, AddressOf Label_Leave
        AddHandler lblBank.MouseMove, AddressOf Label_Over
        AddHandler lblBank.MouseLeave, AddressOf Label_Leave
        AddHandler lblVoucher.MouseMove, AddressOf Label_Over
        AddHandler lblVoucher.MouseLeave, AddressOf Label_Leave
        AddHandler lblCancelCheque.MouseMove, AddressOf Label_Over
        AddHandler lblCancelCheque.MouseLeave, AddressOf Label_Leave
        AddHandler lblCancelVoucher.MouseMove, AddressOf Label_Over
        AddHandler lblCancelVoucher.MouseLeave, AddressOf Label_Leave
        AddHandler lblEditDeposit.MouseMove, AddressOf Label_Over
        AddHandler lblEditDeposit.MouseLeave, AddressOf Label_Leave
        AddHandler lblBackupDB.MouseMove, AddressOf Label_Over
        AddHandler lblBackupDB.MouseLeave, AddressOf Label_Leave
        AddHandler lblDefaultPrinter.MouseMove, AddressOf Label_Over
        AddHandler lblDefaultPrinter.MouseLeave, AddressOf Label_Leave
        AddHandler lblSupport.MouseMove, AddressOf Label_Over
        AddHandler lblSupport.MouseLeave, AddressOf Label_Leave
        AddHandler lblErpt.MouseMove, AddressOf Label_Over
        AddHandler lblErpt.MouseLeave, AddressOf Label_Leave
        AddHandler lblBuyNow.MouseMove, AddressOf Label_Over
        AddHandler lblBuyNow.MouseLeave, AddressOf Label_Leave
        AddHandler lblRegKey.MouseMove, AddressOf Label_Over
        AddHandler lblRegKey.MouseLeave, AddressOf Label_Leave
        AddHandler lblExit.MouseMove, AddressOf Label_Over
        AddHandler lblExit.MouseLeave, AddressOf Label_Leave
        AddHandler lblAdvSearch.MouseMove, AddressOf Label_Over
        AddHandler lblAdvSearch.MouseLeave, AddressOf Label_Leave
        ' lblDemo is the last of the twenty-three declared labels. A label added to the field list
        ' needs its own pair of lines here to get the same hover behaviour.
        AddHandler lblDemo.MouseMove, AddressOf Label_Over
        AddHandler lblDemo.MouseLeave, AddressOf Label_Leave
    End Sub

End Class
End Namespace
