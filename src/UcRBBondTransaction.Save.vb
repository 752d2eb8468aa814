' Handles the bond Save button by checking the form and then saving the bond trade rows through
' the bond and processing services. Rows are taken from the grid by transaction mode, and the veto
' and limit data are prepared on the service side. A chain of checks follows: price limit, per-row
' veto and limit, the Sophisticated Investor global limit, veto, allocated units, then limit
' breach. The shared flags bVeto and bLimitCheck carry results from VetoandLimitChecking to the
' later gates. Only after every gate passes is the trade added (back-dated or current) or updated,
' after which the form is reset.
Option Explicit On

Imports FendarenControls
Imports FendarenServiceRef
Imports DevExpress.XtraEditors
Imports FendarenCommonLib
Imports System.Transactions
Imports Newtonsoft.Json
Imports System.ServiceModel
Imports Newtonsoft.Json.Linq

Partial Public Class UcRBBondTransaction
    Inherits XtraUserControl

    ''' <summary>
    ''' Each gate shows a message and leaves with Exit Sub, so no service write happens until every
    ''' check has passed; any exception is handed to the exception policy at the end.
    ''' </summary>
    Private Sub btnBondSave_Click(sender As System.Object, e As System.EventArgs) Handles btnBondSave.Click
        Dim dtBuySell As DataTable = New DataTable
        Dim dtBuy As DataTable = New DataTable
        Dim sTrade As String
        Dim sErrMsg As String = ""
        Dim sFundStaffID As String = ""
        Dim iDateDiff As Integer
        Try
            ' sErrMsg is passed to the validator and then shown as the message text, so the
            ' validator supplies the wording of the missing-field list.
            If Not ValidateMandatoryField(sErrMsg) Then
                MessageBox.Show(sErrMsg, MYLanguage.Str_MandotoryRequire, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' The first trade-code letter comes from the long-term combo: index 0 gives "T" and
            ' any other index gives "B". A mode suffix is appended below, so index 0 in Sell mode
            ' yields "TS".
            If Me.cmbLongTerm.SelectedIndex = 0 Then
                sTrade = "T"
            Else
                sTrade = "B"
            End If

            ' Indexes 0, 2 and 3 share one branch, which splits on the mode text being "EDIT"
            ' (compared in upper case). Index 1 keeps only rows with a positive AllocateUnit and
            ' appends "S".
            Select Case CmbBndTranMode.SelectedIndex
                Case 0, 2, 3
                    If CmbBndTranMode.Text.ToUpper <> "EDIT" Then
                        ' The filter drops grid rows with an empty fund code, and ToTable copies
                        ' the surviving rows into a new table. The filter remains set on DTgrid's
                        ' default view afterwards.
                        DTgrid.DefaultView.RowFilter = "qFundCode <> ''"
                        dtBuySell = DTgrid.DefaultView.ToTable
                        sTrade = sTrade & "P"
                    Else
                        DTgrid.DefaultView.RowFilter = "qFundCode <> ''"
                        dtBuySell = DTgrid.DefaultView.ToTable
                        ' In edit mode the trade code is read from the first remaining row,
                        ' replacing the long-term prefix chosen above.
                        sTrade = dtBuySell(0)("qTrnCode")
                        '' Para agar nga b vetoandlimitcheck
                        For Each row As DataRow In dtBuySell.Rows
                            ' Only the copied table is changed. M, M1, C1, C2 and D become PA, RN
                            ' becomes RM, RA becomes RB, and any other flag is left as it is.
                            If row("OmgeoFlag").Equals("M") OrElse row("OmgeoFlag").Equals("M1") OrElse row("OmgeoFlag").Equals("C1") OrElse row("OmgeoFlag").Equals("C2") OrElse row("OmgeoFlag").Equals("D") Then
                                row("OmgeoFlag") = "PA"
                            ElseIf row("OmgeoFlag").Equals("RN") Then
                                row("OmgeoFlag") = "RM"
                            ElseIf row("OmgeoFlag").Equals("RA") Then
                                row("OmgeoFlag") = "RB"
                            End If
                        Next
                    End If
                Case 1
                    DTgrid.DefaultView.RowFilter = "AllocateUnit > 0 "
                    dtBuySell = DTgrid.DefaultView.ToTable
                    sTrade = sTrade & "S"
            End Select

            ' check the pdate
            Call GetDateDiff(iDateDiff)

            ' Runs before any checks so that the veto and limit figures belong to exactly the rows
            ' being saved. It receives the stock, mode, date gap from GetDateDiff, accounting date
            ' and cross-trade choice.
            Call FendarenServices.RadarBondService.AssignVetoandLimitTable(dtBuySell, cmbBndStock.Text, sTrnMode, iDateDiff, dtpAccDate.DateTime, "A", chkCrossTrade.Checked, False)

            RefreshGridLimit()

            ' A price outside the allowed limit stops the save before any veto or limit
            ' evaluation.
            If Not PriceLimitCheck() Then
                MsgBox(MYLanguage.Str_PriceLimitBreach, MsgBoxStyle.Critical, MYLanguage.Str_PriceError)
                Exit Sub
            End If

            ' Veto and limit checks run only when the accounting date is today or later.
            ' Back-dated entries skip them, with bLimitCheck forced to True.
            If dtpAccDate.DateTime >= dtSysDate.DateTime Then
                bLimitCheck = True
                ' Rows with zero allocation are skipped. bVeto and bLimitCheck are read after each
                ' VetoandLimitChecking call, and the loop stops at the first row where either is
                ' False.
                For nIdx As Integer = 0 To dtBuySell.Rows.Count - 1
                    If dtBuySell(nIdx)("AllocateUnit") > 0 Then

                        Dim maxLimitAdjusted As Double = dtBuySell(nIdx)("MaxLimitAdj")

                        ' For edits, the row's own Proceed is added back to the limit room. For
                        ' example, MaxLimitAdj 100 000 with Proceed 30 000 is checked against 130
                        ' 000.
                        If CmbBndTranMode.Text.StartsWith("E") Then
                            maxLimitAdjusted = dtBuySell(nIdx)("MaxLimitAdj") + dtBuySell(nIdx)("Proceed")
                        End If

                        VetoandLimitChecking(dtBuySell(nIdx)("Veto"), dtBuySell(nIdx)("Proceed"), maxLimitAdjusted, dtBuySell(nIdx)("Threshold"))


                        ' The empty branch means continue; any failure ends the loop with the
                        ' flags left as set.
                        If bVeto = True AndAlso bLimitCheck = True Then
                            'nothin happen
                        Else
                            Exit For
                        End If
                    End If
                Next

            Else
                bLimitCheck = True
            End If

            '-----------------------------------------------------------------------------------------------------------
            '20141124 -  Global Limit Check Validation for SI buy transaction  --------------------
            '-----------------------------------------------------------------------------------------------------------
            If m_bFlag = True AndAlso sGlobalLimit <> 0 And Not sGlobalLimitFlag = "False" Then

                ' Buy mode checks every row, while Edit mode below checks only rows whose qTrnCode
                ' ends in "P".
                If CmbBndTranMode.Text = "Buy" Then
                    For nIdx As Integer = 0 To dtBuySell.Rows.Count - 1


                        'check the principal:
                        DTSIFlag = New RS_RadarPortFolio.DsProGenFo.SELDALIX_MstClient_GetSIDataTable
                        ' The returned SI rows are matched to the fund by comparing the first six
                        ' characters of Principal with the first six of qFundCode. Both values
                        ' need at least six characters or Substring throws.
                        DTSIFlag = FendarenServices.RadarPortFolioService.GetUOBKHSIFlag(dtBuySell(nIdx)("qFundCode"))

                        Dim stockcode As String = dtBuySell(nIdx)("qFundCode").ToString.Substring(0, 6)

                        'DTSIFlag
                        Dim SICheck As Integer = -1

                        ' SICheck stays -1 when no row matches, so only an explicit SIFlag of 0
                        ' leads into the global limit test.
                        For Each dr As DataRow In DTSIFlag.Rows
                            If dr("Principal").ToString.Substring(0, 6) = stockcode Then
                                SICheck = Convert.ToInt32(dr("SIFlag"))
                                Exit For
                            End If
                        Next

                        If SICheck = 0 Then


                            Dim sCurr As String = FendarenServices.UtilityService.GetFundCurrency(dtBuySell(nIdx)("qFundCode"))  'fund currency
                            Dim dExchangeRate As Decimal

                            Dim iFXSource As Integer = 0
                            Dim dcumvalue As Decimal = 0

                            ' The FX source is looked up from the fund table by qFundCode and
                            ' passed to every exchange-rate lookup for this row.
                            iFXSource = FendarenServices.UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", dtBuySell(nIdx)("qFundCode"), "")

                            ' MYR funds use the row's own ExchangeRate. Other funds fetch a MYR to
                            ' settlement-currency rate for the accounting date.
                            If sCurr = "MYR" Then
                                dExchangeRate = dtBuySell(nIdx)("ExchangeRate")
                            Else
                                dExchangeRate = FendarenServices.UtilityService.GetExchangeRate(CDate(dtpAccDate.DateTime), "MYR", txtSettCurr.Text, 1, "T", 2, "", "", iFXSource)
                            End If

                            ' Converts the row's Proceed by the chosen rate. Proceed 500 000 at
                            ' rate 1 gives 500 000, and only an amount at or under sGlobalLimit
                            ' goes on to the holdings test; a larger new investment passes
                            ' outright.
                            Dim dNumberofUnits As Double = CDec(dtBuySell(nIdx)("Proceed")) / CDec(dExchangeRate)

                            If dNumberofUnits <= sGlobalLimit Then

                                DTHolding = New RS_RadarPortFolio.DsProGenBo.BoAAAPositionMstHstDataTable

                                ' When the accounting date equals the system date, the holding
                                ' lookup uses a fixed date constant instead of the accounting
                                ' date; otherwise the accounting date is used.
                                If dtpAccDate.DateTime = dtSysDate.DateTime Then
                                    DTHolding = FendarenServices.RadarPortFolioService.GetMultiPurposeHolding(CDate("1-jan-3000"), dtBuySell(nIdx)("qFundCode").ToString, cmbBndStock.Text)


                                    Dim dExcRate As Decimal = FendarenServices.UtilityService.GetExchangeRate(CDate(dtpAccDate.DateTime), "MYR", txtSettCurr.Text, 1, "T", 2, "", "", iFXSource)
                                    Dim j As Integer
                                    For j = 0 To DTHolding.Rows.Count - 1

                                        ' Existing holdings are summed as MarketValueSC divided by
                                        ' the settlement rate fetched just above.
                                        dcumvalue = dcumvalue + ((DTHolding(j).MarketValueSC) / dExcRate)


                                    Next
                                Else
                                    DTHolding = FendarenServices.RadarPortFolioService.GetMultiPurposeHolding(dtpAccDate.DateTime, dtBuySell(nIdx)("qFundCode").ToString, cmbBndStock.Text)

                                    Dim dExcRate As Decimal = FendarenServices.UtilityService.GetExchangeRate(CDate(dtpAccDate.DateTime), "MYR", txtSettCurr.Text, 1, "T", 2, "", "", iFXSource)

                                    Dim j As Integer

                                    For j = 0 To DTHolding.Rows.Count - 1

                                        dcumvalue = dcumvalue + ((DTHolding(j).MarketValueSC) / dExcRate)

                                    Next
                                End If

                                ' The save is refused when the existing holdings alone are also at
                                ' or under the limit. With a limit of 1 000 000, a 300 000
                                ' purchase and holdings of 400 000 fail, while holdings of 1 200
                                ' 000 pass.
                                If dcumvalue <= sGlobalLimit Then
                                    MsgBox("The client does not fall under the Sophisticated Investor category; therefore, the bond purchase will need to meet the minimum requirement of " & Format(sGlobalLimit, "#,##0") & " MYR (existing holdings or new investment).", MsgBoxStyle.Critical, "Sophiscated Investor (SI) Global Limit Check Failed")
                                    Exit Sub
                                End If
                            End If
                        End If
                    Next


                ElseIf CmbBndTranMode.Text = "Edit" Then
                    ' This branch repeats the Buy calculation for edited rows that are purchases,
                    ' identified by a "P" at the end of qTrnCode.
                    For nIdx As Integer = 0 To dtBuySell.Rows.Count - 1
                        If Strings.Right(dtBuySell(nIdx)("qTrnCode"), 1) = "P" Then
                            'check the principal:
                            DTSIFlag = New RS_RadarPortFolio.DsProGenFo.SELDALIX_MstClient_GetSIDataTable
                            DTSIFlag = FendarenServices.RadarPortFolioService.GetUOBKHSIFlag(dtBuySell(nIdx)("qFundCode"))

                            Dim stockcode As String = dtBuySell(nIdx)("qFundCode").ToString.Substring(0, 6)

                            'DTSIFlag
                            Dim SICheck As Integer = -1

                            For Each dr As DataRow In DTSIFlag.Rows
                                If dr("Principal").ToString.Substring(0, 6) = stockcode Then
                                    SICheck = Convert.ToInt32(dr("SIFlag"))
                                    Exit For
                                End If
                            Next

                            ' Only an explicit SIFlag of 0 is tested, exactly as in the Buy
                            ' branch; the conversion and holdings sums follow the same steps.
                            If SICheck = 0 Then
                                Dim sCurr As String = FendarenServices.UtilityService.GetFundCurrency(dtBuySell(nIdx)("qFundCode"))  'fund currency
                                Dim dExchangeRate As Decimal

                                Dim iFXSource As Integer = 0
                                Dim dcumvalue As Decimal = 0

                                iFXSource = FendarenServices.UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", dtBuySell(nIdx)("qFundCode"), "")

                                If sCurr = "MYR" Then
                                    dExchangeRate = dtBuySell(nIdx)("ExchangeRate")
                                Else
                                    dExchangeRate = FendarenServices.UtilityService.GetExchangeRate(CDate(dtpAccDate.DateTime), "MYR", txtSettCurr.Text, 1, "T", 2, "", "", iFXSource)
                                End If

                                Dim dNumberofUnits As Double = CDec(dtBuySell(nIdx)("Proceed")) / CDec(dExchangeRate)

                                If dNumberofUnits <= sGlobalLimit Then

                                    DTHolding = New RS_RadarPortFolio.DsProGenBo.BoAAAPositionMstHstDataTable

                                    If dtpAccDate.DateTime = dtSysDate.DateTime Then
                                        DTHolding = FendarenServices.RadarPortFolioService.GetMultiPurposeHolding(CDate("1-jan-3000"), dtBuySell(nIdx)("qFundCode").ToString, cmbBndStock.Text)


                                        Dim dExcRate As Decimal = FendarenServices.UtilityService.GetExchangeRate(CDate(dtpAccDate.DateTime), "MYR", txtSettCurr.Text, 1, "T", 2, "", "", iFXSource)
                                        Dim j As Integer
                                        For j = 0 To DTHolding.Rows.Count - 1

                                            dcumvalue = dcumvalue + ((DTHolding(j).MarketValueSC) / dExcRate)


                                        Next
                                    Else
                                        DTHolding = FendarenServices.RadarPortFolioService.GetMultiPurposeHolding(dtpAccDate.DateTime, dtBuySell(nIdx)("qFundCode").ToString, cmbBndStock.Text)

                                        Dim dExcRate As Decimal = FendarenServices.UtilityService.GetExchangeRate(CDate(dtpAccDate.DateTime), "MYR", txtSettCurr.Text, 1, "T", 2, "", "", iFXSource)

                                        Dim j As Integer

                                        For j = 0 To DTHolding.Rows.Count - 1

                                            dcumvalue = dcumvalue + ((DTHolding(j).MarketValueSC) / dExcRate)

                                        Next
                                    End If

                                    ' As in Buy mode, the first failing row refuses the whole
                                    ' save, including any rows already checked.
                                    If dcumvalue <= sGlobalLimit Then
                                        MsgBox("The client does not fall under the Sophisticated Investor category; therefore, the bond purchase will need to meet the minimum requirement of " & Format(sGlobalLimit, "#,##0") & " MYR (existing holdings or new investment).", MsgBoxStyle.Critical, "Sophiscated Investor (SI) Global Limit Check Failed")
                                        Exit Sub
                                    End If
                                End If
                            End If
                        End If
                    Next
                End If
            End If
            '-----------------------------------------------------------------

            If Not bVeto Then
                ' A veto failure blocks the save in every mode and for back-dated dates too.
                MsgBox(MYLanguage.Str_VetoFailedContent, MsgBoxStyle.Critical, MYLanguage.Str_VetoFailed)
                Exit Sub

            End If

            ' The same sErrMsg variable is reused; its contents come from AllocateUnitValidation
            ' when this check fails.
            If Not AllocateUnitValidation(sErrMsg) Then

                MsgBox(sErrMsg, MsgBoxStyle.Critical, MYLanguage.Str_Error)
                Exit Sub

            End If

            ' A limit breach can be accepted with OK for new entries, while edits (mode text
            ' starting with "E") are refused outright.
            If Not bLimitCheck Then
                If Not CmbBndTranMode.Text.StartsWith("E") Then

                    If MsgBox(MYLanguage.Str_TrnBreachContinue, MsgBoxStyle.OkCancel, MYLanguage.Str_BreachDetected) = MsgBoxResult.Cancel Then
                        Exit Sub

                    End If
                Else
                    MsgBox(MYLanguage.Str_AmendmentDisallowedContent, MsgBoxStyle.Critical, MYLanguage.Str_AmendmentDisallowed)
                    Exit Sub

                End If
            End If

            ' The button caption decides add versus update: "&Save" adds, and any other caption
            ' updates the existing rows.
            If btnBondSave.Text = "&Save" Then
                'add
                If dtpAccDate.DateTime < dtSysDate.DateTime Then
                    ' A blank remark is replaced by the mode text plus " Back Dated Transaction".
                    ' The message that follows asks for valuation to be rolled from the accounting
                    ' date.
                    FendarenServices.ProcessingService.BndSaveBackDatedTransactions(dtBuySell.DefaultView.ToTable, cmbBndStock.Text, sTrade, dtpDealDate.DateTime, dtpValueDate.DateTime, dtpAccDate.DateTime, CalcBuyYield.Value, cmbCounterParty.Text, CalcPrice.Value, CInt(IIf(chkCrossTrade.Checked, 1, 0)), txtTranMethod.Text, IIf(MmEditRemark.Text = "", CmbBndTranMode.Text.ToString & " Back Dated Transaction", MmEditRemark.Text), dtpLCD.DateTime, dtpNCD.DateTime, CalcPrice.Value, CalcBuyYield.Value, sInsID, dtpMaturityDt.DateTime)
                    XtraMessageBox.Show("Back Dated Bond Transaction Saved. Please roll Bond Valuation from " & dtpAccDate.DateTime.ToString("dd-MMM-yyyy") & "!", MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else

                    Dim dtResult As RS_RadarBond.dsProBndFo.FoBndPositionTrnDataTable
                    dtResult = New RS_RadarBond.dsProBndFo.FoBndPositionTrnDataTable
                    ' The service returns the stored rows with an Uploaded status, which the loops
                    ' below read to decide notifications and follow-up processing.
                    dtResult = FendarenServices.RadarBondService.AddFoBndTransaction(dtBuySell.DefaultView.ToTable, cmbBndStock.Text, txtTranMethod.Text, sTrade, txtFrequency.Text, _
                                                                                    dtpDealDate.DateTime, dtpValueDate.DateTime, txtSettCurr.Text, CalcCoupon.Value, CalcBuyYield.Value, cmbCounterParty.Text, CalcPrice.Value, dPriceMax, _
                                                                              dtpLCD.DateTime, dtpNCD.DateTime, bFrontBack, dtpMaturityDt.DateTime, "", "", dtpAccDate.DateTime, CalcPrice.Value, CInt(IIf(chkCrossTrade.Checked, 1, 0)), sPriceType, MmEditRemark.Text, TxtDealerName.Text, False, "")

                    For k As Integer = 0 To dtResult.Rows.Count - 1
                        ' Rows marked AB or BB trigger a breach request notification carrying
                        ' their breach ID, fund and stock.
                        If dtResult(k).Uploaded = "AB" Or dtResult(k).Uploaded = "BB" Then
                            Call SendBreachRequestNotification(dtResult(k).qOrderBreachID, "BND", dtResult(k).qFundCode, dtResult(k).qStockCode)
                        End If
                    Next

                    ' When bFrontBack is False, rows returned with Uploaded "F" are passed one by
                    ' one to the back-dated update. Each call uses the row's stored values plus
                    ' the form's accounting date and remark.
                    If bFrontBack = False Then
                        Dim dv As DataTable = New DataTable

                        dtResult.DefaultView.RowFilter = String.Format("Uploaded ='{0}'", "F")
                        dv = dtResult.DefaultView.ToTable

                        For i As Integer = 0 To dv.Rows.Count - 1
                            FendarenServices.ProcessingService.BndBackDatedTranwithUpdateStatus(dv(i).Item("qFundCode"), dv(i).Item("qStockCode"), _
                                                                                             dv(i).Item("BndBuyTrnID"), dv(i).Item("Cost"), dv(i).Item("Proceed"), dv(i).Item("FaceValue"), _
                                                                                             dv(i).Item("AccInt"), dv(i).Item("qTrnCode"), dv(i).Item("TradeDate"), dv(i).Item("ValueDate"), dtpAccDate.DateTime, dv(i).Item("Yield"), _
                                                                                            dv(i).Item("qCPCode"), dv(i).Item("Price"), dv(i).Item("CrossTrade"), _
                                                                                          dv(i).Item("qTranMethod"), MmEditRemark.Text, dv(i).Item("LCD"), dv(i).Item("NCD"), dv(i).Item("ExchgRateSF"), dv(i).Item("ParID"), _
                                                                                          dv(i).Item("WSPrice"), dv(i).Item("WSYield"), dv(i).Item("WSProfit"), dv(i).Item("WSSettledValue"), dv(i).Item("OtherFees"), dv(i).Item("qInstructionID"), dv(i).Item("MaturityDate"), dv(i).Item("qInvType"), dv(i).Item("qBndTrnID"), True, dv(i).Item("AutoIncomeWithdrawal"))

                        Next
                    End If

                    ' The count shown is the number of rows sent, taken from dtBuySell, not the
                    ' number returned in dtResult.
                    MsgBox(dtBuySell.DefaultView.ToTable.Rows.Count & " record(s) uploaded.")
                End If

            Else
                'update

                FendarenServices.RadarBondService.UpdateFoBndTrnbyDT(dtBuySell, cmbBndStock.Text.ToString, txtSettCurr.Text, txtFrequency.Text, dtpDealDate.DateTime, dtpValueDate.DateTime, cmbCounterParty.Text, CalcBuyYield.Value, CalcPrice.Value, dPriceMax, dtpLCD.DateTime, dtpNCD.DateTime, txtTranMethod.Text, CalcPrice.Value, CInt(IIf(chkCrossTrade.Checked, 1, 0)), MmEditRemark.Text, TxtDealerName.Text, sFundStaffID)

                ' The update sends the whole dtBuySell, including edit-mode flags remapped above,
                ' and sFundStaffID is still the empty string.
                MsgBox("Updated Done")

            End If
            ' After a successful save the working table is cleared and the form reinitialised, and
            ' Buy mode gets a fresh blank grid row for the next entry.
            dtBuySell.Clear()
            Call Initialize(bFrontBack)
            If CmbBndTranMode.Text.ToUpper = "BUY" Then
                AddNewGridRow()
            End If


        Catch ex As Exception
            ' The policy decides whether the exception is only handled here or rethrown to the
            ' caller.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try


    End Sub


End Class
