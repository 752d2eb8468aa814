' Stand-in for the Crystal Reports engine: CrystalDecisions.CrystalReports.Engine.ReportDocument. No .rpt is
' read and no database is queried: the report keeps the file name, logon and parameters it is given, shows
' them in its viewer and exports them (as a PDF through PDFsharp, other formats as text) to the file named.
Imports System.IO
Imports CrystalDecisions.Shared
Imports PdfSharp.Drawing
Imports PdfSharp.Fonts
Imports PdfSharp.Pdf

Namespace CrystalDecisions.CrystalReports.Engine
    Public Class ReportDocument
        Implements IDisposable

        Public Property Name As String = ""
        Private m_File As String = ""
        ''' <summary>The file the report was loaded from.</summary>
        Public ReadOnly Property FilePath As String
            Get
                Return m_File
            End Get
        End Property
        Public ReadOnly Property ParameterFields As New ParameterFields()
        Public ReadOnly Property Database As New Database()
        Public ReadOnly Property ReportDefinition As New ReportDefinition()
        Public ReadOnly Property Subreports As New Subreports()
        Public ReadOnly Property ExportOptions As New ExportOptions()
        Public ReadOnly Property ReportClientDocument As New ReportAppServer.ClientDoc.ISCDReportClientDocument()

        Public ReadOnly Property DataDefinition As DataDefinition
            Get
                Return New DataDefinition(Me)
            End Get
        End Property

        ''' <summary>Remembers the report file; the file itself is not read.</summary>
        Public Sub Load(filename As String, Optional openMethod As Object = Nothing)
            m_File = filename
            Name = Path.GetFileNameWithoutExtension(filename.Replace("\"c, "/"c))
        End Sub

        ''' <summary>
        ''' Close does nothing here, while Crystal Reports closes the report and frees what it
        ''' holds.
        ''' </summary>
        Public Sub Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        ''' <summary>
        ''' Does nothing here, while Crystal Reports checks the report's database tables against
        ''' their source.
        ''' </summary>
        Public Sub VerifyDatabase()
        End Sub

        ''' <summary>By position (parameters not yet named are called Parameter1, Parameter2 ...) or by name;
        ''' an array gives several values.</summary>
        Public Sub SetParameterValue(index As Object, val As Object)
            ' A name or index not yet known adds parameters here, where Crystal Reports throws:
            ' index 2 on an empty list adds Parameter1, Parameter2 and Parameter3 and sets the
            ' third.
            Dim field As ParameterField
            If TypeOf index Is String Then
                field = ParameterFields(CStr(index))
                If field Is Nothing Then
                    field = New ParameterField() With {.Name = CStr(index)}
                    ParameterFields.Add(field)
                End If
            Else
                Dim i = CInt(index)
                While ParameterFields.Count <= i
                    ParameterFields.Add(New ParameterField() With {.Name = "Parameter" & (ParameterFields.Count + 1)})
                End While
                field = ParameterFields(i)
            End If
            field.CurrentValues.Clear()
            If TypeOf val Is Array AndAlso Not TypeOf val Is String Then
                For Each v In CType(val, Array)
                    field.CurrentValues.Add(New ParameterDiscreteValue() With {.Value = v})
                Next
            ElseIf TypeOf val Is ParameterValue Then
                field.CurrentValues.Add(CType(val, ParameterValue))
            Else
                field.CurrentValues.Add(New ParameterDiscreteValue() With {.Value = val})
            End If
        End Sub

        ''' <summary>What the viewer shows and the export holds.</summary>
        Friend Function Lines() As List(Of String)
            Dim list As New List(Of String) From {"Report: " & If(Name = "", "(none)", Name), "File: " & m_File}
            Dim logon = Database.Tables(0).LogOnInfo.ConnectionInfo
            If logon.ServerName <> "" OrElse logon.DatabaseName <> "" Then list.Add("Data source: " & logon.ServerName & " / " & logon.DatabaseName)
            list.Add("")
            list.Add("Parameters:")
            For Each f In ParameterFields
                list.Add("  " & f.Name & " = " & f.CurrentValues.ToString())
            Next
            Return list
        End Function

        Public Sub Export()
            Export(ExportOptions)
        End Sub

        Public Sub Export(options As ExportOptions)
            Dim dest = TryCast(options.ExportDestinationOptions, DiskFileDestinationOptions)
            If dest Is Nothing OrElse String.IsNullOrEmpty(dest.DiskFileName) Then Throw New InvalidOperationException("No export file name was given.")
            Using fs As New FileStream(LocalPath(dest.DiskFileName), FileMode.Create, FileAccess.Write)
                WriteTo(fs, options.ExportFormatType)
            End Using
        End Sub

        ''' <summary>A Windows path's backslashes become the separator of this system.</summary>
        Private Shared Function LocalPath(fileName As String) As String
            Return fileName.Replace("\"c, Path.DirectorySeparatorChar)
        End Function

        Public Function ExportToStream(formatType As ExportFormatType) As Stream
            Dim ms As New MemoryStream()
            WriteTo(ms, formatType)
            ms.Position = 0
            Return ms
        End Function

        Private Sub WriteTo(stream As Stream, formatType As ExportFormatType)
            ' Every format but PDF, Excel and Word included, becomes UTF-8 lines of text rather
            ' than a file of that format.
            If formatType <> ExportFormatType.PortableDocFormat Then
                Dim bytes = Text.Encoding.UTF8.GetBytes(String.Join(Environment.NewLine, Lines()))
                stream.Write(bytes, 0, bytes.Length)
                Return
            End If
            If GlobalFontSettings.FontResolver Is Nothing Then GlobalFontSettings.FontResolver = New EmbeddedFontResolver()
            Using doc As New PdfDocument()
                doc.Info.Title = Name
                Dim font As New XFont("Segoe WP", 10)
                Dim titleFont As New XFont("Segoe WP", 14, XFontStyleEx.Bold)
                Dim page As PdfPage = Nothing
                Dim gfx As XGraphics = Nothing
                Dim y = 0.0
                Dim first = True
                For Each line In Lines()
                    If gfx Is Nothing OrElse y > page.Height.Point - 50 Then
                        If gfx IsNot Nothing Then gfx.Dispose()
                        page = doc.AddPage()
                        gfx = XGraphics.FromPdfPage(page)
                        y = 50
                    End If
                    gfx.DrawString(line, If(first, titleFont, font), XBrushes.Black, 50, y)
                    y += If(first, 24, 14)
                    first = False
                Next
                gfx.Dispose()
                doc.Save(stream, False)
            End Using
        End Sub
    End Class
End Namespace
