' Fills the ribbon's page-group titles, button captions and hover tips with strings read through
' MYLanguage, so the visible text follows the loaded language resources rather than designer text.
' Captions and group titles are plain property assignments, while each tooltip is built by
' GetSuperTips from a pair of resource strings. All of the work sits in one method inside a Try,
' and any exception is passed to the exception-handling policy.
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Ribbon

Imports FendarenMultilingual.MultilingualResourceClass
Imports DevExpress.XtraSpreadsheet.Model
Imports System.DirectoryServices.ActiveDirectory
Imports FendarenControls.FendarenUserControls

Partial Public Class FormOnePortFolioMain
    ''' <summary>
    ''' Each line simply overwrites a property, so calling this again after the language resources
    ''' change refreshes every label it touches without side effects.
    ''' </summary>
    Private Sub ApplyUIText()
        ' The assignments run in sequence, so an exception on any line skips every line after it
        ' while the earlier ones keep their new text.
        Try
            BtnRPTranEqtCNEntry.Caption = MYLanguage.Str_ContractNote
            RpgRsOrder.Text = MYLanguage.Str_Order
            RpgRsAllocation.Text = MYLanguage.Str_Allocation
            RpgRsUtilities.Text = MYLanguage.Str_Utilities
            RpgRsPrint.Text = MYLanguage.Str_Printing
            ' Two different ribbon groups take the same Str_Printing string, so editing that one
            ' resource renames both group headers.
            RpgRuPrinting.Text = MYLanguage.Str_Printing

            BtnRPInstruction.Caption = MYLanguage.Str_OrderInstruction
            BtnRsOrderMultiFund.Caption = MYLanguage.Str_Order
            BtnRsOrderAmend.Caption = MYLanguage.Str_StockOrderAmendment
            BtnRsAllocation.Caption = MYLanguage.Str_StockAllocation
            BtnRsReAllo.Caption = MYLanguage.Str_StockReAllocation
            BtnRsCombineOrder.Caption = MYLanguage.Str_StockCombine
            BtnRsCancelOrd.Caption = MYLanguage.Str_StockCancellation
            BtnRsOrderData.Caption = MYLanguage.Str_OrderData
            BtnRsFundView.Caption = MYLanguage.Str_OrderFundView
            BtnRsStockView.Caption = MYLanguage.Str_OrderStockView
            BtnRsOverview.Caption = MYLanguage.Str_OverallView
            BtnRbOverview.Caption = MYLanguage.Str_OverallView
            BtnRcOverview.Caption = MYLanguage.Str_OverallView
            BtnRBStockView.Caption = MYLanguage.Str_OrderStockView
            BtnRsBrokerView.Caption = MYLanguage.Str_OrderBrokerView

            ' This menu item and BtnRsPrintConfirmation further down read the same
            ' Btn_PrintBrokerConfirmation string, so they always show identical captions.
            MnuRSPrint.Caption = MYLanguage.Btn_PrintBrokerConfirmation
            BtnRsPrintBuy.Caption = MYLanguage.Str_OrderPrintBuyLocal
            BtnRsPrintSell.Caption = MYLanguage.Str_OrderPrintSellLocal
            BtnRsPrintBuyForeign.Caption = MYLanguage.Str_OrderPrintBuyForeign
            BtnRsPrintSellForeign.Caption = MYLanguage.Str_OrderPrintSellForeign
            BtnRsPrintAllTran.Caption = MYLanguage.Str_OrderPrintAll

            RpgRuOrder.Text = MYLanguage.Str_Transactions
            BtnRuUTFOrder.Caption = MYLanguage.Str_UTFOrder
            BtnRuUTFEntry.Caption = MYLanguage.Str_UTFEntry
            BtnRuUTFOrderConfirmation.Caption = MYLanguage.Str_UTFOrderConfirmation
            BtnRBFundView.Caption = MYLanguage.Str_OrderFundView
            BtnRBQuotation.Caption = MYLanguage.Str_Quotation
            BtnRCFundView.Caption = MYLanguage.Str_OrderFundView

            BtnRsSendDealInstruction.Caption = MYLanguage.Hdr_SendDealingInstruction
            BtnRsGenerateBrokerConfirmation.Caption = MYLanguage.Hdr_GenerateBrokerConfirmationEmail
            BtnRsPrintAllByMng.Caption = MYLanguage.Str_PrintTranByManager

            BtnRsPrintConfirmation.Caption = MYLanguage.Btn_PrintBrokerConfirmation
            BtnRADALApproval.Caption = MYLanguage.Str_DealerAdditionalLimitApproval
            ' GetSuperTips gets a Stt_ resource as its first argument and a Stc_ resource as its
            ' second, and the returned tip is assigned to the button each time this method runs.
            BtnRADALApproval.SuperTip = GetSuperTips(MYLanguage.Stt_AdditionalLimit, MYLanguage.Stc_AdditionalLimitApproval)
            BtnRABRNotification.Caption = MYLanguage.Str_BreachRequestNotification
            BtnRABRNotification.SuperTip = GetSuperTips(MYLanguage.Stt_BreachRequestNotification, MYLanguage.Stc_BreachRequestNotification)

            BtnRsOrderMultiFund.SuperTip = GetSuperTips(MYLanguage.Stt_StockOrder, MYLanguage.Stc_StockOrderMultiFund)
            BtnRsOrderAmend.SuperTip = GetSuperTips(MYLanguage.Stt_StockOrderAmendment, MYLanguage.Stc_StockOrderAmendment)
            BtnRsAllocation.SuperTip = GetSuperTips(MYLanguage.Stt_StockAllocation, MYLanguage.Stc_StockAllocation)
            BtnRsReAllo.SuperTip = GetSuperTips(MYLanguage.Stt_StockReAllocation, MYLanguage.Stc_StockReAllocation)
            BtnRsCombineOrder.SuperTip = GetSuperTips(MYLanguage.Stt_StockCombine, MYLanguage.Stc_StockCombine)
            BtnRsCancelOrd.SuperTip = GetSuperTips(MYLanguage.Stt_StockCancellation, MYLanguage.Stc_StockCancellation)
            BtnRsOrderData.SuperTip = GetSuperTips(MYLanguage.Stt_StockOrderData, MYLanguage.Stc_StockOrderData)
            BtnRsFundView.SuperTip = GetSuperTips(MYLanguage.Stt_StockFundView, MYLanguage.Stc_StockFundView)
            BtnRsStockView.SuperTip = GetSuperTips(MYLanguage.Stt_StockStockView, MYLanguage.Stc_StockStockView)
            BtnRBStockView.SuperTip = GetSuperTips(MYLanguage.Stt_StockStockView, MYLanguage.Stc_StockStockView)
            BtnRsBrokerView.SuperTip = GetSuperTips(MYLanguage.Stt_BrokerView, MYLanguage.Stc_BrokerView)
            ' The five print buttons pass the same Stt_StockPrint first argument and differ only
            ' in the Stc_ string, so their tips can only be told apart by that second part.
            BtnRsPrintBuy.SuperTip = GetSuperTips(MYLanguage.Stt_StockPrint, MYLanguage.Stc_StockPrintBuyLocal)
            BtnRsPrintSell.SuperTip = GetSuperTips(MYLanguage.Stt_StockPrint, MYLanguage.Stc_StockPrintSellLocal)
            BtnRsPrintBuyForeign.SuperTip = GetSuperTips(MYLanguage.Stt_StockPrint, MYLanguage.Stc_StockPrintBuyForeign)
            BtnRsPrintSellForeign.SuperTip = GetSuperTips(MYLanguage.Stt_StockPrint, MYLanguage.Stc_StockPrintSellForeign)
            BtnRsPrintAllTran.SuperTip = GetSuperTips(MYLanguage.Stt_StockPrint, MYLanguage.Stc_StockPrintAll)

            BtnRuUTFOrder.SuperTip = GetSuperTips(MYLanguage.Stt_UTFOrder, MYLanguage.Stc_UTFOrder)
            BtnRuUTFEntry.SuperTip = GetSuperTips(MYLanguage.Stt_UTFEntry, MYLanguage.Stc_UTFEntry)
            BtnRuUTFOrderConfirmation.SuperTip = GetSuperTips(MYLanguage.Stt_StockPrint, MYLanguage.Stc_StockPrintAll)

            BtnRsPrintConfirmation.SuperTip = GetSuperTips(MYLanguage.Stt_PrintConfirmation, MYLanguage.Stc_PrintConfirmation)
        Catch ex As Exception
            ' HandleException applies the policy named "PresentationPolicy"; a True result
            ' rethrows the original exception with Throw, and a False result swallows it, leaving
            ' the ribbon with whatever text was set before the failure.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


End Class
