' Stand-in for Microsoft.Reporting.WinForms (LocalReport and the types around it). No report
' renderer is rebuilt: the .rdlc is read for its data sets' fields and its parameters only, and
' Render draws the data source's rows under those fields, plus the parameters, as PNG pages.
Imports System.Drawing
Imports System.IO
Imports System.Xml

Namespace Microsoft.Reporting.WinForms

    ''' <summary>
    ''' Imitates the ReportViewer LocalReport API without its renderer. Each call that needs the
    ''' report definition opens the .rdlc again, from the path or from the resource of the assembly
    ''' that set it. Render then passes the parameters, the first data set's field names and the
    ''' matching DataTable to PageLayout, which draws plain text pages. Layout, expressions and
    ''' formatting in the definition are ignored.
    ''' </summary>
    Public Enum ProcessingMode
        Local
        Remote
    End Enum

    Public Delegate Function CreateStreamCallback(ByVal name As String, ByVal extension As String, ByVal encoding As Global.System.Text.Encoding, ByVal mimeType As String, ByVal willSeek As Boolean) As Stream

    Public Class Warning
    End Class

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object
    End Class

    Public Class ReportParameter
        Public Property Name As String
        Public Property Value As String

        Public Sub New(ByVal name As String, ByVal value As String)
            Me.Name = name
            Me.Value = value
        End Sub
    End Class

    Public Class ReportDataSourceCollection
        Inherits Global.System.Collections.ObjectModel.Collection(Of ReportDataSource)
    End Class

    Public Class LocalReport
        Private m_path As String
        Private m_resource As String
        Private m_resourceAssembly As Global.System.Reflection.Assembly
        Private ReadOnly m_dataSources As New ReportDataSourceCollection
        Private ReadOnly m_params As New List(Of ReportParameter)

        Public Property ReportPath As String
            Get
                Return m_path
            End Get
            Set(ByVal value As String)
                m_path = value
                m_resource = Nothing
            End Set
        End Property

        ''' <summary>A manifest resource name of the assembly that sets it.</summary>
        Public Property ReportEmbeddedResource As String
            Get
                Return m_resource
            End Get
            <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>
            Set(ByVal value As String)
                m_resource = value
                m_resourceAssembly = Global.System.Reflection.Assembly.GetCallingAssembly()
                m_path = Nothing
            End Set
        End Property

        Public ReadOnly Property DataSources As ReportDataSourceCollection
            Get
                Return m_dataSources
            End Get
        End Property

        ''' <summary>Each parameter must be declared in the report definition.</summary>
        Public Sub SetParameters(ByVal parameters As IEnumerable(Of ReportParameter))
            Dim declared As List(Of String) = Definition().Parameters
            For Each p As ReportParameter In parameters
                If Not declared.Contains(p.Name) Then
                    Throw New ArgumentException("The report parameter '" & p.Name & "' is not declared in the report definition.")
                End If
                m_params.RemoveAll(Function(x) x.Name = p.Name)
                m_params.Add(p)
            Next
        End Sub

        ''' <summary>Renders "Image" pages as PNG, one stream per page from createStream.</summary>
        Public Sub Render(ByVal format As String, ByVal deviceInfo As String, ByVal createStream As CreateStreamCallback, <Global.System.Runtime.InteropServices.Out> ByRef warnings As Warning())
            ' Only the Image format is accepted here, and any other name throws
            ' NotSupportedException; the real LocalReport also renders formats such as PDF, Excel
            ' and Word.
            If format <> "Image" Then Throw New NotSupportedException("Render format " & format)
            Dim layout As New PageLayout(deviceInfo)
            Dim pages As List(Of Bitmap) = layout.Draw(Title(), m_params, Fields(), Data())
            For i As Integer = 0 To pages.Count - 1
                ' Every page comes out as PNG at 100 dpi whatever OutputFormat the device info
                ' names, because PageLayout reads only page size and margins from it; the real
                ' Image renderer defaults to TIFF and honours OutputFormat.
                Dim s As Stream = createStream(Title() & "_" & (i + 1), "png", Nothing, "image/png", False)
                pages(i).Save(s, Global.System.Drawing.Imaging.ImageFormat.Png)
                pages(i).Dispose()
            Next
            ' Warnings always come back empty, even though everything in the definition beyond
            ' fields and parameters is skipped.
            warnings = New Warning() {}
        End Sub

        Friend ReadOnly Property Parameters As List(Of ReportParameter)
            Get
                Return m_params
            End Get
        End Property

        Friend Function Title() As String
            If m_path IsNot Nothing Then Return Path.GetFileNameWithoutExtension(m_path.Replace("\", "/"))
            Return Path.GetFileNameWithoutExtension(m_resource)
        End Function

        ''' <summary>The field names of the report's (first) data set.</summary>
        Friend Function Fields() As List(Of String)
            Return Definition().Fields
        End Function

        ''' <summary>The table of the first data source added under the data set's name, as the report looks it up by name.</summary>
        Friend Function Data() As DataTable
            Dim def As ReportDefinition = Definition()
            For i As Integer = 0 To m_dataSources.Count - 1
                If m_dataSources(i).Name = def.DataSetName Then
                    If m_dataSources(i).Value IsNot Nothing Then Return CType(m_dataSources(i).Value, DataTable)
                    Exit For
                End If
            Next
            Throw New InvalidOperationException("A data source instance has not been supplied for the data set '" & def.DataSetName & "'.")
        End Function

        Private Function Definition() As ReportDefinition
            If m_path IsNot Nothing Then
                Using s As Stream = File.OpenRead(m_path)
                    Return New ReportDefinition(s)
                End Using
            End If
            Dim res As Stream = If(m_resourceAssembly Is Nothing OrElse m_resource Is Nothing, Nothing, m_resourceAssembly.GetManifestResourceStream(m_resource))
            If res Is Nothing Then Throw New FileNotFoundException("The report definition has not been specified.", m_resource)
            Using res
                Return New ReportDefinition(res)
            End Using
        End Function
    End Class

    ''' <summary>What is read from an .rdlc: the first data set's name and fields, and the parameters.</summary>
    Friend Class ReportDefinition
        Public DataSetName As String
        Public ReadOnly Fields As New List(Of String)
        Public ReadOnly Parameters As New List(Of String)

        Public Sub New(ByVal s As Stream)
            Dim doc As New XmlDocument
            doc.Load(s)
            ' Only the first DataSet element is read, so a report with several data sets has just
            ' that one checked and drawn.
            Dim ds As XmlElement = CType(doc.SelectSingleNode("//*[local-name()='DataSet']"), XmlElement)
            If ds IsNot Nothing Then
                DataSetName = ds.GetAttribute("Name")
                For Each f As XmlElement In ds.SelectNodes(".//*[local-name()='Field']/*[local-name()='DataField']")
                    Fields.Add(f.InnerText)
                Next
            End If
            For Each p As XmlElement In doc.SelectNodes("//*[local-name()='ReportParameter']")
                Parameters.Add(p.GetAttribute("Name"))
            Next
        End Sub
    End Class

    ''' <summary>Pages of the size and margins DeviceInfo gives (inches), drawn at 100 dpi: the title,
    ''' the parameters, then the rows as a table (up to 8 fields) or as one block of lines a row.</summary>
    Friend Class PageLayout
        Private Const Dpi As Integer = 100
        Private ReadOnly m_width As Single = 8.5F, m_height As Single = 11.0F
        Private ReadOnly m_top As Single = 0.5F, m_left As Single = 0.5F, m_right As Single = 0.5F, m_bottom As Single = 0.5F

        Public Sub New(ByVal deviceInfo As String)
            If String.IsNullOrEmpty(deviceInfo) Then Return
            Dim doc As New XmlDocument
            doc.LoadXml(deviceInfo)
            m_width = Inches(doc, "PageWidth", m_width)
            m_height = Inches(doc, "PageHeight", m_height)
            m_top = Inches(doc, "MarginTop", m_top)
            m_left = Inches(doc, "MarginLeft", m_left)
            m_right = Inches(doc, "MarginRight", m_right)
            m_bottom = Inches(doc, "MarginBottom", m_bottom)
        End Sub

        Private Shared Function Inches(ByVal doc As XmlDocument, ByVal name As String, ByVal dflt As Single) As Single
            Dim n As XmlNode = doc.SelectSingleNode("//" & name)
            If n Is Nothing Then Return dflt
            Return Single.Parse(n.InnerText.Trim().Replace("in", ""), Global.System.Globalization.CultureInfo.InvariantCulture)
        End Function

        Public Shared Function Text(ByVal v As Object) As String
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return ""
            If TypeOf v Is Date Then Return CDate(v).ToString("dd-MMM-yyyy", Global.System.Globalization.CultureInfo.InvariantCulture)
            If TypeOf v Is Decimal OrElse TypeOf v Is Double OrElse TypeOf v Is Single Then Return CDbl(v).ToString("#,##0.00", Global.System.Globalization.CultureInfo.InvariantCulture)
            Return v.ToString()
        End Function

        Public Function Draw(ByVal title As String, ByVal params As List(Of ReportParameter), ByVal fields As List(Of String), ByVal data As DataTable) As List(Of Bitmap)
            ' Lines first (a line is a list of cells), then pages of as many lines as fit.
            Dim lines As New List(Of String())
            lines.Add({title})
            For Each p As ReportParameter In params
                lines.Add({p.Name & ": " & p.Value})
            Next
            lines.Add({""})
            Dim table As Boolean = fields.Count <= 8
            If table Then lines.Add(fields.ToArray())
            For Each r As DataRow In data.Rows
                If table Then
                    lines.Add(fields.Select(Function(f) If(data.Columns.Contains(f), Text(r(f)), "")).ToArray())
                Else
                    For Each f As String In fields
                        lines.Add({f & ": " & If(data.Columns.Contains(f), Text(r(f)), "")})
                    Next
                    lines.Add({""})
                End If
            Next

            Dim pages As New List(Of Bitmap)
            Using font As New Font(FontFamily.GenericSansSerif, 9.0F)
                Dim lineH As Integer = CInt(font.GetHeight(Dpi)) + 4
                Dim perPage As Integer = Math.Max(1, CInt((m_height - m_top - m_bottom) * Dpi) \ lineH)
                Dim colW As Single = (m_width - m_left - m_right) * Dpi / Math.Max(1, fields.Count)
                For start As Integer = 0 To lines.Count - 1 Step perPage
                    Dim bmp As New Bitmap(CInt(m_width * Dpi), CInt(m_height * Dpi))
                    bmp.SetResolution(Dpi, Dpi)
                    Using g As Graphics = Graphics.FromImage(bmp)
                        g.Clear(Color.White)
                        Dim y As Single = m_top * Dpi
                        For i As Integer = start To Math.Min(start + perPage, lines.Count) - 1
                            Dim cells As String() = lines(i)
                            For c As Integer = 0 To cells.Length - 1
                                Dim w As Single = If(cells.Length = 1, (m_width - m_left - m_right) * Dpi, colW)
                                g.DrawString(cells(c), font, Brushes.Black, New RectangleF(m_left * Dpi + c * colW, y, w, lineH))
                            Next
                            y += lineH
                        Next
                    End Using
                    pages.Add(bmp)
                Next
            End Using
            Return pages
        End Function
    End Class
End Namespace
