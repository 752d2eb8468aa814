' Stand-in for the CashService client of the RS_CashService service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_CashService

    Partial Public Class CashServiceClient
        Inherits ClientBase(Of ICashService)
        Implements ICashService

        ''' <summary>
        ''' The caller supplies the binding and address. After a communication failure, a ClientBase
        ''' proxy is faulted and later calls throw, so a new instance is needed.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Sends a typed reservation table as one batch, while AddCashReservation sends a single
        ''' reservation as scalar values.
        ''' </summary>
        Public Function AddBatchCashReservation(ByVal dsa As DsProCshBo.BoAAACashReservationTrnDataTable) As Boolean Implements ICashService.AddBatchCashReservation
            Return Channel.AddBatchCashReservation(dsa)
        End Function

        ''' <summary>
        ''' Amount is a Double, so Decimal values held elsewhere are converted before the call.
        ''' </summary>
        Public Function AddCashReservation(ByVal FundCode As String, ByVal Currency As String, ByVal ReserveDate As Date, ByVal ReserveEndDate As Date, ByVal Remarks As String, ByVal Amount As Double, ByVal Mode As String, ByVal ReserveID As String) As Boolean Implements ICashService.AddCashReservation
            Return Channel.AddCashReservation(FundCode, Currency, ReserveDate, ReserveEndDate, Remarks, Amount, Mode, ReserveID)
        End Function

        ''' <summary>
        ''' dtCol is ByRef, so the table from the service reply replaces the caller's reference. The
        ''' object passed in is not the one read afterwards.
        ''' </summary>
        Public Sub AMLTOMSUploadChecking(ByRef dtCol As DataTable, ByVal DataCase As Integer) Implements ICashService.AMLTOMSUploadChecking
            Channel.AMLTOMSUploadChecking(dtCol, DataCase)
        End Sub

        ''' <summary>
        ''' Uses the same ByRef table pattern as AMLTOMSUploadChecking, and CasePlacement is
        ''' forwarded unchanged.
        ''' </summary>
        Public Sub BatchPlacementChecking(ByRef dtCol As DataTable, ByVal CasePlacement As Integer) Implements ICashService.BatchPlacementChecking
            Channel.BatchPlacementChecking(dtCol, CasePlacement)
        End Sub

        ''' <summary>
        ''' Nothing is returned, so success is known only by the absence of a fault.
        ''' </summary>
        Public Sub BatchPlacementReversal(ByVal DTCashRev As DataTable, ByVal ceRevBackDated As Boolean) Implements ICashService.BatchPlacementReversal
            Channel.BatchPlacementReversal(DTCashRev, ceRevBackDated)
        End Sub

        ''' <summary>
        ''' Msg is ByRef, so any text the service sets comes back together with the Boolean result.
        ''' </summary>
        Public Function CancelCashReservation(ByVal DTCsh As DataTable, ByRef Msg As String) As Boolean Implements ICashService.CancelCashReservation
            Return Channel.CancelCashReservation(DTCsh, Msg)
        End Function

        ''' <summary>
        ''' The time value comes from the caller as g_dtSysNow rather than being read here.
        ''' </summary>
        Public Sub CancelTradeFoCshPositionTrnByID(ByVal qCshTrnID As String, ByVal U_ID As String, ByVal g_dtSysNow As Date) Implements ICashService.CancelTradeFoCshPositionTrnByID
            Channel.CancelTradeFoCshPositionTrnByID(qCshTrnID, U_ID, g_dtSysNow)
        End Sub

        ''' <summary>
        ''' The company ID and the user ID are passed on every call rather than held in the client.
        ''' </summary>
        Public Function DownloadAllSettledMaturity(ByVal g_CurrentCompanyID As String, ByVal TradeDate As Date, ByVal Fund As String, ByVal U_ID As String) As DsProCshBo.pBoCshDownloadAllSettledMaturityTransactionDataTable Implements ICashService.DownloadAllSettledMaturity
            Return Channel.DownloadAllSettledMaturity(g_CurrentCompanyID, TradeDate, Fund, U_ID)
        End Function

        ''' <summary>
        ''' Returns an untyped DataTable, so its columns must be read by name.
        ''' </summary>
        Public Function DownloadMaturity(ByVal Currency As String, ByVal BizDate As Date, ByVal BizDate2 As Date, ByVal LazBizDate As Date, ByVal SecDesc As String, ByVal FundCode As String, ByVal Trustee As String, ByVal U_ID As String) As DataTable Implements ICashService.DownloadMaturity
            Return Channel.DownloadMaturity(Currency, BizDate, BizDate2, LazBizDate, SecDesc, FundCode, Trustee, U_ID)
        End Function

        ''' <summary>
        ''' The return type comes from DsProGenBo, not DsProCshBo.
        ''' </summary>
        Public Function DownloadMaturityProposeDeal(ByVal g_CurrentCompanyID As String, ByVal ValueDate As Date, ByVal StringValue As String) As DsProGenBo.pBoAAAPositionMstHstSelectByMaturityDateCashProposeDealDataTable Implements ICashService.DownloadMaturityProposeDeal
            Return Channel.DownloadMaturityProposeDeal(g_CurrentCompanyID, ValueDate, StringValue)
        End Function

        Public Function DownloadOmnibusMaturity(ByVal g_CurrentCompanyID As String, ByVal BizDate As Date) As DsProCshBo.pBoCshDownloadOmnibusMaturityDataTable Implements ICashService.DownloadOmnibusMaturity
            Return Channel.DownloadOmnibusMaturity(g_CurrentCompanyID, BizDate)
        End Function

        ''' <summary>
        ''' Returns FoCshPositionTrnDataTable, the same type that EditPlacement takes.
        ''' </summary>
        Public Function DownloadPlacement(ByVal g_CurrentCompanyID As String, ByVal MaturityDate As Date, ByVal CPCode As String, ByVal FundCode As String, ByVal arg4 As Integer, ByVal Currency As String, ByVal U_ID As String) As DsProCshFo.FoCshPositionTrnDataTable Implements ICashService.DownloadPlacement
            Return Channel.DownloadPlacement(g_CurrentCompanyID, MaturityDate, CPCode, FundCode, arg4, Currency, U_ID)
        End Function

        Public Function EditPlacement(ByVal PlacementDT As DsProCshFo.FoCshPositionTrnDataTable) As Boolean Implements ICashService.EditPlacement
            Return Channel.EditPlacement(PlacementDT)
        End Function

        ''' <summary>
        ''' Takes FoCshProposeTrnDataTable, which is a different table type from the one
        ''' EditPlacement takes.
        ''' </summary>
        Public Function ExecuteProposeDeal(ByVal PlacementDT As DsProCshFo.FoCshProposeTrnDataTable) As Boolean Implements ICashService.ExecuteProposeDeal
            Return Channel.ExecuteProposeDeal(PlacementDT)
        End Function

        ''' <summary>
        ''' errMsg is ByRef and brings back whatever text the service sets, alongside the Boolean
        ''' result.
        ''' </summary>
        Public Function executeQuickCashAdjustment(ByVal qMasterID As String, ByVal PurchaseYTM As Double, ByVal AccDate As Date, ByVal MaturityDate As Date, ByRef errMsg As String) As Boolean Implements ICashService.executeQuickCashAdjustment
            Return Channel.executeQuickCashAdjustment(qMasterID, PurchaseYTM, AccDate, MaturityDate, errMsg)
        End Function

        ''' <summary>
        ''' Takes no filter arguments.
        ''' </summary>
        Public Function GetAllFoCash() As DsProCshFo.sp_GetPlacementandProposeDealDataTable Implements ICashService.GetAllFoCash
            Return Channel.GetAllFoCash()
        End Function

        ''' <summary>
        ''' The returned table has the same type that UploadBankChargestoMJ takes as DT2.
        ''' </summary>
        Public Function GetBankCharges(ByVal TrnCode As String, ByVal SettleDate As Date, ByVal GlobalCurr As String, ByVal MaxCharges As Double, ByVal MaxAmount As Double, ByVal CompanyID As String) As DsProCshBo.sp_CalcBankChargesDataTable Implements ICashService.GetBankCharges
            Return Channel.GetBankCharges(TrnCode, SettleDate, GlobalCurr, MaxCharges, MaxAmount, CompanyID)
        End Function

        ''' <summary>
        ''' Returns an untyped DataTable, so its columns are read by name.
        ''' </summary>
        Public Function GetCashCurrentHoldingByFundNTradeDate(ByVal fcode As String, ByVal adate As Date) As DataTable Implements ICashService.GetCashCurrentHoldingByFundNTradeDate
            Return Channel.GetCashCurrentHoldingByFundNTradeDate(fcode, adate)
        End Function

        Public Function GetCashFlowTrnByBizDateNStockCurr(ByVal Currency As String, ByVal BoBizDate As Date, ByVal arg2 As Integer, ByVal Fundcode As String, ByVal g_CurrentCompanyID As String) As DsProCshBo.aaAAACashFlowTrnDataTable Implements ICashService.GetCashFlowTrnByBizDateNStockCurr
            Return Channel.GetCashFlowTrnByBizDateNStockCurr(Currency, BoBizDate, arg2, Fundcode, g_CurrentCompanyID)
        End Function

        Public Function GetCashHoldingByFundGrpCode(ByVal FundGrpCode As String) As DsProGenBo.v_BoAAAPositionMstHstDataTable Implements ICashService.GetCashHoldingByFundGrpCode
            Return Channel.GetCashHoldingByFundGrpCode(FundGrpCode)
        End Function

        ''' <summary>
        ''' dsProGenBo differs from DsProGenBo only in case, and VB names are case-insensitive, so
        ''' both refer to the same type.
        ''' </summary>
        Public Function GetCashHoldingByStockCode(ByVal StockCodePrefix As String) As dsProGenBo.v_BoAAAPositionMstHstDataTable Implements ICashService.GetCashHoldingByStockCode
            Return Channel.GetCashHoldingByStockCode(StockCodePrefix)
        End Function

        ''' <summary>
        ''' MaturityPrinciple and InterestRate are passed as Strings.
        ''' </summary>
        Public Function GetCshHoldingForNorrotor(ByVal qFundCode As String, ByVal qCPCode As String, ByVal TradeDate As Date, ByVal MaturityDate As Date, ByVal MaturityPrinciple As String, ByVal InterestRate As String) As DsProGenBo.BoAAAPositionMstHstDataTable Implements ICashService.GetCshHoldingForNorrotor
            Return Channel.GetCshHoldingForNorrotor(qFundCode, qCPCode, TradeDate, MaturityDate, MaturityPrinciple, InterestRate)
        End Function

        ''' <summary>
        ''' Returns _FoCshBankDetailDataTable, the type that SaveFundBankDetail sends back with
        ''' FundCode and Currency.
        ''' </summary>
        Public Function GetFoCshBankDetail(ByVal FundCode As String, ByVal Currency As String) As DsProCshFo._FoCshBankDetailDataTable Implements ICashService.GetFoCshBankDetail
            Return Channel.GetFoCshBankDetail(FundCode, Currency)
        End Function

        Public Function GetMarginByqFacilityID(ByVal qFacilityId As String) As DsProGenBo.BoAAAManualJournalTrnDataTable Implements ICashService.GetMarginByqFacilityID
            Return Channel.GetMarginByqFacilityID(qFacilityId)
        End Function

        Public Function GetMissOutMaturedCshHoldingToGenerateMaturity(ByVal StockCycle As Integer, ByVal Startdate As Date, ByVal FundCode As String, ByVal StockCode As String) As DsProGenBo.spGetMissOutMaturedCshHoldingToGenerateMaturityDataTable Implements ICashService.GetMissOutMaturedCshHoldingToGenerateMaturity
            Return Channel.GetMissOutMaturedCshHoldingToGenerateMaturity(StockCycle, Startdate, FundCode, StockCode)
        End Function

        Public Function GetOmnibusFundsList(ByVal g_CurrentCompanyID As String, ByVal arg1 As String, ByVal PortCode As String) As DsProCshBo.pBoCshOmnibusFundsSelectDataTable Implements ICashService.GetOmnibusFundsList
            Return Channel.GetOmnibusFundsList(g_CurrentCompanyID, arg1, PortCode)
        End Function

        Public Function GetOmnibusGroupingList(ByVal g_CurrentCompanyID As String, ByVal BizDate As Date, ByVal FundCode As String) As DsProCshBo.pBoCshOmnibusGroupSelectDataTable Implements ICashService.GetOmnibusGroupingList
            Return Channel.GetOmnibusGroupingList(g_CurrentCompanyID, BizDate, FundCode)
        End Function

        ''' <summary>
        ''' Returns the DsProGenBo table named BoAAAPositionTrnDataTable.
        ''' </summary>
        Public Function GetPositionTrnByqTrnCodeqMasterID(ByVal qTrnCode As String, ByVal qMasterID As String) As DsProGenBo.BoAAAPositionTrnDataTable Implements ICashService.GetPositionTrnByqTrnCodeqMasterID
            Return Channel.GetPositionTrnByqTrnCodeqMasterID(qTrnCode, qMasterID)
        End Function

        Public Function GetPositionTrnbyTrnCodeFundCodeTradeDate(ByVal FundCode As String, ByVal TrnCode As String, ByVal Trade As Date) As DataTable Implements ICashService.GetPositionTrnbyTrnCodeFundCodeTradeDate
            Return Channel.GetPositionTrnbyTrnCodeFundCodeTradeDate(FundCode, TrnCode, Trade)
        End Function

        ''' <summary>
        ''' Returns DsProCshBo.BoAAAPositionTrnDataTable, a type distinct from the DsProGenBo table
        ''' of the same name, so the two are not interchangeable.
        ''' </summary>
        Public Function GetTransactionbyGroupID(ByVal ParcelID As String) As DsProCshBo.BoAAAPositionTrnDataTable Implements ICashService.GetTransactionbyGroupID
            Return Channel.GetTransactionbyGroupID(ParcelID)
        End Function

        ''' <summary>
        ''' Returns the same DsProCshBo type as GetTransactionbyGroupID.
        ''' </summary>
        Public Function GetTransactionbyqEventTrxID(ByVal qEventTrxID As String) As DsProCshBo.BoAAAPositionTrnDataTable Implements ICashService.GetTransactionbyqEventTrxID
            Return Channel.GetTransactionbyqEventTrxID(qEventTrxID)
        End Function

        Public Function GetUpliftmentListing(ByVal FundCode As String, ByVal dePreMatureDate As Date, ByVal dePreMatureDate2 As Date) As DataTable Implements ICashService.GetUpliftmentListing
            Return Channel.GetUpliftmentListing(FundCode, dePreMatureDate, dePreMatureDate2)
        End Function

        ''' <summary>
        ''' Returns an untyped DataTable, so its columns are read by name.
        ''' </summary>
        Public Function ListCashReservationTrn(ByVal FundCode As String, ByVal ReserveDate As Date) As DataTable Implements ICashService.ListCashReservationTrn
            Return Channel.ListCashReservationTrn(FundCode, ReserveDate)
        End Function

        ''' <summary>
        ''' ReverseCashMultipleEventAsync also calls this method on a pool thread and drops its
        ''' result, so a caller that needs the Boolean uses this synchronous form.
        ''' </summary>
        Public Function ReverseCashMultipleEvent(ByVal TrxId As String, ByVal OverWriteAccDate As Boolean, ByVal OverWriteAccDate2 As Boolean) As Boolean Implements ICashService.ReverseCashMultipleEvent
            Return Channel.ReverseCashMultipleEvent(TrxId, OverWriteAccDate, OverWriteAccDate2)
        End Function

        Public Function ReverseMargin(ByVal qEventTrxID As String) As Boolean Implements ICashService.ReverseMargin
            Return Channel.ReverseMargin(qEventTrxID)
        End Function

        Public Function ReverseRepoUpdateThreshold(ByVal DTCollateral As DataTable) As Boolean Implements ICashService.ReverseRepoUpdateThreshold
            Return Channel.ReverseRepoUpdateThreshold(DTCollateral)
        End Function

        Public Function ReverseReverseBondView(ByVal FundCode As String, ByVal dePlacementDate As Date, ByVal deMaturityDate As Date) As DsProCshBo.sp_GetReverseRepoBondViewDataTable Implements ICashService.ReverseReverseBondView
            Return Channel.ReverseReverseBondView(FundCode, dePlacementDate, deMaturityDate)
        End Function

        ''' <summary>
        ''' ceBackDate and ceBackDate2 are both Boolean, so swapping them still compiles but changes
        ''' their meaning.
        ''' </summary>
        Public Function ReverseReverseRepoRecord(ByVal EventTrxId As String, ByVal FacilityId As String, ByVal ceBackDate As Boolean, ByVal ceBackDate2 As Boolean) As Boolean Implements ICashService.ReverseReverseRepoRecord
            Return Channel.ReverseReverseRepoRecord(EventTrxId, FacilityId, ceBackDate, ceBackDate2)
        End Function

        ''' <summary>
        ''' Sends the bank detail table together with the fund code and currency it belongs to.
        ''' </summary>
        Public Function SaveFundBankDetail(ByVal BankDetail As DsProCshFo._FoCshBankDetailDataTable, ByVal FundCode As String, ByVal Currency As String) As Boolean Implements ICashService.SaveFundBankDetail
            Return Channel.SaveFundBankDetail(BankDetail, FundCode, Currency)
        End Function

        ''' <summary>
        ''' AccDate and ValueDate are both Date and are passed by position, so their order matters.
        ''' </summary>
        Public Function SellBA(ByVal EventTrxID As String, ByVal AccDate As Date, ByVal BuyYTM As Double, ByVal ValueDate As Date, ByVal FinancialInstitutionCode As String, ByVal Desc As String) As Boolean Implements ICashService.SellBA
            Return Channel.SellBA(EventTrxID, AccDate, BuyYTM, ValueDate, FinancialInstitutionCode, Desc)
        End Function

        Public Function UpdateCashFlowTrn(ByVal qCshID As String, ByVal SettlementLegFlag As Integer) As Boolean Implements ICashService.UpdateCashFlowTrn
            Return Channel.UpdateCashFlowTrn(qCshID, SettlementLegFlag)
        End Function

        ''' <summary>
        ''' The scalar arguments are in a different order than in GetBankCharges. CompanyID,
        ''' GlobalCurr and TrnCode are all Strings, so a mix-up still compiles.
        ''' </summary>
        Public Sub UploadBankChargestoMJ(ByVal DT2 As DsProCshBo.sp_CalcBankChargesDataTable, ByVal SettleDate As Date, ByVal CompanyID As String, ByVal GlobalCurr As String, ByVal TrnCode As String) Implements ICashService.UploadBankChargestoMJ
            Channel.UploadBankChargestoMJ(DT2, SettleDate, CompanyID, GlobalCurr, TrnCode)
        End Sub

    End Class

End Namespace
