' Stand-in for the RadarCashService client of the RS_RadarCash service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_RadarCash

    Partial Public Class RadarCashServiceClient
        Inherits ClientBase(Of IRadarCashService)
        Implements IRadarCashService

        ''' <summary>
        ''' Takes an explicit binding and endpoint address, so no client configuration section is
        ''' read; ClientBase builds the channel to IRadarCashService from these two values.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Every method below forwards its arguments unchanged and in order to Channel, the proxy
        ''' that ClientBase creates and opens on first use, and returns the service's reply. None
        ''' catches exceptions, so timeouts, communication errors and service faults surface at the
        ''' call site.
        ''' </summary>
        Public Function CheckCashFlowExists(ByVal FundCode As String, ByVal Currency As String) As Boolean Implements IRadarCashService.CheckCashFlowExists
            Return Channel.CheckCashFlowExists(FundCode, Currency)
        End Function

        ''' <summary>
        ''' A CommunicationException from any call can leave this client Faulted. A faulted
        ''' ClientBase accepts no further calls, so it must then be aborted and a new client built.
        ''' </summary>
        Public Sub ClearPlacements(ByVal arg0 As Integer) Implements IRadarCashService.ClearPlacements
            Channel.ClearPlacements(arg0)
        End Sub

        ''' <summary>
        ''' The call carries no arguments or filter, so what gets deleted is decided entirely by the
        ''' service.
        ''' </summary>
        Public Sub DeleteAllFoCshPositionTrn() Implements IRadarCashService.DeleteAllFoCshPositionTrn
            Channel.DeleteAllFoCshPositionTrn()
        End Sub

        ''' <summary>
        ''' No argument checks happen here, so Nothing or an empty FundCode reaches the service as
        ''' is.
        ''' </summary>
        Public Sub DeleteBufferSetting(ByVal FundCode As String) Implements IRadarCashService.DeleteBufferSetting
            Channel.DeleteBufferSetting(FundCode)
        End Sub

        ''' <summary>
        ''' The table is serialized into the request, so changes the service makes to it are not
        ''' seen in the caller's instance.
        ''' </summary>
        Public Sub DeleteFoCshProposeDeal(ByVal FoCshProposeTrn As DsProCshFo.FoCshProposeTrnDataTable) Implements IRadarCashService.DeleteFoCshProposeDeal
            Channel.DeleteFoCshProposeDeal(FoCshProposeTrn)
        End Sub

        ''' <summary>
        ''' Returns the service's Boolean unchanged; the proxy attaches no meaning to True or False.
        ''' </summary>
        Public Function EditPlacementOmnibus(ByVal PlacementDT As DsProCshFo.FoCshPositionTrnDataTable) As Boolean Implements IRadarCashService.EditPlacementOmnibus
            Return Channel.EditPlacementOmnibus(PlacementDT)
        End Function

        ''' <summary>
        ''' Passes the ten Strings in declared order. Line1 to Line5 are adjacent and the same type,
        ''' so a reordering here would compile. The String result is the service's reply as is.
        ''' </summary>
        Public Function EmailPlacementSlip(ByVal FundGrpCode As String, ByVal Subject As String, ByVal SendTo As String, ByVal CC As String, ByVal Line1 As String, ByVal Line2 As String, ByVal Line3 As String, ByVal Line4 As String, ByVal Line5 As String, ByVal FileFormat As String) As String Implements IRadarCashService.EmailPlacementSlip
            Return Channel.EmailPlacementSlip(FundGrpCode, Subject, SendTo, CC, Line1, Line2, Line3, Line4, Line5, FileFormat)
        End Function

        ''' <summary>
        ''' Three positional Boolean flags; a call with (True, False, True) sets ceTodayPlacement
        ''' True, ceCBCC False and ceExcludeUnsettle True.
        ''' </summary>
        Public Sub FENNODEXCashFlowInsertDeleteCCCBRPFP(ByVal ceTodayPlacement As Boolean, ByVal ceCBCC As Boolean, ByVal ceExcludeUnsettle As Boolean) Implements IRadarCashService.FENNODEXCashFlowInsertDeleteCCCBRPFP
            Channel.FENNODEXCashFlowInsertDeleteCCCBRPFP(ceTodayPlacement, ceCBCC, ceExcludeUnsettle)
        End Sub

        ''' <summary>
        ''' The leading underscore in _FoCshBankDetailDataTable is part of the type name, as in
        ''' Update_FoCshBankDetail.
        ''' </summary>
        Public Function Get_FoCshBankDetailByFund_Currency(ByVal FundCode As String, ByVal Currency As String) As DsProCshFo._FoCshBankDetailDataTable Implements IRadarCashService.Get_FoCshBankDetailByFund_Currency
            Return Channel.Get_FoCshBankDetailByFund_Currency(FundCode, Currency)
        End Function

        Public Function GetAllPlacementExceptCbyFundGrpCode(ByVal FundGrpCode As String) As DsProCshFo.FoCshPositionTrnDataTable Implements IRadarCashService.GetAllPlacementExceptCbyFundGrpCode
            Return Channel.GetAllPlacementExceptCbyFundGrpCode(FundGrpCode)
        End Function

        Public Function GetCashByFundGrp(ByVal FundGrpCode As String) As DsProCshFo.FoCshFundViewDataTable Implements IRadarCashService.GetCashByFundGrp
            Return Channel.GetCashByFundGrp(FundGrpCode)
        End Function

        ''' <summary>
        ''' SettlementLegFlag is a bare Integer, and the proxy passes any value, including zero or
        ''' negatives, straight through.
        ''' </summary>
        Public Function GetCashFlowBySettlementLegFlagCurr(ByVal SettlementLegFlag As Integer, ByVal Currency As String) As DsProCshBo.aaAAACashFlowTrnDataTable Implements IRadarCashService.GetCashFlowBySettlementLegFlagCurr
            Return Channel.GetCashFlowBySettlementLegFlagCurr(SettlementLegFlag, Currency)
        End Function

        ''' <summary>
        ''' EditMode travels with the table in the same request; the plain DataTable returned
        ''' carries no compile-time column types.
        ''' </summary>
        Public Function GetCashLimitEngine(ByVal BreachDT As DsProCshFo.BreachDTDataTable, ByVal EditMode As Boolean) As DataTable Implements IRadarCashService.GetCashLimitEngine
            Return Channel.GetCashLimitEngine(BreachDT, EditMode)
        End Function

        ''' <summary>
        ''' Nine arguments are forwarded in order. GetBoBizDate and GetBoBizDate2 are both Date, so
        ''' swapping the two would compile and reach the service swapped.
        ''' </summary>
        Public Function GetCashPoolFundComponent(ByVal GetBoBizDate As Date, ByVal GetBoBizDate2 As Date, ByVal arg2 As String, ByVal arg3 As String, ByVal arg4 As String, ByVal SectionPF As Integer, ByVal arg6 As Integer, ByVal PCR As String, ByVal QFND As String) As DsProCshFo.sp_GenCashPoolFundComponentDataTable Implements IRadarCashService.GetCashPoolFundComponent
            Return Channel.GetCashPoolFundComponent(GetBoBizDate, GetBoBizDate2, arg2, arg3, arg4, SectionPF, arg6, PCR, QFND)
        End Function

        ''' <summary>
        ''' Adtdate is a Date value, so any time-of-day part it holds is sent with it; CycleID is
        ''' passed as given.
        ''' </summary>
        Public Function GetCashProjection(ByVal Adtdate As Date, ByVal FundCode As String, ByVal CycleID As Integer) As DsProCshFo.sp_GenCashProjectionDataTable Implements IRadarCashService.GetCashProjection
            Return Channel.GetCashProjection(Adtdate, FundCode, CycleID)
        End Function

        ''' <summary>
        ''' CmdForeignIndex is an Integer forwarded verbatim, and the untyped result must be read by
        ''' column name.
        ''' </summary>
        Public Function GetCashProjectionSummary(ByVal FundCode As String, ByVal PosDate As Date, ByVal PosEndDate As Date, ByVal CmdForeignIndex As Integer) As DataTable Implements IRadarCashService.GetCashProjectionSummary
            Return Channel.GetCashProjectionSummary(FundCode, PosDate, PosEndDate, CmdForeignIndex)
        End Function

        ''' <summary>
        ''' v and v2 are Strings in the first and last positions, with bizDate, bizDate2 and
        ''' TodaySettFlag between them; keep this order when calling.
        ''' </summary>
        Public Function GetCashProjectionSummaryByTodaySettFlag(ByVal v As String, ByVal bizDate As Date, ByVal bizDate2 As Date, ByVal TodaySettFlag As Integer, ByVal v2 As String) As DsProCshFo.sp_GenCashProjectionSummaryTodaySettFlagDataTable Implements IRadarCashService.GetCashProjectionSummaryByTodaySettFlag
            Return Channel.GetCashProjectionSummaryByTodaySettFlag(v, bizDate, bizDate2, TodaySettFlag, v2)
        End Function

        ''' <summary>
        ''' D1 and D3 are the two Dates, passed in that order; FXindicator follows as an Integer.
        ''' </summary>
        Public Function GetCashProjectionSummaryTotalSumSameDate(ByVal FundCode As String, ByVal D1 As Date, ByVal D3 As Date, ByVal FXindicator As Integer) As DataTable Implements IRadarCashService.GetCashProjectionSummaryTotalSumSameDate
            Return Channel.GetCashProjectionSummaryTotalSumSameDate(FundCode, D1, D3, FXindicator)
        End Function

        ''' <summary>
        ''' Same argument list as GetCashProjectionSummary; only the operation name differs in the
        ''' request.
        ''' </summary>
        Public Function GetCashProjectionSummarywithGLBankBalance(ByVal FundCode As String, ByVal PosDate As Date, ByVal PosEndDate As Date, ByVal CmdForeignIndex As Integer) As DataTable Implements IRadarCashService.GetCashProjectionSummarywithGLBankBalance
            Return Channel.GetCashProjectionSummarywithGLBankBalance(FundCode, PosDate, PosEndDate, CmdForeignIndex)
        End Function

        Public Function GetCashTrnListingByFundAndDate(ByVal szFundCode As String, ByVal Trad As Date) As DataTable Implements IRadarCashService.GetCashTrnListingByFundAndDate
            Return Channel.GetCashTrnListingByFundAndDate(szFundCode, Trad)
        End Function

        ''' <summary>
        ''' The rows of the typed result expose MaturityDate, TradeDate, TranYTM and the other
        ''' BoAAAPositionTrnRow properties.
        ''' </summary>
        Public Function GetCashTrnListingByFundGrpTradeDate(ByVal StrFundGrp As String, ByVal Trade As Date) As DsProGenBo.BoAAAPositionTrnDataTable Implements IRadarCashService.GetCashTrnListingByFundGrpTradeDate
            Return Channel.GetCashTrnListingByFundGrpTradeDate(StrFundGrp, Trade)
        End Function

        ''' <summary>
        ''' arg0, KeyValue and arg3 are all Strings with a Date between them, so only their order
        ''' tells them apart.
        ''' </summary>
        Public Function GetCshFlowByIDDateFundNType(ByVal arg0 As String, ByVal TBDate As Date, ByVal KeyValue As String, ByVal arg3 As String) As DsProCshBo.aaAAACashFlowTrnDataTable Implements IRadarCashService.GetCshFlowByIDDateFundNType
            Return Channel.GetCshFlowByIDDateFundNType(arg0, TBDate, KeyValue, arg3)
        End Function

        Public Function GetCshMstFundView(ByVal FundGrpCode As String, ByVal BoBizDate As Date) As DsProCshFo.GetCshMstFundViewDataTable Implements IRadarCashService.GetCshMstFundView
            Return Channel.GetCshMstFundView(FundGrpCode, BoBizDate)
        End Function

        ''' <summary>
        ''' BizDate comes before LazBizDate; both are Date, so a swap compiles.
        ''' </summary>
        Public Function GetCshProposeDealMatureToday(ByVal BizDate As Date, ByVal LazBizDate As Date, ByVal Currency As String) As DsProGenBo.BoAAAPositionMstHstDataTable Implements IRadarCashService.GetCshProposeDealMatureToday
            Return Channel.GetCshProposeDealMatureToday(BizDate, LazBizDate, Currency)
        End Function

        ''' <summary>
        ''' The caller supplies g_CurrentCompanyID on each call; the proxy keeps no company state of
        ''' its own.
        ''' </summary>
        Public Function GetDataByFundAndValuedDate(ByVal fundcode As String, ByVal g_CurrentCompanyID As String, ByVal valDate As Date) As DsProCshFo.FoCshProposeTrnDataTable Implements IRadarCashService.GetDataByFundAndValuedDate
            Return Channel.GetDataByFundAndValuedDate(fundcode, g_CurrentCompanyID, valDate)
        End Function

        Public Function getDataForRptCshHolding(ByVal HistoryDate1 As Date, ByVal MaturityDate1 As Date, ByVal FundCode As String, ByVal arg3 As String) As DsProCshFo.sp_RptCshHoldingDataTable Implements IRadarCashService.getDataForRptCshHolding
            Return Channel.getDataForRptCshHolding(HistoryDate1, MaturityDate1, FundCode, arg3)
        End Function

        ''' <summary>
        ''' All four parameters are Strings, so only position distinguishes Trustee, FI,
        ''' PrintPageFlagPlacement and arg3.
        ''' </summary>
        Public Function getDataForRptCshPlacementSlip(ByVal Trustee As String, ByVal FI As String, ByVal PrintPageFlagPlacement As String, ByVal arg3 As String) As dsProCshFo.rptCshPlacementSlipToTrusteeDataTable Implements IRadarCashService.getDataForRptCshPlacementSlip
            Return Channel.getDataForRptCshPlacementSlip(Trustee, FI, PrintPageFlagPlacement, arg3)
        End Function

        Public Function GetFoCshBufferSettingByFundCode(ByVal qFundCode As String) As DsProCshFo.FoCshBufferSettingSdfDataTable Implements IRadarCashService.GetFoCshBufferSettingByFundCode
            Return Channel.GetFoCshBufferSettingByFundCode(qFundCode)
        End Function

        ''' <summary>
        ''' Returns the same table type as GetFoCshTranByBreachID, so code written for
        ''' FoCshPositionTrnDataTable handles either result.
        ''' </summary>
        Public Function GetFoCshPositionTrnTranApproval(ByVal CAClass As String, ByVal DtBizDate As Date) As DsProCshFo.FoCshPositionTrnDataTable Implements IRadarCashService.GetFoCshPositionTrnTranApproval
            Return Channel.GetFoCshPositionTrnTranApproval(CAClass, DtBizDate)
        End Function

        Public Function GetFoCshProposeTrnByCshTrnID(ByVal qCshTrnID As String) As DsProCshFo.FoCshProposeTrnDataTable Implements IRadarCashService.GetFoCshProposeTrnByCshTrnID
            Return Channel.GetFoCshProposeTrnByCshTrnID(qCshTrnID)
        End Function

        Public Function GetFoCshTranByBreachID(ByVal BreachID As String) As DsProCshFo.FoCshPositionTrnDataTable Implements IRadarCashService.GetFoCshTranByBreachID
            Return Channel.GetFoCshTranByBreachID(BreachID)
        End Function

        ''' <summary>
        ''' Takes a single Date; the result type comes from DsProCshBo rather than DsProCshFo.
        ''' </summary>
        Public Function GetGlobalLimit(ByVal GetBoBizDate As Date) As DsProCshBo.sp_GenGlobalLimitDataTable Implements IRadarCashService.GetGlobalLimit
            Return Channel.GetGlobalLimit(GetBoBizDate)
        End Function

        ''' <summary>
        ''' The Integer is whatever the service reports; this client caches nothing, so each call
        ''' makes a fresh request.
        ''' </summary>
        Public Function GetMaxPrintPage() As Integer Implements IRadarCashService.GetMaxPrintPage
            Return Channel.GetMaxPrintPage()
        End Function

        ''' <summary>
        ''' PlaceFlag travels as a String and PrintPageFlag as an Integer, in first and last
        ''' position.
        ''' </summary>
        Public Function GetRptCashFlowDetails(ByVal PlaceFlag As String, ByVal FundCode As String, ByVal ProcessingDate As Date, ByVal PrintPageFlag As Integer) As DsProCshFo.sp_RptRCCashFlowDetailsDataTable Implements IRadarCashService.GetRptCashFlowDetails
            Return Channel.GetRptCashFlowDetails(PlaceFlag, FundCode, ProcessingDate, PrintPageFlag)
        End Function

        ''' <summary>
        ''' arg1 is the only Integer and sits between FundCode and BizDate; GlobalCurrency goes
        ''' last.
        ''' </summary>
        Public Function GetRCashSODCashAvailable(ByVal FundCode As String, ByVal arg1 As Integer, ByVal BizDate As Date, ByVal GlobalCurrency As String) As DsProCshFo.sp_GenRCSODCashAvailableDataTable Implements IRadarCashService.GetRCashSODCashAvailable
            Return Channel.GetRCashSODCashAvailable(FundCode, arg1, BizDate, GlobalCurrency)
        End Function

        ''' <summary>
        ''' Seven arguments, forwarded in this order: two Dates, three Strings, an Integer and then
        ''' Currency.
        ''' </summary>
        Public Function GetRCBankDetails(ByVal GetBoBizDate As Date, ByVal GetBoBizDate2 As Date, ByVal arg2 As String, ByVal arg3 As String, ByVal arg4 As String, ByVal arg5 As Integer, ByVal Currency As String) As DsProCshFo.sp_GenRCBankDetailDataTable Implements IRadarCashService.GetRCBankDetails
            Return Channel.GetRCBankDetails(GetBoBizDate, GetBoBizDate2, arg2, arg3, arg4, arg5, Currency)
        End Function

        Public Function GetRepoMaturityByPaymentEntity(ByVal DatePlaced As Date, ByVal PaymentEntity As String) As DsProCshFo.sp_GetRepoMaturityByPaymentEntityDataTable Implements IRadarCashService.GetRepoMaturityByPaymentEntity
            Return Channel.GetRepoMaturityByPaymentEntity(DatePlaced, PaymentEntity)
        End Function

        ''' <summary>
        ''' msg is passed ByRef into the channel call, so after return the caller's variable holds
        ''' whatever the reply set, alongside the Boolean result.
        ''' </summary>
        Public Function ImportCFNorrotor(ByRef msg As String) As Boolean Implements IRadarCashService.ImportCFNorrotor
            Return Channel.ImportCFNorrotor(msg)
        End Function

        ''' <summary>
        ''' DtResult is sent in full, and the Sub returns only once the service has replied.
        ''' </summary>
        Public Sub Update_FoCshBankDetail(ByVal DtResult As DsProCshFo._FoCshBankDetailDataTable) Implements IRadarCashService.Update_FoCshBankDetail
            Channel.Update_FoCshBankDetail(DtResult)
        End Sub

        ''' <summary>
        ''' ExtCode, StockCode and Source are three Strings forwarded by position.
        ''' </summary>
        Public Sub UpdateBufferSetting(ByVal ExtCode As String, ByVal StockCode As String, ByVal Source As String) Implements IRadarCashService.UpdateBufferSetting
            Channel.UpdateBufferSetting(ExtCode, StockCode, Source)
        End Sub

        Public Sub UpdateFoCshPositionTrn(ByVal CashData As DsProCshFo.FoCshPositionTrnDataTable) Implements IRadarCashService.UpdateFoCshPositionTrn
            Channel.UpdateFoCshPositionTrn(CashData)
        End Sub

        Public Sub UpdateFoCshProposeTrn(ByVal FoCshProposeTrn As DsProCshFo.FoCshProposeTrnDataTable) Implements IRadarCashService.UpdateFoCshProposeTrn
            Channel.UpdateFoCshProposeTrn(FoCshProposeTrn)
        End Sub

        ''' <summary>
        ''' All three parameters are Strings and go out in the order qEventTrxID, CshRollOverFlag,
        ''' U_ID.
        ''' </summary>
        Public Sub UpdatePostionTrnCashRollOverFlagByEventID(ByVal qEventTrxID As String, ByVal CshRollOverFlag As String, ByVal U_ID As String) Implements IRadarCashService.UpdatePostionTrnCashRollOverFlagByEventID
            Channel.UpdatePostionTrnCashRollOverFlagByEventID(qEventTrxID, CshRollOverFlag, U_ID)
        End Sub

        ''' <summary>
        ''' The adjustments are forwarded in order; passing (5.25D, 0D) sends 5.25 as Adjustment and
        ''' 0 as Adjustment2.
        ''' </summary>
        Public Function UpdatePostionTrnTranIncomeByEventID(ByVal qEventTrxID As String, ByVal Adjustment As Decimal, ByVal Adjustment2 As Decimal, ByVal U_ID As String) As Boolean Implements IRadarCashService.UpdatePostionTrnTranIncomeByEventID
            Return Channel.UpdatePostionTrnTranIncomeByEventID(qEventTrxID, Adjustment, Adjustment2, U_ID)
        End Function

        ''' <summary>
        ''' Returns the service's Boolean for the uploaded placements; a False is not turned into an
        ''' exception here.
        ''' </summary>
        Public Function UploadCashPlacement(ByVal PlacementDT As DsProCshFo.FoCshPositionTrnDataTable) As Boolean Implements IRadarCashService.UploadCashPlacement
            Return Channel.UploadCashPlacement(PlacementDT)
        End Function

        ''' <summary>
        ''' lcAmount, lcUnit and Price travel as Double, lcFundCode and PricingCurrency as Strings,
        ''' and DTFund as the component table from GetCashPoolFundComponent.
        ''' </summary>
        Public Function UploadCashPoolFund(ByVal lcAmount As Double, ByVal lcUnit As Double, ByVal lcFundCode As String, ByVal Price As Double, ByVal PricingCurrency As String, ByVal DTFund As DsProCshFo.sp_GenCashPoolFundComponentDataTable) As Boolean Implements IRadarCashService.UploadCashPoolFund
            Return Channel.UploadCashPoolFund(lcAmount, lcUnit, lcFundCode, Price, PricingCurrency, DTFund)
        End Function

        ''' <summary>
        ''' Unfiltered counterpart of GetFoCshBufferSettingByFundCode, with the same result type.
        ''' </summary>
        Public Function GetFoCshBufferSetting() As DsProCshFo.FoCshBufferSettingSdfDataTable Implements IRadarCashService.GetFoCshBufferSetting
            Return Channel.GetFoCshBufferSetting()
        End Function

        ''' <summary>
        ''' The only method returning CashPoolFundDataTable; no other method in this client accepts
        ''' it.
        ''' </summary>
        Public Function GetCashPoolFund() As DsProCshFo.CashPoolFundDataTable Implements IRadarCashService.GetCashPoolFund
            Return Channel.GetCashPoolFund()
        End Function

    End Class

End Namespace
