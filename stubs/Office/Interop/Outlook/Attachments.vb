' Stand-in for Office automation (Outlook): Microsoft.Office.Interop.Outlook.Attachments; each file is
' read when added, as Outlook copies it into the message.
Imports System.IO

Namespace Microsoft.Office.Interop.Outlook
    Public Class Attachments
        Friend ReadOnly Files As New List(Of KeyValuePair(Of String, Byte()))

        Public ReadOnly Property Count As Integer
            Get
                Return Files.Count
            End Get
        End Property

        Public Function Add(Source As Object, Optional Type As Object = Nothing, Optional Position As Object = Nothing, Optional DisplayName As Object = Nothing) As Object
            Dim sFile = CStr(Source).Replace("\"c, Path.DirectorySeparatorChar)
            Dim name = If(TypeOf DisplayName Is String, CStr(DisplayName), Path.GetFileName(sFile))
            Files.Add(New KeyValuePair(Of String, Byte())(name, File.ReadAllBytes(sFile)))
            Return Nothing
        End Function
    End Class
End Namespace
