' Keeps four fee columns in the contra trade grid (BrokerageFee, ClearingFee, StampDuty and VAT)
' consistent with the original transaction, which is fetched by the edited row's OriEventID, and
' then refreshes the net proceeds and cost figures. When exactly two grid rows share one
' OriEventID, a fee typed into one row is balanced by writing the rest of the original fee into
' the other row. With one row or more than two, an edit that breaks the total is put back to the
' original amount. A remainder that is not positive is rejected: the edited fee becomes zero, and
' that row's net proceeds, expense, amortisation and cost fields are rebuilt before the handler
' exits. Fund-level flags fetched through the utility service decide whether the non-VAT and VAT
' fee totals count as expenses and are taken off the cost.
Imports System.Math
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_Transaction
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors.Repository
Imports FendarenServiceRef.RS_Transaction.DsProGenBo

Partial Public Class UcRPEQTContraTrade
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Runs after each committed cell change in GridViewContra. The four fee blocks below are
    ''' independent If statements keyed on e.Column.FieldName, so at most one of them acts on a
    ''' given change. Changes to any other column still trigger the service lookup but fall through
    ''' every branch.
    ''' </summary>
    Private Sub GridViewContra_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridViewContra.CellValueChanged

        ' Any exception, including a failed service call or a bad conversion of a cell value, goes
        ' to the single Catch at the end rather than being handled per step.
        Try
            Dim gvTran As GridView = GridViewContra
            Dim dataTable As New BoAAAPositionTrnDataTable
            Dim totalVAT As Decimal = 0.0
            Dim totalVATF As Decimal = 0.0
            Dim totalOtherFee As Decimal = 0.0
            Dim totalOtherFee1 As Decimal = 0.0
            Dim totalSalesTax As Decimal = 0.0
            Dim totalClearingFee As Decimal = 0.0
            Dim totalClearingFee1 As Decimal = 0.0
            Dim totalStampDuty As Decimal = 0.0
            Dim totalStampDuty1 As Decimal = 0.0
            Dim totalBrokerageFee As Decimal = 0.0
            Dim totalBrokerageFee1 As Decimal = 0.0
            Dim totalTransactionLevy As Decimal = 0.0
            Dim totalTransactionLevy1 As Decimal = 0.0
            Dim totalVAT1 As Decimal = 0.0
            Dim ClearingFee As Decimal = 0.0
            Dim BrokerageFee As Decimal = 0.0
            Dim StampDuty As Decimal = 0.0
            Dim OtherFee As Decimal = 0.0
            Dim VAT As Decimal = 0.0
            Dim VATF As Decimal = 0.0
            Dim SalesTax As Decimal = 0.0
            Dim TransactionLevy As Decimal = 0.0
            Dim CountProduct As Integer = 0
            Dim CountProduct1 As Integer = 0
            Dim BrokerageFee1 As Decimal = 0.0
            Dim ClearingFee1 As Decimal = 0.0
            Dim StampDuty1 As Decimal = 0.0
            Dim OtherFee1 As Decimal = 0.0
            Dim VAT1 As Decimal = 0.0
            Dim VATF1 As Decimal = 0.0
            Dim SalesTax1 As Decimal = 0.0
            Dim TransactionLevy1 As Decimal = 0.0
            Dim NetCC As Decimal = 0.0
            Dim NetLocal As Decimal = 0.0
            Dim NetForeign As Decimal = 0.0
            Dim FundCurrency As String = ""
            Dim SCNetProceed As Decimal = 0.0
            Dim SCFCNetProceed As Decimal = 0.0
            Dim ExpFlag As Integer
            Dim GSTExpFlag As Integer
            Dim SelectedFund As String = ""
            Dim tot As Decimal
            Dim Tot1 As Decimal

            ' The original transaction is fetched again on every change, whatever the column. Its
            ' first row supplies the fee amounts that the split must add up to, plus the fund code
            ' and ExchgRateSF used further down. An empty result makes dataTable(0) throw, and the
            ' Catch handles it.
            dataTable = FendarenServices.TransactionService.GetTranByEventID( _
                gvTran.GetRowCellValue(e.RowHandle, "OriEventID"))

            'LOGIC TO Bra Cla, Sta Dut and VAT Value
            If e.Column.FieldName = "BrokerageFee" Then
                ' A cleared cell is written back as 0 before anything else. Without this, the loop
                ' below would have to round a DBNull value, and that conversion fails.
                If IsDBNull(e.Value) Then
                    gvTran.SetRowCellValue(e.RowHandle, "BrokerageFee", 0)
                End If
                ' The rows counted here are the grid rows that carry the same OriEventID as the
                ' edited row, including the edited row itself.
                CountProduct = 0
                ' The original brokerage fee is the total that the rows of this event must add up
                ' to.
                BrokerageFee = dataTable(0).BrokerageFee
                For i = 0 To gvTran.RowCount - 1
                    If gvTran.GetRowCellValue(i, "OriEventID") = gvTran.GetRowCellValue(e.RowHandle, "OriEventID") Then
                        CountProduct = CountProduct + 1
                        ' Each row's fee is rounded to two places before it is summed. Amounts
                        ' typed with more decimals therefore still compare equal to the stored
                        ' two-place original.
                        totalBrokerageFee = totalBrokerageFee + Math.Round(gvTran.GetRowCellValue(i, "BrokerageFee"), 2, MidpointRounding.AwayFromZero)
                    End If
                Next
                ' Nothing is adjusted while the rows already add up to the original. For example,
                ' an original of 100.00 split as 30.00 and 70.00 leaves the block untouched.
                If Not totalBrokerageFee = BrokerageFee Then
                    ' The automatic split is done only for a pair of rows. With one row, or with
                    ' three or more, the code cannot tell how the difference should be shared, so
                    ' the edit is reverted instead.
                    If CountProduct = 2 Then
                        ' Remainder = original minus the rounded new value. For example, with an
                        ' original of 100.00 and a typed value of 30.004, the remainder is 100.00
                        ' - 30.00 = 70.00, which goes to the sibling row.
                        BrokerageFee1 = BrokerageFee - Math.Round(gvTran.GetRowCellValue(e.RowHandle, "BrokerageFee"), 2, MidpointRounding.AwayFromZero)
                        ' Only a strictly positive remainder is accepted. A typed value equal to
                        ' the whole original (remainder 0) is therefore rejected just like one
                        ' that exceeds it.
                        If BrokerageFee1 > 0 Then
                            For j = 0 To gvTran.RowCount - 1
                                If gvTran.GetRowCellValue(j, "OriEventID") = gvTran.GetRowCellValue(e.RowHandle, "OriEventID") And j <> e.RowHandle Then
                                    ' SetRowCellValue raises CellValueChanged again, so this write
                                    ' re-enters the handler for the sibling row. There the rounded
                                    ' totals now match the original, so no further split happens.
                                    gvTran.SetRowCellValue(j, "BrokerageFee", BrokerageFee1)
                                End If
                            Next
                        Else
                            ' This branch is reached when the typed value is at least the original
                            ' fee, for example 120.00 typed against an original of 100.00, which
                            ' gives a remainder of -20.00.
                            MessageBox.Show("Remaing value cannot less than 0", "Value not Valid", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            ' The rejected fee is zeroed. This row's derived figures are then
                            ' rebuilt from its current cells, because the shared recalculation at
                            ' the end is skipped by the Exit Sub below.
                            gvTran.SetRowCellValue(e.RowHandle, "BrokerageFee", 0)
                            'Calculate SC Net Proceed
                            SCNetProceed = ((Round(gvTran.GetRowCellValue(e.RowHandle, "UnitFaceValue") * gvTran.GetRowCellValue(e.RowHandle, "TranPrice"), 2, MidpointRounding.AwayFromZero) + _
                                              gvTran.GetRowCellValue(e.RowHandle, "BrokerageFee") + _
                                              gvTran.GetRowCellValue(e.RowHandle, "ClearingFee") + _
                                              gvTran.GetRowCellValue(e.RowHandle, "StampDuty") + _
                                              gvTran.GetRowCellValue(e.RowHandle, "OtherFee") + _
                                              gvTran.GetRowCellValue(e.RowHandle, "VAT") + _
                                              +gvTran.GetRowCellValue(e.RowHandle, "VATF") + _
                                              gvTran.GetRowCellValue(e.RowHandle, "SalesTax") + _
                                              gvTran.GetRowCellValue(e.RowHandle, "TransactionLevy")) * -1)

                            ' SCNetProceed is the negated sum of the consideration (UnitFaceValue
                            ' × TranPrice, rounded to 2 places) and all eight fee columns. For
                            ' example, 1000 × 1.2345 = 1234.50 plus 15.50 in fees gives -1250.00.
                            gvTran.SetRowCellValue(e.RowHandle, "SCNetProceed", SCNetProceed)

                            ' The fund of the original transaction decides whether fees count as
                            ' expenses. The flag is stored as 1 or 0 so that multiplying by it
                            ' keeps or drops an amount without a branch.
                            If CBool(FendarenServices.UtilityService.GetDesc("ExpFlag", "aaAAAFundSdf", "qFundCode", dataTable(0).Item("qFundCode"), "")) = True Then
                                ExpFlag = 1 '1 is true
                            Else
                                ExpFlag = 0 '0 is False
                            End If

                            If CBool(FendarenServices.UtilityService.GetDesc("GSTExpFlag", "aaAAAFundSdf", "qFundCode", dataTable(0).Item("qFundCode"), "")) = True Then
                                GSTExpFlag = 1 '1 is true
                            Else
                                GSTExpFlag = 0 '0 is False
                            End If

                            ' NetLocal totals every fee column except VAT, and NetForeign takes
                            ' VAT alone. The two are switched on and off separately by ExpFlag and
                            ' GSTExpFlag.
                            NetLocal = gvTran.GetRowCellValue(e.RowHandle, "BrokerageFee") + _
                                       gvTran.GetRowCellValue(e.RowHandle, "ClearingFee") + _
                                       gvTran.GetRowCellValue(e.RowHandle, "StampDuty") + _
                                       gvTran.GetRowCellValue(e.RowHandle, "OtherFee") + _
                                       gvTran.GetRowCellValue(e.RowHandle, "VATF") + _
                                       gvTran.GetRowCellValue(e.RowHandle, "SalesTax") + _
                                       gvTran.GetRowCellValue(e.RowHandle, "TransactionLevy")

                            NetForeign = gvTran.GetRowCellValue(e.RowHandle, "VAT")
                            FundCurrency = FendarenServices.UtilityService.GetDesc("FundCurrency", "aaAAAFundSdf", "qFundCode", dataTable(0).Item("qFundCode"), "")

                            SCFCNetProceed = gvTran.GetRowCellValue(e.RowHandle, "SCNetProceed")

                            ' The expensed non-VAT fees are divided by the original transaction's
                            ' ExchgRateSF and rounded to 2 places away from zero. For example,
                            ' 12.00 at a rate of 4 gives 3.00, and with ExpFlag 0 the result is
                            ' 0.00.
                            gvTran.SetRowCellValue(e.RowHandle, "TranExpenses", CDec(Round(((NetLocal * ExpFlag) / dataTable(0).Item("ExchgRateSF")), 2, MidpointRounding.AwayFromZero)))
                            ' The VAT amount is converted the same way, but it is gated by
                            ' GSTExpFlag.
                            gvTran.SetRowCellValue(e.RowHandle, "TranAmortAccre", CDec(Round(((NetForeign * GSTExpFlag) / dataTable(0).Item("ExchgRateSF")), 2, MidpointRounding.AwayFromZero)))
                            ' CostSC = -SCNetProceed minus whichever fee totals are expensed. For
                            ' example, with SCNetProceed -1250.00, NetLocal 12.00, VAT 3.50,
                            ' ExpFlag 1 and GSTExpFlag 0, the cost is 1250.00 - 12.00 - 0 =
                            ' 1238.00.
                            gvTran.SetRowCellValue(e.RowHandle, "CostSC", Round((-1 * CDec(gvTran.GetRowCellValue(e.RowHandle, "SCNetProceed")) - (NetLocal * ExpFlag) - (NetForeign * GSTExpFlag)), 2, MidpointRounding.AwayFromZero))
                            ' CostFC is copied straight from the row's TranBuyCapital, with no
                            ' conversion.
                            gvTran.SetRowCellValue(e.RowHandle, "CostFC", gvTran.GetRowCellValue(e.RowHandle, "TranBuyCapital"))
                            ' Leaves before the shared net-proceeds recalculation, so that the
                            ' zeroed row keeps the figures just computed.
                            Exit Sub
                        End If
                    Else
                        ' Reached when the event has one row or more than two rows. The edited
                        ' cell is put back to the original amount, so a single-row event with an
                        ' original of 20.00 ignores a typed 25.00.
                        gvTran.SetRowCellValue(e.RowHandle, "BrokerageFee", BrokerageFee)
                    End If
                End If
            End If

            ' The clearing fee follows the same split-or-revert rules as brokerage, checked
            ' against the original transaction's ClearingFee.
            If e.Column.FieldName = "ClearingFee" Then
                If IsDBNull(e.Value) Then
                    gvTran.SetRowCellValue(e.RowHandle, "ClearingFee", 0)
                End If
                CountProduct = 0
                ' The pair's rounded clearing fees must add up to this original amount.
                ClearingFee = dataTable(0).ClearingFee
                For i = 0 To gvTran.RowCount - 1
                    If gvTran.GetRowCellValue(i, "OriEventID") = gvTran.GetRowCellValue(e.RowHandle, "OriEventID") Then
                        CountProduct = CountProduct + 1
                        totalClearingFee = totalClearingFee + Math.Round(gvTran.GetRowCellValue(i, "ClearingFee"), 2, MidpointRounding.AwayFromZero)
                    End If
                Next

                ' If the rows already add up to the original clearing fee, this block changes
                ' nothing.
                If Not totalClearingFee = ClearingFee Then
                    If CountProduct = 2 Then
                        ' For example, with an original clearing fee of 8.00 and 3.00 typed, 5.00
                        ' is written to the other row of the pair.
                        ClearingFee1 = ClearingFee - Math.Round(gvTran.GetRowCellValue(e.RowHandle, "ClearingFee"), 2, MidpointRounding.AwayFromZero)
                        If ClearingFee1 > 0 Then
                            For j = 0 To gvTran.RowCount - 1
                                If gvTran.GetRowCellValue(j, "OriEventID") = gvTran.GetRowCellValue(e.RowHandle, "OriEventID") And j <> e.RowHandle Then
                                    gvTran.SetRowCellValue(j, "ClearingFee", ClearingFee1)
                                End If
                            Next
                        Else
                            MessageBox.Show("Remaing value cannot less than 0", "Value not Valid", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            ' A remainder of zero or less zeroes the edited clearing fee. This
                            ' row's proceeds and costs are then rebuilt with the same formulas as
                            ' the brokerage branch.
                            gvTran.SetRowCellValue(e.RowHandle, "ClearingFee", 0)
                            'Calculate SC Net Proceed
                            SCNetProceed = ((Round(gvTran.GetRowCellValue(e.RowHandle, "UnitFaceValue") * gvTran.GetRowCellValue(e.RowHandle, "TranPrice"), 2, MidpointRounding.AwayFromZero) + _
                                             gvTran.GetRowCellValue(e.RowHandle, "BrokerageFee") + _
                                             gvTran.GetRowCellValue(e.RowHandle, "ClearingFee") + _
                                             gvTran.GetRowCellValue(e.RowHandle, "StampDuty") + _
                                             gvTran.GetRowCellValue(e.RowHandle, "OtherFee") + _
                                             gvTran.GetRowCellValue(e.RowHandle, "VAT") + _
                                             gvTran.GetRowCellValue(e.RowHandle, "VATF") + _
                                             gvTran.GetRowCellValue(e.RowHandle, "SalesTax") + _
                                             gvTran.GetRowCellValue(e.RowHandle, "TransactionLevy")) * -1)

                            ' The net proceeds are written first, because CostSC below reads them
                            ' back from the cell.
                            gvTran.SetRowCellValue(e.RowHandle, "SCNetProceed", SCNetProceed)

                            If CBool(FendarenServices.UtilityService.GetDesc("ExpFlag", "aaAAAFundSdf", "qFundCode", dataTable(0).Item("qFundCode"), "")) = True Then
                                ExpFlag = 1 '1 is true
                            Else
                                ExpFlag = 0 '0 is False
                            End If

                            If CBool(FendarenServices.UtilityService.GetDesc("GSTExpFlag", "aaAAAFundSdf", "qFundCode", dataTable(0).Item("qFundCode"), "")) = True Then
                                GSTExpFlag = 1 '1 is true
                            Else
                                GSTExpFlag = 0 '0 is False
                            End If

                            NetLocal = gvTran.GetRowCellValue(e.RowHandle, "BrokerageFee") + _
                                       gvTran.GetRowCellValue(e.RowHandle, "ClearingFee") + _
                                       gvTran.GetRowCellValue(e.RowHandle, "StampDuty") + _
                                       gvTran.GetRowCellValue(e.RowHandle, "OtherFee") + _
                                       gvTran.GetRowCellValue(e.RowHandle, "VATF") + _
                                       gvTran.GetRowCellValue(e.RowHandle, "SalesTax") + _
                                       gvTran.GetRowCellValue(e.RowHandle, "TransactionLevy")

                            NetForeign = gvTran.GetRowCellValue(e.RowHandle, "VAT")

                            FundCurrency = FendarenServices.UtilityService.GetDesc("FundCurrency", "aaAAAFundSdf", "qFundCode", dataTable(0).Item("qFundCode"), "")

                            SCFCNetProceed = gvTran.GetRowCellValue(e.RowHandle, "SCNetProceed")

                            gvTran.SetRowCellValue(e.RowHandle, "TranExpenses", CDec(Round(((NetLocal * ExpFlag) / dataTable(0).Item("ExchgRateSF")), 2, MidpointRounding.AwayFromZero)))
                            gvTran.SetRowCellValue(e.RowHandle, "TranAmortAccre", CDec(Round(((NetForeign * GSTExpFlag) / dataTable(0).Item("ExchgRateSF")), 2, MidpointRounding.AwayFromZero)))
                            ' CostSC here also reflects the zeroed clearing fee, since NetLocal
                            ' includes it.
                            gvTran.SetRowCellValue(e.RowHandle, "CostSC", Round((-1 * CDec(gvTran.GetRowCellValue(e.RowHandle, "SCNetProceed")) - (NetLocal * ExpFlag) - (NetForeign * GSTExpFlag)), 2, MidpointRounding.AwayFromZero))
                            gvTran.SetRowCellValue(e.RowHandle, "CostFC", gvTran.GetRowCellValue(e.RowHandle, "TranBuyCapital"))
                            ' Exiting here skips the all-rows recalculation for this rejected
                            ' edit.
                            Exit Sub
                        End If
                    Else
                        ' A clearing fee changed on an event that is not a pair is restored to the
                        ' original value.
                        gvTran.SetRowCellValue(e.RowHandle, "ClearingFee", ClearingFee)
                    End If
                End If
            End If

            ' Stamp duty uses the same pair-split rule, checked against the original StampDuty.
            If e.Column.FieldName = "StampDuty" Then
                If IsDBNull(e.Value) Then
                    gvTran.SetRowCellValue(e.RowHandle, "StampDuty", 0)
                End If
                CountProduct = 0
                ' The original stamp duty is the target for the sum of the rounded row values.
                StampDuty = dataTable(0).StampDuty

                For i = 0 To gvTran.RowCount - 1
                    If gvTran.GetRowCellValue(i, "OriEventID") = gvTran.GetRowCellValue(e.RowHandle, "OriEventID") Then
                        CountProduct = CountProduct + 1
                        totalStampDuty = totalStampDuty + Math.Round(gvTran.GetRowCellValue(i, "StampDuty"), 2, MidpointRounding.AwayFromZero)
                    End If
                Next
                ' Matching totals leave stamp duty as it is.
                If Not totalStampDuty = StampDuty Then
                    If CountProduct = 2 Then
                        ' For example, an original of 50.00 with 50.00 typed gives a remainder of
                        ' 0.00, which falls into the rejection path below.
                        StampDuty1 = StampDuty - Math.Round(gvTran.GetRowCellValue(e.RowHandle, "StampDuty"), 2, MidpointRounding.AwayFromZero)
                        If StampDuty1 > 0 Then
                            For j = 0 To gvTran.RowCount - 1
                                If gvTran.GetRowCellValue(j, "OriEventID") = gvTran.GetRowCellValue(e.RowHandle, "OriEventID") And j <> e.RowHandle Then
                                    gvTran.SetRowCellValue(j, "StampDuty", StampDuty1)
                                End If
                            Next
                        Else
                            MessageBox.Show("Remaing value cannot less than 0", "Value not Valid", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            ' The edited stamp duty is zeroed, and the row's derived fields are
                            ' recomputed before exiting.
                            gvTran.SetRowCellValue(e.RowHandle, "StampDuty", 0)
                            'Calculate SC Net Proceed
                            SCNetProceed = ((Round(gvTran.GetRowCellValue(e.RowHandle, "UnitFaceValue") * gvTran.GetRowCellValue(e.RowHandle, "TranPrice"), 2, MidpointRounding.AwayFromZero) + _
                                             gvTran.GetRowCellValue(e.RowHandle, "BrokerageFee") + _
                                             gvTran.GetRowCellValue(e.RowHandle, "ClearingFee") + _
                                             gvTran.GetRowCellValue(e.RowHandle, "StampDuty") + _
                                             gvTran.GetRowCellValue(e.RowHandle, "OtherFee") + _
                                             gvTran.GetRowCellValue(e.RowHandle, "VAT") + _
                                             gvTran.GetRowCellValue(e.RowHandle, "VATF") + _
                                             gvTran.GetRowCellValue(e.RowHandle, "SalesTax") + _
                                             gvTran.GetRowCellValue(e.RowHandle, "TransactionLevy")) * -1)

                            ' The SCNetProceed written here is read back for CostSC a few lines
                            ' below, so the order of these writes matters.
                            gvTran.SetRowCellValue(e.RowHandle, "SCNetProceed", SCNetProceed)

                            If CBool(FendarenServices.UtilityService.GetDesc("ExpFlag", "aaAAAFundSdf", "qFundCode", dataTable(0).Item("qFundCode"), "")) = True Then
                                ExpFlag = 1 '1 is true
                            Else
                                ExpFlag = 0 '0 is False
                            End If

                            If CBool(FendarenServices.UtilityService.GetDesc("GSTExpFlag", "aaAAAFundSdf", "qFundCode", dataTable(0).Item("qFundCode"), "")) = True Then
                                GSTExpFlag = 1 '1 is true
                            Else
                                GSTExpFlag = 0 '0 is False
                            End If

                            NetLocal = gvTran.GetRowCellValue(e.RowHandle, "BrokerageFee") + _
                                       gvTran.GetRowCellValue(e.RowHandle, "ClearingFee") + _
                                       gvTran.GetRowCellValue(e.RowHandle, "StampDuty") + _
                                       gvTran.GetRowCellValue(e.RowHandle, "OtherFee") + _
                                       gvTran.GetRowCellValue(e.RowHandle, "VATF") + _
                                       +gvTran.GetRowCellValue(e.RowHandle, "SalesTax") + _
                                       gvTran.GetRowCellValue(e.RowHandle, "TransactionLevy")

                            NetForeign = gvTran.GetRowCellValue(e.RowHandle, "VAT")

                            FundCurrency = FendarenServices.UtilityService.GetDesc("FundCurrency", "aaAAAFundSdf", "qFundCode", dataTable(0).Item("qFundCode"), "")

                            SCFCNetProceed = gvTran.GetRowCellValue(e.RowHandle, "SCNetProceed")

                            gvTran.SetRowCellValue(e.RowHandle, "TranExpenses", CDec(Round(((NetLocal * ExpFlag) / dataTable(0).Item("ExchgRateSF")), 2, MidpointRounding.AwayFromZero)))
                            gvTran.SetRowCellValue(e.RowHandle, "TranAmortAccre", CDec(Round(((NetForeign * GSTExpFlag) / dataTable(0).Item("ExchgRateSF")), 2, MidpointRounding.AwayFromZero)))
                            ' The cost follows the same formula as in the brokerage branch: minus
                            ' SCNetProceed, less the expensed fee totals.
                            gvTran.SetRowCellValue(e.RowHandle, "CostSC", Round((-1 * CDec(gvTran.GetRowCellValue(e.RowHandle, "SCNetProceed")) - (NetLocal * ExpFlag) - (NetForeign * GSTExpFlag)), 2, MidpointRounding.AwayFromZero))
                            gvTran.SetRowCellValue(e.RowHandle, "CostFC", gvTran.GetRowCellValue(e.RowHandle, "TranBuyCapital"))
                            Exit Sub
                        End If
                    Else
                        ' On an event that is not a pair, the stamp duty is put back to the
                        ' original amount.
                        gvTran.SetRowCellValue(e.RowHandle, "StampDuty", StampDuty)
                    End If
                End If
            End If

            ' VAT is split between paired rows like the other fees. Unlike them, it feeds
            ' NetForeign and is gated by GSTExpFlag rather than ExpFlag.
            If e.Column.FieldName = "VAT" Then
                If IsDBNull(e.Value) Then
                    gvTran.SetRowCellValue(e.RowHandle, "VAT", 0)
                End If
                CountProduct = 0
                ' The original VAT is the amount the pair must add up to.
                VAT = dataTable(0).VAT
                For i = 0 To gvTran.RowCount - 1
                    If gvTran.GetRowCellValue(i, "OriEventID") = gvTran.GetRowCellValue(e.RowHandle, "OriEventID") Then
                        CountProduct = CountProduct + 1
                        totalVAT = totalVAT + Math.Round(gvTran.GetRowCellValue(i, "VAT"), 2, MidpointRounding.AwayFromZero)
                    End If
                Next
                ' Matching totals leave VAT alone.
                If Not totalVAT = VAT Then
                    If CountProduct = 2 Then
                        VAT1 = VAT - Math.Round(gvTran.GetRowCellValue(e.RowHandle, "VAT"), 2, MidpointRounding.AwayFromZero)
                        If VAT1 > 0 Then
                            For j = 0 To gvTran.RowCount - 1
                                If gvTran.GetRowCellValue(j, "OriEventID") = gvTran.GetRowCellValue(e.RowHandle, "OriEventID") And j <> e.RowHandle Then
                                    ' The VAT remainder is written to the other row of the pair.
                                    ' For example, with an original of 7.00 and 2.50 typed, the
                                    ' other row gets 4.50.
                                    gvTran.SetRowCellValue(j, "VAT", VAT1)
                                End If
                            Next
                        Else
                            MessageBox.Show("Remaing value cannot less than 0", "Value not Valid", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            ' A VAT remainder of zero or less zeroes the edited VAT, so NetForeign
                            ' and TranAmortAccre below come out as 0 for this row.
                            gvTran.SetRowCellValue(e.RowHandle, "VAT", 0)
                            'Calculate SC Net Proceed
                            SCNetProceed = ((Round(gvTran.GetRowCellValue(e.RowHandle, "UnitFaceValue") * gvTran.GetRowCellValue(e.RowHandle, "TranPrice"), 2, MidpointRounding.AwayFromZero) + _
                                             gvTran.GetRowCellValue(e.RowHandle, "BrokerageFee") + _
                                             gvTran.GetRowCellValue(e.RowHandle, "ClearingFee") + _
                                             gvTran.GetRowCellValue(e.RowHandle, "StampDuty") + _
                                             gvTran.GetRowCellValue(e.RowHandle, "OtherFee") + _
                                             gvTran.GetRowCellValue(e.RowHandle, "VAT") + _
                                             gvTran.GetRowCellValue(e.RowHandle, "VATF") + _
                                             gvTran.GetRowCellValue(e.RowHandle, "SalesTax") + _
                                             gvTran.GetRowCellValue(e.RowHandle, "TransactionLevy")) * -1)

                            gvTran.SetRowCellValue(e.RowHandle, "SCNetProceed", SCNetProceed)

                            If CBool(FendarenServices.UtilityService.GetDesc("ExpFlag", "aaAAAFundSdf", "qFundCode", dataTable(0).Item("qFundCode"), "")) = True Then
                                ExpFlag = 1 '1 is true
                            Else
                                ExpFlag = 0 '0 is False
                            End If

                            If CBool(FendarenServices.UtilityService.GetDesc("GSTExpFlag", "aaAAAFundSdf", "qFundCode", dataTable(0).Item("qFundCode"), "")) = True Then
                                GSTExpFlag = 1 '1 is true
                            Else
                                GSTExpFlag = 0 '0 is False
                            End If

                            NetLocal = gvTran.GetRowCellValue(e.RowHandle, "BrokerageFee") + _
                                       gvTran.GetRowCellValue(e.RowHandle, "ClearingFee") + _
                                       gvTran.GetRowCellValue(e.RowHandle, "StampDuty") + _
                                       gvTran.GetRowCellValue(e.RowHandle, "OtherFee") + _
                                       gvTran.GetRowCellValue(e.RowHandle, "VATF") + _
                                       gvTran.GetRowCellValue(e.RowHandle, "SalesTax") + _
                                       gvTran.GetRowCellValue(e.RowHandle, "TransactionLevy")

                            ' NetForeign is the VAT just set to 0, so the amortisation and GST
                            ' part of the cost vanish for this row.
                            NetForeign = gvTran.GetRowCellValue(e.RowHandle, "VAT")
                            FundCurrency = FendarenServices.UtilityService.GetDesc("FundCurrency", "aaAAAFundSdf", "qFundCode", dataTable(0).Item("qFundCode"), "")
                            SCFCNetProceed = gvTran.GetRowCellValue(e.RowHandle, "SCNetProceed")

                            gvTran.SetRowCellValue(e.RowHandle, "TranExpenses", CDec(Round(((NetLocal * ExpFlag) / dataTable(0).Item("ExchgRateSF")), 2, MidpointRounding.AwayFromZero)))
                            gvTran.SetRowCellValue(e.RowHandle, "TranAmortAccre", CDec(Round(((NetForeign * GSTExpFlag) / dataTable(0).Item("ExchgRateSF")), 2, MidpointRounding.AwayFromZero)))
                            gvTran.SetRowCellValue(e.RowHandle, "CostSC", Round((-1 * CDec(gvTran.GetRowCellValue(e.RowHandle, "SCNetProceed")) - (NetLocal * ExpFlag) - (NetForeign * GSTExpFlag)), 2, MidpointRounding.AwayFromZero))
                            ' Finishes the rebuild of the rejected row. The Exit Sub that follows
                            ' skips the loop over all rows.
                            gvTran.SetRowCellValue(e.RowHandle, "CostFC", gvTran.GetRowCellValue(e.RowHandle, "TranBuyCapital"))
                            Exit Sub
                        End If
                    Else
                        ' On an event that is not a pair, the VAT cell is restored to the original
                        ' value.
                        gvTran.SetRowCellValue(e.RowHandle, "VAT", VAT)
                    End If
                End If
            End If


            'Calculate SC Net Proceed
            If e.Column.FieldName = "BrokerageFee" Or e.Column.FieldName = "ClearingFee" Or e.Column.FieldName = "StampDuty" Or e.Column.FieldName = "VAT" Then
                ' Any accepted or reverted fee change reaches this point, and the net proceeds of
                ' every row are recomputed. This includes a sibling row whose fee was just
                ' rewritten by a split.
                For i = 0 To gvTran.RowCount - 1
                    ' Only rows that carry an OriEventID take part in the recalculation.
                    If gvTran.GetRowCellValue(i, "OriEventID") <> Nothing Or gvTran.GetRowCellValue(i, "OriEventID") <> "" Then

                        SCNetProceed = ((Round(gvTran.GetRowCellValue(i, "UnitFaceValue") * gvTran.GetRowCellValue(i, "TranPrice"), 2, MidpointRounding.AwayFromZero) + _
                                         gvTran.GetRowCellValue(i, "BrokerageFee") + _
                                         gvTran.GetRowCellValue(i, "ClearingFee") + _
                                         gvTran.GetRowCellValue(i, "StampDuty") + _
                                         gvTran.GetRowCellValue(i, "OtherFee") + _
                                         gvTran.GetRowCellValue(i, "VAT") + _
                                         gvTran.GetRowCellValue(i, "VATF") + _
                                         gvTran.GetRowCellValue(i, "SalesTax") + _
                                         +gvTran.GetRowCellValue(i, "TransactionLevy")) * -1)

                        ' Each row's SCNetProceed follows the formula shown in the branches above,
                        ' using that row's own consideration and fees.
                        gvTran.SetRowCellValue(i, "SCNetProceed", SCNetProceed)

                        ' The fund flags are fetched through the utility service once per row.
                        ' They always come from the edited row's original transaction.
                        If CBool(FendarenServices.UtilityService.GetDesc("ExpFlag", "aaAAAFundSdf", "qFundCode", dataTable(0).Item("qFundCode"), "")) = True Then
                            ExpFlag = 1 '1 is true
                        Else
                            ExpFlag = 0 '0 is False
                        End If

                        If CBool(FendarenServices.UtilityService.GetDesc("GSTExpFlag", "aaAAAFundSdf", "qFundCode", dataTable(0).Item("qFundCode"), "")) = True Then
                            GSTExpFlag = 1 '1 is true
                        Else
                            GSTExpFlag = 0 '0 is False
                        End If

                        ' The expense and cost figures below use the same formulas as the
                        ' rejected-edit branches. They are read from, and written to, e.RowHandle.
                        NetLocal = gvTran.GetRowCellValue(e.RowHandle, "BrokerageFee") + _
                                    gvTran.GetRowCellValue(e.RowHandle, "ClearingFee") + _
                                    gvTran.GetRowCellValue(e.RowHandle, "StampDuty") + _
                                    gvTran.GetRowCellValue(e.RowHandle, "OtherFee") + _
                                    gvTran.GetRowCellValue(e.RowHandle, "VATF") + _
                                    gvTran.GetRowCellValue(e.RowHandle, "SalesTax") + _
                                    gvTran.GetRowCellValue(e.RowHandle, "TransactionLevy")

                        NetForeign = gvTran.GetRowCellValue(e.RowHandle, "VAT")
                        FundCurrency = FendarenServices.UtilityService.GetDesc("FundCurrency", "aaAAAFundSdf", "qFundCode", dataTable(0).Item("qFundCode"), "")
                        SCFCNetProceed = gvTran.GetRowCellValue(e.RowHandle, "SCNetProceed")

                        ' The result is rounded to 2 places away from zero after dividing by the
                        ' original transaction's ExchgRateSF.
                        gvTran.SetRowCellValue(e.RowHandle, "TranExpenses", CDec(Round(((NetLocal * ExpFlag) / dataTable(0).Item("ExchgRateSF")), 2, MidpointRounding.AwayFromZero)))
                        gvTran.SetRowCellValue(e.RowHandle, "TranAmortAccre", CDec(Round(((NetForeign * GSTExpFlag) / dataTable(0).Item("ExchgRateSF")), 2, MidpointRounding.AwayFromZero)))
                        ' CostSC reads back the SCNetProceed cell of e.RowHandle, so it depends on
                        ' that row's net proceeds having been written earlier in the loop.
                        gvTran.SetRowCellValue(e.RowHandle, "CostSC", Round((-1 * CDec(gvTran.GetRowCellValue(e.RowHandle, "SCNetProceed")) - (NetLocal * ExpFlag) - (NetForeign * GSTExpFlag)), 2, MidpointRounding.AwayFromZero))
                        gvTran.SetRowCellValue(e.RowHandle, "CostFC", gvTran.GetRowCellValue(e.RowHandle, "TranBuyCapital"))


                    End If
                Next
            End If

            gvTran = Nothing

        Catch ex As Exception
            ' The exception goes to the configured "PresentationPolicy". It is rethrown only when
            ' the policy asks for it; otherwise the edit stays as it was when the failure
            ' happened.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try

    End Sub

End Class
