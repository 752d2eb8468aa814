' Stand-in for the application server's RadarCashService: answers from the in-memory store.
Imports FendarenServiceRef.RS_RadarCash

Namespace Services

    Partial Public Class RadarCashService
        Implements IRadarCashService

        Public Function CheckCashFlowExists(ByVal FundCode As String, ByVal Currency As String) As Boolean Implements IRadarCashService.CheckCashFlowExists
            ' Whether cash flow details were saved for the fund(s) and currency.
            Return Filtered(New DsProCshFo._FoCshBankDetailDataTable, "qFundCode", AllOr(FundCode), "qCurrencyCode", Currency).Rows.Count > 0
        End Function

        Public Sub ClearPlacements(ByVal arg0 As Integer) Implements IRadarCashService.ClearPlacements
            ' A plain stand-in: before the group exception sheet's placements are uploaded, the server
            ' clears the placements of the earlier upload of that kind (2). Nothing the upload stores
            ' tells its placements from those other screens key in the same way (pending "F", no
            ' breach "N/A"), so none is cleared here; the upload itself is stored (UploadCashPlacement).
        End Sub

        Public Sub DeleteAllFoCshPositionTrn() Implements IRadarCashService.DeleteAllFoCshPositionTrn
            ' A plain stand-in: before the outside Bloomberg money market feed is imported again, the
            ' server deletes the placements that feed brought in. The feed's import
            ' (CommonService.ImportTranXML) is outside and brings none here, and the stored placements
            ' are the dealers' own.
        End Sub

        Public Sub DeleteBufferSetting(ByVal FundCode As String) Implements IRadarCashService.DeleteBufferSetting
            Delete("FoCshBufferSettingSdf", "qFundCode", FundCode)
        End Sub

        Public Sub DeleteFoCshProposeDeal(ByVal FoCshProposeTrn As DsProCshFo.FoCshProposeTrnDataTable) Implements IRadarCashService.DeleteFoCshProposeDeal
            ' The proposed deals sent (as read) are deleted by their transaction ID.
            For Each deal As DataRow In FoCshProposeTrn.Rows
                If deal.RowState <> DataRowState.Deleted Then Delete("FoCshProposeTrn", "qCshTrnID", deal("qCshTrnID"))
            Next
        End Sub

        Public Function EditPlacementOmnibus(ByVal PlacementDT As DsProCshFo.FoCshPositionTrnDataTable) As Boolean Implements IRadarCashService.EditPlacementOmnibus
            Save(PlacementDT)
            Return True
        End Function

        ''' <summary>
        ''' Mails the fund group's placement slip as the server does, short of the network: the placements
        ''' listed for the group but the breached ones (Uploaded B), sent as Files.MailSlip sends a slip.
        ''' Answers DONE, else the reason it was not sent.
        ''' </summary>
        Public Function EmailPlacementSlip(ByVal FundGrpCode As String, ByVal Subject As String, ByVal SendTo As String, ByVal CC As String, ByVal Line1 As String, ByVal Line2 As String, ByVal Line3 As String, ByVal Line4 As String, ByVal Line5 As String, ByVal FileFormat As String) As String Implements IRadarCashService.EmailPlacementSlip
            Try
                Dim slip As New DataTable("PlacementSlip")
                For Each name As String In {"Fund", "Counterparty", "Stock", "Trade Date", "Maturity Date", "Tenor", "Face Value", "Rate"}
                    slip.Columns.Add(name, GetType(String))
                Next
                Dim shown = Function(value As Object, format As String) If(IsDBNull(value), "", CType(value, IFormattable).ToString(format, Globalization.CultureInfo.InvariantCulture))
                For Each p As DsProCshFo.FoCshPositionTrnRow In GroupPlacements(FundGrpCode).Rows
                    If p.Uploaded = "B" Then Continue For
                    slip.Rows.Add(p("qFundCode"), p("qCPCode"), p("qStockCode"), shown(p("TradeDate"), "dd-MMM-yyyy"), shown(p("MaturityDate"), "dd-MMM-yyyy"), shown(p("Tenor"), "0"), shown(p("FaceValue"), "#,##0.00"), shown(p("Rate"), "0.####"))
                Next
                If slip.Rows.Count = 0 Then Return "No placement of fund group " & FundGrpCode & " to send."
                Files.MailSlip(slip, "Placement Slip", "PlacementSlip_" & FundGrpCode, Subject, SendTo, CC, {Line1, Line2, Line3, Line4, Line5}, FileFormat)
                Return "DONE"
            Catch ex As Exception
                Return ex.Message
            End Try
        End Function

        Public Sub FENNODEXCashFlowInsertDeleteCCCBRPFP(ByVal ceTodayPlacement As Boolean, ByVal ceCBCC As Boolean, ByVal ceExcludeUnsettle As Boolean) Implements IRadarCashService.FENNODEXCashFlowInsertDeleteCCCBRPFP
            ' A plain stand-in: for the one company (KB) that has it, the server rebuilds the cash flows
            ' of its outside FENNODEX link (CC, CB, RP and FP flows) by rules only the real server holds;
            ' the bank details then read the stored flows as they are.
        End Sub

        Public Function Get_FoCshBankDetailByFund_Currency(ByVal FundCode As String, ByVal Currency As String) As DsProCshFo._FoCshBankDetailDataTable Implements IRadarCashService.Get_FoCshBankDetailByFund_Currency
            ' The cash flow details saved for the fund(s) ("%%" every fund) and currency.
            Return Filtered(New DsProCshFo._FoCshBankDetailDataTable, "qFundCode", AllOr(FundCode), "qCurrencyCode", Currency)
        End Function

        Public Function GetAllPlacementExceptCbyFundGrpCode(ByVal FundGrpCode As String) As DsProCshFo.FoCshPositionTrnDataTable Implements IRadarCashService.GetAllPlacementExceptCbyFundGrpCode
            Return GroupPlacements(FundGrpCode)
        End Function

        ''' <summary>
        ''' The placements of the group's funds (aaAAAFundGrpAssignSdf) but the cancelled ones (Uploaded C);
        ''' a placement stored with no Uploaded code answers "" (the server's column holds one for each).
        ''' </summary>
        Private Function GroupPlacements(ByVal FundGrpCode As String) As DsProCshFo.FoCshPositionTrnDataTable
            Dim funds As New HashSet(Of String)(PlainRows("aaAAAFundGrpAssignSdf", "qFundGrpCode", If(FundGrpCode, "")).Rows.Cast(Of DataRow).Select(Function(g) If(Text(g("qFundCode")), "").Trim()), StringComparer.OrdinalIgnoreCase)
            Dim result = RowsWhere(New DsProCshFo.FoCshPositionTrnDataTable, Function(row) funds.Contains(If(Text(row("qFundCode")), "").Trim()) AndAlso Not (row.Table.Columns.Contains("Uploaded") AndAlso Same(row("Uploaded"), "C")))
            For Each row As DataRow In result.Rows
                If IsDBNull(row("Uploaded")) Then row("Uploaded") = ""
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetCashFlowBySettlementLegFlagCurr(ByVal SettlementLegFlag As Integer, ByVal Currency As String) As DsProCshBo.aaAAACashFlowTrnDataTable Implements IRadarCashService.GetCashFlowBySettlementLegFlagCurr
            ' The cash flows of the settlement leg flag asked (the bank details ask -2, the unsettled ones) in the currency.
            Return Filtered(New DsProCshBo.aaAAACashFlowTrnDataTable, "SettlementLegFlag", SettlementLegFlag, "StockCurrency", Currency)
        End Function

        Public Function GetCashLimitEngine(ByVal BreachDT As DsProCshFo.BreachDTDataTable, ByVal EditMode As Boolean) As DataTable Implements IRadarCashService.GetCashLimitEngine
            ' the cash limits held (table CashLimitEngine) of each fund and security sent
            Dim result As New DataTable("CashLimitEngine")
            result.Columns.Add("qFundCode", GetType(String))
            result.Columns.Add("qStockCode", GetType(String))
            result.Columns.Add("AvailableLimit", GetType(Decimal))
            result.Columns.Add("LimitType", GetType(String))
            For Each breach As DsProCshFo.BreachDTRow In BreachDT.Rows
                For Each limit As DataRow In Table("CashLimitEngine").Select()
                    If Same(limit("qFundCode"), breach.qFundCode) AndAlso Same(limit("qStockCode"), breach.qStockCode) Then
                        result.Rows.Add(limit("qFundCode"), limit("qStockCode"), ToType(limit("AvailableLimit"), GetType(Decimal)), limit("LimitType"))
                    End If
                Next
            Next
            Return result
        End Function

        Public Function GetCashPoolFundComponent(ByVal GetBoBizDate As Date, ByVal GetBoBizDate2 As Date, ByVal arg2 As String, ByVal arg3 As String, ByVal arg4 As String, ByVal SectionPF As Integer, ByVal arg6 As Integer, ByVal PCR As String, ByVal QFND As String) As DsProCshFo.sp_GenCashPoolFundComponentDataTable Implements IRadarCashService.GetCashPoolFundComponent
            ' The component funds of the pool sent, in the pool's currency: each stored component names the fund
            ' of the pool it is in (qPoolFundCode), the fund the screen sends with the pool's section number.
            Return Filtered(New DsProCshFo.sp_GenCashPoolFundComponentDataTable, "qCurrency", If(String.IsNullOrEmpty(PCR), Nothing, PCR), "qPoolFundCode", If(QFND, ""))
        End Function

        Public Function GetCashProjection(ByVal Adtdate As Date, ByVal FundCode As String, ByVal CycleID As Integer) As DsProCshFo.sp_GenCashProjectionDataTable Implements IRadarCashService.GetCashProjection
            ' The fund's (or every fund's, "%%") projected flows falling on the date sent, of every currency.
            Dim result As New DsProCshFo.sp_GenCashProjectionDataTable
            result.Merge(ProjectedFlows(FundCode, Adtdate, Adtdate, Nothing), True, MissingSchemaAction.Ignore)
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetCashProjectionSummary(ByVal FundCode As String, ByVal PosDate As Date, ByVal PosEndDate As Date, ByVal CmdForeignIndex As Integer) As DataTable Implements IRadarCashService.GetCashProjectionSummary
            Return ProjectedFlows(FundCode, PosDate, PosEndDate, CmdForeignIndex)
        End Function

        Public Function GetCashProjectionSummaryByTodaySettFlag(ByVal v As String, ByVal bizDate As Date, ByVal bizDate2 As Date, ByVal TodaySettFlag As Integer, ByVal v2 As String) As DsProCshFo.sp_GenCashProjectionSummaryTodaySettFlagDataTable Implements IRadarCashService.GetCashProjectionSummaryByTodaySettFlag
            ' The fund's projected flows in the currency asked settling between the dates, each with its category and
            ' sum (typed, as the drill-down takes it). The cash deals hold no settlement flag: the flag sent (0) is not applied.
            Dim result As New DsProCshFo.sp_GenCashProjectionSummaryTodaySettFlagDataTable
            For Each flow As DataRow In ProjectedFlows(v, bizDate, bizDate2, Nothing).Select()
                If Same(flow("StockCurrency"), If(v2, "")) Then result.Rows.Add(flow("Category"), Text(flow("TotalSum")), flow("qFundCode"))
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetCashProjectionSummaryTotalSumSameDate(ByVal FundCode As String, ByVal D1 As Date, ByVal D3 As Date, ByVal FXindicator As Integer) As DataTable Implements IRadarCashService.GetCashProjectionSummaryTotalSumSameDate
            Return ProjectedFlows(FundCode, D1, D3, FXindicator)
        End Function

        Public Function GetCashProjectionSummarywithGLBankBalance(ByVal FundCode As String, ByVal PosDate As Date, ByVal PosEndDate As Date, ByVal CmdForeignIndex As Integer) As DataTable Implements IRadarCashService.GetCashProjectionSummarywithGLBankBalance
            ' A plain stand-in as to the GL bank balance: the server adds each fund's opening balance from its
            ' general ledger by rules of its own; the fund's projected flows are answered as the summary's.
            Return ProjectedFlows(FundCode, PosDate, PosEndDate, CmdForeignIndex)
        End Function

        ''' <summary>
        ''' The projected cash flows (sp_GenCashProjection) of the fund ("%%" every fund; by its code, or by its name, as the
        ''' summary sends it: its fund look-up's text) from one date to the other; of the company's global currency (local, 0)
        ''' or of the others (foreign, 1) where that is asked. They are the fund's cash
        ''' deals (BoCshEventTrn, as Cash Deal Entry keeps them; not one reversed, nor a banker's acceptance's sale, HS): a deal
        ''' pays its amount out on its trade date (Type Settlement) and takes it back with its interest (DealInterest) on its
        ''' maturity date (Type Maturity). Each flow carries its amount in the deal's currency (AmountSC, the summary's TotalSum) and in the
        ''' fund's (AmountFC, at the fund currency's rate to the deal's on the day), its direction (Category Inflow or Outflow)
        ''' and the deal's ID, code and institution; a deal's flows keep no cash flow record of their own (qCshID).
        ''' </summary>
        Private Function ProjectedFlows(ByVal fundCode As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal foreignIndex As Integer?) As DataTable
            Dim globalCurrency As String = Setting("GlobalCurrency")
            Dim flows As New DataTable("sp_GenCashProjection")
            For Each column As DataColumn In New DsProCshFo.sp_GenCashProjectionDataTable().Columns
                flows.Columns.Add(column.ColumnName, column.DataType)
            Next
            flows.Columns.Add("Category", GetType(String))
            flows.Columns.Add("TotalSum", GetType(Decimal))
            For Each deal As DataRow In Table("BoCshEventTrn").Select()
                Dim fund As String = Text(deal("qFundCode")), currency As String = Text(deal("SettCurrency"))
                If (AllOr(fundCode) IsNot Nothing AndAlso Not Same(fund, fundCode) AndAlso Not Same(Desc("FundName", "aaAAAFundSdf", "qFundCode", fund), fundCode)) OrElse Reversed(deal) OrElse Matches(deal, {"qTrnCode", "HS"}) OrElse
                   (foreignIndex.HasValue AndAlso Same(currency, globalCurrency) <> (foreignIndex.Value = 0)) Then Continue For
                Dim amount As Decimal = CDec(Num(deal("UnitFaceValue")))
                For Each leg As Tuple(Of String, String, Decimal) In {Tuple.Create("TradeDate", "Settlement", -amount), Tuple.Create("MaturityDate", "Maturity", amount + DealInterest(deal))}
                    If Not InRange(deal, leg.Item1, fromDate, toDate) Then Continue For
                    Dim day As Date = CDate(ToType(deal(leg.Item1), GetType(Date))).Date
                    Dim rate As Decimal = New UtilityService().GetExchangeRate(day, Desc("FundCurrency", "aaAAAFundSdf", "qFundCode", fund), currency, 1, "F", 3)
                    Dim flow As DataRow = flows.NewRow()
                    flow("qFundCode") = fund
                    flow("FundName") = Desc("FundName", "aaAAAFundSdf", "qFundCode", fund)
                    flow("SetDate") = day
                    flow("StockCurrency") = currency
                    flow("AmountSC") = leg.Item3
                    flow("TotalSum") = leg.Item3
                    If rate <> 0 Then flow("AmountFC") = Math.Round(leg.Item3 / rate, 2)
                    flow("Type") = leg.Item2
                    flow("Category") = If(leg.Item3 < 0, "Outflow", "Inflow")
                    flow("qTranID") = deal("qEventTrxID")
                    flow("qTrnCode") = deal("qTrnCode")
                    flow("qCPCode") = deal("qCPCode")
                    flows.Rows.Add(flow)
                Next
            Next
            flows.AcceptChanges()
            Return flows
        End Function

        ''' <summary>
        ''' The interest a cash deal (as Cash Deal Entry keeps it) earns to its maturity: the interest stored with it where
        ''' Cash Deal Entry stored one (it does once the deal has matured), else worked out as Cash Deal Entry shows it: its
        ''' amount x rate x days from trade to maturity / the day basis of its security (aaCshSecurityPdf; 365 where none is
        ''' stored), to the cent.
        ''' </summary>
        Friend Shared Function DealInterest(ByVal deal As DataRow) As Decimal
            If Num(deal("Interest")) <> 0 Then Return CDec(Num(deal("Interest")))
            Dim basis As Double = Num(Desc("Basis", "aaCshSecurityPdf", "qCshLink", deal("qStockCode")))
            Dim days As Long = DateDiff(DateInterval.Day, CDate(ToType(deal("TradeDate"), GetType(Date))), CDate(ToType(deal("MaturityDate"), GetType(Date))))
            Return CDec(Math.Round(Num(deal("UnitFaceValue")) * Num(deal("TranYTM")) * days / If(basis = 0, 365, basis), 2, MidpointRounding.AwayFromZero))
        End Function

        Public Function GetCashTrnListingByFundAndDate(ByVal szFundCode As String, ByVal Trad As Date) As DataTable Implements IRadarCashService.GetCashTrnListingByFundAndDate
            ' The cash deals entered (the cash events Cash Deal Entry's saves keep) of the fund ("%%"
            ' for every fund) traded on the date asked, with the columns the listing and its edit read,
            ' typed (no custodian fee is kept with a deal: 0). A banker's acceptance's sale (HS, which
            ' Sell BA books) is no deal of its own: it is left out, as is a deal reversed.
            Dim result As New DataTable("BoCshEventTrn")
            For Each name As String In {"qEventTrxID", "qTrnCode", "qFundCode", "qStockCode", "qCPCode", "SettCurrency", "qBankAccNo", "CustodianCode", "Remarks", "ParcelID"}
                result.Columns.Add(name, GetType(String))
            Next
            result.Columns.Add("TradeDate", GetType(Date))
            result.Columns.Add("MaturityDate", GetType(Date))
            result.Columns.Add("UnitFaceValue", GetType(Double))
            result.Columns.Add("TranYTM", GetType(Double))
            result.Columns.Add("CshTrnAccruedValuation", GetType(Integer))
            result.Columns.Add("CustodianFeeFC", GetType(Double)).DefaultValue = 0.0
            Return RowsWhere(result, Function(r) Matches(r, {"qFundCode", AllOr(szFundCode)}) AndAlso InRange(r, "TradeDate", Trad, Trad) AndAlso Not Matches(r, {"qTrnCode", "HS"}) AndAlso Not Reversed(r))
        End Function

        Public Function GetCashTrnListingByFundGrpTradeDate(ByVal StrFundGrp As String, ByVal Trade As Date) As DsProGenBo.BoAAAPositionTrnDataTable Implements IRadarCashService.GetCashTrnListingByFundGrpTradeDate
            ' The placements (the cash events Cash Deal Entry's saves keep) of the fund group's funds (ALLFUNDS every fund)
            ' traded on the date, but those reversed (ReversalFlag 1, as CashService.BatchPlacementReversal marks them) and a
            ' banker's acceptance's sale (HS, no placement of its own).
            Dim funds As HashSet(Of String) = If(Same(StrFundGrp, "ALLFUNDS"), Nothing, GroupFunds(StrFundGrp))
            Dim result As New DsProGenBo.BoAAAPositionTrnDataTable With {.TableName = "BoCshEventTrn"}
            RowsWhere(result, Function(r) (funds Is Nothing OrElse funds.Contains(If(Text(r("qFundCode")), "").Trim())) AndAlso InRange(r, "TradeDate", Trade, Trade) AndAlso Not Reversed(r) AndAlso Not Matches(r, {"qTrnCode", "HS"}))
            result.TableName = "BoAAAPositionTrn"
            Return result
        End Function

        Public Function GetCshFlowByIDDateFundNType(ByVal arg0 As String, ByVal TBDate As Date, ByVal KeyValue As String, ByVal arg3 As String) As DsProCshBo.aaAAACashFlowTrnDataTable Implements IRadarCashService.GetCshFlowByIDDateFundNType
            Return Filtered(New DsProCshBo.aaAAACashFlowTrnDataTable, "qFundCode", AllOr(KeyValue))
        End Function

        Public Function GetCshProposeDealMatureToday(ByVal BizDate As Date, ByVal LazBizDate As Date, ByVal Currency As String) As DsProGenBo.BoAAAPositionMstHstDataTable Implements IRadarCashService.GetCshProposeDealMatureToday
            ' The placements maturing today (after the last business date, up to the business date) that a deal is
            ' proposed for in the currency: each proposed deal (FoCshProposeTrn) names the placement it rolls over
            ' (qMasterID) and takes its maturity as its value date.
            Dim result As New DsProGenBo.BoAAAPositionMstHstDataTable
            For Each deal As DataRow In PlainRows("FoCshProposeTrn", "SettCurrency", If(Currency, "")).Rows
                Dim master As String = If(Text(deal("qMasterID")), "").Trim()
                If master = "" OrElse master = "N/A" OrElse Not InRange(deal, "ValueDate", LazBizDate.AddDays(1), BizDate) Then Continue For
                result.Rows.Add(Nothing, deal("qFundCode"), master)
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetDataByFundAndValuedDate(ByVal fundcode As String, ByVal g_CurrentCompanyID As String, ByVal valDate As Date) As DsProCshFo.FoCshProposeTrnDataTable Implements IRadarCashService.GetDataByFundAndValuedDate
            Return Filtered(New DsProCshFo.FoCshProposeTrnDataTable, "qFundCode", fundcode, "qCompanyID", g_CurrentCompanyID, "ValueDate", valDate.Date)
        End Function

        Public Function getDataForRptCshHolding(ByVal HistoryDate1 As Date, ByVal MaturityDate1 As Date, ByVal FundCode As String, ByVal arg3 As String) As DsProCshFo.sp_RptCshHoldingDataTable Implements IRadarCashService.getDataForRptCshHolding
            Return Filtered(New DsProCshFo.sp_RptCshHoldingDataTable, "qFundCode", FundCode)
        End Function

        Public Function getDataForRptCshPlacementSlip(ByVal Trustee As String, ByVal FI As String, ByVal PrintPageFlagPlacement As String, ByVal arg3 As String) As dsProCshFo.rptCshPlacementSlipToTrusteeDataTable Implements IRadarCashService.getDataForRptCshPlacementSlip
            ' The placements with the trustee and the financial institution chosen ("%%" any).
            Return FilteredFrom("FoCshPositionTrn", New dsProCshFo.rptCshPlacementSlipToTrusteeDataTable, "TrusteeCode", AllOr(Trustee), "qCPCode", AllOr(FI))
        End Function

        Public Function GetFoCshBufferSettingByFundCode(ByVal qFundCode As String) As DsProCshFo.FoCshBufferSettingSdfDataTable Implements IRadarCashService.GetFoCshBufferSettingByFundCode
            Return Filtered(New DsProCshFo.FoCshBufferSettingSdfDataTable, "qFundCode", qFundCode)
        End Function

        Public Function GetFoCshPositionTrnTranApproval(ByVal CAClass As String, ByVal DtBizDate As Date) As DsProCshFo.FoCshPositionTrnDataTable Implements IRadarCashService.GetFoCshPositionTrnTranApproval
            ' The cash deals traded on the business date, for the approvers to see.
            Return FilteredBetween(New DsProCshFo.FoCshPositionTrnDataTable, "TradeDate", DtBizDate, DtBizDate)
        End Function

        Public Function GetFoCshProposeTrnByCshTrnID(ByVal qCshTrnID As String) As DsProCshFo.FoCshProposeTrnDataTable Implements IRadarCashService.GetFoCshProposeTrnByCshTrnID
            Return Filtered(New DsProCshFo.FoCshProposeTrnDataTable, "qCshTrnID", qCshTrnID)
        End Function

        Public Function GetFoCshTranByBreachID(ByVal BreachID As String) As DsProCshFo.FoCshPositionTrnDataTable Implements IRadarCashService.GetFoCshTranByBreachID
            ' The cash deals that raised the breach (their qOrderBreachID).
            Return Filtered(New DsProCshFo.FoCshPositionTrnDataTable, "qOrderBreachID", BreachID)
        End Function

        Public Function GetGlobalLimit(ByVal GetBoBizDate As Date) As DsProCshBo.sp_GenGlobalLimitDataTable Implements IRadarCashService.GetGlobalLimit
            ' Each issuer group's cash placements held on the date (traded on or before it, maturing
            ' after it): their face value in the fund's currency (divided by the placement's exchange rate, the
            ' fund currency's rate to the deposit's, as the placement screens store it), summed. The group is the
            ' placement's own, else that of its institution's issuer; a placement with none is left out.
            Dim result As New DsProCshBo.sp_GenGlobalLimitDataTable
            Dim held As New Dictionary(Of String, Decimal)(StringComparer.OrdinalIgnoreCase)
            Dim valueOf = Function(row As DataRow, column As String, type As Type) If(row.Table.Columns.Contains(column), ToType(row(column), type), DBNull.Value)
            For Each placement As DataRow In Table("FoCshPositionTrn").Select()
                Dim traded As Object = valueOf(placement, "TradeDate", GetType(Date))
                Dim matures As Object = valueOf(placement, "MaturityDate", GetType(Date))
                Dim faceValue As Object = valueOf(placement, "FaceValue", GetType(Decimal))
                If IsDBNull(traded) OrElse IsDBNull(matures) OrElse IsDBNull(faceValue) Then Continue For
                If CDate(traded).Date > GetBoBizDate.Date OrElse CDate(matures).Date <= GetBoBizDate.Date Then Continue For
                Dim group As String = Text(valueOf(placement, "qIssuerGrpCode", GetType(String)))
                If String.IsNullOrEmpty(group) Then
                    Dim issuer As String = Find("qIssuerCode", "aaCshCounterPartyPdf", "qCPCode", If(Text(valueOf(placement, "qCPCode", GetType(String))), ""))
                    If Not String.IsNullOrEmpty(issuer) Then group = Find("qIssuerGrpCode", "aaAAAIssuerSdf", "qIssuerCode", issuer)
                End If
                If String.IsNullOrEmpty(group) Then Continue For
                Dim rate As Object = valueOf(placement, "ExchgRateSF", GetType(Decimal))
                Dim amount As Decimal = CDec(faceValue) / If(IsDBNull(rate) OrElse CDec(rate) = 0D, 1D, CDec(rate))
                held(group) = If(held.ContainsKey(group), held(group), 0D) + amount
            Next
            For Each group As KeyValuePair(Of String, Decimal) In held
                result.Rows.Add(group.Key, group.Value)
            Next
            Return result
        End Function

        Public Function GetMaxPrintPage() As Integer Implements IRadarCashService.GetMaxPrintPage
            ' The highest print page flag a fund is given (0 where none is).
            Dim funds As DataTable = PlainRows("aaAAAFundSdf")
            If Not funds.Columns.Contains("PrintPageFlag") Then Return 0
            Return CInt(funds.Rows.Cast(Of DataRow).Select(Function(f) Num(f("PrintPageFlag"))).DefaultIfEmpty(0).Max())
        End Function

        Public Function GetRptCashFlowDetails(ByVal PlaceFlag As String, ByVal FundCode As String, ByVal ProcessingDate As Date, ByVal PrintPageFlag As Integer) As DsProCshFo.sp_RptRCCashFlowDetailsDataTable Implements IRadarCashService.GetRptCashFlowDetails
            Return Rows(New DsProCshFo.sp_RptRCCashFlowDetailsDataTable, "qFundCode", If(FundCode = "" OrElse FundCode = "%%", Nothing, FundCode))
        End Function

        Public Function GetRCashSODCashAvailable(ByVal FundCode As String, ByVal arg1 As Integer, ByVal BizDate As Date, ByVal GlobalCurrency As String) As DsProCshFo.sp_GenRCSODCashAvailableDataTable Implements IRadarCashService.GetRCashSODCashAvailable
            ' The start-of-day cash available of the fund(s) ("%%" every fund) in the currency asked. A plain
            ' stand-in as to the date and the flag (1 or 0, as the screens ask): the stored rows are the
            ' business day's own, which the server works out from its bank and settlement records.
            Return Filtered(New DsProCshFo.sp_GenRCSODCashAvailableDataTable, "qFundCode", AllOr(FundCode), "qCurrencyCode", AllOr(GlobalCurrency))
        End Function

        Public Function GetRCBankDetails(ByVal GetBoBizDate As Date, ByVal GetBoBizDate2 As Date, ByVal arg2 As String, ByVal arg3 As String, ByVal arg4 As String, ByVal arg5 As Integer, ByVal Currency As String) As DsProCshFo.sp_GenRCBankDetailDataTable Implements IRadarCashService.GetRCBankDetails
            Return Filtered(New DsProCshFo.sp_GenRCBankDetailDataTable, "qCurrencyCode", Currency)
        End Function

        Public Function GetRepoMaturityByPaymentEntity(ByVal DatePlaced As Date, ByVal PaymentEntity As String) As DsProCshFo.sp_GetRepoMaturityByPaymentEntityDataTable Implements IRadarCashService.GetRepoMaturityByPaymentEntity
            Return Filtered(New DsProCshFo.sp_GetRepoMaturityByPaymentEntityDataTable, "DatePlaced", DatePlaced, "PaymentEntity", PaymentEntity)
        End Function

        Public Function ImportCFNorrotor(ByRef msg As String) As Boolean Implements IRadarCashService.ImportCFNorrotor
            msg = ""
            Return True
        End Function

        Public Sub Update_FoCshBankDetail(ByVal DtResult As DsProCshFo._FoCshBankDetailDataTable) Implements IRadarCashService.Update_FoCshBankDetail
            Save(DtResult)
        End Sub

        ''' <summary>Keeps the fund's buffer: its percentage and absolute amount (a fund with none gets a new row).</summary>
        Public Sub UpdateBufferSetting(ByVal ExtCode As String, ByVal StockCode As String, ByVal Source As String) Implements IRadarCashService.UpdateBufferSetting
            Upsert("FoCshBufferSettingSdf", 1, "qFundCode", ExtCode, "BufferPercentage", StockCode, "BufferAbsolute", Source, "KeyInDate", Now)
        End Sub

        Public Sub UpdateFoCshPositionTrn(ByVal CashData As DsProCshFo.FoCshPositionTrnDataTable) Implements IRadarCashService.UpdateFoCshPositionTrn
            Save(CashData)
        End Sub

        Public Sub UpdateFoCshProposeTrn(ByVal FoCshProposeTrn As DsProCshFo.FoCshProposeTrnDataTable) Implements IRadarCashService.UpdateFoCshProposeTrn
            Save(FoCshProposeTrn)
        End Sub

        Public Sub UpdatePostionTrnCashRollOverFlagByEventID(ByVal qEventTrxID As String, ByVal CshRollOverFlag As String, ByVal U_ID As String) Implements IRadarCashService.UpdatePostionTrnCashRollOverFlagByEventID
            ' The placement maturing is marked rolled over (its roll-over flag) by the user.
            If Table("BoAAAPositionTrn").Select().Any(Function(r) Same(r("qEventTrxID"), qEventTrxID)) Then Upsert("BoAAAPositionTrn", 1, "qEventTrxID", qEventTrxID, "CshRollOverFlag", CshRollOverFlag, "KeyInBy", U_ID)
        End Sub


        Public Function UpdatePostionTrnTranIncomeByEventID(ByVal qEventTrxID As String, ByVal Adjustment As Decimal, ByVal Adjustment2 As Decimal, ByVal U_ID As String) As Boolean Implements IRadarCashService.UpdatePostionTrnTranIncomeByEventID
            ' The maturity's income becomes the adjustment and its net proceeds the adjusted settle amount.
            Return Upsert("BoAAAPositionTrn", 1, "qEventTrxID", qEventTrxID, "TranIncome", Adjustment, "SCNetProceed", Adjustment2, "KeyInBy", U_ID)
        End Function

        Public Function UploadCashPlacement(ByVal PlacementDT As DsProCshFo.FoCshPositionTrnDataTable) As Boolean Implements IRadarCashService.UploadCashPlacement
            Save(PlacementDT)
            Return True
        End Function

        Public Function UploadCashPoolFund(ByVal lcAmount As Double, ByVal lcUnit As Double, ByVal lcFundCode As String, ByVal Price As Double, ByVal PricingCurrency As String, ByVal DTFund As DsProCshFo.sp_GenCashPoolFundComponentDataTable) As Boolean Implements IRadarCashService.UploadCashPoolFund
            Save(DTFund)
            Return True
        End Function

        Public Function GetFoCshBufferSetting() As DsProCshFo.FoCshBufferSettingSdfDataTable Implements IRadarCashService.GetFoCshBufferSetting
            Return Filtered(New DsProCshFo.FoCshBufferSettingSdfDataTable)
        End Function

        Public Function GetCashPoolFund() As DsProCshFo.CashPoolFundDataTable Implements IRadarCashService.GetCashPoolFund
            Return Filtered(New DsProCshFo.CashPoolFundDataTable)
        End Function

    End Class

End Namespace
