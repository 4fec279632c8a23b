' A user control that shows countries, their banks and each bank's accounts for the current
' company as a three-level tree, with panels showing the details of a country or bank. The load
' routine applies localized captions, reloads the country, bank and account tables, calls
' AddCountrywithBanks, then ticks chkBankCountry and expands the tree. AddNodes rebuilds the tree
' from freshly fetched tables and puts the company's own country first, with its detail panel
' open. ShowCountry and ShowBank look up one row by key and copy its fields into text boxes. All
' of these share dtCountry, dtBank and dtAccount.
Imports System.Globalization
Imports System.ComponentModel

Namespace GUI
Partial Public Class frmBankDetail
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents BreezeTheme1 As Telerik.WinControls.Themes.BreezeTheme
    Friend WithEvents pnlCountry As Telerik.WinControls.UI.RadPanel
    Friend WithEvents txtFractionUnit As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel5 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtMainUnit As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel6 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtCurrencyCode As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtCurrencyName As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtCountry As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnAddCountry As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadPanel2 As Telerik.WinControls.UI.RadPanel
    Friend WithEvents RadButton2 As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnAddBank As Telerik.WinControls.UI.RadButton
    Friend WithEvents pnlBank As Telerik.WinControls.UI.RadPanel
    Friend WithEvents txtBankDept As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel8 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel11 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtBankCode As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel12 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents pnlAccount As Telerik.WinControls.UI.RadPanel
    Friend WithEvents txtEndChqNo As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel7 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtCurrency As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel9 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtStartChqNo As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel10 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtAccountNumber As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel13 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel14 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtCompanyName As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel15 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents rdoDeactive As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoActive As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents pButton As System.Windows.Forms.Panel
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
    Friend WithEvents pTreeView As System.Windows.Forms.Panel
    Friend WithEvents tvAccounts As Telerik.WinControls.UI.RadTreeView
    Friend WithEvents chkBankCountry As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents txtOpeningBalance As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel16 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnEdit As Telerik.WinControls.UI.RadButton

    ''' <summary>
    ''' The order matters: captions are localized first, then the tables are fetched, and the tree
    ''' is built only after that. Any exception is reported in a message box and is not rethrown.
    ''' </summary>
    Private Sub frmBankDetail_Load(sender As Object, e As EventArgs)
        Try
            ChangeLanguage(SubMain.App_Language)

            dtCountry.Clear()
            dtBank.Clear()
            dtAccount.Clear()
            dtCompany.Clear()
            dtCountry = oBLCountry.SelectAll

            dtBank = oBLBank.SelectAll

            dtAccount = oBLAccount.SelectAllbyCompID(SubMain.CompID)


            AddCountrywithBanks()
            chkBankCountry.Checked = True
            tvAccounts.ExpandAll()
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
    End Sub


    ''' <summary>
    ''' Stores the chosen language in SubMain.Language, then applies the resources for that culture
    ''' to the control itself ("$this") and to each child, matching on the child's Name. An unknown
    ''' culture name makes the CultureInfo constructor throw.
    ''' </summary>
    Private Sub ChangeLanguage(lang As String)
        SubMain.Language = lang
        Dim res As New System.ComponentModel.ComponentResourceManager(Me.[GetType]())
        Dim info As New CultureInfo(lang)
        res.ApplyResources(Me, "$this", info)
        For Each cont As Control In Me.Controls
            ' Only one level of nesting is covered: controls inside a top-level Panel or RadPanel
            ' get resources, but controls nested deeper do not.
            If TypeOf cont Is Panel Or TypeOf cont Is Telerik.WinControls.UI.RadPanel Then
                For Each cont1 As Control In cont.Controls
                    res.ApplyResources(cont1, cont1.Name, info)
                Next
            End If
            res.ApplyResources(cont, cont.Name, info)
        Next
    End Sub

    ''' <summary>
    ''' Reloads the country and bank tables and the current company's accounts, then clears the tree
    ''' and rebuilds it as country, then bank, then account nodes. Errors are reported in a message
    ''' box.
    ''' </summary>
    Private Sub AddNodes()
        Try
            dtCountry.Clear()
            dtBank.Clear()
            dtAccount.Clear()

            dtCountry = oBLCountry.SelectAll
            dtBank = oBLBank.SelectAll

            ' Company 1 keeps the demo banks. For any other company, bank rows whose BankCode
            ' contains "(Demo)" are marked deleted. The later Select calls use the default row
            ' state, so they skip deleted rows.
            If SubMain.CompID > 1 Then
                For n As Integer = 0 To dtBank.Rows.Count - 1
                    If dtBank.Rows(n).Item("BankCode").ToString.Contains("(Demo)") Then
                        dtBank.Rows(n).Delete()
                    End If
                Next
            End If

            dtAccount = oBLAccount.SelectAllbyCompID(SubMain.CompID)

            tvAccounts.Nodes.Clear()
            Dim i As Integer
            For i = 0 To dtCountry.Rows.Count - 1

                ' Column 1 of the country row is parsed as an integer to build a numeric filter.
                ' For example, "44" gives "CountryCode=44 ". A value that is not numeric throws
                ' here.
                Dim dr1() As DataRow = dtBank.Select("CountryCode=" + CInt(dtCountry.Rows(i).Item(1).ToString()).ToString + " ")

                ' The node shows column 2 and stores CountryCode as its value. The colour shows
                ' how much data lies below: gray means no banks and blue means it has banks. A
                ' bank node starts dark gray and turns red once it has any accounts.
                Dim ndCountryNode As New Telerik.WinControls.UI.RadTreeNode(dtCountry.Rows(i).Item(2).ToString())
                ndCountryNode.ForeColor = Color.Gray
                ndCountryNode.Value = dtCountry.Rows(i).Item("CountryCode").ToString()

                If (dr1.Length > 0) Then
                    ndCountryNode.ForeColor = Color.Blue
                    For j = 0 To dr1.Length - 1
                        Dim ndBank As New Telerik.WinControls.UI.RadTreeNode(dr1(j).Item("BankCode").ToString)
                        ndBank.Value = dr1(j).Item("BankCode").ToString()
                        ndBank.ForeColor = Color.DarkGray
                        ndCountryNode.Nodes.Add(ndBank)

                        ' Single quotes are doubled so that a code such as A'B becomes 'A''B'
                        ' inside the filter string.
                        Dim dr As DataRow() = dtAccount.Select("BankCode='" + dr1(j).Item("BankCode").ToString.Replace("'", "''") + "'")
                        Dim k As Integer

                        For k = 0 To dr.Length - 1
                            ndBank.ForeColor = Color.Red
                            Dim ndAccountNo As New Telerik.WinControls.UI.RadTreeNode(dr(k).Item("AccountNumber").ToString)
                            ' Each account node stores the first column of its account row as its
                            ' value, and the account number as its text.
                            ndAccountNo.Value = dr(k).Item(0)
                            ndAccountNo.ForeColor = Color.BlueViolet
                            ndBank.Nodes.Add(ndAccountNo)

                        Next

                    Next

                End If

                ' The company's own country is inserted at the top and selected. The country panel
                ' is shown at a fixed position while the bank and account panels are hidden.
                ' Adding a bank is enabled and RadButton2 is disabled.
                If ndCountryNode.Text = SubMain.Comp_Country Then
                    tvAccounts.Nodes.Insert(0, ndCountryNode)
                    ndCountryNode.Selected = True
                    Dim pnlCountryLoc As New Point()
                    pnlCountryLoc.X = 310
                    pnlCountryLoc.Y = 265
                    pnlCountry.Visible = True
                    pnlCountry.Location = pnlCountryLoc

                    pnlAccount.Visible = False
                    pnlBank.Visible = False
                    ' The node value is a string and is converted to an Integer when passed as ID.
                    ShowCountry(ndCountryNode.Value)
                    btnAddBank.Enabled = True
                    RadButton2.Enabled = False
                Else
                    tvAccounts.Nodes.Add(ndCountryNode)
                End If

            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Fetches the country table again, filters on CountryCode and fills five text boxes from the
    ''' first match. If no row matches, dr(0) throws; this method does not catch it, so the caller's
    ''' handler reports it.
    ''' </summary>
    Private Sub ShowCountry(ByVal ID As Integer)
        dtCountry.Clear()
        dtCountry = oBLCountry.SelectAll
        Dim dr() As DataRow = dtCountry.Select("CountryCode=" & ID & "")
        txtCountry.Text = dr(0).Item("CountryName")
        txtCurrencyName.Text = dr(0).Item("CurrencyName")
        txtCurrencyCode.Text = dr(0).Item("CurrencyCode")
        txtMainUnit.Text = dr(0).Item("MainUnit")
        txtFractionUnit.Text = dr(0).Item("FractionUnit")
    End Sub

    ''' <summary>
    ''' Uses dtBank as it was last loaded and does not fetch it again. The code field shows the
    ''' argument exactly as passed. The description comes from the first matching row, and if no row
    ''' matches, dr(0) throws.
    ''' </summary>
    Private Sub ShowBank(ByVal Code As String)
        Dim dr() As DataRow = dtBank.Select("BankCode='" & Replace(Code, "'", "''") & "'")
        txtBankCode.Text = Code
        txtBankDept.Text = dr(0).Item("Description")
    End Sub
End Class
End Namespace
