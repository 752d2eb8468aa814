' Handles events for a linked-deal entry control that covers two linked types, DLN (index 0) and
' DCI (index 1). The save handler validates the form, drops blank grid rows and checks the entry.
' In front-office mode (bFO) it saves each grid row through SaveLNKFoTrn under a shared deal
' reference, then writes the transaction code, status and email result back into the row;
' otherwise it calls UpdateLNKTran. The date, price and combo handlers keep maturity no earlier
' than start settlement, derive the dependent dates, spread and amounts, and rebuild the stock and
' valuation codes. The handlers share form-level state: bSave, bFO, bNew, bWholeSale, sDerType and
' sTrnCode.
Imports Newtonsoft.Json

Imports DevExpress.XtraEditors

Imports ObreRo.MainMdl
Imports DevExpress.XtraEditors.Controls
Imports FendarenControls

Partial Public Class UCRDLNKDealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region " DECLARATION & CONSTRUCTOR "

#End Region

    ''' <summary>
    ''' Has no Handles clause, so its wiring is elsewhere. The sender is late-bound as Object, so
    ''' Name and ShowPopup are resolved at run time. The Delete button reloads the list with no
    ''' search text and opens it; the Ellipsis button opens a modal form, but only for the
    ''' currency-pair combo.
    ''' </summary>
    Private Sub cmbControl_ButtonPressed(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = ButtonPredefines.Delete Then 'same method to call for Load LOV

                LoadCMB(sender, Nothing)
                sender.ShowPopup()

            ElseIf e.Button.Kind = ButtonPredefines.Ellipsis Then

                ' UCase makes the name match case-insensitive. An Ellipsis press on any other
                ' combo does nothing.
                Select Case UCase(sender.Name)
                    Case "CMBCURRENCYPAIR"
                        Dim SFC As New FormCurrencyPairSdf
                        SFC.ShowDialog()
                End Select

            End If

        Catch ex As Exception
            ' The exception-handling block applies the named policy and returns True when the
            ' exception should be rethrown; each handler below uses the same pattern.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs when typed text is not in the list: the list is reloaded using the text as the filter
    ''' and reopened. In VB a string compared with Nothing is treated as empty, so empty text skips
    ''' the reload.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs)

        Try
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' bSave starts True and is set back to False at each validation exit, so it stays True only
    ''' once validation passes.
    ''' </summary>
    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click

        Try
            Dim sErrMsg As String = ""
            Dim sTrnStatus As String = ""

            bSave = True

            ' Only the validation provider for the selected linked type is checked: index 1 (DCI)
            ' uses dvpDCI and index 0 (DLN) uses dvpLNK.
            If rdgLinkedType.SelectedIndex = 1 Then

                If Not dvpDCI.Validate Then
                    bSave = False
                    Exit Sub
                End If

            ElseIf rdgLinkedType.SelectedIndex = 0 Then

                If Not dvpLNK.Validate Then
                    bSave = False
                    Exit Sub
                End If

            End If

            Dim dtTemp As DataTable = New DataTable
            dtTemp = gcLNKDeal.DataSource
            ' Keeps rows that have a fund code or a non-zero amount; a row with an empty fund code
            ' and an amount of 0 is dropped before ValidateEntry and the save loops run.
            dtTemp.DefaultView.RowFilter = "qFundCode <> '' or " + gccAmount.FieldName + " <> 0"
            ' Rebinding the grid to a copy of the filtered view means the row loops below see only
            ' the kept rows.
            gcLNKDeal.DataSource = dtTemp.DefaultView.ToTable
            If Not ValidateEntry(sErrMsg) Then
                MessageBox.Show(sErrMsg, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Information)
                bSave = False
                Exit Sub
            End If

            ' For non-wholesale deals, every row takes the bank yield from calcYTBank and has its
            ' wholesale profit zeroed before being saved.
            If Not bWholeSale Then
                For iRow As Integer = 0 To gvLNKDeal.RowCount - 1

                    With gvLNKDeal
                        .SetRowCellValue(iRow, gccYield, calcYTBank.EditValue)
                        .SetRowCellValue(iRow, gccWSProfit, 0)
                    End With

                Next
            End If

            If bFO Then

                Dim sLnkTrnCode As String = ""
                Dim sRefNum As String = ""

                CheckSecCodeExist()

                ' Each row saved on this path gets status "F"; GetStatusDesc turns it into the
                ' text shown in the grid.
                sTrnStatus = "F"

                ' Moves the upload status and status columns to the first two positions, so each
                ' row's result is visible after the loop.
                gccUploadStatus.VisibleIndex = 0
                gccStatus.VisibleIndex = 1

                ' The deal reference is fetched from the "PCL" run number only while the label is
                ' empty. A second save after a failure therefore reuses the same reference.
                If lblDealIDDesc.Text = "" Then
                    sRefNum = FendarenServiceRef.FendarenServices.UtilityService.GetFendarenRunNo("PCL")
                    lblDealIDDesc.Text = sRefNum
                    lblDealID.Visible = True
                Else
                    sRefNum = lblDealIDDesc.Text
                End If

                For iRow As Integer = 0 To gvLNKDeal.RowCount - 1

                    With gvLNKDeal

                        ' Each row keeps its own LNK transaction code; a new one is taken only
                        ' when the cell is blank and is written back after a successful save.
                        sLnkTrnCode = .GetRowCellValue(iRow, gccLnkTrnID)
                        If sLnkTrnCode = "" Then

                            sLnkTrnCode = FendarenServiceRef.FendarenServices.UtilityService.GetFendarenRunNo("LNK")

                        End If

                        ' Arguments are positional and must match the service signature. For
                        ' non-DCI deals the currency and currency-pair fields become "N/A", the
                        ' settlement currency replaces the base currency, the participation rate
                        ' replaces the fixed 1, and the underlying asset replaces the pair. The
                        ' investment amount is negated and passed twice, and the start settle date
                        ' is passed twice.
                        If Not FendarenServiceRef.FendarenServices.RadarDerivativeService.SaveLNKFoTrn(sLnkTrnCode, sRefNum, .GetRowCellValue(iRow, gccFundCode),
                                                                         IIf(sDerType = "DCI", cmbBaseCurr.Text, "N/A"),
                                                                         IIf(sDerType = "DCI", txtAltCurrency.Text, "N/A"),
                                                                         txtStockCode.Text,
                                                                         dtpTradeDate.DateTime,
                                                                         dtpStartSettleDate.DateTime,
                                                                         dtpExpiryDate.DateTime,
                                                                         dtpMaturityDate.DateTime,
                                                                         dtpStartSettleDate.DateTime,
                                                                         txtTenor.Text,
                                                                         .GetRowCellValue(iRow, gccAmount),
                                                                         .GetRowCellValue(iRow, gccYield),
                                                                         calcYTBank.Value,
                                                                         calcSpotPrice.Value,
                                                                         calcStrikePrice.Value,
                                                                         -.GetRowCellValue(iRow, gccInvAmount),
                                                                         .GetRowCellValue(iRow, gccWSProfit),
                                                                         -.GetRowCellValue(iRow, gccInvAmount),
                                                                         .GetRowCellValue(iRow, gccRepresentative),
                                                                         cmbCP.Text,
                                                                         mmRemarks.Text,
                                                                         sTrnStatus,
                                                                         0, "DF",
                                                                         .GetRowCellValue(iRow, gccInstructionID),
                                                                         txtTreasuryDealer.Text,
                                                                         IIf(sDerType = "DCI", cmbCurrencyPair.EditValue, "N/A"),
                                                                         IIf(sDerType = "DCI", cmbBaseCurr.EditValue, cmbSettCurr.EditValue),
                                                                         IIf(sDerType = "DCI", 1, calcParticipateRate.Value),
                                                                         IIf(sDerType = "DCI", cmbCurrencyPair.EditValue, cmbUnderlyingAsset.EditValue),
                                                                         cmbExcelBasis.SelectedIndex, txtValCode.Text,
                                                                         sDerType, sTrnCode,
                                                                         calcLNPrice.Value,
                                                                         .GetRowCellValue(iRow, gccUnderlyingUnit),
                                                                         .GetRowCellValue(iRow, gccExchgRate),
                                                                         .GetRowCellValue(iRow, gccIntReceived),
                                                                         chkFXConv.Checked,
                                                                         .GetRowCellValue(iRow, gccHandlingRate),
                                                                         .GetRowCellValue(iRow, gccHandlingFee),
                                                                         "") Then

                            ' A failed row is marked and the sub exits. Earlier rows stay saved
                            ' and marked uploaded, later rows are not attempted, and neither the
                            ' success message nor Initialize runs.
                            .SetRowCellValue(iRow, gccUploadStatus, sFailed)

                            Exit Sub
                        End If

                        Dim sMsg As String = ""
                        Dim sEmailStatus As String = ""

                        ' An email is sent only when the row has a representative; its status is
                        ' then shown in the row.
                        If .GetRowCellValue(iRow, gccRepresentative) <> "" Then
                            SendEmail("TD", sLnkTrnCode, sMsg, sEmailStatus)
                        End If

                        .SetRowCellValue(iRow, gccLnkTrnID, sLnkTrnCode)

                        .SetRowCellValue(iRow, gccUploaded, sTrnStatus)
                        .SetRowCellValue(iRow, gccEmailStatus, sEmailStatus)
                        .SetRowCellValue(iRow, gccStatus, GetStatusDesc(sTrnStatus))

                        .SetRowCellValue(iRow, gccUploadStatus, sUploaded)

                    End With

                Next

                ' Reached only when every row has saved, followed by Initialize.
                MessageBox.Show(MYLanguage.Str_RecordSaved, MYLanguage.Str_SuccessfulSaved, MessageBoxButtons.OK, MessageBoxIcon.Information)

                Initialize()

            Else

                ' Outside front-office mode, the security code check runs only for a new entry,
                ' then UpdateLNKTran does the save.
                If bNew Then
                    CheckSecCodeExist()
                End If

                UpdateLNKTran()

            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub dtpDateEdit_Validated(sender As Object, e As System.EventArgs) Handles dtpTradeDate.Validated, dtpStartSettleDate.Validated, dtpMaturityDate.Validated
        Try

            ' When both dates are set and maturity is before start settlement, maturity is reset
            ' to the start settle date. The early exit also skips the derived dates and the tenor.
            If Not dtpMaturityDate.EditValue = Nothing And Not dtpStartSettleDate.EditValue = Nothing Then
                If dtpMaturityDate.EditValue < dtpStartSettleDate.EditValue Then
                    MessageBox.Show(MYLanguage.Str_InvalidMaturityDate, MYLanguage.Str_InvalidDate, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    dtpMaturityDate.EditValue = dtpStartSettleDate.EditValue
                    Exit Sub
                End If
            End If

            HandleBackDateAccDate()

            Select Case sender.name
                Case "dtpMaturityDate"
                    ' The expiry date is the work day at offset -2 from maturity, as returned by
                    ' the utility service for the global country code.
                    dtpExpiryDate.DateTime = FendarenServiceRef.FendarenServices.UtilityService.GetWorkDay(dtpMaturityDate.EditValue, -2, sGlobalCountryCode)
                    HandleMaturityDate()
                Case "dtpTradeDate"
                    ' The start settle date is the work day at offset +2 from the trade date.
                    ' Because this moves start settlement, maturity is checked against it again.
                    dtpStartSettleDate.DateTime = FendarenServiceRef.FendarenServices.UtilityService.GetWorkDay(dtpTradeDate.EditValue, 2, sGlobalCountryCode)
                    If Not dtpMaturityDate.EditValue = Nothing AndAlso dtpMaturityDate.EditValue < dtpStartSettleDate.EditValue Then
                        MessageBox.Show(MYLanguage.Str_InvalidMaturityDate, MYLanguage.Str_InvalidDate, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        dtpMaturityDate.EditValue = dtpStartSettleDate.EditValue
                        Exit Sub
                    End If
            End Select

            ' Tenor is recalculated only when no date was corrected above.
            CalcTenor() 'Tenor

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Clears the form, then opens the listing in reverse mode as a modal dialog.
    ''' </summary>
    Private Sub btnReverse_Click(sender As System.Object, e As System.EventArgs) Handles btnReverse.Click
        Try
            Initialize()

            Dim SFL As New FormLNKListing

            SFL.SetRevFlag(True)
            SFL.ShowDialog()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    ''' <summary>
    ''' A new principal recomputes interest, then the investment amount, then the underlying units,
    ''' in that order.
    ''' </summary>
    Private Sub calc_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles calcPrincipalAmt.EditValueChanged
        Try
            Recalc("INTEREST")
            Recalc("INVAMOUNT")
            Recalc("UNDERLYINGUNIT")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub calcStrikeRate_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles calcSpotPrice.EditValueChanged, calcStrikePrice.EditValueChanged
        Try
            ' Both prices must be non-zero, otherwise the spread is 0. For DCI the difference is
            ' scaled to pips: strike 1.3550 and spot 1.3500 give 0.0050 × 10000 = 50. Other types
            ' keep the raw difference: 105 − 100 = 5.
            If calcSpotPrice.Value <> 0 And calcStrikePrice.Value <> 0 Then

                If sDerType = "DCI" Then
                    calcPipSpread.Value = CDbl((calcStrikePrice.Value - calcSpotPrice.Value) * 10000)
                Else
                    calcPipSpread.Value = CDbl((calcStrikePrice.Value - calcSpotPrice.Value))
                End If
            Else
                calcPipSpread.Value = 0
            End If

            Recalc("UNDERLYINGUNIT")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub calcPipSpread_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles calcPipSpread.EditValueChanged

        Try

            ' A negative spread (strike below spot) is shown in red.
            If calcPipSpread.Value < 0 Then
                calcPipSpread.ForeColor = Color.Red
            Else
                calcPipSpread.ForeColor = Color.Black
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub


    ''' <summary>
    ''' Shared by three combos and the linked-type radio group. On each change it rebuilds the stock
    ''' code, the valuation code and the type-dependent enabled state.
    ''' </summary>
    Private Sub Cmb_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles cmbCP.EditValueChanged, cmbBaseCurr.EditValueChanged, cmbSettCurr.EditValueChanged, rdgLinkedType.SelectedIndexChanged
        Try
            Dim sStockCode2 As String = ""


            If cmbCP.Text <> "" Then
                ' Looks up the counterparty's code, which becomes the last segment of the stock
                ' code; without a counterparty the stock code stays empty.
                sStockCode2 = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("CshCP", "aaCshCounterPartyPdf", "qCPCode", cmbCP.Text, "")
            Else
                sStockCode2 = ""
            End If

            ' Changing the base currency sets the principal currency and derives the alternate
            ' currency as the other side of the selected currency pair.
            If sender.name = "cmbBaseCurr" Then
                txtPrincipalCurr.Text = sender.editvalue
                txtAltCurrency.Text = GetOtherCurrency(cmbCurrencyPair.EditValue, sender.EditValue)
            End If

            If sender.name = "cmbSettCurr" Then
                txtPrincipalCurr.Text = sender.editvalue
            End If

            If rdgLinkedType.SelectedIndex = 0 Then

                txtStockCode.Text = ""
                txtValCode.Text = ""
                sDerType = "DLN"
                ' A DLN code is built as type, settlement currency and counterparty code:
                ' settlement USD and code ABC give "DLN*USD*ABC". The valuation code is the
                ' underlying asset.
                If sStockCode2 <> "" And cmbSettCurr.EditValue <> "" Then
                    txtStockCode.Text = "DLN*" & cmbSettCurr.EditValue & "*" & sStockCode2
                    txtPrincipalCurr.Text = cmbSettCurr.EditValue
                    txtValCode.Text = cmbUnderlyingAsset.EditValue
                End If

                chkFXConv.Enabled = False
                calcLNPrice.Enabled = True
            ElseIf rdgLinkedType.SelectedIndex = 1 Then

                txtStockCode.Text = ""
                txtValCode.Text = ""
                sDerType = "DCI"
                ' A DCI code adds the alternate currency: base AUD, alternate USD and code ABC
                ' give "DCI*AUD*USD*ABC". The stock code doubles as the valuation code.
                If sStockCode2 <> "" And txtAltCurrency.Text <> "" And cmbBaseCurr.EditValue <> "" Then
                    txtStockCode.Text = "DCI*" & cmbBaseCurr.EditValue & "*" & txtAltCurrency.Text & "*" & sStockCode2
                    txtPrincipalCurr.Text = cmbBaseCurr.EditValue
                    txtValCode.Text = txtStockCode.Text
                End If

                ' DCI fixes the LN price at 1 and locks it, while DLN leaves it editable and
                ' disables FX conversion.
                calcLNPrice.Value = 1
                calcLNPrice.Enabled = False

                chkFXConv.Enabled = True

            End If

            ' Outside front-office mode, the expiry rate is editable only for DCI. The FX
            ' conversion box is cleared on every change for both types.
            If Not bFO Then

                If sDerType = "DCI" Then
                    calcExpiryRate.Enabled = True
                    chkFXConv.Enabled = True
                    chkFXConv.Checked = False
                Else
                    calcExpiryRate.Enabled = False
                    chkFXConv.Enabled = False
                    chkFXConv.Checked = False
                End If

            End If

            RefreshVetoCheck()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnList_Click(sender As System.Object, e As System.EventArgs) Handles btnList.Click

        Try
            Initialize()

            ' Marks the entry as existing before loading, so a later back-office save skips the
            ' security code check.
            bNew = False
            GetLNKTrn(bFO)

        Catch ex As Exception
            ' On failure bSave is cleared, so the form is not treated as saved.
            bSave = False
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
