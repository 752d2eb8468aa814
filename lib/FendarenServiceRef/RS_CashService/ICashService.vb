' Stand-in for the CashService service contract of the RS_CashService service reference.
Imports System.ServiceModel

Namespace RS_CashService

    <ServiceContract()>
    Partial Public Interface ICashService
        ''' <summary>
        ''' No operation sets IsOneWay, so every call is request-reply; even the Sub operations
        ''' block the caller until the service answers.
        ''' </summary>
        <OperationContract()>
        Function AddBatchCashReservation(ByVal dsa As DsProCshBo.BoAAACashReservationTrnDataTable) As Boolean
        ''' <summary>
        ''' Amount is Double, not Decimal like the DsProGenBo columns, so a Decimal value converted
        ''' for this call can lose precision.
        ''' </summary>
        <OperationContract()>
        Function AddCashReservation(ByVal FundCode As String, ByVal Currency As String, ByVal ReserveDate As Date, ByVal ReserveEndDate As Date, ByVal Remarks As String, ByVal Amount As Double, ByVal Mode As String, ByVal ReserveID As String) As Boolean
        ''' <summary>
        ''' In a WCF contract ByRef makes dtCol both sent and returned: after the call, the caller's
        ''' variable holds the table the service sent back.
        ''' </summary>
        <OperationContract()>
        Sub AMLTOMSUploadChecking(ByRef dtCol As DataTable, ByVal DataCase As Integer)
        ''' <summary>
        ''' Same ByRef round trip as AMLTOMSUploadChecking: after the call, dtCol refers to the
        ''' table returned by the service.
        ''' </summary>
        <OperationContract()>
        Sub BatchPlacementChecking(ByRef dtCol As DataTable, ByVal CasePlacement As Integer)
        ''' <summary>
        ''' Unlike the two checking operations above, the table here is ByVal, so nothing in it
        ''' comes back to the caller.
        ''' </summary>
        <OperationContract()>
        Sub BatchPlacementReversal(ByVal DTCashRev As DataTable, ByVal ceRevBackDated As Boolean)
        ''' <summary>
        ''' Msg is ByRef, so text set by the service comes back alongside the Boolean result.
        ''' </summary>
        <OperationContract()>
        Function CancelCashReservation(ByVal DTCsh As DataTable, ByRef Msg As String) As Boolean
        <OperationContract()>
        Sub CancelTradeFoCshPositionTrnByID(ByVal qCshTrnID As String, ByVal U_ID As String, ByVal g_dtSysNow As Date)
        <OperationContract()>
        Function DownloadAllSettledMaturity(ByVal g_CurrentCompanyID As String, ByVal TradeDate As Date, ByVal Fund As String, ByVal U_ID As String) As DsProCshBo.pBoCshDownloadAllSettledMaturityTransactionDataTable
        ''' <summary>
        ''' Returns an untyped DataTable, so its columns are set only by the service; no class here
        ''' describes them.
        ''' </summary>
        <OperationContract()>
        Function DownloadMaturity(ByVal Currency As String, ByVal BizDate As Date, ByVal BizDate2 As Date, ByVal LazBizDate As Date, ByVal SecDesc As String, ByVal FundCode As String, ByVal Trustee As String, ByVal U_ID As String) As DataTable
        <OperationContract()>
        Function DownloadMaturityProposeDeal(ByVal g_CurrentCompanyID As String, ByVal ValueDate As Date, ByVal StringValue As String) As DsProGenBo.pBoAAAPositionMstHstSelectByMaturityDateCashProposeDealDataTable
        <OperationContract()>
        Function DownloadOmnibusMaturity(ByVal g_CurrentCompanyID As String, ByVal BizDate As Date) As DsProCshBo.pBoCshDownloadOmnibusMaturityDataTable
        ''' <summary>
        ''' Returns the same FoCshPositionTrnDataTable type that EditPlacement accepts, so a
        ''' downloaded table can be edited and passed straight back.
        ''' </summary>
        <OperationContract()>
        Function DownloadPlacement(ByVal g_CurrentCompanyID As String, ByVal MaturityDate As Date, ByVal CPCode As String, ByVal FundCode As String, ByVal arg4 As Integer, ByVal Currency As String, ByVal U_ID As String) As DsProCshFo.FoCshPositionTrnDataTable
        <OperationContract()>
        Function EditPlacement(ByVal PlacementDT As DsProCshFo.FoCshPositionTrnDataTable) As Boolean
        <OperationContract()>
        Function ExecuteProposeDeal(ByVal PlacementDT As DsProCshFo.FoCshProposeTrnDataTable) As Boolean
        ''' <summary>
        ''' errMsg is ByRef and comes back with the Boolean result; PurchaseYTM and the two dates go
        ''' one way only.
        ''' </summary>
        <OperationContract()>
        Function executeQuickCashAdjustment(ByVal qMasterID As String, ByVal PurchaseYTM As Double, ByVal AccDate As Date, ByVal MaturityDate As Date, ByRef errMsg As String) As Boolean
        <OperationContract()>
        Function GetAllFoCash() As DsProCshFo.sp_GetPlacementandProposeDealDataTable
        <OperationContract()>
        Function GetBankCharges(ByVal TrnCode As String, ByVal SettleDate As Date, ByVal GlobalCurr As String, ByVal MaxCharges As Double, ByVal MaxAmount As Double, ByVal CompanyID As String) As DsProCshBo.sp_CalcBankChargesDataTable
        <OperationContract()>
        Function GetCashCurrentHoldingByFundNTradeDate(ByVal fcode As String, ByVal adate As Date) As DataTable
        <OperationContract()>
        Function GetCashFlowTrnByBizDateNStockCurr(ByVal Currency As String, ByVal BoBizDate As Date, ByVal arg2 As Integer, ByVal Fundcode As String, ByVal g_CurrentCompanyID As String) As DsProCshBo.aaAAACashFlowTrnDataTable
        ''' <summary>
        ''' Returns the v_BoAAAPositionMstHst table defined in this namespace, so callers get its 13
        ''' typed row properties.
        ''' </summary>
        <OperationContract()>
        Function GetCashHoldingByFundGrpCode(ByVal FundGrpCode As String) As DsProGenBo.v_BoAAAPositionMstHstDataTable
        ''' <summary>
        ''' dsProGenBo differs from DsProGenBo only in case, which VB ignores, so both holding
        ''' queries return the same table type.
        ''' </summary>
        <OperationContract()>
        Function GetCashHoldingByStockCode(ByVal StockCodePrefix As String) As dsProGenBo.v_BoAAAPositionMstHstDataTable
        ''' <summary>
        ''' Returns BoAAAPositionMstHstDataTable, a different type from the
        ''' v_BoAAAPositionMstHstDataTable returned by the two operations above.
        ''' </summary>
        <OperationContract()>
        Function GetCshHoldingForNorrotor(ByVal qFundCode As String, ByVal qCPCode As String, ByVal TradeDate As Date, ByVal MaturityDate As Date, ByVal MaturityPrinciple As String, ByVal InterestRate As String) As DsProGenBo.BoAAAPositionMstHstDataTable
        ''' <summary>
        ''' The table type returned here is the one SaveFundBankDetail accepts, together with the
        ''' same FundCode and Currency.
        ''' </summary>
        <OperationContract()>
        Function GetFoCshBankDetail(ByVal FundCode As String, ByVal Currency As String) As DsProCshFo._FoCshBankDetailDataTable
        <OperationContract()>
        Function GetMarginByqFacilityID(ByVal qFacilityId As String) As DsProGenBo.BoAAAManualJournalTrnDataTable
        ''' <summary>
        ''' The result rows carry 18 columns, but their row class declares no typed properties.
        ''' StockCycle is the only Integer argument.
        ''' </summary>
        <OperationContract()>
        Function GetMissOutMaturedCshHoldingToGenerateMaturity(ByVal StockCycle As Integer, ByVal Startdate As Date, ByVal FundCode As String, ByVal StockCode As String) As DsProGenBo.spGetMissOutMaturedCshHoldingToGenerateMaturityDataTable
        <OperationContract()>
        Function GetOmnibusFundsList(ByVal g_CurrentCompanyID As String, ByVal arg1 As String, ByVal PortCode As String) As DsProCshBo.pBoCshOmnibusFundsSelectDataTable
        <OperationContract()>
        Function GetOmnibusGroupingList(ByVal g_CurrentCompanyID As String, ByVal BizDate As Date, ByVal FundCode As String) As DsProCshBo.pBoCshOmnibusGroupSelectDataTable
        ''' <summary>
        ''' DsProGenBo.BoAAAPositionTrnDataTable and the DsProCshBo table of the same name returned
        ''' by the next two operations belong to different dataset classes and cannot be used in
        ''' place of each other.
        ''' </summary>
        <OperationContract()>
        Function GetPositionTrnByqTrnCodeqMasterID(ByVal qTrnCode As String, ByVal qMasterID As String) As DsProGenBo.BoAAAPositionTrnDataTable
        <OperationContract()>
        Function GetPositionTrnbyTrnCodeFundCodeTradeDate(ByVal FundCode As String, ByVal TrnCode As String, ByVal Trade As Date) As DataTable
        <OperationContract()>
        Function GetTransactionbyGroupID(ByVal ParcelID As String) As DsProCshBo.BoAAAPositionTrnDataTable
        <OperationContract()>
        Function GetTransactionbyqEventTrxID(ByVal qEventTrxID As String) As DsProCshBo.BoAAAPositionTrnDataTable
        <OperationContract()>
        Function GetUpliftmentListing(ByVal FundCode As String, ByVal dePreMatureDate As Date, ByVal dePreMatureDate2 As Date) As DataTable
        <OperationContract()>
        Function ListCashReservationTrn(ByVal FundCode As String, ByVal ReserveDate As Date) As DataTable
        ''' <summary>
        ''' The two Boolean flags are positional, so swapping them at a call site still compiles.
        ''' </summary>
        <OperationContract()>
        Function ReverseCashMultipleEvent(ByVal TrxId As String, ByVal OverWriteAccDate As Boolean, ByVal OverWriteAccDate2 As Boolean) As Boolean
        <OperationContract()>
        Function ReverseMargin(ByVal qEventTrxID As String) As Boolean
        <OperationContract()>
        Function ReverseRepoUpdateThreshold(ByVal DTCollateral As DataTable) As Boolean
        <OperationContract()>
        Function ReverseReverseBondView(ByVal FundCode As String, ByVal dePlacementDate As Date, ByVal deMaturityDate As Date) As DsProCshBo.sp_GetReverseRepoBondViewDataTable
        <OperationContract()>
        Function ReverseReverseRepoRecord(ByVal EventTrxId As String, ByVal FacilityId As String, ByVal ceBackDate As Boolean, ByVal ceBackDate2 As Boolean) As Boolean
        <OperationContract()>
        Function SaveFundBankDetail(ByVal BankDetail As DsProCshFo._FoCshBankDetailDataTable, ByVal FundCode As String, ByVal Currency As String) As Boolean
        <OperationContract()>
        Function SellBA(ByVal EventTrxID As String, ByVal AccDate As Date, ByVal BuyYTM As Double, ByVal ValueDate As Date, ByVal FinancialInstitutionCode As String, ByVal Desc As String) As Boolean
        <OperationContract()>
        Function UpdateCashFlowTrn(ByVal qCshID As String, ByVal SettlementLegFlag As Integer) As Boolean
        ''' <summary>
        ''' DT2 has the type that GetBankCharges returns, so that table can be passed straight in
        ''' with the same SettleDate, CompanyID, GlobalCurr and TrnCode.
        ''' </summary>
        <OperationContract()>
        Sub UploadBankChargestoMJ(ByVal DT2 As DsProCshBo.sp_CalcBankChargesDataTable, ByVal SettleDate As Date, ByVal CompanyID As String, ByVal GlobalCurr As String, ByVal TrnCode As String)
    End Interface

End Namespace
