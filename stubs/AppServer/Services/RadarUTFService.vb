' Stand-in for the application server's RadarUTFService: answers from the in-memory store.
Imports FendarenServiceRef.RS_RadarUTF

Namespace Services

    Partial Public Class RadarUTFService
        Implements IRadarUTFService

        Public Function AddFeeAccrualToGrid(ByVal FundCode As String, ByVal FeeType As String, ByVal FeeCalcMethod As String, ByVal BaseValue As String, ByVal AssetClass As String, ByVal SettleCode As String, ByVal mmFormula As String, ByVal Fields As String, ByVal Cycle As String, ByVal Frequency As String, ByVal LeapYrMethod As String, ByVal Currency As String, ByVal Index As String) As DataTable Implements IRadarUTFService.AddFeeAccrualToGrid
            ' The fund's fee list (every fund's for "%%") with the entry put in, replacing a row of
            ' the same fund, fee type, currency and base value; the list is stored only on save.
            Dim result As New FendarenServiceRef.RS_SDFAccounting.dsSDFAccounting.BoAAAFeeAccrualSdfDataTable
            Dim funds As String() = If(FundCode = "%%", Table("aaAAAFundSdf").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qFundCode"))).ToArray(), {FundCode})
            For Each fund As String In funds
                Dim sCurrency As String = If(Currency = "%%", Find("FundCurrency", "aaAAAFundSdf", "qFundCode", fund), Currency)
                Dim list = Filtered(New FendarenServiceRef.RS_SDFAccounting.dsSDFAccounting.BoAAAFeeAccrualSdfDataTable, "qFundCode", fund)
                For Each row As DataRow In list.Select("qFeeType = '" & FeeType & "' AND qCurrencyCode = '" & sCurrency & "' AND BaseValue = '" & BaseValue & "'")
                    list.Rows.Remove(row)
                Next
                Dim added As DataRow = list.NewRow()
                Dim values As Object() = {"qFundCode", fund, "qFeeType", FeeType, "FeeCalcMethod", FeeCalcMethod, "BaseValue", BaseValue, "AssetClass", Replace(AssetClass, ",", "|"), "qSettleCode", SettleCode, "Formula", mmFormula,
                                          "FormulaField", If(mmFormula = "", "", Fields), "CloseCycle", Cycle, "Frequency", Frequency, "LeapYearMethod", LeapYrMethod, "qCurrencyCode", sCurrency, "qIndexBenchmark", Index, "KeyInDate", Now}
                For i As Integer = 0 To values.Length - 2 Step 2
                    added(CStr(values(i))) = If(values(i + 1), "")
                Next
                list.Rows.Add(added)
                result.Merge(list)
            Next
            result.AcceptChanges()
            ' Sent as a plain table, as the contract names.
            Dim plain As New DataTable(result.TableName)
            plain.Merge(result)
            Return plain
        End Function

        Public Function CancelFOUTFTrn(ByVal TrnIDList As String) As Boolean Implements IRadarUTFService.CancelFOUTFTrn
            ' Each transaction named ("ID1|ID2") is cancelled (status C), so the listings of pending,
            ' approved and matched orders leave it out.
            For Each trnID As String In EventIDs(TrnIDList)
                UpdateFoUTFPositionTrnStatusByTrnID("C", trnID)
            Next
            Return True
        End Function

        ''' <summary>Each event named ("ID1|ID2") is cancelled: taken out of the events, unless its
        ''' distributions are booked (Generate), which Reset takes back first. ErrMsg tells what became of
        ''' each, one line an event (";").</summary>
        Public Sub CancelIncomeDistEvent(ByVal selectedEvents As String, ByRef ErrMsg As String) Implements IRadarUTFService.CancelIncomeDistEvent
            Dim lines As New List(Of String)
            For Each eventID As String In EventIDs(selectedEvents)
                If Table("BoAAAPositionTrn").Select().Any(Function(r) r.Table.Columns.Contains("qEventID") AndAlso Same(r("qEventID"), eventID)) Then
                    lines.Add(eventID & ": generated, reset it before cancelling")
                Else
                    lines.Add(eventID & ": " & If(Delete("aaUTFIncomeDistEvent", "qEventID", eventID) > 0, "cancelled", "not found"))
                End If
            Next
            ErrMsg = String.Join(";", lines)
        End Sub

        Public Function CancelInterSwitch(ByVal Data As DataTable, ByVal rgMode As Integer, ByRef Msg As String) As Boolean Implements IRadarUTFService.CancelInterSwitch
            Save(Data)
            Msg = ""
            Return True
        End Function

        Public Sub DeleteIncomeDistMethodByStock(ByVal StockCode As String) Implements IRadarUTFService.DeleteIncomeDistMethodByStock
            ' Every fund's distribution method for the stock.
            Delete("aaUTFIncomeDistMethodSdf", "qStockCode", StockCode)
        End Sub

        ''' <summary>
        ''' Mails the fund group's order slip to the fund house as the placement slip is mailed
        ''' (Files.MailSlip): its grouped orders (GroupedOrders, as the form lists them). Answers DONE,
        ''' else the reason it was not sent.
        ''' </summary>
        Public Function EmailOrderSlip(ByVal FundGrpCode As String, ByVal Subject As String, ByVal SendTo As String, ByVal CC As String, ByVal Line1 As String, ByVal Line2 As String, ByVal Line3 As String, ByVal Line4 As String, ByVal Line5 As String, ByVal FileFormat As String) As String Implements IRadarUTFService.EmailOrderSlip
            Try
                Dim slip As New DataTable("OrderSlip")
                For Each name As String In {"Order", "Fund", "Fund House", "UTF", "Transaction", "Units", "Amount"}
                    slip.Columns.Add(name, GetType(String))
                Next
                Dim shown = Function(value As Object) If(IsDBNull(value), "", CDec(Num(value)).ToString("#,##0.####", Globalization.CultureInfo.InvariantCulture))
                For Each order As DataRow In GroupedOrders(Table("FoUTFPositionTrn").Clone(), FundGrpCode).Rows
                    slip.Rows.Add(order("qUTFOrderID"), order("qFundCode"), order("qCPCode"), order("qStockCode"), order("qTrnCode"), shown(order("TranUnit")), shown(order("NetInvAmt")))
                Next
                If slip.Rows.Count = 0 Then Return "No grouped order of fund group " & FundGrpCode & " to send."
                Files.MailSlip(slip, "Order Slip", "OrderSlip_" & FundGrpCode, Subject, SendTo, CC, {Line1, Line2, Line3, Line4, Line5}, FileFormat)
                Return "DONE"
            Catch ex As Exception
                Return ex.Message
            End Try
        End Function

        ''' <summary>The orders of the fund group's funds (aaAAAFundGrpAssignSdf) that UTF Order Grouping
        ''' grouped into an order and that are not matched yet (approved: A, AA).</summary>
        Private Shared Function GroupedOrders(Of T As DataTable)(ByVal result As T, ByVal FundGrpCode As String) As T
            Dim funds As New HashSet(Of String)(PlainRows("aaAAAFundGrpAssignSdf", "qFundGrpCode", If(FundGrpCode, "")).Rows.Cast(Of DataRow).Select(Function(g) If(Text(g("qFundCode")), "").Trim()), StringComparer.OrdinalIgnoreCase)
            Dim name As String = result.TableName
            result.TableName = "FoUTFPositionTrn"
            RowsWhere(result, Function(row) funds.Contains(If(Text(row("qFundCode")), "").Trim()) AndAlso If(Text(row("qUTFOrderID")), "").Trim() <> "" AndAlso {"A", "AA"}.Contains(If(Text(row("Uploaded")), "").Trim()))
            result.TableName = name
            Return result
        End Function

        Public Function GenerateRSPDeductionFile(ByVal U_ID As String) As String Implements IRadarUTFService.GenerateRSPDeductionFile
            ' Plain stand-in: the deduction file is for the bank's outside direct debit system; no file type is set up
            ' for it here, so the text is empty (the screen says there is none to process).
            Return ""
        End Function

        Public Function GetaaUTFAttributeCodeSdfByAttributeCode(ByVal AttriCode As String) As DsProUTFFo.aaUTFAttributeCodeSdfDataTable Implements IRadarUTFService.GetaaUTFAttributeCodeSdfByAttributeCode
            Return Filtered(New DsProUTFFo.aaUTFAttributeCodeSdfDataTable, "AttributeCode", AttriCode)
        End Function

        Public Function GetaaUTFAttributeSdfByAttributeCodeNAttribute(ByVal AttributeCode As String, ByVal Attribute As String) As DsProUTFFo.aaUTFAttributeSdfDataTable Implements IRadarUTFService.GetaaUTFAttributeSdfByAttributeCodeNAttribute
            Return Filtered(New DsProUTFFo.aaUTFAttributeSdfDataTable, "AttributeCode", AttributeCode, "Attribute", Attribute)
        End Function

        Public Function GetAllProcessSequecebyRootScript(ByVal ProcessTypeID As String) As DsProUTFFo.BoUTFProcessSequenceSdfDataTable Implements IRadarUTFService.GetAllProcessSequecebyRootScript
            Return Filtered(New DsProUTFFo.BoUTFProcessSequenceSdfDataTable, "RootScript", ProcessTypeID)
        End Function

        Public Function GetAtiveCampaignCode(ByVal TradeDate As Date, ByVal FundAgentCode As String) As String Implements IRadarUTFService.GetAtiveCampaignCode
            ' The campaign of the agent's commission category (_AgentSdf) running on the trade date
            ' (StartDate to EndDate); "" when none runs.
            Dim category As String = Desc("qAgentComCategory", "_AgentSdf", "qAgentCode", FundAgentCode)
            Dim running As DataRow = StoreRows("_AgentCampaignSdf", "qAgentComCategory", category).Select().FirstOrDefault(Function(r) InRange(r, "StartDate", Date.MinValue, TradeDate) AndAlso InRange(r, "EndDate", TradeDate, Date.MaxValue.AddDays(-1)))
            Return If(running Is Nothing, "", Text(running("qCampaignCode")))
        End Function

        Public Function GetCompanyIDByStockCode(ByVal Stockcode As String) As String Implements IRadarUTFService.GetCompanyIDByStockCode
            Return Desc("qCompanyID", "aaUTFSecurityPdf", "qStockCode", Stockcode)
        End Function

        Public Function GetCrCnSummaryByValueDate(ByVal StartDate As Date, ByVal EndDate As Date, ByVal UTFUniverse As String, ByVal StockCode As String, ByVal UTFProcessGrp As String) As DsProUTFFo.pGetCrCnSumbyValueDateDataTable Implements IRadarUTFService.GetCrCnSummaryByValueDate
            Return FilteredBetween(New DsProUTFFo.pGetCrCnSumbyValueDateDataTable, "ValueDate", StartDate, EndDate, "qStockCode", StockCode, "qUTFProcessGrpID", UTFProcessGrp)
        End Function

        Public Function GetCurentUTFHolding(ByVal gccFundCode As String, ByVal StockCode As String) As Decimal Implements IRadarUTFService.GetCurentUTFHolding
            ' The fund's units of the UTF: its positions' units on the latest date each is held.
            Return CDec(LatestHoldings("qFundCode", gccFundCode, "qStockCode", StockCode).Sum(Function(r) Num(r("UnitFaceValue"))))
        End Function

        Public Function GetCurrentUnitsValueforRedemption(ByVal TradeDate As Date, ByVal FundCode As String, ByVal FundFrom As String, ByVal OrderID As String, ByVal AgentFrom As String, ByVal FundCompanyID As String) As DsProUTFFo.sp_UTFGetCurrentUnitnValueForRedeemptionDataTable Implements IRadarUTFService.GetCurrentUnitsValueforRedemption
            Return Filtered(New DsProUTFFo.sp_UTFGetCurrentUnitnValueForRedeemptionDataTable, "qFundCode", FundCode)
        End Function

        Public Function GetCurUTFCorpList(ByVal TBasis As Boolean, ByVal TBasis2 As Date, ByVal Stock As String) As DsProUTFFo.pBoAAAPositionMstHstSelectUTFCurCorpDataTable Implements IRadarUTFService.GetCurUTFCorpList
            ' The holdings of the UTF on the date sent (today's where it sends 1/1/3000), which
            ' GetDataAfterCorpEvt takes the event to.
            Dim result As New DsProUTFFo.pBoAAAPositionMstHstSelectUTFCurCorpDataTable
            For Each held As DataRow In HoldingsAt(Stock, TBasis2)
                result.Rows.Add(CostFC(held), Num(held("CostSC")), Num(held("UnitFaceValue")), held("qFundCode"), Stock)
            Next
            result.AcceptChanges()
            Return result
        End Function

        ''' <summary>A holding's cost in the fund's currency: its CostFC, else its CostSC (the history of
        ''' the sample UTF holdings keeps CostSC only).</summary>
        Private Shared Function CostFC(ByVal held As DataRow) As Decimal
            Return CDec(Num(held(If(held.Table.Columns.Contains("CostFC") AndAlso Not IsDBNull(held("CostFC")), "CostFC", "CostSC"))))
        End Function

        Public Function GetDailyIncomeDistribution(ByVal DailyStockCode As String, ByVal yyyy As String, ByVal yyyy2 As String) As DsProUTFFo.sp_tmpUTFDailyIncomeDistTrnGetDataDataTable Implements IRadarUTFService.GetDailyIncomeDistribution
            ' The daily distributions of the UTF with an ex-date from the first date to the second (dd-MMM-yyyy).
            Return FilteredBetween(New DsProUTFFo.sp_tmpUTFDailyIncomeDistTrnGetDataDataTable, "ExDate", CDate(yyyy), CDate(yyyy2), "qStockCode", DailyStockCode)
        End Function

        ''' <summary>
        ''' Each holding of the UTF on the event's holding date (Calendar.HoldingDate: T-1 for basis 0, else
        ''' the ex-date, as GenerateCorpEvt takes them) after the event: the units it gives (TranUFV), the
        ''' holding times the ratio (to 12 decimal places, so that 1/3 of 12,000 is 4,000) rounded to the
        ''' unit chosen (1, 0.1, 0.01 or 100; 0 to the nearest, 1 down, 2 up), at no cost, added to the
        ''' units and cost held before (PrevUFV, PrevCostSC and PrevCostFC), as GetCurUTFCorpList lists them.
        ''' </summary>
        Public Function GetDataAfterCorpEvt(ByVal TBasis As Integer, ByVal UnitMultiply As Decimal, ByVal CorpEvtDate As Date, ByVal CorpEvtCode As String, ByVal RoundingOpt As Integer, ByVal RoundingDecPoint As String) As DataTable Implements IRadarUTFService.GetDataAfterCorpEvt
            Dim result As New DataTable("DataAfterCorpEvt")
            For Each name As String In {"qMasterID", "qFundCode", "qStockCode"}
                result.Columns.Add(name, GetType(String))
            Next
            For Each name As String In {"TranUFV", "TranCostSC", "Holding", "CostSC", "CostFC", "PrevUFV", "PrevCostSC", "PrevCostFC"}
                result.Columns.Add(name, GetType(Decimal))
            Next
            Dim unit As Decimal = CDec(Num(RoundingDecPoint))
            If unit <= 0 Then unit = 1
            For Each held As DataRow In HoldingsAt(CorpEvtCode, Calendar.HoldingDate(CorpEvtDate, TBasis))
                Dim units As Decimal = CDec(Num(held("UnitFaceValue")))
                Dim costSC As Decimal = CDec(Num(held("CostSC")))
                Dim added As Decimal = Calendar.Round(Math.Round(units * UnitMultiply, 12) / unit, 0, Choose(RoundingOpt + 1, 0, 2, 1)) * unit
                result.Rows.Add(held("qMasterID"), held("qFundCode"), CorpEvtCode, added, 0D, units + added, costSC, CostFC(held), units, costSC, CostFC(held))
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetDataByRSPNo(ByVal RSPNo As String) As DsProUTFFo.aaUTFRSPSdfDataTable Implements IRadarUTFService.GetDataByRSPNo
            Return Filtered(New DsProUTFFo.aaUTFRSPSdfDataTable, "RSPNo", RSPNo)
        End Function

        Public Function GetDataByValueDateNStockCode(ByVal TranMode As String, ByVal ValueDate As Date, ByVal StockCode As String, ByVal Cycle As Integer, ByVal UTFProcessGrp As String, ByVal FundCode As String, ByVal FundCoID As String) As DsProUTFFo.sp_UTFGetOrderDetailsDataTable Implements IRadarUTFService.GetDataByValueDateNStockCode
            Return FilteredFrom("FoUTFPositionTrn", New DsProUTFFo.sp_UTFGetOrderDetailsDataTable, "ValueDate", ValueDate, "qStockCode", StockCode, "qCycle", Cycle, "qFundCode", FundCode)
        End Function

        Public Function GetDefBankAccNo(ByVal Fund As String) As String Implements IRadarUTFService.GetDefBankAccNo
            ' The fund's bank account (aaAAABankAccountSdf.qFundCode, the accounts the UTF bank account
            ' look-up offers); "" when it has none.
            Return Desc("qBankAccNo", "aaAAABankAccountSdf", "qFundCode", Fund)
        End Function

        Public Function EditOrReverseUTFTran(ByVal dt As DataTable, ByVal AccDate As Date, ByVal ActionType As Integer, ByVal ReturnUpFrontCharge As Boolean, ByRef msgCode As String, ByRef msgDesc As String) As Boolean Implements IRadarUTFService.EditOrReverseUTFTran
            Save(dt)
            msgCode = ""
            msgDesc = ""
            Return True
        End Function

        Public Function GetEditnReversalView(ByVal EStartDate As Date, ByVal EEndDate As Date, ByVal Fund As String, ByVal Stock As String, ByVal Agent As String, ByVal OrderCode As String, ByVal ceActionType As Integer) As DataTable Implements IRadarUTFService.GetEditnReversalView
            ' The UTF orders traded between the two dates, fund, stock, agent and order code as patterns (%% for all).
            Return FilteredBetween(Table("FoUTFPositionTrn").Clone(), "TradeDate", EStartDate, EEndDate, "qFundCode", Fund, "qStockCode", Stock, "qAgentCode", Agent, "qTrnCode", OrderCode)
        End Function

        Public Function GetFoUTFLoadDataOrder(ByVal FundGrpCode As String) As DsProUTFFo.FoUTFLoaddataorderDataTable Implements IRadarUTFService.GetFoUTFLoadDataOrder
            ' The fund group's grouped orders, which Email to Fund House sends (EmailOrderSlip).
            Return GroupedOrders(New DsProUTFFo.FoUTFLoaddataorderDataTable, FundGrpCode)
        End Function

        Public Function GetFoUTFPositionTrnForTranApproval(ByVal DtBizDate As Date) As DsProUTFFo.pGetFoUTFTranApprovalByTradeDateDataTable Implements IRadarUTFService.GetFoUTFPositionTrnForTranApproval
            ' The UTF orders traded that day.
            Dim result As New DsProUTFFo.pGetFoUTFTranApprovalByTradeDateDataTable
            result.TableName = "FoUTFPositionTrn"
            FilteredBetween(result, "TradeDate", DtBizDate, DtBizDate)
            result.TableName = "pGetFoUTFTranApprovalByTradeDate"
            Return result
        End Function

        Public Function GetFOUTFSwitchTrnByUser() As DsProUTFFo.pFoUTFSwitchTrnDataTable Implements IRadarUTFService.GetFOUTFSwitchTrnByUser
            ' The switch legs: switch out and switch in transactions joined by their group ID, each with
            ' the text of its status (Uploaded).
            Dim result As New DsProUTFFo.pFoUTFSwitchTrnDataTable
            result.TableName = "FoUTFPositionTrn"
            RowsWhere(result, Function(r) r.Table.Columns.Contains("qUTFGroupID") AndAlso Not IsDBNull(r("qUTFGroupID")) AndAlso (Convert.ToString(r("qTrnCode")) = "UO" OrElse Convert.ToString(r("qTrnCode")) = "UI"))
            result.TableName = "pFoUTFSwitchTrn"
            For Each leg As DataRow In result.Rows
                Dim status As String = Nothing
                If StatusTexts.TryGetValue(If(Text(leg("Uploaded")), "").Trim(), status) Then leg("StatusDesc") = status
            Next
            result.AcceptChanges()
            Return result
        End Function

        ''' <summary>The texts of a UTF transaction's status codes (its Uploaded column), as the program's UTF order listing names them.</summary>
        Private Shared ReadOnly StatusTexts As New Dictionary(Of String, String) From {{"N", "Pending"}, {"U", "Processed"}, {"A", "Approved"}, {"X", "Rejected"}, {"C", "Cancelled"},
            {"AB", "Breached - Pending Approval"}, {"AA", "Breached - Approved"}, {"AX", "Breached - Rejected"}, {"F", "Matched"}, {"T", "Processed"}}

        Public Function GetFOUTFTrnByBreachID(ByVal BreachID As String) As DsProUTFFo.FoUTFPositionTrnDataTable Implements IRadarUTFService.GetFOUTFTrnByBreachID
            Return Filtered(New DsProUTFFo.FoUTFPositionTrnDataTable, "qBreachID", BreachID)
        End Function

        Public Function GetFOUTFTrnByGrpID(ByVal SwitchGrpID As String) As DsProUTFFo.FoUTFPositionTrnDataTable Implements IRadarUTFService.GetFOUTFTrnByGrpID
            ' The legs of the switch or unit transfer (their group ID).
            Return Filtered(New DsProUTFFo.FoUTFPositionTrnDataTable, "qUTFGroupID", If(SwitchGrpID, ""))
        End Function

        Public Function GetFOUTFTrnByOrderID(ByVal OrderID As String) As DsProUTFFo.FoUTFPositionTrnDataTable Implements IRadarUTFService.GetFOUTFTrnByOrderID
            Return Filtered(New DsProUTFFo.FoUTFPositionTrnDataTable, "qUTFOrderID", OrderID)
        End Function

        Public Function GetFOUTFTrnByTrnID(ByVal TrnID As String) As DsProUTFFo.FoUTFPositionTrnDataTable Implements IRadarUTFService.GetFOUTFTrnByTrnID
            Return Filtered(New DsProUTFFo.FoUTFPositionTrnDataTable, "qUTFTrnID", If(TrnID, ""))
        End Function

        Public Function GetIncomeDistEventByID(ByVal EventID As String) As DsProUTFFo.aaUTFIncomeDistEventDataTable Implements IRadarUTFService.GetIncomeDistEventByID
            Return Filtered(New DsProUTFFo.aaUTFIncomeDistEventDataTable, "qEventID", EventID)
        End Function

        Public Function GetIncomeDistEventByExDate(ByVal ExDate As Date) As DsProUTFFo.aaUTFIncomeDistEventDataTable Implements IRadarUTFService.GetIncomeDistEventByExDate
            Return FilteredBetween(New DsProUTFFo.aaUTFIncomeDistEventDataTable, "ExDate", ExDate, ExDate)
        End Function

        Public Function GetIncomeDistEventByStock(ByVal StockCode As String) As DsProUTFFo.aaUTFIncomeDistEventDataTable Implements IRadarUTFService.GetIncomeDistEventByStock
            Return Filtered(New DsProUTFFo.aaUTFIncomeDistEventDataTable, "qStockCode", StockCode)
        End Function

        Public Sub UpdateIncomeDistEvent(ByVal objDt As DsProUTFFo.aaUTFIncomeDistEventDataTable) Implements IRadarUTFService.UpdateIncomeDistEvent
            Save(objDt)
        End Sub

        ''' <summary>
        ''' Each event named ("ID1|ID2") not generated yet pays each holding of its stock on its
        ''' entitlement date: gross, the units times the gross distribution per unit; net, the units
        ''' times the distribution per unit; the difference its tax. A holder whose distribution method
        ''' (aaUTFIncomeDistMethodSdf) is cash (C) is paid (DI); any other reinvests the net amount at
        ''' the new unit price (DR), in units rounded as its fund rounds them. Each is booked as a UTF
        ''' transaction of the event, and the event is generated (status Y) with its count of records.
        ''' ErrMsg tells what each event booked, one line an event (";").
        ''' </summary>
        Public Function GenerateIncomeDist(ByVal selectedEvents As String, ByRef ErrMsg As String) As Boolean Implements IRadarUTFService.GenerateIncomeDist
            Dim lines As New List(Of String)
            For Each eventID As String In EventIDs(selectedEvents)
                Dim evt As DataRow = Table("aaUTFIncomeDistEvent").Select().FirstOrDefault(Function(r) Same(r("qEventID"), eventID))
                If evt Is Nothing Then Continue For
                If Table("BoAAAPositionTrn").Select().Any(Function(r) r.Table.Columns.Contains("qEventID") AndAlso Same(r("qEventID"), eventID)) Then
                    lines.Add(eventID & ": generated already")
                    Continue For
                End If
                Dim stock As String = Text(evt("qStockCode"))
                Dim price As Decimal = CDec(Num(evt("NewUnitPrice")))
                Dim count As Integer = 0, reinvested As Decimal = 0
                For Each held As DataRow In HoldingsAt(stock, CDate(ToType(evt("EntitlementDate"), GetType(Date))))
                    Dim fund As String = Text(held("qFundCode"))
                    Dim units As Decimal = CDec(Num(held("UnitFaceValue")))
                    Dim gross As Decimal = Math.Round(units * CDec(Num(evt("GrossDistPerUnit"))), 2, MidpointRounding.AwayFromZero)
                    Dim net As Decimal = Math.Round(units * CDec(Num(evt("DistributionPerUnit"))), 2, MidpointRounding.AwayFromZero)
                    Dim cash As Boolean = Desc("DistMethod", "aaUTFIncomeDistMethodSdf", "qFundCode", fund, "AND qStockCode = '" & stock.Replace("'", "''") & "'") = "C"
                    Dim newUnits As Decimal = If(cash OrElse price = 0, 0D, Math.Round(net / price, GetUnitRounding(fund), MidpointRounding.AwayFromZero))
                    Insert("BoAAAPositionTrn", "qEventTrxID", NextNo("UDT"), "qEventID", eventID, "qMasterID", held("qMasterID"), "qFundCode", fund, "qStockCode", stock, "qProductType", "UTF", "qTrnCode", If(cash, "DI", "DR"),
                           "TradeDate", evt("ExDate"), "AccDate", evt(If(cash, "AccDate", "ReInvAccDate")), "PayDate", evt(If(cash, "PaymentDate", "ReInvestDate")), "CummFV", units, "UnitFaceValue", newUnits,
                           "TranPrice", If(cash, 0D, price), "SCGrossProceed", gross, "SCNetProceed", net, "TranIncome", gross, "TranExpenses", gross - net, "Remarks", evt("Description"))
                    count += 1
                    reinvested += newUnits
                Next
                Upsert("aaUTFIncomeDistEvent", 1, "qEventID", eventID, "Status", "Y", "TotalRecords", count, "LastExecRecCount", count)
                lines.Add(eventID & ": " & count & " holder(s) distributed, " & reinvested & " unit(s) reinvested")
            Next
            ErrMsg = String.Join(";", lines)
            Return True
        End Function

        ''' <summary>The distributions booked for each event named are taken back, and the event can be generated again (status N).</summary>
        Public Function ResetIncomeDist(ByVal selectedEvents As String, ByRef ErrMsg As String) As Boolean Implements IRadarUTFService.ResetIncomeDist
            Dim lines As New List(Of String)
            For Each eventID As String In EventIDs(selectedEvents)
                Dim reversed As Integer = Delete("BoAAAPositionTrn", "qEventID", eventID, "qProductType", "UTF")
                If reversed > 0 Then Upsert("aaUTFIncomeDistEvent", 1, "qEventID", eventID, "Status", "N", "LastExecRecCount", 0)
                lines.Add(eventID & ": " & If(reversed > 0, reversed & " distribution(s) reversed", "nothing to reverse"))
            Next
            ErrMsg = String.Join(";", lines)
            Return True
        End Function

        ''' <summary>The event IDs of a list "ID1|ID2".</summary>
        Private Shared Function EventIDs(ByVal selectedEvents As String) As String()
            Return If(selectedEvents, "").Split("|"c).Select(Function(id) id.Trim()).Where(Function(id) id <> "").ToArray()
        End Function

        ''' <summary>The holdings of the stock on the date: the last row up to that day of each position's
        ''' history (BoAAAPositionMstHst), where it holds units.</summary>
        Private Shared Function HoldingsAt(ByVal stockCode As String, ByVal onDate As Date) As DataRow()
            Return HoldingsOn(onDate, "qStockCode", stockCode).Where(Function(r) Num(r("UnitFaceValue")) > 0).ToArray()
        End Function

        Public Function GetIncomeDistMethodByFundByStock(ByVal FundCode As String, ByVal StockCode As String) As DsProUTFFo.aaUTFIncomeDistMethodSdfDataTable Implements IRadarUTFService.GetIncomeDistMethodByFundByStock
            Return Filtered(New DsProUTFFo.aaUTFIncomeDistMethodSdfDataTable, "qFundCode", FundCode, "qStockCode", StockCode)
        End Function

        Public Sub GetIncomeDistUnitbyStock(ByVal StockCode As String, ByVal EntitlementDate As Date, ByVal arg2 As String, ByVal calcDistPerUnit As Decimal, ByRef Rate As Double, ByRef Units As Double, ByVal CashEPF As String, ByVal CompanyID As String) Implements IRadarUTFService.GetIncomeDistUnitbyStock
            ' Rate (the screen's total units): the units of the stock that the funds hold on the entitlement
            ' date (HoldingsAt, as GenerateIncomeDist distributes on them).
            ' Units (the units under withholding tax) stay 0: which unit holders bear withholding tax is the
            ' real server's rule over its unit holder register, which is not here.
            Rate = HoldingsAt(StockCode, EntitlementDate).Sum(Function(r) Num(r("UnitFaceValue")))
            Units = 0
        End Sub

        Public Function GetNonSelectedScriptByRootScript(ByVal ProcessTypeID As String) As DsProUTFFo.BoUTFProcessSequenceSdfDataTable Implements IRadarUTFService.GetNonSelectedScriptByRootScript
            Return RowsWhere(New DsProUTFFo.BoUTFProcessSequenceSdfDataTable, Function(row) Same(row("RootScript"), ProcessTypeID) AndAlso SequenceOf(row) = 0)
        End Function

        ''' <summary>The scripts of the process type's sequence, in their order.</summary>
        Public Function GetProcessSequecebyRootScript(ByVal ProcessTypeID As String) As DsProUTFFo.BoUTFProcessSequenceSdfDataTable Implements IRadarUTFService.GetProcessSequecebyRootScript
            Return RowsWhere(New DsProUTFFo.BoUTFProcessSequenceSdfDataTable, Function(row) Same(row("RootScript"), ProcessTypeID) AndAlso SequenceOf(row) > 0, "Sequence")
        End Function

        Public Function GetStockPriceView(ByVal ValueDate As Date, ByVal LastValueDate As Date, ByVal StockCodeI As String, ByVal FundHouse As String) As DsProUTFFo.sp_UTFGetStockPriceDataTable Implements IRadarUTFService.GetStockPriceView
            ' The prices stored for the value date of the fund house's UTFs (stock code and fund house as
            ' patterns, %% for all), each with the prices of the same stock on the last value date in its Last* columns.
            Dim result As New DsProUTFFo.sp_UTFGetStockPriceDataTable
            Dim name As String = result.TableName
            result.TableName = "BoUTFUnitPricesTrn"
            OfFundHouse(FilteredBetween(result, "ValueDate", ValueDate, ValueDate, "qStockCode", StockCodeI), FundHouse)
            result.TableName = name
            For Each row As DataRow In result.Rows
                Dim last As DsProUTFFo.BoUTFUnitPricesTrnDataTable = FilteredBetween(New DsProUTFFo.BoUTFUnitPricesTrnDataTable, "ValueDate", LastValueDate, LastValueDate, "qStockCode", row("qStockCode"))
                If last.Rows.Count = 0 Then Continue For
                For Each price As String In {"BuyPrice", "RedeemPrice", "ValuePrice", "ValuePrice12D", "HWM", "GrossPerfFeePrice"}
                    If result.Columns.Contains("Last" & price) AndAlso last.Columns.Contains(price) Then row("Last" & price) = last.Rows(0)(price)
                Next
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetUnitPricesTrnbyStockValuedate(ByVal StockCode As String, ByVal ValueDate As Date) As DsProUTFFo.BoUTFUnitPricesTrnDataTable Implements IRadarUTFService.GetUnitPricesTrnbyStockValuedate
            Return Filtered(New DsProUTFFo.BoUTFUnitPricesTrnDataTable, "qStockCode", StockCode, "ValueDate", ValueDate)
        End Function

        Public Function GetUnitPricesTrnbyStockValuedateRange(ByVal StockCode As String, ByVal StartDate As Date, ByVal EndDate As Date, ByVal FundHouse As String) As DsProUTFFo.BoUTFUnitPricesTrnDataTable Implements IRadarUTFService.GetUnitPricesTrnbyStockValuedateRange
            ' The prices stored from the start to the end date of the fund house's UTFs (stock code and fund house as patterns, %% for all).
            Return OfFundHouse(FilteredBetween(New DsProUTFFo.BoUTFUnitPricesTrnDataTable, "ValueDate", StartDate, EndDate, "qStockCode", StockCode), FundHouse)
        End Function

        ''' <summary>The prices of the UTFs of the fund house (aaUTFSecurityPdf.qCPCode, a pattern, %% for all), kept
        ''' under each UTF's link code (qUTFLink) as UTF Price's New makes them; the other prices are taken out.</summary>
        Private Shared Function OfFundHouse(Of T As DataTable)(ByVal prices As T, ByVal FundHouse As String) As T
            Dim utfs As New HashSet(Of String)(Filtered(New DsProUTFFo.aaUTFSecurityPdfDataTable, "qCPCode", FundHouse).Rows.Cast(Of DataRow).Select(Function(u) If(Text(u("qUTFLink")), "").Trim()), StringComparer.OrdinalIgnoreCase)
            For Each price As DataRow In prices.Select().Where(Function(r) Not utfs.Contains(If(Text(r("qStockCode")), "").Trim()))
                prices.Rows.Remove(price)
            Next
            prices.AcceptChanges()
            Return prices
        End Function

        Public Function GetUnitRounding(ByVal FundCode As String) As Integer Implements IRadarUTFService.GetUnitRounding
            Dim rounding As String = Desc("UnitRounding", "aaAAAFundSdf", "qFundCode", FundCode)
            Return If(IsNumeric(rounding), CInt(rounding), 4)
        End Function

        ''' <summary>The unit transfers of the group ID given (a pattern, %% for all): one row a transfer, its
        ''' out leg (UK) and in leg (UJ) joined by their group ID (ID), as Unit Transfer lists and edits them.</summary>
        Public Function GetUnitTransferByGroupID(ByVal UTFGroupID As String) As DsProUTFFo.sp_GetUnitTransferByDateNGroupIDDataTable Implements IRadarUTFService.GetUnitTransferByGroupID
            Dim result As New DsProUTFFo.sp_GetUnitTransferByDateNGroupIDDataTable
            Dim legs As DsProUTFFo.FoUTFPositionTrnDataTable = Filtered(New DsProUTFFo.FoUTFPositionTrnDataTable, "qUTFGroupID", UTFGroupID)
            For Each out As DataRow In legs.Select("qTrnCode = 'UK'")
                Dim into As DataRow = legs.Select("qTrnCode = 'UJ' AND qUTFGroupID = '" & Text(out("qUTFGroupID")).Replace("'", "''") & "'").FirstOrDefault()
                If into Is Nothing Then Continue For
                result.Rows.Add("", out("qUTFGroupID"), out("qStockCode"), out("qFundCode"), out("qAgentCode"), into("qFundCode"), into("qAgentCode"), out("TradeDate"), out("ValueDate"),
                                into("TranUnit"), into("GrossProceed"), out("TransferFee"), out("ExcludeCost"), out("FullRedemption"), out("Uploaded"))
            Next
            result.AcceptChanges()
            Return result
        End Function

        ''' <summary>
        ''' The charges of one UTF order, worked out for it (one row). FundCode is the unit trust
        ''' (qStockCode), AccountCode the portfolio fund dealing in it (qFundCode). A rate is a share of
        ''' the gross amount (for a unit trust whose UpFrontCalcMethod is not 0, a markup on the amount
        ''' net of it); amounts are rounded to 2 places.
        ''' - The commission chart (_AgentCommChartSdf) of the agent's commission category and rank for
        '''   the unit trust's commission asset class (aaAAASecuritySdf), the latest in force on the value
        '''   date, gives the commission rate, on the gross amount or, for calculation basis NET, on the
        '''   amount net of the upfront charges and tax. Without one, sErrMsg says so and the commission
        '''   is 0.
        ''' - The chart's charge code (_AgentChargeCodeSdf) gives the upfront charge: the fixed amount and
        '''   rate of the first tier whose threshold the gross amount doesn't pass (beyond them all, the
        '''   last tier set), within the code's minimum and maximum. A rate typed over it (Override) is used
        '''   in place of the tier's rate. Without a charge code (ChargeCode "0") the rate sent is the upfront rate.
        ''' - The campaign, while it runs on the value date, adds its upfront and commission adjustment
        '''   rates (the commission one on the campaign's calculation basis).
        ''' - The upfront charge's tax is the rate of tax code UPF in force for the unit trust's country.
        ''' A redemption (US) takes no campaign, commission or charge code: its fee is the rate sent, and
        ''' its tax that of tax code USF; no redemption fee schedule is stored.
        ''' </summary>
        Public Function GetUTFCommisionChargesRate(ByVal ValueDate As Date, ByVal FundCode As String, ByVal AgentCode As String, ByVal AccountCode As String, ByVal CampaignCode As String, ByVal GrossProceed As Double, ByVal TrnCode As String, ByVal Override As Boolean, ByVal UpfrontRate As Decimal) As DsProUTFFo.sp_GetCommisionChargesRateDataTable Implements IRadarUTFService.GetUTFCommisionChargesRate
            Dim result As New DsProUTFFo.sp_GetCommisionChargesRateDataTable
            Dim gross As Decimal = CDec(GrossProceed)
            Dim markup As Boolean = Num(Desc("UpFrontCalcMethod", "aaUTFSecurityPdf", "qStockCode", FundCode)) <> 0
            Dim charge = Function(rate As Decimal) Math.Round(If(markup, gross * rate / (1 + rate), gross * rate), 2, MidpointRounding.AwayFromZero)
            Dim taxRate = Function(taxCode As String) New UtilityService().GetTaxRateByTaxCodeNDate(taxCode, ValueDate, Desc("qCountryID", "aaAAASecuritySdf", "qStockCode", FundCode), AccountCode, FundCode, "")
            Dim row As DsProUTFFo.sp_GetCommisionChargesRateRow = result.Newsp_GetCommisionChargesRateRow()
            For Each column As DataColumn In result.Columns
                row(column) = If(column.DataType Is GetType(String), CObj(""), CObj(0D))
            Next
            row("ChargeCode") = "0"
            row("UpfrontRate") = UpfrontRate
            If TrnCode = "US" Then
                row("RedeemRate") = UpfrontRate
                row("RedeemFeeAmt") = charge(UpfrontRate)
                row("UpfrontAmount") = row("RedeemFeeAmt")
                row("UpfrontTax") = Math.Round(charge(UpfrontRate) * taxRate("USF"), 2, MidpointRounding.AwayFromZero)
            Else
                Dim category As String = Desc("qAgentComCategory", "_AgentSdf", "qAgentCode", AgentCode)
                Dim rank As String = Desc("Rank", "_AgentSdf", "qAgentCode", AgentCode)
                Dim assetClass As String = Desc("qCommAssetClass", "aaAAASecuritySdf", "qStockCode", FundCode)
                Dim chart As DataRow = Table("_AgentCommChartSdf").Select().Where(Function(r) Matches(r, {"qAgentComCategory", category, "Rank", rank, "qCommAssetClass", assetClass}) AndAlso InRange(r, "EffectiveDate", Date.MinValue, ValueDate)) _
                    .OrderByDescending(Function(r) CDate(ToType(r("EffectiveDate"), GetType(Date)))).FirstOrDefault()
                Dim campaign As DataRow = Table("_AgentCampaignSdf").Select().FirstOrDefault(Function(r) Same(r("qCampaignCode"), CampaignCode) AndAlso InRange(r, "StartDate", Date.MinValue, ValueDate) AndAlso Not InRange(r, "EndDate", Date.MinValue, ValueDate.AddDays(-1)))
                Dim code As DataRow = If(chart Is Nothing OrElse Not chart.Table.Columns.Contains("qChargeCode"), Nothing, Table("_AgentChargeCodeSdf").Select().FirstOrDefault(Function(r) Same(r("qChargeCode"), Text(chart("qChargeCode")))))
                Dim upfront As Decimal = charge(UpfrontRate)
                If code IsNot Nothing Then
                    Dim tiers As Integer() = Enumerable.Range(1, 4).Where(Function(i) Num(code("ThresholdAmt" & i)) > 0).DefaultIfEmpty(1).ToArray()
                    Dim tier As Integer = tiers.Where(Function(i) gross <= Num(code("ThresholdAmt" & i))).DefaultIfEmpty(tiers.Last()).First()
                    If Not Override Then row("UpfrontRate") = CDec(Num(code("ChargeRate" & tier)))
                    upfront = charge(CDec(row("UpfrontRate")))
                    If gross <> 0 Then
                        upfront += CDec(Num(code("FixAmt" & tier)))
                        If Num(code("Maximum")) > 0 Then upfront = Math.Min(upfront, CDec(Num(code("Maximum"))))
                        upfront = Math.Max(upfront, CDec(Num(code("Minimum"))))
                    End If
                    row("ChargeCode") = Text(code("qChargeCode"))
                End If
                Dim tax As Decimal = Math.Round(upfront * taxRate("UPF"), 2, MidpointRounding.AwayFromZero)
                Dim campaignUpfront As Decimal = If(campaign Is Nothing, 0D, charge(CDec(Num(campaign("UpfrontAdjRate")))))
                ' NET: the amount invested, net of the upfront charges and their tax.
                Dim base = Function(basis As Object) If(If(Text(basis), "").StartsWith("N", StringComparison.OrdinalIgnoreCase), gross - upfront - campaignUpfront - tax, gross)
                row("UpfrontAmount") = upfront
                row("UpfrontTax") = tax
                row("CpgUpfrontAmt") = campaignUpfront
                If chart Is Nothing Then
                    row("sErrMsg") = "No commission chart for agent " & AgentCode & " (" & category & ", rank " & rank & ") for " & assetClass & " on " & Format(ValueDate, "dd-MMM-yyyy") & "."
                Else
                    row("CommRate") = CDec(Num(chart("OvrRate")))
                    row("CommAmount") = Math.Round(base(chart("CalcBasis")) * CDec(row("CommRate")), 2, MidpointRounding.AwayFromZero)
                End If
                If campaign IsNot Nothing Then
                    row("CpfUpfrontRate") = CDec(Num(campaign("UpfrontAdjRate")))
                    row("CpgCommRate") = CDec(Num(campaign("CommAdjRate")))
                    row("CpgCommAmt") = Math.Round(base(campaign("CommCalcBasis")) * CDec(row("CpgCommRate")), 2, MidpointRounding.AwayFromZero)
                End If
            End If
            result.Rows.Add(row)
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetUTFEditingByqTrnCode(ByVal Mode As String) As DsProUTFFo.sp_UTFGetInterSwitchEditingDataTable Implements IRadarUTFService.GetUTFEditingByqTrnCode
            Return FilteredFrom("FoUTFPositionTrn", New DsProUTFFo.sp_UTFGetInterSwitchEditingDataTable, "qTrnCode", Mode)
        End Function

        ''' <summary>The orders of the account and fund ("%%" for all), as the columns of the order table and the names the view joins
        ''' (the account's fund name, the unit trust's name; the original account code as stored, else none).</summary>
        Public Function GetUTFEntryView(ByVal Acc As String, ByVal FundCode As String, ByVal StartDate As String, ByVal EndDate As String) As DataTable Implements IRadarUTFService.GetUTFEntryView
            Dim view As New DataTable("FoUTFPositionTrn")
            view.Merge(Filtered(New DsProUTFFo.FoUTFPositionTrnDataTable, "qFundCode", Acc, "qStockCode", FundCode))
            For Each name As String In {"FundName", "StockName", "OriAccountCode"}
                view.Columns.Add(name, GetType(String))
            Next
            For Each order As DataRow In view.Rows
                order("FundName") = Desc("FundName", "aaAAAFundSdf", "qFundCode", order("qFundCode"))
                order("StockName") = Desc("StockName", "aaAAASecuritySdf", "qStockCode", order("qStockCode"))
                order("OriAccountCode") = Desc("OriAccountCode", "FoUTFPositionTrn", "qUTFTrnID", order("qUTFTrnID"))
            Next
            view.AcceptChanges()
            Return view
        End Function

        Public Function GetUTFEvtDeclareIDLookUp(ByVal EvtDeclareID As String) As DsProUTFFo.aaUTFCorporateEventDataTable Implements IRadarUTFService.GetUTFEvtDeclareIDLookUp
            Return Filtered(New DsProUTFFo.aaUTFCorporateEventDataTable, "qUTFDeclareID", EvtDeclareID)
        End Function

        Public Function GetUTFFOListing(ByVal CPCode As String, ByVal AccType As String, ByVal TrnType As String, ByVal UploadedFlag As String) As DsProUTFFo.spUTFFoListingDataTable Implements IRadarUTFService.GetUTFFOListing
            ' The orders of a counterparty (none with no counterparty, as the query's LIKE leaves them
            ' out) and of the mode's transaction codes, with the stock's name, the counterparty's name
            ' and the code's group the listing joins.
            Dim groups As New Dictionary(Of String, String) From {{"UP", "Purchase"}, {"UN", "Purchase"}, {"US", "Sale"}, {"UT", "Sale"}, {"UI", "Switch In"}, {"UO", "Switch Out"}, {"UJ", "Transfer In"}, {"UK", "Transfer Out"}}
            Dim modes As New Dictionary(Of String, String) From {{"ORDER", "UP|UN|US|UT"}, {"SWITCH", "UI|UO"}, {"TRANSFER", "UJ|UK"}}
            Dim listing = OfCodes(OfCodes(FilteredFrom("FoUTFPositionTrn", New DsProUTFFo.spUTFFoListingDataTable, "qCPCode", CPCode), "Uploaded", UploadedFlag), "qTrnCode", If(modes.ContainsKey(If(TrnType, "")), modes(TrnType), Nothing))
            For Each row As DsProUTFFo.spUTFFoListingRow In listing.Rows.Cast(Of DataRow).ToArray()
                If IsDBNull(row("qCPCode")) Then
                    listing.Rows.Remove(row)
                    Continue For
                End If
                If Convert.ToString(row("StockName")) = "" Then row("StockName") = If(Find("StockName", "aaAAASecuritySdf", "qStockCode", row("qStockCode")), "")
                row("CPName") = Desc("CPName", "aaAAACounterPartySdf", "qCPCode", row("qCPCode"))
                If Convert.ToString(row("TrnGroup")) = "" AndAlso groups.ContainsKey(Convert.ToString(row("qTrnCode"))) Then row("TrnGroup") = groups(CStr(row("qTrnCode")))
            Next
            listing.AcceptChanges()
            Return listing
        End Function

        Public Function GetUTFMatchingData(ByVal StockCode As String, ByVal arg1 As String, ByVal ValueDate As Date, ByVal TranMode As String, ByVal AccountType As String, ByVal arg5 As String, ByVal arg6 As Boolean, ByVal calcFinalPrice As String, ByVal CPCode As String, ByVal TrnCode As String, ByVal OrderID As String, ByVal MatchSwitchPair As Boolean, ByVal StockCode_UI As String, ByVal arg13 As Boolean, ByVal calcFinalPrice_UI As String, ByVal ValueDate_UI As Date) As DsProUTFFo.spUTFMatchingProcessDataTable Implements IRadarUTFService.GetUTFMatchingData
            Return Matched(OfCodes(FilteredFrom("FoUTFPositionTrn", New DsProUTFFo.spUTFMatchingProcessDataTable, "qStockCode", StockCode, "ValueDate", ValueDate, "qCPCode", CPCode, "qUTFOrderID", If(OrderID = "", Nothing, OrderID)), "qTrnCode", TrnCode))
        End Function

        ''' <summary>The orders' transactions to match as the matching query joins them: the fund's name and unit rounding, and the settle date the value date gives (as GetUTFSettDate) where the row holds none;
        ''' a fee the row holds none of reads 0, and its settle currency where it holds none is the UTF's currency.</summary>
        Private Function Matched(Of T As DataTable)(ByVal result As T) As T
            For Each row As DataRow In result.Rows
                For Each fee As String In {"UpfrontCharge", "UpfrontRebate", "CpgUpFrAmt", "BankCharges", "ServiceFee", "GSTAmount"}
                    If result.Columns.Contains(fee) AndAlso IsDBNull(row(fee)) Then row(fee) = 0
                Next
                If result.Columns.Contains("SettleCurrency") AndAlso IsDBNull(row("SettleCurrency")) Then row("SettleCurrency") = If(Find("StockCurrency", "aaAAASecuritySdf", "qStockCode", row("qStockCode")), "")
                If result.Columns.Contains("FundName") AndAlso Convert.ToString(row("FundName")) = "" Then row("FundName") = If(Find("FundName", "aaAAAFundSdf", "qFundCode", row("qFundCode")), "")
                If result.Columns.Contains("UnitRounding") AndAlso IsDBNull(row("UnitRounding")) Then row("UnitRounding") = GetUnitRounding(Convert.ToString(row("qFundCode")))
                If result.Columns.Contains("SettleDate") AndAlso IsDBNull(row("SettleDate")) AndAlso Not IsDBNull(row("ValueDate")) Then row("SettleDate") = row("ValueDate")
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetUTFMatchingDataEdit(ByVal TrnCode As String, ByVal arg1 As String, ByVal CPCode As String, ByVal StockCode As String, ByVal arg4 As Integer, ByVal arg5 As Integer, ByVal OrderID As String) As DsProUTFFo.spUTFMatchingProcessEditDataTable Implements IRadarUTFService.GetUTFMatchingDataEdit
            Return Matched(OfCodes(FilteredFrom("FoUTFPositionTrn", New DsProUTFFo.spUTFMatchingProcessEditDataTable, "qCPCode", CPCode, "qStockCode", StockCode, "qUTFOrderID", If(OrderID = "", Nothing, OrderID)), "qTrnCode", TrnCode))
        End Function

        Public Function GetUTFMatchingRetailData(ByVal StockCode As String, ByVal arg1 As Date, ByVal ValueDate As Date, ByVal TranMode As String, ByVal AccountType As String, ByVal arg5 As String, ByVal arg6 As Boolean, ByVal CalcRetailPrice As String, ByVal CPCode As String, ByVal TrnCode As String, ByVal OrderID As String, ByVal calcSumUnits As String, ByVal calcSumGrossProceed As String, ByVal calcSumUpfrontCharge As String, ByVal calcSumServiceFee As String, ByVal calcSumBankCharges As String, ByVal calcSumNetInvAmt As String, ByVal calcFinalPrice As String, ByVal CalcSumGSTAmount As String) As DsProUTFFo.spUTFMatchingProcessRetailDataTable Implements IRadarUTFService.GetUTFMatchingRetailData
            Return Matched(OfCodes(FilteredFrom("FoUTFPositionTrn", New DsProUTFFo.spUTFMatchingProcessRetailDataTable, "qStockCode", StockCode, "ValueDate", ValueDate, "qCPCode", CPCode, "qUTFOrderID", If(OrderID = "", Nothing, OrderID)), "qTrnCode", TrnCode))
        End Function

        ''' <summary>The orders of the trade date, fund house, stock and process group, each with its fund's company;
        ''' an order that holds no grouping flags of its own can be grouped (GroupingFlag, DefaultSelectFlag 1) once approved (A, AA).</summary>
        Public Function GetUTFOrderByFundHouseNTradeDt(ByVal TradeDate As Date, ByVal CPCode As String, ByVal BizDate As Date, ByVal StockCode As String, ByVal arg4 As Integer, ByVal FundCoID As String, ByVal arg6 As String, ByVal arg7 As String, ByVal UTFProcessGrpID As String) As DsProUTFFo.sp_GetUTFOrderByFundHouseNTradeDtDataTable Implements IRadarUTFService.GetUTFOrderByFundHouseNTradeDt
            Dim orders = FilteredFrom("FoUTFPositionTrn", New DsProUTFFo.sp_GetUTFOrderByFundHouseNTradeDtDataTable, "TradeDate", TradeDate, "qCPCode", CPCode, "qStockCode", StockCode, "qUTFProcessGrpID", UTFProcessGrpID)
            For Each order As DataRow In orders.Rows
                If IsDBNull(order("qCompanyID")) Then order("qCompanyID") = Desc("qCompanyID", "aaAAAFundSdf", "qFundCode", order("qFundCode"))
                Dim groupable As String = If({"A", "AA"}.Contains(Desc("Uploaded", "FoUTFPositionTrn", "qUTFTrnID", order("qUTFTrnID")).Trim()), "1", "0")
                If IsDBNull(order("GroupingFlag")) Then order("GroupingFlag") = groupable
                If IsDBNull(order("DefaultSelectFlag")) Then order("DefaultSelectFlag") = groupable
            Next
            orders.AcceptChanges()
            Return orders
        End Function

        Public Function GetUTFProcessGrpByID(ByVal UTFProcessGrp As String) As DsProUTFFo.BoUTFProcessGrpSdfDataTable Implements IRadarUTFService.GetUTFProcessGrpByID
            Return Filtered(New DsProUTFFo.BoUTFProcessGrpSdfDataTable, "qUTFProcessGrpID", UTFProcessGrp)
        End Function

        Public Function getUTFSecurity(ByVal StockCode As String) As DsProUTFFo.aaUTFSecurityPdfDataTable Implements IRadarUTFService.getUTFSecurity
            Return Filtered(New DsProUTFFo.aaUTFSecurityPdfDataTable, "qStockCode", StockCode)
        End Function

        Public Function getUTFSecurityByStockCodeFundHouse(ByVal StockCodeI As String, ByVal FundHouse As String) As DsProUTFFo.aaUTFSecurityPdfDataTable Implements IRadarUTFService.getUTFSecurityByStockCodeFundHouse
            ' The UTFs of the fund house (stock code and fund house as patterns, %% for all).
            Return Filtered(New DsProUTFFo.aaUTFSecurityPdfDataTable, "qStockCode", StockCodeI, "qCPCode", FundHouse)
        End Function

        Public Function GetUTFSetProcessAccDate(ByVal AccDate As Date, ByVal GetBoBizDate As Date, ByVal qFundCode As String) As DsProUTFFo.fn_UTFSetProcessAccDateDataTable Implements IRadarUTFService.GetUTFSetProcessAccDate
            Return Filtered(New DsProUTFFo.fn_UTFSetProcessAccDateDataTable, "qFundCode", qFundCode)
        End Function

        Public Function GetUTFSettDate(ByVal FundCode As String, ByVal AgentCode As String, ByVal TrnCode As String, ByVal ValueDate As Date, ByVal arg4 As Integer) As Date Implements IRadarUTFService.GetUTFSettDate
            Return ValueDate
        End Function

        Public Function PriceUpload(ByVal FundHouse As String, ByVal Mode As String, ByVal Price As DataTable) As String Implements IRadarUTFService.PriceUpload
            Price.TableName = "BoUTFUnitPricesTrn"
            Return Save(Price) & " price(s) uploaded."
        End Function

        Public Function ProcessRSPUploadBatch(ByVal Uploaded As DataTable, ByVal rawUploadFileDt As DataTable, ByVal BizDate As Date, ByVal g_dtDefaultDate As Date) As Boolean Implements IRadarUTFService.ProcessRSPUploadBatch
            Save(Uploaded)
            Save(rawUploadFileDt)
            Return True
        End Function

        ''' <summary>
        ''' Each daily distribution ticked (a holder's: fund, UTF, ex-date, units held and amounts as the screen
        ''' sends them) is booked as GenerateIncomeDist books an event's, on the reinvestment date sent: a holder
        ''' whose method (the row's, else the fund's aaUTFIncomeDistMethodSdf) is cash (C) is paid (DI); any
        ''' other reinvests the net amount (DR) at the UTF's buy price on that date (its latest price stored up
        ''' to it), in units rounded as its fund rounds them. A distribution booked leaves the daily
        ''' distributions that GetDailyIncomeDistribution lists. Msg tells what was booked.
        ''' </summary>
        Public Function SaveDailyIncomeDist(ByVal WorkByUser As DataTable, ByVal DailyExDateFrom As Date, ByVal DailyExDateTo As Date, ByVal DailyReinvestDate As Date, ByVal NO As String, ByRef Msg As String) As Boolean Implements IRadarUTFService.SaveDailyIncomeDist
            Dim count As Integer = 0, reinvested As Decimal = 0
            For Each dist As DataRow In WorkByUser.Rows
                Dim fund As String = Text(dist("qFundCode")), stock As String = Text(dist("qStockCode"))
                Dim exDate As Date = CDate(dist("ExDate"))
                Dim method As String = If(Text(dist("DistMethod")), "")
                If method = "" Then method = If(GetIncomeDistMethodByFundByStock(fund, stock).Rows.Cast(Of DataRow).Select(Function(m) Text(m("DistMethod"))).FirstOrDefault(), "")
                Dim cash As Boolean = method = "C"
                Dim prices As DataRow() = FilteredBetween(New DsProUTFFo.BoUTFUnitPricesTrnDataTable, "ValueDate", Date.MinValue, DailyReinvestDate, "qStockCode", stock).Select("", "ValueDate DESC")
                Dim price As Decimal = If(prices.Length = 0, 0D, CDec(Num(prices(0)("BuyPrice"))))
                Dim gross As Decimal = CDec(Num(dist("TotalDistribution")))
                Dim net As Decimal = CDec(Num(dist("NetDistAmount")))
                Dim newUnits As Decimal = If(cash OrElse price = 0, 0D, Math.Round(net / price, GetUnitRounding(fund), MidpointRounding.AwayFromZero))
                Dim held As DataRow = HoldingsOn(exDate, "qFundCode", fund, "qStockCode", stock).FirstOrDefault()
                Insert("BoAAAPositionTrn", "qEventTrxID", NextNo("UDT"), "qMasterID", If(held Is Nothing, "", held("qMasterID")), "qFundCode", fund, "qStockCode", stock, "qProductType", "UTF", "qTrnCode", If(cash, "DI", "DR"),
                       "TradeDate", exDate, "AccDate", DailyReinvestDate, "PayDate", DailyReinvestDate, "CummFV", dist("Units"), "UnitFaceValue", newUnits,
                       "TranPrice", If(cash, 0D, price), "SCGrossProceed", gross, "SCNetProceed", net, "TranIncome", gross, "TranExpenses", gross - net, "Remarks", "Daily income distribution")
                Delete("sp_tmpUTFDailyIncomeDistTrnGetData", "qFundCode", fund, "qStockCode", stock, "ExDate", exDate)
                count += 1
                reinvested += newUnits
            Next
            Msg = count & " daily distribution(s) booked, " & reinvested & " unit(s) reinvested"
            Return True
        End Function

        Public Function SaveManualIncomeDist(ByVal DTManualIncDist As DataTable, ByVal ManualEventID As String, ByRef AppMsg As String) As Boolean Implements IRadarUTFService.SaveManualIncomeDist
            Save(DTManualIncDist)
            AppMsg = ""
            Return True
        End Function

        Public Function SaveUTFEntry(ByVal ReturnValue As DataTable, ByRef r_sErrMsg As String) As Boolean Implements IRadarUTFService.SaveUTFEntry
            ' An order entered (Remark N) is stored under a new transaction ID, with no order ID until
            ' UTF Order Grouping gives it one; an order edited (Remark E) takes the place of its stored
            ' row and keeps its order ID. A pending order (N) is stored approved (A) where the company
            ' does not approve its transactions (TranApproval), as Transaction Approval then counts
            ' every transaction approved; otherwise it waits there. Each keeps who keyed it in
            ' (DealerKeyInBy: the signed-in user, whom Transaction Approval does not let approve it).
            ReturnValue.TableName = "FoUTFPositionTrn"
            Dim approving As Boolean = String.Equals(Setting("TranApproval"), "True", StringComparison.OrdinalIgnoreCase)
            Dim keyedBy As String = SignIn.LastUser()
            If Not ReturnValue.Columns.Contains("DealerKeyInBy") Then ReturnValue.Columns.Add("DealerKeyInBy", GetType(String))
            For Each order As DataRow In ReturnValue.Rows
                If Not approving AndAlso Text(order("Uploaded")) = "N" Then order("Uploaded") = "A"
                order("DealerKeyInBy") = keyedBy
                If Text(order("Remark")) = "E" Then
                    order("qUTFOrderID") = Desc("qUTFOrderID", "FoUTFPositionTrn", "qUTFTrnID", order("qUTFTrnID"))
                    Delete("FoUTFPositionTrn", "qUTFTrnID", order("qUTFTrnID"))
                Else
                    order("qUTFTrnID") = NextNo("UT")
                    order("qUTFOrderID") = ""
                End If
            Next
            Save(ReturnValue)
            r_sErrMsg = ""
            Return True
        End Function

        Public Function SaveUTFFoTrn(ByVal dt As DsProUTFFo.FoUTFPositionTrnDataTable, ByVal OrderIDText As String) As Boolean Implements IRadarUTFService.SaveUTFFoTrn
            Dim orderID As String = If(String.IsNullOrEmpty(OrderIDText), NextNo("UO"), OrderIDText)
            For Each row As DataRow In dt.Select("", "", DataViewRowState.Added)
                If IsDBNull(row("qUTFTrnID")) Then row("qUTFTrnID") = NextNo("UT")
                If IsDBNull(row("qUTFOrderID")) Then row("qUTFOrderID") = orderID
            Next
            Save(dt)
            Return True
        End Function

        ''' <summary>As SaveUTFMatchingTrn, for the retail orders' transactions sent.</summary>
        Public Function SaveUTFMatchingRetailTrn(ByVal Saving_DT As DsProUTFFo.spUTFMatchingProcessRetailDataTable, ByVal CASH As String, ByVal ValueDate As Date, ByVal SettleDate As Date, ByVal SettleGroup As String, ByRef psMsg As String) As Boolean Implements IRadarUTFService.SaveUTFMatchingRetailTrn
            For Each row As DsProUTFFo.spUTFMatchingProcessRetailRow In Saving_DT.Rows
                Upsert("FoUTFPositionTrn", 1, "qUTFTrnID", row.qUTFTrnID, "Uploaded", "F", "TranUnit", row("TranUnit"), "TranPrice", row("TranPrice"), "GrossProceed", row("GrossProceed"), "NetInvAmt", row("NetInvAmt"), "SettleDate", SettleDate, "SettleGroup", SettleGroup)
            Next
            psMsg = ""
            Return True
        End Function

        ''' <summary>The orders' transactions sent are matched: their units, price and amounts as sent, the settle date and group given.</summary>
        Public Sub SaveUTFMatchingTrn(ByVal Data As DsProUTFFo.spUTFMatchingProcessDataTable, ByVal CASH As String, ByVal ValueDate As Date, ByVal SettleDate As Date, ByVal SettleGroup As String) Implements IRadarUTFService.SaveUTFMatchingTrn
            For Each row As DsProUTFFo.spUTFMatchingProcessRow In Data.Rows
                Upsert("FoUTFPositionTrn", 1, "qUTFTrnID", row.qUTFTrnID, "Uploaded", "F", "TranUnit", row("TranUnit"), "TranPrice", row("TranPrice"), "GrossProceed", row("GrossProceed"), "NetInvAmt", row("NetInvAmt"), "SettleDate", SettleDate, "SettleGroup", SettleGroup)
            Next
        End Sub

        ''' <summary>The rows whose column holds one of the codes given ("A|AA"; "%%" or nothing for all).</summary>
        Private Shared Function OfCodes(Of T As DataTable)(ByVal result As T, ByVal column As String, ByVal codes As String) As T
            If String.IsNullOrEmpty(codes) OrElse codes.Contains("%") Then Return result
            Dim wanted As String() = codes.Split("|"c)
            For Each row As DataRow In result.Rows.Cast(Of DataRow).ToArray()
                If Not wanted.Contains(Convert.ToString(row(column)).Trim()) Then result.Rows.Remove(row)
            Next
            Return result
        End Function

        ''' <summary>The matched transactions sent take their units, price and amounts as edited, the settle date and group given.</summary>
        Public Sub SaveUTFMatchingTrnEdit(ByVal Selected As DsProUTFFo.spUTFMatchingProcessEditDataTable, ByVal CASH As String, ByVal ValueDate As Date, ByVal SettleDate As Date, ByVal SettleGroup As String) Implements IRadarUTFService.SaveUTFMatchingTrnEdit
            For Each row As DsProUTFFo.spUTFMatchingProcessEditRow In Selected.Rows
                Upsert("FoUTFPositionTrn", 1, "qUTFTrnID", row.qUTFTrnID, "TranUnit", row("TranUnit"), "TranPrice", row("TranPrice"), "GrossProceed", row("GrossProceed"), "NetInvAmt", row("NetInvAmt"), "SettleDate", SettleDate, "SettleGroup", SettleGroup)
            Next
        End Sub

        Public Sub SaveUTFSwitchTrn(ByVal DTFundSwitch As DataTable) Implements IRadarUTFService.SaveUTFSwitchTrn
            ' The switch's out and in legs are kept as UTF position transactions, which GetFOUTFSwitchTrnByUser lists.
            ' A new leg has no order ID until UTF Order Grouping gives it one; a leg sent again (the switch
            ' edited) takes the place of its stored row and keeps its order ID, as UTF Entry's edits do.
            DTFundSwitch.TableName = "FoUTFPositionTrn"
            If Not DTFundSwitch.Columns.Contains("qUTFOrderID") Then DTFundSwitch.Columns.Add("qUTFOrderID", GetType(String))
            For Each leg As DataRow In DTFundSwitch.Rows
                If leg.RowState = DataRowState.Deleted OrElse Not IsDBNull(leg("qUTFOrderID")) Then Continue For
                leg("qUTFOrderID") = Desc("qUTFOrderID", "FoUTFPositionTrn", "qUTFTrnID", leg("qUTFTrnID"))
                Delete("FoUTFPositionTrn", "qUTFTrnID", leg("qUTFTrnID"))
            Next
            Save(DTFundSwitch)
        End Sub

        Public Function SimulateIncomeDistribution(ByVal arg0 As String, ByVal StockCode As String, ByVal EntitlementDate As Date, ByVal ReinvestDate As Date, ByVal GrossDistPerUnit As Decimal, ByVal TotalUnits As Decimal, ByVal NewUnitPrice As Decimal, ByVal Status As String, ByVal TotDE As Decimal, ByVal TotTaxableInc As Decimal, ByVal TotLocTax As Decimal, ByVal TotForTax As Decimal, ByVal TotNonAllowExp As Decimal, ByVal TotNonTaxableInc As Decimal, ByVal WTHTaxRate As Decimal, ByVal WTHUnit As Decimal, ByVal CashEPF As String, ByVal CompanyID As String) As DsProUTFFo.spSimulateIncomeDistributionDataTable Implements IRadarUTFService.SimulateIncomeDistribution
            Return Filtered(New DsProUTFFo.spSimulateIncomeDistributionDataTable, "qStockCode", StockCode, "NewUnitPrice", NewUnitPrice, "qCompanyID", CompanyID)
        End Function

        ''' <summary>
        ''' Books the event's transactions: each after-event holding sent whose units change (TranUFV)
        ''' becomes a UTF transaction of the event (qUTFDeclareID) on the ex-date, accounted on the
        ''' accounting date and settled on the settle date, at the event's price, and the event is then
        ''' transferred (Uploaded T). The answer is the count of transactions booked; an event booked
        ''' already books nothing (ErrMsg says so).
        ''' </summary>
        Public Function TransferUTFCorpEvt(ByVal After As DataTable, ByVal TranCode As String, ByVal Stock As String, ByVal ExDate As Date, ByVal AccDate As Date, ByVal SettleDate As Date, ByVal MemoEditRemarks As String, ByVal TBasis As Integer, ByVal EvtID As String, ByVal ratio As Decimal, ByVal CalcPrice As String, ByRef ErrMsg As String) As Integer Implements IRadarUTFService.TransferUTFCorpEvt
            ErrMsg = ""
            If Table("BoAAAPositionTrn").Select().Any(Function(r) r.Table.Columns.Contains("qUTFDeclareID") AndAlso Same(r("qUTFDeclareID"), EvtID)) Then
                ErrMsg = EvtID & ": generated already"
                Return 0
            End If
            Dim count As Integer = 0
            For Each held As DataRow In After.Rows
                If held.RowState = DataRowState.Deleted OrElse Num(held("TranUFV")) = 0 Then Continue For
                Insert("BoAAAPositionTrn", "qEventTrxID", NextNo("UCE"), "qUTFDeclareID", EvtID, "qMasterID", held("qMasterID"), "qFundCode", held("qFundCode"), "qStockCode", Stock, "qProductType", "UTF", "qTrnCode", TranCode,
                       "TradeDate", ExDate, "AccDate", AccDate, "PayDate", SettleDate, "CummFV", held("PrevUFV"), "UnitFaceValue", held("TranUFV"), "TranPrice", CDec(Num(CalcPrice)), "SCGrossProceed", held("TranCostSC"), "Remarks", MemoEditRemarks)
                count += 1
            Next
            If count > 0 Then Upsert("aaUTFCorporateEvent", 1, "qUTFDeclareID", EvtID, "Uploaded", "T")
            Return count
        End Function

        Public Sub UpdateaaUTFAttributeSdf(ByVal objUTFAttributeSDFDT As DsProUTFFo.aaUTFAttributeSdfDataTable) Implements IRadarUTFService.UpdateaaUTFAttributeSdf
            Save(objUTFAttributeSDFDT)
        End Sub

        Public Sub UpdateBoUTFUnitPrices(ByVal DTBOUnitPricesTrn As DsProUTFFo.BoUTFUnitPricesTrnDataTable) Implements IRadarUTFService.UpdateBoUTFUnitPrices
            Save(DTBOUnitPricesTrn)
        End Sub

        Public Sub UpdateFoUTFPositionTrn(ByVal UTFData As DsProUTFFo.FoUTFPositionTrnDataTable) Implements IRadarUTFService.UpdateFoUTFPositionTrn
            Save(UTFData)
        End Sub

        ''' <summary>Groups the orders sent (one new order ID per fund, UTF and transaction code), or with
        ''' mode "Clear" takes them out of their orders again; ErrMsg tells what was done.</summary>
        Public Function UpdateFoUTFPositionTrnOrderIDByTrnID(ByVal selectedUTFOrders As DsProUTFFo.sp_GetUTFOrderByFundHouseNTradeDtDataTable, ByVal Action As String, ByVal ValueDate As String, ByRef ErrMsg As String) As Boolean Implements IRadarUTFService.UpdateFoUTFPositionTrnOrderIDByTrnID
            Dim orderIDs As New Dictionary(Of String, String)
            For Each order As DataRow In selectedUTFOrders.Rows
                If Action = "Clear" Then
                    Upsert("FoUTFPositionTrn", 1, "qUTFTrnID", order("qUTFTrnID"), "qUTFOrderID", "", "GroupingFlag", 0)
                Else
                    Dim key As String = Text(order("qFundCode")) & "|" & Text(order("qStockCode")) & "|" & Text(order("qTrnCode"))
                    If Not orderIDs.ContainsKey(key) Then orderIDs(key) = NextNo("UTFORD")
                    Upsert("FoUTFPositionTrn", 1, "qUTFTrnID", order("qUTFTrnID"), "qUTFOrderID", orderIDs(key), "GroupingFlag", 1)
                End If
            Next
            ErrMsg = selectedUTFOrders.Rows.Count & If(Action = "Clear", " UTF order(s) ungrouped.", " UTF order(s) grouped into " & orderIDs.Count & " order(s).")
            Return True
        End Function

        Public Sub UpdateFoUTFPositionTrnStatusByTrnID(ByVal Status As String, ByVal qUTFTrnID As String) Implements IRadarUTFService.UpdateFoUTFPositionTrnStatusByTrnID
            ' The order's status, kept in its Uploaded column (C cancelled, A approved, R rejected).
            Dim orders As DataTable = Table("FoUTFPositionTrn")
            SyncLock orders
                If Not orders.Columns.Contains("qUTFTrnID") Then Return
                If Not orders.Columns.Contains("Uploaded") Then orders.Columns.Add("Uploaded", GetType(String))
                For Each order As DataRow In orders.Select().Where(Function(r) Same(r("qUTFTrnID"), qUTFTrnID))
                    order("Uploaded") = Status
                Next
                orders.AcceptChanges()
            End SyncLock
        End Sub

        Public Sub UpdateIncomeDistMethodSdf(ByVal objDt As DsProUTFFo.aaUTFIncomeDistMethodSdfDataTable) Implements IRadarUTFService.UpdateIncomeDistMethodSdf
            Save(objDt)
        End Sub

        Public Function UpdateInterSwitch(ByVal Data As DataTable, ByVal rgMode As Integer, ByRef Msg As String) As Boolean Implements IRadarUTFService.UpdateInterSwitch
            Save(Data)
            Msg = ""
            Return True
        End Function

        ''' <summary>The scripts sent become the process type's sequence, in the order sent; its other scripts leave it.</summary>
        Public Function UpdateProcessSequenceSdf(ByVal DTS As DsProUTFFo.BoUTFProcessSequenceSdfDataTable, ByVal ProcessTypeID As String) As Boolean Implements IRadarUTFService.UpdateProcessSequenceSdf
            SaveSequence(Table("BoUTFProcessSequenceSdf"), DTS, ProcessTypeID)
            Return True
        End Function

        Public Sub UpdateRSPSdf(ByVal DTRSPList As DsProUTFFo.aaUTFRSPSdfDataTable) Implements IRadarUTFService.UpdateRSPSdf
            Save(DTRSPList)
        End Sub

        ''' <summary>Saves the event sent and answers its ID; a new one (declare ID "N" or "L", as the screen
        ''' marks it in declaration or live mode) gets the next number.</summary>
        Public Function UpdateUTFCorpEvt(ByVal aUTFCorporateEventDataTable As DsProUTFFo.aaUTFCorporateEventDataTable, ByVal NewRec As Boolean) As String Implements IRadarUTFService.UpdateUTFCorpEvt
            Dim eventID As String = ""
            For Each evt As DataRow In aUTFCorporateEventDataTable.Rows
                If evt.RowState = DataRowState.Deleted Then Continue For
                If evt.RowState = DataRowState.Added AndAlso {"N", "L"}.Contains(Text(evt("qUTFDeclareID"))) Then evt("qUTFDeclareID") = NextNo("UTFDEC")
                ' The screen sends the ratio kind as its radio index and reads it back stored 1-based.
                If Not IsDBNull(evt("RatioType")) Then evt("RatioType") = CInt(evt("RatioType")) + 1
                eventID = Text(evt("qUTFDeclareID"))
            Next
            Save(aUTFCorporateEventDataTable)
            Return eventID
        End Function

        ''' <summary>The group moves on to the new process date, its sequence starting again at the one given.</summary>
        Public Sub UpdateUTFProcessGrpData(ByVal UTFProcessGrp As String, ByVal CurSeq As Integer, ByVal bizdate As Date, ByVal ProcessDate As Date) Implements IRadarUTFService.UpdateUTFProcessGrpData
            Upsert("BoUTFProcessGrpSdf", 1, "qUTFProcessGrpID", UTFProcessGrp, "ProcessDate", bizdate, "CurSeq", CurSeq)
        End Sub

        Public Function UploadCRCNToOP(ByVal DT As DsProUTFFo.pGetCrCnSumbyValueDateDataTable, ByRef ErrMsg As String) As Boolean Implements IRadarUTFService.UploadCRCNToOP
            Save(DT)
            ErrMsg = ""
            Return True
        End Function

        Public Function UploadIMERFile(ByVal dt As DataTable, ByVal U_ID As String) As Integer Implements IRadarUTFService.UploadIMERFile
            Return Save(dt)
        End Function

        Public Function UTFBatchProcess(ByVal UTFProcessGrp As String, ByVal qScriptID As String, ByRef Message As String, ByRef LogID As String, ByRef RtnWarningScript As String, ByRef RtnWarning As String) As Boolean Implements IRadarUTFService.UTFBatchProcess
            Message = ""
            LogID = ""
            RtnWarningScript = ""
            RtnWarning = ""
            Return True
        End Function

    End Class

End Namespace
