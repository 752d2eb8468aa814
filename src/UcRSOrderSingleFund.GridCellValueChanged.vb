' Keeps one row of a fund's order grid consistent after the user edits a cell. A single
' CellValueChanged handler branches on the edited column. Side, quantity and target-percentage
' edits re-derive the row's quantity, its target percentage of fund value and its split across
' Broker1 to Broker5. Broker edits rebalance that split. Side, quantity, price and rate edits also
' pass the bound table DT through RadarStockService calls, and the returned table is rebound to
' the grid. Whatever column changed, the row's market values are then recomputed and focus goes
' back to the edited row.
Imports FendarenServiceRef
Imports FendarenCommonLib
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress
Imports System.Deployment.Application

Partial Public Class UcRSOrderSingleFund
    Inherits DevExpress.XtraEditors.XtraUserControl


    ''' <summary>
    ''' All changes are written to DT(iRow) rather than through the grid. Several branches reset the
    ''' row to a cleared order: quantity 0, every broker 0 and the target percentage back to the
    ''' current one. The column tests below are independent, so at most one branch runs per edit,
    ''' and the market-value step after them always runs.
    ''' </summary>
    Private Sub GridView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView.CellValueChanged

        ' DT is taken fresh from the grid so the writes below land in the table it shows. The
        ' service branches replace DT with the table the service returns and rebind it.
        DT = GridOrder.DataSource
        ' The edited row's place in DT: the row handle is its place on screen, which differs once
        ' the grid is sorted or filtered.
        Dim iRow As Integer = GridView.GetDataSourceRowIndex(e.RowHandle)
        ' Read once, before any branch runs. The market-value step at the end uses this value even
        ' if the target-percentage branch has since overwritten BuySell.
        Dim strBuySell As String = GridView.GetRowCellValue(e.RowHandle, "BuySell")
        ' Working values for the market-value step at the end; they are filled only there.
        Dim gCurrentHolding As Double
        Dim gOrderQty As Double
        Dim iPrice As Double
        Dim dERate As Double
        Dim mktvalue As Double

        If e.Column.FieldName = "BuySell" Then

            ' Only these three values change the picture; any other text leaves the previous
            ' picture in place.
            If strBuySell = "" Then
                picBuySell.Image = My.Resources.Fendaren_Char_Default
            ElseIf strBuySell = "BUY" Then
                picBuySell.Image = My.Resources.Fendaren_Char_Buy
            ElseIf strBuySell = "SELL" Then
                picBuySell.Image = My.Resources.Fendaren_Char_Sell
            End If
            Dim strStock As String = GridView.GetRowCellValue(e.RowHandle, "qStockCode")
            ' Each service call receives the table the previous one returned. The rate fetched for
            ' the fund, stock and trade date is therefore already in the table passed to the
            ' limit-engine call.
            DT = FendarenServices.RadarStockService.GetExchangeRateSingleRow(DT, CmbFundCode.Text, GridView.GetRowCellValue(e.RowHandle, "qStockCode"), GridView.GetRowCellValue(e.RowHandle, "TradeDate"))
            DT = FendarenServices.RadarStockService.GetLatestLimitEngineSingleRow(DT, CmbFundCode.Text, strStock)
            ' Clearing the data source before setting it again makes the grid rebind to the table
            ' returned by the service. BestFitColumns then sizes the columns to the refreshed
            ' values.
            GridOrder.DataSource = Nothing
            GridOrder.DataSource = DT
            GridView.BestFitColumns()

        End If

        ' A quantity is kept only when the row's Veto value reads exactly "True"; any other value,
        ' an empty cell included, shows the veto warning and clears the order. Otherwise a SELL
        ' above the holding is refused, the quantity is rounded down to the lot, the target
        ' percentage is recomputed from it, and the whole quantity goes to one broker.
        If e.Column.FieldName = "OrderQty" Then
            'Check veto for stock


            'is Veto
            If DT(iRow)("Veto").ToString <> "True" Then
                Call MessageBox.Show(MainMdl.MYLanguage.Str_VetoDetected, MainMdl.MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                DT(iRow)("OrderQty") = 0
                DT(iRow)("TPercent") = DT(iRow)("CPercent")
                DT(iRow)("Broker1") = 0
                DT(iRow)("Broker2") = 0
                DT(iRow)("Broker3") = 0
                DT(iRow)("Broker4") = 0
                DT(iRow)("Broker5") = 0

            Else 'Not Veto
                'Check sell quantity more than current holding
                If (CDbl(DT(iRow)("OrderQty")) > CDbl(DT(iRow)("CurrentHolding"))) And DT(iRow)("BuySell").ToString = "SELL" Then
                    ' VB's And evaluates both sides, so OrderQty and CurrentHolding must both
                    ' convert to numbers even on a BUY row. A SELL of more than the holding gets
                    ' the same cleared-order reset as a veto.
                    Call MessageBox.Show(MainMdl.MYLanguage.Str_QuantityMoreThanHolding, MainMdl.MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    DT(iRow)("OrderQty") = 0
                    DT(iRow)("TPercent") = DT(iRow)("CPercent")
                    DT(iRow)("Broker1") = 0
                    DT(iRow)("Broker2") = 0
                    DT(iRow)("Broker3") = 0
                    DT(iRow)("Broker4") = 0
                    DT(iRow)("Broker5") = 0
                Else

                    ' m_iRoundOpt 1 rounds down to a multiple of 100 and 2 to a multiple of 1000;
                    ' any other value keeps the typed quantity. For 1,250 that gives 1,200 or
                    ' 1,000. Rounding comes first so the percentage below reflects the quantity
                    ' actually kept.
                    If m_iRoundOpt = 1 Then
                        DT(iRow)("OrderQty") = Math.Truncate(DT(iRow)("OrderQty").ToString() / 100) * 100
                    ElseIf m_iRoundOpt = 2 Then
                        DT(iRow)("OrderQty") = Math.Truncate(DT(iRow)("OrderQty").ToString() / 1000) * 1000
                    End If

                    If DT(iRow)("BuySell").ToString = "BUY" Then
                        ' A fund value of 0 sets the target to 0 instead of dividing by it.
                        ' Otherwise the order's value, quantity times Price divided by ERate, is
                        ' taken as a percentage of fund value and added to CPercent. For example,
                        ' 1,000 units at Price 50 and ERate 5 is 10,000, which is 1 point of a
                        ' 1,000,000 fund, so a CPercent of 2 becomes 3.
                        If TxtFundValue.Text = 0 Then
                            DT(iRow)("TPercent") = 0
                        Else
                            DT(iRow)("TPercent") = (CDbl(DT(iRow)("CPercent")) + (DT(iRow)("OrderQty").ToString() * (DT(iRow)("Price").ToString() / DT(iRow)("ERate").ToString()) * 100 / TxtFundValue.Text))
                        End If
                    Else
                        ' A SELL, or any side other than BUY, subtracts the same amount, so the
                        ' example above would give 1.
                        If TxtFundValue.Text = 0 Then
                            DT(iRow)("TPercent") = 0
                        Else
                            DT(iRow)("TPercent") = (CDbl(DT(iRow)("CPercent")) - (DT(iRow)("OrderQty").ToString() * (DT(iRow)("Price").ToString() / DT(iRow)("ERate").ToString()) * 100 / TxtFundValue.Text))
                        End If
                    End If

                    ' The whole quantity goes to the first broker from 1 to 5 that
                    ' CheckValidBroker accepts for the fund, and every other broker is zeroed.
                    ' With none valid the order is cancelled and all five stay at 0.
                    If CheckValidBroker(CmbFundCode.Text, 1) Then
                        DT(iRow)("Broker1") = DT(iRow)("OrderQty")
                        DT(iRow)("Broker2") = 0
                        DT(iRow)("Broker3") = 0
                        DT(iRow)("Broker4") = 0
                        DT(iRow)("Broker5") = 0
                    Else
                        DT(iRow)("Broker1") = 0
                        If CheckValidBroker(CmbFundCode.Text, 2) Then
                            DT(iRow)("Broker2") = DT(iRow)("OrderQty")
                            DT(iRow)("Broker3") = 0
                            DT(iRow)("Broker4") = 0
                            DT(iRow)("Broker5") = 0
                        Else
                            DT(iRow)("Broker2") = 0
                            If CheckValidBroker(CmbFundCode.Text, 3) Then
                                DT(iRow)("Broker3") = DT(iRow)("OrderQty")
                                DT(iRow)("Broker4") = 0
                                DT(iRow)("Broker5") = 0
                            Else
                                DT(iRow)("Broker3") = 0
                                If CheckValidBroker(CmbFundCode.Text, 4) Then
                                    DT(iRow)("Broker4") = DT(iRow)("OrderQty")
                                    DT(iRow)("Broker5") = 0
                                Else
                                    DT(iRow)("Broker4") = 0
                                    If CheckValidBroker(CmbFundCode.Text, 5) Then
                                        DT(iRow)("Broker5") = DT(iRow)("OrderQty")
                                    Else
                                        Call MessageBox.Show(MainMdl.MYLanguage.Str_NoAvailableBroker, MainMdl.MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        DT(iRow)("OrderQty") = 0
                                        DT(iRow)("TPercent") = DT(iRow)("CPercent")
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If


            Dim strStock As String = GridView.GetRowCellValue(e.RowHandle, "qStockCode")
            ' Runs after every quantity edit, including the cleared ones above. Unlike the side
            ' and price branches, it uses the _Batch form of the limit-engine call.
            DT = FendarenServices.RadarStockService.GetLatestLimitEngineSingleRow_Batch(DT, CmbFundCode.Text, strStock)
            GridOrder.DataSource = Nothing
            GridOrder.DataSource = DT
            GridView.BestFitColumns()
        End If

        ' A price or rate change only refreshes the limit-engine columns. Quantity, target
        ' percentage and broker split are not recomputed here, though the market values at the end
        ' are.
        If e.Column.FieldName = "Price" Or e.Column.FieldName = "ERate" Then
            Dim strStock As String = GridView.GetRowCellValue(e.RowHandle, "qStockCode")
            DT = FendarenServices.RadarStockService.GetLatestLimitEngineSingleRow(DT, CmbFundCode.Text, strStock)
            GridOrder.DataSource = Nothing
            GridOrder.DataSource = DT
            GridView.BestFitColumns()
        End If

        ' Broker1 takes whatever the later brokers leave. If the edited broker is valid for the
        ' fund and Broker2 to Broker5 together exceed OrderQty, the edited amount is zeroed.
        ' Broker1 then becomes OrderQty minus Broker2, and the brokers after it are cleared:
        ' OrderQty 1,000 with Broker2 at 300 gives Broker1 700. The total checked still holds the
        ' later brokers' old amounts, which are cleared only after the check.
        If e.Column.FieldName = "Broker2" Then
            If CheckValidBroker(CmbFundCode.Text, 2) Then
                ' CInt needs every broker cell and OrderQty to hold a number; an empty string does
                ' not convert.
                If (CInt(DT(iRow)("Broker2").ToString) + CInt(DT(iRow)("Broker3").ToString) + CInt(DT(iRow)("Broker4").ToString) + CInt(DT(iRow)("Broker5").ToString)) > CInt(DT(iRow)("OrderQty").ToString) Then
                    Call MessageBox.Show(MainMdl.MYLanguage.Str_TotalUnitMoreThanQuantity, MainMdl.MYLanguage.Str_Overflow, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    DT(iRow)("Broker2") = 0
                End If
                DT(iRow)("Broker1") = CInt(DT(iRow)("OrderQty").ToString) - CInt(DT(iRow)("Broker2"))
                DT(iRow)("Broker3") = 0
                DT(iRow)("Broker4") = 0
                DT(iRow)("Broker5") = 0
            Else
                ' For a broker not valid for the fund, a 0 is accepted silently. Any other amount
                ' is reset to 0, and Broker1 is left unchanged.
                If Not e.Value = 0 Then
                    Call MessageBox.Show(MainMdl.MYLanguage.Str_ThisIsNotValidBroker, MainMdl.MYLanguage.Str_InvalidBroker, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    DT(iRow)("Broker2") = 0
                End If
            End If
        End If

        ' Same rule as for Broker2, one step further: Broker1 becomes OrderQty minus Broker2 and
        ' Broker3, and only Broker4 and Broker5 are cleared.
        If e.Column.FieldName = "Broker3" Then
            If CheckValidBroker(CmbFundCode.Text, 3) Then
                If (CInt(DT(iRow)("Broker2").ToString) + CInt(DT(iRow)("Broker3").ToString) + CInt(DT(iRow)("Broker4").ToString) + CInt(DT(iRow)("Broker5").ToString)) > CInt(DT(iRow)("OrderQty").ToString) Then
                    Call MessageBox.Show(MainMdl.MYLanguage.Str_TotalUnitMoreThanQuantity, MainMdl.MYLanguage.Str_Overflow, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    DT(iRow)("Broker3") = 0
                End If
                DT(iRow)("Broker1") = CInt(DT(iRow)("OrderQty").ToString) - CInt(DT(iRow)("Broker2").ToString) - CInt(DT(iRow)("Broker3"))
                DT(iRow)("Broker4") = 0
                DT(iRow)("Broker5") = 0
            Else
                If Not e.Value = 0 Then
                    Call MessageBox.Show(MainMdl.MYLanguage.Str_ThisIsNotValidBroker, MainMdl.MYLanguage.Str_InvalidBroker, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    DT(iRow)("Broker3") = 0
                End If
            End If
        End If

        ' Broker1 becomes OrderQty minus Broker2 to Broker4, and only Broker5 is cleared.
        If e.Column.FieldName = "Broker4" Then
            If CheckValidBroker(CmbFundCode.Text, 4) Then
                If (CInt(DT(iRow)("Broker2").ToString) + CInt(DT(iRow)("Broker3").ToString) + CInt(DT(iRow)("Broker4").ToString) + CInt(DT(iRow)("Broker5").ToString)) > CInt(DT(iRow)("OrderQty").ToString) Then
                    Call MessageBox.Show(MainMdl.MYLanguage.Str_TotalUnitMoreThanQuantity, MainMdl.MYLanguage.Str_Overflow, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    DT(iRow)("Broker4") = 0
                End If
                DT(iRow)("Broker1") = CInt(DT(iRow)("OrderQty").ToString) - CInt(DT(iRow)("Broker2").ToString) - CInt(DT(iRow)("Broker3").ToString) - CInt(DT(iRow)("Broker4"))
                DT(iRow)("Broker5") = 0
            Else
                If Not e.Value = 0 Then
                    Call MessageBox.Show(MainMdl.MYLanguage.Str_ThisIsNotValidBroker, MainMdl.MYLanguage.Str_InvalidBroker, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    DT(iRow)("Broker4") = 0
                End If
            End If
        End If
        ' With no broker after it, Broker1 is OrderQty minus Broker2 to Broker5 and nothing is
        ' cleared.
        If e.Column.FieldName = "Broker5" Then
            If CheckValidBroker(CmbFundCode.Text, 5) Then
                If (CInt(DT(iRow)("Broker2").ToString) + CInt(DT(iRow)("Broker3").ToString) + CInt(DT(iRow)("Broker4").ToString) + CInt(DT(iRow)("Broker5").ToString)) > CInt(DT(iRow)("OrderQty").ToString) Then
                    Call MessageBox.Show(MainMdl.MYLanguage.Str_TotalUnitMoreThanQuantity, MainMdl.MYLanguage.Str_Overflow, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    DT(iRow)("Broker5") = 0
                End If
                DT(iRow)("Broker1") = CInt(DT(iRow)("OrderQty").ToString) - CInt(DT(iRow)("Broker2").ToString) - CInt(DT(iRow)("Broker3").ToString) - CInt(DT(iRow)("Broker4").ToString) - CInt(DT(iRow)("Broker5"))
            Else
                If Not e.Value = 0 Then
                    Call MessageBox.Show(MainMdl.MYLanguage.Str_ThisIsNotValidBroker, MainMdl.MYLanguage.Str_InvalidBroker, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    DT(iRow)("Broker5") = 0
                End If
            End If
        End If

        ' Works back from the target percentage to a quantity. The Veto rule of a quantity edit
        ' applies first, then the typed value must lie from 0 to 100. An out-of-range value resets
        ' the target to 0, not to CPercent. A BUY may only raise the percentage, and any other
        ' side may only lower it.
        If e.Column.FieldName = "TPercent" Then
            If DT(iRow)("Veto").ToString <> "True" Then
                Call MessageBox.Show(MainMdl.MYLanguage.Str_VetoDetected, MainMdl.MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                DT(iRow)("TPercent") = DT(iRow)("CPercent")
                DT(iRow)("OrderQty") = 0
                DT(iRow)("Broker1") = 0
                DT(iRow)("Broker2") = 0
                DT(iRow)("Broker3") = 0
                DT(iRow)("Broker4") = 0
                DT(iRow)("Broker5") = 0


            ElseIf e.Value < 0 Or e.Value > 100 Then
                Call MessageBox.Show(MainMdl.MYLanguage.Str_PercentageMustBe0To100, MainMdl.MYLanguage.Str_Overflow, MessageBoxButtons.OK, MessageBoxIcon.Information)
                DT(iRow)("TPercent") = 0
                DT(iRow)("OrderQty") = 0
                DT(iRow)("Broker1") = 0
                DT(iRow)("Broker2") = 0
                DT(iRow)("Broker3") = 0
                DT(iRow)("Broker4") = 0
                DT(iRow)("Broker5") = 0

            ElseIf DT(iRow)("BuySell").ToString = "BUY" Then
                ' A BUY target below the current percentage is refused, and the row is reset to
                ' CPercent with no order.
                If DT(iRow)("TPercent") < DT(iRow)("CPercent") Then
                    Call MessageBox.Show(MainMdl.MYLanguage.Str_CannotLessThanCurrentPerc, MainMdl.MYLanguage.Str_InvalidTargetPerc, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    DT(iRow)("TPercent") = DT(iRow)("CPercent")
                    DT(iRow)("OrderQty") = 0
                    DT(iRow)("Broker1") = 0
                    DT(iRow)("Broker2") = 0
                    DT(iRow)("Broker3") = 0
                    DT(iRow)("Broker4") = 0
                    DT(iRow)("Broker5") = 0
                ElseIf CDbl(DT(iRow)("TPercent")) = 0 Then
                    DT(iRow)("OrderQty") = 0
                    DT(iRow)("Broker1") = 0
                    DT(iRow)("Broker2") = 0
                    DT(iRow)("Broker3") = 0
                    DT(iRow)("Broker4") = 0
                    DT(iRow)("Broker5") = 0
                Else
                    'Round quantity
                    If m_iRoundOpt = 1 Then
                        ' The percentage gap, as a share of fund value, is divided by the price in
                        ' fund currency (Price over ERate). The result is rounded to whole units
                        ' away from zero, truncated to the lot and made positive. Example: fund
                        ' value 1,000,000, CPercent 2, target 3.26, Price 50, ERate 5 gives 12,600
                        ' / 10 = 1,260 units. That is kept as 1,200 with option 1, 1,000 with
                        ' option 2 and 1,260 otherwise.
                        DT(iRow)("OrderQty") = Math.Abs(Math.Truncate(Math.Round(TxtFundValue.Text * (CDbl(DT(iRow)("TPercent")) - CDbl(DT(iRow)("CPercent"))) / 100 / (CDbl(DT(iRow)("Price")) / CDbl(DT(iRow)("ERate"))), 0, MidpointRounding.AwayFromZero) / 100) * 100)
                    ElseIf m_iRoundOpt = 2 Then
                        DT(iRow)("OrderQty") = Math.Abs(Math.Truncate(Math.Round(TxtFundValue.Text * (CDbl(DT(iRow)("TPercent")) - CDbl(DT(iRow)("CPercent"))) / 100 / (CDbl(DT(iRow)("Price")) / CDbl(DT(iRow)("ERate"))), 0, MidpointRounding.AwayFromZero) / 1000) * 1000)
                    Else
                        DT(iRow)("OrderQty") = Math.Abs(Math.Round(TxtFundValue.Text * (CDbl(DT(iRow)("TPercent")) - CDbl(DT(iRow)("CPercent"))) / 100 / (CDbl(DT(iRow)("Price")) / CDbl(DT(iRow)("ERate"))), 0, MidpointRounding.AwayFromZero))
                    End If
                    ' The whole quantity is put on Broker1 here; below it moves to the first
                    ' valid broker when Broker1 is not valid for the fund.
                    DT(iRow)("Broker1") = DT(iRow)("OrderQty")
                    DT(iRow)("Broker2") = 0
                    DT(iRow)("Broker3") = 0
                    DT(iRow)("Broker4") = 0
                    DT(iRow)("Broker5") = 0
                End If

            ElseIf DT(iRow)("TPercent") > DT(iRow)("CPercent") Then
                ' On the selling side the target may not exceed CPercent. This reset also writes 0
                ' into BuySell, though strBuySell keeps the side read at the start.
                Call MessageBox.Show(MainMdl.MYLanguage.Str_CannotMoreThanCurrentPerc, MainMdl.MYLanguage.Str_InvalidTargetPerc, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                DT(iRow)("TPercent") = DT(iRow)("CPercent")
                DT(iRow)("OrderQty") = 0
                DT(iRow)("BuySell") = 0
                DT(iRow)("Broker1") = 0
                DT(iRow)("Broker2") = 0
                DT(iRow)("Broker3") = 0
                DT(iRow)("Broker4") = 0
                DT(iRow)("Broker5") = 0

            Else

                ' A target of 0 sells the whole holding, copied as it is without lot rounding.
                If CDbl(e.Value) = 0 Then
                    DT(iRow)("OrderQty") = DT(iRow)("CurrentHolding")
                    DT(iRow)("Broker1") = DT(iRow)("OrderQty")
                    DT(iRow)("Broker2") = 0
                    DT(iRow)("Broker3") = 0
                    DT(iRow)("Broker4") = 0
                    DT(iRow)("Broker5") = 0
                Else
                    'Round quantity
                    If m_iRoundOpt = 1 Then
                        ' Same formula as the BUY case. Here the target is below CPercent, so the
                        ' gap is negative and Math.Abs turns it into a positive sell quantity.
                        DT(iRow)("OrderQty") = Math.Abs(Math.Truncate(Math.Round(TxtFundValue.Text * (CDbl(DT(iRow)("TPercent")) - CDbl(DT(iRow)("CPercent"))) / 100 / (CDbl(DT(iRow)("Price")) / CDbl(DT(iRow)("ERate"))), 0, MidpointRounding.AwayFromZero) / 100) * 100)
                    ElseIf m_iRoundOpt = 2 Then
                        DT(iRow)("OrderQty") = Math.Abs(Math.Truncate(Math.Round(TxtFundValue.Text * (CDbl(DT(iRow)("TPercent")) - CDbl(DT(iRow)("CPercent"))) / 100 / (CDbl(DT(iRow)("Price")) / CDbl(DT(iRow)("ERate"))), 0, MidpointRounding.AwayFromZero) / 1000) * 1000)
                    Else
                        DT(iRow)("OrderQty") = Math.Abs(Math.Round(TxtFundValue.Text * (CDbl(DT(iRow)("TPercent")) - CDbl(DT(iRow)("CPercent"))) / 100 / (CDbl(DT(iRow)("Price")) / CDbl(DT(iRow)("ERate"))), 0, MidpointRounding.AwayFromZero))
                    End If
                    DT(iRow)("Broker1") = DT(iRow)("OrderQty")
                    DT(iRow)("Broker2") = 0
                    DT(iRow)("Broker3") = 0
                    DT(iRow)("Broker4") = 0
                    DT(iRow)("Broker5") = 0
                End If

            End If

            ' As on a quantity edit, the whole quantity goes to the first valid broker in the order
            ' 1 to 5, and with none valid the order is cancelled.
            If CDbl(DT(iRow)("Broker1")) > 0 And Not CheckValidBroker(CmbFundCode.Text, 1) Then
                DT(iRow)("Broker1") = 0
                For iBroker As Integer = 2 To 5
                    If CheckValidBroker(CmbFundCode.Text, iBroker) Then
                        DT(iRow)("Broker" & iBroker) = DT(iRow)("OrderQty")
                        Exit For
                    ElseIf iBroker = 5 Then
                        ' Reached only when broker 5 is also invalid. Broker1 is already 0 here,
                        ' so the row ends with no quantity on any broker.
                        Call MessageBox.Show(MainMdl.MYLanguage.Str_NoAvailableBroker, MainMdl.MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        DT(iRow)("OrderQty") = 0
                        DT(iRow)("TPercent") = DT(iRow)("CPercent")
                    End If
                Next
            End If
        End If

        ' Runs after every edit, whatever the column. The holding is moved by the order: plus for
        ' BUY, minus for SELL, unchanged for any other side. That times Price gives MarketValueSC,
        ' and dividing by ERate gives MarketValueFC, the conversion the percentage formulas use.
        ' Example: holding 5,000, selling 1,000, Price 50, ERate 5 gives 200,000 and 40,000.
        gCurrentHolding = DT(iRow)("CurrentHolding")
        gOrderQty = DT(iRow)("OrderQty")
        iPrice = DT(iRow)("Price")
        dERate = DT(iRow)("ERate")
        mktvalue = (gCurrentHolding + IIf(strBuySell = "BUY", gOrderQty, IIf(strBuySell = "SELL", gOrderQty * -1, 0))) * iPrice
        DT(iRow)("MarketValueSC") = mktvalue
        DT(iRow)("MarketValueFC") = mktvalue / dERate



        ' Returns focus to the edited row's handle, as the rebinding in the service branches can
        ' move it.
        GridView.FocusedRowHandle = e.RowHandle

    End Sub

End Class
