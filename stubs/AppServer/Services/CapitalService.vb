' Stand-in for the application server's CapitalService: answers from the in-memory store.
Imports FendarenServiceRef.RS_CapitalService

Namespace Services

    Partial Public Class CapitalService
        Implements ICapitalService

        Public Function CapitalInjectionDriver(ByVal Capital As DataTable, ByRef CntSuccess As Integer) As Boolean Implements ICapitalService.CapitalInjectionDriver
            CntSuccess = Save(Capital)
            Return True
        End Function

        Public Function CapitalInjectionToUOT(ByVal Capital As DataTable, ByRef CntSuccess As Integer) As Boolean Implements ICapitalService.CapitalInjectionToUOT
            CntSuccess = Capital.Rows.Count
            Return True
        End Function

        Public Function CurrencyTransactionDriver(ByVal FundCode As String, ByVal CurrencyCode As String, ByVal FI As String, ByVal BankAccNo As String, ByVal CalcAmount As Double, ByVal rtbRemarks As String, ByVal TransTypeLocal As String, ByVal CurrencyCodeFor As String, ByVal FIFor As String, ByVal BankAccNoFor As String, ByVal CalcAmountFor As Double, ByVal calcExchgRateFor As Double, ByVal TransTypeForeign As String, ByVal SettleLocal As Boolean, ByVal SettleForeign As Boolean, ByVal ItemIndex As Integer, ByVal TradeDate As Date, ByVal SettleDate As Date, ByVal SettledValueLocal As Double, ByVal SettledValueForeign As Double, ByVal CalcWSExchgRate As Double, ByVal calcExchgRateFor2 As Double, ByVal CalcWSProfit As Double) As Boolean Implements ICapitalService.CurrencyTransactionDriver
            ' The transfer as its two capital legs: the local one and the foreign one.
            Dim sTransfer As String = Store.NextNo("CCT")
            Store.Insert("BoAAACapitalTrn", "qTransferID", sTransfer, "qFundCode", FundCode, "qCurrencyCode", CurrencyCode, "qCPCode", FI, "qBankAccNo", BankAccNo, "Amount", CalcAmount, "qTrnCode", TransTypeLocal,
                         "AutoSettle", SettleLocal, "SettledValue", SettledValueLocal, "TradeDate", TradeDate, "SettleDate", SettleDate, "Cycle", ItemIndex, "Remarks", rtbRemarks)
            Store.Insert("BoAAACapitalTrn", "qTransferID", sTransfer, "qFundCode", FundCode, "qCurrencyCode", CurrencyCodeFor, "qCPCode", FIFor, "qBankAccNo", BankAccNoFor, "Amount", CalcAmountFor, "qTrnCode", TransTypeForeign,
                         "AutoSettle", SettleForeign, "SettledValue", SettledValueForeign, "TradeDate", TradeDate, "SettleDate", SettleDate, "Cycle", ItemIndex, "Remarks", rtbRemarks, "ExchgRate", calcExchgRateFor,
                         "WSExchgRate", CalcWSExchgRate, "WSProfit", CalcWSProfit)
            Return True
        End Function

        Public Sub CYDATRAWithdrawalBatchConfirmation(ByVal Capital As DataTable, ByVal bid As String) Implements ICapitalService.CYDATRAWithdrawalBatchConfirmation
            Save(Capital)
        End Sub

        Public Function DeleteCYDATRAWithdrawal(ByVal qTempTrnID As Integer) As Boolean Implements ICapitalService.DeleteCYDATRAWithdrawal
            Delete("TmpCYDATRAWithdrawalProcess", "qTempTrnID", qTempTrnID)
            Return True
        End Function

        Public Sub GenWithdrawalFigure(ByVal Capital As DataTable, ByVal GlobalBatchNum As String) Implements ICapitalService.GenWithdrawalFigure
            ' The fees of each withdrawal selected are generated as of its process date (the stock sold-off date), which the
            ' batch then shows as its process date; the fee figures themselves follow the server's own fee rules and stay as stored.
            If Capital Is Nothing OrElse Not Capital.Columns.Contains("Select") Then Return
            For Each row As DataRow In Capital.Rows
                If row.RowState = DataRowState.Deleted OrElse Not CBool(ToType(row("Select"), GetType(Boolean))) Then Continue For
                If Store.Find("qTempTrnID", "TmpCYDATRAWithdrawalProcess", "qTempTrnID", Text(row("qTempTrnID"))) IsNot Nothing Then Upsert("TmpCYDATRAWithdrawalProcess", 1, "qTempTrnID", Text(row("qTempTrnID")), "GenFeeDate", row("ProcessDate"))
            Next
        End Sub

        Public Function GetCYDATRAWithdrawalByBatchID(ByVal BatchNum As String) As DsProCshFo.TmpCYDATRAWithdrawalProcessDataTable Implements ICapitalService.GetCYDATRAWithdrawalByBatchID
            Return ListRows(New DsProCshFo.TmpCYDATRAWithdrawalProcessDataTable, "qBatchID", KeyOrAll(BatchNum))
        End Function

        Public Function GetCYDATRAWithdrawalByBatchIDNStatus(ByVal BatchNum As String, ByVal Status As String) As DsProCshFo.TmpCYDATRAWithdrawalProcessDataTable Implements ICapitalService.GetCYDATRAWithdrawalByBatchIDNStatus
            Return ListRows(New DsProCshFo.TmpCYDATRAWithdrawalProcessDataTable, "qBatchID", KeyOrAll(BatchNum), "Status", KeyOrAll(Status))
        End Function

        Public Function GetCYDATRAWithdrawalByBatchIDStatusCurrency(ByVal BatchNum As String, ByVal Status As String, ByVal SettCurr As String, ByVal PayCurr As String) As DsProCshFo.TmpCYDATRAWithdrawalProcessDataTable Implements ICapitalService.GetCYDATRAWithdrawalByBatchIDStatusCurrency
            ' The batch's withdrawals at the status asked (the final process form asks for A, waiting final upload) in the currencies chosen.
            Return ListRows(New DsProCshFo.TmpCYDATRAWithdrawalProcessDataTable, "qBatchID", KeyOrAll(BatchNum), "Status", KeyOrAll(Status), "SettCurr", KeyOrAll(SettCurr), "PayCurr", KeyOrAll(PayCurr))
        End Function

        Public Function GetCYDATRAWithdrawalByBatchIDToProcess(ByVal qBatchID As String) As DsProCshFo.TmpCYDATRAWithdrawalProcessDataTable Implements ICapitalService.GetCYDATRAWithdrawalByBatchIDToProcess
            Return ListRows(New DsProCshFo.TmpCYDATRAWithdrawalProcessDataTable, "qBatchID", KeyOrAll(qBatchID))
        End Function

        Public Sub UpdateReportDate(ByVal Capital As DataTable) Implements ICapitalService.UpdateReportDate
            Save(Capital)
        End Sub

        ''' <summary>
        ''' The requests of the screen's grid still Pending become withdrawal requests waiting for
        ''' approval (W, no batch yet), each with a new temporary ID; rows the screen cancelled stay out.
        ''' </summary>
        Public Function UploadCYDATRAWithdrawal(ByVal Capital As DataTable, ByRef Count As Integer) As Boolean Implements ICapitalService.UploadCYDATRAWithdrawal
            Dim noDate As New Date(3000, 1, 1)
            Count = 0
            For Each row As DataRow In Capital.Rows
                If row.RowState = DataRowState.Deleted OrElse Not String.Equals(Text(row("Status")), "Pending", StringComparison.OrdinalIgnoreCase) Then Continue For
                Dim tempID As Long = Table("TmpCYDATRAWithdrawalProcess").Rows.Cast(Of DataRow)().Select(Function(r) CLng(Val(Text(r("qTempTrnID"))))).DefaultIfEmpty(0).Max() + 1
                Insert("TmpCYDATRAWithdrawalProcess", "qTempTrnID", tempID.ToString(), "qBatchID", "N/A", "Status", "W",
                       "qFundCode", row("qFundCode"), "NotificationDate", row("NotificationDate"), "Type", row("Type"), "Remarks", If(Text(row("Remark")), ""),
                       "GrossProceed", row("Amount"), "NetProceed", row("Amount"), "SettCurr", row("SettCurr"), "PayCurr", row("PayCurr"),
                       "Inactive", If(Text(row("Inactive")), "false"),
                       "ExpMngFee", row("ExpMngFee"), "ExpCustFee", row("ExpCustFee"), "ExpPerformanceFee", row("ExpPerformanceFee"),
                       "ExpBankCharges", row("ExpBankCharges"), "ExpMaintenanceFee", row("ExpMaintenanceFee"), "ExpWrapFee", row("ExpWrapFee"),
                       "GenFeeDate", "1-1-3000", "ProcessDate", noDate, "ReportDateOne", noDate, "ReportDateTwo", noDate, "ChequeNo", "", "ChequeDate", noDate)
                Count += 1
            Next
            Return True
        End Function

        Public Sub UploadCYDATRAWithdrawalFinal(ByVal Capital As DataTable, ByVal ceBankRate As String, ByVal ceCounterRate As String, ByVal ceClientRate As String, ByVal FundCode As String, ByVal CounterParty As String) Implements ICapitalService.UploadCYDATRAWithdrawalFinal
            ' Each withdrawal of the batch sent is completed (T, as the print tab lists batches) with the payment figures
            ' the form worked out: the net amount in the settlement currency, the bank charges, the amount and charges in
            ' the payment currency, the payment mode and cheque. The back office postings of the payments (at the rates
            ' given, with the FX gain to the fund named) follow the real server's own rules: none are booked here.
            For Each row As DataRow In Capital.Rows
                If row.RowState = DataRowState.Deleted OrElse Store.Find("qTempTrnID", "TmpCYDATRAWithdrawalProcess", "qTempTrnID", Text(row("qTempTrnID"))) Is Nothing Then Continue For
                Upsert("TmpCYDATRAWithdrawalProcess", 1, "qTempTrnID", Text(row("qTempTrnID")), "Status", "T", "NetProceed", row("Amount"), "ExpBankCharges", row("ExpBankCharges"),
                       "NetAmountMYR", row("NetAmountMYR"), "ExpBankChargesMYR", row("ExpBankChargesMYR"), "HandlingChargesMYR", row("HandlingChargesMYR"), "SSTAmountMYR", row("SSTAmountMYR"),
                       "PaymentMode", row("PaymentMode"), "ChequeNo", row("ChequeNo"), "ChequeDate", row("ChequeDate"))
            Next
        End Sub

        Public Sub WithdrawalApproveReject(ByVal Capital As DataTable, ByVal Status As String) Implements ICapitalService.WithdrawalApproveReject
            Save(Capital)
        End Sub

        Public Function WithdrawalRequestApproveReject(ByVal Capital As DataTable, ByVal Status As String) As Boolean Implements ICapitalService.WithdrawalRequestApproveReject
            Save(Capital)
            Return True
        End Function

    End Class

End Namespace
