' Stand-in for the CapitalService client of the RS_CapitalService service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_CapitalService

    Partial Public Class CapitalServiceClient
        Inherits ClientBase(Of ICapitalService)
        Implements ICapitalService

        ''' <summary>
        ''' The binding and endpoint address come from the caller rather than from a configuration
        ''' section, so each caller picks the transport and target. ClientBase opens the channel on
        ''' the first call if it was not opened explicitly.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Sends the table through the ClientBase channel. CntSuccess is ByRef, so the count in the
        ''' service reply replaces the caller's variable, alongside the Boolean result.
        ''' </summary>
        Public Function CapitalInjectionDriver(ByVal Capital As DataTable, ByRef CntSuccess As Integer) As Boolean Implements ICapitalService.CapitalInjectionDriver
            Return Channel.CapitalInjectionDriver(Capital, CntSuccess)
        End Function

        ''' <summary>
        ''' This has the same shape as CapitalInjectionDriver: the table goes out, and both the
        ''' Boolean and the ByRef CntSuccess come back in the reply.
        ''' </summary>
        Public Function CapitalInjectionToUOT(ByVal Capital As DataTable, ByRef CntSuccess As Integer) As Boolean Implements ICapitalService.CapitalInjectionToUOT
            Return Channel.CapitalInjectionToUOT(Capital, CntSuccess)
        End Function

        ''' <summary>
        ''' All 23 arguments are passed by position in the contract's order. The local and foreign
        ''' legs use parallel parameters of the same types (CurrencyCode/CurrencyCodeFor, FI/FIFor,
        ''' BankAccNo/BankAccNoFor, CalcAmount/CalcAmountFor), so swapping a pair still compiles but
        ''' sends the values to the wrong leg.
        ''' </summary>
        Public Function CurrencyTransactionDriver(ByVal FundCode As String, ByVal CurrencyCode As String, ByVal FI As String, ByVal BankAccNo As String, ByVal CalcAmount As Double, ByVal rtbRemarks As String, ByVal TransTypeLocal As String, ByVal CurrencyCodeFor As String, ByVal FIFor As String, ByVal BankAccNoFor As String, ByVal CalcAmountFor As Double, ByVal calcExchgRateFor As Double, ByVal TransTypeForeign As String, ByVal SettleLocal As Boolean, ByVal SettleForeign As Boolean, ByVal ItemIndex As Integer, ByVal TradeDate As Date, ByVal SettleDate As Date, ByVal SettledValueLocal As Double, ByVal SettledValueForeign As Double, ByVal CalcWSExchgRate As Double, ByVal calcExchgRateFor2 As Double, ByVal CalcWSProfit As Double) As Boolean Implements ICapitalService.CurrencyTransactionDriver
            Return Channel.CurrencyTransactionDriver(FundCode, CurrencyCode, FI, BankAccNo, CalcAmount, rtbRemarks, TransTypeLocal, CurrencyCodeFor, FIFor, BankAccNoFor, CalcAmountFor, calcExchgRateFor, TransTypeForeign, SettleLocal, SettleForeign, ItemIndex, TradeDate, SettleDate, SettledValueLocal, SettledValueForeign, CalcWSExchgRate, calcExchgRateFor2, CalcWSProfit)
        End Function

        ''' <summary>
        ''' No value is returned, but the operation is not one-way, so the call still waits for the
        ''' service reply and a service fault is thrown here.
        ''' </summary>
        Public Sub CYDATRAWithdrawalBatchConfirmation(ByVal Capital As DataTable, ByVal bid As String) Implements ICapitalService.CYDATRAWithdrawalBatchConfirmation
            Channel.CYDATRAWithdrawalBatchConfirmation(Capital, bid)
        End Sub

        ''' <summary>
        ''' qTempTrnID is an Integer here, but the TmpCYDATRAWithdrawalProcess row stores qTempTrnID
        ''' as a String, so a value read from a row must be converted before this call.
        ''' </summary>
        Public Function DeleteCYDATRAWithdrawal(ByVal qTempTrnID As Integer) As Boolean Implements ICapitalService.DeleteCYDATRAWithdrawal
            Return Channel.DeleteCYDATRAWithdrawal(qTempTrnID)
        End Function

        ''' <summary>
        ''' Only the table and the batch number are sent, and this Sub returns nothing to the
        ''' caller.
        ''' </summary>
        Public Sub GenWithdrawalFigure(ByVal Capital As DataTable, ByVal GlobalBatchNum As String) Implements ICapitalService.GenWithdrawalFigure
            Channel.GenWithdrawalFigure(Capital, GlobalBatchNum)
        End Sub

        ''' <summary>
        ''' The four GetCYDATRAWithdrawal calls share one return type, the typed
        ''' TmpCYDATRAWithdrawalProcessDataTable nested in DsProCshFo, whose rows expose each column
        ''' as a property.
        ''' </summary>
        Public Function GetCYDATRAWithdrawalByBatchID(ByVal BatchNum As String) As DsProCshFo.TmpCYDATRAWithdrawalProcessDataTable Implements ICapitalService.GetCYDATRAWithdrawalByBatchID
            Return Channel.GetCYDATRAWithdrawalByBatchID(BatchNum)
        End Function

        Public Function GetCYDATRAWithdrawalByBatchIDNStatus(ByVal BatchNum As String, ByVal Status As String) As DsProCshFo.TmpCYDATRAWithdrawalProcessDataTable Implements ICapitalService.GetCYDATRAWithdrawalByBatchIDNStatus
            Return Channel.GetCYDATRAWithdrawalByBatchIDNStatus(BatchNum, Status)
        End Function

        ''' <summary>
        ''' The settlement and payment currencies are separate String arguments that match the
        ''' SettCurr and PayCurr columns of the returned rows, so their order matters.
        ''' </summary>
        Public Function GetCYDATRAWithdrawalByBatchIDStatusCurrency(ByVal BatchNum As String, ByVal Status As String, ByVal SettCurr As String, ByVal PayCurr As String) As DsProCshFo.TmpCYDATRAWithdrawalProcessDataTable Implements ICapitalService.GetCYDATRAWithdrawalByBatchIDStatusCurrency
            Return Channel.GetCYDATRAWithdrawalByBatchIDStatusCurrency(BatchNum, Status, SettCurr, PayCurr)
        End Function

        Public Function GetCYDATRAWithdrawalByBatchIDToProcess(ByVal qBatchID As String) As DsProCshFo.TmpCYDATRAWithdrawalProcessDataTable Implements ICapitalService.GetCYDATRAWithdrawalByBatchIDToProcess
            Return Channel.GetCYDATRAWithdrawalByBatchIDToProcess(qBatchID)
        End Function

        Public Sub UpdateReportDate(ByVal Capital As DataTable) Implements ICapitalService.UpdateReportDate
            Channel.UpdateReportDate(Capital)
        End Sub

        ''' <summary>
        ''' Count is ByRef and is overwritten with the value from the service reply.
        ''' </summary>
        Public Function UploadCYDATRAWithdrawal(ByVal Capital As DataTable, ByRef Count As Integer) As Boolean Implements ICapitalService.UploadCYDATRAWithdrawal
            Return Channel.UploadCYDATRAWithdrawal(Capital, Count)
        End Function

        ''' <summary>
        ''' The three rates are Strings here, unlike the Double rates of CurrencyTransactionDriver.
        ''' </summary>
        Public Sub UploadCYDATRAWithdrawalFinal(ByVal Capital As DataTable, ByVal ceBankRate As String, ByVal ceCounterRate As String, ByVal ceClientRate As String, ByVal FundCode As String, ByVal CounterParty As String) Implements ICapitalService.UploadCYDATRAWithdrawalFinal
            Channel.UploadCYDATRAWithdrawalFinal(Capital, ceBankRate, ceCounterRate, ceClientRate, FundCode, CounterParty)
        End Sub

        ''' <summary>
        ''' Unlike WithdrawalRequestApproveReject below, which reports a Boolean, this Sub gives the
        ''' caller no result other than a thrown fault.
        ''' </summary>
        Public Sub WithdrawalApproveReject(ByVal Capital As DataTable, ByVal Status As String) Implements ICapitalService.WithdrawalApproveReject
            Channel.WithdrawalApproveReject(Capital, Status)
        End Sub

        Public Function WithdrawalRequestApproveReject(ByVal Capital As DataTable, ByVal Status As String) As Boolean Implements ICapitalService.WithdrawalRequestApproveReject
            Return Channel.WithdrawalRequestApproveReject(Capital, Status)
        End Function

    End Class

End Namespace
