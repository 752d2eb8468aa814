' Stand-in for Office automation (Outlook): Microsoft.Office.Interop.Outlook.MailItem. It keeps what the
' code sets; Display, Send and Save write the message as an .eml file (MIME, attachments included) to the
' folder LocalApplicationData/ObreRo/Outbox instead of mailing it.
Imports System.IO
Imports System.Text

Namespace Microsoft.Office.Interop.Outlook
    Public Class MailItem
        Private m_File As String

        Public Property [To] As String = ""
        Public Property CC As String = ""
        Public Property BCC As String = ""
        Public Property Subject As String = ""
        Public Property Body As String = ""
        Public Property HTMLBody As String = ""
        ''' <summary>
        ''' Stored but never read: Write picks text/html only when HTMLBody is not empty, so setting
        ''' this format alone changes nothing, unlike Outlook.
        ''' </summary>
        Public Property BodyFormat As OlBodyFormat
        Public Property Importance As Object
        Public ReadOnly Property Attachments As New Attachments()

        Public Shared ReadOnly Property OutboxFolder As String
            Get
                Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "ObreRo", "Outbox")
            End Get
        End Property

        ''' <summary>
        ''' Modal is ignored and no window opens, unlike Outlook's Display, which shows the message
        ''' in its own window.
        ''' </summary>
        Public Sub Display(Optional Modal As Object = Nothing)
            Write()
        End Sub

        Public Sub Send()
            Write()
        End Sub

        Public Sub Save()
            Write()
        End Sub

        ''' <summary>Writes (or rewrites) this message's file in the outbox folder.</summary>
        Private Sub Write()
            Directory.CreateDirectory(OutboxFolder)
            If m_File Is Nothing Then m_File = Path.Combine(OutboxFolder, Date.Now.ToString("yyyyMMdd-HHmmss-fff") & "-" & Guid.NewGuid().ToString("N").Substring(0, 6) & ".eml")
            Dim boundary = "----=_Part_" & Guid.NewGuid().ToString("N")
            Dim sb As New StringBuilder()
            sb.Append("X-Unsent: 1").Append(vbCrLf)
            sb.Append("Date: ").Append(Date.Now.ToString("r")).Append(vbCrLf)
            sb.Append("To: ").Append([To]).Append(vbCrLf)
            If CC <> "" Then sb.Append("Cc: ").Append(CC).Append(vbCrLf)
            If BCC <> "" Then sb.Append("Bcc: ").Append(BCC).Append(vbCrLf)
            sb.Append("Subject: =?utf-8?B?").Append(Convert.ToBase64String(Encoding.UTF8.GetBytes(Subject))).Append("?=").Append(vbCrLf)
            If Importance IsNot Nothing AndAlso CInt(Importance) = 2 Then sb.Append("Importance: High").Append(vbCrLf)
            sb.Append("MIME-Version: 1.0").Append(vbCrLf)
            sb.Append("Content-Type: multipart/mixed; boundary=""").Append(boundary).Append("""").Append(vbCrLf).Append(vbCrLf)
            Dim isHtml = HTMLBody <> ""
            sb.Append("--").Append(boundary).Append(vbCrLf)
            sb.Append("Content-Type: ").Append(If(isHtml, "text/html", "text/plain")).Append("; charset=utf-8").Append(vbCrLf)
            sb.Append("Content-Transfer-Encoding: base64").Append(vbCrLf).Append(vbCrLf)
            sb.Append(Convert.ToBase64String(Encoding.UTF8.GetBytes(If(isHtml, HTMLBody, Body)), Base64FormattingOptions.InsertLineBreaks)).Append(vbCrLf)
            For Each att In Attachments.Files
                sb.Append("--").Append(boundary).Append(vbCrLf)
                sb.Append("Content-Type: application/octet-stream; name=""").Append(att.Key).Append("""").Append(vbCrLf)
                sb.Append("Content-Disposition: attachment; filename=""").Append(att.Key).Append("""").Append(vbCrLf)
                sb.Append("Content-Transfer-Encoding: base64").Append(vbCrLf).Append(vbCrLf)
                sb.Append(Convert.ToBase64String(att.Value, Base64FormattingOptions.InsertLineBreaks)).Append(vbCrLf)
            Next
            sb.Append("--").Append(boundary).Append("--").Append(vbCrLf)
            File.WriteAllText(m_File, sb.ToString(), New UTF8Encoding(False))
        End Sub
    End Class
End Namespace
