' Stand-in for the application server's file store (UtilityService.UploadFile/DownloadFile).
Imports System.IO

''' <summary>Files kept by folder under the AppServerFiles folder of the temporary directory.</summary>
Public Module Files

    Public Function Read(ByVal folder As String, ByVal fileName As String) As Byte()
        Dim file As String = FilePath(folder, fileName)
        Return If(IO.File.Exists(file), IO.File.ReadAllBytes(file), New Byte() {})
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

    Private Function FilePath(ByVal folder As String, ByVal fileName As String) As String
        Return Path.Combine(Path.GetTempPath(), "AppServerFiles", Path.GetFileName(If(folder, "")), Path.GetFileName(fileName))
    End Function

End Module
