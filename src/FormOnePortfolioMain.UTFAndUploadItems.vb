' Connects ribbon menu items on the main portfolio form to the screens they open, as one part of a
' partial class. Most handlers build a new user control and pass it, with a fixed caption string,
' to FormRadarPortFolioMain.AddUC. A few instead open a modal form inside a Using block, so the
' form is disposed once ShowDialog returns. The handlers share no state, and each click builds its
' own instance. Every handler wraps its work in the same Try/Catch, which passes any exception to
' ExceptionPolicy.HandleException under the "PresentationPolicy" name and rethrows it only when
' that call returns True.
Imports DevExpress.XtraBars
Imports FendarenControls.KeyField
Imports DevExpress.XtraTabbedMdi
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports FendarenControls.ucNavChart
Imports ObreRo.cUtilToolTip

Partial Public Class FormOnePortFolioMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Begin: Unit Trust Function (the code part to click in Menu bar) (Assets)

    Private Sub BtnRUBatchProcess_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRUBatchProcess.ItemClick

        ' The Try opens before the control is constructed, so the same Catch handles an exception
        ' thrown by the UcUTFBatchProcess constructor and one thrown while the control is being
        ' added.
        Try
            ' A fresh control is built on each click, and nothing in this handler looks for a
            ' batch screen that is already open, so repeated clicks each pass a new instance to
            ' AddUC.
            Dim ucUTFBatch As New UcUTFBatchProcess
            ' AddUC is called on FormRadarPortFolioMain rather than on this form, with two
            ' arguments: the new control and a fixed caption string.
            FormRadarPortFolioMain.AddUC(ucUTFBatch, "UTF Batch Processing")
        Catch ex As Exception
            ' HandleException applies the "PresentationPolicy" handling and returns a Boolean. The
            ' bare Throw rethrows the original exception, with its stack trace, only when that
            ' result is True. Otherwise the click ends quietly once the policy has dealt with the
            ' exception.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' This handler has the same build-then-AddUC shape as the batch handler. The Handles clause,
    ''' not the method name, ties this Sub to BtnRPUTFDealEntryScreen.
    ''' </summary>
    Private Sub BtnRPUTFDealEntryScreen_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRPUTFDealEntryScreen.ItemClick

        Try
            Dim uc As New UCRPUTFDealEntryScr
            FormRadarPortFolioMain.AddUC(uc, "UTF Deal Entry Screen")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRUBookingProcess_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRUBookingProcess.ItemClick

        Try
            Dim UCBook As New UcUTFBookingProcess
            ' The booking, integration and stock price screens follow the same two steps:
            ' construct the control, then hand it to AddUC with its caption.
            FormRadarPortFolioMain.AddUC(UCBook, "UTF Booking Process Screen")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRUIntegrationProcess_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRUIntegrationProcess.ItemClick

        Try
            ' The local is named UCStockPrice but holds a UcUTFIntegrationProcess. The type after
            ' New, not the variable name, decides which screen opens.
            Dim UCStockPrice As New UcUTFIntegrationProcess
            FormRadarPortFolioMain.AddUC(UCStockPrice, "UTF Integration Process Screen")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the handlers around it, this one opens a modal form instead of adding a control
    ''' through FormRadarPortFolioMain.
    ''' </summary>
    Private Sub BtnRuUTFProcessSeq_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRuUTFProcessSeq.ItemClick
        Try
            ' The Using block disposes FormSDFProcessSequence once ShowDialog returns. A form
            ' shown with ShowDialog is only hidden when it closes, so without Dispose its
            ' resources would stay held until garbage collection.
            Using frmSeq As New FormSDFProcessSequence
            ' ShowDialog blocks this handler until the user closes the dialog. Its DialogResult is
            ' discarded, so a confirmed close and a cancelled one end the handler the same way.
            frmSeq.ShowDialog()
            End Using
        Catch ex As Exception
            ' If the FormSDFProcessSequence constructor throws, frmSeq is never assigned, so the
            ' Using block has nothing to dispose and control passes straight to this Catch.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRuUTFStockPrice_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRuUTFStockPrice.ItemClick

        Try
            ' UCStockPrice here is a separate local from the one in BtnRUIntegrationProcess. Each
            ' handler's variables are scoped to its own block, so the shared name creates no link
            ' between them.
            Dim UCStockPrice As New UcUTFStockPrice
            FormRadarPortFolioMain.AddUC(UCStockPrice, "UTF Stock Price")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub BtnRPUTFAdHocProcess_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRPUTFAdHocProcess.ItemClick
        Try
            ' The local is named UCRSPSetting but holds a UcUTFAdHocProcess. BtnSPIndexRate later
            ' reuses the same name for a different control type.
            Dim UCRSPSetting As New UcUTFAdHocProcess
            FormRadarPortFolioMain.AddUC(UCRSPSetting, "UTF Ad Hoc Process")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The method is named BtnRPPrincipalWizard, but its Handles clause binds it to
    ''' BtnRPPrincipalWizard2. If the ribbon item is renamed, that clause must change; the method
    ''' name does not matter.
    ''' </summary>
    Private Sub BtnRPPrincipalWizard_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRPPrincipalWizard2.ItemClick
        Try
            Dim pcWizard As New UCPrincipalList
            FormRadarPortFolioMain.AddUC(pcWizard, "Principal Wizard")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub BtnRPFundCustTagWizard_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRPFundCustTagWizard.ItemClick

        Try
            ' Construction and AddUC sit in the same Try, so if the constructor fails, AddUC is
            ' never reached and no control or caption is passed on.
            Dim fcTaggingWizard As New UCFundCustodianTagging
            FormRadarPortFolioMain.AddUC(fcTaggingWizard, "Fund Custodian Tagging Wizard")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub BtnRPBatchNoAllocation_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRPBatchNoAllocation.ItemClick

        Try
            Dim ucBatchNoAlloc As New UCRPBatchNoAllocation
            FormRadarPortFolioMain.AddUC(ucBatchNoAlloc, "Batch No. Allocation")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub BtnRPAccountView_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRPAccountView.ItemClick
        Try
            Dim ucAccountView As New UcUTFAccountView
            ' The account view and the client view below use separate control types,
            ' UcUTFAccountView and UcUTFClientView, and each is added with its own caption.
            FormRadarPortFolioMain.AddUC(ucAccountView, "Account View Screen")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRPClientView_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRPClientView.ItemClick
        Try
            Dim ucClientView As New UcUTFClientView
            FormRadarPortFolioMain.AddUC(ucClientView, "Client View Screen")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRAGUTFTrailerComm_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRAGUTFTrailerComm.ItemClick
        Try
            Dim ucTrailerCommSdf As New UcRAGUTFTrailerCommSdf
            FormRadarPortFolioMain.AddUC(ucTrailerCommSdf, "UTF Trailer Comm. Setting")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRPCorpEvent_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRPCorpEvent.ItemClick
        Try
            Dim ucUTFCorpEvt As New UcUTFCorporateEvt
            FormRadarPortFolioMain.AddUC(ucUTFCorpEvt, "UTF Corporate Event")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Matching and Matching Edit are two separate control types behind two ribbon items.
    ''' BtnRUUTFMatchingRetail, further down, opens UcUTFMatchingNew under a third caption.
    ''' </summary>
    Private Sub BtnRUUTFMatching_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRUUTFMatching.ItemClick
        Try
            Dim ucUTFMatch As New UcUTFMatching
            FormRadarPortFolioMain.AddUC(ucUTFMatch, "UTF Matching")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRUUTFMatchingEdit_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRUUTFMatchingEdit.ItemClick
        Try
            Dim ucUTFMatchEdit As New UcUTFMatchingEdit
            FormRadarPortFolioMain.AddUC(ucUTFMatchEdit, "UTF Matching Edit")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Corporate events have two entries: BtnRPCorpEvent opens UcUTFCorporateEvt, while this item
    ''' opens UcUTFExeCorpEvt under a caption about generating events.
    ''' </summary>
    Private Sub BtnRPExeUTFCorpEvt_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRPExeUTFCorpEvt.ItemClick

        Try
            Dim ucUTFEvt As New UcUTFExeCorpEvt
            FormRadarPortFolioMain.AddUC(ucUTFEvt, "Generate UTF Corporate Event")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRPUTFRSPSdf_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRPUTFRSPSdf.ItemClick

        Try
            Dim ucRSPSdf As New UcUTFRSPSdf
            FormRadarPortFolioMain.AddUC(ucRSPSdf, "Generate RSP")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub BtnRPEQTHandlingFee_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRPEQTHandlingFee.ItemClick

        Try
            ' The caption reads Equity Handling Fee but the control type is UcRSFeeHandling. The
            ' caption is free text, so it can be edited without touching the type that is built.
            Dim ucFeeHandling As New UcRSFeeHandling
            FormRadarPortFolioMain.AddUC(ucFeeHandling, "Equity Handling Fee")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnRPPaymentFileGen_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnRPPaymentFileGen.ItemClick

        Try
            Dim ucPayment As New UCRAAgentPaymentFile
            FormRadarPortFolioMain.AddUC(ucPayment, "Generate Payment File")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRFFXUOB_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRFFXUOB.ItemClick
        Try
            Dim ucRPFXDealEntry As New UcRPFXDealEntryMIDENO
            ' Set_Flag is called before AddUC so the control already holds the flag when it is
            ' handed over for display. This entry passes True, and BtnRPFXWSTran builds the same
            ' UcRPFXDealEntryMIDENO type with False. The two menu entries differ only by this
            ' flag and the text passed to AddUC, so swapping the values swaps the screens.
            ucRPFXDealEntry.Set_Flag(True)
            FormRadarPortFolioMain.AddUC(ucRPFXDealEntry, "Foreign Exchange Wholesale Tran")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRPFXWSTran_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRPFXWSTran.ItemClick
        Try
            Dim ucRPFXDealEntryBO As New UcRPFXDealEntryMIDENO
            ucRPFXDealEntryBO.Set_Flag(False)
            ' The caption here adds a Back Office suffix to the text that BtnRFFXUOB passes, so
            ' the two instances of the same control type can be told apart.
            FormRadarPortFolioMain.AddUC(ucRPFXDealEntryBO, "Foreign Exchange Wholesale Tran - Back Office")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRUUTFGroupOrder_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRUUTFGroupOrder.ItemClick

        Try
            ' UCHis is only a local name and holds a UcUTFGroupOrder. BtnRUUTFUnGroupOrder, near
            ' the end of the class, opens the matching ungroup screen.
            Dim UCHis As New UcUTFGroupOrder
            FormRadarPortFolioMain.AddUC(UCHis, "UTF Order - Grouping")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnSPIndexRate_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnSPIndexRate.ItemClick

        Try
            ' UCRSPSetting is reused here for a UCSpIndexIntRate. It is unrelated to the
            ' same-named local in BtnRPUTFAdHocProcess, because each one lives only inside its own
            ' Try.
            Dim UCRSPSetting As New UCSpIndexIntRate
            FormRadarPortFolioMain.AddUC(UCRSPSetting, "Special Index Rate")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub BtnRPChangeAgentByPortfolio_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRPChangeAgentByPortfolio.ItemClick
        Try
            ' This dialog is modal, like the process sequence dialog. The local name FrmRuTransfer
            ' has no bearing on the FormFundChangeAgent type it holds.
            Using FrmRuTransfer As New FormFundChangeAgent
            FrmRuTransfer.ShowDialog()
            End Using
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRPIntCyberBOS_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRPIntCyberBOS.ItemClick
        Try
            Using FrmCyberBOS As New FormCyberBOS
            ' No work follows ShowDialog, so closing FormCyberBOS ends the handler, and the Using
            ' block then disposes the form.
            FrmCyberBOS.ShowDialog()
            End Using
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRuUTFModelPort_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRuUTFModelPort.ItemClick


        Try
            Dim UCModelPortfolio As New UcUTFModelPortfolioMain
            FormRadarPortFolioMain.AddUC(UCModelPortfolio, "Model Portfolio")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub BtnPriceReupload_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnPriceReupload.ItemClick
        Try
            Using FrmPriceUpload As New FormReuploadPriceFile
            ' ShowDialog's return value is discarded here too, so this handler behaves the same
            ' whether the price re-upload dialog is confirmed or cancelled.
            FrmPriceUpload.ShowDialog()
            End Using
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    '[A] Sales Distribution
    Private Sub BtnRAGLodgement_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRAGLodgement.ItemClick

        Try
            Dim UcLodgement As New UcRAGLodgement
            FormRadarPortFolioMain.AddUC(UcLodgement, "Lodgement")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub BtnRPGenWrapFee_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRPGenWrapFee.ItemClick
        ' The variable is declared outside the Try but assigned only inside it. If the constructor
        ' throws, it stays Nothing, and since the Catch never reads it, the split has no effect on
        ' behaviour.
        Dim UcWrapFee As UCRPWrapFee

        Try
            UcWrapFee = New UCRPWrapFee
            FormRadarPortFolioMain.AddUC(UcWrapFee, "Generate Wrap Fee")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub BtnRPGenCustFee_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRPGenCustFee.ItemClick
        ' The name UcWrapFee is reused here but typed as UCRPGenCustodianFee, so this handler
        ' opens the custodian fee screen, not the wrap fee screen above it.
        Dim UcWrapFee As UCRPGenCustodianFee

        Try
            UcWrapFee = New UCRPGenCustodianFee
            FormRadarPortFolioMain.AddUC(UcWrapFee, "Generate Custodian Fee")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' The method is named BtnEinvoice while it handles BtnRPEInvoice. The Handles clause is what
    ''' connects it to the ribbon item.
    ''' </summary>
    Private Sub BtnEinvoice_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRPEInvoice.ItemClick

        Dim ucEInvoice As UCRPEInvoice

        Try
            ucEInvoice = New UCRPEInvoice
            FormRadarPortFolioMain.AddUC(ucEInvoice, "Generate E-Invoice")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRPEInvoiceCP_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRPEInvoiceCP.ItemClick

        Dim UCCouterParty As UCEInvoiceCPList

        Try
            ' The counterparty list is built the same way as the e-invoice screen above it:
            ' declared before the Try, then created inside it.
            UCCouterParty = New UCEInvoiceCPList
            FormRadarPortFolioMain.AddUC(UCCouterParty, "E-Invoice Counter Party Screen")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    Private Sub BtnRUInterSwitch_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRUInterSwitch.ItemClick
        Try

            Dim UcInterSwitch As New UcUTFInterSwitch
            FormRadarPortFolioMain.AddUC(UcInterSwitch, "UTF Inter-Switch Screen")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    'Begin: Derivatives
    Private Sub BtnMultiDev_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnMultiDev.ItemClick

        Try
            ' The Derivatives marker comments enclose only this handler. BtnRPDEVEventMngt further
            ' down also opens a DEV screen but sits outside those markers.
            Dim ucMlti As New ucRPDevMultipurpose
            FormRadarPortFolioMain.AddUC(ucMlti, "Derivative Structure Product Screen")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    'End: Derivatives

    Private Sub BtnRPPITranUpload_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRPPITranUpload.ItemClick
        Try
            Dim ucPITranUpload As New UcRPPITranUpload
            FormRadarPortFolioMain.AddUC(ucPITranUpload, "Program Investor Transaction Upload")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub btnRPBondBatchUpload_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnRPBondBatchUpload.ItemClick
        Try
            ' Here the declaration sits inside the Try, unlike in the fee handlers. This changes
            ' only the variable's scope, not what happens when construction fails.
            Dim ucBondBatchUpload As UCRPBondBatchUpload
            ucBondBatchUpload = New UCRPBondBatchUpload
            FormRadarPortFolioMain.AddUC(ucBondBatchUpload, "Bond Transaction Upload")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRPFundExpPay_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRPFundExpPay.ItemClick
        Dim ucRPFundExpPayment As UcRPFundExpensesPayment
        Try
            ucRPFundExpPayment = New UcRPFundExpensesPayment
            FormRadarPortFolioMain.AddUC(ucRPFundExpPayment, "Fund Expenses Payment")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRAGLodCovenant_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRAGLodCovenant.ItemClick
        Dim ucLodCovenant As UcRAGLodCovenant

        Try
            ucLodCovenant = New UcRAGLodCovenant
            ' The caption string contains an apostrophe. Inside a Visual Basic string literal this
            ' needs no escaping, because only a doubled quote character is special there.
            FormRadarPortFolioMain.AddUC(ucLodCovenant, "Agent's Covenant")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRPNorrotorTrusteeUpload_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRPNorrotorTrusteeUpload.ItemClick
        Dim Uc As UcRPAdHocNorrotorTrusteeUpload

        Try
            ' The local is named only Uc. Its type, UcRPAdHocNorrotorTrusteeUpload, is what sets
            ' the screen, paired with the Ad Hoc Trustee Upload caption.
            Uc = New UcRPAdHocNorrotorTrusteeUpload
            FormRadarPortFolioMain.AddUC(Uc, "Ad Hoc Trustee Upload")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRAGAgentPairSpecial_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRAGAgentPairSpecial.ItemClick
        Dim UCRMpairSpecial As UcRAGAgentMasterSpecialSdf

        Try
            UCRMpairSpecial = New UcRAGAgentMasterSpecialSdf
            ' UCRMpairSpecial holds a UcRAGAgentMasterSpecialSdf. The Agent Pair Special caption
            ' is the only text here that links the ribbon item name to that type.
            FormRadarPortFolioMain.AddUC(UCRMpairSpecial, "Agent Pair Special")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRsOrderSingleFund_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRsOrderSingleFund.ItemClick

        Try
            Dim UCOrderSingleFund As New UcRSOrderSingleFund
            FormRadarPortFolioMain.AddUC(UCOrderSingleFund, "Order Single Fund")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    Private Sub BtnRUUTFUnGroupOrder_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRUUTFUnGroupOrder.ItemClick

        Try
            ' This is the counterpart of BtnRUUTFGroupOrder: UcUTFUnGroupOrder is added under an
            ' UnGroup caption, while UcUTFGroupOrder is added under a Grouping caption.
            Dim UCUnGroupOrder As New UcUTFUnGroupOrder
            FormRadarPortFolioMain.AddUC(UCUnGroupOrder, "UTF Order - UnGroup")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRUUTFMatchingRetail_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRUUTFMatchingRetail.ItemClick

        Try
            ' The local name says retail and the type is UcUTFMatchingNew, so this screen is
            ' separate from both UcUTFMatching and UcUTFMatchingEdit.
            Dim ucMatchingRetail As New UcUTFMatchingNew
            FormRadarPortFolioMain.AddUC(ucMatchingRetail, "UTF Matching Retail")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRPDEVEventMngt_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRPDEVEventMngt.ItemClick

        Try
            Dim ucEventMngt As New UcRPDEVEventMngt
            FormRadarPortFolioMain.AddUC(ucEventMngt, "DEV Event Management")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub BtnRAGCommEntry_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRAGCommEntry.ItemClick

        Try
            ' As in every handler above, no value leaves the method. The local reference ends with
            ' the handler, so the control lives on only through whatever AddUC did with it.
            Dim UCComEntry As New UcRAGCommissionEntry
            FormRadarPortFolioMain.AddUC(UCComEntry, "Commission Entry Screen")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

End Class
