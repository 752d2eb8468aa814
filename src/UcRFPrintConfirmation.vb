' Shows a confirmation listing report selected by a report-type code stored beforehand through
' SetFRXRptType in a Shared field, which every instance reads on load. The Load handler appends
' the matching report file to the company's report folder setting, builds a "userID;companyID"
' parameter string and passes both to ModClientUtility.ViewReport to render into this control.
Imports FendarenServiceRef
Imports DevExpress.XtraReports.UI

Public Class UcRFPrintConfirmation
    Private Shared m_FXRptType As String

    Public Shared Sub SetFRXRptType(ByVal v_strFXRptType As String)
        Try
            m_FXRptType = v_strFXRptType
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub UcRFPrintComfirmation_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try

            Dim v_BizDate As Date
            v_BizDate = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)

            Dim m_strCrystalReportPath As String
            Dim m_Parameters As String

            m_strCrystalReportPath = FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("CrystalReportPath")
            ' Only "FRXFO" is handled; any other code leaves the bare folder path and a Nothing
            ' parameter string.
            Select Case m_FXRptType
                Case "FRXFO"
                    m_strCrystalReportPath += "crFRXFOListing.rpt"
                    m_Parameters = String.Format("{0};{1}", SecurityManager.CurrentUser.U_ID, g_CurrentCompanyID)
            End Select
            ModClientUtility.ViewReport(m_Parameters, m_strCrystalReportPath, Me.Controls)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
