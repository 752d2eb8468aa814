' Stand-in for the RadarCashService service contract of the RS_RadarCash service reference.
Imports System.ServiceModel

Namespace RS_RadarCash

    <ServiceContract()>
    Partial Public Interface IRadarCashService
        ''' <summary>
        ''' By default an operation takes its method name as its operation name and its parameter
        ''' names as message element names. Renaming either here, even arg0 or v, changes what is
        ''' sent to the service.
        ''' </summary>
        <OperationContract()>
        Function CheckCashFlowExists(ByVal FundCode As String, ByVal Currency As String) As Boolean
        ''' <summary>
        ''' No operation in this contract sets IsOneWay, so a Sub like this one still waits for the
        ''' service's reply, and a failure on the service side reaches the caller as an exception.
        ''' </summary>
        <OperationContract()>
        Sub ClearPlacements(ByVal arg0 As Integer)
        <OperationContract()>
        Sub DeleteAllFoCshPositionTrn()
        <OperationContract()>
        Sub DeleteBufferSetting(ByVal FundCode As String)
        ''' <summary>
        ''' FoCshProposeTrnDataTable is the type that GetDataByFundAndValuedDate and
        ''' GetFoCshProposeTrnByCshTrnID return, so rows read there can be passed back here or to
        ''' UpdateFoCshProposeTrn.
        ''' </summary>
        <OperationContract()>
        Sub DeleteFoCshProposeDeal(ByVal FoCshProposeTrn As DsProCshFo.FoCshProposeTrnDataTable)
        ''' <summary>
        ''' FoCshPositionTrnDataTable flows both ways: three Get operations return it, and this
        ''' operation, UploadCashPlacement and UpdateFoCshPositionTrn accept it.
        ''' </summary>
        <OperationContract()>
        Function EditPlacementOmnibus(ByVal PlacementDT As DsProCshFo.FoCshPositionTrnDataTable) As Boolean
        ''' <summary>
        ''' Ten positional String parameters; the compiler cannot catch two swapped arguments, so
        ''' callers and implementations must keep this order.
        ''' </summary>
        <OperationContract()>
        Function EmailPlacementSlip(ByVal FundGrpCode As String, ByVal Subject As String, ByVal SendTo As String, ByVal CC As String, ByVal Line1 As String, ByVal Line2 As String, ByVal Line3 As String, ByVal Line4 As String, ByVal Line5 As String, ByVal FileFormat As String) As String
        <OperationContract()>
        Sub FENNODEXCashFlowInsertDeleteCCCBRPFP(ByVal ceTodayPlacement As Boolean, ByVal ceCBCC As Boolean, ByVal ceExcludeUnsettle As Boolean)
        ''' <summary>
        ''' Returns the same _FoCshBankDetailDataTable type that Update_FoCshBankDetail accepts.
        ''' </summary>
        <OperationContract()>
        Function Get_FoCshBankDetailByFund_Currency(ByVal FundCode As String, ByVal Currency As String) As DsProCshFo._FoCshBankDetailDataTable
        <OperationContract()>
        Function GetAllPlacementExceptCbyFundGrpCode(ByVal FundGrpCode As String) As DsProCshFo.FoCshPositionTrnDataTable
        <OperationContract()>
        Function GetCashByFundGrp(ByVal FundGrpCode As String) As DsProCshFo.FoCshFundViewDataTable
        ''' <summary>
        ''' Returns the same aaAAACashFlowTrnDataTable type as GetCshFlowByIDDateFundNType, so code
        ''' written for that table handles either result.
        ''' </summary>
        <OperationContract()>
        Function GetCashFlowBySettlementLegFlagCurr(ByVal SettlementLegFlag As Integer, ByVal Currency As String) As DsProCshBo.aaAAACashFlowTrnDataTable
        ''' <summary>
        ''' Takes a typed BreachDTDataTable but returns a plain DataTable, whose columns callers
        ''' must know by name.
        ''' </summary>
        <OperationContract()>
        Function GetCashLimitEngine(ByVal BreachDT As DsProCshFo.BreachDTDataTable, ByVal EditMode As Boolean) As DataTable
        ''' <summary>
        ''' Nine positional arguments mix Dates, Strings and Integers. arg2 to arg4 are adjacent
        ''' Strings and SectionPF and arg6 are adjacent Integers, so their order matters beyond type
        ''' checking. The return type is also the last parameter of UploadCashPoolFund.
        ''' </summary>
        <OperationContract()>
        Function GetCashPoolFundComponent(ByVal GetBoBizDate As Date, ByVal GetBoBizDate2 As Date, ByVal arg2 As String, ByVal arg3 As String, ByVal arg4 As String, ByVal SectionPF As Integer, ByVal arg6 As Integer, ByVal PCR As String, ByVal QFND As String) As DsProCshFo.sp_GenCashPoolFundComponentDataTable
        <OperationContract()>
        Function GetCashProjection(ByVal Adtdate As Date, ByVal FundCode As String, ByVal CycleID As Integer) As DsProCshFo.sp_GenCashProjectionDataTable
        ''' <summary>
        ''' Has the same parameter list and untyped DataTable result as
        ''' GetCashProjectionSummarywithGLBankBalance, so a call switched from one to the other
        ''' compiles unchanged; column names are the only check.
        ''' </summary>
        <OperationContract()>
        Function GetCashProjectionSummary(ByVal FundCode As String, ByVal PosDate As Date, ByVal PosEndDate As Date, ByVal CmdForeignIndex As Integer) As DataTable
        <OperationContract()>
        Function GetCashProjectionSummaryByTodaySettFlag(ByVal v As String, ByVal bizDate As Date, ByVal bizDate2 As Date, ByVal TodaySettFlag As Integer, ByVal v2 As String) As DsProCshFo.sp_GenCashProjectionSummaryTodaySettFlagDataTable
        <OperationContract()>
        Function GetCashProjectionSummaryTotalSumSameDate(ByVal FundCode As String, ByVal D1 As Date, ByVal D3 As Date, ByVal FXindicator As Integer) As DataTable
        <OperationContract()>
        Function GetCashProjectionSummarywithGLBankBalance(ByVal FundCode As String, ByVal PosDate As Date, ByVal PosEndDate As Date, ByVal CmdForeignIndex As Integer) As DataTable
        <OperationContract()>
        Function GetCashTrnListingByFundAndDate(ByVal szFundCode As String, ByVal Trad As Date) As DataTable
        ''' <summary>
        ''' Returns DsProGenBo.BoAAAPositionTrnDataTable, whose rows have typed properties, unlike
        ''' GetCashTrnListingByFundAndDate just above, which returns a plain DataTable.
        ''' </summary>
        <OperationContract()>
        Function GetCashTrnListingByFundGrpTradeDate(ByVal StrFundGrp As String, ByVal Trade As Date) As DsProGenBo.BoAAAPositionTrnDataTable
        <OperationContract()>
        Function GetCshFlowByIDDateFundNType(ByVal arg0 As String, ByVal TBDate As Date, ByVal KeyValue As String, ByVal arg3 As String) As DsProCshBo.aaAAACashFlowTrnDataTable
        <OperationContract()>
        Function GetCshMstFundView(ByVal FundGrpCode As String, ByVal BoBizDate As Date) As DsProCshFo.GetCshMstFundViewDataTable
        ''' <summary>
        ''' The result rows are BoAAAPositionMstHstRow, which has no typed properties.
        ''' </summary>
        <OperationContract()>
        Function GetCshProposeDealMatureToday(ByVal BizDate As Date, ByVal LazBizDate As Date, ByVal Currency As String) As DsProGenBo.BoAAAPositionMstHstDataTable
        <OperationContract()>
        Function GetDataByFundAndValuedDate(ByVal fundcode As String, ByVal g_CurrentCompanyID As String, ByVal valDate As Date) As DsProCshFo.FoCshProposeTrnDataTable
        <OperationContract()>
        Function getDataForRptCshHolding(ByVal HistoryDate1 As Date, ByVal MaturityDate1 As Date, ByVal FundCode As String, ByVal arg3 As String) As DsProCshFo.sp_RptCshHoldingDataTable
        ''' <summary>
        ''' dsProCshFo is written in lower case here, but Visual Basic names are case-insensitive,
        ''' so it is the same DsProCshFo type.
        ''' </summary>
        <OperationContract()>
        Function getDataForRptCshPlacementSlip(ByVal Trustee As String, ByVal FI As String, ByVal PrintPageFlagPlacement As String, ByVal arg3 As String) As dsProCshFo.rptCshPlacementSlipToTrusteeDataTable
        ''' <summary>
        ''' Shares FoCshBufferSettingSdfDataTable with GetFoCshBufferSetting, which takes no fund
        ''' code; DeleteBufferSetting and UpdateBufferSetting use plain strings instead of this
        ''' table.
        ''' </summary>
        <OperationContract()>
        Function GetFoCshBufferSettingByFundCode(ByVal qFundCode As String) As DsProCshFo.FoCshBufferSettingSdfDataTable
        <OperationContract()>
        Function GetFoCshPositionTrnTranApproval(ByVal CAClass As String, ByVal DtBizDate As Date) As DsProCshFo.FoCshPositionTrnDataTable
        <OperationContract()>
        Function GetFoCshProposeTrnByCshTrnID(ByVal qCshTrnID As String) As DsProCshFo.FoCshProposeTrnDataTable
        <OperationContract()>
        Function GetFoCshTranByBreachID(ByVal BreachID As String) As DsProCshFo.FoCshPositionTrnDataTable
        <OperationContract()>
        Function GetGlobalLimit(ByVal GetBoBizDate As Date) As DsProCshBo.sp_GenGlobalLimitDataTable
        <OperationContract()>
        Function GetMaxPrintPage() As Integer
        <OperationContract()>
        Function GetRptCashFlowDetails(ByVal PlaceFlag As String, ByVal FundCode As String, ByVal ProcessingDate As Date, ByVal PrintPageFlag As Integer) As DsProCshFo.sp_RptRCCashFlowDetailsDataTable
        <OperationContract()>
        Function GetRCashSODCashAvailable(ByVal FundCode As String, ByVal arg1 As Integer, ByVal BizDate As Date, ByVal GlobalCurrency As String) As DsProCshFo.sp_GenRCSODCashAvailableDataTable
        <OperationContract()>
        Function GetRCBankDetails(ByVal GetBoBizDate As Date, ByVal GetBoBizDate2 As Date, ByVal arg2 As String, ByVal arg3 As String, ByVal arg4 As String, ByVal arg5 As Integer, ByVal Currency As String) As DsProCshFo.sp_GenRCBankDetailDataTable
        <OperationContract()>
        Function GetRepoMaturityByPaymentEntity(ByVal DatePlaced As Date, ByVal PaymentEntity As String) As DsProCshFo.sp_GetRepoMaturityByPaymentEntityDataTable
        ''' <summary>
        ''' ByRef makes msg an in-and-out part of the message, so the text the service sets is
        ''' written back to the caller's variable along with the Boolean.
        ''' </summary>
        <OperationContract()>
        Function ImportCFNorrotor(ByRef msg As String) As Boolean
        <OperationContract()>
        Sub Update_FoCshBankDetail(ByVal DtResult As DsProCshFo._FoCshBankDetailDataTable)
        <OperationContract()>
        Sub UpdateBufferSetting(ByVal ExtCode As String, ByVal StockCode As String, ByVal Source As String)
        <OperationContract()>
        Sub UpdateFoCshPositionTrn(ByVal CashData As DsProCshFo.FoCshPositionTrnDataTable)
        <OperationContract()>
        Sub UpdateFoCshProposeTrn(ByVal FoCshProposeTrn As DsProCshFo.FoCshProposeTrnDataTable)
        <OperationContract()>
        Sub UpdatePostionTrnCashRollOverFlagByEventID(ByVal qEventTrxID As String, ByVal CshRollOverFlag As String, ByVal U_ID As String)
        ''' <summary>
        ''' Adjustment and Adjustment2 are both Decimal and positional, so passing them in the wrong
        ''' order still compiles.
        ''' </summary>
        <OperationContract()>
        Function UpdatePostionTrnTranIncomeByEventID(ByVal qEventTrxID As String, ByVal Adjustment As Decimal, ByVal Adjustment2 As Decimal, ByVal U_ID As String) As Boolean
        <OperationContract()>
        Function UploadCashPlacement(ByVal PlacementDT As DsProCshFo.FoCshPositionTrnDataTable) As Boolean
        ''' <summary>
        ''' lcAmount, lcUnit and Price are all Double, so only their position tells them apart;
        ''' DTFund takes the table that GetCashPoolFundComponent returns.
        ''' </summary>
        <OperationContract()>
        Function UploadCashPoolFund(ByVal lcAmount As Double, ByVal lcUnit As Double, ByVal lcFundCode As String, ByVal Price As Double, ByVal PricingCurrency As String, ByVal DTFund As DsProCshFo.sp_GenCashPoolFundComponentDataTable) As Boolean
        <OperationContract()>
        Function GetFoCshBufferSetting() As DsProCshFo.FoCshBufferSettingSdfDataTable
        ''' <summary>
        ''' CashPoolFundDataTable is returned here only; no operation in this contract takes it as
        ''' input.
        ''' </summary>
        <OperationContract()>
        Function GetCashPoolFund() As DsProCshFo.CashPoolFundDataTable
    End Interface

End Namespace
