' On load, opens the order confirmation Crystal Report. The file path comes from the company's
' report-path setting plus the report file name. ViewReport receives that path, this control's
' Controls collection and a semicolon-joined parameter string of company ID, user ID and fixed
' prepare and authorise labels.
Imports Microsoft.Win32
Imports System.Security.Permissions
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Localization
Imports FendarenControls
Imports FendarenControls.Functions
Imports FendarenCommonLib.Common
Imports FendarenMultilingual.LanguageTranslator
Imports FendarenServiceRef
Imports FendarenCommonLib.Global_Constants
Imports DevExpress.XtraEditors.Controls

Public Class UcUTOrderConfirmation


#Region "Form Control"
    Private Sub UcRSPrintComfirmation_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Dim sReportPath As String

            Call FendarenServices.UtilityService.GetBoBizDate(0, 0)

            sReportPath = FendarenServices.UtilityService.GetCompanySetting("CrystalReportPath") & "CrUTOrderConfirmation.rpt"

            ' Fields are joined in a fixed order: company ID, '%%', user ID, company ID, user ID
            ' twice, then title and department labels with 'N/A' between them.
            ViewReport(g_CurrentCompanyID & ";%%;" & SecurityManager.CurrentUser.U_ID & ";" & g_CurrentCompanyID & _
                       ";" & SecurityManager.CurrentUser.U_ID & ";" & SecurityManager.CurrentUser.U_ID & _
                       ";Prepare Title;Prepare Department;N/A" & ";Authorised Title;Authorised Department;", _
                       sReportPath, Controls)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

End Class
