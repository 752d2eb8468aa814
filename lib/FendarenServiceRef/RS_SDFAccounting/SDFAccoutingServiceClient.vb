' Stand-in for the SDFAccoutingService client of the RS_SDFAccounting service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_SDFAccounting

    Partial Public Class SDFAccoutingServiceClient
        Inherits ClientBase(Of ISDFAccoutingService)
        Implements ISDFAccoutingService

        ''' <summary>
        ''' The binding and address come from the caller, not from configuration, and stay fixed for
        ''' this client's lifetime. No connection opens until the first call uses Channel.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Every method below forwards its arguments unchanged to Channel and returns the result,
        ''' with no checks, retries or exception handling of its own. Any fault, timeout or
        ''' communication error therefore reaches the caller directly. After a communication error
        ''' the client is left faulted and has to be aborted and replaced rather than reused.
        ''' </summary>
        Public Sub AddToFeeAccrualTable(ByVal SourceFundCode As String, ByVal FundCode As String) Implements ISDFAccoutingService.AddToFeeAccrualTable
            ' This Sub still blocks until the service replies, because the operation is not
            ' one-way.
            Channel.AddToFeeAccrualTable(SourceFundCode, FundCode)
        End Sub

        Public Function AutoWrapFeeBalSetOff() As Boolean Implements ISDFAccoutingService.AutoWrapFeeBalSetOff
            ' Returns the service's Boolean as is. Nothing here interprets it.
            Return Channel.AutoWrapFeeBalSetOff()
        End Function

        Public Function CreatePMPmtJournal(ByVal ds As dsSDFAccounting.BoAAAFeeAccrualEOMTmpPmtDataTable, ByVal PayDate As Date) As Boolean Implements ISDFAccoutingService.CreatePMPmtJournal
            ' ds is serialized on send, so this call leaves the caller's table unchanged.
            Return Channel.CreatePMPmtJournal(ds, PayDate)
        End Function

        Public Function CreateWrapFeePmtJournal(ByVal Payment As dsSDFAccounting.BoAAAWrapFeeAccrualTmpPmtDataTable, ByVal PayDate As Date, ByVal ForceSell As dsSDFAccounting.spWrapAccountForceSellingDataTable) As Boolean Implements ISDFAccoutingService.CreateWrapFeePmtJournal
            ' Payment and ForceSell go in a single message, so large tables count together against
            ' the message size limits of the bindings on both ends.
            Return Channel.CreateWrapFeePmtJournal(Payment, PayDate, ForceSell)
        End Function

        Public Function GetAccrualDateByFundGrpFeeNDate(ByVal FundGrp As String, ByVal FeeType As String, ByVal Startdate As Date, ByVal EndDate As Date) As dsSDFAccounting.BoAAAFeeAccrualTrnHstDataTable Implements ISDFAccoutingService.GetAccrualDateByFundGrpFeeNDate
            ' The returned table is a new instance deserialized from the reply, not a table the
            ' caller already holds.
            Return Channel.GetAccrualDateByFundGrpFeeNDate(FundGrp, FeeType, Startdate, EndDate)
        End Function

        Public Function GetAssetClass() As dsSDFAccounting.aaAAAAssetClassSdfDataTable Implements ISDFAccoutingService.GetAssetClass
            Return Channel.GetAssetClass()
        End Function

        Public Function GetBankAccByPaymentEntity(ByVal PaymentEntityLoc As String, ByVal PaymentEntityFor As String) As dsSDFAccounting.paaAAABankAccountSdfSelectByPaymentEntityDataTable Implements ISDFAccoutingService.GetBankAccByPaymentEntity
            ' Both strings pass through untouched. Any empty or null value is handled by the
            ' service, not here.
            Return Channel.GetBankAccByPaymentEntity(PaymentEntityLoc, PaymentEntityFor)
        End Function

        Public Function GetBankAccByPK(ByVal BankAccNo As String, ByVal CPCode As String, ByVal PaymentEntity As String, ByVal CurrencyCode As String) As dsSDFAccounting.aaAAABankAccountSdfDataTable Implements ISDFAccoutingService.GetBankAccByPK
            ' All four key parts are sent as given. The result type is the one UpdateBankAccNo
            ' takes.
            Return Channel.GetBankAccByPK(BankAccNo, CPCode, PaymentEntity, CurrencyCode)
        End Function

        Public Function GetBankAccLookupByPaymentEntity(ByVal BankCode As String, ByVal PaymentEntity As String, ByVal PaymentEntityFor As String, ByVal Top As String) As dsSDFAccounting.paaAAABankAccSdfLookupByPaymentEntityDataTable Implements ISDFAccoutingService.GetBankAccLookupByPaymentEntity
            ' Top is forwarded as the caller's string, without being parsed or range-checked here.
            Return Channel.GetBankAccLookupByPaymentEntity(BankCode, PaymentEntity, PaymentEntityFor, Top)
        End Function

        Public Function GetBankAccountDetails(ByVal PaymentEntity As String, ByVal SettCurrency As String) As dsSDFAccounting.aaAAABankAccountSdfDataTable Implements ISDFAccoutingService.GetBankAccountDetails
            ' Same result type as GetBankAccByPK, filtered by payment entity and settlement
            ' currency instead.
            Return Channel.GetBankAccountDetails(PaymentEntity, SettCurrency)
        End Function

        Public Function GetDataByBankAcc(ByVal BankAccNo As String) As dsSDFAccounting.aaAAABankAccountSdfSqlDataTable Implements ISDFAccoutingService.GetDataByBankAcc
            ' Returns the Sql variant of the table. Edited rows go back through UpdateBankAcc,
            ' since UpdateBankAccNo accepts a different type.
            Return Channel.GetDataByBankAcc(BankAccNo)
        End Function

        Public Function GetDataByPrefix(ByVal Prefix As String) As dsSDFAccounting.BoAAAGLMapLibrarySdfDataTable Implements ISDFAccoutingService.GetDataByPrefix
            Return Channel.GetDataByPrefix(Prefix)
        End Function

        Public Function GetEOMPMFeeAccrualByFundGrpNDate(ByVal FundGrp As String, ByVal Startdate As Date, ByVal EndDate As Date, ByVal FundCoID As String) As dsSDFAccounting.pvBoAAAFeeAccrualEOMHstSelectByFundGrpNDateDataTable Implements ISDFAccoutingService.GetEOMPMFeeAccrualByFundGrpNDate
            ' FundCoID is forwarded last, after the date range, matching the interface order.
            Return Channel.GetEOMPMFeeAccrualByFundGrpNDate(FundGrp, Startdate, EndDate, FundCoID)
        End Function

        Public Function GetFeeAccrualListByFund(ByVal FundCode As String) As dsSDFAccounting.BoAAAFeeAccrualSdfDataTable Implements ISDFAccoutingService.GetFeeAccrualListByFund
            ' Pairs with UpdateFeeAccrualList, which accepts this same table type.
            Return Channel.GetFeeAccrualListByFund(FundCode)
        End Function

        Public Function GetGLAssetFinGrpByGLNRptGrp(ByVal GLCode As String, ByVal FinGrp3 As String) As dsSDFAccounting.BoAAAGLAssetFinGrpSdfDataTable Implements ISDFAccoutingService.GetGLAssetFinGrpByGLNRptGrp
            Return Channel.GetGLAssetFinGrpByGLNRptGrp(GLCode, FinGrp3)
        End Function

        Public Function GetGLAssetFinGrpData(ByVal GLCode As String, ByVal AssetAccType As String, ByVal FinGrp3 As String) As dsSDFAccounting.BoAAAGLAssetFinGrpSdfDataTable Implements ISDFAccoutingService.GetGLAssetFinGrpData
            ' Returns the same type as GetGLAssetFinGrpByGLNRptGrp, with the asset account type as
            ' an extra filter.
            Return Channel.GetGLAssetFinGrpData(GLCode, AssetAccType, FinGrp3)
        End Function

        Public Function GetGLChart() As dsSDFAccounting.BoAAAGLChartSdfDataTable Implements ISDFAccoutingService.GetGLChart
            ' This call has no filter, so the whole reply must fit within the binding's receive
            ' limits.
            Return Channel.GetGLChart()
        End Function

        Public Function GetGLChartByGLMapCode(ByVal GLMapCode As String) As dsSDFAccounting.BoAAAGLChartSdfDataTable Implements ISDFAccoutingService.GetGLChartByGLMapCode
            Return Channel.GetGLChartByGLMapCode(GLMapCode)
        End Function

        Public Function GetGLChartForMJ(ByVal FundCode As String, ByVal Currency As String) As dsSDFAccounting.pBoAAAGLChartSdfSelectForMJDataTable Implements ISDFAccoutingService.GetGLChartForMJ
            Return Channel.GetGLChartForMJ(FundCode, Currency)
        End Function

        Public Function GetGLChartForMJ_Search(ByVal FundCode As String, ByVal Currency As String, ByVal KeyValue As String) As dsSDFAccounting.pBoAAAGLChartSdfSelectForMJDataTable Implements ISDFAccoutingService.GetGLChartForMJ_Search
            ' KeyValue is forwarded as the third argument, after fund code and currency.
            Return Channel.GetGLChartForMJ_Search(FundCode, Currency, KeyValue)
        End Function

        Public Function GetGLMapLibCode(ByVal Substring As String) As dsSDFAccounting.BoAAAGLMapLibrarySdfDataTable Implements ISDFAccoutingService.GetGLMapLibCode
            Return Channel.GetGLMapLibCode(Substring)
        End Function

        Public Function GetPaymentModeLookUp(ByVal PayMode As String, ByVal Top As String) As dsSDFAccounting.paaAAAPaymentModeSdfLookUpDataTable Implements ISDFAccoutingService.GetPaymentModeLookUp
            Return Channel.GetPaymentModeLookUp(PayMode, Top)
        End Function

        Public Function GetTempAccrualDateByFundGrpFeeNDate(ByVal FundGrp As String, ByVal FeeType As String, ByVal Startdate As Date, ByVal EndDate As Date) As dsSDFAccounting.BoAAAFeeAccrualTempTrnDataTable Implements ISDFAccoutingService.GetTempAccrualDateByFundGrpFeeNDate
            ' Takes the same four arguments as GetAccrualDateByFundGrpFeeNDate but returns the
            ' temporary-table type.
            Return Channel.GetTempAccrualDateByFundGrpFeeNDate(FundGrp, FeeType, Startdate, EndDate)
        End Function

        Public Function GetWrapFeeAccrualByFundGrpNDate(ByVal FundGrp As String, ByVal Startdate As Date, ByVal EndDate As Date, ByVal FundCoID As String) As dsSDFAccounting.pvBoAAAWrapFeeAccrualHstSelectByFundGrpNDateDataTable Implements ISDFAccoutingService.GetWrapFeeAccrualByFundGrpNDate
            Return Channel.GetWrapFeeAccrualByFundGrpNDate(FundGrp, Startdate, EndDate, FundCoID)
        End Function

        Public Sub UpdateBankAcc(ByVal Dt As dsSDFAccounting.aaAAABankAccountSdfSqlDataTable) Implements ISDFAccoutingService.UpdateBankAcc
            ' The table is serialized with its row states, so Added, Modified and Deleted rows all
            ' travel. The service decides what each state means.
            Channel.UpdateBankAcc(Dt)
        End Sub

        Public Sub UpdateBankAccNo(ByVal dt As dsSDFAccounting.aaAAABankAccountSdfDataTable) Implements ISDFAccoutingService.UpdateBankAccNo
            ' Accepts the non-Sql bank account table, the type that GetBankAccByPK and
            ' GetBankAccountDetails return.
            Channel.UpdateBankAccNo(dt)
        End Sub

        Public Sub UpdateFeeAccrualList(ByVal DTFee As dsSDFAccounting.BoAAAFeeAccrualSdfDataTable) Implements ISDFAccoutingService.UpdateFeeAccrualList
            ' Rows taken out with RemoveBoAAAFeeAccrualSdfRow are no longer in DTFee at all, so
            ' they are not part of what is sent.
            Channel.UpdateFeeAccrualList(DTFee)
        End Sub

        Public Sub UpdateGLAssetFinGrpSdf(ByVal DTGL As dsSDFAccounting.BoAAAGLAssetFinGrpSdfDataTable) Implements ISDFAccoutingService.UpdateGLAssetFinGrpSdf
            ' DTGL is usually a table from one of the two GL asset lookups, edited before it is
            ' sent back.
            Channel.UpdateGLAssetFinGrpSdf(DTGL)
        End Sub

        Public Function UpDateGLChart(ByVal qGLCode As String, ByVal MapGL As String, ByVal Description As String, ByVal ValGL As Boolean, ByVal TBType As String, ByVal qRptGrpID As String, ByVal qRptGrp1ID As String, ByVal qRptGrp2ID As String, ByVal CashFlag As Short, ByVal BlockFlag As Short, ByVal ExpFlag As Short) As Boolean Implements ISDFAccoutingService.UpDateGLChart
            ' The eleven values are passed by position. Swapping two String or two Short arguments
            ' still compiles but sends them to the wrong parameters.
            Return Channel.UpDateGLChart(qGLCode, MapGL, Description, ValGL, TBType, qRptGrpID, qRptGrp1ID, qRptGrp2ID, CashFlag, BlockFlag, ExpFlag)
        End Function

    End Class

End Namespace
