' Ribbon click handlers for the main portfolio form, plus its notification alerts and last-login
' text. Most handlers create a new user control on every click and pass it, with a tab caption, to
' FormRadarPortFolioMain.AddUC. A few handlers instead open a dialog or their own window. Errors
' go to ExceptionPolicy under "PresentationPolicy", and are rethrown only when that call returns
' True. FetchNotification moves itself onto the UI thread, shows one alert per pending
' notification for the current user, and sends the rows back marked as deleted. GetLastLoginText
' reads the user's login history.
Imports System.Data.SqlClient
Imports FendarenServiceRef

Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraCharts
Imports System.ComponentModel
Imports System.ServiceModel
Imports System.Runtime.Remoting.Messaging

Partial Public Class FormOnePortFolioMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "RIBBON RADAR"
    ''' <summary>
    ''' Every click builds a fresh UCGSTRate, so repeated clicks each hand AddUC a separate
    ''' instance. The Catch pattern here recurs below: if HandleException returns False the error is
    ''' swallowed and the click does nothing more, and if it returns True the original exception
    ''' propagates out of the event handler.
    ''' </summary>
    Private Sub BtnRPGSTRateWizard_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPGSTRateWizard.ItemClick
        Try
            Dim _uc As New UCGSTRate
            FormRadarPortFolioMain.AddUC(_uc, "GST Rate List")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as the GST rate handler; only the control type and the caption passed to AddUC
    ''' differ.
    ''' </summary>
    Private Sub BtnRPTranEqtContraTrade_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPTranEqtContraTrade.ItemClick
        Try
            Dim _uc As New UcRPEQTContraTrade
            FormRadarPortFolioMain.AddUC(_uc, "Equity Contra Trade Tagging Screen")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub BtnRPUnderlyingUpload_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPUnderlyingUpload.ItemClick
        Try
            Dim _uc As New UcRPUnderlyingUpload
            FormRadarPortFolioMain.AddUC(_uc, "Underlying Monthly Upload")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub BtnRPGAF_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPGAF.ItemClick
        Try
            Dim _uc As New UcRPGenerateGAF
            FormRadarPortFolioMain.AddUC(_uc, "Generate GST GAF")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub BtnRPGSTClientwizard_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPGSTClientwizard.ItemClick
        Try
            Dim _uc As New UCGSTClient
            FormRadarPortFolioMain.AddUC(_uc, "GST Client List")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' The caption string is the only text AddUC receives to label this control.
    ''' </summary>
    Private Sub BtnRPOmgeo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPOmgeo.ItemClick
        Try
            Dim _uc As New UCRPOmgeoAdapter
            FormRadarPortFolioMain.AddUC(_uc, "Omgeo Adapter")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub BtnRPEQTImpairment_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPEQTImpairment.ItemClick
        Try
            Dim _uc As New UCRPEQTImpairment
            FormRadarPortFolioMain.AddUC(_uc, "Equity Impairment")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub BtnRPBudgetWizard_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPBudgetWizard.ItemClick
        Try
            Dim _uc As New UCRPBudgetWiz
            FormRadarPortFolioMain.AddUC(_uc, "Budget Entry Screen")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' The caption passed here ends with a trailing space, and AddUC receives it exactly as
    ''' written.
    ''' </summary>
    Private Sub BtnRPEditRevDate_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPEditRevDate.ItemClick
        Try
            Dim _uc As New UcRPEditRevDate
            FormRadarPortFolioMain.AddUC(_uc, "Edit Reversal Date Screen ")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Opens the reverse repo list through the same create-then-AddUC sequence as the handlers
    ''' above.
    ''' </summary>
    Private Sub BtnRPReverseRepo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPReverseRepo.ItemClick
        Try
            Dim _uc As New UCRCBoReverseRepoList
            FormRadarPortFolioMain.AddUC(_uc, "Reverse Repo Screen")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub BtnRDPrintFWD_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRDPrintFWD.ItemClick
        Try
            Dim _uc As New UcRDPrintConfirmation
            ' SetDerType is called through the type UcRDPrintConfirmation, not through _uc, so the
            ' value is held at type level. The three print handlers (DCF, DLN, DCI) overwrite one
            ' another's setting, and the last call made before a control reads it decides what
            ' that control sees.
            UcRDPrintConfirmation.SetDerType("DCF")
            FormRadarPortFolioMain.AddUC(_uc, "Currency Forward Confirmation")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub BtnRDPrintLN_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRDPrintLN.ItemClick
        Try
            Dim _uc As New UcRDPrintConfirmation
            ' Same control as the forward print handler; only the code "DLN" and the caption
            ' differ.
            UcRDPrintConfirmation.SetDerType("DLN")
            FormRadarPortFolioMain.AddUC(_uc, "Linked Note Confirmation")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub BtnRDPrintDCI_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRDPrintDCI.ItemClick
        Try
            Dim _uc As New UcRDPrintConfirmation
            ' "DCI" is the third code given to the shared setting on UcRDPrintConfirmation.
            UcRDPrintConfirmation.SetDerType("DCI")
            FormRadarPortFolioMain.AddUC(_uc, "DCI Confirmation")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' The four SBL handlers that follow (billing events, settlement, holding view, recall/return)
    ''' all use the same create-then-AddUC sequence.
    ''' </summary>
    Private Sub BtnRSBLBilling_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRSBLBilling.ItemClick
        Try
            Dim _uc As New UcRSBLBillingEvents
            FormRadarPortFolioMain.AddUC(_uc, "Billing Transaction Event")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRSBLBillSettlement_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRSBLBillSettlement.ItemClick
        Try
            Dim _uc As New UcRSBLSettlement
            FormRadarPortFolioMain.AddUC(_uc, "Billing Settlement")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRSBLHoldingView_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRSBLHoldingView.ItemClick
        Try
            Dim _uc As New UcRSBLHoldingView
            FormRadarPortFolioMain.AddUC(_uc, "SBL Holding View")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRSBLRecall_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRSBLRecall.ItemClick
        Try
            Dim _uc As New UcRSBLRecallTransaction
            ' The pipe character in the caption is plain text inside the string and is passed to
            ' AddUC unchanged.
            FormRadarPortFolioMain.AddUC(_uc, "Recall | Return Transaction")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Each click adds a new approval control. Nothing here checks whether one is already open.
    ''' </summary>
    Private Sub BtnRPDailyTranApproval_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPDailyTranApproval.ItemClick
        Try
            Dim _uc As New UcRPTranApproval
            FormRadarPortFolioMain.AddUC(_uc, "Transaction Approval")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The handler name says Analytics but it handles BtnRASFundAnalytic. The Handles clause, not
    ''' the method name, decides which button triggers it.
    ''' </summary>
    Private Sub BtnRASFundAnalytics_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRASFundAnalytic.ItemClick
        Try
            Dim _uc As New UcRPFundAnalytics
            FormRadarPortFolioMain.AddUC(_uc, "Fund Analytics")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub BtnRASBondAnalytics_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRASBondAnalytic.ItemClick
        Try
            Dim _uc As New UcRPBondAnalytics
            FormRadarPortFolioMain.AddUC(_uc, "Bond Analytics")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub BtnRFPrintFRX_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRFPrintFRX.ItemClick
        Try
            Dim _uc As New UcRFPrintConfirmation
            ' Like SetDerType, the report type is set through the type UcRFPrintConfirmation
            ' rather than the instance, so "FRXFO" is stored at type level before AddUC runs.
            UcRFPrintConfirmation.SetFRXRptType("FRXFO")
            FormRadarPortFolioMain.AddUC(_uc, "Forex Trade Confirmation")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub BtnRPPortHoldMatch_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPPortHoldMatch.ItemClick
        Try
            Dim _uc As New UcRPPortHoldingMatch
            FormRadarPortFolioMain.AddUC(_uc, "Portfolio Holding Match")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub BtnRPReasonCheck_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPReasonCheck.ItemClick
        Try
            ' FormCheckTran receives 0 and is shown modeless with this form as owner. The handler
            ' returns at once and the owned window stays in front of the main form.
            Dim frmC As New FormCheckTran(0)
            frmC.Show(Me)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub BtnYieldCurve_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnYieldCurve.ItemClick
        Try

            Dim frmYC As New FormYieldCurve
            ' ShowDialog blocks this handler until the yield curve window closes, unlike the
            ' modeless Show used for FormCheckTran.
            frmYC.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub BtnRPCorpEvtSplit_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPCorpEvtSplit.ItemClick
        Try
            Dim _uc As New UcRPCorpEvtSplit
            FormRadarPortFolioMain.AddUC(_uc, "Corporate Event Split")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub BtnRPAdHocSODEOD_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPAdHocSODEOD.ItemClick
        Try
            ' The control is built with the "ADHOC" argument, and its Name is set to the fixed
            ' value "UcRPSODEODScr". Every instance opened from this button therefore carries the
            ' same control name.
            Dim _uc As New UcRPSODEODScr("ADHOC") With {.Name = "UcRPSODEODScr"}
            FormRadarPortFolioMain.AddUC(_uc, "Ad Hoc SOD EOD")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region

#Region "REPORT RADAR"
    ''' <summary>
    ''' This handler has no outer ExceptionPolicy call. Only the parameter step is guarded, and the
    ''' control is hosted in its own window instead of going through AddUC.
    ''' </summary>
    Private Sub BtnRupUPReport_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRupUPReport.ItemClick
        Dim _uc As New UCRRReportPreview
        Dim _isContinue As Boolean = True
        With _uc
            Try
                ' The report ID is assigned before SetParameter, so the parameter step runs
                ' against "crUPPublishPriceDetail".
                .SetRptID = "crUPPublishPriceDetail"

                ' Both parameter arguments are Nothing. If _isContinue is False after the call,
                ' the handler returns before any window is created.
                .SetParameter(Nothing, Nothing, _isContinue)
                If _isContinue = False Then Exit Sub
            Catch exCancel As Exception
                ' An exception whose Message is exactly "CANCEL" ends the click silently. Any
                ' other message is rethrown, and with no ExceptionPolicy call in this handler it
                ' leaves the event handler.
                If exCancel.Message = "CANCEL" Then
                    Exit Sub
                Else
                    Throw exCancel
                End If
            End Try
            ' Dock Fill makes the preview control occupy the whole client area of the host form
            ' created below.
            .Dock = DockStyle.Fill
            .Visible = True
        End With

        ' A plain Form is created per click, shown modeless and maximized. Each click opens
        ' another independent preview window.
        Dim _frm As New Form
        _frm.Controls.Add(_uc)
        _frm.WindowState = FormWindowState.Maximized
        _frm.Show()
    End Sub
#End Region

#Region "RIBBON OVERVIEW"
    Private Sub BtnRsOverview_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRsOverview.ItemClick
        Try
            Dim _uc As New UcRPOverview
            ' The three overview handlers differ only in the product code ("EQT", "BND", "CSH")
            ' and the caption. The code is set before AddUC receives the control.
            _uc.Set_ProductType("EQT")
            FormRadarPortFolioMain.AddUC(_uc, "Equity-Overall View")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRbOverview_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRbOverview.ItemClick
        Try
            Dim _uc As New UcRPOverview
            _uc.Set_ProductType("BND")
            FormRadarPortFolioMain.AddUC(_uc, "Bond-Overall View")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRcOverview_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRcOverview.ItemClick
        Try
            Dim _uc As New UcRPOverview
            _uc.Set_ProductType("CSH")
            FormRadarPortFolioMain.AddUC(_uc, "Cash-Overall View")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region

#Region "RIBBON TRANSACTION"
    ''' <summary>
    ''' Bond transaction handlers here follow the same create-then-AddUC pattern as the ribbon radar
    ''' section.
    ''' </summary>
    Private Sub BtnRPBndIncomeCapitalization_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPBndIncomeCapitalization.ItemClick
        Try
            Dim _uc As New UCRPCouponCapitalization
            FormRadarPortFolioMain.AddUC(_uc, "Bond Coupon Capitalization")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub BtnRPBndMultipurposeTrn_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPBndMultipurposeTrn.ItemClick
        Try
            Dim _uc As New UcRPBNDMultipurposeTran
            FormRadarPortFolioMain.AddUC(_uc, "Multipurpose Transaction")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub BtnRPEQTBrokerExchangeFee_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPEQTBrokerExchangeFee.ItemClick
        Try
            Dim _uc As New UcEQTBrokerExchangeFee
            FormRadarPortFolioMain.AddUC(_uc, "EQT Broker Exchange Fee")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub BtnRPImpureRatio_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPImpureRatio.ItemClick
        Try
            ' FormImpureRatio is opened modally with an empty first argument and "Setting" as the
            ' second.
            Dim frmImpureRatio As New FormImpureRatio("", "Setting")
            frmImpureRatio.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region

#Region "BW AUTO LOGOFF"
    Private Sub BgWNotification_DoWork(sender As Object, e As DoWorkEventArgs) Handles BgWNotification.DoWork
    End Sub

#End Region

#Region "Notification"
    Private Sub AlertNotification_FormLoad(sender As Object, e As DevExpress.XtraBars.Alerter.AlertFormLoadEventArgs) Handles AlertNotification.FormLoad
        Try
            ' Pressing the pin button when each alert form loads keeps the alert from closing by
            ' itself after its display delay. It stays until the user closes it.
            e.Buttons.PinButton.SetDown(True)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub AlertNotification_BeforeFormShow(sender As Object, e As DevExpress.XtraBars.Alerter.AlertFormEventArgs) Handles AlertNotification.BeforeFormShow
        Try
            ' An opacity of 1.0 shows every alert fully opaque, without transparency.
            e.AlertForm.OpacityLevel = 1.0
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Runs on the UI thread whichever thread calls it, shows each pending notification as an
    ''' alert, and then reports the shown rows back as deleted. Errors are not passed to
    ''' ExceptionPolicy.
    ''' </summary>
    Private Sub FetchNotification()
        Try

            ' When called from a non-UI thread, the method re-invokes itself through the
            ' SetFetchNotification delegate. Invoke blocks the calling thread until the UI-thread
            ' run finishes, and Exit Sub keeps the body from running a second time on the calling
            ' thread.
            If Me.InvokeRequired Then
                Me.Invoke(New SetFetchNotification(AddressOf FetchNotification))
                Exit Sub
            End If

            ' Notifications are fetched for SecurityManager.CurrentUser.U_ID, so the user must be
            ' signed in before this is called.
            Dim _dtNotification As RS_SDFSystem.dsSDFSystem.aaAAANotificationDataTable = FendarenServices.SDFSystemService.GetNotificationByU_ID(SecurityManager.CurrentUser.U_ID)

            ' With zero rows no alert is shown and the update call is skipped entirely.
            If _dtNotification.Rows.Count > 0 Then
                For i = 0 To _dtNotification.Rows.Count - 1
                    ' The body joins Message, a blank line, then KeyInDate and KeyInBy separated
                    ' by " - ". A message "Done" keyed in by "ops" becomes "Done", an empty line,
                    ' and then the date followed by " - ops".
                    AlertNotification.Show(Me, _dtNotification(i).Title, _dtNotification(i).Message & vbCrLf & vbCrLf & _dtNotification(i).KeyInDate & " - " & _dtNotification(i).KeyInBy, "", My.Resources.Fendaren_Icon_Information)

                    ' Delete on a row that came from the database only marks it as Deleted. The
                    ' row stays in the collection, so Rows.Count does not shrink mid-loop and
                    ' index i still points at the next row.
                    _dtNotification(i).Delete()
                Next
                ' The table goes back to the service with every shown row marked as deleted, so
                ' the same notifications are not returned by the next fetch.
                FendarenServices.SDFSystemService.UpdateaaAAANotification(_dtNotification)
            End If

            ' DoEvents processes pending window messages so the alerts can paint before control
            ' returns to the caller.
            Application.DoEvents()

        Catch ex As Exception
            ' Any failure, including a service error, is swallowed. The only effect is that
            ' iBgWLoop is set to 0.
            iBgWLoop = 0
        End Try
    End Sub

#End Region

#Region "User"
    ''' <summary>
    ''' Opens the role notification list, the management screen for the notifications that
    ''' FetchNotification displays.
    ''' </summary>
    Private Sub BtnRPSetSysAlert_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPSetSysAlert.ItemClick
        Try
            Dim _uc As New UcRoleNotificationList
            FormRadarPortFolioMain.AddUC(_uc, "Notification Management")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region
#Region "Portfolio"

    Private Sub BtnRPFundFeeSetting_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPFundFeeSetting.ItemClick
        Try
            ' FormFundAccrualFee gets an empty string and False, and ShowDialog keeps the main
            ' form blocked until it closes.
            Dim frmFundAccFee As New FormFundAccrualFee("", False)
            frmFundAccFee.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region

#Region "User Auth Log"
    ''' <summary>
    ''' The service returns the user's "Login" events. The function reads row index 1, the second
    ''' row, so at least two rows are needed. With zero or one row it returns "-". With two or more
    ''' rows it returns that row's short date and long time joined by a single space, both formatted
    ''' in the current culture.
    ''' </summary>
    Private Function GetLastLoginText() As String
        Try
            Dim dtUAL As New RS_Setting.dsClSecurity._UserAuthenticationLogDataTable
            dtUAL = FendarenServices.SettingService.Get_User_AuthenticationLogByU_ID_Event_Type(SecurityManager.CurrentUser.U_ID, "Login")
            If dtUAL.Rows.Count > 1 Then
                GetLastLoginText = dtUAL.Item(1).Event_Time.ToShortDateString & " " & dtUAL.Item(1).Event_Time.ToLongTimeString
            Else
                GetLastLoginText = "-"
            End If

        Catch ex As Exception
            ' If HandleException returns False, the function ends without assigning a value and
            ' returns Nothing, not "-".
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function
#End Region
#Region "RIBBON AUDIT LOG"
    ''' <summary>
    ''' Opens the user authentication log viewer, which is built on the same login history that
    ''' GetLastLoginText reads.
    ''' </summary>
    Private Sub BtnRPSetUserAuditLog_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPSetUserAuditLog.ItemClick
        Try
            Dim _uc As New UcAuditLogUser
            FormRadarPortFolioMain.AddUC(_uc, "User Authentication Log")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region
#Region "Transaction"

    ''' <summary>
    ''' The forward rollover screen goes through AddUC with its caption, like the other transaction
    ''' handlers.
    ''' </summary>
    Private Sub BtnRDFWDRollover_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRDFWDRollover.ItemClick
        Try
            Dim _uc As New UcRDFWDRollover
            FormRadarPortFolioMain.AddUC(_uc, "Currency Forward Rollover")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region
#Region "SDF AUDIT LOG"
    ''' <summary>
    ''' The SDF audit log viewer is created fresh on each click and handed to AddUC under "SDF Data
    ''' Audit Log".
    ''' </summary>
    Private Sub BtnRPSetSDFAuditLog_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPSetSDFAuditLog.ItemClick
        Try
            Dim _uc As New UcAuditLogSDF
            FormRadarPortFolioMain.AddUC(_uc, "SDF Data Audit Log")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region


End Class
