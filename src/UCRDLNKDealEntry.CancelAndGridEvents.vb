' Handles events on a deal-entry control whose grid holds one allocation row per fund for a linked
' deal, typed DLN or DCI by the linked-type radio. Cancelling asks for a last-done yield, then
' saves every grid row again through the derivative service with code "C", marking each row's
' outcome and e-mailing representatives. Editing a row's fund, yield, amount, settle amount or
' handling rate recomputes the dependent cells of the focused row. These recomputations are
' skipped while the shared bSave flag is set. Other handlers allow grid editing only after header
' validation, reset the form, limit tenor input, and pick the Excel basis from the principal
' currency. Every handler passes exceptions to ExceptionPolicy with "PresentationPolicy" and
' rethrows only when the policy returns True.
Imports FendarenServiceRef
Imports DevExpress.Data.Filtering
Imports System.Drawing.Printing
Imports ObreRo.ClientInformationService
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports System.Transactions
Imports Newtonsoft.Json
Imports FendarenCommonLib.FendarenService
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraSpreadsheet.Import.OpenXml
Imports DevExpress.XtraRichEdit.Layout

Partial Public Class UCRDLNKDealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Rows are handled in grid order. A failed save marks that row failed and returns at once, so
    ''' earlier rows stay cancelled and later rows are not sent. In that case neither the success
    ''' message nor Initialize runs.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Try
            Dim sIsSuccess As Boolean
            Dim lUploaded As String

            If MessageBox.Show(MYLanguage.Str_ConfirmCancelTran, MYLanguage.Hdr_DCITranCancel, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Dim lRepMsg As String = ""
                Dim lEmailStatus As String = ""
                lUploaded = "C"
                Dim frmLastPrice As New FormInstructionLastDonePrice
                frmLastPrice.ProductType = "DCI"
                frmLastPrice.ShowDialog()
                ' The dialog is modal, so the result is read only after it closes. It is passed on
                ' divided by 100, so 2.5 becomes 0.025.
                Dim nYield As Double = frmLastPrice.Get_Result()
                ' The upload status and status columns are moved to the front so the outcome of
                ' each row is visible while the loop runs.
                gccUploadStatus.VisibleIndex = 0
                gccStatus.VisibleIndex = 1
                For i = 0 To gvLNKDeal.RowCount - 1
                    With gvLNKDeal
                        ' CInt on the tenor text throws on empty or non-numeric text, and the
                        ' Catch block handles it. txtTenor_KeyPress keeps typed input to digits.
                        ' The start settle date and the invested amount are each passed twice.
                        sIsSuccess = FendarenServices.RadarDerivativeService.SaveLNKFoTrn(.GetRowCellValue(i, gccLnkTrnID), lblDealID.Text, .GetRowCellValue(i, gccFundCode), cmbBaseCurr.Text,
                                                                                       txtAltCurrency.Text, txtStockCode.Text, dtpTradeDate.DateTime, dtpStartSettleDate.DateTime, dtpExpiryDate.DateTime,
                                                                                       dtpMaturityDate.DateTime, dtpStartSettleDate.DateTime, CInt(txtTenor.Text), CDbl(.GetRowCellValue(i, gccAmount)), CDbl(.GetRowCellValue(i, gccYield)), calcYTBank.Value,
                                                                                       calcSpotPrice.Value, calcStrikePrice.Value, CDbl(.GetRowCellValue(i, gccInvAmount)),
                                                                                       CDbl(.GetRowCellValue(i, gccWSProfit)), CDbl(.GetRowCellValue(i, gccInvAmount)),
                                                                                       .GetRowCellValue(i, gccRepresentative), cmbCP.Text, mmRemarks.Text, lUploaded, nYield / 100, "DF", .GetRowCellValue(i, gccInstructionID),
                                                                                       txtTreasuryDealer.Text, cmbCurrencyPair.EditValue, cmbSettCurr.EditValue, calcParticipateRate.Value, cmbUnderlyingAsset.EditValue, cmbExcelBasis.SelectedIndex, txtValCode.Text, sDerType, sTrnCode, calcLNPrice.Value, .GetRowCellValue(i, gccUnderlyingUnit), .GetRowCellValue(i, gccExchgRate), .GetRowCellValue(i, gccIntReceived), chkFXConv.Checked, .GetRowCellValue(i, gccHandlingRate), .GetRowCellValue(i, gccHandlingFee), "")

                        If sIsSuccess Then
                            ' Only rows with a representative get an e-mail. For the others the
                            ' e-mail status column receives "".
                            lEmailStatus = ""
                            If .GetRowCellValue(i, gccRepresentative) <> "" Then
                                SendEmail("C", .GetRowCellValue(i, gccLnkTrnID), lRepMsg, lEmailStatus)
                            End If
                            .SetRowCellValue(i, gccLnkTrnID, .GetRowCellValue(i, gccLnkTrnID))
                            .SetRowCellValue(i, gccUploaded, lUploaded)
                            .SetRowCellValue(i, gccEmailStatus, lEmailStatus)
                            .SetRowCellValue(i, gccStatus, GetStatusDesc(lUploaded))
                            .SetRowCellValue(i, gccUploadStatus, sUploaded)
                        Else
                            .SetRowCellValue(i, gccUploadStatus, sFailed)
                            Return
                        End If
                    End With
                Next
                ' Reached only when every row saved, including the case of an empty grid.
                MessageBox.Show(MYLanguage.Str_CancelSuccessfulContent, MYLanguage.Str_CancelSuccessful, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Initialize()
            End If
        Catch ex As Exception
            ' Throw without an argument rethrows the same exception and keeps its original stack
            ' trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Keeps only backspace (8) and the ASCII digits 48 to 57. Setting Handled drops any other key,
    ''' so typing "a" (97) does nothing.
    ''' </summary>
    Private Sub txtTenor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTenor.KeyPress
        Try
            If Not ((Asc(e.KeyChar) = 8) Or ((Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57))) Then e.Handled = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The derived currency fields are cleared first, so clearing the pair leaves them empty rather
    ''' than stale. GetCurrency refills them only when a pair is selected.
    ''' </summary>
    Private Sub cmbCurrencyPair_EditValueChanged(sender As Object, e As EventArgs) Handles cmbCurrencyPair.EditValueChanged
        Try
            txtAltCurrency.Text = ""
            cmbBaseCurr.SetMyValue("")
            sBaseCurr = ""
            sQuoteCurr = ""

            If cmbCurrencyPair.EditValue <> "" Then
                GetCurrency(cmbCurrencyPair.Text)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub gvDCIDeal_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles gvLNKDeal.CellValueChanged
        Try
            ' A fund code change fills the region, type, veto flag and veto message for the
            ' focused row. The exchange rate uses the trade date when bFO is set and the placement
            ' accounting date otherwise.
            If e.Column.FieldName = "qFundCode" Then
                Dim sRegion As String = ""
                Dim sType As String = ""
                Dim bVeto As Boolean = True
                Dim sErrMsg As String = ""
                SetClientInfo(gvLNKDeal.GetFocusedRowCellValue(gccFundCode), sRegion, sType)
                bVeto = VetoChecking(gvLNKDeal.GetFocusedRowCellValue(gccFundCode), txtStockCode.Text, sErrMsg)
                With gvLNKDeal
                    .SetFocusedRowCellValue(gccClientRegion, sRegion)
                    .SetFocusedRowCellValue(gccClientType, sType)
                    .SetFocusedRowCellValue(gccVeto, bVeto)
                    .SetFocusedRowCellValue(gccVetoErr, sErrMsg)
                    .BestFitColumns()
                End With
                gvLNKDeal.SetFocusedRowCellValue(gccExchgRate, GetExchgRate(gvLNKDeal.GetFocusedRowCellValue(gccFundCode), IIf(bFO, dtpTradeDate.EditValue, dtpPlaceAccDate.EditValue)))
            End If

            ' Skipped while bSave is set (a save running; a refused one clears it), so values being
            ' saved are not recomputed. The invested amount is written first because profit,
            ' interest received and handling fee read it back from the row. Example: amount 10000 at
            ' LN price 0.98 gives 9800.00.
            If (e.Column.FieldName = "Yield" Or e.Column.FieldName = "PrincipalAmt" Or e.Column.FieldName = "OrderYield" Or e.Column.FieldName = "OrderPrincipalAmt") And Not bSave Then
                With gvLNKDeal
                    .SetFocusedRowCellValue(gccInvAmount, Math.Round(.GetFocusedRowCellValue(gccAmount) * calcLNPrice.Value, 2, MidpointRounding.AwayFromZero))
                    .SetFocusedRowCellValue(gccWSProfit, Math.Round(CalcWSProfit(CDbl(calcYTBank.Value), .GetFocusedRowCellValue(gccYield), .GetFocusedRowCellValue(gccInvAmount)), 2, MidpointRounding.AwayFromZero))
                    ' Interest received for DCI is CalcWSProfit with a second yield of 0, based on
                    ' the bank yield or, for wholesale, the row yield. For other types it is
                    ' amount minus invested amount, e.g. 10000 - 9800 = 200.00. IIf evaluates both
                    ' branches, so CalcWSProfit runs in either case.
                    If Not bWholeSale And Not bSave Then
                        .SetFocusedRowCellValue(gccIntReceived, IIf(sDerType = "DCI", Math.Round(CalcWSProfit(CDbl(calcYTBank.Value), 0, .GetFocusedRowCellValue(gccInvAmount)), 2, MidpointRounding.AwayFromZero), Math.Round(.GetFocusedRowCellValue(gccAmount) - .GetFocusedRowCellValue(gccInvAmount), 2, MidpointRounding.AwayFromZero)))
                    ElseIf bWholeSale And Not bSave Then
                        .SetFocusedRowCellValue(gccIntReceived, IIf(sDerType = "DCI", Math.Round(CalcWSProfit(gvLNKDeal.GetFocusedRowCellValue(gccYield), 0, .GetFocusedRowCellValue(gccInvAmount)), 2, MidpointRounding.AwayFromZero), Math.Round(.GetFocusedRowCellValue(gccAmount) - .GetFocusedRowCellValue(gccInvAmount), 2, MidpointRounding.AwayFromZero)))
                    End If
                    ' A zero strike skips the underlying units, which avoids dividing by zero. For
                    ' DLN the units are amount divided by strike, e.g. 10000 / 50 = 200.00. Other
                    ' types need both a currency pair and a base currency and convert through
                    ' UtilityService.
                    If calcStrikePrice.Value <> 0 Then
                        If sDerType = "DLN" Then
                            .SetFocusedRowCellValue(gccUnderlyingUnit, Math.Round(.GetFocusedRowCellValue(gccAmount) / calcStrikePrice.Value, 2, MidpointRounding.AwayFromZero))
                        ElseIf cmbCurrencyPair.EditValue <> "" And cmbBaseCurr.EditValue <> "" Then
                            .SetFocusedRowCellValue(gccUnderlyingUnit, FendarenServices.UtilityService.GetAmountByCcyPairExchg(cmbCurrencyPair.EditValue, cmbBaseCurr.EditValue, .GetFocusedRowCellValue(gccAmount), calcStrikePrice.Value))
                        End If
                    End If
                    ' For DCI the fee is interest received times handling rate divided by a yield:
                    ' the row yield for wholesale, the bank yield otherwise. For example, 200 *
                    ' 0.5 / 2 = 50.00. Other types use invested amount times rate, e.g. 9800 *
                    ' 0.001 = 9.80.
                    If sDerType = "DCI" Then
                        .SetFocusedRowCellValue(gccHandlingFee, Math.Round((.GetFocusedRowCellValue(gccIntReceived) * .GetFocusedRowCellValue(gccHandlingRate)) / (IIf(bWholeSale, .GetFocusedRowCellValue(gccYield), calcYTBank.EditValue)), 2, MidpointRounding.AwayFromZero))
                    Else
                        .SetFocusedRowCellValue(gccHandlingFee, Math.Round(.GetFocusedRowCellValue(gccInvAmount) * .GetFocusedRowCellValue(gccHandlingRate), 2, MidpointRounding.AwayFromZero))
                    End If
                End With
            End If


            ' Only DLN deals outside the bFO mode get here, so the IIf always takes the
            ' amount-minus-invested branch. The two wholesale branches therefore give the same
            ' value.
            If e.Column.FieldName = "SettleAmount" And sDerType = "DLN" And Not bFO And Not bSave Then
                With gvLNKDeal
                    If Not bWholeSale Then
                        .SetFocusedRowCellValue(gccIntReceived, IIf(sDerType = "DCI", Math.Round(CalcWSProfit(CDbl(calcYTBank.Value), 0, .GetFocusedRowCellValue(gccInvAmount)), 2, MidpointRounding.AwayFromZero), Math.Round(.GetFocusedRowCellValue(gccAmount) - .GetFocusedRowCellValue(gccInvAmount), 2, MidpointRounding.AwayFromZero)))
                    ElseIf bWholeSale Then
                        .SetFocusedRowCellValue(gccIntReceived, IIf(sDerType = "DCI", Math.Round(CalcWSProfit(gvLNKDeal.GetFocusedRowCellValue(gccYield), 0, .GetFocusedRowCellValue(gccInvAmount)), 2, MidpointRounding.AwayFromZero), Math.Round(.GetFocusedRowCellValue(gccAmount) - .GetFocusedRowCellValue(gccInvAmount), 2, MidpointRounding.AwayFromZero)))
                    End If
                End With
            End If

            ' A handling rate change recomputes only the fee, with the same formulas used after a
            ' yield or amount change.
            If e.Column.FieldName = "HandlingRate" And Not bSave Then
                If sDerType = "DCI" Then
                    With gvLNKDeal
                        .SetFocusedRowCellValue(gccHandlingFee, Math.Round((.GetFocusedRowCellValue(gccIntReceived) * .GetFocusedRowCellValue(gccHandlingRate)) / (IIf(bWholeSale, .GetFocusedRowCellValue(gccYield), calcYTBank.EditValue)), 2, MidpointRounding.AwayFromZero))
                    End With
                Else
                    With gvLNKDeal
                        .SetFocusedRowCellValue(gccHandlingFee, Math.Round(.GetFocusedRowCellValue(gccInvAmount) * .GetFocusedRowCellValue(gccHandlingRate), 2, MidpointRounding.AwayFromZero))
                    End With
                End If
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Grid editing is switched on only when the header validation provider passes: dvpLNK for
    ''' linked type index 0, dvpDCI otherwise. The check runs on each click, so a header that later
    ''' becomes invalid locks the grid again.
    ''' </summary>
    Private Sub gcLNKDeal_Click(sender As Object, e As EventArgs) Handles gcLNKDeal.Click
        Try
            If rdgLinkedType.SelectedIndex = 0 Then
                If dvpLNK.Validate() Then
                    gvLNKDeal.OptionsBehavior.Editable = True
                Else
                    gvLNKDeal.OptionsBehavior.Editable = False
                End If
            Else
                If dvpDCI.Validate() Then
                    gvLNKDeal.OptionsBehavior.Editable = True
                Else
                    gvLNKDeal.OptionsBehavior.Editable = False
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The linked type is set after Initialize, so these are the values that remain. When
    ''' bDisableDLN is set, the form is forced to DCI (index 1) and the radio is locked. sDerType is
    ''' kept in step with the radio because the grid calculations branch on it.
    ''' </summary>
    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        Try
            Initialize()
            If bDisableDLN Then
                rdgLinkedType.SelectedIndex = 1
                sDerType = "DCI"
                rdgLinkedType.Enabled = False
            Else
                rdgLinkedType.SelectedIndex = 0
                sDerType = "DLN"
                rdgLinkedType.Enabled = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Reruns the veto checks on demand, for example after the stock code changes once rows already
    ''' exist.
    ''' </summary>
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        Try
            RefreshVetoCheck()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Index 0 disables listing holdings. Index 1 enables it and opens the maturity form modally
    ''' with the current derivative type and bFO, so every switch back to index 1 opens that form
    ''' again.
    ''' </summary>
    Private Sub rdgTranType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rdgTranType.SelectedIndexChanged
        Try
            Select Case rdgTranType.SelectedIndex
                Case 0
                    btnListHolding.Enabled = False
                Case 1
                    btnListHolding.Enabled = True
                    Dim frmLNK As New FormLNKMaturity
                    frmLNK.setProductType(sDerType, bFO)
                    frmLNK.ShowDialog()
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' USD or AUD selects Excel basis index 2, any other non-empty currency selects 3, and an empty
    ''' currency clears the selection to -1.
    ''' </summary>
    Private Sub txtPrincipalCurr_EditValueChanged(sender As Object, e As EventArgs) Handles txtPrincipalCurr.EditValueChanged
        Try
            If txtPrincipalCurr.Text <> "" Then
                If txtPrincipalCurr.Text = "USD" Or txtPrincipalCurr.Text = "AUD" Then
                    cmbExcelBasis.SelectedIndex = 2
                Else
                    cmbExcelBasis.SelectedIndex = 3
                End If
            Else
                cmbExcelBasis.SelectedIndex = -1
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


End Class
