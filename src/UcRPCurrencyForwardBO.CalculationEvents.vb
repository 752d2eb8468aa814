' Recalculates a trade-entry screen as the user edits it. It rebuilds a value code from the
' currency and counterparty fields, copies dates into dependent pickers, and recomputes settlement
' amounts and WS profit from face value, forward points and exchange rates. It also switches which
' controls are usable for the two rgOpenClose choices and reruns veto checks. The form-level flags
' bLoad and bWSFlag are shared by these handlers: bLoad stops most recalculation while data is
' loading, and bWSFlag turns on the WS bank and profit paths. Amounts are only computed once both
' cmbCurrPair and cmbHedgeCurr hold text; if either is empty, focus goes back to cmbCurrPair.
Imports System.Data.SqlClient
Imports FendarenCommonLib.ClassCommonLib
Imports FendarenCommonLib.ClassBaseConstant
Imports ObreRo.ClassConstantValue
Imports FendarenServiceRef.DataContract
Imports FendarenServiceRef.FendarenServices.UtilityService

Partial Public Class UcRPCurrencyForwardBO
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Local Variable"

#End Region


#Region "Local Function"

    ''' <summary>
    ''' Builds the value code only when rgOpenClose is on index 0 and no load is running. If
    ''' chkValCode is ticked, the reference number is used as the code. Otherwise the code is
    ''' Curr*Curr1*Curr2*CshCP*DDMMYYYY: a day of 5 and a month of 3 become "0503", followed by the
    ''' year as it stands. If any of the four text fields is empty, the code is cleared.
    ''' </summary>
    Private Sub SetValCode()
        'ValCode
        If rgOpenClose.SelectedIndex = 0 And bLoad = False Then
            If chkValCode.Checked = True Then
                txtValCode.Text = txtRefNo.Text
            Else
                If txtCurr.Text <> "" And txtCurr1.Text <> "" And txtCurr2.Text <> "" And txtCshCP.Text <> "" Then
                    Dim strValCode As String
                    strValCode = txtCurr.Text & "*" & txtCurr1.EditValue & "*" & txtCurr2.EditValue _
                & "*" & txtCshCP.EditValue

                    ' Prefixing "0" and taking the right two characters pads the day and month to
                    ' two digits, so 5 becomes "05" and 12 stays "12".
                    txtValCode.Text = strValCode & "*" & Strings.Right("0" & dtpMaturityDate.DateTime.Day, 2) & Strings.Right("0" & dtpMaturityDate.DateTime.Month, 2) & dtpMaturityDate.DateTime.Year
                Else
                    txtValCode.Text = ""
                End If
            End If
        End If

    End Sub
#End Region


#Region "Event Control"


    ''' <summary>
    ''' The cash counterparty mirrors the text of the selected FI. The value code has to be rebuilt
    ''' after that assignment so that it picks up the new counterparty, and the veto check then runs
    ''' against the updated fields.
    ''' </summary>
    Private Sub cmbFI_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFI.EditValueChanged
        Try
            If cmbFI.EditValue <> "" Then
                txtCshCP.EditValue = cmbFI.Text
            Else
                txtCshCP.EditValue = ""
            End If
            Call SetValCode()

            Call VetoChecking()
        Catch ex As Exception
            ' Every handler here passes the exception to the "PresentationPolicy" policy and
            ' rethrows only when the policy asks for it; otherwise the error is swallowed and the
            ' screen stays as it is.
            Const RETHROW_EXCEPTION As Boolean = True
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy") = RETHROW_EXCEPTION) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' A new trade date overwrites both the accounting date and the spot date, so any earlier
    ''' manual change to those two is lost.
    ''' </summary>
    Private Sub dtpTradeDate_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpTradeDate.EditValueChanged
        Try
            dtpAccDate.EditValue = dtpTradeDate.EditValue
            dtpSpotDate.EditValue = dtpTradeDate.EditValue
        Catch ex As Exception
            Const RETHROW_EXCEPTION As Boolean = True
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy") = RETHROW_EXCEPTION) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' This handler is wired to EditValueChanged of seven controls and picks its work by reading
    ''' sender.name through late binding. The four name blocks below are independent, so one change
    ''' can run more than one block. CalcFaceValue runs the second and fourth blocks, while
    ''' CalcExRateClient and CalcListRefPrice run the first and fourth. CalcFwdPointBnk and
    ''' CalcFwdPtClient match no block, so changing them recalculates nothing.
    ''' </summary>
    Private Sub CalculateControl_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSettledCurr.EditValueChanged, CalcFwdPointBnk.EditValueChanged, CalcFaceValue.EditValueChanged, CalcFwdPtClient.EditValueChanged, CalcExRateClient.EditValueChanged, CalcListRefPrice.EditValueChanged, CalcExRateBnk.EditValueChanged
        Try
            Dim strHedgCurr As String
            Dim dbSettledAmt As Double = 0
            Dim dbWSProfit As Double = 0
            Dim dbCloseRefSettledAmt As Double = 0
            Dim dbRefSettledAmt As Double = 0
            Dim dbSettleBnkAmt As Double = 0
            Dim decFwdPoint As Decimal
            Dim decFwdPrice As Decimal

            ' Client-side settled amount. The checks on face value and client rate, and on the ref
            ' price in the inverse case, keep the reciprocals below from dividing by zero.
            If (sender.name = "CalcExRateClient" Or sender.name = "CalcListRefPrice") And bLoad = False Then
                If cmbCurrPair.Text <> "" And cmbHedgeCurr.Text <> "" Then
                    ' strHedgCurr is the token GetParam returns for index 1 of the pair split on
                    ' "/". When the hedge currency equals it, the direct formula is used;
                    ' otherwise the rates are inverted.
                    strHedgCurr = GetParam(cmbCurrPair.Text, "/", 1).ToString
                    If CalcFaceValue.Value <> 0 And CalcExRateClient.Value <> 0 And (cmbHedgeCurr.Text = strHedgCurr Or CalcListRefPrice.Value <> 0) Then
                        If cmbHedgeCurr.Text = strHedgCurr Then
                            ' Direct case: forward price = points + rate, rounded to 8 places. For
                            ' example, 0.0050 + 1.2000 = 1.2050; with a ref price of 1.1900 and a
                            ' face value of 100000, the amount is (1.2050 - 1.1900) * 100000 =
                            ' 1500, before currency rounding.
                            decFwdPrice = Math.Round(CalcFwdPtClient.Value + CalcExRateClient.Value, 8, MidpointRounding.AwayFromZero)
                            dbSettledAmt = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(((decFwdPrice - CalcListRefPrice.Value) * CalcFaceValue.Value), cmbSettledCurr.EditValue)
                        Else
                            ' Inverse case: the price is points + 1/rate, and it is not rounded to
                            ' 8 places. With points 0 and rate 2, the price is 0.5; with a ref
                            ' price of 2.5, the amount is (0.5 - 0.4) * 100000 = 10000.
                            decFwdPrice = CalcFwdPtClient.Value + (1 / CalcExRateClient.Value)
                            dbSettledAmt = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(((decFwdPrice - (1 / CalcListRefPrice.Value)) * CalcFaceValue.Value), cmbSettledCurr.EditValue)
                        End If

                        CalcSettledAmt.Value = dbSettledAmt

                        'WS Profit
                        If bWSFlag Then
                            ' WS profit = (ref price - WS price) * face. For example, (1.1900 -
                            ' 1.1850) * 100000 = 500, rounded for the settled currency.
                            dbWSProfit = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(((CalcListRefPrice.Value - CalcListWSPrice.Value) * CalcFaceValue.Value), cmbSettledCurr.EditValue)
                            CalcWSProfit.Value = dbWSProfit
                        End If
                    End If


                Else
                    ' Exit Sub skips all later blocks, including the reference amounts in the
                    ' fourth block.
                    cmbCurrPair.Focus()
                    Exit Sub
                End If
            End If

            ' Here the sender is CalcFaceValue, so sender.Value is the face amount. With the WS
            ' flag set, the bank settle amount and the WS profit are recomputed first; the client
            ' settled amount follows.
            If sender.name = "CalcFaceValue" And bLoad = False Then
                If cmbCurrPair.Text <> "" And cmbHedgeCurr.Text <> "" Then
                    strHedgCurr = GetParam(cmbCurrPair.Text, "/", 1).ToString

                    If bWSFlag Then
                        'WS Bank
                        If sender.Value <> 0 And CalcExRateBnk.Value <> 0 Then
                            If cmbHedgeCurr.Text = strHedgCurr Then
                                ' decFwdPoint holds the bank forward price (bank points plus bank
                                ' rate), measured against the WS price rather than the ref price.
                                decFwdPoint = Math.Round(CalcFwdPointBnk.Value + CalcExRateBnk.Value, 8, MidpointRounding.AwayFromZero)

                                dbSettleBnkAmt = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(((decFwdPoint - CalcListWSPrice.Value) * sender.Value), cmbSettledCurr.EditValue)
                            Else
                                decFwdPoint = CalcFwdPointBnk.Value + (1 / CalcExRateBnk.Value)

                                dbSettleBnkAmt = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(((decFwdPoint - (1 / CalcListWSPrice.Value)) * sender.Value), cmbSettledCurr.EditValue)
                            End If

                            CalcSettleBnkAmt.Value = dbSettleBnkAmt

                            dbWSProfit = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(((CalcListRefPrice.Value - CalcListWSPrice.Value) * sender.Value), cmbSettledCurr.EditValue)
                            CalcWSProfit.Value = dbWSProfit
                        End If
                    End If

                    'Ref Amount
                    If sender.Value <> 0 And CalcExRateClient.Value <> 0 And (cmbHedgeCurr.Text = strHedgCurr Or CalcListRefPrice.Value <> 0) Then
                        If cmbHedgeCurr.Text = strHedgCurr Then
                            decFwdPrice = Math.Round(CalcFwdPtClient.Value + CalcExRateClient.Value, 8, MidpointRounding.AwayFromZero)
                            dbSettledAmt = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(((decFwdPrice - CalcListRefPrice.Value) * sender.Value), cmbSettledCurr.EditValue)
                        Else
                            decFwdPrice = CalcFwdPtClient.Value + (1 / CalcExRateClient.Value)
                            dbSettledAmt = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(((decFwdPrice - (1 / CalcListRefPrice.Value)) * sender.Value), cmbSettledCurr.EditValue)
                        End If
                        CalcSettledAmt.Value = dbSettledAmt
                    End If


                Else
                    cmbCurrPair.Focus()
                    Exit Sub
                End If
            End If

            'Ex Rate Bank
            If sender.name = "CalcExRateBnk" And bLoad = False Then
                CalcExRateClient.Value = CalcExRateBnk.Value
                If cmbCurrPair.Text <> "" And cmbHedgeCurr.Text <> "" Then
                    strHedgCurr = GetParam(cmbCurrPair.Text, "/", 1).ToString
                    'WS Bank
                    If bWSFlag Then
                        If sender.Value <> 0 And CalcExRateBnk.Value <> 0 Then
                            If cmbHedgeCurr.Text = strHedgCurr Then
                                ' sender is CalcExRateBnk here, so sender.value is the bank rate.
                                ' The bank and client amounts are both recomputed and stored
                                ' together only when bWSFlag is set.
                                decFwdPoint = Math.Round(CalcFwdPointBnk.Value + sender.value, 8, MidpointRounding.AwayFromZero)
                                dbSettleBnkAmt = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(((decFwdPoint - CalcListWSPrice.Value) * CalcFaceValue.Value), cmbSettledCurr.EditValue)
                                decFwdPrice = Math.Round(CalcFwdPtClient.Value + CalcExRateClient.Value, 8, MidpointRounding.AwayFromZero)
                                dbSettledAmt = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(((decFwdPrice - CalcListRefPrice.Value) * CalcFaceValue.Value), cmbSettledCurr.EditValue)
                            Else
                                decFwdPoint = CalcFwdPointBnk.Value + (1 / sender.Value)
                                dbSettleBnkAmt = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(((decFwdPoint - (1 / CalcListWSPrice.Value)) * CalcFaceValue.Value), cmbSettledCurr.EditValue)
                                decFwdPrice = CalcFwdPtClient.Value + (1 / CalcExRateClient.Value)
                                dbSettledAmt = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(((decFwdPrice - (1 / CalcListRefPrice.Value)) * CalcFaceValue.Value), cmbSettledCurr.EditValue)
                            End If
                            CalcSettledAmt.Value = dbSettledAmt
                            CalcSettleBnkAmt.Value = dbSettleBnkAmt

                            'WS Profit
                            dbWSProfit = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(((CalcListRefPrice.Value - CalcListWSPrice.Value) * CalcFaceValue.Value), cmbSettledCurr.EditValue)
                            CalcWSProfit.Value = dbWSProfit
                        End If
                    End If
                Else
                    cmbCurrPair.Focus()
                    Exit Sub
                End If
            End If

            ' Reference amounts. This block has no bLoad test, so it also runs during loading, and
            ' it is the only block that cmbSettledCurr triggers.
            If sender.name = "CalcListRefPrice" Or sender.name = "CalcFaceValue" Or sender.name = "cmbSettledCurr" Or sender.name = "CalcExRateClient" Then
                If cmbCurrPair.Text <> "" And cmbHedgeCurr.Text <> "" Then
                    strHedgCurr = GetParam(cmbCurrPair.Text, "/", 1).ToString

                    If CalcFaceValue.Value <> 0 And CalcListRefPrice.Value <> 0 Then
                        If cmbHedgeCurr.Text = strHedgCurr Then
                            ' The reference settled amount is the negated ref price times face. A
                            ' ref price of 1.19 and a face value of 100000 give -119000; in the
                            ' inverse case, a ref price of 2.5 gives -(0.4 * 100000) = -40000.
                            dbRefSettledAmt = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(((-CalcListRefPrice.Value) * CalcFaceValue.Value), cmbSettledCurr.EditValue)

                            'SetTlk66-CloseAmt  > (Val(CalcFwdPtClient) + Val(CalcExRateClient)) * Val(CalcFaceValue)
                            If CalcExRateClient.Value <> 0 Then
                                decFwdPrice = Math.Round(CalcFwdPtClient.Value + CalcExRateClient.Value, 8, MidpointRounding.AwayFromZero)
                                ' The close amount is the client forward price times face, for
                                ' example 1.2050 * 100000 = 120500. If the client rate is 0, the
                                ' close amount stays at its initial 0 and 0 is written below.
                                dbCloseRefSettledAmt = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(decFwdPrice * CalcFaceValue.Value, cmbSettledCurr.EditValue)
                            End If
                        Else

                            dbRefSettledAmt = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(((-(1 / CalcListRefPrice.Value)) * CalcFaceValue.Value), cmbSettledCurr.EditValue)

                            If CalcExRateClient.Value <> 0 Then
                                decFwdPrice = CalcFwdPtClient.Value + (1 / CalcExRateClient.Value)
                                dbCloseRefSettledAmt = FendarenServiceRef.FendarenServices.UtilityService.CurrencyRound(decFwdPrice * CalcFaceValue.Value, cmbSettledCurr.EditValue)
                            End If

                        End If
                        calcRefSettleAmt.Value = dbRefSettledAmt
                        calcCloseRefSettleAmt.Value = dbCloseRefSettledAmt
                    End If

                Else
                    ' No Exit Sub is needed here because this is the last block.
                    cmbCurrPair.Focus()
                End If
            End If

        Catch ex As Exception
            Const RETHROW_EXCEPTION As Boolean = True
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy") = RETHROW_EXCEPTION) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The reversal date always follows the reversal accounting date.
    ''' </summary>
    Private Sub dtpRevAccDate_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpRevAccDate.EditValueChanged
        Try
            dtpRevDate.DateTime = dtpRevAccDate.DateTime
        Catch ex As Exception
            Const RETHROW_EXCEPTION As Boolean = True
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy") = RETHROW_EXCEPTION) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Index 0 labels the save button with StrModeSave, and any other index with StrModeUpdate.
    ''' </summary>
    Private Sub cmbTrnType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTrnType.SelectedIndexChanged
        Try
            If cmbTrnType.SelectedIndex = 0 Then
                btnSave.Text = StrModeSave
            Else
                btnSave.Text = StrModeUpdate
            End If
        Catch ex As Exception
            Const RETHROW_EXCEPTION As Boolean = True
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy") = RETHROW_EXCEPTION) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Index 0 allows saving and editing of the hedge tag and value code, which matches SetValCode
    ''' running only on this index. The other index disables saving, enables holding lookup,
    ''' auto-settle and ref-price override, and locks those fields. On both branches, btnEdit is
    ''' enabled, btnReverse is disabled, and both check boxes are cleared.
    ''' </summary>
    Private Sub rgOpenClose_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rgOpenClose.SelectedIndexChanged
        Try
            If rgOpenClose.SelectedIndex = 0 Then
                btnListHolding.Enabled = False
                btnEdit.Enabled = True
                btnReverse.Enabled = False

                chkAutoSettle.Enabled = False
                chkOvrRefPrice.Enabled = False
                btnSave.Enabled = True
                ' bWSFlag decides whether the WS price and WS profit panels are shown. With the
                ' flag set, the client rate is editable on index 0 but not on the other index,
                ' while the bank rate and profit panels do the reverse.
                If bWSFlag = True Then
                    pcListWSPrice.Visible = True
                    pcListRefPrice.Visible = True
                    pcExRateBnk.Enabled = False
                    pcExRateClient.Enabled = False
                    pcWSProfit.Visible = True
                    pcWSProfit.Enabled = False

                    CalcExRateClient.Enabled = True
                Else
                    pcListWSPrice.Visible = False
                    pcListRefPrice.Visible = True
                    pcExRateBnk.Visible = False
                    pcExRateClient.Enabled = False
                End If
                txtHedgeTagKey.Enabled = True
                txtValCode.Enabled = True
                chkValCode.Enabled = True
                chkDeliverFX.Enabled = False
                chkValCode.Checked = False
                chkDeliverFX.Checked = False
                EnableCtrl(objClose, True)
            Else
                btnListHolding.Enabled = True
                btnSave.Enabled = False
                btnEdit.Enabled = True
                btnReverse.Enabled = False
                chkAutoSettle.Enabled = True
                chkOvrRefPrice.Enabled = True
                If bWSFlag = True Then
                    pcListWSPrice.Visible = True
                    pcListRefPrice.Visible = True
                    pcExRateBnk.Enabled = True
                    pcExRateClient.Enabled = True
                    pcWSProfit.Visible = True
                    pcWSProfit.Enabled = True
                    CalcWSProfit.Enabled = True
                    CalcExRateClient.Enabled = False
                Else
                    pcListWSPrice.Visible = False
                    pcListRefPrice.Visible = True
                    pcExRateBnk.Visible = False
                    pcExRateClient.Enabled = True
                End If
                txtHedgeTagKey.Enabled = False
                txtValCode.Enabled = False
                chkValCode.Enabled = False
                chkValCode.Checked = False
                chkDeliverFX.Enabled = True
                chkDeliverFX.Checked = False
                ' Veto results are cleared here, and the controls in objClose are disabled; index
                ' 0 enables them instead.
                txtVeto.Text = ""
                txtVetoErr.Text = ""
                EnableCtrl(objClose, False)
            End If
            ' Runs after either branch, so error marks left from the previous mode are removed.
            RemoveControlError()
        Catch ex As Exception
            Const RETHROW_EXCEPTION As Boolean = True
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy") = RETHROW_EXCEPTION) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Changing the fund reruns the veto check, just as changing the FI does.
    ''' </summary>
    Private Sub cmbFundCode_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFundCode.EditValueChanged
        Try
            VetoChecking()
        Catch ex As Exception
            Const RETHROW_EXCEPTION As Boolean = True
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy") = RETHROW_EXCEPTION) Then
                Throw
            End If
        End Try
    End Sub

#End Region

End Class
