Imports System.IO
Imports System.Xml
Namespace ValmeRex
''' <summary>
''' Shows one template of the library (Cheque\ChqTemplate\Chq_&lt;name&gt;.xml): its cheque image and
''' each field at its place, in its font. Previous/Next walk the list frmChqTemplate built.
''' </summary>
Public Class FrmChequeTemplate
    Dim dtTemplate As DataTable
    Dim TmpIndex As Integer

    ''' <summary>
    ''' Only the table and index are kept; the name shown comes from column 0 of the row at that
    ''' index, which Previous and Next move along.
    ''' </summary>
    Public Sub get_TmpName(ByVal TmpNo As Integer, ByVal TmpName As String, ByVal index As Integer, ByVal dt As DataTable)
        dtTemplate = dt
        TmpIndex = index
        show_Template()
    End Sub

    Private Sub show_Template()
        Try
            Dim TmpName As String = dtTemplate.Rows(TmpIndex).Item(0).ToString
            Me.Text = "Cheque Template - " & TmpName
            ' With three templates, index 0 disables Previous and index 2 disables Next, which
            ' keeps the click handlers inside the table.
            btnPrevious.Enabled = TmpIndex > 0
            btnNext.Enabled = TmpIndex < dtTemplate.Rows.Count - 1
            ' Clearing the labels and image first stops fields of the template shown before from
            ' staying on the panel.
            pLayout.Controls.Clear()
            pLayout.BackgroundImage = Nothing
            Dim doc As New XmlDocument
            doc.XmlResolver = Nothing
            doc.Load(Application.StartupPath & "\Cheque\ChqTemplate\Chq_" & TmpName & ".xml")
            For Each node As XmlNode In doc.GetElementsByTagName("Control")
                Dim name As String = node.ChildNodes.Item(0).InnerText
                ' Children 1 to 4 are X, Y, width and height; non-numeric text makes CInt throw,
                ' which the catch reports.
                Dim bounds As New Rectangle(CInt(node.ChildNodes.Item(1).InnerText), CInt(node.ChildNodes.Item(2).InnerText), CInt(node.ChildNodes.Item(3).InnerText), CInt(node.ChildNodes.Item(4).InnerText))
                If name = "pLayout" Then
                    pLayout.Size = bounds.Size
                    If node.ChildNodes.Item(14).InnerText <> "" Then
                        ' Child 14 holds the image as base64 text, decoded to bytes and stretched
                        ' over the panel sized just above.
                        pLayout.BackgroundImage = Image.FromStream(New MemoryStream(Convert.FromBase64String(node.ChildNodes.Item(14).InnerText)))
                        pLayout.BackgroundImageLayout = ImageLayout.Stretch
                    End If
                ElseIf name <> "pGrid" And name <> "lblDigitalSignature" Then
                    Dim lbl As New Label
                    lbl.Name = name
                    ' The caption is the control name without "lbl", so "lblPayee" reads "Payee".
                    lbl.Text = name.Replace("lbl", "")
                    lbl.Bounds = bounds
                    lbl.BackColor = Color.Transparent
                    lbl.BorderStyle = BorderStyle.FixedSingle
                    ' Child 5 is the font family, child 6 the size (Val gives 0 for text without a
                    ' leading number, which Font rejects) and child 7 the bold flag.
                    lbl.Font = New Font(node.ChildNodes.Item(5).InnerText, CSng(Val(node.ChildNodes.Item(6).InnerText)), If(CBool(node.ChildNodes.Item(7).InnerText), FontStyle.Bold, FontStyle.Regular))
                    pLayout.Controls.Add(lbl)
                End If
            Next
            ' The buttons sit under the cheque, and the window takes the cheque's size.
            btnPrevious.Top = pLayout.Bottom + 10 : btnNext.Top = btnPrevious.Top : btnClose.Top = btnPrevious.Top
            ' Close is right-aligned with the cheque; the client area then leaves a 12-pixel
            ' margin right of the panel and below the buttons.
            btnClose.Left = pLayout.Right - btnClose.Width
            Me.ClientSize = New Size(pLayout.Right + 12, btnClose.Bottom + 12)
        Catch ex As Exception
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnPrevious_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrevious.Click
        TmpIndex -= 1
        show_Template()
    End Sub

    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNext.Click
        TmpIndex += 1
        show_Template()
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
End Namespace
