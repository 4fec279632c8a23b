Imports System.IO
Imports System.Reflection
Imports System.Xml.Linq
Imports System.Windows.Forms
Imports Xunit
Imports GUI
Imports ValmeRex

' Cheque layout jobs: the Cheque Alignment tab (frmChequeForm) saves a moved field to
' Cheque\ChqTemplate\Tpl_<bank>.xml, which the reprint (frmEditChequePrinting) reads back; reset
' restores the default layout; an exported template is imported into another bank.
<Collection("Database")>
Public Class ChequeLayoutTests
    Inherits DatabaseTest
    Implements IDisposable

    Private ReadOnly tpl As String = Path.Combine(Application.StartupPath, "Cheque", "ChqTemplate")

    Public Sub New()
        CompID = 1 : appName = "ValmeRex 8.0" : App_Language = "en-US" : iconPath = "cp.ico"
        Directory.CreateDirectory(tpl)
        Directory.CreateDirectory(Path.Combine(Application.StartupPath, "Cheque", "ChequeLogo"))
        NewAccount(1, "111")
    End Sub

    ''' <summary>Runs action, answering Yes to each message box it shows, and its file dialog (Mono's)
    ''' with file where one is given; returns the boxes' texts.</summary>
    Private Shared Function Answering(action As Action, Optional file As String = Nothing) As List(Of String)
        Dim texts As New List(Of String)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   If f.GetType().Name = "MessageBoxForm" Then
                                       texts.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                                       ' Mono's box answers with the button pressed: click Yes, else close it
                                       Dim yes = f.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = "Yes")
                                       If yes IsNot Nothing Then yes.PerformClick() Else f.Close()
                                   ElseIf file IsNot Nothing AndAlso f.GetType().Name = "DialogForm" AndAlso f.Visible Then
                                       f.Controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                                       f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Dispose()
        End Try
        Return texts
    End Function

    Private Shared host As Form

    ''' <summary>Closes the test's window, then drops its database copy.</summary>
    Public Sub DisposeHost() Implements IDisposable.Dispose
        If host IsNot Nothing Then host.Dispose() : host = Nothing
        MyBase.Dispose()
    End Sub

    Private Shared Function Aligned() As frmChequeForm
        host = New Form With {.Size = New Drawing.Size(1100, 750)}
        Dim f As New frmChequeForm With {.Dock = DockStyle.Fill}
        host.Controls.Add(f)
        host.Show()
        Application.DoEvents()
        Return f
    End Function

    Private Shared Sub Choose(f As frmChequeForm, bank As String)
        File.Delete(Path.Combine(Application.StartupPath, "Cheque", "ChqTemplate", "Tpl_" & bank & ".xml"))
        ' choosing a bank without a template shows the load error; reset writes the default and loads it
        Answering(Sub()
                      f.ddlBank.Text = bank
                      f.btnDelete.PerformClick()
                      f.ddlBank.SelectedIndex = If(f.ddlBank.FindStringExact(bank) = 0, 1, 0)   ' another bank, then this one again:
                      f.ddlBank.SelectedIndex = f.ddlBank.FindStringExact(bank)         ' its layout opens for editing
                      Application.DoEvents()
                  End Sub)
    End Sub

    <Fact>
    Public Sub MovedFieldIsSavedAndReadByThePrintingPath()
        Dim f = Aligned()
        Choose(f, "B1")
        f.lblRecipient.Left = 123
        Answering(Sub() f.btnSave.PerformClick())
        Dim p As New frmEditChequePrinting
        p.get_chqinfo(1, "B1", New Date(2011, 2, 1), "Mary", "CROSS", 12.5, 1, 1)
        p.formLoad()
        Assert.Equal(123, p.pLayout.Controls("lblRecipient").Left)
        Assert.Equal("Mary", p.pLayout.Controls("lblRecipient").Text)
    End Sub

    ' Manage Cheque's reprint of a cheque of 15 Dec 2026 on a saved layout of the default date format:
    ' the date as Cheque Printing prints it (15 12 26, no extra year boxes), Print and Close below the cheque.
    <Fact>
    Public Sub ReprintShowsTheDateInTheLayoutsFormatAndItsButtonsBelowTheCheque()
        Dim f = Aligned()
        Choose(f, "B1")
        Answering(Sub() f.btnSave.PerformClick())
        Dim p As New frmEditChequePrinting
        p.get_chqinfo(1, "B1", New Date(2026, 12, 15), "Mary", "CROSS", 12.5, 1, 1)
        p.formLoad()
        Assert.Equal("151226", String.Concat({"lblD1", "lblD2", "lblM1", "lblM2", "lblY1", "lblY2"}.Select(Function(n) p.pLayout.Controls(n).Text)))
        Assert.Null(p.pLayout.Controls("lblY3"))
        For Each btn In {p.btnPrint, p.btnClose}
            Assert.True(btn.Top > p.pLayout.Bottom AndAlso p.ClientRectangle.Contains(btn.Bounds))
        Next
    End Sub

    ' Manage Cheque's reprint of 321.09 prints the amount and its words as Cheque Printing prints them,
    ' with stars only where the layout asks for them (here on the amount).
    <Fact>
    Public Sub ReprintPrintsTheAmountAndWordsAsChequePrintingDoes()
        Dim f = Aligned()
        Choose(f, "B1")
        f.chkstarAmount.Checked = True
        Answering(Sub() f.btnSave.PerformClick())
        Dim p As New frmEditChequePrinting
        p.get_chqinfo(1, "B1", New Date(2026, 12, 15), "Kim Traders", "CROSS", 321.09, 1, 1)
        p.formLoad()
        Assert.Equal({"***321.09***", "Three Hundred Twenty One Dollar and Nine Cent Only"}, {p.pLayout.Controls("lblAmount").Text, p.pLayout.Controls("lblAmountWord1").Text})
    End Sub

    ' The preview's Print for a bank whose template file is missing shows why, and sends no blank page.
    <Fact>
    Public Sub PreviewPrintOfABankWithoutItsTemplateShowsTheError()
        Dim p As New frmImportCheque With {.BankCode = "B9"}
        Dim texts = Answering(Sub()
                                  p.Show()
                                  p.btnPrint.PerformClick()
                              End Sub)
        Assert.Contains(texts, Function(text) text.Contains("Tpl_B9.xml"))
    End Sub

    <Fact>
    Public Sub ResetRestoresTheDefaultLayout()
        Dim f = Aligned()
        Choose(f, "B1")
        Dim defaultLeft = f.lblRecipient.Left
        f.lblRecipient.Left = defaultLeft + 50
        Answering(Sub() f.btnSave.PerformClick())
        f.ddlBank.Text = "B1"
        Answering(Sub() f.btnDelete.PerformClick())
        Assert.Equal(defaultLeft, f.lblRecipient.Left)
    End Sub

    <Fact>
    Public Sub ExportedTemplateImportsIntoAnotherBank()
        Dim f = Aligned()
        Choose(f, "B1")
        f.lblAmount.Left = 456
        Answering(Sub() f.btnSave.PerformClick())
        ' the export's form: Tpl_ records with the image in BgImage, under Chq_<name>.xml
        File.Copy(Path.Combine(tpl, "Tpl_B1.xml"), Path.Combine(tpl, "Chq_Sample.xml"), True)
        Dim imp As New FrmChequeImport
        imp.ImportTemplate("Sample", "B2")
        Dim p As New frmEditChequePrinting
        p.get_chqinfo(1, "B2", New Date(2011, 2, 1), "Mary", "BEARER", 12.5, 1, 1)
        p.formLoad()
        Assert.Equal(456, p.pLayout.Controls("lblAmount").Left)
        Assert.Null(p.pLayout.Controls("lblACPay"))
    End Sub

    <Fact>
    Public Sub SaveKeepsTheBanksOffsetsInChqLRTB()
        Dim f = Aligned()
        Choose(f, "B1")
        Answering(Sub() f.btnSave.PerformClick())
        Assert.Equal(1, New BL.clsChq_LRTB().SelectByBankCode("B1").Rows.Count)
    End Sub

    <Fact>
    Public Sub ChequeScanIsSavedAndReopened()
        ' the build makes the scan folder beside the program, as it makes Cheque\ChqTemplate
        Assert.True(Directory.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "ValmeRex", "bin", "Debug", "Cheque", "ChequeLogo")))
        Dim scan As String = Path.Combine(Path.GetTempPath(), "scan_" & Guid.NewGuid().ToString("N") & ".jpg")
        Using bmp As New Drawing.Bitmap(200, 100)
            bmp.Save(scan, Drawing.Imaging.ImageFormat.Jpeg)
        End Using
        Dim f = Aligned()
        Choose(f, "B1")
        Answering(Sub() f.btnSelectImage.PerformClick(), scan)
        Answering(Sub() f.btnSave.PerformClick())
        File.Delete(scan)
        Answering(Sub()
                      f.ddlBank.SelectedIndex = If(f.ddlBank.FindStringExact("B1") = 0, 1, 0)   ' another bank, then B1 again
                      f.ddlBank.SelectedIndex = f.ddlBank.FindStringExact("B1")
                  End Sub)
        Assert.NotNull(f.pLayout.BackgroundImage)
    End Sub

    ' The alignment dialog that Cheque Printing with voucher opens (ChequeForm).
    <Fact>
    Public Sub AlignmentDialogHasTheTabsTextsAndPlacesAndKeepsTheCrossingLine()
        Choose(Aligned(), "B1")
        Dim d As New ChequeForm
        d.From_Cheque_Printing("B1")
        Answering(Sub() d.Show())
        Assert.Equal({"Select", "Clear", "Font", "WIDTH:", "HEIGHT:", ""}, {d.btnSelectImage.Text, d.RadButton1.Text, d.RadDropDownButton1.Text, d.RadLabel4.Text, d.RadLabel3.Text, d.btnNewTop.Text})
        ' the date formats lie inside their group, clear of the star check boxes
        Assert.True(d.groupbox2.ClientRectangle.Contains(d.rdoDateFormat4.Bounds))
        Assert.False(d.groupbox2.Bounds.IntersectsWith(d.chkstarPayee.Bounds))
        Answering(Sub() d.btnSave.PerformClick())
        d.Dispose()
        Dim line = XDocument.Load(Path.Combine(tpl, "Tpl_B1.xml")).Descendants("Control").First(Function(c) c.Element("ControlName").Value = "lblLine")
        Assert.Equal({"37", "3"}, {line.Element("Width").Value, line.Element("Height").Value})
    End Sub

    ' In the alignment dialog, date format 4 hides the two month boxes for fm; choosing another format brings them back.
    <Fact>
    Public Sub AlignmentDialogShowsTheMonthBoxesAgainAfterDateFormat4()
        Choose(Aligned(), "B1")
        Dim d As New ChequeForm
        d.From_Cheque_Printing("B1")
        Answering(Sub() d.Show())
        d.rdoDateFormat4.IsChecked = True
        d.rdoDefaultDate.IsChecked = True
        Assert.Equal({True, True, False}, {d.lblM1.Visible, d.lblM2.Visible, d.fm.Visible})
        d.Dispose()
    End Sub

    ' The amount in words ticked starred and in capitals, saved, and opened in a new Cheque Alignment tab: its boxes and
    ' words show both, and a save without a change keeps both in the template.
    <Fact>
    Public Sub StarredCapitalWordsAreReopenedAndSavedAgain()
        Dim f = Aligned()
        Choose(f, "B1")
        For Each chk In {f.chkstarAmountinWords, f.chkprintAllCapt}
            ChequePrintingTests.Handler(chk, "OnClick", EventArgs.Empty)
        Next
        Answering(Sub() f.btnSave.PerformClick())
        host.Dispose()
        Dim g = Aligned()
        Answering(Sub()
                      g.ddlBank.SelectedIndex = If(g.ddlBank.FindStringExact("B1") = 0, 1, 0)
                      g.ddlBank.SelectedIndex = g.ddlBank.FindStringExact("B1")
                  End Sub)
        Assert.True(g.chkstarAmountinWords.Checked And g.chkprintAllCapt.Checked)
        Assert.Equal("*** AMOUNT IN WORDS#1 ***", g.lblAmountWord1.Text)
        Answering(Sub() g.btnSave.PerformClick())
        Dim words = XDocument.Load(Path.Combine(tpl, "Tpl_B1.xml")).Descendants("Control").First(Function(c) c.Element("ControlName").Value = "lblAmountWord1")
        Assert.Equal({"True", "True"}, {words.Element("Star").Value, words.Element("AllCap").Value})
    End Sub
End Class
