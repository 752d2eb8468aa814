' Shows a confirmation listing report for a derivative type code chosen before the control loads.
' A caller stores the code through SetDerType in a Shared field, so the last code set applies to
' every instance loaded afterwards. On load, the handler appends the matching report file name to
' the company's report folder setting, builds a "userID;companyID" parameter string and passes
' both to ModClientUtility.ViewReport along with this control's Controls.
Imports FendarenServiceRef
Imports DevExpress.XtraReports.UI

Public Class UcRDPrintConfirmation
    Private Shared m_DerType As String

    Public Shared Sub SetDerType(ByVal v_strDerType As String)
        Try
            m_DerType = v_strDerType
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub UcRDPrintComfirmation_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)

            Dim m_strCrystalReportPath As String
            Dim m_Parameters As String

            ' The file name is appended directly, so this setting must already end with a path
            ' separator.
            m_strCrystalReportPath = FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("CrystalReportPath")
            ' An unset or unrecognised code matches no case, leaving the bare folder path and a
            ' Nothing parameter string for ViewReport.
            Select Case m_DerType
                Case "DCF"
                    m_strCrystalReportPath += "crListingCurrencyFwdFO.rpt"
                    ' For example, user "U7" in company 3 gives "U7;3".
                    m_Parameters = String.Format("{0};{1}", SecurityManager.CurrentUser.U_ID, g_CurrentCompanyID)
                Case "DLN"
                    m_strCrystalReportPath += "crLNListingFO.rpt"
                    m_Parameters = String.Format("{0};{1}", SecurityManager.CurrentUser.U_ID, g_CurrentCompanyID)
                Case "DCI"
                    m_strCrystalReportPath += "crDCIListingFO.rpt"
                    m_Parameters = String.Format("{0};{1}", SecurityManager.CurrentUser.U_ID, g_CurrentCompanyID)
            End Select

            ModClientUtility.ViewReport(m_Parameters, m_strCrystalReportPath, Me.Controls)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
