' Stand-in for the application server's CashService: answers from the in-memory store.
Imports FendarenServiceRef.RS_CashService

Namespace Services

    Partial Public Class CashService
        Implements ICashService

        Public Function AddBatchCashReservation(ByVal dsa As DsProCshBo.BoAAACashReservationTrnDataTable) As Boolean Implements ICashService.AddBatchCashReservation
            Save(dsa)
            Return True
        End Function

        Public Function AddCashReservation(ByVal FundCode As String, ByVal Currency As String, ByVal ReserveDate As Date, ByVal ReserveEndDate As Date, ByVal Remarks As String, ByVal Amount As Double, ByVal Mode As String, ByVal ReserveID As String) As Boolean Implements ICashService.AddCashReservation
            Return Upsert("BoAAACashReservationTrn", 1, "qReserveID", If(String.IsNullOrEmpty(ReserveID), NextNo("CR"), ReserveID), "qFundCode", FundCode, "qCurrencyCode", Currency, "ReserveDate", ReserveDate, "ReserveDateTill", ReserveEndDate, "Remarks", Remarks, "Amount", Amount, "KeyInDate", Date.Now)
        End Function

        Public Sub AMLTOMSUploadChecking(ByRef dtCol As DataTable, ByVal DataCase As Integer) Implements ICashService.AMLTOMSUploadChecking
            CheckBatch(dtCol, "securitycode", "aaAAASecuritySdf", "qStockCode", "paymentregioncountry", "aaAAACountrySdf", "qCountryID")
        End Sub

        Public Sub BatchPlacementChecking(ByRef dtCol As DataTable, ByVal CasePlacement As Integer) Implements ICashService.BatchPlacementChecking
            CheckBatch(dtCol, "fund", "aaAAAFundSdf", "qFundCode", "fi", "aaAAACounterPartySdf", "qCPCode", "currency", "aaAAACurrencySdf", "qCurrencyCode", "custodian", "aaAAACounterPartySdf", "qCPCode")
        End Sub

        Public Sub BatchPlacementReversal(ByVal DTCashRev As DataTable, ByVal ceRevBackDated As Boolean) Implements ICashService.BatchPlacementReversal
            ' The placements ticked (Select) are marked reversed (ReversalFlag 1) where their cash events are kept (BoCshEventTrn),
            ' so they leave the lists of placements, reversed on their trade date when back-dated, else on the business date (RevDate).
            For Each row As DataRow In DTCashRev.Rows
                If Not IsDBNull(row("Select")) AndAlso CBool(row("Select")) AndAlso Find("qEventTrxID", "BoCshEventTrn", "qEventTrxID", row("qEventTrxID")) IsNot Nothing Then
                    Upsert("BoCshEventTrn", 1, "qEventTrxID", row("qEventTrxID"), "ReversalFlag", 1, "RevDate", If(ceRevBackDated, row("TradeDate"), Calendar.BizDate(0, 0)))
                End If
            Next
        End Sub

        Public Function CancelCashReservation(ByVal DTCsh As DataTable, ByRef Msg As String) As Boolean Implements ICashService.CancelCashReservation
            Save(DTCsh)
            Msg = ""
            Return True
        End Function

        Public Sub CancelTradeFoCshPositionTrnByID(ByVal qCshTrnID As String, ByVal U_ID As String, ByVal g_dtSysNow As Date) Implements ICashService.CancelTradeFoCshPositionTrnByID
            ' The placement cancelled is taken out of the placements still to be done (it leaves the editing lists).
            Delete("FoCshPositionTrn", "qCshTrnID", If(qCshTrnID, ""))
        End Sub

        Public Function DownloadAllSettledMaturity(ByVal g_CurrentCompanyID As String, ByVal TradeDate As Date, ByVal Fund As String, ByVal U_ID As String) As DsProCshBo.pBoCshDownloadAllSettledMaturityTransactionDataTable Implements ICashService.DownloadAllSettledMaturity
            ' Each settled maturity of the date (and fund) with the income its transaction (BoAAAPositionTrn) holds, where
            ' one is kept: an interest adjustment saved there shows when the list is loaded again.
            Dim result As DsProCshBo.pBoCshDownloadAllSettledMaturityTransactionDataTable = Filtered(New DsProCshBo.pBoCshDownloadAllSettledMaturityTransactionDataTable, "qCompanyID", g_CurrentCompanyID, "TradeDate", TradeDate, "qFundCode", Fund, "U_ID", U_ID)
            For Each row As DsProCshBo.pBoCshDownloadAllSettledMaturityTransactionRow In result.Rows
                Dim income As String = Desc("TranIncome", "BoAAAPositionTrn", "qEventTrxID", row("qEventTrxID"))
                If income <> "" Then row("TranIncome") = ToType(income, GetType(Decimal))
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function DownloadMaturity(ByVal Currency As String, ByVal BizDate As Date, ByVal BizDate2 As Date, ByVal LazBizDate As Date, ByVal SecDesc As String, ByVal FundCode As String, ByVal Trustee As String, ByVal U_ID As String) As DataTable Implements ICashService.DownloadMaturity
            ' The placements of the currency (and fund and financial institution, when given) maturing after the last business date
            ' (LazBizDate) up to the business date (BizDate2), so those falling due on the days between mature today; amounts, flag and dates typed,
            ' each with the columns of a placement row that the screen lists, re-places and adds new placements to: where the
            ' store keeps none, its roll-over flag (0, not rolled over), settlement currency (the placement's), issuer (its
            ' financial institution's), transaction code (FP for a fixed deposit type, else RP), product type (CSH), custodian
            ' and payment entity (the fund's), exchange rate (fund to placement currency on the business date) and custodian fee (0).
            Dim result As DataTable = Table("BoCshPositionMstHst").Clone()
            For Each column As String In {"CshRollOverFlag", "SettCurrency", "qIssuerCode", "qTrnCode", "qProductType", "CustodianCode", "PaymentEntity", "ExchgRateSF", "CustodianFeeFC"}
                If Not result.Columns.Contains(column) Then result.Columns.Add(column, GetType(String))
            Next
            For Each column As DataColumn In result.Columns
                If {"UnitFaceValue", "TranIncome", "TranYTM", "BufferAbsolute", "BufferPercentage", "CshTrnAccruedValuation", "ExchgRateSF", "CustodianFeeFC"}.Contains(column.ColumnName) Then column.DataType = GetType(Decimal)
                If {"SettFlag", "CshRollOverFlag"}.Contains(column.ColumnName) Then column.DataType = GetType(Integer)
                If column.ColumnName.EndsWith("Date") Then column.DataType = GetType(Date)
            Next
            FilteredBetween(result, "MaturityDate", LazBizDate.AddDays(1), BizDate2, "qCurrencyCode", If(Currency = "", Nothing, Currency), "qFundCode", FundCode, "qCPCode", SecDesc)
            ' The placements Cash Deal Entry saved (its cash events FP and RP, not reversed) that mature in the same window too,
            ' each its own holding, settled once its maturity is (SettFlag, as UpdateSettlementTrnbyTrnID marks it), with its
            ' institution's issuer group, its fund's cash buffer setting and its interest to maturity.
            For Each deal As DataRow In Table("BoCshEventTrn").Select()
                If Not {"FP", "RP"}.Contains(Text(deal("qTrnCode"))) OrElse Reversed(deal) OrElse Not InRange(deal, "MaturityDate", LazBizDate.AddDays(1), BizDate2) OrElse
                   Not Matches(deal, {"SettCurrency", If(Currency = "", Nothing, Currency), "qFundCode", FundCode, "qCPCode", SecDesc}) Then Continue For
                Dim values As Object() = {"qEventTrxID", deal("qEventTrxID"), "qMasterID", deal("qEventTrxID"), "qFundCode", deal("qFundCode"), "qCurrencyCode", deal("SettCurrency"), "qCPCode", deal("qCPCode"),
                    "qBankAccNo", deal("qBankAccNo"), "qStockCode", deal("qStockCode"), "qIssuerGrpCode", Desc("qIssuerGrpCode", "aaAAAIssuerSdf", "qIssuerCode", Desc("qIssuerCode", "aaCshCounterPartyPdf", "qCPCode", deal("qCPCode"))),
                    "TradeDate", deal("TradeDate"), "MaturityDate", deal("MaturityDate"), "UnitFaceValue", deal("UnitFaceValue"), "TranIncome", RadarCashService.DealInterest(deal), "TranYTM", deal("TranYTM"), "SettFlag", Num(Desc("SettFlag", "BoCshEventTrn", "qEventTrxID", deal("qEventTrxID"))),
                    "CshTrnAccruedValuation", deal("CshTrnAccruedValuation"), "BufferAbsolute", Num(Desc("BufferAbsolute", "FoCshBufferSettingSdf", "qFundCode", deal("qFundCode"))),
                    "BufferPercentage", Num(Desc("BufferPercentage", "FoCshBufferSettingSdf", "qFundCode", deal("qFundCode")))}
                Dim placement As DataRow = result.NewRow()
                For i As Integer = 0 To values.Length - 2 Step 2
                    placement(CStr(values(i))) = ToType(values(i + 1), result.Columns(CStr(values(i))).DataType)
                Next
                result.Rows.Add(placement)
            Next
            For Each row As DataRow In result.Rows
                Dim fund As String = Text(row("qFundCode"))
                Dim fill = Sub(column As String, value As Object)
                               If IsDBNull(row(column)) Then row(column) = ToType(value, result.Columns(column).DataType)
                           End Sub
                fill("CshRollOverFlag", 0)
                fill("SettCurrency", row("qCurrencyCode"))
                fill("qIssuerCode", Desc("qIssuerCode", "aaCshCounterPartyPdf", "qCPCode", row("qCPCode")))
                fill("qTrnCode", If(Text(row("qStockCode")).StartsWith("F"), "FP", "RP"))
                fill("qProductType", "CSH")
                fill("CustodianCode", Desc("qCPCode", "aaAAAFundSdf", "qFundCode", fund))
                fill("PaymentEntity", Desc("PaymentEntityLoc", "aaAAAFundSdf", "qFundCode", fund))
                fill("ExchgRateSF", New UtilityService().GetExchangeRate(BizDate, Desc("FundCurrency", "aaAAAFundSdf", "qFundCode", fund), Text(row("qCurrencyCode")), 1, "F", 3))
                fill("CustodianFeeFC", 0)
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function DownloadMaturityProposeDeal(ByVal g_CurrentCompanyID As String, ByVal ValueDate As Date, ByVal StringValue As String) As DsProGenBo.pBoAAAPositionMstHstSelectByMaturityDateCashProposeDealDataTable Implements ICashService.DownloadMaturityProposeDeal
            Return Filtered(New DsProGenBo.pBoAAAPositionMstHstSelectByMaturityDateCashProposeDealDataTable, "qCompanyID", g_CurrentCompanyID, "MaturityDate", ValueDate)
        End Function

        Public Function DownloadOmnibusMaturity(ByVal g_CurrentCompanyID As String, ByVal BizDate As Date) As DsProCshBo.pBoCshDownloadOmnibusMaturityDataTable Implements ICashService.DownloadOmnibusMaturity
            ' The maturing placements settled through an omnibus group (one of no group is not one).
            Dim result As DsProCshBo.pBoCshDownloadOmnibusMaturityDataTable = Filtered(New DsProCshBo.pBoCshDownloadOmnibusMaturityDataTable, "qCompanyID", g_CurrentCompanyID)
            For Each row As DataRow In result.Select("SettleGroup IS NULL")
                row.Delete()
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function DownloadPlacement(ByVal g_CurrentCompanyID As String, ByVal MaturityDate As Date, ByVal CPCode As String, ByVal FundCode As String, ByVal arg4 As Integer, ByVal Currency As String, ByVal U_ID As String) As DsProCshFo.FoCshPositionTrnDataTable Implements ICashService.DownloadPlacement
            Return Filtered(New DsProCshFo.FoCshPositionTrnDataTable, "qCompanyID", g_CurrentCompanyID, "MaturityDate", MaturityDate, "qCPCode", CPCode, "qFundCode", FundCode, "U_ID", U_ID)
        End Function

        Public Function EditPlacement(ByVal PlacementDT As DsProCshFo.FoCshPositionTrnDataTable) As Boolean Implements ICashService.EditPlacement
            ' each row sent replaces the placement of its transaction id
            For Each row As DsProCshFo.FoCshPositionTrnRow In PlacementDT.Rows
                Delete("FoCshPositionTrn", "qCshTrnID", row.qCshTrnID)
            Next
            Save(PlacementDT)
            Return True
        End Function

        Public Function ExecuteProposeDeal(ByVal PlacementDT As DsProCshFo.FoCshProposeTrnDataTable) As Boolean Implements ICashService.ExecuteProposeDeal
            Save(PlacementDT)
            Return True
        End Function

        Public Function executeQuickCashAdjustment(ByVal qMasterID As String, ByVal PurchaseYTM As Double, ByVal AccDate As Date, ByVal MaturityDate As Date, ByRef errMsg As String) As Boolean Implements ICashService.executeQuickCashAdjustment
            ' The placement's rate and maturity are changed on its holding.
            errMsg = ""
            Dim store As DataTable = Table("BoAAAPositionMstHst")
            Dim holding As DataRow = store.Select().FirstOrDefault(Function(r) store.Columns.Contains("qMasterID") AndAlso Same(r("qMasterID"), qMasterID))
            If holding Is Nothing Then
                errMsg = "No holding " & qMasterID & "."
                Return False
            End If
            holding("PurchaseYTM") = ToType(PurchaseYTM, store.Columns("PurchaseYTM").DataType)
            holding("MaturityDate") = ToType(MaturityDate, store.Columns("MaturityDate").DataType)
            store.AcceptChanges()
            Return True
        End Function

        Public Function GetAllFoCash() As DsProCshFo.sp_GetPlacementandProposeDealDataTable Implements ICashService.GetAllFoCash
            Return FilteredFrom("FoCshPositionTrn", New DsProCshFo.sp_GetPlacementandProposeDealDataTable)
        End Function

        Public Function GetBankCharges(ByVal TrnCode As String, ByVal SettleDate As Date, ByVal GlobalCurr As String, ByVal MaxCharges As Double, ByVal MaxAmount As Double, ByVal CompanyID As String) As DsProCshBo.sp_CalcBankChargesDataTable Implements ICashService.GetBankCharges
            Return Filtered(New DsProCshBo.sp_CalcBankChargesDataTable, "qCompanyID", CompanyID)
        End Function

        Public Function GetCashCurrentHoldingByFundNTradeDate(ByVal fcode As String, ByVal adate As Date) As DataTable Implements ICashService.GetCashCurrentHoldingByFundNTradeDate
            ' The fund's cash placements (stock codes of the form TYPE*CCY*CP) not yet matured on the date.
            ' The columns the screen adds of its own (cash type, counterparty, selection, accounting date) are not sent.
            Dim result As DataTable = RowsWhere(Table("BoAAAPositionMstHst").Clone(), Function(r) Matches(r, {"qFundCode", If(fcode = "" OrElse fcode.Contains("%"), Nothing, fcode)}) AndAlso Text(r("qStockCode")).Split("*"c).Length = 3 AndAlso Not InRange(r, "MaturityDate", Date.MinValue, adate))
            For Each added As String In {"qCshType", "Selection", "qCPCode", "AccDate"}
                If result.Columns.Contains(added) Then result.Columns.Remove(added)
            Next
            Return result
        End Function

        ''' <summary>The cash flows of the stock currency (all currencies when none is given) and of the fund (a LIKE pattern).</summary>
        Public Function GetCashFlowTrnByBizDateNStockCurr(ByVal Currency As String, ByVal BoBizDate As Date, ByVal arg2 As Integer, ByVal Fundcode As String, ByVal g_CurrentCompanyID As String) As DsProCshBo.aaAAACashFlowTrnDataTable Implements ICashService.GetCashFlowTrnByBizDateNStockCurr
            Return Filtered(New DsProCshBo.aaAAACashFlowTrnDataTable, "qFundCode", Fundcode, "qCompanyID", g_CurrentCompanyID, "StockCurrency", If(String.IsNullOrEmpty(Currency), Nothing, Currency))
        End Function

        Public Function GetCashHoldingByFundGrpCode(ByVal FundGrpCode As String) As DsProGenBo.v_BoAAAPositionMstHstDataTable Implements ICashService.GetCashHoldingByFundGrpCode
            Return Filtered(New DsProGenBo.v_BoAAAPositionMstHstDataTable, "qFundGrpCode", FundGrpCode)
        End Function

        ''' <summary>The placements whose stock code matches the pattern (R% repos, F% deposits), not yet matured on the business date.</summary>
        Public Function GetCashHoldingByStockCode(ByVal StockCodePrefix As String) As dsProGenBo.v_BoAAAPositionMstHstDataTable Implements ICashService.GetCashHoldingByStockCode
            Dim result As dsProGenBo.v_BoAAAPositionMstHstDataTable = Filtered(New dsProGenBo.v_BoAAAPositionMstHstDataTable, "qStockCode", StockCodePrefix)
            For Each matured As DataRow In result.Select().Where(Function(r) Not r.IsNull("MaturityDate") AndAlso CDate(r("MaturityDate")).Date <= Calendar.BizDate(0, 0)).ToArray()
                result.Rows.Remove(matured)
            Next
            Return result
        End Function

        Public Function GetCshHoldingForNorrotor(ByVal qFundCode As String, ByVal qCPCode As String, ByVal TradeDate As Date, ByVal MaturityDate As Date, ByVal MaturityPrinciple As String, ByVal InterestRate As String) As DsProGenBo.BoAAAPositionMstHstDataTable Implements ICashService.GetCshHoldingForNorrotor
            Return Filtered(New DsProGenBo.BoAAAPositionMstHstDataTable, "qFundCode", qFundCode, "qCPCode", qCPCode)
        End Function

        Public Function GetFoCshBankDetail(ByVal FundCode As String, ByVal Currency As String) As DsProCshFo._FoCshBankDetailDataTable Implements ICashService.GetFoCshBankDetail
            Return Filtered(New DsProCshFo._FoCshBankDetailDataTable, "qFundCode", AllOr(FundCode), "qCurrencyCode", Currency)
        End Function

        Public Function GetMarginByqFacilityID(ByVal qFacilityId As String) As DsProGenBo.BoAAAManualJournalTrnDataTable Implements ICashService.GetMarginByqFacilityID
            ' The margin journals booked for the facility (none for a facility not yet booked).
            Return Rows(New DsProGenBo.BoAAAManualJournalTrnDataTable, "qFacilityId", If(qFacilityId, ""))
        End Function

        Public Function GetMissOutMaturedCshHoldingToGenerateMaturity(ByVal StockCycle As Integer, ByVal Startdate As Date, ByVal FundCode As String, ByVal StockCode As String) As DsProGenBo.spGetMissOutMaturedCshHoldingToGenerateMaturityDataTable Implements ICashService.GetMissOutMaturedCshHoldingToGenerateMaturity
            Return Filtered(New DsProGenBo.spGetMissOutMaturedCshHoldingToGenerateMaturityDataTable, "qFundCode", FundCode, "qStockCode", StockCode)
        End Function

        Public Function GetOmnibusFundsList(ByVal g_CurrentCompanyID As String, ByVal arg1 As String, ByVal PortCode As String) As DsProCshBo.pBoCshOmnibusFundsSelectDataTable Implements ICashService.GetOmnibusFundsList
            Return Filtered(New DsProCshBo.pBoCshOmnibusFundsSelectDataTable, "qCompanyID", g_CurrentCompanyID)
        End Function

        Public Function GetOmnibusGroupingList(ByVal g_CurrentCompanyID As String, ByVal BizDate As Date, ByVal FundCode As String) As DsProCshBo.pBoCshOmnibusGroupSelectDataTable Implements ICashService.GetOmnibusGroupingList
            Return Filtered(New DsProCshBo.pBoCshOmnibusGroupSelectDataTable, "qCompanyID", g_CurrentCompanyID, "qFundCode", FundCode)
        End Function

        Public Function GetPositionTrnByqTrnCodeqMasterID(ByVal qTrnCode As String, ByVal qMasterID As String) As DsProGenBo.BoAAAPositionTrnDataTable Implements ICashService.GetPositionTrnByqTrnCodeqMasterID
            Return Filtered(New DsProGenBo.BoAAAPositionTrnDataTable, "qTrnCode", qTrnCode, "qMasterID", qMasterID)
        End Function

        Public Function GetPositionTrnbyTrnCodeFundCodeTradeDate(ByVal FundCode As String, ByVal TrnCode As String, ByVal Trade As Date) As DataTable Implements ICashService.GetPositionTrnbyTrnCodeFundCodeTradeDate
            ' The fund's cash deals of the transaction code (HP: the banker's acceptances Cash Deal Entry books as cash
            ' events) traded on the date, as Cash Deal Entry's listing gives them, less those sold (SellBA); each with the
            ' amount paid as its purchase capital and cost, and its trade date as its value date.
            Dim result As DataTable = New RadarCashService().GetCashTrnListingByFundAndDate(FundCode, Trade)
            result.Columns.Add("TranBuyCapital", GetType(Double))
            result.Columns.Add("CostSC", GetType(Double))
            result.Columns.Add("ValueDate", GetType(Date))
            For Each row As DataRow In result.Rows
                If Not Same(row("qTrnCode"), TrnCode) OrElse Sold(row("qEventTrxID")) Then
                    row.Delete()
                    Continue For
                End If
                row("TranBuyCapital") = Num(Find("PaidAmount", "BoCshEventTrn", "qEventTrxID", row("qEventTrxID")))
                row("CostSC") = row("TranBuyCapital")
                row("ValueDate") = row("TradeDate")
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetTransactionbyGroupID(ByVal ParcelID As String) As DsProCshBo.BoAAAPositionTrnDataTable Implements ICashService.GetTransactionbyGroupID
            Return Filtered(New DsProCshBo.BoAAAPositionTrnDataTable, "ParcelID", ParcelID)
        End Function

        Public Function GetTransactionbyqEventTrxID(ByVal qEventTrxID As String) As DsProCshBo.BoAAAPositionTrnDataTable Implements ICashService.GetTransactionbyqEventTrxID
            Return Filtered(New DsProCshBo.BoAAAPositionTrnDataTable, "qEventTrxID", qEventTrxID)
        End Function

        Public Function GetUpliftmentListing(ByVal FundCode As String, ByVal dePreMatureDate As Date, ByVal dePreMatureDate2 As Date) As DataTable Implements ICashService.GetUpliftmentListing
            ' The fund's placements (v_BoAAAPositionMstHst) maturing on the date asked or the business day before
            ' it, as an upliftment (UpliftMM) brings a placement's maturity to its upliftment date; each with the
            ' master ID ReverseUpliftment takes.
            Dim fromDate As Date = If(dePreMatureDate2 < dePreMatureDate, dePreMatureDate2, dePreMatureDate)
            Return RowsWhere(Table("v_BoAAAPositionMstHst").Clone(), Function(r) Matches(r, {"qFundCode", AllOr(FundCode)}) AndAlso InRange(r, "MaturityDate", fromDate, dePreMatureDate))
        End Function

        Public Function ListCashReservationTrn(ByVal FundCode As String, ByVal ReserveDate As Date) As DataTable Implements ICashService.ListCashReservationTrn
            Return RowsWhere(Table("BoAAACashReservationTrn").Clone(), Function(r) Matches(r, {"qFundCode", If(FundCode = "" OrElse FundCode.Contains("%"), Nothing, FundCode)}) AndAlso (IsDBNull(r("ReserveDateTill")) OrElse CDate(ToType(r("ReserveDateTill"), GetType(Date))) >= ReserveDate.Date))
        End Function

        Public Function ReverseCashMultipleEvent(ByVal TrxId As String, ByVal OverWriteAccDate As Boolean, ByVal OverWriteAccDate2 As Boolean) As Boolean Implements ICashService.ReverseCashMultipleEvent
            ' The transactions named (comma-separated) are marked reversed.
            Dim ids As String() = Split(If(TrxId, ""), ",")
            If Not Table("BoAAAPositionTrn").Columns.Contains("ReversalFlag") Then Table("BoAAAPositionTrn").Columns.Add("ReversalFlag", GetType(String))
            For Each row As DataRow In Table("BoAAAPositionTrn").Select().Where(Function(r) ids.Contains(Text(r("qEventTrxID"))))
                row("ReversalFlag") = 1
            Next
            Return True
        End Function

        Public Function ReverseMargin(ByVal qEventTrxID As String) As Boolean Implements ICashService.ReverseMargin
            ' The margin journal of that GL key is reversed (taken out of the store); False when there is none.
            Return Store.Delete("BoAAAManualJournalTrn", "GLKey", If(qEventTrxID, "")) > 0
        End Function

        Public Function ReverseRepoUpdateThreshold(ByVal DTCollateral As DataTable) As Boolean Implements ICashService.ReverseRepoUpdateThreshold
            ' Each deal sent (by its event) takes the threshold sent (in %), kept as a fraction where the deal and its facility
            ' keep it (fTranRefPrice, Threshold); False when a deal is not found.
            For Each sent As DataRow In DTCollateral.Rows
                Dim sEventTrxID As String = Text(sent("qEventTrxID"))
                If Store.Find("qEventTrxID", "BoAAAPositionTrn", "qEventTrxID", sEventTrxID) Is Nothing Then Return False
                Dim dThreshold As Decimal = CDec(Val(Text(sent("Threshold")))) / 100
                Upsert("BoAAAPositionTrn", 1, "qEventTrxID", sEventTrxID, "fTranRefPrice", dThreshold)
                If Store.Find("qFacilityID", "BoCshFacilityTrn", "qEventTrxID", sEventTrxID) IsNot Nothing Then Upsert("BoCshFacilityTrn", 1, "qEventTrxID", sEventTrxID, "Threshold", dThreshold)
            Next
            Return True
        End Function

        Public Function ReverseReverseBondView(ByVal FundCode As String, ByVal dePlacementDate As Date, ByVal deMaturityDate As Date) As DsProCshBo.sp_GetReverseRepoBondViewDataTable Implements ICashService.ReverseReverseBondView
            ' The fund's bonds held on the placement date: bought by then and not matured by then.
            Return RowsWhere(New DsProCshBo.sp_GetReverseRepoBondViewDataTable, Function(r) Matches(r, {"qFundCode", FundCode}) AndAlso InRange(r, "PurchaseDate", Date.MinValue, dePlacementDate) AndAlso Not InRange(r, "MaturityDate", Date.MinValue, dePlacementDate))
        End Function

        Public Function ReverseReverseRepoRecord(ByVal EventTrxId As String, ByVal FacilityId As String, ByVal ceBackDate As Boolean, ByVal ceBackDate2 As Boolean) As Boolean Implements ICashService.ReverseReverseRepoRecord
            ' The deal's event is marked reversed and the bonds frozen for its facility are released; False when no such event.
            If Store.Find("qEventTrxID", "BoAAAPositionTrn", "qEventTrxID", EventTrxId) Is Nothing Then Return False
            Upsert("BoAAAPositionTrn", 1, "qEventTrxID", EventTrxId, "ReversalFlag", 1)
            If Not String.IsNullOrEmpty(FacilityId) Then Store.Delete("BoCshCollateralMstTrn", "qFacilityID", FacilityId)
            Return True
        End Function

        Public Function SaveFundBankDetail(ByVal BankDetail As DsProCshFo._FoCshBankDetailDataTable, ByVal FundCode As String, ByVal Currency As String) As Boolean Implements ICashService.SaveFundBankDetail
            ' The rows sent replace the cash flow details saved before for the currency.
            Dim saved As DataTable = Table("_FoCshBankDetail")
            SyncLock saved
                For Each row As DataRow In saved.Select().Where(Function(r) Matches(r, {"qCurrencyCode", Currency}))
                    row.Delete()
                Next
                saved.AcceptChanges()
            End SyncLock
            Save(BankDetail)
            Return True
        End Function

        Public Function SellBA(ByVal EventTrxID As String, ByVal AccDate As Date, ByVal BuyYTM As Double, ByVal ValueDate As Date, ByVal FinancialInstitutionCode As String, ByVal Desc As String) As Boolean Implements ICashService.SellBA
            ' The banker's acceptance bought under the cash event (HP) sold to the financial institution: booked as a cash
            ' event of its own (HS, the sale code of HP as SS and BS are of SP and BP) traded on the date given, naming the
            ' purchase (MasterBuyID), so the acceptance leaves the list of those held. Its figures are the screen's: the
            ' proceeds at the discount rate (a fraction) over the days from the value date to maturity, the interest earned
            ' at the purchase rate from the purchase's value date (its trade date), and the gain over the amount paid.
            ' False when no unsold acceptance has that event.
            Dim bought As DataRow = Table("BoCshEventTrn").Select().FirstOrDefault(Function(r) Matches(r, {"qEventTrxID", If(EventTrxID, ""), "qTrnCode", "HP"}))
            If bought Is Nothing OrElse Sold(EventTrxID) Then Return False
            Dim dated = Function(column As String) CDate(ToType(bought(column), GetType(Date)))
            Dim face As Double = Num(bought("UnitFaceValue"))
            Dim proceeds As Double = face + Math.Round(face / 365 * BuyYTM * DateDiff(DateInterval.Day, dated("MaturityDate"), ValueDate), 2)
            Dim earned As Double = Math.Round(face / 365 * Num(bought("TranYTM")) * DateDiff(DateInterval.Day, dated("TradeDate"), ValueDate), 2)
            Store.Insert("BoCshEventTrn", "qEventTrxID", NextNo("CSE"), "qTrnCode", "HS", "MasterBuyID", EventTrxID, "ParcelID", bought("ParcelID"), "qFundCode", bought("qFundCode"), "qStockCode", bought("qStockCode"),
                         "qCPCode", FinancialInstitutionCode, "SettCurrency", bought("SettCurrency"), "TradeDate", AccDate.Date, "ValueDate", ValueDate.Date, "MaturityDate", bought("MaturityDate"), "TranYTM", BuyYTM,
                         "UnitFaceValue", face, "SCNetProceed", proceeds, "TranIncome", earned, "TranGains", Math.Round(proceeds - earned - Num(bought("PaidAmount")), 2), "Remarks", Desc, "KeyInDate", Date.Now)
            Return True
        End Function

        ''' <summary>True when a sale (SellBA) of the banker's acceptance bought under that cash event is booked.</summary>
        Private Shared Function Sold(ByVal eventTrxID As Object) As Boolean
            Return Table("BoCshEventTrn").Select().Any(Function(r) Matches(r, {"qTrnCode", "HS", "MasterBuyID", Text(eventTrxID)}))
        End Function

        ''' <summary>Sets the settlement leg flag of the stored cash flow; False when no cash flow has that ID.</summary>
        Public Function UpdateCashFlowTrn(ByVal qCshID As String, ByVal SettlementLegFlag As Integer) As Boolean Implements ICashService.UpdateCashFlowTrn
            If Rows(New DataTable("aaAAACashFlowTrn"), "qCshID", qCshID).Rows.Count = 0 Then Return False
            Return Upsert("aaAAACashFlowTrn", 1, "qCshID", qCshID, "SettlementLegFlag", SettlementLegFlag)
        End Function

        Public Sub UploadBankChargestoMJ(ByVal DT2 As DsProCshBo.sp_CalcBankChargesDataTable, ByVal SettleDate As Date, ByVal CompanyID As String, ByVal GlobalCurr As String, ByVal TrnCode As String) Implements ICashService.UploadBankChargestoMJ
            Save(DT2)
        End Sub

    End Class

End Namespace
