' Shows a message box whose text and icon come from an XML file that is read again on each call.
' The entry is matched on its id attribute; its second and third attributes supply the type letter
' and the text.
Imports System.Xml
Imports System.Text
Namespace ValmeRex
Public Class clsShowMessage

    Public Shared Sub show_alert(ByVal formname As String, ByVal id As String)
        Dim msgtype As String = ""
        Dim msgtext As String

        Dim node As XmlNode
        Dim icon As MessageBoxIcon
        Dim text As String = ""

        'New Data File with Messages
        Dim doc As New System.Xml.XmlDocument()
        ' Load sits outside the Try, so a missing or malformed file throws to the caller.
        doc.Load(Application.StartupPath & "\" & "GridLayout" & "\" & "xmldata.xml")
        Try
            node = doc.SelectSingleNode("ValmeRex/Message/MessageId[@id='" & id.ToString.Trim() & "']")
            msgtype = node.Attributes(1).Value.ToString()
            msgtext = node.Attributes(2).Value.ToString()

        Catch ex As Exception
            msgtext = ex.ToString()
        End Try

        Dim sb As New StringBuilder
        If msgtype = "E" Then
            icon = MessageBoxIcon.Error
        ElseIf msgtype = "Q" Then
            icon = MessageBoxIcon.Question
        ElseIf msgtype = "I" Then
            icon = MessageBoxIcon.Information
        ElseIf msgtype = "W" Then
            icon = MessageBoxIcon.Warning
        End If

        MessageBox.Show("Message ID:" & id & " " & msgtext, appName, MessageBoxButtons.OK, icon)
    End Sub
End Class
End Namespace
