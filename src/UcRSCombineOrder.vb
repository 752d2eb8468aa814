''' <summary>
''' Lets a user pick a stock, broker and buy or sell mode, list the matching equity orders, tick
''' some of them, and merge the ticked ones into one new order group with one position row per fund.
''' LoadGrid fills DTOrder from the service and adds a Boolean Select column. The grid, the custom
''' footer sums, the group-wide ticking in CellValueChanged and CombineOrder all read that column.
''' CombineOrder builds merged rows in DTResult, re-stamps each original group as combined and
''' reverses its approvals, then saves both inside one transaction scope. Init resets the tables and
''' editors at construction and again after a successful combine. Every handler sends exceptions
''' through the presentation exception policy and rethrows only when the policy asks for it.
''' </summary>
Public Class UcRSCombineOrder
    ''' <summary>
    ''' Holds the merged rows that CombineOrder builds, one per fund code among the ticked orders.
    ''' Init clears it, so each combine starts from an empty table.
    ''' </summary>
    Dim DTResult As New FendarenServiceRef.RS_RadarStock.DsProEqtFo.FoEqtPositionTrnDataTable
    ''' <summary>
    ''' Replaced wholesale by LoadGrid with the service result. Its extra Select column is where the
    ''' screen records which orders are ticked.
    ''' </summary>
    Dim DTOrder As New FendarenServiceRef.RS_RadarStock.DsProEqtFo.FoEqtPositionTrnDataTable
    ''' <summary>
    ''' These running totals back the OrderQty and AlloQty footer summaries respectively and are
    ''' reset at each Start.
    ''' </summary>
    Dim dCustomSum As Double
    Dim dCustomSumAllo As Double

    ''' <summary>
    ''' Sets captions, group titles and super tips from MYLanguage. It only changes text, never data
    ''' or bindings.
    ''' </summary>
    Private Sub ApplyUIText()
        LblStockCode.Text = MYLanguage.Lbl_StockCode
        LblBroker.Text = MYLanguage.Lbl_Broker
        LblMode.Text = MYLanguage.Lbl_Mode
        GvColPrice.Caption = MYLanguage.Col_PriceOrder
        GvColOrderQty.Caption = MYLanguage.Col_QuantityOrder
        GvColAlloPrice.Caption = MYLanguage.Col_PriceAllo
        GvColAlloQty.Caption = MYLanguage.Col_QuantityAllo
        GvColBrokerage.Caption = MYLanguage.Col_Brokerage
        GvColClearingFee.Caption = MYLanguage.Col_ClearingFee
        GvColStampDuty.Caption = MYLanguage.Col_StampDuty
        GvColOtherFee.Caption = MYLanguage.Col_OtherFees
        GvColGST.Caption = MYLanguage.Col_SSTAmt
        GvColVATF.Caption = MYLanguage.Col_FVAT
        GvColSalesTax.Caption = MYLanguage.Col_FSalesTax
        GvColTranLevy.Caption = MYLanguage.Col_FTransactionLevy
        GvColGSTRevCharge.Caption = MYLanguage.Col_GSTRevCharge
        GvColNetProceed.Caption = MYLanguage.Col_NetProceed
        GvColOrderGrpID.Caption = MYLanguage.Col_OrderGrpId
        GvColFundCode.Caption = MYLanguage.Col_FundCode
        GvColDealer.Caption = MYLanguage.Col_Dealer
        GvColTrnCode.Caption = MYLanguage.Col_TranCode


        GrpSelection.Text = MYLanguage.Hdr_SelectionCriteria
        BtnListOrder.Text = MYLanguage.Btn_ListOnly

        GrpOrder.Text = MYLanguage.Hdr_OrderRelatedInformation
        BtnCombine.Text = MYLanguage.Btn_Combine

        CmbStock.SuperTip = GetSuperTips(MYLanguage.Stt_Stock, MYLanguage.Stc_StockSelectCombination)
        CmbBroker.SuperTip = GetSuperTips(MYLanguage.Stt_BrokerCode, MYLanguage.Stc_BrokerCode)
        CmbBuySell.SuperTip = GetSuperTips(MYLanguage.Stt_TransactionMode, MYLanguage.Stc_TransactionMode)
        BtnListOrder.SuperTip = GetSuperTips(MYLanguage.Stt_List, MYLanguage.Stc_ListRec)
        BtnCombine.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_SaveCombine)
    End Sub

    Public Sub New()
        InitializeComponent()
        ' ApplyUIText and Init both touch designer-created controls, so they must run after
        ' InitializeComponent.
        ApplyUIText()
        Init()
    End Sub

#Region "Function"
    ''' <summary>
    ''' Asks the service for combinable stocks each time it runs. The data source is dropped first,
    ''' so an empty result leaves nothing to pick. Columns and members are rebuilt only when rows
    ''' come back. qStockCode is both display and value, so CmbStock.Text later holds the code
    ''' itself.
    ''' </summary>
    Private Sub CmbStockLoad()
        Try
            Dim DTStock As FendarenServiceRef.RS_RadarStock.DsProEqtFo.pv_FoEqtPositionTrnSecuritySdfSelectDataTable = FendarenServiceRef.FendarenServices.RadarStockService.GetFoEqtCombinationStockList()

            CmbStock.Properties.DataSource = Nothing
            If DTStock.Rows.Count > 0 Then
                CmbStock.Properties.Columns.Clear()
                CmbStock.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qStockCode", 100, MYLanguage.Col_StockCode))
                CmbStock.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("StockName", 250, MYLanguage.Col_StockName))
                CmbStock.Properties.DisplayMember = "qStockCode"
                CmbStock.Properties.ValueMember = "qStockCode"
                CmbStock.Properties.DataSource = DTStock
            End If
        Catch ex As Exception
            ' HandleException returns True when the policy wants the exception rethrown. Otherwise
            ' the policy handles it and the method simply returns. Every handler below uses the
            ' same pattern.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbBrokerLoad()
        Try
            ' Brokers are filtered by the stock code currently shown in CmbStock, so a stock must
            ' be chosen first for a useful list. An empty result behaves the same way as in
            ' CmbStockLoad.
            Dim DTBroker As FendarenServiceRef.RS_RadarStock.DsProEqtFo.pv_FoEqtPositionTrnSecuritySdfSelectByBrokerDataTable = FendarenServiceRef.FendarenServices.RadarStockService.GetFoEqtOrderData_BrokerByStock(CmbStock.Text)
            CmbBroker.Properties.DataSource = Nothing
            If DTBroker.Rows.Count > 0 Then
                CmbBroker.Properties.Columns.Clear()
                CmbBroker.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qCPCode", 100, MYLanguage.Col_Brokers))
                CmbBroker.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CPName", 250, MYLanguage.Col_CounterPartyName))
                CmbBroker.Properties.DisplayMember = "qCPCode"
                CmbBroker.Properties.ValueMember = "qCPCode"
                CmbBroker.Properties.DataSource = DTBroker
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region


    Private Sub CmbBroker_Click(sender As Object, e As EventArgs) Handles CmbBroker.Click
        Try
            ' The broker list is reloaded on every click so it follows the latest stock choice.
            ' The popup is then opened through a late-bound call on sender.
            CmbBrokerLoad()
            sender.ShowPopup()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnListOrder_Click(sender As Object, e As EventArgs) Handles BtnListOrder.Click
        Try
            ' A bound grid means the user may already have ticked orders. Reloading rebuilds
            ' DTOrder and loses every tick, so confirmation is asked first.
            If Not IsNothing(GridOrder.DataSource) Then
                If MessageBox.Show(MYLanguage.Str_ResetScreen, MYLanguage.Str_Reset, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    LoadGrid()
                End If
            Else
                LoadGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbStock_Click(sender As Object, e As EventArgs) Handles CmbStock.Click
        Try
            ' Refreshes the stock list from the service on every click, before the popup opens.
            CmbStockLoad()
            sender.ShowPopup()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridViewOrder_CustomSummaryCalculate(sender As Object, e As DevExpress.Data.CustomSummaryEventArgs) Handles GridViewOrder.CustomSummaryCalculate
        Try
            ' One handler serves both custom summaries. The summary item's field name picks the
            ' running total: AlloQty uses the allocation total, and any other field uses the order
            ' total.
            Dim bAllo As Boolean = DirectCast(e.Item, DevExpress.XtraGrid.GridSummaryItem).FieldName = "AlloQty"
            If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Start Then
                If bAllo Then dCustomSumAllo = 0 Else dCustomSum = 0
            End If

            If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Calculate Then
                ' Only ticked rows count, so the footers show the totals that would be combined.
                ' For example, ticked rows with OrderQty 100 and 300 plus an unticked 50 give 400.
                If sender.GetRowCellValue(e.RowHandle, "Select") Then
                    If bAllo Then dCustomSumAllo += Convert.ToDecimal(e.FieldValue) Else dCustomSum += Convert.ToDecimal(e.FieldValue)
                End If
            End If
            If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Finalize Then
                ' At Finalize the accumulated total is handed to the grid, and the column widths
                ' are then refitted.
                e.TotalValue = IIf(bAllo, dCustomSumAllo, dCustomSum)
                sender.BestFitColumns()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnCombine_Click(sender As Object, e As EventArgs) Handles BtnCombine.Click
        Try
            If MessageBox.Show(MYLanguage.Str_ConfirmCombineOrder, MYLanguage.Str_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' Counts ticked rows, not distinct groups, and needs at least two. Because ticking
                ' spreads across an order group, two rows of one group already pass. A single
                ' ticked row gets an error message instead of a combine.
                Dim iCount As Integer = 0
                For n As Integer = 0 To DTOrder.Rows.Count - 1
                    If DTOrder(n)("Select") Then
                        iCount += 1
                    End If
                Next
                If iCount > 1 Then
                    Call CombineOrder()
                Else
                    MessageBox.Show(MYLanguage.Str_AtLeast2Record, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)


                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridViewOrder_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridViewOrder.CellValueChanged
        Try
            ' Ticking spreads to the whole order group. The focused row's OrderGrpID display text
            ' is compared with every row in DTOrder, and each match gets the same Select value.
            ' The state is read from the focused row, whatever cell changed. For example, ticking
            ' one row of a three-row group ticks all three.
            If CBool(GridViewOrder.GetRowCellValue(GridViewOrder.FocusedRowHandle, "Select")) = True Then
                Dim sOrdGrp As String = GridViewOrder.GetRowCellDisplayText(GridViewOrder.FocusedRowHandle, "OrderGrpID")
                For n As Integer = 0 To DTOrder.Rows.Count - 1
                    If DTOrder(n)("OrderGrpID") = sOrdGrp Then
                        DTOrder(n)("Select") = True
                    End If
                Next
            Else
                Dim sOrdGrp As String = GridViewOrder.GetRowCellDisplayText(GridViewOrder.FocusedRowHandle, "OrderGrpID")
                For n As Integer = 0 To DTOrder.Rows.Count - 1
                    If DTOrder(n)("OrderGrpID") = sOrdGrp Then
                        DTOrder(n)("Select") = False
                    End If
                Next
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub ChkSelect_CheckedChanged(sender As Object, e As EventArgs) Handles ChkSelect.CheckedChanged
        Try
            ' Moving focus to the order group box is the only effect. The selection state lives in
            ' DTOrder's Select column, not in this control.
            GrpOrder.Focus()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#Region "Function"
    Public Sub Init()
        Try
            ' Index 0 is the mode that LoadGrid maps to transaction code SP. Any other index maps
            ' to SS.
            CmbBuySell.SelectedIndex = 0
            DTResult.Clear()
            DTOrder.Clear()
            ' Unbinding the grid also means BtnListOrder skips its reset prompt the next time it
            ' is clicked.
            GridOrder.DataSource = Nothing
            CmbStock.Enabled = True
            CmbStock.EditValue = ""
            CmbBroker.EditValue = ""
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Public Sub LoadGrid()
        Try
            ' Fetches orders for the stock and broker codes shown in the editors and the chosen
            ' mode. The service returns a new table, so any earlier ticks are discarded.
            DTOrder = FendarenServiceRef.FendarenServices.RadarStockService.GetFoEqtOrderDataByStock_Broker_TranType(CmbStock.Text, CmbBroker.Text, IIf(CmbBuySell.SelectedIndex = 0, "SP", "SS"))
            ' The Select column is added here, not fetched. It starts False on every row, so the
            ' footer sums and the combine count begin at zero.
            Dim selectColumn As New DataColumn("Select", GetType(System.Boolean))
            DTOrder.Columns.Add(selectColumn)
            For n As Integer = 0 To DTOrder.Rows.Count - 1
                DTOrder(n)("Select") = False
            Next
            GridOrder.DataSource = DTOrder
            ' Best fit runs on the focused view after binding, so the column widths match the new
            ' data.
            DirectCast(GridOrder.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Public Sub CombineOrder()
        Try
            ' Complete is only reached after both updates. An exception before that leaves the
            ' scope without completing it.
            Dim sqlTrx As New Transactions.TransactionScope
            Using (sqlTrx)
                Dim iCount As Integer = 0
                Dim DTGrp As DataTable = New DataTable
                Dim selectColumn As New DataColumn("OrderGrpID", GetType(System.String))
                DTGrp.Columns.Add(selectColumn)
                ' One new group number is taken before the loop, so every merged row written in
                ' this call shares it. The original groups are later moved to it as well.
                Dim sNewGrp As String = FendarenServiceRef.FendarenServices.UtilityService.GetFendarenRunNo("SOG")
                For n As Integer = 0 To DTOrder.Rows.Count - 1
                    If DTOrder(n)("Select") = True Then

                        ' DTGrp collects each distinct OrderGrpID among the ticked rows. A linear
                        ' search skips IDs already added, and these groups are re-stamped after
                        ' the loop.
                        Dim bFound As Boolean = False
                        For g As Integer = 0 To DTGrp.Rows.Count - 1
                            If DTGrp(g)("OrderGrpID") = DTOrder(n).OrderGrpID Then
                                bFound = True
                                Exit For
                            End If
                        Next

                        If bFound = False Then
                            Dim dr As DataRow = DTGrp.NewRow()
                            dr("OrderGrpID") = DTOrder(n).OrderGrpID
                            DTGrp.Rows.Add(dr)
                            iCount += 1
                        End If

                        Dim bFoundRecord As Boolean = False
                        Dim drX As FendarenServiceRef.RS_RadarStock.DsProEqtFo.FoEqtPositionTrnRow
                        Dim iRow As Integer = 0
                        ' Merged rows are keyed by fund code alone. The first ticked order for a
                        ' fund creates a row in DTResult, and later ones for the same fund merge
                        ' into it. For example, ticked orders for funds A, B, A yield two result
                        ' rows.
                        For g As Integer = 0 To DTResult.Rows.Count - 1

                            If DTOrder(n).qFundCode = DTResult(g).qFundCode Then
                                iRow = g
                                bFoundRecord = True
                                Exit For
                            End If
                        Next

                        If bFoundRecord = False Then
                            ' A new row gets fresh order and transaction numbers and copies the
                            ' identity, date, custodian, broker and married-deal fields from its
                            ' first order. Flags and working-sheet values are zeroed, and the
                            ' quantities and prices start from that order.
                            drX = DTResult.NewFoEqtPositionTrnRow
                            drX.qOrderID = FendarenServiceRef.FendarenServices.UtilityService.GetFendarenRunNo("SOR")
                            drX.qStkTrnID = FendarenServiceRef.FendarenServices.UtilityService.GetFendarenRunNo("EQT")
                            drX.OrderGrpID = sNewGrp
                            drX.qInstructionID = "N/A"
                            drX.qTrnCode = DTOrder(n).qTrnCode
                            drX.qManagerCode = DTOrder(n).qManagerCode
                            drX.qFundCode = DTOrder(n).qFundCode
                            drX.qStockCode = DTOrder(n).qStockCode
                            drX.SettCurrency = DTOrder(n).SettCurrency
                            drX.qIssuerCode = DTOrder(n).qIssuerCode
                            drX.qIssuerGrpCode = DTOrder(n).qIssuerGrpCode
                            drX.WSPrice = 0
                            drX.WSProfit = 0
                            drX.WSSettledValue = 0
                            drX.TradeDate = DTOrder(n).TradeDate
                            drX.SettleDate = DTOrder(n).SettleDate
                            drX.ValueDate = DTOrder(n).ValueDate
                            drX.CrossTrade = 0
                            drX.CDOrder = 0
                            drX.GTC = 0
                            drX.CustodianCode = DTOrder(n).CustodianCode
                            drX.qCPCode = DTOrder(n).qCPCode
                            drX.MarriedDeal = DTOrder(n).MarriedDeal
                            drX.MarriedBroRate = DTOrder(n).MarriedBroRate
                            drX.ExchgRateSF = DTOrder(n).ExchgRateSF
                            drX.Inactive = 0
                            drX.ErrDesc = ""
                            drX.Remark = ""
                            drX.VWAP = ""
                            drX.OrderChannel = "Manual"

                            drX.qOrderBreachID = "N/A"
                            drX.qAlloBreachID = "N/A"
                            drX.ApprovedDate = "01-01-3000"
                            drX.ApprovedBy = "N/A"

                            ' The key-in fields take the service's system time and record the
                            ' keyer as system.
                            drX.DealerKeyInDate = FendarenServiceRef.FendarenServices.UtilityService.g_dtSysNow  'Current Time
                            drX.DealerKeyInBy = "system"
                            drX.KeyInDate = drX.DealerKeyInDate
                            drX.KeyInBy = "system"
                            drX.OrderQty = DTOrder(n).OrderQty
                            drX.OrderPrice = DTOrder(n).OrderPrice
                            drX.AlloQty = DTOrder(n).AlloQty
                            drX.AlloPrice = DTOrder(n).AlloPrice
                            ' OtherFee is rounded to the settlement currency for each order, and
                            ' merges add further rounded amounts. The stored fee is therefore a
                            ' sum of rounded fees.
                            drX.OtherFee = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(DTOrder(n).OtherFee, DTOrder(n).SettCurrency)

                        Else 'Found Combination
                            drX = DTResult(iRow)
                            ' Each further order for a fund is merged into a quantity-weighted
                            ' average price. Prices 10 and 12 at equal quantities give 11.
                            If drX.OrderQty + DTOrder(n).OrderQty <> 0 Then
                                drX.OrderPrice = Math.Round((drX.OrderQty * drX.OrderPrice + DTOrder(n).OrderQty * DTOrder(n).OrderPrice) / (drX.OrderQty + DTOrder(n).OrderQty), 12, MidpointRounding.AwayFromZero)
                            End If
                            ' Quantity is added only after the average is taken, because the
                            ' formula needs the old quantity. When the combined quantity is zero,
                            ' the price stays as it was.
                            drX.OrderQty += DTOrder(n).OrderQty
                            If drX.AlloQty + DTOrder(n).AlloQty <> 0 Then
                                drX.AlloPrice = Math.Round((drX.AlloQty * drX.AlloPrice + DTOrder(n).AlloQty * DTOrder(n).AlloPrice) / (drX.AlloQty + DTOrder(n).AlloQty), 12, MidpointRounding.AwayFromZero)
                            End If
                            drX.AlloQty += DTOrder(n).AlloQty
                            drX.OtherFee += FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(DTOrder(n).OtherFee, DTOrder(n).SettCurrency)
                        End If

                        ' From here every derived value is recomputed from the row's current
                        ' totals, so after each merge the figures reflect all orders so far. For
                        ' example, OrderQty 200 at price 11 gives OrderMV 2200.00, and OrderCost
                        ' equals it.
                        drX.OrderMV = Math.Round(drX.OrderQty * drX.OrderPrice, 2, MidpointRounding.AwayFromZero)
                        drX.OrderCost = drX.OrderMV

                        ' With nothing allocated, every computed fee is zero. Otherwise each fee
                        ' is requested from the service on the full allocated value AlloQty ×
                        ' AlloPrice, so fees come from the merged amount rather than being summed
                        ' per order.
                        If drX.AlloQty = 0 Then
                            drX.BrokerageFee = 0
                            drX.ClearingFee = 0
                            drX.StampDuty = 0
                            drX.VATF = 0
                            drX.SalesTax = 0
                            drX.TransactionLevy = 0
                        Else
                            drX.BrokerageFee = FendarenServiceRef.FendarenServices.RadarStockService.GetCalBrokerageFee("SEPARATE", drX.qFundCode, drX.qStockCode, drX.qCPCode, drX.MarriedDeal, drX.MarriedBroRate, drX.AlloQty * drX.AlloPrice, drX.AlloQty * drX.AlloPrice, drX.AlloQty, drX.SettCurrency) + drX.WSProfit
                            drX.ClearingFee = FendarenServiceRef.FendarenServices.RadarStockService.GetCalClearingFee("SEPARATE", drX.qCPCode, drX.qStockCode, drX.AlloQty * drX.AlloPrice, drX.AlloQty * drX.AlloPrice, drX.SettCurrency)
                            drX.StampDuty = FendarenServiceRef.FendarenServices.RadarStockService.GetCalStampDutyFee("SEPARATE", drX.qCPCode, drX.qStockCode, drX.AlloQty * drX.AlloPrice, drX.AlloQty * drX.AlloPrice, drX.ExchgRateSF, drX.SettCurrency)
                            drX.VATF = FendarenServiceRef.FendarenServices.RadarStockService.GetCalVATF("SEPARATE", drX.qCPCode, drX.qStockCode, drX.AlloQty * drX.AlloPrice, drX.AlloQty * drX.AlloPrice, drX.SettCurrency)
                            drX.SalesTax = FendarenServiceRef.FendarenServices.RadarStockService.GetCalSalesTax("SEPARATE", drX.qCPCode, drX.qStockCode, drX.AlloQty * drX.AlloPrice, drX.AlloQty * drX.AlloPrice, drX.SettCurrency)
                            ' The levy call also takes a side flag: B for SP rows and S otherwise.
                            drX.TransactionLevy = FendarenServiceRef.FendarenServices.RadarStockService.GetCalTransactionLevy(IIf(drX.qTrnCode = "SP", "B", "S"), "SEPARATE", drX.qCPCode, drX.qStockCode, drX.AlloQty * drX.AlloPrice, drX.AlloQty * drX.AlloPrice, drX.SettCurrency)
                        End If
                        ' The VAT rate depends on the broker's country, looked up from the
                        ' counterparty table, together with the trade date, fund, stock and
                        ' broker.
                        Dim sTexCountry As String = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("qCountry", "aaAAACounterPartySdf", "qCPCode", drX.qCPCode, "")
                        Dim decVatTaxRate As Decimal = FendarenServiceRef.FendarenServices.UtilityService.GetTaxRateByTaxCodeNDate("BROFEEEQ", drX.TradeDate, sTexCountry, drX.qFundCode, drX.qStockCode, drX.qCPCode)


                        ' VAT is brokerage times that rate, rounded to two places and then to the
                        ' currency. For example, brokerage 50.00 at rate 0.06 gives 3.00.
                        drX.VAT = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(Math.Round(drX.BrokerageFee * decVatTaxRate, 2, MidpointRounding.AwayFromZero), drX.SettCurrency)
                        drX.GSTRevCharge = 0
                        drX.AlloMv = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(Math.Round(drX.AlloQty * drX.AlloPrice, 2, MidpointRounding.AwayFromZero), drX.SettCurrency)
                        ' AlloCost adds brokerage, clearing, stamp duty, other fee and VAT to
                        ' AlloMv. VATF, sales tax and levy are left out here and only enter
                        ' NetProceed.
                        drX.AlloCost = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(drX.AlloMv + drX.BrokerageFee + drX.ClearingFee + drX.StampDuty + drX.OtherFee + drX.VAT, drX.SettCurrency)
                        ' SP rows store both proceeds as negatives, and other codes store them as
                        ' positives. NetProceed adds the fees to the allocated value before the
                        ' sign is applied. For example, AlloMv 1000.00 with 10.00 of fees gives
                        ' -1010.00 for SP and 1010.00 otherwise.
                        If drX.qTrnCode = "SP" Then
                            drX.GrossProceed = drX.AlloMv * -1
                            drX.NetProceed = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(Math.Round((drX.AlloQty * drX.AlloPrice) + drX.BrokerageFee + drX.ClearingFee + drX.StampDuty + drX.OtherFee + drX.VAT + drX.VATF + drX.SalesTax + drX.TransactionLevy, 2, MidpointRounding.AwayFromZero), drX.SettCurrency) * -1
                        Else
                            drX.GrossProceed = drX.AlloMv
                            drX.NetProceed = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(Math.Round((drX.AlloQty * drX.AlloPrice) + drX.BrokerageFee + drX.ClearingFee + drX.StampDuty + drX.OtherFee + drX.VAT + drX.VATF + drX.SalesTax + drX.TransactionLevy, 2, MidpointRounding.AwayFromZero), drX.SettCurrency)
                        End If

                        ' Uploaded becomes F when anything is allocated and A otherwise. The FX
                        ' fields mirror the settlement currency at rate 1.
                        drX.Uploaded = IIf(drX.AlloQty > 0, "F", "A")
                        drX.OmgeoFlag = "MF"
                        drX.FXCurrency = drX.SettCurrency
                        drX.FXRate = 1
                        drX.FXNetProceed = drX.NetProceed
                        ' Only new rows are added here. Merged rows are already in DTResult and
                        ' were changed in place.
                        If bFoundRecord = False Then
                            DTResult.Rows.Add(drX)
                        End If

                    End If
                Next


                ' Every row the service returns for each original group is fetched again, moved
                ' into the new group, and marked C with the combined-order description. Each row's
                ' approvals are reversed by transaction ID before the batch is saved.
                For i As Integer = 0 To DTGrp.Rows.Count - 1
                    Dim dtTemp As New FendarenServiceRef.RS_RadarStock.DsProEqtFo.FoEqtPositionTrnDataTable
                    dtTemp = FendarenServiceRef.FendarenServices.RadarStockService.GetFoEqtOrderDataByOrdGrpID(DTGrp(i)("OrderGrpID"))
                    If dtTemp.Rows.Count > 0 Then
                        For n As Integer = 0 To dtTemp.Rows.Count - 1
                            ' DTResult(0).OrderGrpID is read as the new group ID, since the rows
                            ' created in this call carry sNewGrp.
                            dtTemp(n).OrderGrpID = DTResult(0).OrderGrpID
                            dtTemp(n).Uploaded = "C"
                            dtTemp(n).ErrDesc = "Combined Order(s)"

                            'Do the reversal
                            FendarenServiceRef.FendarenServices.SDFComplianceService.FoAAAAApprovalTrnReverseByEventTrxID(dtTemp(n).qStkTrnID)
                            'End Do the reversal
                        Next

                        FendarenServiceRef.FendarenServices.RadarStockService.UpdateFoEqtPositionTrn(dtTemp)
                    End If
                Next

                ' Merged rows are saved after the old groups are re-stamped.
                FendarenServiceRef.FendarenServices.RadarStockService.UpdateFoEqtPositionTrn(DTResult)
                sqlTrx.Complete()
            End Using
            MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' After the success message, Init clears both tables and unbinds the grid. Clearing
            ' DTResult stops the next combine from merging into rows that were already saved.
            Init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region
End Class
