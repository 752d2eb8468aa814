' Validates and refreshes a multi-fund stock order grid whose rows live in DT, one row per fund
' with quantities in Broker1 to Broker5 and an exchange rate in ERate. The refresh methods pass DT
' to a service, take the table it returns in place of DT and rebind GridStockMain to it. The
' dealer-limit and daily-threshold calculations both use CalGridTotalTradeValue, which prices the
' whole grid at TxtPrice. SendEmailAlert reads its figures from the labels that
' RefreshDailyThreshold fills, so the mail shows whatever that method last displayed. Every method
' hands exceptions to ExceptionPolicy and rethrows only when the policy asks; otherwise a function
' ends with its type's default, False or 0.
Imports FendarenControls
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_Broker
Imports FendarenServiceRef.RS_User
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class UcRSOrderMultiFund
    Inherits DevExpress.XtraEditors.XtraUserControl


    ''' <summary>
    ''' Checks each row's broker slots in order and returns False at the first slot whose quantity
    ''' is above zero but fails CheckValidBroker for that row's fund code and slot number. Slots
    ''' holding zero or less are not checked. A DBNull quantity makes CDbl throw, and if the policy
    ''' does not rethrow, the function returns False.
    ''' </summary>
    Private Function ValidateBrokerOnSave() As Boolean
        Try
            For i As Integer = 0 To DT.Rows.Count - 1
                If CDbl(DT(i).Item("Broker1")) > 0 Then
                    If Not CheckValidBroker(DT(i).Item("qFundCode"), 1) Then
                        Return False
                    End If
                End If

                If CDbl(DT(i).Item("Broker2")) > 0 Then
                    If Not CheckValidBroker(DT(i).Item("qFundCode"), 2) Then
                        Return False
                    End If
                End If

                If CDbl(DT(i).Item("Broker3")) > 0 Then
                    If Not CheckValidBroker(DT(i).Item("qFundCode"), 3) Then
                        Return False
                    End If
                End If

                If CDbl(DT(i).Item("Broker4")) > 0 Then
                    If Not CheckValidBroker(DT(i).Item("qFundCode"), 4) Then
                        Return False
                    End If
                End If

                If CDbl(DT(i).Item("Broker5")) > 0 Then
                    If Not CheckValidBroker(DT(i).Item("qFundCode"), 5) Then
                        Return False
                    End If
                End If
            Next

            Return True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function
    ''' <summary>
    ''' Returns False when any row has a positive total broker quantity but an ERate of exactly 0.
    ''' For example, Broker1 = 100 with ERate = 0 fails. Because the quantities are summed, Broker1
    ''' = 100 and Broker2 = -100 give 0 and pass. `And` does not short-circuit, so ERate is always
    ''' converted, and a DBNull there throws.
    ''' </summary>
    Private Function ValidateExchangeRate() As Boolean
        Try
            For i As Integer = 0 To DT.Rows.Count - 1

                If (CDbl(DT(i).Item("Broker1")) + CDbl(DT(i).Item("Broker2")) + CDbl(DT(i).Item("Broker3")) + CDbl(DT(i).Item("Broker4")) + CDbl(DT(i).Item("Broker5")) > 0) And CDbl(DT(i).Item("ERate")) = 0 Then
                    Return False
                End If

            Next

            Return True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function

    ''' <summary>
    ''' A broker column stays visible only if it has a caption. Visibility is set before
    ''' SetGridColumnVisibleIndex runs, because the reordering depends on it.
    ''' </summary>
    Private Sub HideUnUseBrokerColumn()
        Try
            If GvColBroker1.Caption = "" Then
                GvColBroker1.Visible = False
            Else
                GvColBroker1.Visible = True
            End If

            If GvColBroker2.Caption = "" Then
                GvColBroker2.Visible = False
            Else
                GvColBroker2.Visible = True
            End If

            If GvColBroker3.Caption = "" Then
                GvColBroker3.Visible = False
            Else
                GvColBroker3.Visible = True
            End If

            If GvColBroker4.Caption = "" Then
                GvColBroker4.Visible = False
            Else
                GvColBroker4.Visible = True
            End If

            If GvColBroker5.Caption = "" Then
                GvColBroker5.Visible = False
            Else
                GvColBroker5.Visible = True
            End If

            'Reorder the bround column base on the visibility status
            SetGridColumnVisibleIndex()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub RefreshExchangeRate()
        Try
            ' Only the date part of DtTradeDate is sent, and the buy or sell text is upper-cased.
            ' The service's returned table replaces DT entirely.
            DT = FendarenServices.RadarStockService.GetExchangeRateMultiFund(DT, CmbSec.Text, CmbBuySell.Text.ToUpper, DtTradeDate.DateTime.Date)

            ' Clearing DataSource first makes the grid drop its old binding before it binds to the
            ' new table.
            GridStockMain.DataSource = Nothing
            GridStockMain.DataSource = DT
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    Private Sub RefreshVeto()
        Try
            ' Sell orders mark every row's Veto as the string "True" locally without a service
            ' call. Buy orders ask the service for the veto values.
            If CmbBuySell.Text.ToUpper = "SELL" Then
                For i As Integer = 0 To DT.Rows.Count - 1
                    DT(i).Item("Veto") = "True"
                Next
            Else
                DT = FendarenServices.RadarStockService.GetVetoMultiFund(DT, CmbSec.Text, False)

            End If

            GridStockMain.DataSource = Nothing
            GridStockMain.DataSource = DT
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Returns through r_dUnit the remaining units allowed by the active unit limits, and through
    ''' r_dValue the remaining value limits converted into units. Both outputs start at
    ''' 999999999999, so they stay effectively unlimited when the user has no EQT limit rows or none
    ''' are active. Each active row overwrites its output, so the last active UNIT row and the last
    ''' active VALUE row decide the results.
    ''' </summary>
    Private Sub RefreshDealerLimit_SingleRow(ByVal v_sFundCode As String, ByVal v_sBroker As String, ByVal v_dERate As Double, ByRef r_dUnit As Double, ByRef r_dValue As Double, ByVal v_dTranUnit As Double)
        Try
            r_dUnit = 999999999999 'return with a big number
            r_dValue = 999999999999 'return with a big number

            ' Keeps the caller's broker, because Sector and SecCode rows overwrite v_sBroker with
            ' "N/A" and a later Fund row must restore it.
            Dim sBroker As String = v_sBroker

            Dim DT_Limit As New RS_SDFCompliance.dsSDFCompliance._Limit_TransactionLimitSdfDataTable
            DT_Limit = FendarenServices.SDFComplianceService.Get_Limit_TransactionLimit_UserComplianceAssetClass(SecurityManager.CurrentUser.U_ID, "EQT")

            If DT_Limit.Rows.Count > 0 Then

                ' A Sector row sets this to "N/A"; Fund and SecCode rows set it back to the chosen
                ' security.
                Dim v_sSecCode As String = 0

                v_sSecCode = CmbSec.Text

                For i As Integer = 0 To DT_Limit.Rows.Count - 1
                    If DT_Limit(i).ActiveFlag Then

                        ' Fund rows count usage by fund, security and broker. Sector rows use
                        ' neither security nor broker. SecCode rows use the security only. A row
                        ' with any other level keeps the previous row's settings.
                        If DT_Limit(i).CheckLevel = eDealerLimitLevel.Fund Then
                            v_sBroker = sBroker
                            v_sSecCode = CmbSec.Text
                        ElseIf DT_Limit(i).CheckLevel = eDealerLimitLevel.Sector Then
                            v_sBroker = "N/A"
                            v_sSecCode = "N/A"
                        ElseIf DT_Limit(i).CheckLevel = eDealerLimitLevel.SecCode Then
                            v_sBroker = "N/A"
                            v_sSecCode = CmbSec.Text
                        End If

                        If DT_Limit(i).Type.ToUpper = "UNIT" Then
                            Dim dLimitUnit As Double = 0
                            Dim dLimitUsed As Double = 0

                            'Fund using old logic (Single Fund FO) to calculate dealer limit
                            dLimitUsed = FendarenServices.LimitEngineService.GetDealerFOTotal(v_sFundCode, v_sSecCode, v_sBroker, "UNIT", SecurityManager.CurrentUser.U_ID, "O")

                            ' Remaining units are the limit plus the additional limit minus the
                            ' units already used. For example, 10000 + 2000 - 11500 = 500. A
                            ' negative result is clamped to 0.
                            dLimitUnit = DT_Limit(i).TransactionLimit + DT_Limit(i).AdditionalLimit - dLimitUsed

                            r_dUnit = IIf(dLimitUnit < 0, 0, dLimitUnit)

                        ElseIf DT_Limit(i).Type.ToUpper = "VALUE" Then
                            Dim dLimitValue As Double = 0
                            Dim dLimitUsed As Double = 0

                            'Fund using old logic (Single Fund FO) to calculate dealer limit
                            dLimitUsed = FendarenServices.LimitEngineService.GetDealerFOTotal(v_sFundCode, v_sSecCode, v_sBroker, "VALUE", SecurityManager.CurrentUser.U_ID, "O")

                            If DT_Limit(i).CheckLevel = eDealerLimitLevel.Sector Then
                                ' Sector rows also subtract the value of the whole grid, then add
                                ' back this row's own value so it is not counted twice. For
                                ' example, 1,000,000 - 200,000 used - 300,000 grid + (500 units ×
                                ' 10 / ERate 1 = 5,000) = 505,000.
                                dLimitValue = DT_Limit(i).TransactionLimit + DT_Limit(i).AdditionalLimit - dLimitUsed - CalGridTotalTradeValue() + Math.Round(v_dTranUnit * (CDbl(TxtPrice.Text) / v_dERate), 0, MidpointRounding.AwayFromZero)

                            Else
                                dLimitValue = DT_Limit(i).TransactionLimit + DT_Limit(i).AdditionalLimit - dLimitUsed

                            End If

                            ' Turns the remaining value into units as value / price × ERate,
                            ' rounded half away from zero, with negatives clamped to 0. For
                            ' example, 505,000 / 10 × 1 = 50,500 units.
                            r_dValue = IIf(Math.Round(dLimitValue / TxtPrice.Text * v_dERate, 0, MidpointRounding.AwayFromZero) < 0, 0, Math.Round(dLimitValue / TxtPrice.Text * v_dERate, 0, MidpointRounding.AwayFromZero))

                        End If

                    End If
                Next
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Sums each row's broker quantities × price / ERate. Rows whose ERate is zero or negative are
    ''' skipped, which avoids dividing by zero. For example, quantities of 1000 and 500 at price 2
    ''' with ERate 4 give 1500 × 2 / 4 = 750.
    ''' </summary>
    Private Function CalGridTotalTradeValue() As Double
        Try
            Dim dResult As Double = 0
            For j As Integer = 0 To DT.Rows.Count - 1
                If CDbl(DT(j).Item("ERate")) > 0 Then
                    dResult += CDbl(DT(j).Item("Broker1")) * CDbl(TxtPrice.Text) / CDbl(DT(j).Item("ERate")) + CDbl(DT(j).Item("Broker2")) * CDbl(TxtPrice.Text) / CDbl(DT(j).Item("ERate")) + CDbl(DT(j).Item("Broker3")) * CDbl(TxtPrice.Text) / CDbl(DT(j).Item("ERate")) + CDbl(DT(j).Item("Broker4")) * CDbl(TxtPrice.Text) / CDbl(DT(j).Item("ERate")) + CDbl(DT(j).Item("Broker5")) * CDbl(TxtPrice.Text) / CDbl(DT(j).Item("ERate"))
                End If
            Next

            Return dResult

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function
    Private Sub RefreshDailyThreshold()
        Try
            ' The labels appear only when the DailyThresHold setting is on and the alert level is
            ' "ORDER". Both settings are always fetched, because `And` evaluates both sides.
            If FendarenServices.UtilityService.GetCompanySetting("DailyThresHold") And FendarenServices.UtilityService.GetCompanySetting("DailyThresholdAlertLevel").ToUpper = "ORDER" Then

                LblCPL.Visible = True
                LblCPLAmt.Visible = True
                LblNPT.Visible = True
                LblNPTAmt.Visible = True

                ' The grid's value is added to the service's purchase level for buys and
                ' subtracted for sells. For example, 800,000 with a grid of 50,000 gives 850,000
                ' on a buy and 750,000 on a sell.
                Dim dCPLAmt As Double = FendarenServices.RadarStockService.GetCurrentPurchaseLevel(DtTradeDate.DateTime) + IIf(CmbBuySell.Text.ToUpper = "SELL", CalGridTotalTradeValue() * -1, CalGridTotalTradeValue())
                Dim dNPTAmt As Double = FendarenServices.RadarStockService.GetCurrentThresholdTierAmt()

                ' Both amounts are shown with two decimals and digit grouping, and a value below 1
                ' gets no leading zero.
                LblCPLAmt.Text = "RM " + FormatNumber(dCPLAmt, 2, TriState.False, TriState.UseDefault, TriState.True)
                LblNPTAmt.Text = "RM " + FormatNumber(dNPTAmt, 2, TriState.False, TriState.UseDefault, TriState.True)


                'Beside for formatting purpose, no logic here - no matther customer enable or disable blocking mechanism
                If dCPLAmt / dNPTAmt > 1 Then
                    ' A ratio above 1 turns the amount crimson. For example, 850,000 / 800,000 =
                    ' 1.0625. A threshold of 0 gives a Double division result of Infinity or NaN
                    ' instead of an exception, so a positive level shows crimson.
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
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Mails the label figures to every address listed for alert type "DT". It then marks the first
    ''' active, not-yet-triggered threshold tier as triggered, stamped with the current time and
    ''' user.
    ''' </summary>
    Private Sub SendEmailAlert()
        Try

            Dim Subject As String = "Nett Purchase Threshold Alert"
            Dim MsgContent As String = "This is an automated email to notify you that the Current Purchase Level are breached the Nett Purchase Threshold. " +
                                        "<BR /><BR />Current Purchase Level: " + LblCPLAmt.Text +
                                        "<BR />Nett Purchase Threshold: " + LblNPTAmt.Text +
                                        "<BR /><BR />You are receiving this message because you are set to receive these notifications or someone else thought you should know about this particular notification."

            Dim DT_EmailAlertList As New RS_SDFCompliance.dsSDFCompliance._Limit_EmailAlertListSdfDataTable
            DT_EmailAlertList = FendarenServices.SDFComplianceService.Get_Limit_EmailAlertListSdfByAlertType("DT")

            ' MailAddressCollection.Add parses each address and throws on a malformed one, which
            ' stops the method before any mail is sent or any tier is updated.
            Dim toMailList As New Net.Mail.MailAddressCollection
            For i As Integer = 0 To DT_EmailAlertList.Rows.Count - 1
                toMailList.Add(DT_EmailAlertList(i).Email)
            Next

            '----------------------Send Email------------------------------
            ModClientUtility.SendMail(String.Join(",", toMailList), Subject, MsgContent)
            '-------------------------------------------------------------

            Dim DT_AAATierList As New RS_SDFCompliance.dsSDFCompliance.aaAAAThresholdTierSdfDataTable
            DT_AAATierList = FendarenServices.SDFComplianceService.GetaaAAAThresholdTierSdfByActiveNoTrigger

            ' Only the first returned tier is flagged. If none are returned, nothing is written.
            If DT_AAATierList.Rows.Count > 0 Then
                DT_AAATierList(0).TriggerFlag = True
                DT_AAATierList(0).KeyInDate = Date.Now
                DT_AAATierList(0).KeyInBy = SecurityManager.CurrentUser.U_ID

                FendarenServices.SDFComplianceService.UpdateaaAAAThresholdTierSdf(DT_AAATierList)
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    ''' <summary>
    ''' Returns True as soon as a row's FundCode text equals v_strCriteria, and False for an empty
    ''' table or when no row matches.
    ''' </summary>
    Private Shared Function CheckTable(v_DT As DataTable, v_strCriteria As String) As Boolean
        Try
            If v_DT.Rows.Count > 0 Then
                For i As Integer = 0 To v_DT.Rows.Count - 1
                    If v_DT(i).Item("FundCode").ToString = v_strCriteria Then
                        Return True
                    End If
                Next
            End If

            Return False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function

End Class
