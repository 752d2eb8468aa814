' Fills the withdrawal grid for the current batch. It pulls withdrawal rows from the capital
' service, copies them into the form's dtCapital table and, outside mode 4, recomputes their
' amounts. The recomputation spreads the USD and MYR bank charges across the rows and rebuilds
' each FULL withdrawal's gross from the fund's account-movement end balances. It then applies the
' counter and bank exchange rates to set an FX gain figure, a client rate and per-row MYR handling
' charges, SST and net amounts. The three loops must run in order: charges and amounts first, then
' the rate work, which needs the total of all amounts.
Imports FendarenServiceRef.RS_CapitalService
Imports FendarenServiceRef
Imports DevExpress.XtraEditors
Imports FendarenServiceRef.RS_CapitalService.DsCapitalGen
Imports FendarenCommonLib
Imports CrystalDecisions.CrystalReports.Engine
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Gesture
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports CrystalDecisions.ReportSource
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Drawing.Imaging
Imports System.Web.UI
Imports DevExpress.XtraPdfViewer
Imports System.Drawing.Printing
Imports System.Windows.Forms.DataVisualization.Charting
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObreRo.TargetPortfolioParam
Imports FendarenServiceRef.RS_RadarPortFolio
Imports DevExpress.XtraCharts.Native
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGauges.Core.Drawing.Printing
Imports Newtonsoft.Json
Imports bll = FendarenServiceRef

Partial Public Class FormCYDATRAWithdrawalProcess
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' v_sMode selects both the service query and the processing. Mode 3 asks for status "A"
    ''' filtered by currencies, mode 2 for status "F" and mode 1 for status "S". Any other value, 4
    ''' included, asks for every status. Mode 4 also keeps the stored cheque details and skips the
    ''' recalculation.
    ''' </summary>
    Sub LoadGrid(ByVal v_sMode As Integer)
        With Me

            Try

                ShowWaitForm(True)

                ' Clearing the binding first means the grid stays empty when the query returns no
                ' rows, because it is only rebound inside the row-count check.
                Me.gcCapital.DataSource = Nothing

                Dim v_sBatchNum As String = GlobalBatchNum
                ' "ALL" is passed on as "%%", the same value used below for a blank currency box.
                If GlobalBatchNum = "ALL" Then v_sBatchNum = "%%"

                Dim v_sPayCurr As String = ""
                ' A blank currency box sends "%%" rather than an empty string. Only the mode 3
                ' query receives these currency values.
                If CStr(Me.cmbPayCurr.Text) = "" Then
                    v_sPayCurr = "%%"
                Else
                    v_sPayCurr = CStr(Me.cmbPayCurr.Text)
                End If

                Dim v_sSettCurr As String = ""
                If CStr(Me.cmbSettCurr.Text) = "" Then
                    v_sSettCurr = "%%"
                Else
                    v_sSettCurr = CStr(Me.cmbSettCurr.Text)
                End If

                Dim v_sTrnByBatchID As FendarenServiceRef.RS_CapitalService.DsProCshFo.TmpCYDATRAWithdrawalProcessDataTable
                If v_sMode = 3 Then
                    v_sTrnByBatchID = FendarenServiceRef.FendarenServices.CapitalService.GetCYDATRAWithdrawalByBatchIDStatusCurrency(v_sBatchNum, "A", v_sSettCurr, v_sPayCurr)
                ElseIf v_sMode = 2 Then
                    v_sTrnByBatchID = FendarenServiceRef.FendarenServices.CapitalService.GetCYDATRAWithdrawalByBatchIDNStatus(v_sBatchNum, "F")
                ElseIf v_sMode = 1 Then
                    v_sTrnByBatchID = FendarenServiceRef.FendarenServices.CapitalService.GetCYDATRAWithdrawalByBatchIDNStatus(v_sBatchNum, "S")
                Else
                    v_sTrnByBatchID = FendarenServiceRef.FendarenServices.CapitalService.GetCYDATRAWithdrawalByBatchID(v_sBatchNum)
                End If

                ' CreateTemporaryTable runs only when there is data. With zero rows, dtCapital is
                ' not rebuilt and the grid is not rebound.
                If v_sTrnByBatchID.Rows.Count > 0 Then
                    CreateTemporaryTable()

                    For I As Integer = 0 To v_sTrnByBatchID.Rows.Count - 1

                        Dim drCapital As DataRow

                        drCapital = dtCapital.NewRow
                        ' Each row starts unticked in the Select column.
                        drCapital.Item(dtCapital.Columns("Select")) = False
                        drCapital.Item(dtCapital.Columns("qFundCode")) = v_sTrnByBatchID.Item(I).qFundCode
                        drCapital.Item(dtCapital.Columns("Type")) = v_sTrnByBatchID.Item(I).Type
                        ' The fund name is fetched with one service lookup per row.
                        drCapital.Item(dtCapital.Columns("FundName")) = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("FundDesc", "aaAAAFundSdf", "qFundCode", v_sTrnByBatchID.Item(I).qFundCode, "")
                        drCapital.Item(dtCapital.Columns("NotificationDate")) = v_sTrnByBatchID.Item(I).NotificationDate
                        ' When GenFeeDate differs from the date 1-1-3000 it is shown as the
                        ' process date. Otherwise the row's ProcessDate is used.
                        If v_sTrnByBatchID.Item(I).GenFeeDate <> CDate("1-1-3000") Then
                            drCapital.Item(dtCapital.Columns("ProcessDate")) = v_sTrnByBatchID.Item(I).GenFeeDate
                        Else
                            drCapital.Item(dtCapital.Columns("ProcessDate")) = v_sTrnByBatchID.Item(I).ProcessDate
                        End If
                        drCapital.Item(dtCapital.Columns("qTempTrnID")) = v_sTrnByBatchID.Item(I).qTempTrnID
                        drCapital.Item(dtCapital.Columns("qBatchID")) = v_sTrnByBatchID.Item(I).qBatchID

                        ' PureGrossAmount keeps the raw gross proceeds. GrossAmount on the next
                        ' lines is that figure minus the ten fee and tax columns, the same set
                        ' that totalTaxAndFees sums later.
                        drCapital.Item(dtCapital.Columns("PureGrossAmount")) = v_sTrnByBatchID.Item(I).GrossProceed
                        drCapital.Item(dtCapital.Columns("ExpMngFee")) = v_sTrnByBatchID.Item(I).ExpMngFee
                        drCapital.Item(dtCapital.Columns("MngFeeTax")) = v_sTrnByBatchID.Item(I).MngFeeTax
                        drCapital.Item(dtCapital.Columns("ExpCustFee")) = v_sTrnByBatchID.Item(I).ExpCustFee
                        drCapital.Item(dtCapital.Columns("CustFeeTax")) = v_sTrnByBatchID.Item(I).CustFeeTax
                        drCapital.Item(dtCapital.Columns("ExpPerformanceFee")) = v_sTrnByBatchID.Item(I).ExpPerformanceFee
                        drCapital.Item(dtCapital.Columns("PerfFeeTax")) = v_sTrnByBatchID.Item(I).PerfFeeTax
                        drCapital.Item(dtCapital.Columns("GrossAmount")) = v_sTrnByBatchID.Item(I).GrossProceed - v_sTrnByBatchID.Item(I).ExpMngFee - v_sTrnByBatchID.Item(I).MngFeeTax - v_sTrnByBatchID.Item(I).ExpPerformanceFee - v_sTrnByBatchID.Item(I).PerfFeeTax - v_sTrnByBatchID.Item(I).ExpCustFee - v_sTrnByBatchID.Item(I).CustFeeTax - v_sTrnByBatchID.Item(I).ExpMaintenanceFee - v_sTrnByBatchID.Item(I).ExpWrapFee - v_sTrnByBatchID.Item(I).WrapFeeTax
                        drCapital.Item(dtCapital.Columns("ExpBankCharges")) = v_sTrnByBatchID.Item(I).ExpBankCharges
                        drCapital.Item(dtCapital.Columns("Amount")) = v_sTrnByBatchID.Item(I).NetProceed

                        drCapital.Item(dtCapital.Columns("NetAmountMYR")) = v_sTrnByBatchID.Item(I).NetAmountMYR

                        drCapital.Item(dtCapital.Columns("ExpBankChargesMYR")) = v_sTrnByBatchID.Item(I).ExpBankChargesMYR
                        drCapital.Item(dtCapital.Columns("HandlingChargesMYR")) = v_sTrnByBatchID.Item(I).HandlingChargesMYR
                        drCapital.Item(dtCapital.Columns("SSTAmountMYR")) = v_sTrnByBatchID.Item(I).SSTAmountMYR

                        drCapital.Item(dtCapital.Columns("PaymentMode")) = v_sTrnByBatchID.Item(I).PaymentMode
                        drCapital.Item(dtCapital.Columns("ChequeNo")) = ""
                        ' Outside mode 4 the cheque number starts blank and the cheque date
                        ' defaults to dtBoBizDateCycle2.
                        drCapital.Item(dtCapital.Columns("chequeDate")) = dtBoBizDateCycle2
                        drCapital.Item(dtCapital.Columns("Remark")) = v_sTrnByBatchID.Item(I).Remarks
                        drCapital.Item(dtCapital.Columns("ReportDateOne")) = v_sTrnByBatchID.Item(I).ReportDateOne
                        If v_sMode = 4 Then
                            drCapital.Item(dtCapital.Columns("ChequeNo")) = v_sTrnByBatchID.Item(I).ChequeNo
                            drCapital.Item(dtCapital.Columns("chequeDate")) = v_sTrnByBatchID.Item(I).ChequeDate
                        End If

                        drCapital.Item(dtCapital.Columns("ExpMaintenanceFee")) = v_sTrnByBatchID.Item(I).ExpMaintenanceFee
                        drCapital.Item(dtCapital.Columns("ExpWrapFee")) = v_sTrnByBatchID.Item(I).ExpWrapFee
                        drCapital.Item(dtCapital.Columns("WrapFeeTax")) = v_sTrnByBatchID.Item(I).WrapFeeTax
                        drCapital.Item(dtCapital.Columns("SettCurr")) = v_sTrnByBatchID.Item(I).SettCurr
                        drCapital.Item(dtCapital.Columns("PayCurr")) = v_sTrnByBatchID.Item(I).PayCurr
                        dtCapital.Rows.Add(drCapital)

                    Next

                    ' Mode 4 shows the service's stored figures unchanged. Every other mode
                    ' overwrites charges, gross, net and MYR columns below.
                    If v_sMode <> 4 Then

                        Dim vGrossAmount, vBaseGrossAmount, outStandingRCRed, vRoundExpBankCharges, vRoundExpBankChargesMYR As Double

                        vGrossAmount = 0.0#
                        vBaseGrossAmount = 0.0#
                        outStandingRCRed = 0.0#
                        vRoundExpBankCharges = 0.0#
                        vRoundExpBankChargesMYR = 0.0#

                        If dtCapital.Rows.Count > 0 Then
                            ' Each row's base share of the USD and MYR charges is rounded to
                            ' cents. outStandingRCRed and vRoundExpBankChargesMYR start as the
                            ' full totals, so the last row can absorb any rounding remainder.
                            vBaseGrossAmount = Math.Round(Me.ceUSDCharges.EditValue / dtCapital.Rows.Count, 2, MidpointRounding.AwayFromZero)
                            outStandingRCRed = Math.Round(Me.ceUSDCharges.EditValue, 2, MidpointRounding.AwayFromZero)
                            vRoundExpBankCharges = Math.Round(Me.ceMYRCharges.EditValue / dtCapital.Rows.Count, 2, MidpointRounding.AwayFromZero)
                            vRoundExpBankChargesMYR = Math.Round(Me.ceMYRCharges.EditValue, 2, MidpointRounding.AwayFromZero)
                        End If

                        For j As Integer = 0 To dtCapital.Rows.Count - 1

                            Dim amountRCRed As Double = 0.0#
                            ' Only FULL withdrawals rebuild their gross from the ledger.
                            ' amountRCRed stays 0 for every other type.
                            If dtCapital(j).Item("Type") = "FULL" Then

                                Dim dtCashBalanceSheet = New FendarenServiceRef.RS_RadarPortFolio.DsProGenBo.sp_AccountMovementDataTable
                                ' Account movements are read for this row's fund alone, with the
                                ' process date as both the start and end of the range.
                                dtCashBalanceSheet = FendarenServiceRef.FendarenServices.RadarPortFolioService.AccountMovement(CDate(dtCapital(j).Item("ProcessDate")), CDate(dtCapital(j).Item("ProcessDate")), dtCapital(j).Item("qFundCode"), dtCapital(j).Item("qFundCode"), g_CurrentCompanyID)

                                For Each dr As DataRow In dtCashBalanceSheet.Rows
                                    ' strCode keeps only the last six characters of GLCode. For
                                    ' example, "ABC-USD1-288100" gives "288100".
                                    Dim strCode As String = dr("GLCode").ToString().Remove(0, dr("GLCode").ToString().Length - 6)

                                    ' For company "IP", end balances of GL codes whose
                                    ' six-character tail starts with 2, 3 or 5 are summed,
                                    ' whatever their currency.
                                    If dtCompanyID = "IP" Then

                                        If (strCode.StartsWith("2") OrElse strCode.StartsWith("3") OrElse strCode.StartsWith("5")) Then
                                            amountRCRed += dr("EndBal")

                                        End If
                                    Else
                                        ' The UTFWithdrawalCreateJournal setting is read again for
                                        ' every movement row. Only the exact text "True" selects
                                        ' the 288100 rule.
                                        Dim IsZUnitized As String = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("S_Value", "_Setting", "S_Name", "UTFWithdrawalCreateJournal", "")
                                        If IsZUnitized = "True" Then

                                            ' The currency test takes the first three characters
                                            ' of the second dash-separated part of GLCode. For
                                            ' "ABC-USD1-288100" that is "USD", which must equal
                                            ' the row's SettCurr.
                                            If (strCode.StartsWith("288100")) AndAlso (dr("GLCode").ToString().Split("-")(1).Substring(0, 3) = dtCapital.Rows(j)("SettCurr")) Then
                                                amountRCRed += dr("EndBal")
                                            End If

                                        Else
                                            If (strCode.StartsWith("5")) AndAlso (dr("GLCode").ToString().Split("-")(1).Substring(0, 3) = dtCapital.Rows(j)("SettCurr")) Then
                                                amountRCRed += dr("EndBal")
                                            End If

                                            ' The 299000 match is made on the whole GLCode
                                            ' containing "000-299000", not on the six-character
                                            ' tail. Its end balance is added on top of any class-5
                                            ' balances.
                                            If (dr("GLCode").ToString().Contains("000-299000")) AndAlso (dr("GLCode").ToString().Split("-")(1).Substring(0, 3) = dtCapital.Rows(j)("SettCurr")) Then
                                                amountRCRed += dr("EndBal")
                                            End If
                                        End If

                                    End If

                                Next

                            End If

                            ' Worked split: with 10.00 in USD charges over 3 rows, the base share
                            ' is 3.33. Rows 0 and 1 take 3.33 each and the outstanding amount
                            ' falls from 10.00 to 6.67 to 3.34. The last row takes 3.34, so the
                            ' shares add back to exactly 10.00.
                            If j = dtCapital.Rows.Count - 1 Then
                                dtCapital(j).Item("ExpBankCharges") = outStandingRCRed
                                dtCapital(j).Item("ExpBankChargesMYR") = vRoundExpBankChargesMYR
                            Else
                                dtCapital(j).Item("ExpBankCharges") = vBaseGrossAmount
                                dtCapital(j).Item("ExpBankChargesMYR") = vRoundExpBankCharges
                                outStandingRCRed = Math.Round(outStandingRCRed - vBaseGrossAmount, 2, MidpointRounding.AwayFromZero)
                                vRoundExpBankChargesMYR = Math.Round(vRoundExpBankChargesMYR - vRoundExpBankCharges, 2, MidpointRounding.AwayFromZero)
                            End If

                            ' Bank charges are set before this point because every Amount formula
                            ' below subtracts the row's ExpBankCharges.
                            Dim totalTaxAndFees As Double = dtCapital(j).Item("ExpMngFee") + dtCapital(j).Item("MngFeeTax") + dtCapital(j).Item("ExpPerformanceFee") + dtCapital(j).Item("PerfFeeTax") + dtCapital(j).Item("ExpCustFee") + dtCapital(j).Item("CustFeeTax") + dtCapital(j).Item("ExpMaintenanceFee") + dtCapital(j).Item("ExpWrapFee") + dtCapital(j).Item("WrapFeeTax")

                            ' For "IP", a FULL row's ledger sum is treated as already net of fees.
                            ' Fees are added back to form PureGrossAmount, and GrossAmount is the
                            ' ledger sum itself.
                            If dtCompanyID = "IP" Then
                                If dtCapital(j).Item("Type") = "FULL" Then
                                    dtCapital(j).Item("PureGrossAmount") = Math.Round(amountRCRed + totalTaxAndFees, 2, MidpointRounding.AwayFromZero)
                                    dtCapital(j).Item("GrossAmount") = Math.Round(amountRCRed, 2, MidpointRounding.AwayFromZero)
                                    dtCapital(j).Item("Amount") = Math.Round(amountRCRed - dtCapital(j).Item("ExpBankCharges"), 2, MidpointRounding.AwayFromZero)
                                Else
                                    dtCapital(j).Item("GrossAmount") = Math.Round(dtCapital(j).Item("PureGrossAmount") - totalTaxAndFees, 2, MidpointRounding.AwayFromZero)
                                    dtCapital(j).Item("Amount") = Math.Round(dtCapital(j).Item("PureGrossAmount") - dtCapital(j).Item("ExpBankCharges") - totalTaxAndFees, 2, MidpointRounding.AwayFromZero)
                                End If
                            Else
                                ' For other companies, a FULL row's ledger sum is the pure gross.
                                ' Fees are subtracted to get GrossAmount, then bank charges to get
                                ' Amount. Non-FULL rows use the same formulas under both branches.
                                If dtCapital(j).Item("Type") = "FULL" Then
                                    dtCapital(j).Item("PureGrossAmount") = Math.Round(amountRCRed, 2, MidpointRounding.AwayFromZero)
                                    dtCapital(j).Item("GrossAmount") = Math.Round(amountRCRed - totalTaxAndFees, 2, MidpointRounding.AwayFromZero)
                                    dtCapital(j).Item("Amount") = Math.Round(dtCapital(j).Item("GrossAmount") - dtCapital(j).Item("ExpBankCharges"), 2, MidpointRounding.AwayFromZero)
                                Else
                                    dtCapital(j).Item("GrossAmount") = Math.Round(dtCapital(j).Item("PureGrossAmount") - totalTaxAndFees, 2, MidpointRounding.AwayFromZero)
                                    dtCapital(j).Item("Amount") = Math.Round(dtCapital(j).Item("PureGrossAmount") - dtCapital(j).Item("ExpBankCharges") - totalTaxAndFees, 2, MidpointRounding.AwayFromZero)
                                End If
                            End If
                            ' vGrossAmount accumulates the rounded net Amount of every row. It is
                            ' the base for the batch-level rate figures that follow.
                            vGrossAmount = Math.Round(vGrossAmount + dtCapital(j).Item("Amount"), 2, MidpointRounding.AwayFromZero)

                        Next
                        ' Worked example: with a total of 1000, a counter rate of 4.50 and a bank
                        ' rate of 4.40, the two values are 4500.00 and 4400.00. The FX gain is
                        ' half the absolute gap, 50.00.
                        Dim RoundedOff As Double = Math.Round(Me.ceCounterRate.EditValue * vGrossAmount, 2, MidpointRounding.AwayFromZero)
                        Dim myrGross As Double = Math.Round(Me.ceBankRate.EditValue * vGrossAmount, 2, MidpointRounding.AwayFromZero)
                        Dim myrFrxGainLoss As Double = Math.Round(Math.Abs(RoundedOff - myrGross) / 2, 2, MidpointRounding.AwayFromZero)

                        Me.teFRXGain.Text = Math.Round(myrFrxGainLoss, 2, MidpointRounding.AwayFromZero)

                        ' Continuing the example: 4400.00 minus 50.00 gives 4350.00. Dividing by
                        ' 1000 shows a client rate of 4.35000, rounded to five places with default
                        ' rounding, unlike the away-from-zero rounding used elsewhere.
                        Dim ClientRate As Double = Math.Round(myrGross - myrFrxGainLoss, 2, MidpointRounding.AwayFromZero)
                        Me.ceClientRate.EditValue = Math.Round(ClientRate / vGrossAmount, 5)

                        For k As Integer = 0 To dtCapital.Rows.Count - 1
                            Dim myrGrossVal As Double = Math.Round(dtCapital(k).Item("Amount") * Me.ceBankRate.EditValue, 2, MidpointRounding.AwayFromZero)
                            Dim myrGrosssVal As Double = Math.Round(dtCapital(k).Item("Amount") * Me.ceCounterRate.EditValue, 2, MidpointRounding.AwayFromZero)
                            Dim myrFrxGainLosss As Double = Math.Round(Math.Round(myrGrossVal - myrGrosssVal, 2, MidpointRounding.AwayFromZero) / 2, 2, MidpointRounding.AwayFromZero)
                            Dim ClientRates As Double = Math.Round(myrGrossVal - myrFrxGainLosss, 2, MidpointRounding.AwayFromZero)

                            ' Per-row handling charge is half the absolute gap between the row's
                            ' Amount converted at the counter rate and at the bank rate. For
                            ' Amount 100 at the rates above, that is |450.00 − 440.00| / 2 = 5.00.
                            Dim HandlingChargesMYR As Double = Math.Round(Math.Abs(Math.Round(dtCapital(k).Item("Amount") * Me.ceCounterRate.EditValue, 2, MidpointRounding.AwayFromZero) - Math.Round(dtCapital(k).Item("Amount") * Me.ceBankRate.EditValue, 2, MidpointRounding.AwayFromZero)) / 2, 2, MidpointRounding.AwayFromZero)

                            Dim HandlingChargesTax As Double = 0.0#
                            Dim sCurrentDate As DateTime
                            ' The HANDLECHARSST rate applies only if its effective date parses and
                            ' is on or before dtBoBizDateCycle1. Otherwise the tax stays 0. The
                            ' lookup is repeated for every row.
                            If DateTime.TryParse(FendarenServiceRef.FendarenServices.UtilityService.GetDesc("EffectiveDate", "aaAAATaxRateSdf", "qTaxCode", "HANDLECHARSST", ""), sCurrentDate) Then
                                If sCurrentDate <= dtBoBizDateCycle1 Then
                                    HandlingChargesTax = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("Rate", "aaAAATaxRateSdf", "qTaxCode", "HANDLECHARSST", "")
                                End If
                            End If

                            ' If the rate read were 0.08, a 5.00 handling charge would carry 0.40
                            ' SST.
                            Dim SSTAmountMYR As Double = Math.Round(HandlingChargesMYR * HandlingChargesTax, 2, MidpointRounding.AwayFromZero)

                            dtCapital(k).Item("HandlingChargesMYR") = Math.Round(HandlingChargesMYR, 2, MidpointRounding.AwayFromZero)
                            dtCapital(k).Item("SSTAmountMYR") = Math.Round(SSTAmountMYR, 2, MidpointRounding.AwayFromZero)
                            ' Net MYR starts from the Amount at the bank rate and subtracts this
                            ' row's MYR bank charge share, handling charge and SST. For example,
                            ' 440.00 − 2.00 − 5.00 − 0.40 = 432.60.
                            dtCapital(k).Item("NetAmountMYR") = Math.Round(myrGrossVal - dtCapital(k).Item("ExpBankChargesMYR") - dtCapital(k).Item("HandlingChargesMYR") - dtCapital(k).Item("SSTAmountMYR"), 2, MidpointRounding.AwayFromZero)
                        Next

                    End If

                    ' The grid binds to the rebuilt table only after all recalculation, so it
                    ' never shows partly computed rows.
                    Me.gcCapital.DataSource = dtCapital
                    Me.gvCapital.BestFitColumns()

                    gridviewMode(v_sMode)

                End If
                ' The wait form is closed on both the normal and the exception path.
                ShowWaitForm(False)

            Catch ex As Exception
                ShowWaitForm(False)
                ' Any error is handed to the "PresentationPolicy" exception handler, and rethrown
                ' only when that handler returns True.
                If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
            End Try
        End With
    End Sub

End Class
