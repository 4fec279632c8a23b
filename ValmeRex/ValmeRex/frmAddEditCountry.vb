Namespace ValmeRex
''' <summary>
''' Adds a country (CountryCode 0) or edits the country whose CountryCode the caller sets. The code
''' is the number the banks refer to, so it is entered once and not changed afterwards.
''' </summary>
Public Class frmAddEditCountry
    Dim oBLCountry As New BL.clsCountry
    Dim oCountry As New Modal.clsCountry
    ''' <summary>
    ''' Set by the caller before the form is shown. A value of 0 means a new country.
    ''' </summary>
    Public CountryCode As Integer

    Private Sub frmAddEditCountry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' This loop clears only the text boxes placed directly on the form.
            For Each ctl As Control In Me.Controls
                If TypeOf ctl Is Telerik.WinControls.UI.RadTextBox Then ctl.Text = ""
            Next
            ' The code can be typed only when adding a country.
            txtCountryCode.ReadOnly = CountryCode > 0
            If CountryCode > 0 Then
                ' The list is filtered in memory. If nothing matches, every box stays empty while
                ' the code box stays read-only.
                Dim dr As DataRow() = oBLCountry.SelectAll().Select("CountryCode=" & CountryCode)
                If dr.Length > 0 Then
                    txtCountryCode.Text = dr(0)("CountryCode").ToString
                    txtCountryName.Text = dr(0)("CountryName").ToString
                    txtCurrencyName.Text = dr(0)("CurrencyName").ToString
                    txtCurrencyCode.Text = dr(0)("CurrencyCode").ToString
                    txtMainUnit.Text = dr(0)("MainUnit").ToString
                    txtFractionUnit.Text = dr(0)("FractionUnit").ToString
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Function Check_Null() As Boolean
        Dim code As Integer
        ' OrElse tests the value only after it has parsed, so "abc", "0" and "-3" are all rejected
        ' and only a positive whole number passes.
        If Not Integer.TryParse(txtCountryCode.Text, code) OrElse code <= 0 Then
            MessageBox.Show("Please enter Country Code.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtCountryCode.Focus()
            Return False
        ElseIf txtCountryName.Text.Trim = "" Then
            MessageBox.Show("Please enter Country Name.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtCountryName.Focus()
            Return False
        ElseIf txtCurrencyCode.Text.Trim = "" Then
            MessageBox.Show("Please enter Currency Code.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtCurrencyCode.Focus()
            Return False
        End If
        Return True
    End Function

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            If Check_Null() = False Then Exit Sub
            With oCountry
                ' CInt cannot fail here, because Check_Null has already parsed this text.
                .CountryCode = CInt(txtCountryCode.Text)
                .CountryName = txtCountryName.Text.Trim
                .CurrencyName = txtCurrencyName.Text.Trim
                .CurrencyCode = txtCurrencyCode.Text.Trim
                .MainUnit = txtMainUnit.Text.Trim
                .FractionUnit = txtFractionUnit.Text.Trim
            End With
            If CountryCode = 0 Then
                ' A new country may take neither a code nor a name already in the list.
                Dim dt As DataTable = oBLCountry.SelectAll()
                ' Either kind of match rejects the new country. For example, code 44 with a name
                ' already in the list is refused even if 44 itself is free. Quotes in the name are
                ' doubled for the filter.
                If dt.Select("CountryCode=" & oCountry.CountryCode).Length > 0 Or dt.Select("CountryName='" & oCountry.CountryName.Replace("'", "''") & "'").Length > 0 Then
                    MessageBox.Show("Country already exist in database.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                oBLCountry.DBInsert(oCountry)
            Else
                ' Only oCountry is passed, and its code is the one loaded into the read-only box.
                ' Edits are not compared against other countries' names.
                oBLCountry.DBUpdate(oCountry)
            End If
            MessageBox.Show("Country information has been saved successfully.", appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Catch ex As Exception
            ' Any failure is reported and the form stays open, so the user can correct the input
            ' and save again.
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
End Namespace
