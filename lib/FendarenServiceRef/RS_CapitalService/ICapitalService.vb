' Stand-in for the CapitalService service contract of the RS_CapitalService service reference.
Imports System.ServiceModel

Namespace RS_CapitalService

    <ServiceContract()>
    Partial Public Interface ICapitalService
        ''' <summary>
        ''' Every operation carries a bare OperationContract, so none is one-way. Even the Subs are
        ''' request-reply: they block until the service answers, and a fault surfaces as an
        ''' exception.
        ''' </summary>
        <OperationContract()>
        Function CapitalInjectionDriver(ByVal Capital As DataTable, ByRef CntSuccess As Integer) As Boolean
        ''' <summary>
        ''' A ByRef parameter becomes an in/out message part. The caller's value is sent, and the
        ''' service's value returns with the reply.
        ''' </summary>
        <OperationContract()>
        Function CapitalInjectionToUOT(ByVal Capital As DataTable, ByRef CntSuccess As Integer) As Boolean
        ''' <summary>
        ''' WCF names message parts after the parameters, so renaming a parameter here changes the
        ''' message and no longer matches the service, even though the code still compiles.
        ''' </summary>
        <OperationContract()>
        Function CurrencyTransactionDriver(ByVal FundCode As String, ByVal CurrencyCode As String, ByVal FI As String, ByVal BankAccNo As String, ByVal CalcAmount As Double, ByVal rtbRemarks As String, ByVal TransTypeLocal As String, ByVal CurrencyCodeFor As String, ByVal FIFor As String, ByVal BankAccNoFor As String, ByVal CalcAmountFor As Double, ByVal calcExchgRateFor As Double, ByVal TransTypeForeign As String, ByVal SettleLocal As Boolean, ByVal SettleForeign As Boolean, ByVal ItemIndex As Integer, ByVal TradeDate As Date, ByVal SettleDate As Date, ByVal SettledValueLocal As Double, ByVal SettledValueForeign As Double, ByVal CalcWSExchgRate As Double, ByVal calcExchgRateFor2 As Double, ByVal CalcWSProfit As Double) As Boolean
        <OperationContract()>
        Sub CYDATRAWithdrawalBatchConfirmation(ByVal Capital As DataTable, ByVal bid As String)
        <OperationContract()>
        Function DeleteCYDATRAWithdrawal(ByVal qTempTrnID As Integer) As Boolean
        <OperationContract()>
        Sub GenWithdrawalFigure(ByVal Capital As DataTable, ByVal GlobalBatchNum As String)
        ''' <summary>
        ''' The four GetCYDATRAWithdrawal queries return the same typed table from DsProCshFo and
        ''' differ only in their filter arguments.
        ''' </summary>
        <OperationContract()>
        Function GetCYDATRAWithdrawalByBatchID(ByVal BatchNum As String) As DsProCshFo.TmpCYDATRAWithdrawalProcessDataTable
        <OperationContract()>
        Function GetCYDATRAWithdrawalByBatchIDNStatus(ByVal BatchNum As String, ByVal Status As String) As DsProCshFo.TmpCYDATRAWithdrawalProcessDataTable
        <OperationContract()>
        Function GetCYDATRAWithdrawalByBatchIDStatusCurrency(ByVal BatchNum As String, ByVal Status As String, ByVal SettCurr As String, ByVal PayCurr As String) As DsProCshFo.TmpCYDATRAWithdrawalProcessDataTable
        <OperationContract()>
        Function GetCYDATRAWithdrawalByBatchIDToProcess(ByVal qBatchID As String) As DsProCshFo.TmpCYDATRAWithdrawalProcessDataTable
        <OperationContract()>
        Sub UpdateReportDate(ByVal Capital As DataTable)
        <OperationContract()>
        Function UploadCYDATRAWithdrawal(ByVal Capital As DataTable, ByRef Count As Integer) As Boolean
        ''' <summary>
        ''' The three rates travel as Strings, not numbers.
        ''' </summary>
        <OperationContract()>
        Sub UploadCYDATRAWithdrawalFinal(ByVal Capital As DataTable, ByVal ceBankRate As String, ByVal ceCounterRate As String, ByVal ceClientRate As String, ByVal FundCode As String, ByVal CounterParty As String)
        <OperationContract()>
        Sub WithdrawalApproveReject(ByVal Capital As DataTable, ByVal Status As String)
        <OperationContract()>
        Function WithdrawalRequestApproveReject(ByVal Capital As DataTable, ByVal Status As String) As Boolean
    End Interface

End Namespace
