' Stand-in for the SDFAccoutingService service contract of the RS_SDFAccounting service reference.
Imports System.ServiceModel

Namespace RS_SDFAccounting

    <ServiceContract()>
    Partial Public Interface ISDFAccoutingService
        ''' <summary>
        ''' Each OperationContract exposes its method under the method's own name, and the parameter
        ''' names become element names in the message. Renaming either one here still compiles, but
        ''' the call stops matching what the service expects. AddToFeeAccrualTable returns nothing
        ''' but is not marked one-way, so the caller still waits for the reply.
        ''' </summary>
        <OperationContract()>
        Sub AddToFeeAccrualTable(ByVal SourceFundCode As String, ByVal FundCode As String)
        ''' <summary>
        ''' Takes no input, so the service makes every selection itself, and the caller gets back
        ''' only a Boolean.
        ''' </summary>
        <OperationContract()>
        Function AutoWrapFeeBalSetOff() As Boolean
        ''' <summary>
        ''' The table is serialized into the request. The service works on its own copy, and its
        ''' changes do not come back into the caller's table.
        ''' </summary>
        <OperationContract()>
        Function CreatePMPmtJournal(ByVal ds As dsSDFAccounting.BoAAAFeeAccrualEOMTmpPmtDataTable, ByVal PayDate As Date) As Boolean
        ''' <summary>
        ''' Both tables and the date travel in one request, so the call succeeds or throws as a
        ''' whole.
        ''' </summary>
        <OperationContract()>
        Function CreateWrapFeePmtJournal(ByVal Payment As dsSDFAccounting.BoAAAWrapFeeAccrualTmpPmtDataTable, ByVal PayDate As Date, ByVal ForceSell As dsSDFAccounting.spWrapAccountForceSellingDataTable) As Boolean
        ''' <summary>
        ''' Takes the same four filters as GetTempAccrualDateByFundGrpFeeNDate. The two result types
        ''' have identical columns but are different classes, so neither result can be passed where
        ''' the other is declared.
        ''' </summary>
        <OperationContract()>
        Function GetAccrualDateByFundGrpFeeNDate(ByVal FundGrp As String, ByVal FeeType As String, ByVal Startdate As Date, ByVal EndDate As Date) As dsSDFAccounting.BoAAAFeeAccrualTrnHstDataTable
        <OperationContract()>
        Function GetAssetClass() As dsSDFAccounting.aaAAAAssetClassSdfDataTable
        <OperationContract()>
        Function GetBankAccByPaymentEntity(ByVal PaymentEntityLoc As String, ByVal PaymentEntityFor As String) As dsSDFAccounting.paaAAABankAccountSdfSelectByPaymentEntityDataTable
        ''' <summary>
        ''' Returns the same table type as GetBankAccountDetails, and UpdateBankAccNo accepts that
        ''' type back.
        ''' </summary>
        <OperationContract()>
        Function GetBankAccByPK(ByVal BankAccNo As String, ByVal CPCode As String, ByVal PaymentEntity As String, ByVal CurrencyCode As String) As dsSDFAccounting.aaAAABankAccountSdfDataTable
        ''' <summary>
        ''' Top is a String here and in GetPaymentModeLookUp, so the caller supplies it as text.
        ''' </summary>
        <OperationContract()>
        Function GetBankAccLookupByPaymentEntity(ByVal BankCode As String, ByVal PaymentEntity As String, ByVal PaymentEntityFor As String, ByVal Top As String) As dsSDFAccounting.paaAAABankAccSdfLookupByPaymentEntityDataTable
        <OperationContract()>
        Function GetBankAccountDetails(ByVal PaymentEntity As String, ByVal SettCurrency As String) As dsSDFAccounting.aaAAABankAccountSdfDataTable
        ''' <summary>
        ''' Returns the Sql variant of the bank account table, which only UpdateBankAcc accepts.
        ''' </summary>
        <OperationContract()>
        Function GetDataByBankAcc(ByVal BankAccNo As String) As dsSDFAccounting.aaAAABankAccountSdfSqlDataTable
        <OperationContract()>
        Function GetDataByPrefix(ByVal Prefix As String) As dsSDFAccounting.BoAAAGLMapLibrarySdfDataTable
        <OperationContract()>
        Function GetEOMPMFeeAccrualByFundGrpNDate(ByVal FundGrp As String, ByVal Startdate As Date, ByVal EndDate As Date, ByVal FundCoID As String) As dsSDFAccounting.pvBoAAAFeeAccrualEOMHstSelectByFundGrpNDateDataTable
        ''' <summary>
        ''' Returns the table type that UpdateFeeAccrualList takes, so rows read here can be edited
        ''' and sent back.
        ''' </summary>
        <OperationContract()>
        Function GetFeeAccrualListByFund(ByVal FundCode As String) As dsSDFAccounting.BoAAAFeeAccrualSdfDataTable
        ''' <summary>
        ''' Both GL asset lookups return the table type that UpdateGLAssetFinGrpSdf takes. This one
        ''' filters without an asset account type.
        ''' </summary>
        <OperationContract()>
        Function GetGLAssetFinGrpByGLNRptGrp(ByVal GLCode As String, ByVal FinGrp3 As String) As dsSDFAccounting.BoAAAGLAssetFinGrpSdfDataTable
        <OperationContract()>
        Function GetGLAssetFinGrpData(ByVal GLCode As String, ByVal AssetAccType As String, ByVal FinGrp3 As String) As dsSDFAccounting.BoAAAGLAssetFinGrpSdfDataTable
        <OperationContract()>
        Function GetGLChart() As dsSDFAccounting.BoAAAGLChartSdfDataTable
        <OperationContract()>
        Function GetGLChartByGLMapCode(ByVal GLMapCode As String) As dsSDFAccounting.BoAAAGLChartSdfDataTable
        <OperationContract()>
        Function GetGLChartForMJ(ByVal FundCode As String, ByVal Currency As String) As dsSDFAccounting.pBoAAAGLChartSdfSelectForMJDataTable
        ''' <summary>
        ''' Same result type as GetGLChartForMJ, with KeyValue added to the fund and currency
        ''' filter.
        ''' </summary>
        <OperationContract()>
        Function GetGLChartForMJ_Search(ByVal FundCode As String, ByVal Currency As String, ByVal KeyValue As String) As dsSDFAccounting.pBoAAAGLChartSdfSelectForMJDataTable
        <OperationContract()>
        Function GetGLMapLibCode(ByVal Substring As String) As dsSDFAccounting.BoAAAGLMapLibrarySdfDataTable
        <OperationContract()>
        Function GetPaymentModeLookUp(ByVal PayMode As String, ByVal Top As String) As dsSDFAccounting.paaAAAPaymentModeSdfLookUpDataTable
        <OperationContract()>
        Function GetTempAccrualDateByFundGrpFeeNDate(ByVal FundGrp As String, ByVal FeeType As String, ByVal Startdate As Date, ByVal EndDate As Date) As dsSDFAccounting.BoAAAFeeAccrualTempTrnDataTable
        <OperationContract()>
        Function GetWrapFeeAccrualByFundGrpNDate(ByVal FundGrp As String, ByVal Startdate As Date, ByVal EndDate As Date, ByVal FundCoID As String) As dsSDFAccounting.pvBoAAAWrapFeeAccrualHstSelectByFundGrpNDateDataTable
        <OperationContract()>
        Sub UpdateBankAcc(ByVal Dt As dsSDFAccounting.aaAAABankAccountSdfSqlDataTable)
        <OperationContract()>
        Sub UpdateBankAccNo(ByVal dt As dsSDFAccounting.aaAAABankAccountSdfDataTable)
        <OperationContract()>
        Sub UpdateFeeAccrualList(ByVal DTFee As dsSDFAccounting.BoAAAFeeAccrualSdfDataTable)
        <OperationContract()>
        Sub UpdateGLAssetFinGrpSdf(ByVal DTGL As dsSDFAccounting.BoAAAGLAssetFinGrpSdfDataTable)
        ''' <summary>
        ''' Eleven scalar arguments, with the three flags typed as Short. The client passes them by
        ''' position, so any change to their order must be made in both places.
        ''' </summary>
        <OperationContract()>
        Function UpDateGLChart(ByVal qGLCode As String, ByVal MapGL As String, ByVal Description As String, ByVal ValGL As Boolean, ByVal TBType As String, ByVal qRptGrpID As String, ByVal qRptGrp1ID As String, ByVal qRptGrp2ID As String, ByVal CashFlag As Short, ByVal BlockFlag As Short, ByVal ExpFlag As Short) As Boolean
    End Interface

End Namespace
