' Computes the dealer's remaining transaction limits for the stock being amended, totals the
' grid's trade value, shows the daily purchase level against the net purchase threshold, sends the
' threshold alert email and marks the tier as triggered, and controls which grid columns and
' buttons are visible. RefreshDailyThreshold relies on CalGridTotalTradeValue, and both read the
' single price in TxtPrice and the rows of DT. SendEmailAlert copies the label text that
' RefreshDailyThreshold writes, so the email shows current figures only if a refresh ran first.
' Every method passes its exceptions to ExceptionPolicy with "PresentationPolicy" and rethrows
' only when the policy returns True.
Imports System.Net.Mail
Imports FendarenCommonLib
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.RS_OnePortfolio
Imports FendarenServiceRef.RS_SDFCompliance
Imports FendarenServiceRef

Imports ObreRo.FendarenMultiLanguage
Imports DevExpress.XtraEditors
Partial Public Class UcRSOrderAmendment
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Check Dealer Transaction Limit"    ' Added on 19 Aug 2022

    ''' <summary>
    ''' Returns, through the two ByRef outputs, the units still tradable under the current user's
    ''' EQT unit and value limits for the stock in CmbStock. Both outputs start at 999999999999.0,
    ''' so a limit type with no row for the user keeps that large figure. When several rows share a
    ''' type, each one overwrites the output and the last row read wins.
    ''' </summary>
    Private Sub RefreshDealerLimit_SingleRow(v_sFundCode As String, v_sBroker As String, v_dERate As Double, ByRef r_dUnit As Double, ByRef r_dValue As Double)
        Try
            r_dUnit = 999999999999.0
            r_dValue = 999999999999.0
            ' Keeps the caller's broker because v_sBroker is reassigned on every pass of the loop.
            Dim v_sInstBroker As String = v_sBroker

            Dim DT_CheckDealerLimit_Dealer As New dsSDFCompliance._Limit_TransactionLimitSdfDataTable
            DT_CheckDealerLimit_Dealer = SDFComplianceService.Get_Limit_TransactionLimit_UserComplianceAssetClass(SecurityManager.CurrentUser.U_ID, "EQT")

            If DT_CheckDealerLimit_Dealer.Rows.Count > 0 Then
                For i As Integer = 0 To DT_CheckDealerLimit_Dealer.Rows.Count - 1
                    ' When CheckLevel is False, the front-office total is fetched for the given
                    ' broker. Otherwise "N/A" is passed in place of the broker.
                    If DT_CheckDealerLimit_Dealer(i).CheckLevel = False Then
                        v_sBroker = v_sInstBroker
                    Else
                        v_sBroker = "N/A"
                    End If

                    If DT_CheckDealerLimit_Dealer(i).Type.ToUpper = "UNIT" Then
                        Dim dFOTotalUnitAmt As Double = 0.0
                        Dim dAvailableUnitAmt As Double = 0.0
                        dFOTotalUnitAmt = LimitEngineService.GetDealerFOTotal(v_sFundCode, CmbStock.Text, v_sBroker, "UNIT", SecurityManager.CurrentUser.U_ID, "O")                 ' Front Office Total
                        ' Available amount is the limit plus the additional limit less the
                        ' front-office total. For example, 10000 + 2000 - 11500 gives 500.
                        dAvailableUnitAmt = DT_CheckDealerLimit_Dealer(i).TransactionLimit + DT_CheckDealerLimit_Dealer(i).AdditionalLimit - dFOTotalUnitAmt                                          ' Available Transaction Limit
                        ' A negative availability is clamped to 0. IIf returns an Object, which is
                        ' converted back to Double on assignment.
                        r_dUnit = IIf(dAvailableUnitAmt < 0.0, 0, dAvailableUnitAmt)
                    ElseIf DT_CheckDealerLimit_Dealer(i).Type.ToUpper = "VALUE" Then
                        Dim dFOTotalValueAmt As Double = 0.0
                        Dim dAvailableValueAmt As Double = 0.0
                        dFOTotalValueAmt = LimitEngineService.GetDealerFOTotal(v_sFundCode, CmbStock.Text, v_sBroker, "VALUE", SecurityManager.CurrentUser.U_ID, "O")                 ' Front Office Total
                        dAvailableValueAmt = DT_CheckDealerLimit_Dealer(i).TransactionLimit + DT_CheckDealerLimit_Dealer(i).AdditionalLimit - dFOTotalValueAmt                                          ' Available Transaction Limit
                        ' The remaining value is turned into whole units by dividing by the price
                        ' in TxtPrice and multiplying by the exchange rate, rounding halves away
                        ' from zero, with a negative result giving 0. With a rate of 1, 1000 left
                        ' at a price of 2.50 gives 400 units.
                        r_dValue = IIf(Math.Round(dAvailableValueAmt / CDbl(TxtPrice.Text) * v_dERate, 0, MidpointRounding.AwayFromZero) < 0.0, 0, Math.Round(dAvailableValueAmt / CDbl(TxtPrice.Text) * v_dERate, 0, MidpointRounding.AwayFromZero))
                    End If
                Next
            End If
        Catch ex As Exception
            ' If the policy does not ask for a rethrow, the exception is swallowed and the outputs
            ' keep whatever they last held. This may still be the 999999999999.0 starting value.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Calculate total trade value.
    ''' </summary>
    ''' <returns>Total Trade value.</returns>
    Private Function CalGridTotalTradeValue() As Double
        ' Every row is valued at the one price in TxtPrice. Rows whose ERate is 0 are skipped, and
        ' an empty grid gives 0. If an exception is swallowed, the function falls through and
        ' returns the Double default of 0.
        Try
            Dim dTotalTradeValue As Double = 0

            For i As Integer = 0 To DT.Rows.Count - 1
                ' Each line with a non-zero ERate adds quantity * price / ERate. For example,
                ' 1000 * 2.50 / 4.0 gives 625.
                If CDbl(DT(i).Item("ERate")) <> 0 Then dTotalTradeValue += (CDbl(DT(i).Item("Quantity")) * CDbl(TxtPrice.Text)) / CDbl(DT(i).Item("ERate"))
            Next

            Return dTotalTradeValue
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    Private Sub RefreshDailyThreshold()
        Try
            ' The figures are shown only when the DailyThresHold setting is true and the alert
            ' level is "ORDER", compared case-insensitively. In every other case the four labels
            ' are hidden.
            If CBool(FendarenServices.UtilityService.GetCompanySetting("DailyThresHold")) And FendarenServices.UtilityService.GetCompanySetting("DailyThresholdAlertLevel").ToUpper = "ORDER" Then
                LblCPL.Visible = True
                LblCPLAmt.Visible = True
                LblNPT.Visible = True
                LblNPTAmt.Visible = True

                Dim dCPL As Double = 0
                Dim dNPTAmt As Double = 0

                ' The purchase level is rebuilt as the service level, less this ticket's stored
                ' total, plus the grid total, both negative for SELL. For example, 50000 -
                ' 10000 + 12000 gives 52000 for a buy, or 50000 + 10000 - 12000 = 48000 for a sell.
                dCPL = RadarStockService.GetCurrentPurchaseLevel(dtBoBizDate) - IIf(m_sBuySell.ToUpper = "SELL", dTotalAmount * -1, dTotalAmount)  ' minus off the current ticket total amount
                ' IIf evaluates both branches, so CalGridTotalTradeValue runs twice on each
                ' refresh.
                dCPL = dCPL + IIf(m_sBuySell.ToUpper = "SELL", CalGridTotalTradeValue() * -1, CalGridTotalTradeValue())
                dNPTAmt = RadarStockService.GetCurrentThresholdTierAmt()

                ' The figure is formatted with two decimals, grouped digits and no leading zero.
                ' For example, 52000 shows as "RM 52,000.00" and 0.5 as "RM .50".
                LblCPLAmt.Text = "RM " & FormatNumber(dCPL, 2, TriState.False, TriState.UseDefault, TriState.True)
                LblNPTAmt.Text = "RM " & FormatNumber(dNPTAmt, 2, TriState.False, TriState.UseDefault, TriState.True)

                ' A ratio above 1 turns the amount crimson, for example 52000 / 50000 = 1.04. With
                ' a threshold of 0, a positive level divides to infinity and shows crimson, while
                ' 0 / 0 gives NaN, which fails the test and shows black.
                If (dCPL / dNPTAmt) > 1 Then
                    LblCPLAmt.ForeColor = Color.Crimson
                Else
                    LblCPLAmt.ForeColor = Color.Black
                End If
            Else
                LblCPL.Visible = False
                LblCPLAmt.Visible = False
                LblNPT.Visible = False
                LblNPTAmt.Visible = False
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The HTML body quotes LblCPLAmt and LblNPTAmt as they currently read.
    ''' </summary>
    Private Sub SendEmailAlert()
        Try
            Dim v_sSubject As String = "Nett Purchase Threshold Alert"
            Dim v_sBody As String = "This is an automated email to notify you that the Current Purchase Level are breached the Nett Purchase Threshold." & _
                                    " <BR /><BR />Current Purchase Level: " & "&nbsp;&nbsp;&nbsp;&nbsp;&nbsp;&nbsp;&nbsp;" & LblCPLAmt.Text & _
                                    "<BR />Nett Purchase Threshold: " & "&nbsp;&nbsp;&nbsp;&nbsp;&nbsp;" & LblNPTAmt.Text & _
                                    "<BR /><BR />You are receiving this message because you are set to receive these notifications or someone else thought you should know about this particular notification."


            Dim dt_SDFList As New dsSDFCompliance._Limit_EmailAlertListSdfDataTable

            dt_SDFList = SDFComplianceService.Get_Limit_EmailAlertListSdfByAlertType("DT")

            ' Each address is parsed when it is added to the collection. String.Join then joins
            ' the parsed addresses back into one comma-separated recipient string.
            Dim v_MailList As New MailAddressCollection
            For i As Integer = 0 To dt_SDFList.Rows.Count - 1
                v_MailList.Add(dt_SDFList(i).Email)
            Next

            ModClientUtility.SendMail(String.Join(",", v_MailList), v_sSubject, v_sBody)

            'Update trigger flag
            Dim dt_Threshold As New dsSDFCompliance.aaAAAThresholdTierSdfDataTable
            ' Only the first active tier that has not yet been triggered is marked, with the
            ' current time and user, and then saved. If no such tier exists, nothing is updated,
            ' but the email has already been sent.
            dt_Threshold = FendarenServices.SDFComplianceService.GetaaAAAThresholdTierSdfByActiveNoTrigger

            If dt_Threshold.Rows.Count > 0 Then
                dt_Threshold(0).TriggerFlag = True
                dt_Threshold(0).KeyInDate = Date.Now
                dt_Threshold(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                FendarenServices.SDFComplianceService.UpdateaaAAAThresholdTierSdf(dt_Threshold)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


#Region "Grid View"
    ''' <summary>
    ''' Renumbers the visible columns from 0 in collection order, closing any gaps left by hidden
    ''' columns. For example, visible A, hidden B and visible C get indexes 0 and 1.
    ''' </summary>
    Private Sub SetGridColumnVisibleIndex()
        Try
            Dim m_icolumnCount As Integer = 0
            For Each col As DevExpress.XtraGrid.Columns.GridColumn In GridView.Columns
                If col.Visible Then
                    col.VisibleIndex = m_icolumnCount
                    m_icolumnCount += 1
                End If
            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region "Strategy Mode"
    ''' <summary>
    ''' BtnPrint shows only when m_bPrintDealingInstruction is set and v_bHideShow is True. The five
    ''' strategy columns simply follow v_bHideShow. The function declares no return type and returns
    ''' no value, so it returns Nothing as an Object.
    ''' </summary>
    Private Function StrategyModeHideShow(ByVal v_bHideShow As Boolean)
        Try
            If m_bPrintDealingInstruction Then
                BtnPrint.Visible = v_bHideShow
            Else
                BtnPrint.Visible = False
            End If

            GvColManager.Visible = v_bHideShow
            GvColFundValue.Visible = v_bHideShow
            GvColCurrentPerc.Visible = v_bHideShow
            GvColTargetPerc.Visible = v_bHideShow
            GvColRulesMax.Visible = v_bHideShow
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function
#End Region

End Class
