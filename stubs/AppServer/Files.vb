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

    Private Function FilePath(ByVal folder As String, ByVal fileName As String) As String
        Return Path.Combine(Path.GetTempPath(), "AppServerFiles", Path.GetFileName(If(folder, "")), Path.GetFileName(fileName))
    End Function

End Module
