' Stand-in for Office automation (Outlook): Microsoft.Office.Interop.Outlook.Application, the mail program.
' CreateObject("Outlook.Application") finds this class by its ProgId; its mail items are written to a folder.
Imports System.Runtime.InteropServices

Namespace Microsoft.Office.Interop.Outlook
    <ProgId("Outlook.Application")>
    Public Class Application
        ''' <summary>Mail items only: every item type gives a MailItem.</summary>
        Public Function CreateItem(ItemType As Object) As Object
            Return New MailItem()
        End Function
    End Class
End Namespace
