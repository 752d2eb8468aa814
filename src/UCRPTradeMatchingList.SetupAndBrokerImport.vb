' Builds the broker list for CTM trade matching and copies a broker's trades from the CTM import
' service into local tables. Initial reads the company's CTM BIC and mode setting into shared
' fields (sMYCTM_BIC, iCTMMode) and resets the filters, grid and new-stock counters.
' LoadBrokerStatus then reads those fields, the trade date and the cycle combo to give each broker
' a status and to collect unmapped fund and stock codes in DTUnMap. ImportBrokerTransaction writes
' a broker's trades into the matching-engine table as pending rows, and DownloadBrokerTransaction
' writes them into the equity position table. Each method hands exceptions to the presentation
' policy, which decides whether to rethrow.
Imports DevExpress.XtraEditors
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarStock
Imports FendarenServiceRef.RS_SDFCP

Partial Public Class UCRPTradeMatchingList
    Inherits XtraUserControl


    ''' <summary>
    ''' Sets captions, tooltips and SuperTips from MYLanguage. Initial later overwrites
    ''' BtnImport.Text according to the CTM mode, so whichever of the two runs last decides that
    ''' button's caption.
    ''' </summary>
    Private Sub ApplyUIText()
        Me.GrpOption.Text = MYLanguage.Str_Date
        Me.GrpFilterByMatchStatus.Text = MYLanguage.Hdr_FilterByMatchStatus
        Me.LblTradeDate.Text = MYLanguage.Lbl_TradeDate
        Me.lblChkFilterMatch.Text = MYLanguage.Str_Matched
        Me.lblChkFilterToleranceMatch.Text = MYLanguage.Str_ToleranceMatch
        Me.lblChkFilterForceMatch.Text = MYLanguage.Str_ForceMatch
        Me.lblChkFilterPending.Text = MYLanguage.Str_Pending
        Me.lblChkFilterNotMatch.Text = MYLanguage.Str_NotMatch
        Me.LblLocalForeign.Text = MYLanguage.Lbl_LocalOrForeign
        Me.LblReminder.Text = MYLanguage.Str_RemindUnMapFundStock
        Me.BtnRefresh.Text = MYLanguage.Btn_Refresh
        Me.BtnImport.Text = MYLanguage.Btn_Import_Match
        Me.BtnConfirmMatch.Text = MYLanguage.Btn_ConfirmMatch
        Me.BtnMapFund.Text = MYLanguage.Btn_MapFund
        Me.BtnMapStock.Text = MYLanguage.Btn_MapStock
        Me.BtnCTMReport.Text = MYLanguage.btn_CTMReport
        Me.BtnBroker.Text = MYLanguage.btn_CTMBroker

        Me.XtraTabPageMatch.Text = MYLanguage.Hdr_Match
        Me.XtraTabPageMatched.Text = MYLanguage.Hdr_MatchedTrades

        Me.DtTradeDate.SuperTip = GetSuperTips(MYLanguage.Stt_TradeDate, MYLanguage.Stc_TradeDate)
        Me.BtnRefresh.SuperTip = GetSuperTips(MYLanguage.Stt_Refresh, MYLanguage.Stc_Refresh)
        Me.BtnImport.SuperTip = GetSuperTips(MYLanguage.Stt_Import_Match, MYLanguage.Stc_Import_Match)
        Me.BtnConfirmMatch.SuperTip = GetSuperTips(MYLanguage.Stt_ConfirmMatch, MYLanguage.Stc_ConfirmMatch)
        Me.BtnMapFund.SuperTip = GetSuperTips(MYLanguage.Stt_Mapping, MYLanguage.Stc_CTMMapFund)
        Me.BtnMapStock.SuperTip = GetSuperTips(MYLanguage.Stt_Mapping, MYLanguage.Stc_CTMMapStock)
        Me.BtnCTMReport.SuperTip = GetSuperTips(MYLanguage.Stt_CTMReport, MYLanguage.Stc_CTMReport)
        Me.BtnBroker.SuperTip = GetSuperTips(MYLanguage.Stt_CTMBroker, MYLanguage.Stc_CTMBroker)

        Me.gvColTranCount.ToolTip = MYLanguage.Str_TotalNumberOfTransaction
        Me.gvColLocalTranCount.ToolTip = MYLanguage.Str_TotalNumberOfLocalTransaction

        Me.gvColCPCode.Caption = MYLanguage.Col_Brokers
        Me.gvColBICCode.Caption = MYLanguage.Col_BrokerBIC
        Me.gvColStatus.Caption = MYLanguage.Col_Status


        Me.gvColMS.Caption = MYLanguage.Col_MatchStatus
        Me.gvColBrokerBIC.Caption = MYLanguage.Col_Brokers
        Me.gvColTrnCode.Caption = MYLanguage.Col_TranCode
        Me.gvColStockCode.Caption = MYLanguage.Col_StockCode
        Me.gvColDealPrice.Caption = MYLanguage.Col_Price
        Me.gvColFundCode.Caption = MYLanguage.Col_FundCode
        ' Match-grid columns come in pairs: each _Int column takes the field's own caption and its
        ' _Ext partner the shared Col_MatchValue caption, so the same caption repeats across all
        ' the _Ext columns.
        Me.gvColQty_Int.Caption = MYLanguage.Col_Quantity
        Me.gvColQty_Ext.Caption = MYLanguage.Col_MatchValue


        Me.gvColGP_Int.Caption = MYLanguage.Col_GrossProceed
        Me.gvColGP_Ext.Caption = MYLanguage.Col_MatchValue
        Me.gvColNP_Int.Caption = MYLanguage.Col_NetProceed
        Me.gvColNP_Ext.Caption = MYLanguage.Col_MatchValue
        Me.gvColBF_Int.Caption = MYLanguage.Col_BrokerageFee
        Me.gvColBF_Ext.Caption = MYLanguage.Col_MatchValue
        Me.gvColCF_Int.Caption = MYLanguage.Col_ClearingFee
        Me.gvColCF_Ext.Caption = MYLanguage.Col_MatchValue
        Me.gvColSD_Int.Caption = MYLanguage.Col_StampDuty
        Me.gvColSD_Ext.Caption = MYLanguage.Col_MatchValue
        Me.gvColGST_Int.Caption = MYLanguage.Col_SSTAmt
        Me.gvColGST_Ext.Caption = MYLanguage.Col_MatchValue
        Me.gvColAI_Int.Caption = MYLanguage.Col_AccruedInterest
        Me.gvColAI_Ext.Caption = MYLanguage.Col_MatchValue
        Me.gvColOF_Int.Caption = MYLanguage.Col_OtherFees
        Me.gvColOF_Ext.Caption = MYLanguage.Col_MatchValue

        Me.gvColClientBIC.Caption = MYLanguage.Col_ClientBIC
        Me.gvColCurrency.Caption = MYLanguage.Col_CurrencyCode
        Me.gvColBlockQty.Caption = MYLanguage.Col_BlockQty
        Me.gvColBlockGrossProceed.Caption = MYLanguage.Col_BlockGrossProceed
        Me.gvColStockName.Caption = MYLanguage.Col_StockName


        ' Matched-grid columns carry one caption per field and have no Col_MatchValue partners.
        Me.gvColMatchedMS.Caption = MYLanguage.Col_MatchStatus
        Me.gvColMatchedBrokerBIC.Caption = MYLanguage.Col_Brokers
        Me.gvColMatchedTrnCode.Caption = MYLanguage.Col_TranCode
        Me.gvColMatchedStockCode.Caption = MYLanguage.Col_StockCode
        Me.gvColMatchedDealPrice.Caption = MYLanguage.Col_Price
        Me.gvColMatchedFundCode.Caption = MYLanguage.Col_FundCode
        Me.gvColMatchedQty.Caption = MYLanguage.Col_Quantity
        Me.gvColMatchedGP.Caption = MYLanguage.Col_GrossProceed
        Me.gvColMatchedNP.Caption = MYLanguage.Col_NetProceed
        Me.gvColMatchedBF.Caption = MYLanguage.Col_BrokerageFee
        Me.gvColMatchedCF.Caption = MYLanguage.Col_ClearingFee
        Me.gvColMatchedSD.Caption = MYLanguage.Col_StampDuty
        Me.gvColMatchedGST.Caption = MYLanguage.Col_SSTAmt
        Me.gvColMatchedAI.Caption = MYLanguage.Col_AccruedInterest
        Me.gvColMatchedOF.Caption = MYLanguage.Col_OtherFees
        Me.gvColMatchedClientBIC.Caption = MYLanguage.Col_ClientBIC
        Me.gvColMatchedCurrency.Caption = MYLanguage.Col_CurrencyCode
        Me.gvColMatchedBlockQty.Caption = MYLanguage.Col_BlockQty
        Me.gvColmatchedBlockGP.Caption = MYLanguage.Col_BlockGrossProceed

    End Sub

    Private Sub Initial()
        Try


            ' The date picker starts on the business date returned by GetBoBizDate(0, 0), and the
            ' next line selects index 0 in the cycle combo.
            Me.DtTradeDate.DateTime = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
            Me.CmbLocalForeign.SelectedIndex = 0

            sMYCTM_BIC = FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("CTM_MY_BIC")
            ' CInt throws when the setting is not numeric, and the Catch below hands that to the
            ' presentation policy. A value other than 0 or 1 matches no Case, so the import button
            ' text and the action column keep their previous state.
            iCTMMode = CInt(FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("CTMMode"))
            Select Case iCTMMode
                Case 0 '' Match
                    Me.BtnImport.Text = MYLanguage.Btn_Import_Match
                    Me.gvColAction.Visible = True

                Case 1 '' Download
                    Me.BtnImport.Text = MYLanguage.Btn_Download
                    Me.gvColAction.Visible = False

                    DtTradeDate.Properties.MinValue = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(CmbLocalForeign.SelectedIndex, 0)
                    DtTradeDate.Properties.MaxValue = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(CmbLocalForeign.SelectedIndex, 0)
            End Select
            Me.GridMatch.DataSource = Nothing
            ' All five match-status filters start unchecked.
            Me.ChkFilterMatch.CheckState = CheckState.Unchecked
            Me.ChkFilterPending.CheckState = CheckState.Unchecked
            Me.ChkFilterForceMatch.CheckState = CheckState.Unchecked
            Me.ChkFilterNotMatch.CheckState = CheckState.Unchecked
            Me.ChkFilterToleranceMatch.CheckState = CheckState.Unchecked
            Me.GridViewMatch.BestFitColumns()

            ' Resets the counter and the newline-separated list that ImportBrokerTransaction fills
            ' with stock codes lacking a local mapping; iNewStock = 0 is what makes the next
            ' unmapped code start the list instead of being appended.
            iNewStock = 0
            sNewStocks = ""
            ' The reminder is hidden only here; LoadBrokerStatus only ever shows it, so it stays
            ' visible until Initial runs again.
            Me.LblReminder.Visible = False
        Catch ex As Exception
            ' HandleException returning True means the policy wants the exception rethrown;
            ' otherwise it is swallowed and the control stays as far as it got.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the broker grid: fetches brokers for the current mode, adds five computed columns
    ''' and fills them per broker with several service calls each, so the work grows with the number
    ''' of brokers. It then refreshes the matched trades before binding.
    ''' </summary>
    Private Sub LoadBrokerStatus()

        Try

            ' The grid is unbound and DTUnMap emptied first, so codes found for a previous date or
            ' cycle are not carried into this load.
            Me.GridBroker.DataSource = Nothing
            Me.DTUnMap.Rows.Clear()
            Dim DT As New dsSDFCP.aaAAACounterPartySdfDataTable
            Select Case iCTMMode
                Case 0 '' Match
                    ' In match mode the current-cycle query is used only when the chosen date
                    ' equals the business date for the selected cycle; any other date, earlier or
                    ' later, goes to the history query. Example: with a business date of the 10th,
                    ' picking the 10th reads the current cycle and picking the 9th reads history.
                    If DtTradeDate.DateTime.Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(CmbLocalForeign.SelectedIndex, 0) Then
                        DT = FendarenServiceRef.FendarenServices.SDFCPService.GetCounterPartyByCTM_Cycle_TradeDate(CmbLocalForeign.SelectedIndex, DtTradeDate.DateTime.Date)
                    Else
                        DT = FendarenServiceRef.FendarenServices.SDFCPService.GetCounterPartyByCTM_Cycle_HistoryDate(CmbLocalForeign.SelectedIndex, DtTradeDate.DateTime.Date)
                    End If
                Case 1 '' Download
                    ' Download mode lists CTM brokers without passing the date or the cycle.
                    DT = FendarenServiceRef.FendarenServices.SDFCPService.GetCounterPartyByCTM()
            End Select

            ' These columns are added to the typed table after it is returned, so they are read
            ' and written by name, as DT(i)("Status"), rather than through typed properties.
            DT.Columns.Add(New DataColumn("Status", GetType(String)))
            DT.Columns.Add(New DataColumn("TranCount", GetType(Integer)))
            DT.Columns.Add(New DataColumn("LocalTranCount", GetType(Integer)))
            DT.Columns.Add(New DataColumn("UnMatchFund", GetType(Integer)))
            DT.Columns.Add(New DataColumn("UnMatchStock", GetType(Integer)))

            For i As Integer = 0 To DT.Rows.Count - 1
                ' TranCount is the number of trades the CTM import service holds for this broker
                ' against the company's own BIC, on the chosen date and cycle.
                DT(i)("TranCount") = FendarenServiceRef.FendarenServices.CTM_WCFImportTranService.GetTranCountByBrokerClientTradeDateCycle(DT(i).BICCode, sMYCTM_BIC, DtTradeDate.DateTime.Date, CmbLocalForeign.SelectedIndex)

                Dim DTBrokerRefNoTran As New DsProEqtFo.FoEqtPositionTrn_CTMDataTable
                Select Case iCTMMode
                    Case 0 '' Match
                        DTBrokerRefNoTran = FendarenServiceRef.FendarenServices.RadarStockService.GetFoEqtPositionTrn_CTM_Broker_Date_Cycle(DT(i).qCPCode, DtTradeDate.DateTime.Date, CmbLocalForeign.SelectedIndex)
                        ' In match mode LocalTranCount is the number of local position rows for
                        ' the broker, date and cycle; download mode instead asks for a count by
                        ' broker and cycle only, without the date.
                        DT(i)("LocalTranCount") = DTBrokerRefNoTran.Rows.Count
                    Case 1 '' Download
                        DT(i)("LocalTranCount") = FendarenServiceRef.FendarenServices.RadarStockService.GetCTMDownloadTradeCountByBrokerByCycle(DT(i).qCPCode, CmbLocalForeign.SelectedIndex)
                End Select

                ' Rows already in the matching-engine table for this BIC, date and cycle; any such
                ' row makes the broker Matched whatever the counts are.
                Dim DTTran As RS_MatchingEngine.DsProGenFo.FoCTMPositionTrnDataTable = FendarenServiceRef.FendarenServices.MatchingEngineService.GetFoCTMPositionTrnByBIC_Date_Cycle(DT(i).BICCode, DtTradeDate.DateTime.Date, CmbLocalForeign.SelectedIndex)


                ' Both counters start at 0 so that Matched and Downloaded brokers, which are never
                ' scanned, show zero.
                DT(i)("UnMatchFund") = 0
                DT(i)("UnMatchStock") = 0
                ' Status is decided in order: Matched if matching-engine rows exist; in download
                ' mode, Downloaded if local rows exist; otherwise Ready when CTM has trades and
                ' Pending when it has none. Example: download mode, no matching rows and
                ' LocalTranCount 3 gives Downloaded even with TranCount 0.
                If DTTran.Rows.Count > 0 Then
                    DT(i)("Status") = "Matched"
                Else
                    If iCTMMode = 1 And DT(i)("LocalTranCount") > 0 Then
                        DT(i)("Status") = "Downloaded"
                    Else

                        If DT(i)("TranCount") > 0 Then
                            DT(i)("Status") = "Ready"
                        Else
                            DT(i)("Status") = "Pending"
                        End If

                        ' The unmapped-code table is built once, and only for brokers that end up
                        ' Ready or Pending. Rows from every such broker are kept.
                        If Me.DTUnMap Is Nothing OrElse Not Me.DTUnMap.Columns.Contains("Type") Then
                            Me.DTUnMap = New DataTable
                            Me.DTUnMap.TableName = "UnMapDT"
                            Me.DTUnMap.Columns.Add(New DataColumn("Type", GetType(String)))
                            Me.DTUnMap.Columns.Add(New DataColumn("Code", GetType(String)))
                            Me.DTUnMap.Columns.Add(New DataColumn("Value", GetType(String)))
                        End If

                        Dim DTQMPTran As New CTM_WCFImportTran.CTM.CTMPositionTrnDataTable
                        DTQMPTran = FendarenServiceRef.FendarenServices.CTM_WCFImportTranService.GetTransactionByBrokerClientTradeDateCycle(DT(i).BICCode, sMYCTM_BIC, DtTradeDate.DateTime.Date, CmbLocalForeign.SelectedIndex)



                        ' ToTable(True, ...) keeps one row per distinct fund code, so a fund
                        ' appearing on many trades is looked up and counted once per broker. A
                        ' lookup result of "N/A" is what marks a code as unmapped.
                        Dim DTdistinctFund As DataTable = DTQMPTran.DefaultView.ToTable(True, "qFundCode")

                        For ii As Integer = 0 To DTdistinctFund.Rows.Count - 1
                            If FendarenServiceRef.FendarenServices.MatchingEngineService.GetFundLocalCodeByExtCode(DTdistinctFund(ii)("qFundCode")) = "N/A" Then
                                ' Example: trades with fund codes A, A and B where only B has no
                                ' local code give UnMatchFund = 1 and one Fund row in DTUnMap.
                                DT(i)("UnMatchFund") += 1

                                Dim NewRow As DataRow = Me.DTUnMap.NewRow
                                NewRow("Type") = "Fund"
                                NewRow("Code") = DTdistinctFund(ii)("qFundCode")
                                NewRow("Value") = ""
                                ' Codes are made distinct per broker only, so an unmapped code
                                ' shared by two brokers is added to DTUnMap twice.
                                Me.DTUnMap.Rows.Add(NewRow)
                            End If
                        Next

                        ' The same distinct-then-lookup pass for stock codes, counting into
                        ' UnMatchStock and adding Stock rows with an empty Value.
                        Dim DTdistinctStock As DataTable = DTQMPTran.DefaultView.ToTable(True, "qStockCode")

                        For ii As Integer = 0 To DTdistinctStock.Rows.Count - 1
                            If FendarenServiceRef.FendarenServices.MatchingEngineService.GetStockLocalCodeByExtCode(DTdistinctStock(ii)("qStockCode")) = "N/A" Then
                                DT(i)("UnMatchStock") += 1

                                Dim NewRow As DataRow = Me.DTUnMap.NewRow
                                NewRow("Type") = "Stock"
                                NewRow("Code") = DTdistinctStock(ii)("qStockCode")
                                NewRow("Value") = ""
                                Me.DTUnMap.Rows.Add(NewRow)
                            End If
                        Next
                    End If
                End If
            Next

            ' LoadMatchedTrade runs before the broker grid is bound, and GridMatch is cleared
            ' afterwards, so the match grid is empty after every reload.
            Call LoadMatchedTrade()

            Me.GridBroker.DataSource = DT
            Me.GridMatch.DataSource = Nothing
            Me.GridViewBroker.BestFitColumns()

            ' Any unmapped fund or stock found for a Ready or Pending broker shows the reminder;
            ' nothing here hides it.
            If DTUnMap.Rows.Count > 0 Then
                LblReminder.Visible = True
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Turns one broker's CTM trades into equity position rows. All rows are built in memory and
    ''' sent in one UpdateFoEqtPositionTrn call after the loop, so an exception inside the loop
    ''' means that call is never made.
    ''' </summary>
    Private Sub DownloadBrokerTransaction(v_sBrokerBIC As String, v_sCPCode As String)
        Try


            ' The client BIC is read from settings again instead of from sMYCTM_BIC, so this
            ' method does not depend on the field that Initial sets.
            Dim sClientBIC As String = FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("CTM_MY_BIC")

            Dim DTTran As New CTM_WCFImportTran.CTM.CTMPositionTrnDataTable
            DTTran = FendarenServiceRef.FendarenServices.CTM_WCFImportTranService.GetTransactionByBrokerClientTradeDateCycle(v_sBrokerBIC, sClientBIC, DtTradeDate.DateTime.Date, CmbLocalForeign.SelectedIndex)
            Dim DT As New RS_RadarStock.DsProEqtFo.FoEqtPositionTrnDataTable
            For i As Integer = 0 To DTTran.Rows.Count - 1
                ' sign is +1 for trade code "SP" and -1 for any other code; it only affects
                ' GrossProceed and NetProceed below.
                Dim sign As Integer = 1
                If DTTran(i).qTrnCode = "SP" Then
                    sign = 1
                Else
                    sign = -1
                End If


                Dim DrEqtFo As RS_RadarStock.DsProEqtFo.FoEqtPositionTrnRow
                DrEqtFo = DT.NewFoEqtPositionTrnRow
                ' Each row takes a fresh run number from the "EQT" series and reuses it as the
                ' stock transaction ID.
                DrEqtFo.qOrderID = FendarenServiceRef.FendarenServices.UtilityService.GetFendarenRunNo("EQT")
                DrEqtFo.qStkTrnID = DrEqtFo.qOrderID
                DrEqtFo.OrderGrpID = "CTM"
                DrEqtFo.qInstructionID = "N/A"
                DrEqtFo.qTrnCode = DTTran(i).qTrnCode
                ' External fund and stock codes are trimmed before lookup. The result is not
                ' checked here, so an unmapped code is stored as the lookup returns it and the row
                ' is still saved.
                DrEqtFo.qFundCode = FendarenServiceRef.FendarenServices.MatchingEngineService.GetFundLocalCodeByExtCode(Trim(DTTran(i).qFundCode))
                DrEqtFo.qStockCode = FendarenServiceRef.FendarenServices.MatchingEngineService.GetStockLocalCodeByExtCode(Trim(DTTran(i).qStockCode))
                ' The manager code is looked up in the fund table using the local fund code just
                ' resolved.
                DrEqtFo.qManagerCode = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("qManagerCode", "aaAAAFundSdf", "qFundCode", DrEqtFo.qFundCode, "")
                DrEqtFo.SettCurrency = DTTran(i).SettCurrency
                DrEqtFo.OrderQty = DTTran(i).AllocationQuantity
                ' Order and allocation amounts take the absolute gross proceed, while GrossProceed
                ' and NetProceed below keep a sign.
                DrEqtFo.OrderMV = Math.Abs(DTTran(i).AllocationGrossProceed)
                DrEqtFo.OrderCost = Math.Abs(DTTran(i).AllocationGrossProceed)
                DrEqtFo.OrderPrice = DTTran(i).DealPrice
                DrEqtFo.WSPrice = 0.0
                DrEqtFo.qIssuerCode = "N/A"
                DrEqtFo.qIssuerGrpCode = "N/A"
                DrEqtFo.AlloQty = DTTran(i).AllocationQuantity
                DrEqtFo.AlloMv = Math.Abs(DTTran(i).AllocationGrossProceed)
                DrEqtFo.AlloCost = Math.Abs(DTTran(i).AllocationGrossProceed)
                DrEqtFo.AlloPrice = DTTran(i).DealPrice
                DrEqtFo.WSProfit = 0
                DrEqtFo.WSSettledValue = 0
                ' Example: an "SP" trade with AllocationGrossProceed 1000 stores -1000; a trade
                ' with any other code and 1000 stores 1000. A negative incoming amount flips each
                ' result again.
                DrEqtFo.GrossProceed = -DTTran(i).AllocationGrossProceed * sign
                DrEqtFo.NetProceed = -DTTran(i).AllocationNetProceed * sign
                DrEqtFo.TradeDate = DTTran(i).TradeDate
                DrEqtFo.SettleDate = DTTran(i).SettleDate
                DrEqtFo.ValueDate = DTTran(i).TradeDate
                DrEqtFo.CrossTrade = 0
                DrEqtFo.CDOrder = 0
                DrEqtFo.GTC = 0
                DrEqtFo.CustodianCode = "N/A"
                DrEqtFo.qCPCode = v_sCPCode
                DrEqtFo.MarriedDeal = "NO"
                DrEqtFo.MarriedBroRate = 0.0

                ' The settlement-to-fund rate is 1 only when the settlement currency equals the
                ' fund's currency; otherwise 0 is stored.
                If DrEqtFo.SettCurrency = FendarenServiceRef.FendarenServices.UtilityService.GetFundCurrency(DrEqtFo.qFundCode) Then
                    DrEqtFo.ExchgRateSF = 1
                Else
                    DrEqtFo.ExchgRateSF = 0
                End If

                DrEqtFo.BrokerageFee = DTTran(i).AllocationCommission
                DrEqtFo.ClearingFee = DTTran(i).ClearingFee
                DrEqtFo.StampDuty = DTTran(i).StampDuty
                DrEqtFo.OtherFee = DTTran(i).OtherFee
                DrEqtFo.VAT = DTTran(i).GST
                DrEqtFo.VATF = 0.0
                DrEqtFo.SalesTax = 0.0
                DrEqtFo.TransactionLevy = 0.0
                DrEqtFo.GSTRevCharge = 0.0
                DrEqtFo.Uploaded = "F"
                DrEqtFo.OmgeoFlag = "MF"
                DrEqtFo.Inactive = 0
                DrEqtFo.ErrDesc = ""
                DrEqtFo.Remark = ""
                DrEqtFo.VWAP = ""
                DrEqtFo.OrderChannel = "Manual"
                DrEqtFo.qOrderBreachID = "N/A"
                DrEqtFo.qAlloBreachID = "N/A"
                ' FXCurrency repeats the settlement currency, with a rate of 1 and a zero FX net
                ' proceed.
                DrEqtFo.FXCurrency = DTTran(i).SettCurrency
                DrEqtFo.FXRate = 1
                DrEqtFo.FXNetProceed = 0.0
                DrEqtFo.ApprovedDate = "1/1/3000"
                DrEqtFo.ApprovedBy = ""
                DrEqtFo.DealerKeyInDate = "1/1/3000"
                DrEqtFo.DealerKeyInBy = "CTM"
                ' KeyInDate takes the local clock time of the download and KeyInBy the signed-in
                ' user.
                DrEqtFo.KeyInDate = Date.Now
                DrEqtFo.KeyInBy = SecurityManager.CurrentUser.U_ID
                DT.Rows.Add(DrEqtFo)
            Next

            Call FendarenServiceRef.FendarenServices.RadarStockService.UpdateFoEqtPositionTrn(DT)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub


    ''' <summary>
    ''' Copies one broker's CTM trades into the matching-engine table as pending rows for the
    ''' selected cycle, saved together by one UpdateFoCTMPositionTrn call after the loop. Stock
    ''' codes without a local mapping are still imported, and are also recorded in sNewStocks and
    ''' iNewStock.
    ''' </summary>
    Private Sub ImportBrokerTransaction(ByVal v_sBrokerBIC As String)
        Try

            Dim ClentBIC As String = FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("CTM_MY_BIC")

            Dim dtCTMPositionTrn As New CTM_WCFImportTran.CTM.CTMPositionTrnDataTable
            dtCTMPositionTrn = FendarenServiceRef.FendarenServices.CTM_WCFImportTranService.GetTransactionByBrokerClientTradeDateCycle(v_sBrokerBIC, ClentBIC, DtTradeDate.DateTime.Date, CmbLocalForeign.SelectedIndex)

            Dim dtFoCTMPositionTrn As New RS_MatchingEngine.DsProGenFo.FoCTMPositionTrnDataTable


            For i As Integer = 0 To dtCTMPositionTrn.Rows.Count - 1
                Dim DrEqtFo As RS_MatchingEngine.DsProGenFo.FoCTMPositionTrnRow
                DrEqtFo = dtFoCTMPositionTrn.NewFoCTMPositionTrnRow
                ' Each row gets a fresh ID from the "CTM" run-number series, and its block and
                ' allocation IDs are fixed to "N/A".
                DrEqtFo.qCTMID = FendarenServiceRef.FendarenServices.UtilityService.GetFendarenRunNo("CTM")
                DrEqtFo.qBlockID = "N/A"
                DrEqtFo.qAllocationID = "N/A"
                DrEqtFo.BrokerBIC = v_sBrokerBIC
                DrEqtFo.ClientBIC = ClentBIC
                DrEqtFo.qProductType = "EQT"
                DrEqtFo.qTrnCode = dtCTMPositionTrn(i).qTrnCode
                DrEqtFo.TradeDate = dtCTMPositionTrn(i).TradeDate
                DrEqtFo.qStockCode = FendarenServiceRef.FendarenServices.MatchingEngineService.GetStockLocalCodeByExtCode(Trim(dtCTMPositionTrn(i).qStockCode))
                ' "N/A" marks an unmapped stock. The first such code starts sNewStocks and later
                ' ones are appended on new lines, once per trade rather than once per code, and
                ' both fields keep growing across calls until Initial resets them. Example:
                ' unmapped codes X, X and Y give iNewStock 3 and three lines.
                If DrEqtFo.qStockCode = "N/A" Then
                    If iNewStock = 0 Then
                        sNewStocks = Trim(dtCTMPositionTrn(i).qStockCode)
                    Else
                        sNewStocks &= vbCrLf & Trim(dtCTMPositionTrn(i).qStockCode)
                    End If
                    iNewStock += 1
                End If

                DrEqtFo.DealPrice = dtCTMPositionTrn(i).DealPrice
                DrEqtFo.SettleDate = dtCTMPositionTrn(i).SettleDate
                DrEqtFo.SettCurrency = dtCTMPositionTrn(i).SettCurrency
                DrEqtFo.Block_Quantity = dtCTMPositionTrn(i).Block_Quantity
                ' Block and allocation amounts are stored as absolute values, except
                ' AllocationCommission and the fees, which keep the sign they arrive with.
                DrEqtFo.Block_GrossProceed = Math.Abs(dtCTMPositionTrn(i).Block_GrossProceed)
                DrEqtFo.Block_Commission = Math.Abs(dtCTMPositionTrn(i).Block_Commission)
                DrEqtFo.qFundCode = FendarenServiceRef.FendarenServices.MatchingEngineService.GetFundLocalCodeByExtCode(Trim(dtCTMPositionTrn(i).qFundCode))
                DrEqtFo.AllocationQuantity = dtCTMPositionTrn(i).AllocationQuantity
                DrEqtFo.AllocationGrossProceed = Math.Abs(dtCTMPositionTrn(i).AllocationGrossProceed)
                DrEqtFo.AllocationNetProceed = Math.Abs(dtCTMPositionTrn(i).AllocationNetProceed)
                DrEqtFo.AllocationCommission = dtCTMPositionTrn(i).AllocationCommission
                DrEqtFo.ClearingFee = dtCTMPositionTrn(i).ClearingFee
                DrEqtFo.StampDuty = dtCTMPositionTrn(i).StampDuty
                DrEqtFo.GST = dtCTMPositionTrn(i).GST
                DrEqtFo.AccInt = 0
                DrEqtFo.OtherFee = dtCTMPositionTrn(i).OtherFee
                ' Each imported row starts Pending and unvalidated, with Cycle taken from the
                ' combo index; ValidatedDate is still filled with the current time while Validated
                ' is False.
                DrEqtFo.MatchStatus = "P" '' Pending
                DrEqtFo.Source = "CSV"
                DrEqtFo.Remarks = ""
                DrEqtFo.BrokerRefNo = ""
                DrEqtFo.Cycle = CmbLocalForeign.SelectedIndex
                DrEqtFo.Validated = False
                DrEqtFo.ValidatedDate = Date.Now
                DrEqtFo.ValidatedBy = ""
                dtFoCTMPositionTrn.Rows.Add(DrEqtFo)
            Next
            Call FendarenServiceRef.FendarenServices.MatchingEngineService.UpdateFoCTMPositionTrn(dtFoCTMPositionTrn)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
