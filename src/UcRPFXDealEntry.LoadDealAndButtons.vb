' Loads FX deals into the entry control and handles its instruction, cancel, listing, clear and
' grid-key actions. LoadDeal takes one of two paths. In front-office mode it fetches an order
' group, fills the header from its first row and binds the grid to the fetched table. Otherwise it
' binds a single row, built from a listing selection, to DTFXDeal. LoadInstructionOrder fills
' DTFXDeal from pending instructions that all share one currency set. Button handlers call Init
' before loading, and btnCancel_Click later reads the grid rows back by qCurTrnID. bNew gates grid
' editing and bWSFlag flips the transaction side.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base

Imports System.Data
Imports FendarenControls
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarDerivative

Imports DevExpress.Spreadsheet

Partial Public Class UcRPFXDealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Procedure to Load Trade Transaction into Control"

    ''' <summary>
    ''' Loads a deal either from a front-office currency order group (v_bFO True) or from a row
    ''' picked in FormFRXListing. Any exception goes to ExceptionPolicy and is rethrown only when
    ''' the policy returns True.
    ''' </summary>
    Private Sub LoadDeal(ByVal v_sGrpID As String, Optional ByVal v_bFO As Boolean = True)
        Try
            If v_bFO = True Then
                Dim sClientRegion As String = ""
                Dim sClientType As String = ""

                gcFxTrn.DataSource = Nothing
                DTFXDeal.Rows.Clear()

                Dim dt As DsProDevFo.FoCurOrderTrnDataTable
                dt = FendarenServices.RadarDerivativeService.GetCurGrpID(v_sGrpID)

                Dim n As Integer

                Dim sSettleType As String = ""

                ' An empty result leaves every control as it was, and no message is shown.
                If dt.Rows.Count > 0 Then
                    ' Statuses other than "T" and "C" load the header. Only "O" and "F" go on to
                    ' fill and bind the grid, so any other status locks the combos with an unbound
                    ' grid.
                    If Trim(dt(0).Uploaded) <> "T" And Trim(dt(0).Uploaded) <> "C" Then
                        dtpTradeDate.EditValue = dt(0).TradeDate
                        ' The settle type is worked out from the trade and settle dates, as for
                        ' instructions, and the combo is locked. The deal's own settle date is
                        ' set after it, so the date the settle type works out does not replace it.
                        If getWorkDayDiff(dt(0).TradeDate, dt(0).SettleDate) >= 2 Then
                            sSettleType = StrCmdSPOT
                        Else
                            sSettleType = StrCmdTOM
                        End If
                        cmbSettleType.EditValue = sSettleType
                        cmbSettleType.Properties.ReadOnly = True
                        dtpSpotDate.EditValue = dt(0).SettleDate

                        cmbCurrPair.SetMyValue(dt(0).CurrencyPair)

                        txtGroupID.Text = dt(0).qGroupID
                        txtTreasuryDealer.Text = dt(0).TreasuryDealer

                        cmbFI.SetMyValue(dt(0).qCPCode)
                        ' Copies the display text of cmbFI, so it has to come after SetMyValue has
                        ' set that combo's value.
                        txtCshCP.Text = cmbFI.Text

                        cmbSettCurr.EditValue = dt(0).SettledCurr

                        ' These columns are added to the fetched typed table at run time because
                        ' the loops below write them by name before binding the grid to it.
                        dt.Columns.Add("ClientType", GetType(String))
                        dt.Columns.Add("ClientRegion", GetType(String))
                        dt.Columns.Add("BuyAmt", GetType(Double))
                        dt.Columns.Add("SellAmt", GetType(Double))

                        ' The "O" and "F" branches are built the same way. "O" reads the Order*
                        ' amount and rate fields, while "F" reads the plain fields.
                        If Trim(dt(0).Uploaded) = "O" Then
                            CalcWSRate.Value = dt(0).OrderExchgRateWS

                            ' The header controls (transaction type, currency, wholesale amounts)
                            ' are overwritten on every pass, so the last row's values are the ones
                            ' left showing.
                            For n = 0 To dt.Rows.Count - 1
                                ' cmbCurr1 always gets the currency that is not the settled one.
                                ' When the settled currency is the buy currency, the sell-side
                                ' retail amount goes into BuyAmt and the buy side into SellAmt.
                                ' bWSFlag inverts the displayed side: with settled = buy, True
                                ' shows Buy and False shows Sell.
                                If dt(n).SettledCurr = dt(n).BuyCur Then
                                    If bWSFlag Then
                                        cmbTranType1.EditValue = StrCmdTranTypeBuy
                                        cmbCurr1.EditValue = dt(n).SellCur
                                    Else
                                        cmbTranType1.EditValue = StrCmdTranTypeSell
                                        cmbCurr1.EditValue = dt(n).SellCur
                                    End If

                                    CalcWSAmt1.Value = dt(n).OrderSellWSAmt
                                    CalcWSAmt2.Value = dt(n).OrderBuyWSAmt
                                    dt(n)("BuyAmt") = dt(n).OrderSellRetailAmt
                                    dt(n)("SellAmt") = dt(n).OrderBuyRetailAmt
                                    dt(n)("ExchgRateRetail") = dt(n).OrderExchgRateRetail
                                Else
                                    If bWSFlag Then
                                        cmbTranType1.EditValue = StrCmdTranTypeSell
                                        cmbCurr1.EditValue = dt(n).BuyCur
                                    Else
                                        cmbTranType1.EditValue = StrCmdTranTypeBuy
                                        cmbCurr1.EditValue = dt(n).BuyCur
                                    End If

                                    CalcWSAmt1.Value = dt(n).OrderBuyWSAmt
                                    CalcWSAmt2.Value = dt(n).OrderSellWSAmt
                                    dt(n)("BuyAmt") = dt(n).OrderBuyRetailAmt
                                    dt(n)("SellAmt") = dt(n).OrderSellRetailAmt
                                    dt(n)("ExchgRateRetail") = dt(n).OrderExchgRateRetail
                                End If

                                ' The two client strings are declared once before the loop and
                                ' passed on each row; the values read back are copied into the
                                ' row's added columns.
                                SetClientInfo(dt(n).qFundCode, sClientRegion, sClientType)
                                dt(n)("ClientType") = sClientType
                                dt(n)("ClientRegion") = sClientRegion
                            Next

                            ' The grid is bound to the fetched table, not to DTFXDeal, so DTFXDeal
                            ' stays empty on this path.
                            gcFxTrn.DataSource = dt
                            GridView1.BestFitColumns()
                            btnCancel.Enabled = True
                        ElseIf Trim(dt(0).Uploaded) = "F" Then
                            CalcWSRate.Value = dt(0).ExchgRateWS

                            For n = 0 To dt.Rows.Count - 1
                                If dt(n).SettledCurr = dt(n).BuyCur Then
                                    If bWSFlag Then
                                        cmbTranType1.EditValue = StrCmdTranTypeBuy
                                        cmbCurr1.EditValue = dt(n).SellCur
                                    Else
                                        cmbTranType1.EditValue = StrCmdTranTypeSell
                                        cmbCurr1.EditValue = dt(n).SellCur
                                    End If

                                    CalcWSAmt1.Value = dt(n).SellWSAmt
                                    CalcWSAmt2.Value = dt(n).BuyWSAmt
                                    dt(n)("BuyAmt") = dt(n).SellRetailAmt
                                    dt(n)("SellAmt") = dt(n).BuyRetailAmt
                                    dt(n)("ExchgRateRetail") = dt(n).ExchgRateRetail
                                Else
                                    If bWSFlag Then
                                        cmbTranType1.EditValue = StrCmdTranTypeSell
                                        cmbCurr1.EditValue = dt(n).BuyCur
                                    Else
                                        cmbTranType1.EditValue = StrCmdTranTypeBuy
                                        cmbCurr1.EditValue = dt(n).BuyCur
                                    End If

                                    CalcWSAmt1.Value = dt(n).BuyWSAmt
                                    CalcWSAmt2.Value = dt(n).SellWSAmt
                                    dt(n)("BuyAmt") = dt(n).BuyRetailAmt
                                    dt(n)("SellAmt") = dt(n).SellRetailAmt
                                    dt(n)("ExchgRateRetail") = dt(n).ExchgRateRetail
                                End If

                                SetClientInfo(dt(n).qFundCode, sClientRegion, sClientType)
                                dt(n)("ClientType") = sClientType
                                dt(n)("ClientRegion") = sClientRegion
                            Next

                            gcFxTrn.DataSource = dt
                            GridView1.BestFitColumns()
                            btnCancel.Enabled = True
                        End If

                        ' Once a group is loaded its counterparty, pair, side and currency are
                        ' fixed, and bNew False stops grid Insert/Delete in GridControl1_KeyUp.
                        cmbFI.Enabled = False
                        cmbCurrPair.Enabled = False
                        cmbTranType1.Enabled = False
                        cmbCurr1.Enabled = False

                        bNew = False
                    ElseIf Trim(dt(0).Uploaded) = "T" Then
                        MessageBox.Show("Record already posted to Back Office", MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Init()
                    ElseIf Trim(dt(0).Uploaded) = "C" Then
                        MessageBox.Show(MYLanguage.Str_RecordAlreadyCancelled, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Init()
                    End If
                End If
            Else
                Dim sClientRegion As String = ""
                Dim sClientType As String = ""

                ' Cleared before the dialog opens, so it stays empty if nothing is selected.
                sTrnID = ""

                Dim fl As New FormFRXListing
                fl.ShowDialog()

                DTGrid = New DataTable
                Dim FundDealRow As DataRow = fl.ReturnSelectedTran

                ' When the listing is closed without a selection, the screen is reset and the
                ' cursor restored before returning.
                If FundDealRow Is Nothing Then
                    Call Init()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                dtpTradeDate.EditValue = FundDealRow.Item("TradeDate")
                dtpSpotDate.EditValue = FundDealRow.Item("PayDate")
                cmbFI.SetMyValue(CStr(FundDealRow.Item("qCPCode")))
                cmbCurrPair.SetMyValue(CStr(FundDealRow.Item("qEvtDeclareID")))
                txtGroupID.Text = FundDealRow.Item("ParcelID")

                Dim ListSplit As String()
                ' Only elements 1 and 2 of the "*"-split value are used. A value with fewer than
                ' three parts throws here and goes to the handler. Example: "A*USD*EUR" with
                ' SettCurrency "USD" gives cmbCurr1 EUR and cmbCurr2 USD.
                ListSplit = FundDealRow("qStockCode").ToString.Split("*")

                If ListSplit(1) = FundDealRow.Item("SettCurrency") Then
                    cmbCurr1.EditValue = ListSplit(2)
                    cmbCurr2.EditValue = ListSplit(1)
                Else
                    cmbCurr1.EditValue = ListSplit(1)
                    cmbCurr2.EditValue = ListSplit(2)
                End If

                ' The sign of SCNetProceed picks the side, and bWSFlag swaps the indexes. Example:
                ' SCNetProceed -500 with bWSFlag False gives index 1; with True it gives index 0.
                ' The amounts below use absolute values, so the sign survives only in the chosen
                ' side.
                If bWSFlag Then
                    If FundDealRow.Item("SCNetProceed") >= 0 Then
                        cmbTranType1.SelectedIndex = 1
                    Else
                        cmbTranType1.SelectedIndex = 0
                    End If
                Else
                    If FundDealRow.Item("SCNetProceed") >= 0 Then
                        cmbTranType1.SelectedIndex = 0
                    Else
                        cmbTranType1.SelectedIndex = 1
                    End If
                End If

                CalcWSRate.Value = FundDealRow.Item("WSPrice")
                CalcWSAmt1.Value = Math.Abs(FundDealRow.Item("SCNetProceed"))
                CalcWSAmt2.Value = Math.Abs(FundDealRow.Item("TranBuyCapital"))

                ' Keeps the selected event transaction ID in the field once the header is filled.
                sTrnID = FundDealRow.Item("qEventTrxID")

                gcFxTrn.DataSource = Nothing
                DTFXDeal.Rows.Clear()

                Dim DR As DataRow
                DR = DTFXDeal.NewRow
                ' A row from this path carries no currency order ID, and btnCancel is not enabled
                ' here.
                DR("qCurTrnID") = ""
                DR("qEventTrxID") = FundDealRow.Item("qEventTrxID")
                DR("qFundCode") = FundDealRow.Item("qFundCode")
                DR("WSProfit") = FundDealRow.Item("WSProfit")
                DR("ExchgRateRetail") = FundDealRow.Item("ExchgRateSF")
                DR("BuyAmt") = Math.Abs(FundDealRow.Item("SCNetProceed"))
                DR("SellAmt") = Math.Abs(FundDealRow.Item("TranBuyCapital"))

                SetClientInfo(DR("qFundCode"), sClientRegion, sClientType)
                DR("ClientType") = sClientType
                DR("ClientRegion") = sClientRegion

                DR("qRepresentativeID") = ""
                DR("qInstructionID") = ""
                DR("Remarks") = FundDealRow.Item("Remarks")
                DTFXDeal.Rows.Add(DR)
                ' Unlike the front-office path, the grid here is bound to DTFXDeal holding exactly
                ' one row.
                gcFxTrn.DataSource = DTFXDeal
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fills DTFXDeal from the instructions returned for v_sInstructionID. It loads only when every
    ''' row shares the pair, settle currency, buy currency and sell currency, and every row is
    ''' PENDING.
    ''' </summary>
    Private Sub LoadInstructionOrder(ByVal v_sInstructionID As String) 'FX
        Try
            Dim bSameCurrency As Boolean = True
            Dim sClientRegion As String = ""
            Dim sClientType As String = ""

            gcFxTrn.DataSource = Nothing
            DTFXDeal.Rows.Clear()

            Dim dtFXInstruction As RS_RadarPortFolio.DsProGenFo.FoAAAInstructionTrnDataTable = FendarenServices.RadarPortFolioService.GetFoAAAInstructionTrnByMultipleID(v_sInstructionID)
            Dim n As Integer

            ' The settle type comes from the first instruction's dates. A work-day difference of 2
            ' or more gives SPOT, and anything less gives TOM.
            Dim iWorkDay As Integer = getWorkDayDiff(dtFXInstruction(0).TradeDate, dtFXInstruction(0).SettleDate)
            Dim sSettleType As String
            If iWorkDay >= 2 Then
                sSettleType = StrCmdSPOT
            Else
                sSettleType = StrCmdTOM
            End If

            If dtFXInstruction.Rows.Count > 0 Then
                ' Comparing each row with the next one is enough because equality carries through
                ' the chain. With a single row the loop does not run and bSameCurrency stays True.
                For n = 0 To dtFXInstruction.Rows.Count - 2
                    If dtFXInstruction(n).FX_CurrencyPair <> dtFXInstruction(n + 1).FX_CurrencyPair Then
                        bSameCurrency = False
                        Exit For
                    End If

                    If dtFXInstruction(n).FX_SettCurrency <> dtFXInstruction(n + 1).FX_SettCurrency Then
                        bSameCurrency = False
                        Exit For
                    End If

                    If dtFXInstruction(n).FX_BuyCur <> dtFXInstruction(n + 1).FX_BuyCur Then
                        bSameCurrency = False
                        Exit For
                    End If

                    If dtFXInstruction(n).FX_SellCur <> dtFXInstruction(n + 1).FX_SellCur Then
                        bSameCurrency = False
                        Exit For
                    End If
                Next

                'Output result
                If bSameCurrency Then
                    For n = 0 To dtFXInstruction.Rows.Count - 1
                        ' Every instruction's status is tested, so any non-PENDING row stops the
                        ' load before any grid row is added.
                        If dtFXInstruction.Select("Status <> 'PENDING'").Length > 0 Then
                            MessageBox.Show("Status must be PENDING", MYLanguage.Hdr_Validation, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Sub
                        End If
                        ' Each row is added to DTFXDeal before its amounts are set below. The
                        ' header controls are reset from row 0 on every pass, so they always show
                        ' the first instruction.
                        Dim DR As DataRow
                        DR = DTFXDeal.NewRow

                        DR("qFundCode") = dtFXInstruction(n).qFundCode
                        DR("qRepresentativeID") = dtFXInstruction(n).qRepresentativeID
                        DR("qInstructionID") = dtFXInstruction(n).qInstructionID
                        DR("qCurTrnID") = "" ' for FX Do not passing
                        DR("ExchgRateRetail") = dtFXInstruction(n).FX_ExchgRateRetail
                        DR("Remarks") = dtFXInstruction(n).Remark

                        SetClientInfo(dtFXInstruction(n).qFundCode, sClientRegion, sClientType)
                        DR("ClientRegion") = sClientRegion
                        DR("ClientType") = sClientType

                        DTFXDeal.Rows.Add(DR)

                        dtpTradeDate.EditValue = dtFXInstruction(0).TradeDate
                        dtpSpotDate.EditValue = dtFXInstruction(0).SettleDate
                        cmbSettleType.EditValue = sSettleType

                        cmbCurrPair.Text = dtFXInstruction(0).FX_CurrencyPair
                        cmbSettCurr.Text = dtFXInstruction(0).FX_SettCurrency

                        ' Unlike LoadDeal, bWSFlag is not consulted here. The side is Buy when the
                        ' settle currency is the buy currency and Sell otherwise.
                        If dtFXInstruction(0).FX_SettCurrency = dtFXInstruction(0).FX_BuyCur Then
                            cmbTranType1.Text = StrCmdTranTypeBuy

                            cmbCurr1.EditValue = dtFXInstruction(0).FX_SellCur
                            cmbCurr2.EditValue = dtFXInstruction(0).FX_BuyCur

                            ' This uses the same swap as LoadDeal: with settle = buy, BuyAmt
                            ' receives the sell-side retail amount.
                            DR("BuyAmt") = dtFXInstruction(n).FX_SellRetailAmt
                            DR("SellAmt") = dtFXInstruction(n).FX_BuyRetailAmt
                        Else
                            cmbTranType1.EditValue = StrCmdTranTypeSell

                            cmbCurr1.EditValue = dtFXInstruction(0).FX_BuyCur
                            cmbCurr2.EditValue = dtFXInstruction(0).FX_SellCur

                            DR("BuyAmt") = dtFXInstruction(n).FX_BuyRetailAmt
                            DR("SellAmt") = dtFXInstruction(n).FX_SellRetailAmt
                        End If

                        ' Must follow the branch above, since it copies whichever amount ended up
                        ' in SellAmt.
                        DR("WSProfit") = DR("SellAmt")

                        gcFxTrn.DataSource = DTFXDeal
                    Next

                    bNew = False
                Else
                    ' On a mismatch nothing is added, so the grid stays unbound and DTFXDeal stays
                    ' empty from the clear at the top.
                    MessageBox.Show("Unable to do multiple order entry!", MYLanguage.Hdr_Validation, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Cancel Button"

    ''' <summary>
    ''' Opens the instruction list for FX. A non-empty multiple result resets the screen first and
    ''' then loads those instructions, while an empty result changes nothing.
    ''' </summary>
    Private Sub btnInstruction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInstruction.Click
        Dim fll As New FormInstructionList
        fll.setProductType("FX")
        fll.ShowDialog()

        If fll.GetMultipleResult <> "" Then
            Init()
            LoadInstructionOrder(fll.GetMultipleResult)
        End If
    End Sub

    ''' <summary>
    ''' After confirmation, cancels every grid row's currency order, cancels its linked instruction
    ''' and mails its representative, then resets the screen. In wholesale mode the last done price
    ''' is asked for once and applied to every row.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            If MessageBox.Show(MYLanguage.Str_ConfirmCancelTran, MYLanguage.Stt_StockCancellation, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' This new row is only a placeholder; it is replaced by the first fetched row
                ' inside the loop.
                Dim dr As DsProDevFo.FoCurOrderTrnRow = PlacementDT.NewFoCurOrderTrnRow
                Dim dWSLastDonePrice As Double = 0
                If bWSFlag Then 'WS
                    Dim LastDonePriceInput = New FormInstructionLastDonePrice
                    LastDonePriceInput.ProductType = "FX"
                    LastDonePriceInput.ShowDialog()
                    dWSLastDonePrice = LastDonePriceInput.Get_Result
                End If

                For i = 0 To GridView1.RowCount - 1
                    With GridView1
                        ' PlacementDT is refetched for each grid row by its qCurTrnID, and only
                        ' row 0 of the result is edited and saved.
                        PlacementDT = New DsProDevFo.FoCurOrderTrnDataTable
                        PlacementDT = FendarenServices.RadarDerivativeService.GetFoCurOrdTrnByCurOrdID(.GetRowCellValue(i, "qCurTrnID"))

                        dr = PlacementDT(0)
                        dr.Uploaded = "C"
                        dr.ErrDesc = ""
                        dr.Remarks = .GetRowCellValue(i, "Remarks")

                        dr.qRepresentativeID = .GetRowCellValue(i, "qRepresentativeID")
                        dr.TreasuryDealer = txtTreasuryDealer.Text
                        ' Reset here so the field reads "Sent" only when the mail below goes out
                        ' for this row.
                        dr.Email_Status = ""

                        dr.LastDonePrice = dWSLastDonePrice 'WS
                        dr.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                        dr.KeyInBy = SecurityManager.CurrentUser.U_ID
                        ' An instruction linked to the grid row is marked CANCELLED and saved
                        ' before the order itself is saved.
                        If .GetRowCellValue(i, "qInstructionID") <> "" Then
                            Dim dtFXInstruction As New RS_RadarPortFolio.DsProGenFo.FoAAAInstructionTrnDataTable
                            dtFXInstruction.NewFoAAAInstructionTrnRow()
                            dtFXInstruction = FendarenServices.RadarPortFolioService.GetFoAAAInstructionTrnByID(.GetRowCellValue(i, "qInstructionID"))
                            dtFXInstruction(0).Status = "CANCELLED"
                            FendarenServices.RadarPortFolioService.UpdateFoAAAInstructionTrn(dtFXInstruction)

                        End If
                        Dim strRepresentativeName As String = FendarenServices.UtilityService.GetDesc("RepresentativeName", "aaAAARepresentativeSdf", "qRepresentativeID", .GetRowCellValue(i, "qRepresentativeID"), "")
                        ' Mail is sent only when the representative lookup returns a name other
                        ' than empty or "0". The body gets the order ID, the "C" status and the
                        ' grid row index.
                        If strRepresentativeName <> "" And strRepresentativeName <> "0" Then
                            Dim sHTMLemailSubject As String = strRepresentativeName & " - FX - Not Done"
                            ModClientUtility.SendMail(FendarenServices.UtilityService.GetDesc("Email", "aaAAARepresentativeSdf", "qRepresentativeID", .GetRowCellValue(i, "qRepresentativeID"), ""), sHTMLemailSubject, sHTMLEmailBody(dr.qCurTrnID, dr.Uploaded, i))
                            dr.Email_Status = "Sent"
                        End If
                        ' The order is saved last, so Email_Status is stored together with the
                        ' cancellation. If any call fails, the loop stops, rows already handled
                        ' stay saved, and the error goes to the handler.
                        FendarenServices.RadarDerivativeService.UpdateFoCurOrdTrn(PlacementDT)
                    End With
                Next
                MessageBox.Show("Transaction Successfully Cancelled", MYLanguage.Str_CancelSuccessful, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Init()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region "Screen Button"
    ''' <summary>
    ''' In front-office mode, picks a group from the allocation listing, resets the screen and loads
    ''' it; an empty pick does nothing. Otherwise LoadDeal opens its own listing dialog and resets
    ''' the screen itself when nothing is chosen.
    ''' </summary>
    Private Sub btnList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnList.Click
        Try
            If bFO = True Then
                Dim f1 As New FormCshFOCurOrderAllocation
                f1.ShowDialog()

                If f1.GetListingResult <> "" Then
                    Call Init()
                    LoadDeal(f1.GetListingResult, bFO)
                End If
            Else
                bNew = False
                LoadDeal("", bFO)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Try
            If gcFxTrn.DataSource IsNot Nothing Then
                ' Clears the rows of whichever table is bound, the fetched order table or
                ' DTFXDeal, through a late-bound call before the controls are reset.
                gcFxTrn.DataSource.Clear()
            End If
            Init()
            RemoveControlError()
            MessageBox.Show(strScreenCleared, hdrDone, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region "Function that control to Add/Delete data row to/from Grid"
    ''' <summary>
    ''' Delete and Insert take effect only while bNew is True, so rows of a loaded deal or
    ''' instruction set cannot be added or removed here.
    ''' </summary>
    Private Sub GridControl1_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gcFxTrn.KeyUp
        Try
            If e.KeyCode = Keys.Delete And bNew = True Then
                If MsgBox(strMsgConfirmDelete, MsgBoxStyle.YesNo, strConfirmDelete) = vbYes Then
                    Me.GridView1.DeleteSelectedRows()
                End If
            End If

            If e.KeyCode = Keys.Insert And bNew = True Then
                With GridView1
                    Dim iGridRow = .RowCount - 1

                    Dim sExTranID As String = .GetRowCellValue(iGridRow, GcFund)

                    ' Insert adds a row only when the last row has a fund and a non-zero retail
                    ' amount. Example: a last row with an empty fund, or a retail amount of 0,
                    ' adds nothing.
                    If .GetRowCellValue(iGridRow, GcFund) <> "" And Not .GetRowCellValue(iGridRow, GcRetailAmt) = 0 Then
                        AddNewGridRow()
                        e.Handled = True
                    End If
                End With
            End If

            ' Runs after every key-up, not only Delete and Insert, so the columns are refitted
            ' each time.
            gcFxTrn.ForceInitialize()

            GridView1.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Adds a grid row and seeds its fund, PCM, order, instruction, remarks and event columns with
    ''' empty strings. The amount columns are left untouched.
    ''' </summary>
    Private Sub AddNewGridRow()
        With GridView1
            .AddNewRow()
            .SetFocusedRowCellValue(GcFund, "")
            .SetFocusedRowCellValue(GcPCM, "")
            .SetFocusedRowCellValue(GcCurOrdID, "")
            .SetFocusedRowCellValue(GcInstructionID, "")
            .SetFocusedRowCellValue(GcRemarks, "")
            .SetFocusedRowCellValue(GcEventID, "")
        End With
    End Sub
#End Region

End Class
