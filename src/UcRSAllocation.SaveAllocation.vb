' Saves an order group's allocation by copying each allocation-grid row in DT onto the matching
' position rows that the service returns for strOrderGrpID. It recomputes market value, cost,
' gross and net proceeds, and copies fees, FX values and dates. When a breach type is passed, rows
' whose quantity exceeds RuleMax get a new breach ID, an approval row in the class-level
' DTBreachAprTrn table, and detail rows from a limit-breach query. After the loop it saves
' approvals (notifying per approval), then details, then positions, and reports the outcome.
Imports CrystalDecisions.CrystalReports.Engine
Imports FendarenServiceRef

Imports MySpDataTable = FendarenServiceRef.RS_EquityRefData.DsProEqtRef.SpEquitySearch2DataTable
Imports MyNAVDataTable = FendarenServiceRef.RS_CIS.DsProCIS.StrategyNAVDataTable
Imports MyEquityOrderTable = FendarenServiceRef.RS_RadarStock.DsProEqtFo.EquityOrderDataTable
Imports MyBreachAprTrn = FendarenServiceRef.RS_LimitEngine.DsProRskMo._FoAAABreachAprTrnDataTable
Imports MyCIS = FendarenServiceRef.RS_CIS.DsProCIS
Imports MyBreachDetailTrn = FendarenServiceRef.RS_LimitEngine.DsProRskMo._FoAAABreachDetailTrnDataTable

Partial Public Class UcRSAllocation
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub SaveAlloMain(ByVal sBreachType As String)
        Try
            ' Detail rows are collected in this local table, which starts empty on every call,
            ' while approval rows go into the class-level DTBreachAprTrn and are cleared only
            ' after a successful save.
            Dim DTBreachDetailTrn As New MyBreachDetailTrn

            ' SummaryText is compared with a number here, so the grid's total quantity must
            ' convert to a value above zero. Otherwise nothing is saved and the zero-quantity
            ' message is shown.
            If GvColQuantity.SummaryText > 0 Then

                Dim MyEquityOrderTrn As New FendarenServiceRef.RS_RadarStock.DsProEqtFo.FoEqtPositionTrnDataTable
                Dim bResult As Boolean
                ' The New table is replaced by the service result, so only positions already
                ' stored for this order group can be updated.
                MyEquityOrderTrn = FendarenServices.RadarStockService.GetFoEqtOrderDataByOrdGrpID(strOrderGrpID)

                ' Rows are matched on qOrderID across both loops. If two grid rows share a
                ' qOrderID, the later grid row's values overwrite the earlier ones on the same
                ' position row. Each match draws a fresh EQT run number.
                For i As Integer = 0 To DT.Rows.Count - 1
                    For J As Integer = 0 To MyEquityOrderTrn.Rows.Count - 1
                        If MyEquityOrderTrn(J).qOrderID = DT(i)("qOrderID") Then
                            MyEquityOrderTrn(J).qStkTrnID = FendarenServices.UtilityService.GetFendarenRunNo("EQT")
                            MyEquityOrderTrn(J).qCPCode = DT(i)("qCPCode")
                            MyEquityOrderTrn(J).AlloQty = DT(i)("Quantity")
                            ' AlloMv, AlloCost and GrossProceed all come from the same expression.
                            ' For example, Quantity 1000 × AlloPrice 12.345 = 12345.00 after
                            ' rounding to 2 places away from zero. That value is then passed
                            ' through CurrencyRound with the settlement currency.
                            MyEquityOrderTrn(J).AlloMv = FendarenServices.UtilityService.CurrencyRound(Math.Round(CDec(DT(i)("Quantity")) * CDec(DT(i)("AlloPrice")), 2, MidpointRounding.AwayFromZero), DT(i)("SettCurrency"))
                            MyEquityOrderTrn(J).AlloCost = FendarenServices.UtilityService.CurrencyRound(Math.Round(CDec(DT(i)("Quantity")) * CDec(DT(i)("AlloPrice")), 2, MidpointRounding.AwayFromZero), DT(i)("SettCurrency"))
                            MyEquityOrderTrn(J).AlloPrice = CDec(DT(i)("AlloPrice"))
                            MyEquityOrderTrn(J).VWAP = TxtVWAP.Text
                            MyEquityOrderTrn(J).GrossProceed = FendarenServices.UtilityService.CurrencyRound(Math.Round(CDec(DT(i)("Quantity")) * CDec(DT(i)("AlloPrice")), 2, MidpointRounding.AwayFromZero), DT(i)("SettCurrency"))
                            ' For SP rows the fees are added to the gross and the total is
                            ' negated. With gross 12345 and fees totalling 55, GrossProceed is
                            ' −12345 and NetProceed is −12400. Any other trade code subtracts the
                            ' fees, giving a NetProceed of 12290.
                            If MyEquityOrderTrn(J).qTrnCode = "SP" Then
                                MyEquityOrderTrn(J).GrossProceed = MyEquityOrderTrn(J).GrossProceed * -1
                                MyEquityOrderTrn(J).NetProceed = FendarenServices.UtilityService.CurrencyRound(Math.Round(((CDec(DT(i)("Quantity")) * CDec(DT(i)("AlloPrice"))) + DT(i)("BrokerageFee") + DT(i)("ClearingFee") + DT(i)("StampDuty") + DT(i)("OtherFee") + DT(i)("VAT") + DT(i)("VATF") + DT(i)("SalesTax") + DT(i)("TransactionLevy")) * -1, 2, MidpointRounding.AwayFromZero), DT(i)("SettCurrency"))
                            Else
                                MyEquityOrderTrn(J).NetProceed = FendarenServices.UtilityService.CurrencyRound(Math.Round(((CDec(DT(i)("Quantity")) * CDec(DT(i)("AlloPrice"))) - (DT(i)("BrokerageFee") + DT(i)("ClearingFee") + DT(i)("StampDuty") + DT(i)("OtherFee") + DT(i)("VAT") + DT(i)("VATF") + DT(i)("SalesTax") + DT(i)("TransactionLevy"))), 2, MidpointRounding.AwayFromZero), DT(i)("SettCurrency"))
                            End If

                            ' An unchecked married-deal box also resets the special brokerage rate
                            ' to 0, so a rate typed in earlier is not saved.
                            If ChkMarriedDeal.CheckState = CheckState.Checked Then
                                MyEquityOrderTrn(J).MarriedDeal = "YES"
                                MyEquityOrderTrn(J).MarriedBroRate = TxtSpecRate.Text
                            Else
                                MyEquityOrderTrn(J).MarriedDeal = "NO"
                                MyEquityOrderTrn(J).MarriedBroRate = 0
                            End If

                            MyEquityOrderTrn(J).ExchgRateSF = DT(i)("ERate")

                            ' Both WS price and profit fields are zeroed on every save. The WS
                            ' settled value, by contrast, comes from the grid.
                            MyEquityOrderTrn(J).WSPrice = 0
                            MyEquityOrderTrn(J).WSProfit = 0
                            MyEquityOrderTrn(J).WSSettledValue = DT(i)("WSSettledValue")
                            MyEquityOrderTrn(J).BrokerageFee = DT(i)("BrokerageFee")
                            MyEquityOrderTrn(J).ClearingFee = DT(i)("ClearingFee")
                            MyEquityOrderTrn(J).StampDuty = DT(i)("StampDuty")
                            MyEquityOrderTrn(J).OtherFee = DT(i)("OtherFee")
                            MyEquityOrderTrn(J).VAT = DT(i)("VAT")
                            MyEquityOrderTrn(J).VATF = DT(i)("VATF")
                            MyEquityOrderTrn(J).SalesTax = DT(i)("SalesTax")
                            MyEquityOrderTrn(J).TransactionLevy = DT(i)("TransactionLevy")
                            MyEquityOrderTrn(J).FXCurrency = DT(i)("FXCurrency")
                            MyEquityOrderTrn(J).FXRate = DT(i)("FXRate")
                            MyEquityOrderTrn(J).FXNetProceed = DT(i)("FXNetProceed")
                            MyEquityOrderTrn(J).GSTRevCharge = DT(i)("GSTRevCharge")
                            MyEquityOrderTrn(J).TradeDate = DtTradeDate.DateTime
                            MyEquityOrderTrn(J).SettleDate = DtSettleDate.DateTime
                            MyEquityOrderTrn(J).Remark = DT(i)("Remark")
                            ' An empty breach type marks the row "F" with no breach check. With a
                            ' breach type, only quantities strictly above RuleMax create breach
                            ' records. Equal or smaller quantities fall to the "XX"/GROUP_BREACH
                            ' branch.
                            If sBreachType = "" Then
                                MyEquityOrderTrn(J).Uploaded = "F"

                            ElseIf CDbl(DT(i)("Quantity")) > CDbl(DT(i)("RuleMax")) Then
                                MyEquityOrderTrn(J).Uploaded = sBreachType
                                Dim sBreachID As String
                                sBreachID = FendarenServices.UtilityService.GetFendarenRunNo("BRT")
                                MyEquityOrderTrn(J).qAlloBreachID = sBreachID
                                Dim NewBreachAprRow As RS_LimitEngine.DsProRskMo._FoAAABreachAprTrnRow
                                ' The approval row uses placeholder values for remarks, approver
                                ' and approval time. It is added to the shared table and written
                                ' only after all grid rows are processed.
                                NewBreachAprRow = DTBreachAprTrn.New_FoAAABreachAprTrnRow
                                NewBreachAprRow.TradeDate = DtTradeDate.DateTime
                                NewBreachAprRow.qBreachID = sBreachID
                                NewBreachAprRow.qFundCode = MyEquityOrderTrn(J).qFundCode
                                NewBreachAprRow.qStockCode = MyEquityOrderTrn(J).qStockCode
                                NewBreachAprRow.qProductType = "EQT"
                                NewBreachAprRow.BreachType = "ALO"
                                NewBreachAprRow.Price = MyEquityOrderTrn(J).AlloPrice
                                NewBreachAprRow.ExchangeRate = MyEquityOrderTrn(J).ExchgRateSF
                                NewBreachAprRow.FaceValue = MyEquityOrderTrn(J).AlloQty
                                NewBreachAprRow.ApprovalFlag = "P"
                                NewBreachAprRow.Remarks = "N/A"
                                NewBreachAprRow.ApprovedTime = "01-Jan-3000"
                                NewBreachAprRow.ApprovedBy = "N/A"
                                NewBreachAprRow.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                                NewBreachAprRow.KeyInBy = SecurityManager.CurrentUser.U_ID
                                DTBreachAprTrn.Rows.Add(NewBreachAprRow)

                                ' This local DT hides the class-level grid table inside this
                                ' branch, so the query below passes Me.DT explicitly.
                                Dim DT As DataTable

                                Dim NewBreachDetailRow As RS_LimitEngine.DsProRskMo._FoAAABreachDetailTrnRow

                                Dim strBuySell As String = ""
                                ' The comparison ignores case. Any side other than BUY, including
                                ' an empty string, is sent as "S".
                                If m_sBuySell.ToUpper = "BUY" Then
                                    strBuySell = "B"
                                Else
                                    strBuySell = "S"
                                End If

                                ' The limit query is run once for every breaching row, and it
                                ' receives the whole grid table. Its results are then filtered to
                                ' the current row's fund code.
                                DT = FendarenServices.RadarStockService.GetLimitBreachesMultiFund(Me.DT, CmbStock.EditValue.ToString, strBuySell, TxtFinalPrice.Text, "A")

                                If DT.Rows.Count > 0 Then
                                    For iRow0 As Integer = 0 To DT.Rows.Count - 1
                                        If DT(iRow0)("Code").ToString = MyEquityOrderTrn(J).qFundCode.ToString Then
                                            NewBreachDetailRow = DTBreachDetailTrn.New_FoAAABreachDetailTrnRow
                                            NewBreachDetailRow.qBreachID = sBreachID
                                            NewBreachDetailRow.LimitType = DT(iRow0)("LimitType").ToString
                                            NewBreachDetailRow.Attribute = DT(iRow0)("Attribute").ToString
                                            NewBreachDetailRow.qFundCode = DT(iRow0)("Code").ToString
                                            NewBreachDetailRow.qStockCode = CmbStock.EditValue.ToString
                                            ' Both RuleMax and OrderAmount are rounded to 2 places
                                            ' away from zero before being stored on the detail
                                            ' row.
                                            NewBreachDetailRow.RuleMax = Math.Round(CDbl(DT(iRow0)("RuleMax")), 2, MidpointRounding.AwayFromZero)
                                            NewBreachDetailRow.OrderUsed = Math.Round(CDbl(DT(iRow0)("OrderAmount")), 2, MidpointRounding.AwayFromZero)
                                            NewBreachDetailRow.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                                            NewBreachDetailRow.KeyInBy = SecurityManager.CurrentUser.U_ID
                                            DTBreachDetailTrn.Rows.Add(NewBreachDetailRow)
                                        End If
                                    Next
                                End If
                            Else
                                MyEquityOrderTrn(J).Uploaded = "XX"
                                MyEquityOrderTrn(J).qAlloBreachID = "GROUP_BREACH"

                            End If

                            ' A zero quantity deactivates the position. A non-zero quantity
                            ' reactivates it, and when the instruction ID is still "N/A" during a
                            ' pool-fund allocation, a new STM instruction number is assigned.
                            If CDbl(DT(i)("Quantity")) = 0 Then
                                MyEquityOrderTrn(J).Inactive = 1
                            Else
                                MyEquityOrderTrn(J).Inactive = 0
                                If MyEquityOrderTrn(J).qInstructionID = "N/A" And bPoolFundAllocation = True Then
                                    MyEquityOrderTrn(J).qInstructionID = FendarenServices.UtilityService.GetFendarenRunNo("STM")
                                End If

                            End If

                            MyEquityOrderTrn(J).KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                            MyEquityOrderTrn(J).KeyInBy = SecurityManager.CurrentUser.U_ID

                        End If


                    Next
                Next
                ' Approvals are saved before details and positions, and one notification is sent
                ' per approval row. Clearing the table afterwards keeps a later save from
                ' resending them.
                If DTBreachAprTrn.Rows.Count > 0 Then
                    FendarenServices.LimitEngineService.UpdateBreachAprTrn(DTBreachAprTrn)
                    For i As Integer = 0 To DTBreachAprTrn.Rows.Count - 1
                        ModClientUtility.SendBreachRequestNotification(DTBreachAprTrn(i).qBreachID, "EQUITY", DTBreachAprTrn(i).qFundCode, DTBreachAprTrn(i).qStockCode)
                    Next
                    DTBreachAprTrn.Rows.Clear()
                End If

                If DTBreachDetailTrn.Rows.Count > 0 Then
                    FendarenServices.LimitEngineService.UpdateBreachDetailTrn(DTBreachDetailTrn)
                    DTBreachDetailTrn.Rows.Clear()
                End If

                ' The position table is cleared before the result is checked. On failure the
                ' method exits after the error message, skipping the email alert and Initial,
                ' while breach rows saved above remain stored.
                If MyEquityOrderTrn.Rows.Count > 0 Then
                    bResult = FendarenServices.RadarStockService.UpdateFoEqtPositionTrn(MyEquityOrderTrn)
                    MyEquityOrderTrn.Rows.Clear()
                    If Not bResult Then
                        MessageBox.Show(MYLanguage.Str_SavingFailed, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                End If

                ' The daily-threshold flag is not set in this method. Its value at this point
                ' decides whether the email alert goes out.
                If bDailyThresholdBreach = True Then
                    SendEmailAlert()
                End If

                MessageBox.Show(MYLanguage.Str_AllocationCompletedSuccessfully, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Initial runs only after a successful save.
                Initial()
            Else

                MessageBox.Show(MYLanguage.Str_0Quantity, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            ' The exception is rethrown only when the policy says so. Otherwise it is absorbed
            ' here, and no completion message appears.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If


        End Try
    End Sub
End Class
