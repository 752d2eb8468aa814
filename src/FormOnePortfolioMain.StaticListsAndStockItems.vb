' Opens the screens behind the portfolio main form's ribbon commands. Most Click handlers build a
' new user control and pass it, with a tab caption, to FormRadarPortFolioMain.AddUC, while a few
' show a dialog form instead. Every handler wraps its work in the same Try/Catch, which sends any
' exception to ExceptionPolicy.HandleException under "PresentationPolicy" and rethrows only when
' that call returns True. Handlers share no state, and each click creates a new instance, so
' repeated clicks produce separate screens. The print-confirmation handler is the one that
' branches: two company settings choose between a web report viewer and a local dialog, and that
' dialog's result decides which confirmation control, if any, is added.
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.Spreadsheet.Export

Imports System.ServiceModel
Imports FendarenServiceRef
Imports FendarenCommonLib.RCL
Imports FendarenCommonLib.Utility

Imports DevExpress.Utils
Imports DevExpress.Skins
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Charts.ConfigWizard

Imports DevExpress.Printing
Imports DevExpress.XtraPrinting


Imports Newtonsoft.Json
Imports System.Net.Http

Imports System.IO.Compression
Imports System.Security.Cryptography


Partial Public Class FormOnePortFolioMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm


#Region "Custodian List"

    ''' <summary>
    ''' Creates a new custodian list control on every click and passes it to AddUC with its caption;
    ''' nothing here checks whether one is already open.
    ''' </summary>
    Private Sub BtnRPCustodian_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPCustodian.ItemClick
        Try
            Dim UCRPCustodian As UCCustodianList = New UCCustodianList
            FormRadarPortFolioMain.AddUC(UCRPCustodian, "Custodian List")
        Catch ex As Exception
            ' The policy decides what happens to the error. When HandleException returns True, the
            ' bare Throw rethrows the original exception with its stack intact; otherwise the
            ' error is swallowed and the click simply ends. Every handler below repeats this
            ' pattern.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Issuer List"

    ''' <summary>
    ''' Same flow as the custodian list: a new issuer list control is added under the caption
    ''' "Issuer List".
    ''' </summary>
    Private Sub BtnRPIssuer_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPIssuer.ItemClick
        Try
            Dim UCRPIssuer As UCIssuerList = New UCIssuerList
            FormRadarPortFolioMain.AddUC(UCRPIssuer, "Issuer List")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Multi Purpose Corp Exe"

    ''' <summary>
    ''' Opens the corporate exercise control; the caption passed to AddUC is longer than the region
    ''' name, so match tabs by the full caption text.
    ''' </summary>
    Private Sub BtnRPMultiPurposeCorpExe_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPMultiPurposeCorpExe.ItemClick
        Try
            Dim UCRPMultiPurposeCorpExe As UCRPMultiPurposeCorpExe = New UCRPMultiPurposeCorpExe
            FormRadarPortFolioMain.AddUC(UCRPMultiPurposeCorpExe, "Multi Purpose Corporate Exercise")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "RP Currency Rate"

    ''' <summary>
    ''' Unlike the list handlers, the currency rate screen is a modal form rather than a tab.
    ''' </summary>
    Private Sub BtnRPCurrencyRate_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BtnRPCurrencyRate.ItemClick
        Try
            Dim FormCurrencyRate As FormCurrencyRateSdf = New FormCurrencyRateSdf
            ' Init is called before ShowDialog so the form is prepared before it is displayed;
            ' ShowDialog blocks this handler until the user closes the form.
            FormCurrencyRate.Init()
            FormCurrencyRate.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "EQT Broker List"

    ''' <summary>
    ''' Adds a new broker list control under the caption "EQT Broker List".
    ''' </summary>
    Private Sub BtnRPEQTBroker_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPEQTBroker.ItemClick
        Try
            Dim UCEQTBroker As UCEQTBrokerList = New UCEQTBrokerList
            FormRadarPortFolioMain.AddUC(UCEQTBroker, "EQT Broker List")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Price Upload Source"

    ''' <summary>
    ''' Adds the price upload source list; the variable name and the caption differ from the
    ''' control's type name UCPriceUploadList.
    ''' </summary>
    Private Sub BtnRPPriceUpload_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPPriceUpload.ItemClick
        Try
            Dim UCPriceUploadSource As UCPriceUploadList = New UCPriceUploadList
            FormRadarPortFolioMain.AddUC(UCPriceUploadSource, "Price Upload Source")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "General GL Chart"

    ''' <summary>
    ''' Adds the general GL chart control under "General GL Chart"; the New shorthand creates the
    ''' same kind of instance as the longer form used elsewhere.
    ''' </summary>
    Private Sub BtnRPGLChart_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPGLChart.ItemClick
        Try
            Dim UCRPGLChart As New UcRPGLChartSdf
            FormRadarPortFolioMain.AddUC(UCRPGLChart, "General GL Chart")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "RP Price"

    ''' <summary>
    ''' Shows the price form modally, so the handler returns only after it closes.
    ''' </summary>
    Private Sub BtnRPPrice_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPPrice.ItemClick
        Try
            Dim FormPrice As New FormPrice
            FormPrice.ShowDialog()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Bench Mark Rate Processing"
    ''' <summary>
    ''' Adds the benchmark rate control; any failure in its constructor lands in the shared catch
    ''' below.
    ''' </summary>
    Private Sub BtnRPBenchMarkRateEntry_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPBenchMarkRateEntry.ItemClick

        Try
            Dim UCRPBenchMarkRateEntry As UCRPBenchmarkRateEntry = New UCRPBenchmarkRateEntry
            FormRadarPortFolioMain.AddUC(UCRPBenchMarkRateEntry, "Bench Mark Rate Processing")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
#End Region

#Region "Special Index Generation"
    ''' <summary>
    ''' Adds the special index control under "Special Index Generation".
    ''' </summary>
    Private Sub BtnRPSpIndexGen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPSpIndexGen.ItemClick

        Try
            Dim UCRPSpIndexGen As UcRPSpecialIndex = New UcRPSpecialIndex
            FormRadarPortFolioMain.AddUC(UCRPSpIndexGen, "Special Index Generation")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
#End Region

#Region "Bond Transfer In and Out"
    ''' <summary>
    ''' Bond and equity transfers both create a UcRPTransferInOut. In this code only the caption
    ''' passed to AddUC differs between them, so anything that must behave differently per product
    ''' has to depend on something other than this handler.
    ''' </summary>
    Private Sub BtnBndTransferInOut_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRPBndTransferInOut.ItemClick
        Try
            Dim UCRPTransferInOut As UcRPTransferInOut = New UcRPTransferInOut
            FormRadarPortFolioMain.AddUC(UCRPTransferInOut, "Bond Transfer In and Out")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region "Equity Transfer In and Out"
    ''' <summary>
    ''' Mirrors the bond handler exactly except for the caption "Equity Transfer In and Out".
    ''' </summary>
    Private Sub BtnEqtTransferInOut_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRPEqtTransferInOut.ItemClick
        Try
            Dim UCRPTransferInOut As UcRPTransferInOut = New UcRPTransferInOut
            FormRadarPortFolioMain.AddUC(UCRPTransferInOut, "Equity Transfer In and Out")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region


#Region "Edit Stock Code"

    ''' <summary>
    ''' Adds the stock code editing control; the local variable has the same name as its type,
    ''' UCRPEditStockCode.
    ''' </summary>
    Private Sub BtnRPEditStockCode_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPEditStockCode.ItemClick
        Try
            Dim UCRPEditStockCode As UCRPEditStockCode = New UCRPEditStockCode
            FormRadarPortFolioMain.AddUC(UCRPEditStockCode, "Edit Stock Code")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region


#Region "Modify Bank Account No."
    ''' <summary>
    ''' Adds the bank account number control under "Modify Bank Account No.".
    ''' </summary>
    Private Sub BtnRPModifyBankAcc_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPModifyBankAcc.ItemClick
        Try
            Dim UCRPBankAcc As UcRPModifyBankAccNo = New UcRPModifyBankAccNo
            FormRadarPortFolioMain.AddUC(UCRPBankAcc, "Modify Bank Account No.")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "FO Fee Adjustment"

    ''' <summary>
    ''' The fee adjustment control is held in a variable named SdfRPTransaction and added under the
    ''' caption "Front Office Fee Adjustment".
    ''' </summary>
    Private Sub BtnRPTranFOFeeAdjustment_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPTranFOFeeAdjustment.ItemClick
        Try
            Dim SdfRPTransaction As UcRPFOFeeAdjustment = New UcRPFOFeeAdjustment
            FormRadarPortFolioMain.AddUC(SdfRPTransaction, "Front Office Fee Adjustment")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region


#Region "Strategy Wizard"

    ''' <summary>
    ''' The strategy list is the only dialog here wrapped in Using, so it is disposed as soon as
    ''' ShowDialog returns, and also if the dialog throws.
    ''' </summary>
    Private Sub BtnRPStrategyWizard_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPStrategyWizard.ItemClick
        Try
            Using frmStrategyList As FormStrategyList = New FormStrategyList
                frmStrategyList.ShowDialog()
            End Using
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "LNK Deal Entry"

    ''' <summary>
    ''' Adds the linked note deal entry control after configuring it.
    ''' </summary>
    Private Sub BtnRPLNKDealEntry_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPLNKDealEntry.ItemClick

        Try
            Dim UCRPLNKDeal As UCRDLNKDealEntry = New UCRDLNKDealEntry
            ' Set_Flag(False) runs before AddUC so the control is configured before it is placed
            ' on the main form.
            UCRPLNKDeal.Set_Flag(False)
            FormRadarPortFolioMain.AddUC(UCRPLNKDeal, "Linked Note Deal Entry")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "IRS Deal Entry"

    ''' <summary>
    ''' Adds the IRS deal entry control as a new tab on each click.
    ''' </summary>
    Private Sub BtnRPIRSDealEntry_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPIRSDealEntry.ItemClick
        Try
            Dim UCRPIRSDealEntry As UCRPIRSDealEntry = New UCRPIRSDealEntry
            FormRadarPortFolioMain.AddUC(UCRPIRSDealEntry, "IRS Deal Entry")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Currency Pair"
    ''' <summary>
    ''' Adds the currency pair list control under "Currency Pair".
    ''' </summary>
    Private Sub BtnRPCurrencyPair_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPCurrencyPair.ItemClick
        Try
            Dim UCCurrencyPairList As New UCCurrencyPairList
            FormRadarPortFolioMain.AddUC(UCCurrencyPairList, "Currency Pair")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region "FRA Deal Entry"

    ''' <summary>
    ''' Adds the FRA deal entry control under "FRA Deal Entry".
    ''' </summary>
    Private Sub BtnRPFRADealEntry_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPFRADealEntry.ItemClick
        Try
            Dim UCRPFRADealEntry As UCRPFRADealEntry = New UCRPFRADealEntry
            FormRadarPortFolioMain.AddUC(UCRPFRADealEntry, "FRA Deal Entry")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "BND Rating Agency"

    ''' <summary>
    ''' Adds the rating agency list control under "BND Rating Agency".
    ''' </summary>
    Private Sub BtnRPBNDRatingAgency_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPBNDRatingAgency.ItemClick
        Try
            Dim UCRPBNDRatingAgency As UCBNDRatingAgencyList = New UCBNDRatingAgencyList
            FormRadarPortFolioMain.AddUC(UCRPBNDRatingAgency, "BND Rating Agency")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "GST Service Payment"

    ''' <summary>
    ''' Adds the GST service payment control; no setup calls come before AddUC.
    ''' </summary>
    Private Sub BtnRPGSTServPmt_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPGSTServPmt.ItemClick
        Try
            Dim UCRPGSTServPmt As UcRPGSTServicePayment = New UcRPGSTServicePayment
            FormRadarPortFolioMain.AddUC(UCRPGSTServPmt, "GST Service Payment")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Auto Trade Matching"
    ''' <summary>
    ''' The region name and caption differ: the control is a UCRPTradeMatchingList added under
    ''' "Trade Matching".
    ''' </summary>
    Private Sub BtnRPTradeMatching_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPTradeMatching.ItemClick

        Try
            Dim UCRPAutoTradeMatching As New UCRPTradeMatchingList
            FormRadarPortFolioMain.AddUC(UCRPAutoTradeMatching, "Trade Matching")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region "Forward Curve History"

    ''' <summary>
    ''' Adds the forward curve history control under "Forward Curve History".
    ''' </summary>
    Private Sub BtnRPFwdCurveHst_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPFwdCurveHst.ItemClick
        Try
            ' Declared without As, so the variable's type depends on Option Infer: with inference
            ' on it is UcRDFwdCurveHst, otherwise Object. AddUC receives the same instance either
            ' way.
            Dim UCRPFwdCurveHst = New UcRDFwdCurveHst
            FormRadarPortFolioMain.AddUC(UCRPFwdCurveHst, "Forward Curve History")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Diminution Percentage"

    ''' <summary>
    ''' Shows the diminution percentage form modally.
    ''' </summary>
    Private Sub BtnRPDiminutionPct_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPDiminutionPct.ItemClick
        Try
            Dim frmDiminution As FormDiminutionPct = New FormDiminutionPct()
            frmDiminution.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region
#Region "Shariah Reclassification Upload"

    ''' <summary>
    ''' Adds the Shariah reclassification upload control.
    ''' </summary>
    Private Sub BtnRPShariahReclass_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRPShariahReclass.ItemClick
        Try
            Dim UCRPShariahReclass As UcRPShariahReclassUpload = New UcRPShariahReclassUpload
            FormRadarPortFolioMain.AddUC(UCRPShariahReclass, "Shariah Reclassification Upload")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "RadarStock"

    ''' <summary>
    ''' The method name omits "MultiFund", but it handles BtnRsOrderMultiFund and opens the
    ''' multi-fund order control under the short caption "Order".
    ''' </summary>
    Private Sub BtnRsOrder_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRsOrderMultiFund.ItemClick
        Try
            Dim UCRSOrder As UcRSOrderMultiFund = New UcRSOrderMultiFund
            FormRadarPortFolioMain.AddUC(UCRSOrder, "Order")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Adds the allocation control under "Allocation".
    ''' </summary>
    Private Sub BtnRsAllocation_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRsAllocation.ItemClick
        Try
            Dim UCRSAllocation As UcRSAllocation = New UcRSAllocation
            FormRadarPortFolioMain.AddUC(UCRSAllocation, "Allocation")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Adds the combine order control under "Combine Order".
    ''' </summary>
    Private Sub BtnRsCombineOrder_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRsCombineOrder.ItemClick
        Try
            Dim UCRSCombineOrder As UcRSCombineOrder = New UcRSCombineOrder
            FormRadarPortFolioMain.AddUC(UCRSCombineOrder, "Combine Order")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Adds the cancel order control under "Cancel Order".
    ''' </summary>
    Private Sub BtnRsCancelOrd_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRsCancelOrd.ItemClick
        Try
            Dim UCRSCancelOrder As UcRSCancelOrder = New UcRSCancelOrder
            FormRadarPortFolioMain.AddUC(UCRSCancelOrder, "Cancel Order")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Adds the order amendment control under "Order Amendment".
    ''' </summary>
    Private Sub BtnRsOrderAmend_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRsOrderAmend.ItemClick
        Try
            Dim UCRSOrderAmendment As UcRSOrderAmendment = New UcRSOrderAmendment
            FormRadarPortFolioMain.AddUC(UCRSOrderAmendment, "Order Amendment")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Adds the re-allocation control under "Re-Allocation".
    ''' </summary>
    Private Sub BtnRsReAllo_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRsReAllo.ItemClick
        Try
            Dim UCRsReAllocation As UcRSReAllocation = New UcRSReAllocation
            FormRadarPortFolioMain.AddUC(UCRsReAllocation, "Re-Allocation")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Chooses between two ways of producing the equity trade confirmation, depending on two
    ''' company settings read from the utility service.
    ''' </summary>
    Private Sub BtnRsPrintConfirmation_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRsPrintConfirmation.ItemClick
        Try
            Dim WebUrlAuthenticationServer As String = FendarenServices.UtilityService.GetCompanySetting("WebUrlAuthenticationServer")
            Dim WebUrlCrystalReportWebViewer As String = FendarenServices.UtilityService.GetCompanySetting("WebUrlCrystalReportWebViewer")
            ' Both settings must be present and neither may be "0". For example, a filled
            ' authentication URL with a viewer setting of "0" falls to the Else branch and opens
            ' the local confirmation dialog.
            If Not String.IsNullOrEmpty(WebUrlAuthenticationServer) AndAlso Not String.IsNullOrEmpty(WebUrlCrystalReportWebViewer) AndAlso Not WebUrlAuthenticationServer.Equals("0") AndAlso Not WebUrlCrystalReportWebViewer.Equals("0") Then
                ' using DevExpress Report Viewer
                Dim FormDxCrystalReportWebViewer As FormRRDxReportWebViewer = New FormRRDxReportWebViewer("DxRptFoEqtTradeConfirmation")
                ' Show is modeless, so this handler returns at once and the viewer window stays
                ' open on its own; the report is chosen by the name passed to its constructor.
                FormDxCrystalReportWebViewer.Show()
            Else
                Dim frmRSPrintConfirmation As FormRadarStockPrintConfirmation = New FormRadarStockPrintConfirmation
                ' The wait cursor is set on the main form before the modal dialog opens and is
                ' restored only after the dialog's result has been read.
                Me.Cursor = Cursors.WaitCursor
                frmRSPrintConfirmation.ShowDialog()

                ' Both strings start empty. After returnLocalnPurchase, the code reads
                ' strlocalnpurchase as the local/foreign selector and strsales as the transaction
                ' code; an empty selector means no confirmation is shown.
                Dim strlocalnpurchase As String = ""
                Dim strsales As String = ""

                ' The dialog has closed but is not yet disposed, so its results can still be read
                ' here; disposal waits until the end of the Else branch.
                frmRSPrintConfirmation.returnLocalnPurchase(strlocalnpurchase, strsales)
                Me.Cursor = Cursors.Default

                If strlocalnpurchase <> "" Then
                    ' CInt converts the selector text, so a non-numeric value raises an exception
                    ' that the policy below handles. A value of 2 takes this branch and any other
                    ' number takes the next one.
                    If CInt(strlocalnpurchase) = 2 Then
                        '2 means both Local and foreign
                        Dim UCPrintComfirmation As UcRSPrintComfirmation = New UcRSPrintComfirmation
                        ' SetTrnCode, SetLocalForeign and CheckReportExist are called through the
                        ' type name UcRSPrintComfirmation, not the new instance. They run in that
                        ' order so the existence check sees the code and selector just set.
                        UcRSPrintComfirmation.SetTrnCode(strsales)
                        UcRSPrintComfirmation.SetLocalForeign(2)
                        If UcRSPrintComfirmation.CheckReportExist() Then
                            FormRadarPortFolioMain.AddUC(UCPrintComfirmation, "Purchase and Sale Transaction Confirmation")
                        Else
                            ' When no report exists, the new control is disposed instead of added,
                            ' so nothing is shown.
                            UCPrintComfirmation.Dispose()
                        End If
                    Else
                        Dim UCPrintComfirmation As UcRSPrintComfirmation = New UcRSPrintComfirmation
                        UcRSPrintComfirmation.SetTrnCode(strsales)
                        ' Example: selector "1" with code "SS" passes 1 here, and if a report
                        ' exists the control is added under "Sales Confirmation"; any other code
                        ' gets "Purchase Confirmation".
                        UcRSPrintComfirmation.SetLocalForeign(CInt(strlocalnpurchase)) ' 1 or 0
                        If UcRSPrintComfirmation.CheckReportExist() Then
                            If strsales = "SS" Then
                                FormRadarPortFolioMain.AddUC(UCPrintComfirmation, "Sales Confirmation")
                            Else
                                FormRadarPortFolioMain.AddUC(UCPrintComfirmation, "Purchase Confirmation")
                            End If
                        Else
                            UCPrintComfirmation.Dispose()
                        End If
                    End If
                End If
                ' Runs whether or not a control was added; it is skipped only if an exception
                ' occurs earlier in the branch.
                frmRSPrintConfirmation.Dispose()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Adds a fund view control set to product type "EQT"; Set_ProductType runs before AddUC so the
    ''' type is in place when the control is added.
    ''' </summary>
    Private Sub BtnRsFundView_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRsFundView.ItemClick
        Try
            Dim UcRPFundView As New UcRPFundView
            UcRPFundView.Set_ProductType("EQT")
            FormRadarPortFolioMain.AddUC(UcRPFundView, "Equity-Fund View")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Same as the fund view but for the stock view control, also with product type "EQT".
    ''' </summary>
    Private Sub BtnRsStockView_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRsStockView.ItemClick
        Try
            Dim UcRPStockView As New UcRPStockView
            UcRPStockView.Set_ProductType("EQT")
            FormRadarPortFolioMain.AddUC(UcRPStockView, "Equity-Stock View")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Adds the order data control under "Order Data".
    ''' </summary>
    Private Sub BtnRsOrderData_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRsOrderData.ItemClick
        Try
            Dim UcRSOrderData As New UcRSOrderData
            FormRadarPortFolioMain.AddUC(UcRSOrderData, "Order Data")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Adds the broker view control under "Broker View".
    ''' </summary>
    Private Sub BtnRsBrokerView_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRsBrokerView.ItemClick
        Try
            Dim UcRSBrokerView As New UcRSBrokerView
            FormRadarPortFolioMain.AddUC(UcRSBrokerView, "Broker View")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Shows the dealing instruction form modally.
    ''' </summary>
    Private Sub BtnRsSendDealInstruction_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRsSendDealInstruction.ItemClick
        Try
            Dim frmRadarStockDealingInstruction As FormRadarStockDealingInstruction
            frmRadarStockDealingInstruction = New FormRadarStockDealingInstruction
            ' ShowDialog blocks until the form closes; the form is not disposed in this handler.
            frmRadarStockDealingInstruction.ShowDialog()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Opens a report preview for the by-manager broker confirmation in its own maximized window
    ''' rather than as a tab through AddUC.
    ''' </summary>
    Private Sub BtnRsPrintAllByMng_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRsPrintAllByMng.ItemClick
        Try
            Dim UCRRReportPreview As New UCRRReportPreview
            With UCRRReportPreview
                Try
                    .SetRptID = "crRSBrokerConfirmationAllTran_ByManager"
                    .SetParameter(Nothing, Nothing, False)
                Catch ex As Exception
                    ' An exception whose message is exactly "CANCEL" ends the handler quietly with
                    ' no window opened; any other exception passes to the outer catch and the
                    ' presentation policy.
                    If ex.Message = "CANCEL" Then Exit Sub
                    Throw ex
                End Try

                ' Fill docking makes the preview take up the whole client area of the host form
                ' created below.
                .Dock = DockStyle.Fill
                .Visible = True

                Dim str As String = ""
                Try
                    ' Each entry of arrObj is read late-bound through EditValue and joined with
                    ' "|". An entry without EditValue throws, and the empty catch below ends the
                    ' loop without affecting the preview.
                    For Each controls As Object In .arrObj
                        str = str + (controls.EditValue & "|")
                    Next

                    If str <> "" Then
                        ' Trims the trailing separator: values "A" and "B" give "A|B|", which
                        ' becomes "A|B". An empty string is left alone because Mid with a negative
                        ' length would throw.
                        str = Mid(str, 1, Len(str) - 1)
                    End If

                Catch ex As Exception
                End Try
            End With

            ' A plain Form hosts the preview instead of AddUC, so the report opens as a separate
            ' top-level window.
            Dim NewForm As New Form
            NewForm.Controls.Add(UCRRReportPreview)


            NewForm.WindowState = FormWindowState.Maximized


            ' Show is modeless, so the handler returns while the window stays open.
            NewForm.Show()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Shows the broker confirmation email form modally; it is not wrapped in Using.
    ''' </summary>
    Private Sub BtnRsGenerateBrokerConfirmation_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRsGenerateBrokerConfirmation.ItemClick
        Try

            Dim frmRadarStockGenerateBrokerConfirmationEmail As FormRadarStockGenBroComEmail = New FormRadarStockGenBroComEmail()
            frmRadarStockGenerateBrokerConfirmationEmail.ShowDialog()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region


End Class
