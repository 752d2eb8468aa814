' Builds an Excel withdrawal report for the batch chosen in cmbPrintBatch and saves it where the
' user picks. The print button's handler fetches the batch's withdrawal rows from the capital
' service and copies them into a new DataTable, renaming fields and working out an after-fees
' amount. While copying, it keeps running totals. The table is sorted by fund name and placed on a
' sheet through AddNewSheet. Totals, FX rate figures and a check value are then written below the
' rows. The workbook is saved, closed and released through Excel interop.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
' Class UCRPIPAMWithdrawalProcess
Imports FendarenCOMM
Imports FendarenServiceRef
Imports Microsoft.Office
Imports Microsoft.Office.Interop
Imports System.Reflection.Missing
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Security.Policy

Partial Public Class UCRPIPAMWithdrawalProcess
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Runs the whole report on the UI thread. It checks the input first, then builds the data,
    ''' then drives Excel, and last saves and cleans up. Each failure inside the Try is shown in a
    ''' message box and Excel is shut down.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Dim xlApp As Excel.Application
        Dim vhistory As RS_CapitalService.DsProCshFo.TmpCYDATRAWithdrawalProcessDataTable
        Dim SaveFileDialog1 As SaveFileDialog
        Dim xlWorkBook As Excel.Workbook
        Dim myMissing As Object
        Dim dS As DataSet
        Dim dt As DataTable
        ' Totals are kept as Double even though the table columns are Decimal. Each is rebuilt
        ' with CDbl after adding the boxed cell value, so they may differ from exact decimal sums
        ' in the last digits.
        Dim sumRequestAmount As Double = 0
        Dim sumManagementFee As Double = 0
        Dim sumMngFeeTax As Double = 0
        Dim sumCustodianFee As Double = 0
        Dim sumCustFeeTax As Double = 0
        Dim sumPerformanceFee As Double = 0
        Dim sumPerfFeeTax As Double = 0
        Dim sumMaintenanceFee As Double = 0

        Dim sumWrapFee As Double = 0
        Dim sumWrapFeeTax As Double = 0
        Dim sumAmountAfterFees As Double = 0
        Dim sumBankCharges As Double = 0
        Dim sumNetAmount As Double = 0
        Dim sumTreasuryRate As Double = 0
        Dim sumCounterRate As Double = 0

        ' Payment totals come from the MYR-suffixed fields, kept apart from the
        ' settlement-currency totals above.
        Dim sumPaymentGrossAmount As Double = 0
        Dim sumPaymentBankCharges As Double = 0
        Dim sumPaymentNetAmount As Double = 0


        ' An empty batch selection skips all work and goes straight to the prompt at the end of
        ' the method.
        If cmbPrintBatch.Text <> "" Then
            ' Only rows of this batch with status "T" are fetched. Every row written later comes
            ' from this one table.
            vhistory = FendarenServices.CapitalService.GetCYDATRAWithdrawalByBatchIDNStatus(cmbPrintBatch.Text, "T")
            ' An empty result reports "No related batch data" instead of opening the save dialog.
            ' This means vhistory(0) is always available further down.
            If vhistory.Rows.Count > 0 Then
                Try
                    Dim f As String = Nothing
                    SaveFileDialog1 = New SaveFileDialog

                    ' The Using block disposes the dialog however the block is left. If the user
                    ' cancels, nothing else happens: Excel is never started and no message
                    ' appears.
                    Using SaveFileDialog1
                        SaveFileDialog1.RestoreDirectory = True
                        SaveFileDialog1.Filter = "Excel XLS Files(*.xls)|*.xls"
                        SaveFileDialog1.FilterIndex = 3
                        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
                            f = SaveFileDialog1.FileName
                            ' Excel is only started once a file name has been chosen. That keeps
                            ' the Catch block's clean-up limited to a process this method created.
                            xlApp = New Excel.Application
                            dS = New DataSet
                            dt = New DataTable
                            myMissing = Reflection.Missing.Value
                            Dim dtResult As New DataTable
                            With xlApp
                                ' This is set before Workbooks.Add so the new workbook is created
                                ' with a single sheet.
                                .SheetsInNewWorkbook = 1
                                xlWorkBook = .Workbooks.Add(myMissing)
                            End With
                            ' The column order here fixes the sheet's column letters. G through Y
                            ' in the totals row below assume RequestAmount is the seventh column,
                            ' so adding or moving a column shifts every total.
                            dtResult.Columns.Add(New DataColumn("FundCode", GetType(String)))
                            dtResult.Columns.Add(New DataColumn("FundName", GetType(String)))
                            dtResult.Columns.Add(New DataColumn("Type", GetType(String)))
                            dtResult.Columns.Add(New DataColumn("RequestDate", GetType(Date)))
                            dtResult.Columns.Add(New DataColumn("StockSoldOffDate", GetType(Date)))
                            dtResult.Columns.Add(New DataColumn("SettleCurrency", GetType(String)))
                            dtResult.Columns.Add(New DataColumn("RequestAmount", GetType(Decimal)))
                            dtResult.Columns.Add(New DataColumn("ManagementFee", GetType(Decimal)))
                            dtResult.Columns.Add(New DataColumn("MngFeeTax", GetType(Decimal)))
                            dtResult.Columns.Add(New DataColumn("CustodianFee", GetType(Decimal)))
                            dtResult.Columns.Add(New DataColumn("CustFeeTax", GetType(Decimal)))
                            dtResult.Columns.Add(New DataColumn("PerformanceFee", GetType(Decimal)))
                            dtResult.Columns.Add(New DataColumn("PerfFeeTax", GetType(Decimal)))
                            dtResult.Columns.Add(New DataColumn("MaintenanceFee", GetType(Decimal)))
                            dtResult.Columns.Add(New DataColumn("WrapFee", GetType(Decimal)))
                            dtResult.Columns.Add(New DataColumn("WrapFeeTax", GetType(Decimal)))
                            dtResult.Columns.Add(New DataColumn("AmountAfterFees", GetType(Decimal)))
                            dtResult.Columns.Add(New DataColumn("BankCharges", GetType(Decimal)))
                            dtResult.Columns.Add(New DataColumn("NetAmount", GetType(Decimal)))
                            dtResult.Columns.Add(New DataColumn("TreasuryRate", GetType(Decimal)))
                            dtResult.Columns.Add(New DataColumn("CounterRate", GetType(Decimal)))
                            dtResult.Columns.Add(New DataColumn("PaymentCurrrency", GetType(String)))
                            dtResult.Columns.Add(New DataColumn("PaymentGrossAmount", GetType(Decimal)))
                            dtResult.Columns.Add(New DataColumn("PaymentBankCharges", GetType(Decimal)))
                            dtResult.Columns.Add(New DataColumn("PaymentNetAmount", GetType(Decimal)))
                            dtResult.Columns.Add(New DataColumn("PaymentMode", GetType(String)))
                            dtResult.Columns.Add(New DataColumn("PaymentNo", GetType(String)))
                            dtResult.Columns.Add(New DataColumn("PaymentDate", GetType(Date)))
                            dtResult.Columns.Add(New DataColumn("PaymentClearanceDate", GetType(Date)))
                            ' Update Data
                            If vhistory.Rows.Count > 0 Then
                                ' Each service row becomes one report row, and the totals are
                                ' updated in the same pass.
                                For i As Integer = 0 To vhistory.Rows.Count - 1
                                    Dim dr As DataRow = dtResult.NewRow
                                    dr("FundCode") = vhistory(i).qFundCode
                                    ' One utility-service lookup is made per row to get the fund
                                    ' description for the row's qFundCode. A batch with many rows
                                    ' therefore makes that many calls.
                                    dr("FundName") = FendarenServices.UtilityService.GetDesc("FundDesc", "aaAAAFundSdf", "qFundCode", vhistory(i).qFundCode, "")
                                    dr("Type") = vhistory(i).Type
                                    dr("RequestDate") = vhistory(i).NotificationDate
                                    ' A GenFeeDate of 1-1-3000 is treated as no sell-off date. In
                                    ' that case ProcessDate is shown in StockSoldOffDate instead.
                                    If vhistory(i).GenFeeDate <> "1-1-3000" Then
                                        dr("StockSoldOffDate") = vhistory(i).GenFeeDate
                                    Else
                                        dr("StockSoldOffDate") = vhistory(i).ProcessDate
                                    End If
                                    dr("SettleCurrency") = vhistory(i).SettCurr
                                    dr("RequestAmount") = vhistory(i).GrossProceed
                                    ' The sum reads the value back from the row just filled rather
                                    ' than from vhistory, so it always matches the written cell.
                                    sumRequestAmount = CDbl(sumRequestAmount + dr("RequestAmount"))

                                    dr("ManagementFee") = vhistory(i).ExpMngFee
                                    sumManagementFee = CDbl(sumManagementFee + dr("ManagementFee"))

                                    dr("MngFeeTax") = vhistory(i).MngFeeTax
                                    sumMngFeeTax = CDbl(sumMngFeeTax + dr("MngFeeTax"))

                                    dr("CustodianFee") = vhistory(i).ExpCustFee
                                    sumCustodianFee = CDbl(sumCustodianFee + dr("CustodianFee"))

                                    dr("CustFeeTax") = vhistory(i).CustFeeTax
                                    sumCustFeeTax = CDbl(sumCustFeeTax + dr("CustFeeTax"))

                                    dr("PerformanceFee") = vhistory(i).ExpPerformanceFee
                                    sumPerformanceFee = CDbl(sumPerformanceFee + dr("PerformanceFee"))

                                    dr("PerfFeeTax") = vhistory(i).PerfFeeTax
                                    sumPerfFeeTax = CDbl(sumPerfFeeTax + dr("PerfFeeTax"))

                                    dr("MaintenanceFee") = vhistory(i).ExpMaintenanceFee
                                    sumMaintenanceFee = CDbl(sumMaintenanceFee + dr("MaintenanceFee"))

                                    dr("WrapFee") = vhistory(i).ExpWrapFee
                                    sumWrapFee = CDbl(sumWrapFee + dr("WrapFee"))

                                    dr("WrapFeeTax") = vhistory(i).WrapFeeTax
                                    sumWrapFeeTax = CDbl(sumWrapFeeTax + dr("WrapFeeTax"))

                                    '60000.00-5588.90-4.80-264.00-7058.75-13.00-131.00=43929.55
                                    dr("AmountAfterFees") = vhistory(i).GrossProceed - vhistory(i).ExpMngFee - vhistory(i).ExpCustFee - vhistory(i).ExpPerformanceFee - vhistory(i).MngFeeTax - vhistory(i).CustFeeTax - vhistory(i).PerfFeeTax - vhistory(i).ExpMaintenanceFee - vhistory(i).ExpWrapFee - vhistory(i).WrapFeeTax
                                    ' AmountAfterFees is GrossProceed less all nine fee and
                                    ' fee-tax figures. Bank charges are not taken off here.
                                    sumAmountAfterFees = CDbl(sumAmountAfterFees + dr("AmountAfterFees"))

                                    dr("BankCharges") = vhistory(i).ExpBankCharges
                                    sumBankCharges = CDbl(sumBankCharges + dr("BankCharges"))

                                    ' NetAmount is copied from NetProceed rather than worked out
                                    ' from AmountAfterFees minus BankCharges. sumNetAmount, built
                                    ' from it, drives every FX figure below.
                                    dr("NetAmount") = vhistory(i).NetProceed
                                    sumNetAmount = CDbl(sumNetAmount + dr("NetAmount"))

                                    ' The two rates are copied per row for display. The FX block
                                    ' below uses only the first row's rates.
                                    dr("TreasuryRate") = vhistory(i).ExchgRateToMYR
                                    dr("CounterRate") = vhistory(i).MiddleExchangeRate
                                    dr("PaymentCurrrency") = vhistory(i).PayCurr

                                    ' These three payment amounts are taken as stored; none is
                                    ' recomputed from the settlement amounts and rates.
                                    dr("PaymentGrossAmount") = vhistory(i).GrossAmountMYR
                                    sumPaymentGrossAmount = CDbl(sumPaymentGrossAmount + dr("PaymentGrossAmount"))

                                    dr("PaymentBankCharges") = vhistory(i).ExpBankChargesMYR
                                    sumPaymentBankCharges = CDbl(sumPaymentBankCharges + dr("PaymentBankCharges"))


                                    dr("PaymentNetAmount") = vhistory(i).NetAmountMYR
                                    sumPaymentNetAmount = CDbl(sumPaymentNetAmount + dr("PaymentNetAmount"))

                                    dr("PaymentMode") = vhistory(i).PaymentMode

                                    dr("PaymentNo") = vhistory(i).ChequeNo
                                    dr("PaymentDate") = vhistory(i).ChequeDate
                                    dr("PaymentClearanceDate") = vhistory(i).ReportDateOne
                                    dtResult.Rows.Add(dr)
                                Next
                                ' DefaultView.ToTable returns a new sorted copy, which replaces
                                ' dtResult. The running totals do not depend on row order.
                                dtResult.DefaultView.Sort = " FundName" & " ASC"
                                dtResult = dtResult.DefaultView.ToTable
                                ' The sorted table is handed to AddNewSheet under the name
                                ' WithdrawalProcess. The cell writes that follow assume data rows
                                ' run from 5 to Count+4, as the rate formatting of T5:U at the end
                                ' shows.
                                Call AddNewSheet(xlApp, dtResult, True, "WithdrawalProcess", 4)
                            End If
                            ' Excel is shown and handed to the user before the header and totals
                            ' are written. The cells below go to the active sheet through
                            ' xlApp.Range.
                            With xlApp
                                .Caption = "WithdrawalProcess"
                                .Visible = True
                                .WindowState = Excel.XlWindowState.xlMaximized
                                .UserControl = True
                                .Range("A1", Type.Missing).Value = ("Batch No :")
                                ' Batch ID and date come from vhistory(0), the first row as
                                ' returned by the service and not the first sorted row. For this
                                ' batch query they belong to that row alone.
                                .Range("B1", Type.Missing).Value = vhistory(0).qBatchID

                                .Range("A2", Type.Missing).Value = ("Date :")
                                .Range("B2", Type.Missing).Value = vhistory(0).ChequeDate.ToString("dd-MMM-yyyy")
                                ' Totals go in row Count+5, directly under the last data row. For
                                ' 3 withdrawals, data fills rows 5 to 7 and totals land in row 8.
                                .Range("G" & CType((vhistory.Rows.Count + 5), String), Type.Missing).Value = sumRequestAmount
                                .Range("H" & CType((vhistory.Rows.Count + 5), String), Type.Missing).Value = sumManagementFee
                                .Range("I" & CType((vhistory.Rows.Count + 5), String), Type.Missing).Value = sumMngFeeTax
                                .Range("J" & CType((vhistory.Rows.Count + 5), String), Type.Missing).Value = sumCustodianFee
                                .Range("K" & CType((vhistory.Rows.Count + 5), String), Type.Missing).Value = sumCustFeeTax
                                .Range("L" & CType((vhistory.Rows.Count + 5), String), Type.Missing).Value = sumPerformanceFee
                                .Range("M" & CType((vhistory.Rows.Count + 5), String), Type.Missing).Value = sumPerfFeeTax
                                .Range("N" & CType((vhistory.Rows.Count + 5), String), Type.Missing).Value = sumMaintenanceFee
                                .Range("O" & CType((vhistory.Rows.Count + 5), String), Type.Missing).Value = sumWrapFee
                                .Range("P" & CType((vhistory.Rows.Count + 5), String), Type.Missing).Value = sumWrapFeeTax
                                .Range("Q" & CType((vhistory.Rows.Count + 5), String), Type.Missing).Value = sumAmountAfterFees
                                .Range("R" & CType((vhistory.Rows.Count + 5), String), Type.Missing).Value = sumBankCharges
                                .Range("S" & CType((vhistory.Rows.Count + 5), String), Type.Missing).Value = sumNetAmount
                                .Range("T" & CType((vhistory.Rows.Count + 5), String), Type.Missing).Value = sumTreasuryRate
                                .Range("U" & CType((vhistory.Rows.Count + 5), String), Type.Missing).Value = sumCounterRate
                                .Range("W" & CType((vhistory.Rows.Count + 5), String), Type.Missing).Value = sumPaymentGrossAmount
                                .Range("X" & CType((vhistory.Rows.Count + 5), String), Type.Missing).Value = sumPaymentBankCharges
                                .Range("Y" & CType((vhistory.Rows.Count + 5), String), Type.Missing).Value = sumPaymentNetAmount
                                ' The FX summary begins two rows below the totals. With 3 rows,
                                ' the MYR label is in D10 and the four rate lines fill rows 11 to
                                ' 14.
                                .Range("D" & CType((vhistory.Rows.Count + 7), String), Type.Missing).Value = "MYR"
                                .Range("B" & CType((vhistory.Rows.Count + 8), String), Type.Missing).Value = "Bank Counter Rate"
                                ' The counter rate is the middle rate mirrored below itself by the
                                ' treasury margin, which is 2 × Middle − Treasury. With Middle
                                ' 4.20 and Treasury 4.30 it gives 4.10.
                                .Range("C" & CType((vhistory.Rows.Count + 8), String), Type.Missing).Value = vhistory(0).MiddleExchangeRate - (vhistory(0).ExchgRateToMYR - vhistory(0).MiddleExchangeRate)
                                ' The MYR figures multiply a rate by the batch's net total and
                                ' round to 2 decimals away from zero. With net 1000.005 and rate
                                ' 1, the figure becomes 1000.01.
                                .Range("D" & CType((vhistory.Rows.Count + 8), String), Type.Missing).Value = Math.Round(((vhistory(0).MiddleExchangeRate - (vhistory(0).ExchgRateToMYR - vhistory(0).MiddleExchangeRate)) * sumNetAmount), 2, MidpointRounding.AwayFromZero)

                                .Range("B" & CType((vhistory.Rows.Count + 9), String), Type.Missing).Value = "Bank Treasury Rate"
                                .Range("C" & CType((vhistory.Rows.Count + 9), String), Type.Missing).Value = vhistory(0).ExchgRateToMYR
                                .Range("D" & CType((vhistory.Rows.Count + 9), String), Type.Missing).Value = Math.Round((vhistory(0).ExchgRateToMYR * sumNetAmount), 2, MidpointRounding.AwayFromZero)
                                ' The FX share row shows the treasury-minus-middle margin as a
                                ' rate. Its amount is margin × sumNetAmount.
                                .Range("B" & CType((vhistory.Rows.Count + 10), String), Type.Missing).Value = "FX Profit Sharing (50%)"
                                .Range("C" & CType((vhistory.Rows.Count + 10), String), Type.Missing).Value = (vhistory(0).ExchgRateToMYR - vhistory(0).MiddleExchangeRate)
                                ' This Math.Round takes no MidpointRounding argument, so it uses
                                ' .NET's default round-half-to-even. A value of 0.125 becomes 0.12
                                ' here, not 0.13.
                                .Range("D" & CType((vhistory.Rows.Count + 10), String), Type.Missing).Value = Math.Round(((vhistory(0).ExchgRateToMYR - vhistory(0).MiddleExchangeRate) * sumNetAmount), 2)
                                .Range("E" & CType((vhistory.Rows.Count + 10), String), Type.Missing).Value = "Foreign Exchange Rate Income"
                                .Range("B" & CType((vhistory.Rows.Count + 11), String), Type.Missing).Value = "Client Rate"
                                .Range("C" & CType((vhistory.Rows.Count + 11), String), Type.Missing).Value = vhistory(0).MiddleExchangeRate
                                .Range("D" & CType((vhistory.Rows.Count + 11), String), Type.Missing).Value = Math.Round((vhistory(0).MiddleExchangeRate * sumNetAmount), 2, MidpointRounding.AwayFromZero)
                                ' The money format is applied only to the four MYR amounts in
                                ' column D, rows Count+8 to Count+11.
                                .Range("D" & CType((vhistory.Rows.Count + 8), String) & ":D" & CType((vhistory.Rows.Count + 11), String), Type.Missing).NumberFormat = ModClientUtility.GetFormatString("MONEY", 2)
                                .Range("C" & CType((vhistory.Rows.Count + 14), String), Type.Missing).Value = "Check"
                                ' The check is Treasury amount − FX share − Client amount, each
                                ' rounded to 2 places. Algebraically this is zero: with net 1000,
                                ' Treasury 4.30 and Middle 4.20, it gives 4300 − 100 − 4200 = 0.
                                ' Any non-zero result comes only from rounding. The treasury term
                                ' here uses default rounding, unlike the away-from-zero rounding
                                ' in its own row.
                                .Range("D" & CType((vhistory.Rows.Count + 14), String), Type.Missing).Value = (Math.Round(vhistory(0).ExchgRateToMYR * sumNetAmount, 2) - Math.Round((vhistory(0).ExchgRateToMYR - vhistory(0).MiddleExchangeRate) * sumNetAmount, 2) - Math.Round((vhistory(0).MiddleExchangeRate * sumNetAmount), 2, MidpointRounding.AwayFromZero))
                                .Range("D" & CType((vhistory.Rows.Count + 14), String), Type.Missing).NumberFormat = ModClientUtility.GetFormatString("RATE", 2)
                                ' Only the data rows of TreasuryRate and CounterRate, columns T
                                ' and U, get the rate format. The totals row is left unformatted.
                                .Range("T5:U" & CType((vhistory.Rows.Count + 4), String), Type.Missing).NumberFormat = ModClientUtility.GetFormatString("RATE", 2)
                            End With

                            ' f is set whenever the dialog returns OK, so this mainly guards
                            ' against a blank name.
                            If Not f Is Nothing AndAlso f.Trim <> "" Then
                                ' Alerts are turned off so SaveAs overwrites an existing file
                                ' without Excel asking the user.
                                xlWorkBook.Application.DisplayAlerts = False
                                ' xlWorkbookNormal is the classic binary workbook format, which
                                ' matches the .xls filter offered in the dialog. Exclusive access
                                ' mode is requested for the save.
                                xlWorkBook.SaveAs(f, Excel.XlFileFormat.xlWorkbookNormal, myMissing, myMissing, myMissing, myMissing, Excel.XlSaveAsAccessMode.xlExclusive, myMissing, myMissing, myMissing, myMissing, myMissing)
                            End If
                            ' The workbook is closed and Excel quit right after saving, so the
                            ' window shown earlier disappears once the file is written.
                            xlWorkBook.Close(True, myMissing, myMissing)
                            xlApp.Quit()
                            ' The COM references are passed to releaseObject after Quit, so the
                            ' Excel process is not kept alive by this method's references.
                            releaseObject(xlWorkBook)
                            releaseObject(xlApp)

                            ' The success message includes the chosen path. It is only reached
                            ' when no step above has thrown.
                            System.Windows.Forms.MessageBox.Show("Report is successfully saved in " & f, MainMdl.MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End Using

                Catch ex As Exception
                    ' Any error from the service, the data copy or Excel ends up here. The message
                    ' is shown before Excel is closed.
                    MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Nothing)

                    ' xlApp is still Nothing if the failure came before Excel was created. Alerts
                    ' are turned off so Quit does not stop to ask about saving the unsaved
                    ' workbook.
                    If xlApp IsNot Nothing Then
                        xlApp.DisplayAlerts = False
                        xlApp.Quit()
                    End If
                    releaseObject(xlApp)
                End Try
            Else
                ' This is reached when the batch query returns no rows for status T.
                MessageBox.Show("No related batch data.", MainMdl.MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            ' Shown when no batch has been chosen. No service call is made in this case.
            MessageBox.Show("Please select Batch ID before print report.", "Stop", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

End Class
