' Sends the report it is given as a PDF attachment. BtnSend_Click checks the recipient, writes the
' export to a temporary file named after the report ID, and mails that file through Outlook. Any
' failure goes to the exception policy and leaves the form open.
Imports CrystalDecisions.Shared

''' <summary>
''' Mails the previewed report as a PDF attachment through Outlook. The subject starts as the
''' report's description.
''' </summary>
Public Class FormReportEmailDetails
    Private m_sRptID As String = ""
    Private m_ReportDocument As CrystalDecisions.CrystalReports.Engine.ReportDocument

    Public Sub New(ByVal v_arrObj() As Object, ByVal v_sRptDesc As String, ByVal v_ReportDocument As CrystalDecisions.CrystalReports.Engine.ReportDocument, ByVal v_sRptID As String)
        InitializeComponent()
        m_ReportDocument = v_ReportDocument
        m_sRptID = v_sRptID
        Me.Text = "E-mail Report"
        TxtSubject.Text = v_sRptDesc
    End Sub

    Private Sub BtnSend_Click(sender As Object, e As EventArgs) Handles BtnSend.Click
        Try
            ' Whitespace alone counts as blank, so nothing is exported.
            If TxtTo.Text.Trim = "" Then
                MessageBox.Show("Please enter the recipient.", "E-mail Report", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            ' The report is exported as it is previewed, with the parameter values already set.
            Dim sFile As String = IO.Path.Combine(IO.Path.GetTempPath(), m_sRptID & ".pdf")
            Using st As IO.Stream = m_ReportDocument.ExportToStream(ExportFormatType.PortableDocFormat)
                ' FileMode.Create overwrites an earlier export of the same report, and the Using
                ' blocks close the file before Outlook attaches it.
                Using fs As New IO.FileStream(sFile, IO.FileMode.Create)
                    st.CopyTo(fs)
                End Using
            End Using

            Dim vMyOutlook As Object = CreateObject("Outlook.Application")
            ' Item type 0 is a mail message; Outlook is reached by late binding, so it must be
            ' installed on the client.
            Dim MyMsgItem As Object = vMyOutlook.CreateItem(0)
            MyMsgItem.To = TxtTo.Text
            MyMsgItem.Subject = TxtSubject.Text
            MyMsgItem.Attachments.Add(sFile)
            MyMsgItem.Send()
            MessageBox.Show("E-mail sent.", "E-mail Report", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub
End Class
