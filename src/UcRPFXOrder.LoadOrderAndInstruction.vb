' Keeps a wholesale calculator (two amounts and a rate) in step with a grid of client order rows,
' and loads either a stored order group or a set of pending FX instructions into the form. Leaving
' an amount or rate field fills in whichever value can be derived. Whether it multiplies or
' divides depends on whether cmbCurr1 matches the currency that GetParam takes from the pair text.
' Both loaders set the trade date and settle type before the stored settle date, because
' cmbSettleTypeNDate_EditValueChanged recomputes the spot date whenever either of those changes.
' Every method except btnInstruction_Click passes exceptions to ExceptionPolicy under
' "PresentationPolicy" and rethrows only when it returns True.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports FendarenServiceRef
Imports FendarenCommonLib

Partial Public Class UcRPFXOrder
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' One handler serves three fields, and sender's name selects the branch. Nothing is computed
    ''' until a currency pair and cmbCurr1 are chosen, and while bWSFlag is False only the rate
    ''' branch does any work.
    ''' </summary>
    Private Sub CalcWS_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
 Handles CalcWSAmt1.LostFocus, CalcWSRate.LostFocus, CalcWSAmt2.LostFocus
        Try
            Dim Ccy As String
            Dim SellAmt As Double = 0

            If sender.name = "CalcWSAmt1" Then
                CalcWSAmt1.EditValue = sender.value
                ' buy sell also n/a, forward to buy sell only
                If cmbCurrPair.Text <> "" And cmbCurr1.Text <> "" Then
                    Ccy = ClassCommonLib.GetParam(cmbCurrPair.Text, "/", 1).ToString()
                    ' Rebuilds amount 2 from amount 1 and the rate. For example, amount 1 of 1,000
                    ' at a rate of 1.35 gives 1,350 when cmbCurr1 is the pair currency, or about
                    ' 740.74 otherwise, before CurrencyRound for the settlement currency. A zero
                    ' amount or rate leaves amount 2 alone, so there is never a division by zero.
                    If bWSFlag = True AndAlso (sender.value <> 0 And CalcWSRate.Value <> 0) Then
                        If cmbCurr1.Text = Ccy Then
                            CalcWSAmt2.EditValue = FendarenServices.UtilityService.CurrencyRound(sender.value * CalcWSRate.EditValue, cmbSettCurr.EditValue)
                        Else
                            CalcWSAmt2.EditValue = FendarenServices.UtilityService.CurrencyRound(sender.value / CalcWSRate.EditValue, cmbSettCurr.EditValue)
                        End If
                    End If

                End If

            End If

            If sender.name = "CalcWSAmt2" Then
                If cmbCurrPair.Text <> "" And cmbCurr1.Text <> "" Then

                    Ccy = ClassCommonLib.GetParam(cmbCurrPair.Text, "/", 1).ToString()

                    If bWSFlag = True Then
                        ' Fills only the one value that is still zero. With amount 2 of 1,350 and
                        ' amount 1 of 1,000, the rate becomes 1.35 (12 decimals). With a rate of
                        ' 1.35 and amount 1 at zero, amount 1 becomes 1,000.00 (2 decimals). If
                        ' both are already nonzero, nothing is overwritten.
                        If sender.value <> 0 And CalcWSAmt1.Value <> 0 And CalcWSRate.Value = 0 Then
                            If cmbCurr1.Text = Ccy Then
                                CalcWSRate.EditValue = Math.Round(sender.value / CalcWSAmt1.EditValue, 12, MidpointRounding.AwayFromZero)
                            Else
                                CalcWSRate.EditValue = Math.Round(CalcWSAmt1.EditValue / sender.value, 12, MidpointRounding.AwayFromZero)
                            End If
                        ElseIf sender.value <> 0 And CalcWSAmt1.Value = 0 And CalcWSRate.Value <> 0 Then
                            If cmbCurr1.Text = Ccy Then
                                CalcWSAmt1.EditValue = Math.Round(sender.value / CalcWSRate.EditValue, 2, MidpointRounding.AwayFromZero)
                            Else
                                CalcWSAmt1.EditValue = Math.Round(sender.value * CalcWSRate.EditValue, 2, MidpointRounding.AwayFromZero)
                            End If
                        End If
                    End If
                Else
                    ' Without a pair or currency there is nothing to calculate from, so focus is
                    ' sent to the pair combo.
                    cmbCurrPair.Focus()
                    Exit Sub
                End If


            End If
            If sender.name = "CalcWSRate" Then
                If cmbCurrPair.Text <> "" And cmbCurr1.Text <> "" Then

                    Ccy = ClassCommonLib.GetParam(cmbCurrPair.Text, "/", 1).ToString()

                    If bWSFlag = True Then
                        ' A new rate updates amount 2 and each row's WSProfit. WSProfit is SellAmt
                        ' minus the rounded BuyAmt at this rate. For example, SellAmt 1,400 and
                        ' BuyAmt 1,000 at 1.35 gives 1,400 − 1,350 = 50.
                        If sender.value <> 0 And CalcWSAmt1.Value <> 0 Then
                            If cmbCurr1.Text = Ccy Then
                                CalcWSAmt2.EditValue = FendarenServices.UtilityService.CurrencyRound(CalcWSAmt1.EditValue * sender.value, cmbSettCurr.EditValue)
                                For i As Integer = 0 To GridView1.RowCount - 1
                                    With GridView1
                                        SellAmt = .GetRowCellValue(i, "SellAmt") - FendarenServices.UtilityService.CurrencyRound(.GetRowCellValue(i, "BuyAmt") * sender.value, cmbSettCurr.EditValue)
                                        .SetRowCellValue(i, "WSProfit", SellAmt)
                                    End With
                                Next
                            Else
                                CalcWSAmt2.EditValue = FendarenServices.UtilityService.CurrencyRound(CalcWSAmt1.EditValue / sender.value, cmbSettCurr.EditValue)
                                For i As Integer = 0 To GridView1.RowCount - 1
                                    With GridView1
                                        SellAmt = .GetRowCellValue(i, "SellAmt") - FendarenServices.UtilityService.CurrencyRound(.GetRowCellValue(i, "BuyAmt") / sender.value, cmbSettCurr.EditValue)
                                        .SetRowCellValue(i, "WSProfit", SellAmt)
                                    End With
                                Next
                            End If
                        End If
                    Else
                        ' Outside wholesale mode, the rate reprices each row's SellAmt from its
                        ' BuyAmt instead. A zero rate or zero BuyAmt resets that row's WSProfit to
                        ' 0 and leaves SellAmt unchanged.
                        For i As Integer = 0 To GridView1.RowCount - 1
                            If sender.value <> 0 And GridView1.GetRowCellValue(i, "BuyAmt") <> 0 Then

                                If cmbCurr1.Text = Ccy Then
                                    SellAmt = FendarenServices.UtilityService.CurrencyRound(GridView1.GetRowCellValue(i, "BuyAmt") * sender.value, cmbSettCurr.EditValue)
                                    GridView1.SetRowCellValue(i, "SellAmt", SellAmt)
                                Else
                                    SellAmt = FendarenServices.UtilityService.CurrencyRound(GridView1.GetRowCellValue(i, "BuyAmt") / sender.value, cmbSettCurr.EditValue)
                                    GridView1.SetRowCellValue(i, "SellAmt", SellAmt)
                                End If
                            Else
                                GridView1.SetRowCellValue(i, "WSProfit", 0)
                            End If
                        Next
                    End If
                Else
                    cmbCurrPair.Focus()
                End If

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    ''' <summary>
    ''' Forwards the same sender and arguments to Thousand_Separator, so the formatting logic lives
    ''' in one place.
    ''' </summary>
    Private Sub cmbControl_EditValueChanged(sender As Object, e As EventArgs)
        Try
            Thousand_Separator(sender, e)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    ''' <summary>
    ''' Runs on a change to either the trade date or the settle type, so the spot date follows both.
    ''' Index 0 copies the trade date, and indexes 1 and 2 ask GetWorkDay for 1 or 2 working days
    ''' later, using the qCountryID looked up for g_CurrentCompanyID. Any other index leaves the
    ''' spot date as it is.
    ''' </summary>
    Private Sub cmbSettleTypeNDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpTradeDate.EditValueChanged, cmbSettleType.EditValueChanged
        Try
            If cmbSettleType.EditValue <> Nothing Then
                If cmbSettleType.SelectedIndex = 0 Then
                    dtpSpotDate.DateTime = dtpTradeDate.EditValue
                ElseIf cmbSettleType.SelectedIndex = 1 Then
                    dtpSpotDate.DateTime = FendarenServices.UtilityService.GetWorkDay(dtpTradeDate.EditValue, 1, FendarenServices.UtilityService.GetDesc("qCountryID", "aaAAACompanySdf", "qCompanyID", g_CurrentCompanyID, ""))
                ElseIf cmbSettleType.SelectedIndex = 2 Then
                    dtpSpotDate.DateTime = FendarenServices.UtilityService.GetWorkDay(dtpTradeDate.EditValue, 2, FendarenServices.UtilityService.GetDesc("qCountryID", "aaAAACompanySdf", "qCompanyID", g_CurrentCompanyID, ""))
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Loads every row stored under one group ID. The header controls come from the first row, and
    ''' the rows themselves become the grid's data source. DTFXOrder is emptied but not refilled
    ''' here, so the grid shows the fetched table directly.
    ''' </summary>
    Private Sub LoadOrder(ByVal v_sFoGrpID As String)
        Try
            Dim sRegion As String = ""
            Dim sType As String = ""

            ' Unbinding before clearing keeps the grid from showing stale rows while the new data
            ' is fetched.
            GridControl1.DataSource = Nothing
            DTFXOrder.Rows.Clear()

            Dim DtOrder As RS_RadarDerivative.DsProDevFo.FoCurOrderTrnDataTable = FendarenServices.RadarDerivativeService.GetCurGrpID(v_sFoGrpID)

            Dim sSettleType As String = ""

            If DtOrder.Rows.Count > 0 Then

                dtpTradeDate.EditValue = DtOrder(0).TradeDate
                ' The settle type is worked out from the trade and settle dates, as for
                ' instructions, and the combo is locked.
                If getWorkDayDiff(DtOrder(0).TradeDate, DtOrder(0).SettleDate) >= 2 Then
                    sSettleType = StrCmdSPOT
                Else
                    sSettleType = StrCmdTOM
                End If
                cmbSettleType.EditValue = sSettleType
                cmbSettleType.Properties.ReadOnly = True
                ' This must come after the trade date and the settle type. Setting either runs
                ' cmbSettleTypeNDate_EditValueChanged, and without this line the spot date would
                ' be the one derived from the settle type, not the stored one.
                dtpSpotDate.EditValue = DtOrder(0).SettleDate

                cmbCurrPair.SetMyValue(DtOrder(0).CurrencyPair)
                Me.txtGroupID.Text = DtOrder(0).qGroupID

                Me.txtTreasuryDealer.Text = DtOrder(0).TreasuryDealer

                cmbFI.SetMyValue(DtOrder(0).qCPCode)
                Me.txtCshCP.Text = cmbFI.Text

                CalcWSRate.Value = DtOrder(0).OrderExchgRateWS
                Me.cmbSettCurr.EditValue = DtOrder(0).SettledCurr

                ' These columns are added to the fetched table rather than to DTFXOrder, and the
                ' grid code reads BuyAmt and SellAmt by these names.
                DtOrder.Columns.Add("ClientType", GetType(String))
                DtOrder.Columns.Add("ClientRegion", GetType(String))
                DtOrder.Columns.Add("BuyAmt", GetType(Double))
                DtOrder.Columns.Add("SellAmt", GetType(Double))

                ' Only an "O" group is shown, and a "C" group is reported and the form reset. Any
                ' other value leaves the header filled and the grid unbound.
                If Trim(DtOrder(0).Uploaded) = "O" Then
                    For iCount As Integer = 0 To DtOrder.Rows.Count - 1
                        ' When the settlement currency is the row's buy currency, the sides are
                        ' swapped: the row's sell amounts feed BuyAmt and amount 1, and its buy
                        ' amounts feed SellAmt and amount 2. The header controls are rewritten on
                        ' each pass, so the last row's values are the ones left showing.
                        If DtOrder(iCount).SettledCurr = DtOrder(iCount).BuyCur Then
                            If bWSFlag = True Then
                                cmbTranType1.EditValue = StrCmdTranTypeBuy
                                cmbCurr1.EditValue = DtOrder(iCount).SellCur
                            Else
                                cmbTranType1.EditValue = StrCmdTranTypeSell
                                cmbCurr1.EditValue = DtOrder(iCount).SellCur
                            End If
                            CalcWSAmt1.Value = DtOrder(iCount).OrderSellWSAmt
                            CalcWSAmt2.Value = DtOrder(iCount).OrderBuyWSAmt
                            DtOrder.Rows(iCount)("BuyAmt") = DtOrder(iCount).OrderSellRetailAmt
                            DtOrder.Rows(iCount)("SellAmt") = DtOrder(iCount).OrderBuyRetailAmt
                            DtOrder.Rows(iCount)("ExchgRateRetail") = DtOrder(iCount).OrderExchgRateRetail
                        Else
                            If bWSFlag = True Then
                                cmbTranType1.EditValue = StrCmdTranTypeSell
                                cmbCurr1.EditValue = DtOrder(iCount).BuyCur
                            Else
                                cmbTranType1.EditValue = StrCmdTranTypeBuy
                                cmbCurr1.EditValue = DtOrder(iCount).BuyCur
                            End If
                            CalcWSAmt1.Value = DtOrder(iCount).OrderBuyWSAmt
                            CalcWSAmt2.Value = DtOrder(iCount).OrderSellWSAmt
                            DtOrder.Rows(iCount)("BuyAmt") = DtOrder(iCount).OrderBuyRetailAmt
                            DtOrder.Rows(iCount)("SellAmt") = DtOrder(iCount).OrderSellRetailAmt

                            DtOrder.Rows(iCount)("ExchgRateRetail") = DtOrder(iCount).OrderExchgRateRetail
                        End If
                        ' SetClientInfo returns region and type through sRegion and sType, which
                        ' are reused for every row.
                        SetClientInfo(DtOrder(iCount).qFundCode, sRegion, sType)
                        DtOrder.Rows(iCount)("ClientType") = sType
                        DtOrder.Rows(iCount)("ClientRegion") = sRegion
                    Next

                    GridControl1.DataSource = DtOrder
                    Me.GridView1.BestFitColumns()


                    ' The pair, counterparty, transaction type and currency are locked so they
                    ' cannot drift from the loaded rows.
                    cmbFI.Enabled = False

                    cmbCurrPair.Enabled = False
                    cmbTranType1.Enabled = False
                    cmbCurr1.Enabled = False

                    bNew = False
                ElseIf Trim(DtOrder(0).Uploaded) = "C" Then

                    MessageBox.Show(MYLanguage.Str_RecordAlreadyCancelled, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Init()
                End If

            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Turns one or more selected instructions into new order rows in DTFXOrder. This only proceeds
    ''' if every instruction shares the same pair and currencies and every one is PENDING.
    ''' </summary>
    Private Sub LoadInstructionOrder(ByVal v_sInstructionID As String)
        Try
            Dim sRegion As String = ""
            Dim sType As String = ""

            Dim bPass As Boolean = True
            GridControl1.DataSource = Nothing
            DTFXOrder.Rows.Clear()

            Dim DtOrder As RS_RadarPortFolio.DsProGenFo.FoAAAInstructionTrnDataTable = FendarenServices.RadarPortFolioService.GetFoAAAInstructionTrnByMultipleID(v_sInstructionID)

            Dim dtRowOrder As DataRow

            Dim SettleType As String

            ' Only the first instruction's dates decide the settle type, using the same
            ' two-working-day rule as LoadOrder.
            If getWorkDayDiff(DtOrder(0).TradeDate, DtOrder(0).SettleDate) >= 2 Then
                SettleType = StrCmdSPOT

            Else
                SettleType = StrCmdTOM
            End If
            If DtOrder.Rows.Count > 0 Then

                ' Comparing each row with the next is enough: if every neighbouring pair matches
                ' on pair, settlement, buy and sell currency, then all rows match. A single row
                ' skips the loop and passes.
                For i As Integer = 0 To DtOrder.Rows.Count - 2
                    If DtOrder(i).FX_CurrencyPair <> DtOrder(i + 1).FX_CurrencyPair Then
                        bPass = False
                        Exit For
                    End If
                    If DtOrder(i).FX_SettCurrency <> DtOrder(i + 1).FX_SettCurrency Then
                        bPass = False
                        Exit For
                    End If
                    If DtOrder(i).FX_BuyCur <> DtOrder(i + 1).FX_BuyCur Then
                        bPass = False
                        Exit For
                    End If
                    If DtOrder(i).FX_SellCur <> DtOrder(i + 1).FX_SellCur Then
                        bPass = False
                        Exit For
                    End If
                Next

                If bPass = True Then
                    For iCount As Integer = 0 To DtOrder.Rows.Count - 1

                        ' One non-PENDING instruction rejects the whole selection. On the first
                        ' pass nothing has been added yet, so DTFXOrder stays empty.
                        If DtOrder.Select("Status <> 'PENDING'").Length > 0 Then
                            MessageBox.Show("Status must be PENDING", MYLanguage.Hdr_Validation, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Sub
                        Else


                            dtRowOrder = DTFXOrder.NewRow

                            dtRowOrder("qFundCode") = DtOrder(iCount).qFundCode
                            dtRowOrder("qRepresentativeID") = DtOrder(iCount).qRepresentativeID
                            dtRowOrder("qInstructionID") = DtOrder(iCount).qInstructionID
                            ' An empty qCurTrnID marks the row as not yet saved as a currency
                            ' transaction.
                            dtRowOrder("qCurTrnID") = ""
                            dtRowOrder("OrderExchgRateRetail") = DtOrder(iCount).FX_ExchgRateRetail
                            dtRowOrder("Remarks") = DtOrder(iCount).Remark

                            SetClientInfo(DtOrder(iCount).qFundCode, sRegion, sType)
                            dtRowOrder("ClientRegion") = sRegion
                            dtRowOrder("ClientType") = sType


                            ' The row is added before its amounts are set. The later assignments
                            ' still reach it because dtRowOrder is the same DataRow object that
                            ' the table now holds.
                            DTFXOrder.Rows.Add(dtRowOrder)
                            dtpTradeDate.EditValue = DtOrder(0).TradeDate

                            ' A change of value here runs cmbSettleTypeNDate_EditValueChanged,
                            ' which works out a spot date from the trade date, so the stored
                            ' settle date is set after it.
                            cmbSettleType.EditValue = SettleType

                            dtpSpotDate.EditValue = DtOrder(0).SettleDate

                            cmbCurrPair.Text = DtOrder(0).FX_CurrencyPair
                            cmbSettCurr.Text = DtOrder(0).FX_SettCurrency

                            ' As in LoadOrder, the transaction type depends on whether the
                            ' settlement currency is the buy currency and on bWSFlag.
                            If DtOrder(0).FX_SettCurrency = DtOrder(0).FX_BuyCur Then
                                cmbTranType1.Text = If(bWSFlag, StrCmdTranTypeBuy, StrCmdTranTypeSell)
                                cmbCurr1.EditValue = DtOrder(0).FX_SellCur
                                cmbCurr2.EditValue = DtOrder(0).FX_BuyCur
                                dtRowOrder("BuyAmt") = DtOrder(iCount).FX_SellRetailAmt
                                dtRowOrder("SellAmt") = DtOrder(iCount).FX_BuyRetailAmt
                            Else
                                cmbTranType1.EditValue = If(bWSFlag, StrCmdTranTypeSell, StrCmdTranTypeBuy)
                                cmbCurr1.EditValue = DtOrder(0).FX_BuyCur
                                cmbCurr2.EditValue = DtOrder(0).FX_SellCur
                                dtRowOrder("BuyAmt") = DtOrder(iCount).FX_BuyRetailAmt
                                dtRowOrder("SellAmt") = DtOrder(iCount).FX_SellRetailAmt
                            End If

                            ' The starting WSProfit equals SellAmt, as if no wholesale cost had
                            ' been applied. A later rate change in CalcWS_LostFocus recalculates
                            ' it.
                            dtRowOrder("WSProfit") = dtRowOrder("SellAmt")

                            GridControl1.DataSource = DTFXOrder

                        End If
                    Next
                    ' Set even when the loop exited early on a status failure, because Exit Sub
                    ' leaves before this line is reached only in that case.
                    bNew = False
                Else
                    MessageBox.Show("Unable to do multiple order entry!", MYLanguage.Hdr_Validation, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Shows the instruction list limited to FX. Only a non-empty multiple-selection result resets
    ''' the form and loads it, and a cancelled or empty pick leaves the current entry untouched.
    ''' </summary>
    Private Sub btnInstruction_Click(sender As Object, e As EventArgs) Handles btnInstruction.Click
        Dim frm As New FormInstructionList
        frm.setProductType("FX")
        frm.ShowDialog()

        If frm.GetMultipleResult <> "" Then
            ' Init runs first so that the instruction load starts from a blank form rather than
            ' merging with whatever was entered before.
            Init()
            LoadInstructionOrder(frm.GetMultipleResult)
        End If
        frm.Dispose()
    End Sub

End Class
