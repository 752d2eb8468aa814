' Stand-in for the application server's file store (UtilityService.UploadFile/DownloadFile).
Imports System.IO
Imports System.IO.Compression

''' <summary>Files kept by folder under the AppServerFiles folder of the temporary directory; the Excel
''' report files (folder ExcelReport, and ExcelReport.zip for a folder of it as a zip) come from the
''' company's report folder (the setting CrystalReportPath, beside the server) unless one was uploaded.</summary>
Public Module Files

    Public Function Read(ByVal folder As String, ByVal fileName As String) As Byte()
        Dim file As String = FilePath(folder, fileName)
        If IO.File.Exists(file) Then Return IO.File.ReadAllBytes(file)
        Dim shipped As String = Path.Combine(ReportFolder(), Path.GetFileName(If(fileName, "")))
        If String.Equals(folder, "ExcelReport", StringComparison.OrdinalIgnoreCase) AndAlso IO.File.Exists(shipped) Then Return IO.File.ReadAllBytes(shipped)
        If String.Equals(folder, "ExcelReport.zip", StringComparison.OrdinalIgnoreCase) AndAlso Directory.Exists(shipped) Then
            Using buffer As New MemoryStream()
                Using zip As New ZipArchive(buffer, ZipArchiveMode.Create, True)
                    For Each f As String In Directory.GetFiles(shipped)
                        Using entry As Stream = zip.CreateEntry(Path.GetFileName(f)).Open(), source As FileStream = IO.File.OpenRead(f)
                            source.CopyTo(entry)
                        End Using
                    Next
                End Using
                Return buffer.ToArray()
            End Using
        End If
        Return New Byte() {}
    End Function

    ''' <summary>The company's report folder, a path relative to the server's own folder (the
    ''' application's base folder: a test runner may run a shadow copy of the assembly).</summary>
    Private Function ReportFolder() As String
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, If(Store.Setting("CrystalReportPath"), "").Replace("\"c, Path.DirectorySeparatorChar))
    End Function

    Public Sub Write(ByVal folder As String, ByVal fileName As String, ByVal data As Byte())
        Dim file As String = FilePath(folder, fileName)
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        IO.File.WriteAllBytes(file, data)
    End Sub

    Public Sub Remove(ByVal folder As String, ByVal fileName As String)
        Dim file As String = FilePath(folder, fileName)
        If IO.File.Exists(file) Then IO.File.Delete(file)
    End Sub

    ''' <summary>Sends the mail as the server does, short of the network: written as an .eml file into the
    ''' server's Outbox folder (AppServerFiles/Outbox of the temporary directory).</summary>
    Public Sub SendToOutbox(ByVal mail As Net.Mail.MailMessage)
        Dim outbox As String = Path.Combine(Path.GetTempPath(), "AppServerFiles", "Outbox")
        Directory.CreateDirectory(outbox)
        Using smtp As New Net.Mail.SmtpClient() With {.DeliveryMethod = Net.Mail.SmtpDeliveryMethod.SpecifiedPickupDirectory, .PickupDirectoryLocation = outbox}
            smtp.Send(mail)
        End Using
    End Sub

    ''' <summary>
    ''' Mails a slip as the server does, short of the network: its rows in the body after the lines given
    ''' and in an attachment of the format asked (EXCEL: a workbook of one sheet of that name, else a
    ''' PDF) named fileName, to sendTo and cc, written into the Outbox folder (SendToOutbox).
    ''' </summary>
    Public Sub MailSlip(ByVal slip As DataTable, ByVal sheetName As String, ByVal fileName As String, ByVal subject As String, ByVal sendTo As String, ByVal cc As String, ByVal lines As String(), ByVal format As String)
        Dim table As New List(Of String) From {String.Join(" | ", slip.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))}
        table.AddRange(slip.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" | ", r.ItemArray)))
        Dim excel As Boolean = String.Equals(format, "EXCEL", StringComparison.OrdinalIgnoreCase)
        Using mail As New Net.Mail.MailMessage(), stream As New MemoryStream()
            mail.From = New Net.Mail.MailAddress("obrero@localhost")
            mail.To.Add(sendTo)
            If Not String.IsNullOrWhiteSpace(cc) Then mail.CC.Add(cc)
            mail.Subject = subject
            mail.Body = String.Join(vbCrLf, lines.Concat({""}).Concat(table))
            If excel Then
                Using wb As New ClosedXML.Excel.XLWorkbook()
                    wb.AddWorksheet(sheetName).Cell(1, 1).InsertTable(slip)
                    wb.SaveAs(stream)
                End Using
            Else
                Dim pdf As Byte() = SlipPdf(table)
                stream.Write(pdf, 0, pdf.Length)
            End If
            stream.Position = 0
            mail.Attachments.Add(New Net.Mail.Attachment(stream, fileName & If(excel, ".xlsx", ".pdf")))
            SendToOutbox(mail)
        End Using
    End Sub

    ''' <summary>A one-page PDF (landscape A4, Courier) of the lines given.</summary>
    Private Function SlipPdf(ByVal lines As IEnumerable(Of String)) As Byte()
        Dim content As New System.Text.StringBuilder("BT /F1 9 Tf 40 555 Td 12 TL")
        For Each line As String In lines
            content.Append(" (").Append(line.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)")).Append(") '")
        Next
        content.Append(" ET")
        Dim objects As String() = {"<< /Type /Catalog /Pages 2 0 R >>", "<< /Type /Pages /Kids [3 0 R] /Count 1 >>", "<< /Type /Page /Parent 2 0 R /MediaBox [0 0 842 595] /Resources << /Font << /F1 4 0 R >> >> /Contents 5 0 R >>", "<< /Type /Font /Subtype /Type1 /BaseFont /Courier >>", "<< /Length " & content.Length & " >>" & vbLf & "stream" & vbLf & content.ToString() & vbLf & "endstream"}
        Dim pdf As New System.Text.StringBuilder("%PDF-1.4" & vbLf)
        Dim offsets As New List(Of Integer)
        For i As Integer = 0 To objects.Length - 1
            offsets.Add(pdf.Length)
            pdf.Append(i + 1).Append(" 0 obj" & vbLf).Append(objects(i)).Append(vbLf & "endobj" & vbLf)
        Next
        Dim xref As Integer = pdf.Length
        pdf.Append("xref" & vbLf & "0 " & (objects.Length + 1) & vbLf & "0000000000 65535 f " & vbLf)
        For Each offset As Integer In offsets
            pdf.Append(offset.ToString("0000000000")).Append(" 00000 n " & vbLf)
        Next
        pdf.Append("trailer << /Size " & (objects.Length + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF")
        Return System.Text.Encoding.ASCII.GetBytes(pdf.ToString())
    End Function
    Private Function FilePath(ByVal folder As String, ByVal fileName As String) As String
        Return Path.Combine(Path.GetTempPath(), "AppServerFiles", Path.GetFileName(If(folder, "")), Path.GetFileName(fileName))
    End Function

End Module
