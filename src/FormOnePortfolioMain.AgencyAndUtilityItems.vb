' Ribbon click handlers for the portfolio main form, each building a new screen on demand. Most
' create a user control and pass it, with a literal title, to FormRadarPortFolioMain.AddUC, which
' hosts it. The rest open a form: modally with ShowDialog, except the report designer, which uses
' Show. Each handler wraps its work in a single Try block whose Catch passes the exception to
' ExceptionPolicy. The log-out and change-password handlers end the application, each setting a
' shared flag (bLogout or g_bForceLogOut) before calling Application.Exit. The Bloomberg handler
' reads the shared g_CurrentCompanyID to choose between two form classes.
Imports System.ComponentModel
Imports System.IO
Imports System.Resources
Imports System.Security.Principal
Imports DevExpress.XtraEditors
Imports ObreRo.MainMdl
Imports FendarenServiceRef.ServiceFundAccSystems
Imports FendarenServiceRef.ServiceSecurityManager

Partial Public Class FormOnePortFolioMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' The hosted-control handlers below all follow this shape: construct a control, then call
    ''' AddUC with a title. To add a ribbon screen, write a new method with its own Handles clause,
    ''' control type and title. How the control is laid out is decided by AddUC, not by this form.
    ''' </summary>
    Private Sub BtnRPAccrualEngine_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPAccrualEngine.ItemClick
        Try
            ' Construction sits inside the Try, so an exception from the control's constructor
            ' also reaches the policy. In that case AddUC is skipped and nothing is hosted.
            Dim ucTemp As New UCRPAccrualEngine
            ' The control is handed to FormRadarPortFolioMain, not to this form, together with its
            ' title string. A new control is built on every click, and nothing here reuses an
            ' existing one.
            FormRadarPortFolioMain.AddUC(ucTemp, "Accrual Engine")
        Catch ex As Exception
            ' HandleException applies the "PresentationPolicy" configuration and returns True only
            ' when that policy asks for a rethrow. Otherwise the exception is absorbed there and
            ' the click ends without further action. The bare Throw keeps the original stack
            ' trace. The policy name must match a configured policy, and every handler in this
            ' file uses the same one.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRPGLAssetFinGrp_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPGLAssetFinGrp.ItemClick
        Try
            Dim ucTemp As New UCRPGLAssetFinGrpTag
            ' The titles given to AddUC are literal English strings. Only the change-password
            ' notice further down takes its text from MYLanguage, so these captions do not come
            ' from the language resources.
            FormRadarPortFolioMain.AddUC(ucTemp, "GL Asset Fin. Grouping")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRRDxReport_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRRDxReport.ItemClick
        Try
            Dim ucTemp As New UcRRDxMain
            ' This title labels the hosted report viewer control. The report designer opens
            ' through the next handler as a separate window, not through AddUC.
            FormRadarPortFolioMain.AddUC(ucTemp, "DX Report")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRRDxRptDesigner_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRRDxRptDesigner.ItemClick
        Try
            ' fmTemp is a local, so once Show returns this handler keeps no reference to the
            ' designer. Each click opens one more designer window alongside any that are already
            ' open.
            Dim fmTemp As New FormRRDxReportDesigner()
            ' The report designer is the only screen here opened with Show rather than ShowDialog.
            ' It stays modeless, so the ribbon remains usable while it is open. The Try block
            ' covers only construction and the Show call, so errors raised later inside the
            ' designer are not caught here.
            fmTemp.Show()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRPFXSwap_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPFXSwap.ItemClick
        Try
            ' The FX swap screen is hosted through AddUC, like most screens here, rather than
            ' opened as its own window.
            Dim ucTemp As New UcRPFXSwap
            FormRadarPortFolioMain.AddUC(ucTemp, "FX Swap")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRPGeneralStaticWizard_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPGeneralStaticWizard.ItemClick
        Try
            ' The wizard receives nothing from this handler before ShowDialog. Anything it needs,
            ' it must obtain itself once shown.
            Dim frmTemp As New FormGeneralStaticWizard
            ' ShowDialog blocks this handler until the wizard closes. The main window cannot be
            ' used in the meantime.
            frmTemp.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRPMultipurposeTrn_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPMultipurposeTrn.ItemClick
        Try
            Dim ucTemp As New UcRPMultipurposeTran
            FormRadarPortFolioMain.AddUC(ucTemp, "Multipurpose Transaction Screen")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRPDailyTranBloombergAIM_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPDailyTranBloombergAIM.ItemClick
        Try
            ' Declared As Object so that either form class can be assigned to it. The shared
            ' XtraForm type is applied only at the cast before ShowDialog.
            Dim frmTemp As Object
            ' Only the company ID "KB" selects the _FENNODEX variant. Every other company ID gets the
            ' standard form.
            If g_CurrentCompanyID <> "KB" Then
                ' g_CurrentCompanyID is read on every click rather than cached. If it changes
                ' between clicks, the next click picks the matching variant.
                frmTemp = New FormBloombergAIM
            Else
                frmTemp = New FormBloombergAIM_FENNODEX
            End If
            ' Both variants are cast to XtraForm here. A variant that does not derive from
            ' XtraForm would fail with InvalidCastException at run time, and the policy below
            ' would then handle it.
            CType(frmTemp, XtraForm).ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRPECL_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPECL.ItemClick
        Try

            ' The ECL screen runs modally, and nothing is read back from it once ShowDialog
            ' returns. Its outcome does not affect this handler.
            Dim frmTemp As New FormSPPIECLScreen
            frmTemp.ShowDialog()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnPlacementBatchUpload_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnPlacementBatchUpload.ItemClick
        Try
            ' Batch processing happens inside the hosted control after AddUC returns, outside this
            ' Try. Errors raised during that work are not handled by this Catch.
            Dim ucTemp As New UCRPPlacementBatchUpload
            FormRadarPortFolioMain.AddUC(ucTemp, "Placement Batch Process")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnUserSessionManagement_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnUserSessionManagement.ItemClick
        Try
            ' Session management opens modally. Nothing is passed in and nothing is read back.
            Dim frmTemp As New FormUserSessionManagement
            frmTemp.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub BtnLogOut_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnLogOut.ItemClick
        ' Logout is called inside the Try. If it throws, neither bLogout nor Application.Exit is
        ' reached, and the policy decides whether to rethrow.
        Try

            ' Application.Exit is reached only when Logout returns True. On False this handler
            ' does nothing and the session stays open. bLogout is set before Exit because Exit
            ' raises FormClosing on the open forms, and any closing logic that checks the flag
            ' must already see it.
            If Logout() Then
                bLogout = True
                Application.Exit()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnChangePassword_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnChangePassword.ItemClick
        Try

            ' This handler makes no password change of its own. It only supplies the user ID
            ' before the dialog opens and reacts to Get_Status after it closes.
            Dim frmTemp As New FormUserChangePassword
            ' The dialog needs the user ID before ShowDialog. It is taken from the user currently
            ' signed in through the security manager.
            frmTemp.Set_UserID(FendarenServiceRef.SecurityManager.CurrentUser.U_ID)
            frmTemp.ShowDialog()
            ' Get_Status is read only after ShowDialog returns, which means after the dialog has
            ' closed.
            If frmTemp.Get_Status = True Then
                ' This flag is set before Application.Exit for the same reason as bLogout: closing
                ' logic triggered by Exit must already see it. Only a True status from the dialog
                ' forces the sign-out. Any other status leaves the session running.
                g_bForceLogOut = True
                ' The message box is modal, so the user sees the sign-in-again notice before the
                ' application starts closing.
                XtraMessageBox.Show(MYLanguage.Str_SignInBack, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Unlike the log-out button, this path sets g_bForceLogOut and leaves bLogout
                ' untouched. Closing code therefore sees a different flag for each of the two
                ' kinds of exit.
                Application.Exit()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnGeneralFileUploader_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnGeneralFileUploader.ItemClick
        Try

            ' The file uploader opens modally with no arguments. Whatever it uploads is decided
            ' inside the dialog, not here.
            Dim frmTemp As New FormGeneralFileUploader
            frmTemp.ShowDialog()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub BtnRPNorrotorCashProcess_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPNorrotorCashProcess.ItemClick
        Try
            ' The cash process screen is hosted under the title "Norrotor Cash Process Screen".
            ' That is the text users see for this control.
            Dim ucTemp As New UCRPCshNorrotorCashProcess
            FormRadarPortFolioMain.AddUC(ucTemp, "Norrotor Cash Process Screen")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRPXenos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPXenos.ItemClick
        Try
            ' The integration screen is hosted like the other controls. No company or user check
            ' is made before it is built.
            Dim ucTemp As New UcXenos
            FormRadarPortFolioMain.AddUC(ucTemp, "Xenos Integration")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' BtnRBP2PTran and BtnRPP2PNotesTrn open the same control type under the same title. A change
    ''' to one of these handlers should be mirrored in the other.
    ''' </summary>
    Private Sub BtnRBP2PTran_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRBP2PTran.ItemClick
        Try
            Dim ucTemp As New UcRPP2PNotesTran
            FormRadarPortFolioMain.AddUC(ucTemp, "P2P Notes Transaction Screen")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRPP2PNotesTrn_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPP2PNotesTrn.ItemClick
        Try
            ' Each of the two buttons builds its own instance. Clicking both adds two separate
            ' controls that carry the same title.
            Dim ucTemp As New UcRPP2PNotesTran
            FormRadarPortFolioMain.AddUC(ucTemp, "P2P Notes Transaction Screen")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRsPFAllo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRsPFAllo.ItemClick
        Try
            ' The pool fund allocation control is hosted under a title that differs from its class
            ' name. Search by class, not title, when tracing it.
            Dim ucTemp As New UcRSPFAllocation
            FormRadarPortFolioMain.AddUC(ucTemp, "Pool Fund Allocation")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRPAgentWiz_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPAgentWiz.ItemClick
        Try
            ' Despite the button name, this handler hosts a list control under the title "Agent
            ' List" and opens no wizard form.
            Dim ucTemp As New UCRPAgentList
            FormRadarPortFolioMain.AddUC(ucTemp, "Agent List")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRCCashPoolFund_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRCCashPoolFund.ItemClick
        Try
            Dim ucTemp As New UcRCCashPoolFund
            FormRadarPortFolioMain.AddUC(ucTemp, "Cash Pool Fund")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRPIPAMWithdrawalProcess_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPIPAMWithdrawalProcess.ItemClick
        Try
            ' The withdrawal process control is hosted with the short title "Withdrawal Process".
            ' The IPAM part of its class name does not appear in the caption.
            Dim ucTemp As New UCRPIPAMWithdrawalProcess
            FormRadarPortFolioMain.AddUC(ucTemp, "Withdrawal Process")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRPIntBlackRockAladdin_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPIntBlackRockAladdin.ItemClick
        Try
            ' The Aladdin form opens modally, like the Bloomberg form, but here one form class
            ' serves every company.
            Dim frmTemp As New FormBlackRockAladdin
            frmTemp.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRPEmailLog_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPEmailLog.ItemClick
        Try
            Dim ucTemp As New UcEmailLog
            ' The email activity log is hosted as a control. Nothing in this handler filters or
            ' pre-loads the log before AddUC.
            FormRadarPortFolioMain.AddUC(ucTemp, "Email Activity Log")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRAGAgentProcess_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRAGAgentProcess.ItemClick
        Try
            Dim ucTemp As New UcRAGAgentProcess
            ' Nothing here checks the date before opening the month-end screen. Any such gating is
            ' left to the control itself.
            FormRadarPortFolioMain.AddUC(ucTemp, "Month End Agent Process")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRAGAgentPayment_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRAGAgentPayment.ItemClick
        Try
            Dim ucTemp As New UcRAGAgentPayment
            ' The agent payment screen is hosted as a control. The payment file itself is produced
            ' through a separate button and control further down.
            FormRadarPortFolioMain.AddUC(ucTemp, "Agent Payment")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRAGAgentListing_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRAGAgentListing.ItemClick
        Try
            Dim ucTemp As New UcRAGAgentListing
            ' "Agent Listing" here and "Agent List" for the BtnRPAgentWiz handler are different
            ' control types with near-identical captions. Keep them distinct when renaming either
            ' one.
            FormRadarPortFolioMain.AddUC(ucTemp, "Agent Listing")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRAGAgentPair_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRAGAgentPair.ItemClick
        Try
            Dim ucTemp As New UcRAGMasterAgentHst
            ' The "Agent Pair" button hosts UcRAGMasterAgentHst. The pair wording exists only in
            ' the title users see, not in the class.
            FormRadarPortFolioMain.AddUC(ucTemp, "Agent Pair")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRAGTrailerComm_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRAGTrailerComm.ItemClick
        Try
            Dim ucTemp As New UcRAGTrailerCommSDF
            ' The trailer commission setting is a hosted control, while the process sequence and
            ' global settings further down open as modal forms.
            FormRadarPortFolioMain.AddUC(ucTemp, "Trailer Comm. Setting")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRAGCampaign_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRAGCampaign.ItemClick
        Try
            Dim ucTemp As New UcRAGCampaignSDF
            ' The campaign setting screen is hosted like the trailer commission setting, with its
            ' own control type and title.
            FormRadarPortFolioMain.AddUC(ucTemp, "Campaign Setting")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRAGRollProcess_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRAGRollProcess.ItemClick
        Try
            Dim ucTemp As New UcRAGRollProcess
            ' The roll process control is hosted. Any sequencing between agent processes is left
            ' to the screens involved; this handler enforces none.
            FormRadarPortFolioMain.AddUC(ucTemp, "Roll Process")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRAGProcessSeq_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRAGProcessSeq.ItemClick
        Try
            ' Process sequence setup is modal, so the user must close it before using any other
            ' ribbon screen.
            Dim frmTemp As New FormRAGProcessSequenceSDF
            frmTemp.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRAGGlobalSetting_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRAGGlobalSetting.ItemClick
        Try
            ' Global settings open modally. This handler does not refresh any hosted screen that
            ' is already open once the dialog closes.
            Dim fmtemp As New FormRAGGlobalSetting
            fmtemp.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRAGAgentCommCat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRAGAgentCommCat.ItemClick
        Try
            Dim ucTemp As New UcRAGAgentCommCatSDF
            FormRadarPortFolioMain.AddUC(ucTemp, "Agent Comm. Category")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRAGAgentPaymentFile_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRAGAgentPaymentFile.ItemClick
        Try
            Dim ucTemp As New UCRAAgentPaymentFile
            ' The class prefix UCRA differs from the UcRAG prefix of the neighbouring agent
            ' controls. The title "Generate Payment File" is what users see.
            FormRadarPortFolioMain.AddUC(ucTemp, "Generate Payment File")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRAGChargeCode_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRAGChargeCode.ItemClick
        Try
            Dim ucTemp As New UcRAGChargeCodeSDF
            ' The charge code screen is hosted with a title that keeps the SDF suffix of its class
            ' name.
            FormRadarPortFolioMain.AddUC(ucTemp, "Charge Code SDF")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRAGCommChart_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRAGCommChart.ItemClick
        Try
            Dim ucTemp As New UcRAGCommChartSdf
            ' The commission chart screen is hosted the same way, under the title "Commission
            ' Chart SDF".
            FormRadarPortFolioMain.AddUC(ucTemp, "Commission Chart SDF")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRPUniversalTran_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPUniversalTran.ItemClick
        Try
            ' The universal product transaction screen is a hosted control, like the other
            ' transaction screens opened from this file.
            Dim ucTemp As New UcRPUniversalProductTran
            FormRadarPortFolioMain.AddUC(ucTemp, "Universal Product Transaction")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The Handles clause, not the _1 suffix, wires this method to BtnRPPriceDownload.ItemClick.
    ''' Renaming the method keeps that binding.
    ''' </summary>
    Private Sub BtnRPPriceDownload_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPPriceDownload.ItemClick
        Try
            ' Price download opens modally, so the ribbon is blocked until the user closes the
            ' dialog.
            Dim frmTemp As New FormPriceDownload
            frmTemp.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRUFundSwitch_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRUFundSwitch.ItemClick
        Try
            ' The fund switch button hosts a UcUTF control. The control's prefix, not the
            ' button's, matches the account and client view screens below.
            Dim ucTemp As New UcUTFFundSwitch
            FormRadarPortFolioMain.AddUC(ucTemp, "Fund Switch Screen")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRUExternalUpload_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRUExternalUpload.ItemClick
        Try
            ' External upload hosts a UcRP control even though its button shares the RU prefix
            ' with the fund switch and transfer buttons.
            Dim ucTemp As New UcRPExternalUploadTrn
            FormRadarPortFolioMain.AddUC(ucTemp, "External Upload Screen")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRUUnitTransfer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRUUnitTransfer.ItemClick
        Try
            ' Transfers in and out are handled by one hosted control under a single title. No
            ' direction is passed from this handler.
            Dim ucTemp As New UcRPUTFTransferInOut
            FormRadarPortFolioMain.AddUC(ucTemp, "UTF Transfer In and Out")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnUTFAccountView_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnUTFAccountView.ItemClick
        Try
            ' The account view and client view are separate control types, each hosted under its
            ' own title by its own button.
            Dim ucTemp As New UcUTFAccountView
            FormRadarPortFolioMain.AddUC(ucTemp, "Account View Screen")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnUTFClientView_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnUTFClientView.ItemClick
        Try
            Dim ucTemp As New UcUTFClientView
            FormRadarPortFolioMain.AddUC(ucTemp, "Client View Screen")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRUIncDistMethod_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRUIncDistMethod.ItemClick
        Try
            ' The income distribution method and event screens are separate controls opened by
            ' separate buttons. Neither handler opens the other.
            Dim ucTemp As New UcUTFHomeIncomeDistMethod
            FormRadarPortFolioMain.AddUC(ucTemp, "Income Distribution Method")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRUIncDistEvent_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRUIncDistEvent.ItemClick
        Try
            ' This is the last hosted screen in the file and follows the same construct-then-AddUC
            ' pattern, with the standard policy in its Catch.
            Dim ucTemp As New UcUTFHomeIncomeDistEvent
            FormRadarPortFolioMain.AddUC(ucTemp, "Income Distribution Event")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


End Class
