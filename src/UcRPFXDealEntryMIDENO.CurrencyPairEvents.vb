' These handlers keep the FX deal entry's transaction type, currency pair and dealt currency in
' step with one another and with the deal grid. Choosing a pair fills cmbCurr1 with the pair's two
' currencies, relabels the amount columns and loads a default rate. Choosing the dealt currency
' sets the counter and settlement currencies and recomputes each row's sell, adviser and profit
' amounts. The transaction type mirrors into cmbTranType2 and sets the sign of the profit. Every
' handler first unchecks chkAutoDistribute, and passes errors to ExceptionPolicy under
' "PresentationPolicy", rethrowing only when it returns True.
Imports FendarenCommonLib.ClassCommonLib
Imports ObreRo.MainMdl
Imports FendarenServiceRef.FendarenServices


Partial Public Class UcRPFXDealEntryMIDENO
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Zeroes both rates and the amount, then reloads CalcRate1 for the new side, so a rate entered
    ''' for the other side is never kept.
    ''' </summary>
    Private Sub cmbTranType1_EditValueChanged(sender As Object, e As EventArgs) Handles cmbTranType1.EditValueChanged
        Try
            chkAutoDistribute.Checked = False

            'initialize sellrate, buyrate value
            CalcRate2.Value = 0.0
            CalcRate1.Value = 0.0
            CalcAmt1.Value = 0.0

            ' For Buy, the second leg becomes Sell and cmbCurr1 is tipped as the sell currency.
            ' The default rate is the "SellRate" for the trade date passed through GetWeekDay,
            ' filtered on cmbCurr1 as commodity currency and cmbCurr2 as price currency.
            If (cmbTranType1.Text = StrCmdTranTypeBuy) Then
                cmbTranType2.Text = StrCmdTranTypeSell
                cmbCurr1.ShowToolTips = True
                cmbCurr2.ShowToolTips = True

                cmbCurr1.SuperTip = GetSuperTips(MYLanguage.Stt_SellCurrency, MYLanguage.Stc_CurrencyCode)
                cmbCurr2.SuperTip = GetSuperTips(MYLanguage.Stt_BuyCurrency, MYLanguage.Stc_CurrencyCode)

                If CalcRate1.EditValue = 0 Then
                    ' Single quotes in the currency codes are doubled so they cannot end the
                    ' quoted values in the filter text.
                    CalcRate1.EditValue = CDec(UtilityService.GetDesc("SellRate", "aaAAACounterCcyRateSdf", "CurrencyDate", UtilityService.GetWeekDay(dtpTradeDate.DateTime, 0).ToString("dd-MMM-yyyy"), " and qCommodityCurrID = '" & Replace(Convert.ToString(cmbCurr1.EditValue), "'", "''") & "' and qPriceCurrID = '" & Replace(Convert.ToString(cmbCurr2.EditValue), "'", "''") & "'"))
                End If

                If DTFXDeal.Rows.Count > 0 Then
                    For iRow As Integer = 0 To DTFXDeal.Rows.Count - 1
                        With GridView1
                            ' Buy profit is SellAmt minus AdvisorAmt. For example, 1000 minus 980
                            ' gives 20. Rows where either amount is zero keep their old WSProfit.
                            If .GetRowCellValue(iRow, "AdvisorAmt") <> 0 And .GetRowCellValue(iRow, "SellAmt") <> 0 Then
                                .SetRowCellValue(iRow, "WSProfit", .GetRowCellValue(iRow, "SellAmt") - .GetRowCellValue(iRow, "AdvisorAmt"))
                            End If
                        End With
                    Next
                End If

            ElseIf (cmbTranType1.Text = StrCmdTranTypeSell) Then
                cmbTranType2.Text = StrCmdTranTypeBuy
                cmbCurr1.ShowToolTips = True
                cmbCurr2.ShowToolTips = True
                cmbCurr1.SuperTip = GetSuperTips(MYLanguage.Stt_BuyCurrency, MYLanguage.Stc_CurrencyCode)
                cmbCurr2.SuperTip = GetSuperTips(MYLanguage.Stt_SellCurrency, MYLanguage.Stc_CurrencyCode)

                If CalcRate1.EditValue = 0 Then
                    CalcRate1.EditValue = CDec(UtilityService.GetDesc("BuyRate", "aaAAACounterCcyRateSdf", "CurrencyDate", UtilityService.GetWeekDay(dtpTradeDate.DateTime, 0).ToString("dd-MMM-yyyy"), " and qCommodityCurrID = '" & Replace(Convert.ToString(cmbCurr1.EditValue), "'", "''") & "' and qPriceCurrID = '" & Replace(Convert.ToString(cmbCurr2.EditValue), "'", "''") & "'"))
                End If

                If DTFXDeal.Rows.Count > 0 Then
                    For iRow As Integer = 0 To DTFXDeal.Rows.Count - 1
                        With GridView1
                            If .GetRowCellValue(iRow, "AdvisorAmt") <> 0 And .GetRowCellValue(iRow, "SellAmt") <> 0 Then
                                ' Sell reverses the sign, so the same row gives 980 minus 1000,
                                ' which is -20.
                                .SetRowCellValue(iRow, "WSProfit", .GetRowCellValue(iRow, "AdvisorAmt") - .GetRowCellValue(iRow, "SellAmt"))
                            End If
                        End With
                    Next
                End If

            Else
                ' Any other type clears the second leg and turns off the currency tooltips.
                cmbTranType2.Text = ""
                cmbCurr1.ShowToolTips = False
                cmbCurr2.ShowToolTips = False
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Clears the old pair's currencies first so none of them survive into the new pair.
    ''' </summary>
    Public Sub cmbCurrPair_EditValueChanged(sender As Object, e As EventArgs) Handles cmbCurrPair.EditValueChanged
        Try
            cmbCurr1.Properties.Items.Clear()
            cmbCurr1.Text = ""
            cmbCurr2.Text = ""

            chkAutoDistribute.Checked = False

            GcRetailAmt.Caption = MYLanguage.Col_Amount
            GcRetailSettledAmt.Caption = MYLanguage.Col_SettleAmount

            If cmbCurrPair.EditValue <> "" Then
                Dim StrCurrPair As String = cmbCurrPair.EditValue
                ' GetParam is called with the "/" separator at positions 1 and 2 to get the pair's
                ' two currencies.
                Dim strCurr1 As String = GetParam(StrCurrPair, "/", 1).ToString()
                Dim strCurr2 As String = GetParam(StrCurrPair, "/", 2).ToString()

                ' Both currencies become choices in cmbCurr1, so the user picks which side of the
                ' pair is dealt.
                cmbCurr1.Properties.Items.Add(strCurr1) : cmbCurr1.Properties.Items.Add(strCurr2)

                InitForCurrPair()

                ' Setting cmbCurr1 fires cmbCurr1_EditValueChanged, which fills cmbCurr2 with the
                ' other currency before the rate lookup below reads it.
                cmbCurr1.EditValue = strCurr1

                ' Retail amounts are labelled in the first currency, and settled and adviser
                ' amounts in the second.
                GcRetailAmt.Caption = MYLanguage.Col_Amount & " (" & strCurr1 & ")"
                GcRetailSettledAmt.Caption = MYLanguage.Col_SettleAmount & " (" & strCurr2 & ")"

                GcAdvisorAmt.Caption = "Adviser Amount" & " (" & strCurr2 & ")"

                ' Unlike the transaction type handler, this always overwrites CalcRate1 when a
                ' type is set, even if a rate was already entered.
                If cmbTranType1.EditValue <> "" Then
                    If (cmbTranType1.Text = StrCmdTranTypeBuy) Then
                        CalcRate1.EditValue = CDec(UtilityService.GetDesc("SellRate", "aaAAACounterCcyRateSdf", "CurrencyDate", UtilityService.GetWeekDay(dtpTradeDate.DateTime, 0).ToString("dd-MMM-yyyy"), " and qCommodityCurrID = '" & Replace(Convert.ToString(cmbCurr1.EditValue), "'", "''") & "' and qPriceCurrID = '" & Replace(Convert.ToString(cmbCurr2.EditValue), "'", "''") & "'"))
                    ElseIf (cmbTranType1.Text = StrCmdTranTypeSell) Then
                        CalcRate1.EditValue = CDec(UtilityService.GetDesc("BuyRate", "aaAAACounterCcyRateSdf", "CurrencyDate", UtilityService.GetWeekDay(dtpTradeDate.DateTime, 0).ToString("dd-MMM-yyyy"), " and qCommodityCurrID = '" & Replace(Convert.ToString(cmbCurr1.EditValue), "'", "''") & "' and qPriceCurrID = '" & Replace(Convert.ToString(cmbCurr2.EditValue), "'", "''") & "'"))
                    End If
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Handles both TextChanged and EditValueChanged, so one change can run it twice. The
    ''' recalculation depends only on the row values and the rates, so a second run gives the same
    ''' amounts.
    ''' </summary>
    Private Sub cmbCurr1_EditValueChanged(sender As Object, e As EventArgs) Handles cmbCurr1.TextChanged, cmbCurr1.EditValueChanged

        Try
            chkAutoDistribute.Checked = False
            Dim StrCcy1 As String
            Dim StrCcy2 As String
            Dim DblSell As Double = 0
            Dim DblProfit As Double = 0
            Dim DblAdvisorAmt As Double = 0
            If cmbCurrPair.Text <> "" Then
                Dim StrCurrPair As String = cmbCurrPair.Text
                StrCcy1 = GetParam(StrCurrPair, "/", 1).ToString()
                StrCcy2 = GetParam(StrCurrPair, "/", 2).ToString()
                If cmbCurr1.EditValue <> "" Then
                    ' The counter and settlement currencies become the other side of the pair. If
                    ' cmbCurr1 matches neither currency, they keep their previous values.
                    If cmbCurr1.Text = StrCcy1 Then

                        cmbCurr2.Text = StrCcy2
                        cmbSettCurr.Text = StrCcy2
                    ElseIf cmbCurr1.Text = StrCcy2 Then
                        cmbCurr2.Text = StrCcy1
                        cmbSettCurr.Text = StrCcy1
                    End If

                    ' Rows are recomputed only when a rate is set, which also keeps the division
                    ' below from using a zero rate.
                    If CalcRate1.Value <> 0 Then
                        For iRow As Integer = 0 To GridView1.RowCount - 1
                            With GridView1
                                If .GetRowCellValue(iRow, "BuyAmt") <> 0 Then
                                    DblSell = 0 : DblAdvisorAmt = 0
                                    ' When the first currency of the pair is dealt, amounts are
                                    ' BuyAmt times the rate; otherwise BuyAmt is divided by the
                                    ' rate. For example, BuyAmt 1000, retail rate 1.25 and
                                    ' CalcRate1 1.20 give SellAmt 1250.00 and AdvisorAmt 1200.00.
                                    ' Profit is then 50 for Buy or -50 for Sell.
                                    If cmbCurr1.Text = StrCcy1 Then
                                        If .GetRowCellValue(iRow, "ExchgRateRetail") > 0 Then
                                            ' Values are rounded to 2 decimals with midpoints away
                                            ' from zero, so 0.125 becomes 0.13.
                                            DblSell = Math.Round(.GetRowCellValue(iRow, "BuyAmt") * .GetRowCellValue(iRow, "ExchgRateRetail"), 2, System.MidpointRounding.AwayFromZero)
                                            DblAdvisorAmt = Math.Round(.GetRowCellValue(iRow, "BuyAmt") * CalcRate1.Value, 2, System.MidpointRounding.AwayFromZero)
                                        End If
                                    Else
                                        ' A row with no positive retail rate keeps both amounts at
                                        ' 0 and so gets a profit of 0.
                                        If .GetRowCellValue(iRow, "ExchgRateRetail") > 0 Then
                                            DblSell = Math.Round(.GetRowCellValue(iRow, "BuyAmt") / .GetRowCellValue(iRow, "ExchgRateRetail"), 2, System.MidpointRounding.AwayFromZero)
                                            DblAdvisorAmt = Math.Round(.GetRowCellValue(iRow, "BuyAmt") / CalcRate1.Value, 2, System.MidpointRounding.AwayFromZero)
                                        End If
                                    End If

                                    If cmbTranType1.Text = StrCmdTranTypeBuy Then
                                        DblProfit = DblSell - DblAdvisorAmt
                                    Else
                                        DblProfit = DblAdvisorAmt - DblSell
                                    End If
                                    .SetRowCellValue(iRow, "SellAmt", DblSell)
                                    .SetRowCellValue(iRow, "AdvisorAmt", DblAdvisorAmt)
                                    .SetRowCellValue(iRow, "WSProfit", DblProfit)

                                Else
                                    ' Rows without a BuyAmt only have their profit cleared; their
                                    ' other amounts are left as they are.
                                    .SetRowCellValue(iRow, "WSProfit", 0)
                                End If
                            End With
                        Next
                    End If
                End If
            End If
            ' And evaluates both sides. The two currencies are sorted alphabetically, so txtCurr1
            ' and txtCurr2 show the pair in the same order whichever side is dealt.
            If cmbCurr1.EditValue <> "" And cmbCurr2.EditValue <> "" Then
                Dim myList() As String = {cmbCurr1.Text, cmbCurr2.Text}
                Array.Sort(myList)
                ArrangeCurr(myList)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Writes the first two elements into txtCurr1 and txtCurr2. Indexing the IEnumerable is
    ''' late-bound, which works for the String array passed in. A list with fewer than two elements
    ''' raises an error that goes to the exception policy.
    ''' </summary>
    Private Sub ArrangeCurr(ByVal myList As IEnumerable)
        Dim step1 As Integer

        Try
            step1 = 0
            For Each Str1 In myList
                step1 += 1
            Next
            txtCurr1.Text = myList(0)
            txtCurr2.Text = myList(1)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
