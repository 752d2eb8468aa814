' Provides three button handlers for this user control. One downloads the batch-upload Excel
' template and opens it in Excel after a read-access check, another exports the payment grid to an
' .xls file, and the third opens the transaction approval screen for users with permission. Each
' handler passes exceptions to the "PresentationPolicy" handler.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Menu
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices

Partial Public Class UcRPFundExpensesPayment
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub btnDownloadBU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownloadBU.Click

        Try

            Dim strFileName As String = MainMdl.getLocalReportDirectory() & "\Fund Expenses Batch Upload.xlsx"
            ' The download runs before the access check, and the check and Excel then use the
            ' local path built above.
            DownloadExcelFileFromServerFolder("Fund Expenses Batch Upload.xlsx")

            'Check Permission 
            Dim strPermission As String = ""
            ' On refusal, strPermission comes back holding the message that is shown.
            If ModGeneral.CheckFileAccess(strFileName, "R", strPermission) = False Then
                MessageBox.Show(strPermission, MainMdl.MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            ' Each click starts a new Excel instance, which is left open and visible for the user.
            Dim xlApp As New Microsoft.Office.Interop.Excel.Application
            xlApp.Workbooks.Open(strFileName)
            xlApp.Visible = True
            xlApp.WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlMaximized

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        Try
            If SaveFile.ShowDialog() <> DialogResult.OK Then
                Exit Sub
            End If
            ' These options are set after ShowDialog returns, so they affect later showings of the
            ' dialog, not this one.
            SaveFile.OverwritePrompt = True
            SaveFile.AddExtension = True
            GCExpPmtTrn.ExportToXls(SaveFile.FileName)
        Catch ex As Exception
            ' The exception is rethrown only when the policy returns True; otherwise it ends here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnTranApproval_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFEPTranApproval.Click
        Try
            ' The check uses the current user's ID with this button's item key, and a refusal
            ' exits before any screen is built.
            If SettingService.GetUserItemPermission(SecurityManager.CurrentUser.U_ID, "btnFEPTranApproval") = False Then
                MsgBox("Insufficient Rights To do Approval", vbExclamation + vbOKOnly, "Fund Expenses Payment Approval")
                Exit Sub
            End If

            Dim FEP As New UcRPTranApproval()
            ' RunFrom is called on the type rather than on FEP, passing "FundExpPay" before the
            ' control is added.
            UcRPTranApproval.RunFrom("FundExpPay")
            FormRadarPortFolioMain.AddUC(FEP, "FEP Transaction Approval")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
