' Part of the multi-fund order control: it handles the events that reload the selection, preview
' limit breaches and save an order. Save runs a fixed chain of gates: form validation, an optional
' sell-at-loss prompt, broker and exchange-rate checks, a per-row limit scan, then an optional
' daily purchase threshold prompt. Each gate can stop the save before SaveOrderMultiFund is
' reached. The grid table DT, the security, side and price fields are shared by the breach preview
' and the save. Every handler passes exceptions to the "PresentationPolicy" handler and rethrows
' only when that handler returns True.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports FendarenControls
Imports DevExpress.Utils

Partial Public Class UcRSOrderMultiFund
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Any change to the checked manager list rebuilds the selection through LoadSelection.
    ''' </summary>
    Private Sub ChkCmbMng_EditValueChanged(sender As Object, e As EventArgs) Handles ChkCmbMng.EditValueChanged
        Try
            LoadSelection()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub BtnBreachLimit_Click(sender As Object, e As EventArgs) Handles BtnBreachLimit.Click

        Try
            Dim breachDT As DataTable
            Dim buysell As String = ""

            ' Only the text "BUY", in any case, maps to "B"; any other side text, including empty,
            ' is sent as "S".
            If CmbBuySell.Text.ToUpper = "BUY" Then
                buysell = "B"
            Else
                buysell = "S"
            End If

            ' The service takes the whole grid table DT together with the security, side code and
            ' raw price text, and returns one row per breach found.
            breachDT = FendarenServiceRef.FendarenServices.RadarStockService.GetLimitBreachesMultiFund(DT, CmbSec.Text, buysell, TxtPrice.Text, "O")
            If breachDT.Rows.Count > 0 Then
                ' The Using block disposes the breach dialog once the modal ShowDialog call
                ' returns.
                Using ShowBreach As New FormBreachDetails
                    ShowBreach.SetDataTable(breachDT, "EQT", "", "", "", 0)
                    ShowBreach.ShowDialog()
                End Using
            Else
                XtraMessageBox.Show(MYLanguage.Str_NoBreachFound, "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    Private Sub BtnRsSave_Click(sender As Object, e As EventArgs) Handles BtnRsSave.Click

        Try
            ' If DvpSave validation fails, nothing else runs and no message is shown here.
            If DvpSave.Validate = True Then
                Dim DailyThresholdAlert As Boolean = False
                Dim IsSave As Boolean
                ' Starts as True, so the sell-at-loss check can block the save only when the
                ' company setting is on, the side is SELL and the price is below cost.
                Dim checking As Boolean = True

                If FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("RSWarningSellAtLoss") Then
                    Dim AverageCost As Double = 0

                    If CmbBuySell.Text.ToUpper = "SELL" Then

                        ' The average cost is fetched for the selected security across all funds,
                        ' using a business date obtained from the utility service.
                        AverageCost = FendarenServiceRef.FendarenServices.RadarStockService.GetAvgCostSCByAllFundDateStock(FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, -1), CmbSec.Text)

                        ' For example, a price of 9.50 against an average cost of 10.00 triggers
                        ' the prompt, and answering No sets checking to False so the save is
                        ' skipped without a message.
                        If TxtPrice.Text < AverageCost Then
                            Dim rst As DialogResult = XtraMessageBox.Show("Selling price are lower then average cost price!" + vbNewLine & "Do you want to continue?", MYLanguage.Str_Warning, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                            If rst = Windows.Forms.DialogResult.Yes Then
                                checking = True
                            Else
                                checking = False
                            End If
                        End If
                    End If
                End If
                If checking = True Then
                    ' The broker check runs before the exchange-rate check, so an order that fails
                    ' both shows only the invalid-broker message.
                    If ValidateBrokerOnSave() = True Then  ' check only input broker pct is valid then save
                        'check Exchange Rate
                        If ValidateExchangeRate() = True Then

                            Dim BreachLimitWarning As Boolean = False

                            ' check if any breach if Limitation check got setup
                            If CDbl(GvColBroker1.SummaryText) + CDbl(GvColBroker2.SummaryText) + CDbl(GvColBroker3.SummaryText) + CDbl(GvColBroker4.SummaryText) + CDbl(GvColBroker5.SummaryText) > 0 Then
                                ' refresh the limit again before check (not needed in trading mode 2)

                                If CmbTradingMode.SelectedIndex <> 2 Then
                                    RefreshLimit(True)
                                End If

                                For A As Integer = 0 To DT.Rows.Count - 1
                                    ' A row breaches when its five broker amounts add up to more
                                    ' than its RuleMax. For example, 100 + 200 + 0 + 0 + 0 = 300
                                    ' against a RuleMax of 250 is a breach. The scan stops at the
                                    ' first breaching row.
                                    If CDbl(DT(A).Item("Broker1")) + CDbl(DT(A).Item("Broker2")) + CDbl(DT(A).Item("Broker3")) + CDbl(DT(A).Item("Broker4")) + CDbl(DT(A).Item("Broker5")) > CDbl(DT(A).Item("RuleMax")) Then
                                        BreachLimitWarning = True
                                        Exit For
                                    End If
                                Next

                                ' check DailyThreshold
                                Dim CurrelTier As Double = 0
                                ' Both company settings are read in every case, because VB's And
                                ' does not short-circuit. The check runs only when the threshold
                                ' feature is on and its alert level is "ORDER".
                                If FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("DailyThresHold") And FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("DailyThresholdAlertLevel").ToUpper = "ORDER" Then
                                    Dim aaAAAThresholdTierSdf As New FendarenServiceRef.RS_SDFCompliance.dsSDFCompliance.aaAAAThresholdTierSdfDataTable
                                    aaAAAThresholdTierSdf = FendarenServiceRef.FendarenServices.SDFComplianceService.GetaaAAAThresholdTierSdfByActiveNoTrigger

                                    If aaAAAThresholdTierSdf.Rows.Count > 0 Then
                                        RefreshDailyThreshold()

                                        ' The projected level is the stored purchase level for the
                                        ' trade date plus the grid's total trade value. For
                                        ' example, 800,000 + 300,000 = 1,100,000 exceeds a tier of
                                        ' 1,000,000 and triggers the prompt.
                                        Dim CheckDailyThresHoldValue As Double = FendarenServiceRef.FendarenServices.RadarStockService.GetCurrentPurchaseLevel(DtTradeDate.DateTime) + CalGridTotalTradeValue()

                                        CurrelTier = FendarenServiceRef.FendarenServices.RadarStockService.GetCurrentThresholdTierAmt()

                                        If CheckDailyThresHoldValue > CurrelTier Then
                                            Dim result As DialogResult = XtraMessageBox.Show(MYLanguage.Str_PurchaseLevelBreached, MYLanguage.Str_Warning, MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                                            If result = Windows.Forms.DialogResult.Yes Then
                                                DailyThresholdAlert = True
                                            Else
                                                ' Declining the threshold prompt leaves the handler
                                                ' at once, so no order is saved and no alert is
                                                ' sent.
                                                Exit Sub
                                            End If
                                        End If
                                    End If
                                End If

                                ' Trading mode index 2 skips the limit refresh above and clears
                                ' any breach found, so those orders save with no breach prompt.
                                If CmbTradingMode.SelectedIndex = 2 Then
                                    BreachLimitWarning = False
                                End If

                                If BreachLimitWarning Then
                                    Dim Result As DialogResult = XtraMessageBox.Show(MYLanguage.Str_SaveWithBreach, MYLanguage.Str_BreachDetected, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                                    ' If the user declines the breach prompt, the save is
                                    ' abandoned silently.
                                    If Result = Windows.Forms.DialogResult.Yes Then
                                        ' The "B" argument marks an order saved after the user
                                        ' accepted a limit breach. The no-breach path passes an
                                        ' empty string instead.
                                        IsSave = SaveOrderMultiFund(DT, "B", CmbBuySell.Text, CmbSec.Text, TxtPrice.Text, False, 0, DtTradeDate.DateTime.Date, DtSettleDate.DateTime.Date)


                                        If IsSave Then
                                            XtraMessageBox.Show(MYLanguage.Str_SuccessfullySaved_Order, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                            ' The threshold email is sent only after a successful
                                            ' save, and only when the user accepted the threshold
                                            ' prompt.
                                            If DailyThresholdAlert Then
                                                SendEmailAlert()
                                            End If

                                            Initial(True)
                                        Else
                                            XtraMessageBox.Show(MYLanguage.Str_SavingFailed, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        End If
                                    End If

                                Else ' no breach

                                    IsSave = SaveOrderMultiFund(DT, "", CmbBuySell.Text, CmbSec.Text, TxtPrice.Text, False, 0, DtTradeDate.DateTime.Date, DtSettleDate.DateTime.Date)

                                    If IsSave Then
                                        XtraMessageBox.Show(MYLanguage.Str_SuccessfullySaved_Order, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                        If DailyThresholdAlert Then
                                            SendEmailAlert()
                                        End If

                                        Initial(True)
                                    Else
                                        XtraMessageBox.Show(MYLanguage.Str_SavingFailed, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    End If

                                End If
                            Else
                                ' This message appears when the broker column summaries add up to
                                ' zero or less.
                                XtraMessageBox.Show(MYLanguage.Str_0Quantity, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If
                        Else
                            XtraMessageBox.Show(MYLanguage.Str_ExchangeRateCannotBeZero, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If

                    Else
                        XtraMessageBox.Show(MYLanguage.Str_OrderWithInvalidBrokerFound, MYLanguage.Str_InvalidBroker, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If


            End If

        Catch ex As Exception
            ' When the policy handler returns False, the exception is swallowed and the user sees
            ' no further message from this handler.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
End Class
