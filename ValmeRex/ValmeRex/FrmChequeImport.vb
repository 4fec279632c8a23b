Imports System.IO
Imports System.Xml
Namespace ValmeRex
''' <summary>
''' Imports an exported cheque template (Chq_&lt;name&gt;.xml in Cheque\ChqTemplate) as the layout of
''' one of the company's banks (Tpl_&lt;bank&gt;.xml). The cheque image the export carries in the
''' pLayout record goes to Cheque\ChequeLogo\Cheque_&lt;bank&gt;.txt, as save_alignment keeps it.
''' </summary>
Public Class FrmChequeImport
    ''' <summary>
    ''' Folder holding both the exported Chq_ templates and the Tpl_ bank layouts that
    ''' ImportTemplate writes; the trailing backslash lets file names be appended directly.
    ''' </summary>
    Dim filepath As String = Application.StartupPath & "\Cheque\ChqTemplate\"
    Dim oBLAccount As New BL.clsAccount

    Private Sub FrmChequeImport_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ddlTemplate.Items.Clear()
            ' Each entry is the file name between the "Chq_" prefix and the first dot, so
            ' "Chq_Standard.xml" is listed as "Standard".
            For Each fl As FileInfo In New DirectoryInfo(filepath).GetFiles("Chq_*.xml")
                ddlTemplate.Items.Add(fl.Name.Substring(4, fl.Name.IndexOf(".") - 4))
            Next
            ' ToTable(True, "BankCode") keeps one row per distinct bank code, so a bank with
            ' several accounts appears once.
            ddlBank.DataSource = oBLAccount.SelectByCompID(SubMain.CompID).DefaultView.ToTable(True, "BankCode")
            ddlBank.DisplayMember = "BankCode"
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnImport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnImport.Click
        Try
            If ddlTemplate.Text = "" Or ddlBank.Text = "" Then
                MessageBox.Show("Please select a Cheque Template and a Bank.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' Any failure while reading, writing or saving falls to the catch below, so the
            ' success message and closing follow only a completed import.
            ImportTemplate(ddlTemplate.Text, ddlBank.Text)
            MessageBox.Show("Successfully Imported!", appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Writes Tpl_&lt;bank&gt;.xml from Chq_&lt;template&gt;.xml, child by child.
    ''' </summary>
    Public Sub ImportTemplate(ByVal template As String, ByVal bank As String)
        Dim doc As New XmlDocument
        ' With no resolver, loading does not fetch external DTDs or entities that the template
        ' refers to.
        doc.XmlResolver = Nothing
        doc.Load(filepath & "Chq_" & template & ".xml")
        For Each node As XmlNode In doc.GetElementsByTagName("Control")
            ' Child 0 is the control name and child 14 the image text; only a pLayout record that
            ' carries an image is changed.
            If node.ChildNodes.Item(0).InnerText = "pLayout" AndAlso node.ChildNodes.Item(14).InnerText <> "" Then
                File.WriteAllText(Application.StartupPath & "\Cheque\ChequeLogo\Cheque_" & bank & ".txt", node.ChildNodes.Item(14).InnerText)
                node.ChildNodes.Item(14).InnerText = "Cheque_" & bank & ".txt"
            End If
        Next
        ' Saves the edited document under the bank's name, replacing any earlier layout for that
        ' bank; the Chq_ file on disk is left as it was.
        doc.Save(filepath & "Tpl_" & bank & ".xml")
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
End Namespace
