' When the control loads, picks a Crystal Reports file and semicolon-separated parameter string by
' current company, checks the file, then shows the report within this control.
Imports FendarenServiceRef
Imports FendarenServiceRef.DataObject

Public Class UCRBConfirmationLetter

#Region "User Controls Methods"

    Private Sub UCRBConfirmationLetter_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Dim boBizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
            Dim ConfirmationLetterReportPath As String
            Dim reportParam As String
            Dim validateErrorMessage As String

            ' The file name is appended directly, so this setting must end with a path separator.
            ConfirmationLetterReportPath = FendarenServices.UtilityService.GetCompanySetting("CrystalReportPath")

            Select Case g_CurrentCompanyID
                Case "HA"
                    ConfirmationLetterReportPath &= "CrBndFoTrn.rpt"
                    ' For HA the parameters are user ID, business date and company ID, e.g.
                    ' "U1;<date>;HA", with the date formatted by the current culture.
                    reportParam = String.Format("{0};{1};{2}", SecurityManager.CurrentUser.U_ID, boBizDate, g_CurrentCompanyID)
                Case Else
                    ConfirmationLetterReportPath &= "CrBndConfirmation.rpt"
                    ' Only the first two arguments reach the string: company ID, then user ID.
                    reportParam = String.Format("{0};{1}", g_CurrentCompanyID, SecurityManager.CurrentUser.U_ID, SecurityManager.CurrentUser.U_ID, g_CurrentCompanyID)
            End Select

            validateErrorMessage = ""
            If Not ModGeneral.CheckFileAccess(ConfirmationLetterReportPath, "R", validateErrorMessage) Then
                MessageBox.Show(validateErrorMessage, MainMdl.MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If

            ModClientUtility.ViewReport(reportParam, ConfirmationLetterReportPath, Me.Controls)
        Catch ex As Exception
            ' The exception is rethrown only when the policy returns True; otherwise it ends here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
        End Try
    End Sub

#End Region

End Class
