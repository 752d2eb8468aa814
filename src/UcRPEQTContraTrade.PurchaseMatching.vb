' Recalculates how the selected purchases are matched against a sale each time a purchase row's
' Select box is ticked or cleared in the purchase grid. The handler collects the first transaction
' row of every ticked purchase and sorts them by trade date and event ID. It then hands the sale
' units in dSaleUnit to those purchases oldest first, prorating fees and rebuilding proceeds and
' cost figures. A purchase that is only partly used is split into a matched row and a remainder
' row whose event ID ends in C, and purchases beyond the sale quantity are unticked and dropped.
' The result is bound to GridTrnContra, and bNoUnitLeft is set so that later ticks are refused
' once the sale is fully covered.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef
Imports System.Transactions

Partial Public Class UcRPEQTContraTrade
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Gridview"

    ''' <summary>
    ''' Runs while the edit is still pending, so the clicked row's new Select value comes from
    ''' e.Value and that row is skipped when the other rows are scanned. Each pass rebuilds the
    ''' whole matching from scratch instead of adjusting the previous result.
    ''' </summary>
    Private Sub GridViewPurchase_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridViewPurchase.CellValueChanging
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            Dim iRowIndex As Integer = 0
            Dim dSelectSaleUnit As Double = 0
            Dim dtSaleUnit As New DataTable
            Dim iSaleUnitRow As Integer = 0

            ' Only edits to the Select column trigger matching; edits to other columns pass
            ' through unchanged.
            If e.Column.FieldName = "Select" Then
                ' Once an earlier pass has used up all sale units, a new tick is cancelled by
                ' closing the editor before the value commits. Clearing a tick is still allowed,
                ' so units can be released.
                If bNoUnitLeft And e.Value = True Then
                    MessageBox.Show(MYLanguage.Str_NoUnitLeft, MYLanguage.Str_UnitCheck, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    view.HideEditor()
                    Return
                End If

                Dim dBrokerageFeeSum As Double = 0
                Dim dClearingFeeSum As Double = 0
                Dim dStampDutySum As Double = 0
                Dim dVATFSum As Double = 0
                Dim dSalesTaxSum As Double = 0
                Dim dTransactionLevySum As Double = 0
                Dim dVATSum As Double = 0
                Dim dSalesUnitFaceValue As Double = 0
                Dim dSaleUnitLeft As Double = 0
                ' dSaleUnitLeft counts down from the sale quantity as purchases are used, and
                ' dSelectSaleUnit counts up the units already matched. Their difference drives the
                ' split and drop decisions below.
                dSaleUnitLeft = dSaleUnit
                ' Clearing the contra data first means the grid stays unbound if no purchase ends
                ' up in the result.
                DTContra = Nothing
                GridTrnContra.DataSource = Nothing
                iRowIndex = e.RowHandle

                Dim dtCheckChild As New RS_Transaction.DsProGenBo.BoAAAPositionTrnDataTable
                ' These are the sale's own transaction rows. Only the first row is read, for the
                ' PayDate that every matched purchase takes on, so the sale event must return at
                ' least one row.
                dtCheckChild = FendarenServices.TransactionService.GetTranByEventID(sSaleID)
                Dim dtFinalChild As New RS_Transaction.DsProGenBo.BoAAAPositionTrnDataTable
                ' These are working columns. OriEventID keeps the purchase event ID for grouping.
                ' Row stores the grid row handle so an over-allocated purchase can be unticked.
                ' Delete marks rows to drop before display.
                dtFinalChild.Columns.Add(New DataColumn("OriEventID", GetType(String)))
                dtFinalChild.Columns.Add(New DataColumn("Row", GetType(String)))
                dtFinalChild.Columns.Add(New DataColumn("Delete", GetType(Boolean)))
                'Add the Unchanged First Row into Child datatable
                Dim drUnchangeTran As RS_Transaction.DsProGenBo.BoAAAPositionTrnRow
                ' The clicked row is added only when it is being ticked. When it is being cleared
                ' it is simply left out of the rebuilt set.
                If e.Value = True Then
                    DTContra = FendarenServices.TransactionService.GetTranByEventID(view.GetRowCellValue(e.RowHandle, "qEventTrxID"))
                    DTContra.Columns.Add(New DataColumn("OriEventID", GetType(String)))
                    DTContra.Columns.Add(New DataColumn("Row", GetType(String)))
                    DTContra.Columns.Add(New DataColumn("Delete", GetType(Boolean)))
                    drUnchangeTran = dtFinalChild.NewRow()
                    ' Only the first transaction row of the purchase event is used. The extra
                    ' columns are filled on DTContra's row, and ImportRow then copies those values
                    ' into dtFinalChild.
                    drUnchangeTran = DirectCast(DTContra.Rows(0), RS_Transaction.DsProGenBo.BoAAAPositionTrnRow)
                    drUnchangeTran("OriEventID") = DTContra(0).qEventTrxID
                    drUnchangeTran("Row") = e.RowHandle.ToString
                    drUnchangeTran("Delete") = False
                    dtFinalChild.ImportRow(drUnchangeTran)
                End If

                ' Every other row whose Select is already ticked is fetched the same way, so the
                ' matching always reflects the full current selection.
                For iCount As Integer = 0 To view.RowCount - 1
                    If iCount <> iRowIndex Then
                        If view.GetRowCellValue(iCount, "Select") = True Then
                            DTContra = FendarenServices.TransactionService.GetTranByEventID(view.GetRowCellValue(iCount, "qEventTrxID"))
                            DTContra.Columns.Add(New DataColumn("OriEventID", GetType(String)))
                            DTContra.Columns.Add(New DataColumn("Row", GetType(String)))
                            DTContra.Columns.Add(New DataColumn("Delete", GetType(Boolean)))
                            drUnchangeTran = dtFinalChild.NewRow()
                            drUnchangeTran = DirectCast(DTContra.Rows(0), RS_Transaction.DsProGenBo.BoAAAPositionTrnRow)
                            drUnchangeTran("OriEventID") = DTContra(0).qEventTrxID
                            drUnchangeTran("Row") = iCount.ToString
                            drUnchangeTran("Delete") = False
                            dtFinalChild.ImportRow(drUnchangeTran)
                        End If
                    End If
                Next

                ' Create and assign a DataView object
                dtFinalChild.DefaultView.Sort = "TradeDate, qEventTrxID ASC"
                ' Sorting by TradeDate and then qEventTrxID makes the allocation
                ' first-in-first-out. The oldest purchases absorb the sale units first, and any
                ' split falls on the purchase where the running balance first goes negative.
                Dim dv As DataView = dtFinalChild.DefaultView
                Dim dt As New DataTable
                dt = dv.ToTable
                ' dtSaleUnit shares dt's schema and collects the remainder rows of split
                ' purchases. iSaleUnitRow points at the remainder row being completed.
                dtSaleUnit = dt.Clone
                For i As Integer = 0 To dt.Rows.Count - 1
                    Dim bDeleteRow As Boolean = False
                    Dim iRow As Integer = 0
                    Dim IsFirstRecord As Boolean = False
                    dSalesUnitFaceValue = Math.Abs(dt(i).Item("UnitFaceValue")) ' Flip the sign for calculation. To make it as a positive value

                    ' The original fees are saved before any overwrite, so both the matched share
                    ' and the remainder (original minus matched) can be derived from them.
                    dBrokerageFeeSum = dt(i).Item("BrokerageFee")
                    dClearingFeeSum = dt(i).Item("ClearingFee")
                    dStampDutySum = dt(i).Item("StampDuty")
                    dVATFSum = dt(i).Item("VATF")
                    dSalesTaxSum = dt(i).Item("SalesTax")
                    dTransactionLevySum = dt(i).Item("TransactionLevy")
                    dVATSum = dt(i).Item("VAT")

                    dSaleUnitLeft -= dSalesUnitFaceValue

                    ' A negative balance means this purchase holds more units than the sale still
                    ' needs.
                    If dSaleUnitLeft < 0 Then
                        ' If nothing of the sale is left unmatched, this purchase is surplus. Its
                        ' grid tick is removed through the stored row handle, and it is marked for
                        ' deletion.
                        If dSaleUnit - dSelectSaleUnit = 0 Then
                            iRow = dt(i).Item("Row")
                            view.SetRowCellValue(iRow, "Select", False)
                            dt(i).Item("Delete") = True
                            bDeleteRow = True
                        Else
                            IsFirstRecord = True
                            Dim dr As DataRow
                            dr = dtSaleUnit.NewRow()
                            dr = dt.Rows(i)
                            ' Otherwise the purchase is split. dr is dt's own row, so subtracting
                            ' the still-unmatched sale units gives the remainder that ImportRow
                            ' copies to dtSaleUnit. For example, 1,000 units with 300 unmatched
                            ' leaves a remainder of 700, and the matched branch below then
                            ' overwrites dt's row with 300.
                            dr("UnitFaceValue") -= (dSaleUnit - dSelectSaleUnit)
                            dtSaleUnit.ImportRow(dr)
                        End If
                    End If

                    If bDeleteRow = False Then
                        If dSaleUnitLeft < 0 Then
                            ' The matched part equals the sale units still unmatched. Each fee is
                            ' prorated by matched units over original units: a brokerage fee of
                            ' 50.00 on 1,000 units becomes 50 × 300 / 1,000 = 15.00, rounded to
                            ' two decimals away from zero.
                            dt(i).Item("UnitFaceValue") = dSaleUnit - dSelectSaleUnit
                            dt(i).Item("BrokerageFee") = Math.Round((dBrokerageFeeSum * Math.Abs(dt(i).Item("UnitFaceValue"))) / dSalesUnitFaceValue, 2, MidpointRounding.AwayFromZero)
                            dt(i).Item("ClearingFee") = Math.Round((dClearingFeeSum * Math.Abs(dt(i).Item("UnitFaceValue"))) / dSalesUnitFaceValue, 2, MidpointRounding.AwayFromZero)
                            dt(i).Item("StampDuty") = Math.Round((dStampDutySum * Math.Abs(dt(i).Item("UnitFaceValue"))) / dSalesUnitFaceValue, 2, MidpointRounding.AwayFromZero)
                            dt(i).Item("VATF") = Math.Round((dVATFSum * Math.Abs(dt(i).Item("UnitFaceValue"))) / dSalesUnitFaceValue, 2, MidpointRounding.AwayFromZero)
                            dt(i).Item("SalesTax") = Math.Round((dSalesTaxSum * Math.Abs(dt(i).Item("UnitFaceValue"))) / dSalesUnitFaceValue, 2, MidpointRounding.AwayFromZero)
                            dt(i).Item("TransactionLevy") = Math.Round((dTransactionLevySum * Math.Abs(dt(i).Item("UnitFaceValue"))) / dSalesUnitFaceValue, 2, MidpointRounding.AwayFromZero)

                            ' VAT is not prorated. It is recomputed from the prorated brokerage
                            ' fee, using the BROFEEEQ rate for the counterparty's country on the
                            ' accounting date, together with the fund, stock and counterparty
                            ' codes.
                            Dim sCountry As String = FendarenServices.UtilityService.GetDesc("qCountry", "aaAAACounterPartySdf", "qCPCode", dt(i).Item("qCPCode"), "")
                            Dim dblTaxRate As Decimal = FendarenServices.UtilityService.GetTaxRateByTaxCodeNDate("BROFEEEQ", CDate(dt(i).Item("AccDate")), sCountry, dt(i).Item("qFundCode"), dt(i).Item("qStockCode"), dt(i).Item("qCPCode"))
                            dt(i).Item("VAT") = Math.Round(dt(i).Item("BrokerageFee") * dblTaxRate, 2, MidpointRounding.AwayFromZero)
                            dt(i).Item("GSTRevCharge") = 0

                            'Add Tran Price
                            dt(i).Item("PayDate") = dtCheckChild(0).PayDate
                            ' Net proceeds are gross (units × price, rounded to two decimals) plus
                            ' every fee, including OtherFee and VAT. Both net and gross proceeds
                            ' are stored with the sign of that sum reversed.
                            dt(i).Item("SCNetProceed") = (Math.Round((dt(i).Item("UnitFaceValue") * dt(i).Item("TranPrice")), 2, MidpointRounding.AwayFromZero) + dt(i).Item("BrokerageFee") + dt(i).Item("ClearingFee") + dt(i).Item("StampDuty") + dt(i).Item("OtherFee") + dt(i).Item("VAT") + dt(i).Item("VATF") + dt(i).Item("SalesTax") + dt(i).Item("TransactionLevy")) * -1
                            dt(i).Item("SCGrossProceed") = Math.Round((dt(i).Item("UnitFaceValue") * dt(i).Item("TranPrice")), 2, MidpointRounding.AwayFromZero) * -1
                            dt(i).Item("ContraTrade") = 1

                            ' The fund's ExpFlag and GSTExpFlag become 1 or 0 multipliers. They
                            ' decide whether fees and VAT are counted in TranExpenses,
                            ' TranAmortAccre and CostSC.
                            Dim iExpFlag As Integer
                            If FendarenServices.UtilityService.GetDesc("ExpFlag", "aaAAAFundSdf", "qFundCode", dt(i).Item("qFundCode"), "") Then
                                iExpFlag = 1
                            Else
                                iExpFlag = 0
                            End If
                            Dim iGSTExpFlag As Integer
                            If FendarenServices.UtilityService.GetDesc("GSTExpFlag", "aaAAAFundSdf", "qFundCode", dt(i).Item("qFundCode"), "") Then
                                iGSTExpFlag = 1
                            Else
                                iGSTExpFlag = 0
                            End If

                            Dim decTranExpenses As Decimal = CDec(dt(i).Item("BrokerageFee") + dt(i).Item("ClearingFee") + dt(i).Item("StampDuty") + dt(i).Item("OtherFee") + dt(i).Item("VATF") + dt(i).Item("SalesTax") + dt(i).Item("TransactionLevy"))
                            Dim decTranAmort As Decimal = CDec(dt(i).Item("VAT"))
                            ' Proceeds come from SCNetProceed when the fund currency equals the
                            ' settlement currency, and otherwise from the row's existing
                            ' TranProceed; both are negated.
                            Dim decTranProceed As Decimal = IIf(FendarenServices.UtilityService.GetDesc("FundCurrency", "aaAAAFundSdf", "qFundCode", dt(i).Item("qFundCode"), "") = dt(i).Item("SettCurrency"), -1 * dt(i).Item("SCNetProceed"), -1 * dt(i).Item("TranProceed"))

                            ' The flagged fees and VAT are divided by ExchgRateSF, so that rate
                            ' must be non-zero for any row that reaches this point.
                            dt(i).Item("TranExpenses") = CDec(Math.Round((decTranExpenses * iExpFlag) / dt(i).Item("ExchgRateSF"), 2, MidpointRounding.AwayFromZero))
                            dt(i).Item("TranAmortAccre") = CDec(Math.Round((decTranAmort * iGSTExpFlag) / dt(i).Item("ExchgRateSF"), 2, MidpointRounding.AwayFromZero))
                            ' CostSC takes the net proceeds back to positive and removes the
                            ' flagged fees and VAT. TranBuyCapital takes the chosen proceeds less
                            ' the converted expenses, VAT, TranIncome and TranGains, and CostFC
                            ' copies it.
                            dt(i).Item("CostSC") = Math.Round((-1 * dt(i).Item("SCNetProceed")) - (decTranExpenses * iExpFlag) - (decTranAmort * iGSTExpFlag), 2, MidpointRounding.AwayFromZero)
                            dt(i).Item("TranBuyCapital") = Math.Round(decTranProceed - dt(i).Item("TranExpenses") - dt(i).Item("TranAmortAccre") - dt(i).Item("TranIncome") - dt(i).Item("TranGains"), 2, MidpointRounding.AwayFromZero)
                            dt(i).Item("CostFC") = dt(i).Item("TranBuyCapital")
                        Else
                            ' A purchase fully covered by the sale keeps its fees and costs as
                            ' fetched. Its units are only made positive, it gets the sale's
                            ' PayDate, and it is flagged as a contra trade.
                            dt(i).Item("UnitFaceValue") = dSalesUnitFaceValue
                            dt(i).Item("PayDate") = dtCheckChild(0).PayDate
                            dt(i).Item("ContraTrade") = 1
                        End If

                        ' The matched units are added to the running total. This is how later
                        ' purchases see that nothing is left once a split has happened, which
                        ' sends them down the untick-and-delete path.
                        dSelectSaleUnit += Math.Abs(dt(i).Item("UnitFaceValue")) ' Flip the sign for calculation. To make it as a positive value
                    End If

                    If IsFirstRecord Then
                        ' This completes the remainder row. The C suffix gives it an event ID
                        ' separate from the matched part. Each fee, VAT included, is the original
                        ' minus what the matched part took, so the two rows together keep the
                        ' original fee totals.
                        dtSaleUnit(iSaleUnitRow).Item("qEventTrxID") = dtSaleUnit(iSaleUnitRow).Item("qEventTrxID") & "C"
                        dtSaleUnit(iSaleUnitRow).Item("BrokerageFee") = dBrokerageFeeSum - dt(i).Item("BrokerageFee")
                        dtSaleUnit(iSaleUnitRow).Item("ClearingFee") = dClearingFeeSum - dt(i).Item("ClearingFee")
                        dtSaleUnit(iSaleUnitRow).Item("StampDuty") = dStampDutySum - dt(i).Item("StampDuty")
                        dtSaleUnit(iSaleUnitRow).Item("VATF") = dVATFSum - dt(i).Item("VATF")
                        dtSaleUnit(iSaleUnitRow).Item("SalesTax") = dSalesTaxSum - dt(i).Item("SalesTax")
                        dtSaleUnit(iSaleUnitRow).Item("TransactionLevy") = dTransactionLevySum - dt(i).Item("TransactionLevy")
                        dtSaleUnit(iSaleUnitRow).Item("VAT") = dVATSum - dt(i).Item("VAT")
                        dtSaleUnit(iSaleUnitRow).Item("GSTRevCharge") = 0
                        ' The remainder's proceeds, expense flags and costs are recalculated with
                        ' the same formulas as the matched part, based on its reduced units.
                        dtSaleUnit(iSaleUnitRow).Item("SCGrossProceed") = Math.Round(dtSaleUnit(iSaleUnitRow).Item("UnitFaceValue") * dtSaleUnit(iSaleUnitRow).Item("TranPrice"), 2, MidpointRounding.AwayFromZero) * -1
                        dtSaleUnit(iSaleUnitRow).Item("SCNetProceed") = (Math.Round((dtSaleUnit(iSaleUnitRow).Item("UnitFaceValue") * dtSaleUnit(iSaleUnitRow).Item("TranPrice")), 2, MidpointRounding.AwayFromZero) + dtSaleUnit(iSaleUnitRow).Item("BrokerageFee") + dtSaleUnit(iSaleUnitRow).Item("ClearingFee") + dtSaleUnit(iSaleUnitRow).Item("StampDuty") + dtSaleUnit(iSaleUnitRow).Item("OtherFee") + dtSaleUnit(iSaleUnitRow).Item("VAT") + dtSaleUnit(iSaleUnitRow).Item("VATF") + dtSaleUnit(iSaleUnitRow).Item("SalesTax") + dtSaleUnit(iSaleUnitRow).Item("TransactionLevy")) * -1

                        Dim iExpFlag As Integer
                        If FendarenServices.UtilityService.GetDesc("ExpFlag", "aaAAAFundSdf", "qFundCode", dtSaleUnit(iSaleUnitRow).Item("qFundCode"), "") Then
                            iExpFlag = 1
                        Else
                            iExpFlag = 0
                        End If
                        Dim iGSTExpFlag As Integer
                        If FendarenServices.UtilityService.GetDesc("GSTExpFlag", "aaAAAFundSdf", "qFundCode", dtSaleUnit(iSaleUnitRow).Item("qFundCode"), "") Then
                            iGSTExpFlag = 1
                        Else
                            iGSTExpFlag = 0
                        End If

                        Dim decTranExpenses As Decimal = CDec(dtSaleUnit(iSaleUnitRow).Item("BrokerageFee") + dtSaleUnit(iSaleUnitRow).Item("ClearingFee") + dtSaleUnit(iSaleUnitRow).Item("StampDuty") + dtSaleUnit(iSaleUnitRow).Item("OtherFee") + dtSaleUnit(iSaleUnitRow).Item("VATF") + dtSaleUnit(iSaleUnitRow).Item("SalesTax") + dtSaleUnit(iSaleUnitRow).Item("TransactionLevy"))
                        Dim decTranAmort As Decimal = CDec(dtSaleUnit(iSaleUnitRow).Item("VAT"))
                        Dim decTranProceed As Decimal = IIf(FendarenServices.UtilityService.GetDesc("FundCurrency", "aaAAAFundSdf", "qFundCode", dtSaleUnit(iSaleUnitRow).Item("qFundCode"), "") = dtSaleUnit(iSaleUnitRow).Item("SettCurrency"), -1 * dtSaleUnit(iSaleUnitRow).Item("SCNetProceed"), -1 * dtSaleUnit(iSaleUnitRow).Item("TranProceed"))

                        dtSaleUnit(iSaleUnitRow).Item("TranExpenses") = CDec(Math.Round((decTranExpenses * iExpFlag) / dtSaleUnit(iSaleUnitRow).Item("ExchgRateSF"), 2, MidpointRounding.AwayFromZero))
                        dtSaleUnit(iSaleUnitRow).Item("TranAmortAccre") = CDec(Math.Round((decTranAmort * iGSTExpFlag) / dtSaleUnit(iSaleUnitRow).Item("ExchgRateSF"), 2, MidpointRounding.AwayFromZero))
                        dtSaleUnit(iSaleUnitRow).Item("CostSC") = Math.Round(-1 * dtSaleUnit(iSaleUnitRow).Item("SCNetProceed") - (decTranExpenses * iExpFlag) - (decTranAmort * iGSTExpFlag), 2, MidpointRounding.AwayFromZero)
                        dtSaleUnit(iSaleUnitRow).Item("TranBuyCapital") = Math.Round(decTranProceed - dtSaleUnit(iSaleUnitRow).Item("TranExpenses") - dtSaleUnit(iSaleUnitRow).Item("TranAmortAccre") - dtSaleUnit(iSaleUnitRow).Item("TranIncome") - dtSaleUnit(iSaleUnitRow).Item("TranGains"), 2, MidpointRounding.AwayFromZero)
                        dtSaleUnit(iSaleUnitRow).Item("CostFC") = dtSaleUnit(iSaleUnitRow).Item("TranBuyCapital")
                        iSaleUnitRow += 1
                    End If
                Next

                ' A zero or negative balance means the selected purchases cover the whole sale, so
                ' the next tick is refused at the start of the handler.
                If dSaleUnitLeft <= 0 Then
                    bNoUnitLeft = True
                Else
                    bNoUnitLeft = False
                End If

                ' Remainder rows are appended to dt so they show next to the matched rows. Their
                ' Delete value was copied as False, so the deletion pass keeps them.
                For i As Integer = 0 To dtSaleUnit.Rows.Count - 1
                    Dim dr As DataRow
                    dr = dtSaleUnit.NewRow()
                    dr = dtSaleUnit.Rows(i)
                    dt.ImportRow(dr)
                Next

                'delete Row
                For i As Integer = dt.Rows.Count - 1 To 0 Step -1
                    ' Iterating from the end keeps the remaining indices valid if a deletion
                    ' removes the row from the collection.
                    Dim dr As DataRow = dt.Rows(i)
                    If dr("Delete") = True Then
                        dr.Delete()
                    End If
                Next

                ' The contra grid is grouped first by trade date and then by original purchase
                ' event, so a split purchase's matched and remainder rows appear under the same
                ' event. The gvPurchaseDate column is hidden.
                If dt.Rows.Count > 0 Then
                    GrpContraTrn.Visible = True
                    GridTrnContra.DataSource = dt
                    GridViewContra.BestFitColumns()
                    GridViewContra.BeginSort()
                    GridViewContra.ClearSorting()
                    gvPurchaseDate.Visible = False
                    GridViewContra.Columns("TradeDate").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
                    GridViewContra.Columns("TradeDate").GroupIndex = 0
                    GridViewContra.Columns("OriEventID").GroupIndex = 1
                    GridViewContra.EndSort()
                End If
            End If
        Catch ex As Exception
            ' Exceptions go through the PresentationPolicy exception policy and are rethrown only
            ' when the policy says so.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region

End Class
