' Ribbon click handlers for the main portfolio form: nearly every one builds a new screen control
' and passes it with a tab caption to FormRadarPortFolioMain.AddUC, while a few open a dialog with
' ShowDialog instead. The lending/borrowing position report is the exception: it opens in its own
' maximized window, which is created only after the report parameters have been collected. A few
' handlers set up the control before passing it on, either by setting a flag, by setting the
' product type "BND", or by choosing between two classes based on g_CurrentCompanyID. Every
' handler ends with the same catch block, which sends any error to ExceptionPolicy under
' "PresentationPolicy". An error leaves a handler only when that policy call returns True.
Imports System.ServiceModel
Imports DevExpress.Printing.ExportHelpers
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraVerticalGrid.Rows
Imports Newtonsoft.Json
Imports FendarenCommonLib

Partial Public Class FormOnePortFolioMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Private Sub BtnRSBLTran_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRSBLTran.ItemClick
        Try
            ' A new instance is built on every click, and nothing in this handler checks whether a
            ' copy of the same screen is already open.
            Dim UC As New UcRSBLTransactionList

            ' AddUC receives the control and a caption literal, and the caption is passed exactly
            ' as written, including the " | " separator.
            FormRadarPortFolioMain.AddUC(UC, "Lending | Borrowing Transaction")
        Catch ex As Exception
            ' HandleException is given the caught exception and the "PresentationPolicy" name. A
            ' True result leads to the bare Throw, which rethrows the same exception object to the
            ' ribbon's caller. A False result lets the click end with no error raised. Every
            ' handler below ends with this same block.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRSBLPosTrn_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRSBLPosTrn.ItemClick
        Try
            ' The preview control is configured before any host window exists, so a cancelled
            ' parameter step leaves no empty window behind.
            Dim UCRRpt As UCRRReportPreview = New UCRRReportPreview()
            With UCRRpt
                Try
                    ' The report ID is assigned first and SetParameter is called afterwards on the
                    ' same instance. Keep that order if more settings are added.
                    .SetRptID = "CrBoAAAPositionTrn(SBL)"
                    .SetParameter()
                Catch ex As Exception
                    ' An exception whose message is exactly "CANCEL" is treated as a cancel
                    ' signal. The handler returns before the form is created, and the outer policy
                    ' block never sees that exception.
                    If ex.Message = "CANCEL" Then
                        Return
                    Else
                        ' Any other failure during report setup goes to the outer catch, where it
                        ' passes through the presentation policy like an error in any other
                        ' handler.
                        Throw ex
                    End If
                End Try
                ' Dock Fill makes the preview fill the whole client area of the form it is added
                ' to below.
                .Dock = DockStyle.Fill
                .Visible = True
            End With

            ' A plain Form is created on each click and shown with Show, which does not block. The
            ' handler therefore returns at once and several previews can be open together. A Using
            ' block here would dispose the window as soon as the method ended.
            Dim frm As New Form
            frm.Controls.Add(UCRRpt)
            frm.WindowState = FormWindowState.Maximized
            frm.Show()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRupProcess_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRupProcess.ItemClick
        Try
            ' The control goes straight to AddUC with no setup calls, which is the common case in
            ' this file.
            Dim UC As New UcRUPProcUnitPricing

            FormRadarPortFolioMain.AddUC(UC, "Process Unit Pricing")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' The Handles clause binds this method to BtnRupExportFile. The method's own name plays no
    ''' part in which button raises it.
    ''' </summary>
    Private Sub BtnExportFile_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRupExportFile.ItemClick
        Try
            Dim UC As New UcRUPExportFile
            FormRadarPortFolioMain.AddUC(UC, "Export File")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub BtnChgSettDt_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRupChgSettDt.ItemClick
        Try
            Dim UC As New UcRUPChgSettDt
            FormRadarPortFolioMain.AddUC(UC, "Settlement Date Change")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub BtnRupUPInputLimit_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRupUPInputLimit.ItemClick
        Try
            Dim UC As New UcRUPUnitInputLimit
            ' The caption literal ends with a space, and AddUC receives it with that space
            ' included.
            FormRadarPortFolioMain.AddUC(UC, "U.P. Input Limit ")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Handles binds this method to Btn3rdUploadFile, even though the method has a shorter name.
    ''' </summary>
    Private Sub BtnUploadFile_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Btn3rdUploadFile.ItemClick
        Try

            ' The upload form is shown modally inside Using, so it is disposed as soon as
            ' ShowDialog returns.
            Using frm As New Form3rdUploadFileGeneration
                frm.ShowDialog()
            End Using
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' This Sub has no access modifier, so it is Public, unlike the Private handlers around it.
    ''' </summary>
    Sub BtnRAApprove_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRAApprove.ItemClick
        Try
            Dim UC As New UCComplianceBreach
            FormRadarPortFolioMain.AddUC(UC, "Breach Approval")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub BtnRADALApproval_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRADALApproval.ItemClick
        Try
            Dim UC As New UcRADALApproval
            FormRadarPortFolioMain.AddUC(UC, "Dealer Additional Limit Approval")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub
    Private Sub BtnRAStockCreationApproval_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRAStockCreationApproval.ItemClick
        Try

            Dim UC As New UcRAStockCreationApproval
            FormRadarPortFolioMain.AddUC(UC, "Stock Creation Approval")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub BtnRARpt_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRARpt.ItemClick
        Try
            Dim UC As New UcRAGenReport

            FormRadarPortFolioMain.AddUC(UC, "RadarAudit Report")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRABRNotification_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRABRNotification.ItemClick
        Try
            ' ShowDialog blocks this handler until the notification form is closed.
            Dim frmNotification As New FormRABRNotification
            frmNotification.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRCCashFlowManagement_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRCCashFlowManagement.ItemClick
        Try
            ' The caption says "Cash Flow Management" and the handler opens
            ' UCRCCashFlowManagement; here the caption and the class name match.
            Dim UC As New UCRCCashFlowManagement
            FormRadarPortFolioMain.AddUC(UC, "Cash Flow Management")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub BtnRCMaturityAdjustment_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRCMaturityAdjustment.ItemClick
        Try
            Dim UC As New UCRCSettlementAdjForMaturity
            FormRadarPortFolioMain.AddUC(UC, "Settled Maturity Adjustment")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub BtnRCCashProjection_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRCCashProjection.ItemClick
        Try
            ' The class names and captions of these two projection screens cross over.
            ' UCRCCashProjectionSummary is captioned "Cash Flow Projection", and
            ' UCRCCashFlowProjection below is captioned "Cash Projection Listing". When changing
            ' either screen, go by the class, not the caption.
            Dim UC As New UCRCCashProjectionSummary
            FormRadarPortFolioMain.AddUC(UC, "Cash Flow Projection")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub BtnRCCashProjectionListing_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRCCashProjectionListing.ItemClick
        Try
            Dim UC As New UCRCCashFlowProjection
            FormRadarPortFolioMain.AddUC(UC, "Cash Projection Listing")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub BtnRCNonOminbusPlacement_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRCNonOminbusPlacement.ItemClick
        Try
            ' The non-omnibus placement screen is UcRCBoCashPlacement, while its editing screen
            ' below is a separate class, UcRCFoCashPlacementEdit.
            Dim UC As New UcRCBoCashPlacement()
            FormRadarPortFolioMain.AddUC(UC, "Non-Omnibus Placement")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRCNonOmnibusPlacementEdit_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRCNonOmnibusPlacementEdit.ItemClick
        Try
            Dim UC As New UcRCFoCashPlacementEdit
            FormRadarPortFolioMain.AddUC(UC, "Non-Omnibus Placement Editing")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRCOmnibusPlacementEdit_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRCOmnibusPlacementEdit.ItemClick
        Try
            ' The omnibus pair uses UcRCOmnibusPlacementEdit for editing and UCRCOmnibusPlacement
            ' for entry.
            Dim UC As New UcRCOmnibusPlacementEdit()
            FormRadarPortFolioMain.AddUC(UC, "Omnibus Placement Editing")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub BtnRCOmnibusPlacement_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRCOmnibusPlacement.ItemClick
        Try
            Dim UC As New UCRCOmnibusPlacement
            FormRadarPortFolioMain.AddUC(UC, "Omnibus Placement")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub BtnRCProposeDeal_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRCProposeDeal.ItemClick
        Try
            Dim UC As New UcRCCashProposedDeal
            FormRadarPortFolioMain.AddUC(UC, "Propose Deal")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRCFundBankDetails_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRCFundBankDetails.ItemClick
        Try
            ' The company ID picks which control opens. "NM" gets UCRCFundBankDetailsNorrotor and
            ' every other company gets UCRCFundBankDetails, both under the same "Cash Flow
            ' Details" title. The comparison is an exact string match on g_CurrentCompanyID.
            If g_CurrentCompanyID = "NM" Then
                Dim UC As New UCRCFundBankDetailsNorrotor

                FormRadarPortFolioMain.AddUC(UC, "Cash Flow Details")
            Else
                Dim UC As New UCRCFundBankDetails
                FormRadarPortFolioMain.AddUC(UC, "Cash Flow Details")
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' The _1 suffix is part of the name only. Handles BtnRCReportPrinting is what ties this method
    ''' to the button.
    ''' </summary>
    Private Sub BtnRCReportPrinting_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRCReportPrinting.ItemClick
        Try
            Dim UC As New UCRCRptPrinting
            ' The printing screen is captioned "Money Market Report", not with a name that matches
            ' its class.
            FormRadarPortFolioMain.AddUC(UC, "Money Market Report")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub BtnRCCshBankBook_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRCCshBankBook.ItemClick
        Try
            Dim UC As New UcRCBankBook
            FormRadarPortFolioMain.AddUC(UC, "Bank Book")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRBBondOrder_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRBBondOrder.ItemClick
        Try
            Dim UC As New UCRBBondOrder
            FormRadarPortFolioMain.AddUC(UC, "Bond Order Screen")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRBTransaction_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRBTransaction.ItemClick
        Try

            Dim UC As New UcRBBondTransaction
            ' The flag is set to True before AddUC, so the value is already in place when the
            ' control is handed over.
            UC.set_Flag(True)

            FormRadarPortFolioMain.AddUC(UC, "Bond Transaction Screen")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRBTransactionWS_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRBTransactionWS.ItemClick
        Try
            Dim UC As New UcRBBondTransactionRetailnWS
            ' The wholesale screen takes the same kind of setting through a Flag property rather
            ' than a set_ method, and it too is set before AddUC.
            UC.Flag = True

            FormRadarPortFolioMain.AddUC(UC, "Bond Transaction WholeSale Screen")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRBBndCancelTran_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRBBndCancelTran.ItemClick
        Try
            Dim UC As New UCRBTrnCancellation
            FormRadarPortFolioMain.AddUC(UC, "Bond Transactions Cancelation")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Despite the method name, Handles binds this method to BtnRBConfirmationLetter, and it opens
    ''' the bond confirmation letter screen.
    ''' </summary>
    Private Sub BtnRBBndBrokerPrint_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRBConfirmationLetter.ItemClick
        Try
            Dim UC As New UCRBConfirmationLetter
            FormRadarPortFolioMain.AddUC(UC, "Bond Confirmation Letter")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRBQuotation_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRBQuotation.ItemClick
        Try
            Dim UC As New UcRPQuotationEntryScreen
            ' The quotation screen is given the product type "BND" before it is added. The stock
            ' view below receives the same literal in the same way.
            UC.Set_ProductType("BND")
            FormRadarPortFolioMain.AddUC(UC, "Quotation Entry Screen")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRBStockView_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRBStockView.ItemClick
        Try
            Dim UC As New UcRPStockView
            UC.Set_ProductType("BND")
            FormRadarPortFolioMain.AddUC(UC, "Bond-Stock View")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnReport_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            Dim UC As New UCRRAutomatedReport
            FormRadarPortFolioMain.AddUC(UC, "Auto Report")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRRExcelReport2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRRExcelReport2.ItemClick
        Try
            Dim UC As New UCRRExcelReport2
            FormRadarPortFolioMain.AddUC(UC, "Excel Report 2")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRRReportWiz_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRRReportWiz.ItemClick
        Try
            ' The report wizard runs as a modal dialog, so this handler does not return until the
            ' wizard is closed.
            Dim FormUser As New FormRRURWizard
            FormUser.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Handles binds this BBBtn-prefixed method to BtnRRReportListSetting.
    ''' </summary>
    Private Sub BBBtnReportListSetting_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRRReportListSetting.ItemClick
        Try
            Dim UC As New UCRRReportListSetting
            FormRadarPortFolioMain.AddUC(UC, "Report Setting")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRRCrystalReport_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRRCrystalReport.ItemClick
        Try
            Dim UC As New UcRRMain
            FormRadarPortFolioMain.AddUC(UC, "Crystal Report")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRRExcelReport_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRRExcelReport.ItemClick
        Try

            ' The control is created inside the call itself, so no local reference remains for
            ' setting it up. To add a setup call, first assign the control to a local variable, as
            ' the other handlers do.
            FormRadarPortFolioMain.AddUC(New UCRRExcelMain, "Excel Report")


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRRRptTypeSDF_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRRRptTypeSDF.ItemClick
        Try

            ' The report type screen follows the same inline pattern: it is created and handed
            ' over in one call.
            FormRadarPortFolioMain.AddUC(New UCRRReportType, "Report Type")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub BtnRRUserReport_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRRUserReport.ItemClick
        Try

            FormRadarPortFolioMain.AddUC(New UCRRUserReportViewer, "User Defined Report")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub BtnRRUSParamSetting_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRRUSParamSetting.ItemClick
        Try

            FormRadarPortFolioMain.AddUC(New UCRRUSParamSetting, "User Defined Report Parameter")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub BtnRRUSDataSourceSetting_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRRUSDataSourceSetting.ItemClick
        Try

            ' The "Datasource Setting" caption goes with UCRRRptUserTableSetting, and the two
            ' names do not match.
            FormRadarPortFolioMain.AddUC(New UCRRRptUserTableSetting, "Datasource Setting")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRRRptDataTrack_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRRRptDataTrack.ItemClick
        Try
            ' The dependency check form is opened with ShowDialog, so the other windows of this UI
            ' thread cannot be used until it closes.
            Dim frmMgr As New FormRRRptDependencyCheck
            frmMgr.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRRWidget_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRRWidget.ItemClick
        Try
            ' The widget settings form is shown modally, in the same way as the dependency check
            ' above.
            Dim frm As New FormWidgetSetting
            frm.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRuUTFEntry_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRuUTFEntry.ItemClick
        Try
            Dim UC As New UcUTFEntry()
            FormRadarPortFolioMain.AddUC(UC, "UTF Entry")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The Handles target is spelled BtnRuUTFOrderConfirmation, while the method name uses
    ''' BtnRUUTF. Visual Basic identifiers are case-insensitive, so this difference in case has no
    ''' effect.
    ''' </summary>
    Private Sub BtnRUUTFOrderConfirmation_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRuUTFOrderConfirmation.ItemClick
        Try
            ' The caption says "UT Order Confirmation", while the entry screen above says "UTF
            ' Entry". Both literals are shown exactly as written.
            Dim UC As New UcUTOrderConfirmation()
            FormRadarPortFolioMain.AddUC(UC, "UT Order Confirmation")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


End Class
