' Keeps the linked-deal entry screen consistent by recalculating header fields and per-row grid
' cells, loading pending instructions into the grid and checking fund limits. Recalc is keyed by a
' case name and writes rounded values back into the gvLNKDeal rows, several of which read cells
' written by other cases. LoadInstruction rebuilds DTLNK from the selected instructions, fills the
' header from the first one and then derives dates, basis and veto flags. GetExchgRate and
' VetoChecking are per-fund helpers that Recalc and RefreshVetoCheck call once per row, while
' LoadCMB fills the combo boxes with filtered lookup lists.
Imports System.ServiceModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting.Shape

Imports FendarenCommonLib.ExceptionManagement
Imports ObreRo.Radar
Imports FendarenServiceRef

Partial Public Class UCRDLNKDealEntry
    Inherits XtraUserControl


    ''' <summary>
    ''' Every value is rounded to two decimals with MidpointRounding.AwayFromZero, so a midpoint
    ''' such as 0.125 becomes 0.13 rather than the banker's 0.12.
    ''' </summary>
    Private Sub Recalc(ByVal v_sType As String)
        ' No recalculation happens while bSave is True, so grid values are not changed while a
        ' save runs; a refused save clears it. An unknown v_sType also changes nothing.
        If bSave = True Then Exit Sub

        Select Case v_sType
            ' Runs only when a tenor has been entered and the deal is wholesale. Each row's profit
            ' comes from the header calcYTBank value together with that row's own yield and
            ' invested amount.
            Case "WSPROFIT"
                If txtTenor.Text <> "" And bWholeSale Then
                    For i As Integer = 0 To gvLNKDeal.RowCount - 1
                        With gvLNKDeal
                            .SetRowCellValue(
                                i,
                                gccWSProfit,
                                Math.Round(
                                    (CalcWSProfit(Convert.ToDouble(calcYTBank.Value),
                                                  .GetRowCellValue(i, gccYield),
                                                  .GetRowCellValue(i, gccInvAmount))),
                                    2,
                                    MidpointRounding.AwayFromZero
                                )
                            )
                        End With
                    Next
                End If
            Case "INTEREST"
                ' For DCI the header interest comes from CalcWSProfit on the principal. Otherwise
                ' it is the principal's discount to price: 100000 at a price of 0.98 gives 100000
                ' × 0.02 = 2000.00.
                calcIntAmount.EditValue =
                    IIf(sDerType = "DCI",
                        Math.Round(
                                    (CalcWSProfit(calcYTBank.EditValue,
                                                  0,
                                                  calcPrincipalAmt.EditValue)),
                                    2,
                                    MidpointRounding.AwayFromZero
                                ),
                        Math.Round(calcPrincipalAmt.Value * (1 - calcLNPrice.Value), 2, MidpointRounding.AwayFromZero))

                ' The row interest follows the same DCI rule as the header. Wholesale rows use
                ' their own yield, while other rows use the header calcYTBank value. Non-DCI rows
                ' take Amount minus InvAmount, so they depend on the INVAMOUNT case having run
                ' first.
                If txtTenor.Text <> "" Then
                    If bWholeSale Then
                        For i As Integer = 0 To gvLNKDeal.RowCount - 1
                            With gvLNKDeal
                                .SetRowCellValue(i, gccIntReceived,
                                             IIf(sDerType = "DCI",
                                             Math.Round(
                                             (CalcWSProfit(.GetRowCellValue(i, gccYield), 0, .GetRowCellValue(i, gccInvAmount))), 2,
                                             MidpointRounding.AwayFromZero),
                                             Math.Round(.GetRowCellValue(i, gccAmount) - .GetRowCellValue(i, gccInvAmount), 2,
                                             MidpointRounding.AwayFromZero)))
                            End With
                        Next
                    Else
                        For i As Integer = 0 To gvLNKDeal.RowCount - 1
                            With gvLNKDeal
                                .SetRowCellValue(i, gccIntReceived,
                                             IIf(sDerType = "DCI",
                                             Math.Round(
                                             (CalcWSProfit(Convert.ToDouble(calcYTBank.Value), 0, .GetRowCellValue(i, gccInvAmount))), 2,
                                             MidpointRounding.AwayFromZero),
                                             Math.Round(.GetRowCellValue(i, gccAmount) - .GetRowCellValue(i, gccInvAmount), 2,
                                             MidpointRounding.AwayFromZero)))
                            End With
                        Next
                    End If
                End If

            ' For DCI the fee reads gccIntReceived, so it reflects whatever the INTEREST case last
            ' wrote. An example: interest 500 × rate 0.01 / yield 0.05 = 100.00.
            Case "HANDLINGFEE"
                If sDerType = "DCI" Then
                    For i As Integer = 0 To gvLNKDeal.RowCount - 1
                        With gvLNKDeal
                            .SetRowCellValue(i, gccHandlingFee,
                            Math.Round(
                            .GetRowCellValue(i, gccIntReceived) * .GetRowCellValue(i, gccHandlingRate) / IIf(bWholeSale, .GetRowCellValue(i, gccYield), calcYTBank.EditValue), 2,
                            MidpointRounding.AwayFromZero))
                        End With

                    Next
                Else
                    ' Outside DCI the fee is the invested amount times the rate, for example 98000
                    ' × 0.001 = 98.00.
                    For i As Integer = 0 To gvLNKDeal.RowCount - 1
                        With gvLNKDeal
                            .SetRowCellValue(i, gccHandlingFee,
                            Math.Round(
                                     (.GetRowCellValue(i, gccInvAmount) * .GetRowCellValue(i, gccHandlingRate)), 2,
                            MidpointRounding.AwayFromZero))
                        End With

                    Next
                End If

            Case "INVAMOUNT"
                ' A zero price leaves the existing invested amounts untouched instead of zeroing
                ' them. An example: amount 100000 × price 0.98 = 98000.00.
                If calcLNPrice.Value <> 0 Then
                    For i As Integer = 0 To gvLNKDeal.RowCount - 1
                        With gvLNKDeal
                            .SetRowCellValue(i, gccInvAmount,
                                             Math.Round(.GetRowCellValue(i, gccAmount) * calcLNPrice.Value, 2,
                                                            MidpointRounding.AwayFromZero))
                        End With
                    Next
                End If

            Case "UNDERLYINGUNIT"
                ' A zero strike price skips the case entirely, which avoids a division by zero.
                If calcStrikePrice.Value <> 0 Then
                    ' For DLN the units are amount divided by strike, both for the header and for
                    ' each row, so 100000 / 25 gives 4000.00.
                    If sDerType = "DLN" Then
                        calcUnderlyingUnit.EditValue = Math.Round(calcPrincipalAmt.EditValue / calcStrikePrice.Value, 2, MidpointRounding.AwayFromZero)

                        For i As Integer = 0 To gvLNKDeal.RowCount - 1
                            With gvLNKDeal
                                .SetRowCellValue(i, gccUnderlyingUnit,
                                                 Math.Round(.GetRowCellValue(i, gccAmount) / calcStrikePrice.Value, 2,
                                                            MidpointRounding.AwayFromZero))
                            End With
                        Next
                    Else
                        ' Other derivative types convert through the utility service using the
                        ' currency pair and base currency. The conversion runs only when both
                        ' combos have a value.
                        If cmbCurrencyPair.EditValue <> "" And cmbBaseCurr.EditValue <> "" Then
                            calcUnderlyingUnit.EditValue = FendarenServices.UtilityService.GetAmountByCcyPairExchg(cmbCurrencyPair.EditValue, cmbBaseCurr.EditValue, calcPrincipalAmt.EditValue, calcStrikePrice.Value)
                            For i As Integer = 0 To gvLNKDeal.RowCount - 1
                                With gvLNKDeal
                                    .SetRowCellValue(i, gccUnderlyingUnit,
                                                 FendarenServices.UtilityService.GetAmountByCcyPairExchg(cmbCurrencyPair.EditValue, cmbBaseCurr.EditValue, .GetRowCellValue(i, gccAmount), calcStrikePrice.Value))
                                End With
                            Next

                        End If

                    End If
                End If

            Case "EXCHGRATE"
                ' This is the same currency precondition that GetExchgRate checks. Rows with no
                ' fund code keep their current rate.
                If (sDerType = "DLN" And cmbSettCurr.EditValue <> "") Or (sDerType = "DCI" And cmbBaseCurr.EditValue <> "") Then
                    With gvLNKDeal
                        For i As Integer = 0 To gvLNKDeal.RowCount - 1
                            If .GetRowCellValue(i, gccFundCode) <> "" Then
                                ' Front-office mode prices at the trade date, and otherwise at the
                                ' placement accounting date.
                                .SetRowCellValue(i, gccExchgRate,
                             GetExchgRate(.GetRowCellValue(i, gccFundCode), IIf(bFO, dtpTradeDate.EditValue, dtpPlaceAccDate.EditValue)))
                            End If
                        Next

                    End With
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Loads one or more instructions selected by ID into the deal grid as a single deal. It
    ''' refuses the load unless every instruction describes the same product and all of them are
    ''' pending.
    ''' </summary>
    Private Sub LoadInstruction(v_sInstructionID As String)
        Try
            Dim bSameProd As Boolean = True
            Dim sFundClientCode As String = ""
            Dim sFundClientName As String = ""

            ' dTotalOrder is reset and then accumulated per row, and the sum becomes the header
            ' principal.
            dTotalOrder = 0

            ' The grid is detached while DTLNK is rebuilt. After a rejected selection it stays
            ' detached and the table stays empty.
            gcLNKDeal.DataSource = Nothing

            DTLNK.Rows.Clear()

            Dim oRow As DataRow
            Dim oInst As RS_RadarPortFolio.DsProGenFo.FoAAAInstructionTrnDataTable =
            FendarenServices.RadarPortFolioService.GetFoAAAInstructionTrnByMultipleID(v_sInstructionID)

            If oInst.Rows.Count > 0 Then
                ' Comparing each row with the next is enough to prove that all rows match, because
                ' equality carries through the chain. A single row skips the loop, so its status
                ' is checked only by the test inside the next loop.
                For k = 0 To oInst.Rows.Count - 2
                    If oInst(k).DCI_CurrencyPair <> oInst(k + 1).DCI_CurrencyPair Then
                        bSameProd = False
                        Exit For
                    ElseIf oInst(k).DCI_BaseCurrency <> oInst(k + 1).DCI_BaseCurrency Then
                        bSameProd = False
                        Exit For
                    ElseIf oInst(k).DCI_AltCurrency <> oInst(k + 1).DCI_AltCurrency Then
                        bSameProd = False
                        Exit For
                    ElseIf oInst(k).DCI_Tenor <> oInst(k + 1).DCI_Tenor Then
                        bSameProd = False
                        Exit For
                    ElseIf oInst(k).qCPCode <> oInst(k + 1).qCPCode Then
                        bSameProd = False
                        Exit For
                    ElseIf oInst(k).Status <> "PENDING" Or oInst(k + 1).Status <> "PENDING" Then
                        bSameProd = False
                        Exit For
                    End If
                Next
            End If


            ' An empty result also ends here and shows the invalid-selection message.
            If bSameProd AndAlso oInst.Rows.Count > 0 Then

                For i = 0 To oInst.Rows.Count - 1


                    If oInst(0).Status <> "PENDING" Then
                        MessageBox.Show(MYLanguage.Str_StatusMustBePending, MYLanguage.Hdr_Validation, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If

                    ' Loading from instructions fixes the linked type to index 1 and locks that
                    ' choice.
                    rdgLinkedType.SelectedIndex = 1
                    rdgLinkedType.Enabled = False

                    oRow = DTLNK.NewRow
                    oRow("qFundCode") = oInst(i).qFundCode
                    oRow("PrincipalAmt") = oInst(i).Unit
                    oRow("Yield") = oInst(i).DCI_Yield
                    oRow("qRepresentativeID") = oInst(i).qRepresentativeID
                    oRow("qInstructionID") = oInst(i).qInstructionID
                    oRow("Status") = oInst(i).Status
                    ' A blank qDciTrnID together with Uploaded = "I" marks each row as coming from
                    ' an instruction and not yet tied to a deal transaction.
                    oRow("qDciTrnID") = ""
                    SetClientInfo(oInst(i).qFundCode, sFundClientCode, sFundClientName)
                    oRow("ClientRegion") = sFundClientCode
                    oRow("ClientType") = sFundClientName
                    oRow("Uploaded") = "I"
                    oRow("UploadStatus") = sPending

                    dTotalOrder += oInst(i).Unit

                    DTLNK.Rows.Add(oRow)
                Next

                ' Header fields come only from the first instruction, which is valid because the
                ' earlier loop proved all rows share these values.
                dtpTradeDate.EditValue = oInst(0).TradeDate
                cmbCurrencyPair.SetMyValue(oInst(0).DCI_CurrencyPair)
                cmbBaseCurr.SetMyValue(oInst(0).DCI_BaseCurrency)
                txtAltCurrency.Text = oInst(0).DCI_AltCurrency
                calcSpotPrice.Value = CDec(oInst(0).DCI_SpotRate)
                calcStrikePrice.Value = CDec(oInst(0).DCI_StrikeRate)
                ' The pip spread is scaled by 10000. A strike of 1.0950 against a spot of 1.0900
                ' gives 0.0050 × 10000 = 50.
                calcPipSpread.Value = CDec((oInst(0).DCI_StrikeRate - oInst(0).DCI_SpotRate) * 10000)
                txtTenor.Text = oInst(0).DCI_Tenor
                cmbCP.SetMyValue(oInst(0).qCPCode)
                calcPrincipalAmt.Value = CDec(dTotalOrder)

                gcLNKDeal.DataSource = DTLNK

                ' Start settlement is two working days after the trade date and maturity is the
                ' tenor in calendar days after that. Expiry is two working days before maturity,
                ' so each date depends on the one before it.
                dtpStartSettleDate.EditValue = FendarenServices.UtilityService.GetWorkDay(dtpTradeDate.EditValue, 2, sGlobalCountryCode)
                dtpMaturityDate.EditValue = DateAdd(DateInterval.Day, oInst(0).DCI_Tenor, dtpStartSettleDate.EditValue)
                dtpExpiryDate.EditValue = FendarenServices.UtilityService.GetWorkDay(dtpMaturityDate.EditValue, -2, sGlobalCountryCode)

                ' Both calls run only after the grid is bound again, since RefreshVetoCheck reads
                ' the fund codes from the grid rows.
                GetBasis()
                RefreshVetoCheck()

            Else

                MessageBox.Show(MYLanguage.Str_InvalidSelection, MYLanguage.Hdr_Validation, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub

            End If

        Catch ex As Exception
            ' The exception policy decides whether the error is rethrown or swallowed. When it is
            ' swallowed the screen keeps whatever state was reached before the failure.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
            Exit Sub
        End Try
    End Sub

    Private Sub UCRPDDCIDealEntry_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        HandleAppearance()
        HandleWSAppearance()

        ' The instruction column, the representative column and the instruction button show only
        ' when the screen is in front-office mode and is wholesale.
        If bFO = False Or bWholeSale = False Then
            gccInstructionID.Visible = False
            gccRepresentative.Visible = False
            btnInstruction.Visible = False
        End If
        Initialize()

    End Sub


    ''' <summary>
    ''' Returns 0 when the required currency is not set, because dExchgRate is never assigned in
    ''' that case. The rate converts from the fund's currency to the base currency for DCI, or to
    ''' the settlement currency otherwise.
    ''' </summary>
    Private Function GetExchgRate(v_sFundCode As String, v_dtAccDate As Date) As Double
        Dim dExchgRate As Double
        If (sDerType = "DLN" And cmbSettCurr.EditValue <> "") Or (sDerType = "DCI" And cmbBaseCurr.EditValue <> "") Then
            Dim sFundCurr As String
            Dim iRateModel As Int32 = 0


            sFundCurr = FendarenServices.UtilityService.GetFundCurrency(v_sFundCode)

            iRateModel = FendarenServices.UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", v_sFundCode, "")


            dExchgRate = FendarenServices.UtilityService.GetExchangeRate(v_dtAccDate, sFundCurr, IIf(sDerType = "DCI", cmbBaseCurr.EditValue, cmbSettCurr.EditValue), 1, "T", 2, "", "", 1)
        End If
        Return dExchgRate
    End Function

    ''' <summary>
    ''' Returns True with an empty message for a blank fund code, so rows without a fund are never
    ''' flagged. Otherwise the limit engine decides for the fund and stock pair under the "LNK"
    ''' type, and a failure message is prefixed with the result.
    ''' </summary>
    Private Function VetoChecking(ByVal v_sFundCode As String, ByVal v_sStockCode As String, ByRef v_sVetoErr As String) As Boolean
        VetoChecking = True
        v_sVetoErr = ""

        If v_sFundCode = "" Then Exit Function

        VetoChecking = FendarenServices.LimitEngineService.GetVetoByFundStock(v_sFundCode, v_sStockCode, v_sVetoErr, "LNK")

        If VetoChecking = False Then
            v_sVetoErr = VetoChecking & " - " & v_sVetoErr
        Else
            v_sVetoErr = VetoChecking
        End If

    End Function

    ''' <summary>
    ''' Every grid row is rechecked against the current stock code and its flag and message are
    ''' overwritten. Columns are then refitted to the new message text.
    ''' </summary>
    Private Sub RefreshVetoCheck()
        Dim bVeto As Boolean = True
        Dim sVetoErr As String = ""

        With gvLNKDeal
            For i As Integer = 0 To gvLNKDeal.RowCount - 1
                bVeto = VetoChecking(.GetRowCellValue(i, gccFundCode), txtStockCode.Text, sVetoErr)
                .SetRowCellValue(i, gccVeto, bVeto)
                .SetRowCellValue(i, gccVetoErr, sVetoErr)
            Next
        End With
        gvLNKDeal.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Picks the lookup by the control's name in upper case, so a combo with an unlisted name loads
    ''' nothing. Single quotes in values placed inside filter text are doubled before use.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)

        Select Case UCase(v_ObjCmb.Name)
            Case "CMBFUNDCODE"
                ' The fund list is limited to funds returned for the current user's ID. The client
                ' code and name are passed along with it.
                QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, " qFundCode IN (SELECT qFundCode " _
                                                  & " FROM dbo.fn_GetFundListByUser('" & Replace(CStr(SecurityManager.CurrentUser.U_ID), "'", "''") & "') AS Fund)", , sFundClientCode & "|" & sFundClientName)

            Case "CMBCP"
                QuickCMBLoad("CSHCPPDF", v_ObjCmb, v_sKey)

            Case "CMBBASECURR", "CMBALTERNATECURR"
                ' Base and alternate currency choices are limited to the two currencies held in
                ' sBaseCurr and sQuoteCurr.
                QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, "qCurrencyCode IN ('" & Replace(sBaseCurr, "'", "''") & "','" & Replace(sQuoteCurr, "'", "''") & "')")

            Case "CMBSETTCURR"
                QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey)

            Case "CMBUNDERLYINGASSET"
                QuickCMBLoad("STOCKSDF", v_ObjCmb, v_sKey, "Inactive = 0")

            Case "CMBREPRESENTATIVE"
                QuickCMBLoad("REPRESENTATIVESDF", v_ObjCmb, v_sKey)
            Case "CMBCURRENCYPAIR"
                QuickCMBLoad("CURRENCYPAIRSDF", v_ObjCmb, v_sKey)
        End Select


    End Sub


End Class
