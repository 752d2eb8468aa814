' Saves a contra-trade allocation entered in GridViewContra. After the user confirms and two
' validations pass, the units of rows flagged ContraTrade = 1 must add up to dSaleUnit. Each grid
' row that has a qEventTrxID then becomes a position-transaction update. A ContraTrade = 0 row
' creates a new row cloned from its original event, and a ContraTrade = 1 row rewrites that
' original event in place; both recompute net proceeds, expenses, cost and buy capital from
' fund-level flags. Costs from the in-place rows are summed and written back to the sale
' transaction loaded by sSaleID, which is sent last.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef.Filter
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_Transaction
Imports FendarenServiceRef.RS_Utility
Imports FendarenCommonLib.CommonFunctions

Partial Public Class UcRPEQTContraTrade
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region " PropertiesChanged "

    ''' <summary>
    ''' Checks run in a fixed order: confirmation, Validation, ValidationContraFeeVsSumOriginal,
    ''' then the unit match. Any failure shows a message and returns before anything is sent to the
    ''' transaction service.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            If MessageBox.Show(MYLanguage.Str_ConfirmSave, MYLanguage.Str_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' dbl_ContraFeeTotal_SC collects units rather than fees. dbl_CostSC and dbl_CostFC
                ' collect the costs that the sale row receives at the end.
                Dim dbl_ContraFeeTotal_SC As Double = 0
                Dim dbl_CostSC As Double = 0
                Dim dbl_CostFC As Double = 0

                If Validation() Then
                    If ValidationContraFeeVsSumOriginal() Then
                        ' Adds the absolute UnitFaceValue of every row flagged ContraTrade = 1, so
                        ' signs are ignored; for example, rows of -300 and 200 give 500.
                        For i = 0 To GridViewContra.RowCount - 1
                            If GridViewContra.GetRowCellValue(i, "ContraTrade") = 1 Then
                                dbl_ContraFeeTotal_SC += Math.Abs(GridViewContra.GetRowCellValue(i, "UnitFaceValue"))
                            End If
                        Next

                        ' This is an exact equality test, so a dSaleUnit of 500 passes only if the
                        ' flagged rows total exactly 500; no tolerance is applied.
                        If dSaleUnit <> dbl_ContraFeeTotal_SC Then
                            MessageBox.Show(MYLanguage.Str_SaleUnitNotEqualPrchUnit, MYLanguage.Str_ValidationError, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If

                        ' Any exception in this block shows Str_ContraFail and exits. Each
                        ' UpdateBoAAAPositionTrn call is a separate request, and the handler does
                        ' not reverse rows already sent before the failure.
                        Try
                            Dim tbPosTrn As New RS_Transaction.DsProGenBo.BoAAAPositionTrnDataTable

                            ' The sale transaction; only its first row is read and updated at the
                            ' end of the block.
                            tbPosTrn = FendarenServices.TransactionService.GetTranByEventID(sSaleID)

                            For i = 0 To GridViewContra.RowCount - 1

                                ' drNewPosTrn is a fresh, empty table on each pass, so after one
                                ' Rows.Add the expression drNewPosTrn(0) always refers to the row
                                ' built for this grid row.
                                Dim drPosTrn As New RS_Transaction.DsProGenBo.BoAAAPositionTrnDataTable
                                Dim drNewPosTrn As New RS_Transaction.DsProGenBo.BoAAAPositionTrnDataTable
                                Dim drNewTrn As RS_Transaction.DsProGenBo.BoAAAPositionTrnRow
                                Dim IsExp As Integer
                                Dim IsExpSC As Integer
                                Dim FeeExpSC As Decimal
                                Dim FeeVATSC As Decimal
                                Dim precumfee As Decimal
                                Dim QEventTrxID As String

                                QEventTrxID = Convert.ToString(GridViewContra.GetRowCellValue(i, "qEventTrxID"))
                                ' Rows without a qEventTrxID are skipped entirely, so they neither
                                ' write anything nor add to the sale's cost totals.
                                If QEventTrxID <> Nothing And QEventTrxID <> "" Then
                                    ' Loads the original event named by OriEventID; both branches
                                    ' below use only its first row.
                                    drPosTrn = FendarenServices.TransactionService.GetTranByEventID(GridViewContra.GetRowCellValue(i, "OriEventID"))

                                    'Create unitsold BoAAAPositionTrn row
                                    If GridViewContra.GetRowCellValue(i, "ContraTrade") = 0 Then
                                        ' ContraTrade = 0 branch: a new row is built from a copy
                                        ' of the original event, and the original row is left
                                        ' untouched.
                                        drNewTrn = drNewPosTrn.NewRow()


                                        ' Copies every column by index from the original's first
                                        ' row, so the price, exchange rate, fund code, TranIncome
                                        ' and TranGains are carried over; this relies on both
                                        ' tables being the same typed table with the same column
                                        ' order.
                                        For j As Integer = 0 To drPosTrn.Columns.Count - 1
                                            drNewTrn(drNewPosTrn.Columns(j)) = drPosTrn.Columns(j).Table.Rows(0).ItemArray(j)
                                        Next

                                        ' Grid values then override the copied ones, but several
                                        ' of them are replaced again by the recalculation below.
                                        drNewTrn.qEventTrxID = GridViewContra.GetRowCellValue(i, "qEventTrxID")
                                        drNewTrn.PayDate = GridViewContra.GetRowCellValue(i, "PayDate")
                                        drNewTrn.UnitFaceValue = GridViewContra.GetRowCellValue(i, "UnitFaceValue")
                                        drNewTrn.CostSC = GridViewContra.GetRowCellValue(i, "CostSC")
                                        drNewTrn.CostFC = GridViewContra.GetRowCellValue(i, "CostFC")
                                        drNewTrn.SCGrossProceed = GridViewContra.GetRowCellValue(i, "SCGrossProceed")
                                        drNewTrn.SCNetProceed = GridViewContra.GetRowCellValue(i, "SCNetProceed")
                                        drNewTrn.TranBuyCapital = GridViewContra.GetRowCellValue(i, "TranBuyCapital")
                                        drNewTrn.TranAmortAccre = GridViewContra.GetRowCellValue(i, "TranAmortAccre")
                                        drNewTrn.TranExpenses = GridViewContra.GetRowCellValue(i, "TranExpenses")
                                        ' New rows get fees rounded to two decimals away from
                                        ' zero, so 12.345 becomes 12.35. The in-place branch
                                        ' stores the grid fees unrounded.
                                        drNewTrn.BrokerageFee = Math.Round(GridViewContra.GetRowCellValue(i, "BrokerageFee"), 2, MidpointRounding.AwayFromZero)
                                        drNewTrn.ClearingFee = Math.Round(GridViewContra.GetRowCellValue(i, "ClearingFee"), 2, MidpointRounding.AwayFromZero)
                                        drNewTrn.StampDuty = Math.Round(GridViewContra.GetRowCellValue(i, "StampDuty"), 2, MidpointRounding.AwayFromZero)
                                        drNewTrn.VAT = Math.Round(GridViewContra.GetRowCellValue(i, "VAT"), 2, MidpointRounding.AwayFromZero)
                                        drNewTrn.VATF = Math.Round(GridViewContra.GetRowCellValue(i, "VATF"), 2, MidpointRounding.AwayFromZero)
                                        drNewTrn.SalesTax = Math.Round(GridViewContra.GetRowCellValue(i, "SalesTax"), 2, MidpointRounding.AwayFromZero)
                                        drNewTrn.TransactionLevy = Math.Round(GridViewContra.GetRowCellValue(i, "TransactionLevy"), 2, MidpointRounding.AwayFromZero)
                                        drNewTrn.GSTRevCharge = GridViewContra.GetRowCellValue(i, "GSTRevCharge")
                                        drNewTrn.ContraTrade = GridViewContra.GetRowCellValue(i, "ContraTrade")
                                        drNewTrn.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                                        drNewTrn.KeyInBy = SecurityManager.CurrentUser.U_ID
                                        drNewTrn.BCC = ""

                                        ' The row has to be added before the index-based
                                        ' drNewPosTrn(0) access below can reach it.
                                        drNewPosTrn.Rows.Add(drNewTrn)

                                        'Populating original BoAAAPositionTrn row to unitsold BoAAAPositionTrn
                                        drNewPosTrn(0).Item("GSTRevCharge") = 0
                                        ' GSTRevCharge is zeroed first. Net proceeds are then
                                        ' recomputed as the negative of the rounded gross plus all
                                        ' fees, including OtherFee and VAT: 1000 units × 1.235 =
                                        ' 1235.00, plus 10 in fees, gives -1245.00. This value
                                        ' overrides the SCNetProceed taken from the grid.
                                        drNewPosTrn(0).Item("SCNetProceed") = (Math.Round(drNewPosTrn(0).Item("UnitFaceValue") * drNewPosTrn(0).Item("TranPrice"), 2, MidpointRounding.AwayFromZero) + drNewPosTrn(0).Item("BrokerageFee") + drNewPosTrn(0).Item("ClearingFee") + drNewPosTrn(0).Item("StampDuty") + drNewPosTrn(0).Item("OtherFee") + drNewPosTrn(0).Item("VAT") + drNewPosTrn(0).Item("VATF") + drNewPosTrn(0).Item("SalesTax") + drNewPosTrn(0).Item("TransactionLevy")) * -1

                                        ' The fund's ExpFlag, looked up by qFundCode and treated
                                        ' as a Boolean, becomes a 1/0 multiplier that decides
                                        ' whether non-VAT fees are expensed.
                                        If FendarenServices.UtilityService.GetDesc("ExpFlag", "aaAAAFundSdf", "qFundCode", drNewPosTrn(0).Item("qFundCode"), "") Then
                                            IsExp = 1
                                        Else
                                            IsExp = 0
                                        End If

                                        ' GSTExpFlag works the same way for VAT alone.
                                        If FendarenServices.UtilityService.GetDesc("GSTExpFlag", "aaAAAFundSdf", "qFundCode", drNewPosTrn(0).Item("qFundCode"), "") Then
                                            IsExpSC = 1
                                        Else
                                            IsExpSC = 0
                                        End If

                                        ' FeeExpSC is every fee except VAT, and FeeVATSC is VAT on
                                        ' its own, matching the two flags above.
                                        FeeExpSC = drNewPosTrn(0).Item("BrokerageFee") + drNewPosTrn(0).Item("ClearingFee") + drNewPosTrn(0).Item("StampDuty") + drNewPosTrn(0).Item("OtherFee") + drNewPosTrn(0).Item("VATF") + drNewPosTrn(0).Item("SalesTax") + drNewPosTrn(0).Item("TransactionLevy")
                                        FeeVATSC = drNewPosTrn(0).Item("VAT")
                                        ' At this point SCNetProceed holds the recalculated
                                        ' value, so precumfee uses it when the fund
                                        ' currency equals the settlement currency; otherwise it
                                        ' uses the negated TranProceed.
                                        precumfee = IIf(FendarenServices.UtilityService.GetDesc("FundCurrency", "aaAAAFundSdf", "qFundCode", drNewPosTrn(0).Item("qFundCode"), "") = drNewPosTrn(0).Item("SettCurrency"), -1 * drNewPosTrn(0).Item("SCNetProceed"), -1 * drNewPosTrn(0).Item("TranProceed"))

                                        ' Expensed fees are converted with ExchgRateSF: fees of 10
                                        ' with IsExp = 1 at a rate of 2 give 5.00, and IsExp = 0
                                        ' gives 0.
                                        drNewPosTrn(0).Item("TranExpenses") = CDec(Math.Round(FeeExpSC * IsExp / drNewPosTrn(0).Item("ExchgRateSF"), 2, MidpointRounding.AwayFromZero))
                                        drNewPosTrn(0).Item("TranAmortAccre") = CDec(Math.Round(FeeVATSC * IsExpSC / drNewPosTrn(0).Item("ExchgRateSF"), 2, MidpointRounding.AwayFromZero))
                                        ' Cost is the positive net proceeds less the expensed
                                        ' fees: -(-1245) - 10 × 1 - 0 = 1235.00.
                                        drNewPosTrn(0).Item("CostSC") = Math.Round(-1 * drNewPosTrn(0).Item("SCNetProceed") - FeeExpSC * IsExp - FeeVATSC * IsExpSC, 2, MidpointRounding.AwayFromZero)
                                        ' Buy capital takes precumfee and removes expenses,
                                        ' amortisation, and the TranIncome and TranGains copied
                                        ' from the original. With precumfee 1245, expenses 5 and
                                        ' the others 0, the result is 1240.00.
                                        drNewPosTrn(0).Item("TranBuyCapital") = Math.Round(precumfee - drNewPosTrn(0).Item("TranExpenses") - drNewPosTrn(0).Item("TranAmortAccre") - drNewPosTrn(0).Item("TranIncome") - drNewPosTrn(0).Item("TranGains"), 2, MidpointRounding.AwayFromZero)
                                        ' CostFC is kept identical to TranBuyCapital.
                                        drNewPosTrn(0).Item("CostFC") = drNewPosTrn(0).Item("TranBuyCapital")
                                        ' Gross proceeds are stored as a negative rounded amount,
                                        ' for example -1235.00.
                                        drNewPosTrn(0).Item("SCGrossProceed") = Math.Round(drNewPosTrn(0).Item("UnitFaceValue") * drNewPosTrn(0).Item("TranPrice"), 2, MidpointRounding.AwayFromZero) * -1
                                        ' This repeats the earlier formula on unchanged inputs, so
                                        ' SCNetProceed ends with the same value it held when
                                        ' precumfee was computed.
                                        drNewPosTrn(0).Item("SCNetProceed") = (Math.Round(drNewPosTrn(0).Item("UnitFaceValue") * drNewPosTrn(0).Item("TranPrice"), 2, MidpointRounding.AwayFromZero) + drNewPosTrn(0).Item("BrokerageFee") + drNewPosTrn(0).Item("ClearingFee") + drNewPosTrn(0).Item("StampDuty") + drNewPosTrn(0).Item("OtherFee") + drNewPosTrn(0).Item("VAT") + drNewPosTrn(0).Item("VATF") + drNewPosTrn(0).Item("SalesTax") + drNewPosTrn(0).Item("TransactionLevy")) * -1
                                        drNewPosTrn(0).BCC = ""

                                        ' Only this single new row is sent; it does not add to
                                        ' dbl_CostSC or dbl_CostFC.
                                        FendarenServices.TransactionService.UpdateBoAAAPositionTrn(drNewPosTrn)

                                    Else

                                        ' ContraTrade = 1 branch: the original event row itself is
                                        ' overwritten with the grid values and the current user
                                        ' and time before the same recalculation runs.
                                        drPosTrn(0).PayDate = GridViewContra.GetRowCellValue(i, "PayDate")
                                        drPosTrn(0).UnitFaceValue = GridViewContra.GetRowCellValue(i, "UnitFaceValue")
                                        drPosTrn(0).CostSC = GridViewContra.GetRowCellValue(i, "CostSC")
                                        drPosTrn(0).CostFC = GridViewContra.GetRowCellValue(i, "CostFC")
                                        drPosTrn(0).SCGrossProceed = GridViewContra.GetRowCellValue(i, "SCGrossProceed")
                                        drPosTrn(0).SCNetProceed = GridViewContra.GetRowCellValue(i, "SCNetProceed")
                                        drPosTrn(0).TranBuyCapital = GridViewContra.GetRowCellValue(i, "TranBuyCapital")
                                        drPosTrn(0).TranExpenses = GridViewContra.GetRowCellValue(i, "TranExpenses")
                                        drPosTrn(0).TranAmortAccre = GridViewContra.GetRowCellValue(i, "TranAmortAccre")
                                        drPosTrn(0).BrokerageFee = GridViewContra.GetRowCellValue(i, "BrokerageFee")
                                        drPosTrn(0).ClearingFee = GridViewContra.GetRowCellValue(i, "ClearingFee")
                                        drPosTrn(0).StampDuty = GridViewContra.GetRowCellValue(i, "StampDuty")
                                        drPosTrn(0).VAT = GridViewContra.GetRowCellValue(i, "VAT")
                                        drPosTrn(0).VATF = GridViewContra.GetRowCellValue(i, "VATF")
                                        drPosTrn(0).SalesTax = GridViewContra.GetRowCellValue(i, "SalesTax")
                                        drPosTrn(0).TransactionLevy = GridViewContra.GetRowCellValue(i, "TransactionLevy")
                                        drPosTrn(0).GSTRevCharge = GridViewContra.GetRowCellValue(i, "GSTRevCharge")
                                        drPosTrn(0).ContraTrade = GridViewContra.GetRowCellValue(i, "ContraTrade")
                                        drPosTrn(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                                        drPosTrn(0).KeyInDate = FendarenServices.UtilityService.g_dtSysNow

                                        drPosTrn(0).Item("GSTRevCharge") = 0
                                        ' This uses the same net-proceeds formula as the new-row
                                        ' branch, now applied to the original row, with
                                        ' GSTRevCharge zeroed first.
                                        drPosTrn(0).Item("SCNetProceed") = (Math.Round(drPosTrn(0).Item("UnitFaceValue") * drPosTrn(0).Item("TranPrice"), 2, MidpointRounding.AwayFromZero) + drPosTrn(0).Item("BrokerageFee") + drPosTrn(0).Item("ClearingFee") + drPosTrn(0).Item("StampDuty") + drPosTrn(0).Item("OtherFee") + drPosTrn(0).Item("VAT") + drPosTrn(0).Item("VATF") + drPosTrn(0).Item("SalesTax") + drPosTrn(0).Item("TransactionLevy")) * -1

                                        If FendarenServices.UtilityService.GetDesc("ExpFlag", "aaAAAFundSdf", "qFundCode", drPosTrn(0).Item("qFundCode"), "") Then
                                            IsExp = 1
                                        Else
                                            IsExp = 0
                                        End If

                                        If FendarenServices.UtilityService.GetDesc("GSTExpFlag", "aaAAAFundSdf", "qFundCode", drPosTrn(0).Item("qFundCode"), "") Then
                                            IsExpSC = 1
                                        Else
                                            IsExpSC = 0
                                        End If

                                        ' This uses the same fee split and precumfee rule as the
                                        ' new-row branch, so both branches give the same results
                                        ' for the same inputs.
                                        FeeExpSC = drPosTrn(0).Item("BrokerageFee") + drPosTrn(0).Item("ClearingFee") + drPosTrn(0).Item("StampDuty") + drPosTrn(0).Item("OtherFee") + drPosTrn(0).Item("VATF") + drPosTrn(0).Item("SalesTax") + drPosTrn(0).Item("TransactionLevy")
                                        FeeVATSC = drPosTrn(0).Item("VAT")
                                        precumfee = IIf(FendarenServices.UtilityService.GetDesc("FundCurrency", "aaAAAFundSdf", "qFundCode", drPosTrn(0).Item("qFundCode"), "") = drPosTrn(0).Item("SettCurrency"), -1 * drPosTrn(0).Item("SCNetProceed"), -1 * drPosTrn(0).Item("TranProceed"))

                                        drPosTrn(0).Item("TranExpenses") = CDec(Math.Round(FeeExpSC * IsExp / drPosTrn(0).Item("ExchgRateSF"), 2, MidpointRounding.AwayFromZero))
                                        drPosTrn(0).Item("TranAmortAccre") = CDec(Math.Round(FeeVATSC * IsExpSC / drPosTrn(0).Item("ExchgRateSF"), 2, MidpointRounding.AwayFromZero))
                                        drPosTrn(0).Item("CostSC") = Math.Round(-1 * drPosTrn(0).Item("SCNetProceed") - FeeExpSC * IsExp - FeeVATSC * IsExpSC, 2, MidpointRounding.AwayFromZero)
                                        drPosTrn(0).Item("TranBuyCapital") = Math.Round(precumfee - drPosTrn(0).Item("TranExpenses") - drPosTrn(0).Item("TranAmortAccre") - drPosTrn(0).Item("TranIncome") - drPosTrn(0).Item("TranGains"), 2, MidpointRounding.AwayFromZero)
                                        drPosTrn(0).Item("CostFC") = drPosTrn(0).Item("TranBuyCapital")
                                        drPosTrn(0).Item("SCGrossProceed") = Math.Round(drPosTrn(0).Item("UnitFaceValue") * drPosTrn(0).Item("TranPrice"), 2, MidpointRounding.AwayFromZero) * -1
                                        drPosTrn(0).Item("SCNetProceed") = (Math.Round(drPosTrn(0).Item("UnitFaceValue") * drPosTrn(0).Item("TranPrice"), 2, MidpointRounding.AwayFromZero) + drPosTrn(0).Item("BrokerageFee") + drPosTrn(0).Item("ClearingFee") + drPosTrn(0).Item("StampDuty") + drPosTrn(0).Item("OtherFee") + drPosTrn(0).Item("VAT") + drPosTrn(0).Item("VATF") + +drPosTrn(0).Item("SalesTax") + drPosTrn(0).Item("TransactionLevy")) * -1

                                        ' Only in-place rows accumulate cost, as absolute values,
                                        ' so the sale receives a positive total regardless of the
                                        ' sign of each row.
                                        dbl_CostSC += Math.Abs(drPosTrn(0).Item("CostSC"))
                                        dbl_CostFC += Math.Abs(drPosTrn(0).Item("CostFC"))
                                        drPosTrn(0).BCC = ""

                                        ' The original event is saved before the next grid row is
                                        ' processed.
                                        FendarenServices.TransactionService.UpdateBoAAAPositionTrn(drPosTrn)
                                    End If
                                End If

                            Next

                            ' The sale row gets the negated totals: costs of 1235 and 800 give
                            ' CostSC = -2035.
                            tbPosTrn(0).CostSC = (dbl_CostSC * -1)
                            tbPosTrn(0).CostFC = (dbl_CostFC * -1)
                            tbPosTrn(0).TranBuyCapital = tbPosTrn(0).CostFC
                            ' Sale gains = -(SCNetProceed - |CostFC| + TranExpenses): with 2100,
                            ' 2035 and 5 this gives -(2100 - 2035 + 5) = -70.
                            tbPosTrn(0).TranGains = (tbPosTrn(0).SCNetProceed - Math.Abs(tbPosTrn(0).CostFC) + tbPosTrn(0).TranExpenses) * -1
                            ' Flags the sale itself as contra-traded once its cost has been tied
                            ' to the allocated rows.
                            tbPosTrn(0).ContraTrade = 1
                            tbPosTrn(0).BCC = ""

                            ' The sale is updated last, so its totals reflect every in-place row
                            ' that was sent above.
                            FendarenServices.TransactionService.UpdateBoAAAPositionTrn(tbPosTrn)

                        Catch ex As Exception
                            MessageBox.Show(MYLanguage.Str_ContraFail, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End Try

                        ' This is reached only when every update in the inner block completed
                        ' without an exception; the form is then reset through Initial().
                        MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Save, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Initial()
                    Else
                        ' Shown when ValidationContraFeeVsSumOriginal returns False.
                        MessageBox.Show("Please check." & vbCrLf & "Sum of fee not equal to original fee.", MYLanguage.Str_ValidationError, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    ' Shown when Validation returns False.
                    MessageBox.Show("Please check." & vbCrLf & "Fee key in less than 0.", MYLanguage.Str_ValidationError, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

        Catch ex As Exception
            ' Exceptions raised outside the inner block, such as those from the validations or the
            ' unit-sum loop, go to the "PresentationPolicy" handler. They are rethrown with their
            ' original stack only when that policy returns True.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


#End Region

End Class
