' Part of a deal entry user control for linked deals: it loads a linked deal picked from one of
' two listing dialogs into a grid and the edit fields, adjusts and checks the maturity date, works
' out tenor, looks up a default bank account and clears validation errors. GetLNKTrn is the main
' path: it fills the grid rows and the header controls, then calls HandleMaturityDate and
' CalcTenor so the lock state and tenor follow the loaded dates. HandleMaturityDate in turn calls
' Recalc. Class-level state shared with the rest of the control includes bSave, dTotalOrder,
' dtBizDate, DTLNK, sTrnID and sParcelID.
Imports DevExpress.XtraEditors
Imports FendarenControls
Imports FendarenServiceRef
Imports Microsoft.VisualBasic
Partial Public Class UCRDLNKDealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl


    ''' <summary>
    ''' Sets the wholesale controls in objWS to show or hide with bWholeSale, then makes either the
    ''' objWSGrid or the objGrid columns visible in their collection order. The other column set is
    ''' not hidden here. Members are reached late bound through Object.
    ''' </summary>
    Private Sub HandleWSAppearance()

        ' Running visible index, so three columns in a set end up at positions 0, 1 and 2 in the
        ' order the collection returns them.
        Dim iANdx As Integer = 0
        For Each oWS As Object In objWS
            oWS.visible = bWholeSale
        Next
        If bWholeSale Then
            For Each oWSGrid As Object In objWSGrid
                oWSGrid.visible = True
                oWSGrid.visibleindex = iANdx
                iANdx += 1
            Next
        Else
            For Each oGrid As Object In objGrid
                oGrid.visible = True
                oGrid.visibleindex = iANdx
                iANdx += 1
            Next

        End If

    End Sub

    ''' <summary>
    ''' Copies the trade date into the placement accounting date and the maturity date into the
    ''' maturity accounting date.
    ''' </summary>
    Private Sub HandleBackDateAccDate()
        dtpPlaceAccDate.EditValue = dtpTradeDate.EditValue
        dtpMatAccDate.EditValue = dtpMaturityDate.EditValue
    End Sub
    ''' <summary>
    ''' Moves the maturity date onto a work day for sGlobalCountryCode and tells the user if it
    ''' moved. It then locks or unlocks the maturity accounting date, and for DCI the expiry rate
    ''' and FX conversion, depending on whether maturity is on or before dtBizDate. Both branches
    ''' end with Recalc("INTEREST").
    ''' </summary>
    Private Sub HandleMaturityDate()
        ' Despite its name, dToday holds the maturity date as it was before the work-day
        ' adjustment, so it can be compared afterwards.
        Dim dToday As Date
        dToday = dtpMaturityDate.EditValue
        dtpMaturityDate.EditValue = FendarenServices.UtilityService.GetWorkDay(dtpMaturityDate.EditValue, 0, sGlobalCountryCode)
        ' A difference means GetWorkDay with offset 0 returned a different day than the one
        ' entered, so the shown date has already been replaced when the message appears.
        If dtpMaturityDate.EditValue <> dToday Then
            MessageBox.Show(MYLanguage.Str_InvalidDCIMaturity, MYLanguage.Str_InvalidDate, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        ' A maturity on or before the business date (already reached) unlocks the maturity
        ' accounting date. For DCI it also unlocks the expiry rate and lets FX conversion be
        ' chosen, starting unchecked.
        If dtpMaturityDate.EditValue <= dtBizDate Then
            If sDerType = "DCI" Then
                calcExpiryRate.Properties.ReadOnly = False
                calcExpiryRate.BackColor = Color.White
                chkFXConv.Checked = False
                chkFXConv.Enabled = True
            End If
            dtpMatAccDate.Properties.ReadOnly = False
            dtpMatAccDate.BackColor = Color.LightGoldenrodYellow
            Recalc("INTEREST")
        Else
            ' A future maturity locks these fields again with the grey WhiteSmoke background, and
            ' FX conversion is unchecked and disabled.
            If sDerType = "DCI" Then
                calcExpiryRate.Properties.ReadOnly = True
                calcExpiryRate.BackColor = Color.WhiteSmoke
                chkFXConv.Checked = False
                chkFXConv.Enabled = False
            End If
            dtpMatAccDate.Properties.ReadOnly = True
            dtpMatAccDate.BackColor = Color.WhiteSmoke
            Recalc("INTEREST")
        End If
    End Sub
    ''' <summary>
    ''' Returns the default bank account for a fund in a currency. When the currency equals the
    ''' fund's own currency, the payment entity comes from PaymentEntityLoc and the account must be
    ''' flagged DefaultedBankLoc. Otherwise PaymentEntityFor and DefaultedBankFor are used.
    ''' </summary>
    Private Function GetDFBankAccNo(v_sFundCode As String, v_sCurrCode As String) As String
        GetDFBankAccNo = ""
        Dim sFundCurr As String

        Dim sEntityLoc As String
        sFundCurr = FendarenServices.UtilityService.GetFundCurrency(v_sFundCode)
        If v_sCurrCode = sFundCurr Then
            sEntityLoc = FendarenServices.UtilityService.GetDesc("PaymentEntityLoc", "aaAAAFundSdf",
                                                   "qFundCode", v_sFundCode, "")
            ' The last argument is appended as extra filter text, and single quotes in the
            ' currency code are doubled so the value stays inside its quoted literal.
            GetDFBankAccNo = FendarenServices.UtilityService.GetDesc("qBankAccNo", "aaAAABankAccountSdf",
                                                   "PaymentEntity", sEntityLoc, " And DefaultedBankLoc = 1 And qCurrencyCode = '" & Replace(v_sCurrCode, "'", "''") & "'")
        Else
            sEntityLoc = FendarenServices.UtilityService.GetDesc("PaymentEntityFor", "aaAAAFundSdf",
                                                  "qFundCode", v_sFundCode, "")
            GetDFBankAccNo = FendarenServices.UtilityService.GetDesc("qBankAccNo", "aaAAABankAccountSdf",
                                                  "PaymentEntity", sEntityLoc, " And DefaultedBankFor = 1 And qCurrencyCode = '" & Replace(v_sCurrCode, "'", "''") & "'")
        End If
    End Function
    ''' <summary>
    ''' Tenor is the count of calendar days from start settlement to maturity. A maturity 30 days
    ''' after the start settle date gives 30, and a maturity before it gives a negative number.
    ''' </summary>
    Private Sub CalcTenor()
        txtTenor.Text = DateDiff(DateInterval.Day, CDate(dtpStartSettleDate.EditValue), CDate(dtpMaturityDate.EditValue))
    End Sub

    ''' <summary>
    ''' Loads a linked deal into the control. With v_bFO True it comes from the front-office order
    ''' listing; otherwise it comes from the transaction listing. bSave stays True while fields are
    ''' filled and is set False at the end. The early Exit Sub paths skip that final reset.
    ''' </summary>
    Private Sub GetLNKTrn(Optional v_bFO As Boolean = True)
        bSave = True
        Dim sStatus As String = ""
        Dim sType As String = ""
        If v_bFO Then

            Dim sComment As String = ""
            Dim frmLNKFO As New FormLNKFoTrnListing(bWholeSale, "A")
            Dim sNewID As String
            Dim bOK As Boolean = True
            Dim dIntAmt As Double = 0

            Dim dAltUFV As Double = 0
            frmLNKFO.ShowDialog()
            ' DTLNK is emptied before the front-office rows are fetched, because this path binds
            ' the grid to the fetched table instead of DTLNK.
            DTLNK.Clear()
            frmLNKFO.GetDCIFoTrn(sNewID)


            ' When no order is chosen, sNewID stays Nothing and the control is reset through
            ' Initialize.
            If sNewID IsNot Nothing Then
                Dim dtFoLNKTrn As New FendarenServiceRef.RS_RadarDerivative.DsProDevFo.FoLnkPositionTrnDataTable
                dtFoLNKTrn = FendarenServices.RadarDerivativeService.GetLNKFoTrnByOrderID(sNewID)

                ' An empty result skips all population and goes straight to the final bSave =
                ' False.
                If dtFoLNKTrn.Rows.Count > 0 Then
                    ' Orders whose first row has transaction code LM are not loaded. The sub
                    ' leaves at once with bSave still True and the screen unchanged.
                    If dtFoLNKTrn(0).qTrnCode = "LM" Then
                        Exit Sub
                    Else
                        btnCancel.Enabled = True

                    End If
                    Dim drOne = dtFoLNKTrn(0)

                    If drOne IsNot Nothing Then
                        ' Only the first row's Uploaded status picks the branch: O fills from
                        ' order values and recalculates, F or X shows stored values, and C is
                        ' refused.
                        Select Case Trim(drOne.Uploaded)
                            Case "O"
                                ' open. populate according to the records
                                gcLNKDeal.DataSource = Nothing
                                dTotalOrder = 0
                                lblDealIDDesc.Text = sNewID

                                Select Case drOne.qDerType
                                    Case "DLN"
                                        cmbUnderlyingAsset.SetMyValue(drOne.UnderlyingAsset)
                                        calcParticipateRate.Value = drOne.fPriceMultiple
                                        cmbSettCurr.SetMyValue(drOne.SettCurrency)
                                        rdgLinkedType.SelectedIndex = 0
                                        ' For DLN the pip spread is the plain strike minus spot
                                        ' difference.
                                        calcPipSpread.Value = drOne.StrikePrice - drOne.SpotPrice
                                    Case "DCI"
                                        cmbCurrencyPair.SetMyValue(drOne.qCurrencyPair)
                                        cmbBaseCurr.SetMyValue(drOne.BaseCurrency)
                                        txtAltCurrency.Text = drOne.AltCurrency
                                        rdgLinkedType.SelectedIndex = 1
                                        ' For DCI the difference is scaled by 10000 into pips:
                                        ' strike 1.2550 and spot 1.2500 give 50.
                                        calcPipSpread.Value = (drOne.StrikePrice - drOne.SpotPrice) * 10000
                                End Select
                                ' The linked type is fixed to the loaded deal, so the user cannot
                                ' switch between DLN and DCI afterwards.
                                rdgLinkedType.Enabled = False
                                ' These columns are added to the fetched table only for grid
                                ' display and checks. WSProfit, SettleAmount and ExchgRateSF are
                                ' written by name without being added, so they come with the table
                                ' the service returns.
                                dtFoLNKTrn.Columns.Add("ClientType", System.Type.GetType("System.String"))
                                dtFoLNKTrn.Columns.Add("ClientRegion", System.Type.GetType("System.String"))
                                dtFoLNKTrn.Columns.Add("Status", System.Type.GetType("System.String"))
                                dtFoLNKTrn.Columns.Add("UploadStatus", System.Type.GetType("System.String"))
                                dtFoLNKTrn.Columns.Add("Veto", System.Type.GetType("System.Boolean"))
                                dtFoLNKTrn.Columns.Add("VetoErr", System.Type.GetType("System.String"))
                                dtFoLNKTrn.Columns.Add("IntReceived", System.Type.GetType("System.Double"))

                                For iANdx As Integer = 0 To dtFoLNKTrn.Rows.Count - 1
                                    ' Rows still open get their order principal and yield copied
                                    ' into PrincipalAmt and Yield, so both column pairs agree.
                                    If (Trim(dtFoLNKTrn(iANdx).Uploaded) = "O") Then
                                        dtFoLNKTrn(iANdx).PrincipalAmt = dtFoLNKTrn(iANdx).OrderPrincipalAmt
                                        dtFoLNKTrn(iANdx).Yield = dtFoLNKTrn(iANdx).OrderYield

                                    End If

                                    SetClientInfo(dtFoLNKTrn(iANdx).qFundCode, sStatus, sType)
                                    CType(dtFoLNKTrn(iANdx), DataRow)("ClientType") = sType
                                    CType(dtFoLNKTrn(iANdx), DataRow)("ClientRegion") = sStatus
                                    CType(dtFoLNKTrn(iANdx), DataRow)("Status") = GetStatusDesc(Trim(CType(dtFoLNKTrn(iANdx), DataRow)("Uploaded")))
                                    CType(dtFoLNKTrn(iANdx), DataRow)("UploadStatus") = sPending
                                    ' Wholesale profit is worked out from the deal's wholesale
                                    ' yield and each row's order yield and order principal.
                                    CType(dtFoLNKTrn(iANdx), DataRow)("WSProfit") = CalcWSProfit(drOne.OrderWSYield, CType(dtFoLNKTrn(iANdx), DataRow)("OrderYield"), CType(dtFoLNKTrn(iANdx), DataRow)("OrderPrincipalAmt"))
                                    ' Settle amount is order principal times LN price, rounded to
                                    ' 2 places with halves away from zero: 1000 × 1.234565 =
                                    ' 1234.565 becomes 1234.57, where banker's rounding would give
                                    ' 1234.56.
                                    CType(dtFoLNKTrn(iANdx), DataRow)("SettleAmount") = Math.Round((CType(dtFoLNKTrn(iANdx), DataRow)("OrderPrincipalAmt") * drOne.LNPrice), 2, MidpointRounding.AwayFromZero)


                                    ' Totals for the header fields: order principals of 100000 and
                                    ' 50000 make calcPrincipalAmt 150000. Maturity profit and
                                    ' AltCurUFV are summed the same way for the interest and
                                    ' underlying unit fields.
                                    dTotalOrder = dTotalOrder + Convert.ToDouble(dtFoLNKTrn(iANdx).OrderPrincipalAmt)
                                    dIntAmt = dIntAmt + Convert.ToDouble(dtFoLNKTrn(iANdx).MaturityProfit)
                                    dAltUFV = dAltUFV + Convert.ToDouble(dtFoLNKTrn(iANdx).AltCurUFV)
                                    ' The open branch looks up a fresh rate for each fund at the
                                    ' trade date. The pending branch keeps the stored rate
                                    ' instead.
                                    CType(dtFoLNKTrn(iANdx), DataRow)("ExchgRateSF") = GetExchgRate(dtFoLNKTrn(iANdx).qFundCode, drOne.TradeDate)
                                    ' The veto result and its comment are stored on every row,
                                    ' whether the check passes or fails.
                                    bOK = VetoChecking(dtFoLNKTrn(iANdx).qFundCode, drOne.qStockCode, sComment)
                                    CType(dtFoLNKTrn(iANdx), DataRow)("Veto") = bOK
                                    CType(dtFoLNKTrn(iANdx), DataRow)("VetoErr") = sComment
                                Next


                                ' The grid amount and yield columns are pointed at the order
                                ' fields in this branch, and at PrincipalAmt and Yield in the
                                ' pending branch.
                                gccAmount.FieldName = "OrderPrincipalAmt"
                                gccYield.FieldName = "OrderYield"
                                gcLNKDeal.DataSource = dtFoLNKTrn
                                gvLNKDeal.BestFitColumns()
                                ' A counterparty code of N/A is shown as an empty selection.
                                If drOne.qCPCode <> "N/A" Then
                                    cmbCP.SetMyValue(drOne.qCPCode)
                                Else
                                    cmbCP.SetMyValue("")
                                End If

                                dtpTradeDate.EditValue = drOne.TradeDate
                                ' Dates are rebuilt from the trade date: start settlement is 2
                                ' work days after trade, and maturity is Tenor calendar days after
                                ' start settlement. Expiry is 2 work days before that maturity and
                                ' is set before HandleMaturityDate may shift maturity.
                                dtpStartSettleDate.EditValue = FendarenServices.UtilityService.GetWorkDay(dtpTradeDate.EditValue, 2, sGlobalCountryCode)

                                dtpMaturityDate.EditValue = DateAdd(DateInterval.Day, drOne.Tenor, dtpStartSettleDate.EditValue)
                                dtpExpiryDate.EditValue = FendarenServices.UtilityService.GetWorkDay(dtpMaturityDate.EditValue, -2, sGlobalCountryCode)
                                calcYTBank.Value = drOne.OrderWSYield
                                txtStockCode.Text = drOne.qStockCode
                                cmbCurrencyPair.SetMyValue(drOne.qCurrencyPair)
                                cmbBaseCurr.SetMyValue(drOne.BaseCurrency)
                                txtAltCurrency.Text = drOne.AltCurrency
                                cmbExcelBasis.SelectedIndex = drOne.ExcelBasis

                                ' This tenor is overwritten by CalcTenor below, which counts days
                                ' from the dates actually set.
                                txtTenor.Text = drOne.Tenor
                                calcSpotPrice.Value = drOne.SpotPrice
                                calcStrikePrice.Value = drOne.StrikePrice
                                mmRemarks.Text = drOne.Remarks
                                calcPrincipalAmt.Value = dTotalOrder
                                calcLNPrice.Value = drOne.LNPrice
                                txtTreasuryDealer.Text = drOne.TreasuryDealer
                                calcIntAmount.Value = dIntAmt
                                calcUnderlyingUnit.Value = dAltUFV
                                ' HandleMaturityDate must run before CalcTenor so the tenor counts
                                ' to the work-day-adjusted maturity.
                                HandleMaturityDate()
                                CalcTenor()
                                ' bSave is cleared before these recalculations. The pending branch
                                ' keeps its stored values with no recalculation.
                                bSave = False
                                Recalc("UNDERLYINGUNIT")
                                Recalc("INTEREST")

                            ' Pending deals are shown with their stored amounts, yields, dates and
                            ' rates rather than values derived from the order.
                            Case "F", "X"
                                ' pending
                                gcLNKDeal.DataSource = Nothing
                                dTotalOrder = 0

                                lblDealIDDesc.Text = sNewID
                                lblDealID.Visible = True
                                Select Case drOne.qDerType
                                    Case "DLN"
                                        cmbUnderlyingAsset.SetMyValue(drOne.UnderlyingAsset)
                                        calcParticipateRate.Value = drOne.fPriceMultiple
                                        cmbSettCurr.SetMyValue(drOne.SettCurrency)
                                        rdgLinkedType.SelectedIndex = 0
                                        calcPipSpread.Value = drOne.StrikePrice - drOne.SpotPrice
                                    Case "DCI"
                                        cmbCurrencyPair.SetMyValue(drOne.qCurrencyPair)
                                        cmbBaseCurr.SetMyValue(drOne.BaseCurrency)
                                        txtAltCurrency.Text = drOne.AltCurrency
                                        rdgLinkedType.SelectedIndex = 1
                                        calcPipSpread.Value = (drOne.StrikePrice - drOne.SpotPrice) * 10000
                                End Select
                                rdgLinkedType.Enabled = False
                                dtFoLNKTrn.Columns.Add("ClientType", System.Type.GetType("System.String"))
                                dtFoLNKTrn.Columns.Add("ClientRegion", System.Type.GetType("System.String"))
                                dtFoLNKTrn.Columns.Add("Status", System.Type.GetType("System.String"))
                                dtFoLNKTrn.Columns.Add("UploadStatus", System.Type.GetType("System.String"))

                                dtFoLNKTrn.Columns.Add("Veto", System.Type.GetType("System.Boolean"))
                                dtFoLNKTrn.Columns.Add("VetoErr", System.Type.GetType("System.String"))
                                dtFoLNKTrn.Columns.Add("IntReceived", System.Type.GetType("System.Double"))
                                For iANdx As Integer = 0 To dtFoLNKTrn.Rows.Count - 1


                                    If (Trim(dtFoLNKTrn(iANdx).Uploaded) = "O") Then
                                        dtFoLNKTrn(iANdx).PrincipalAmt = dtFoLNKTrn(iANdx).OrderPrincipalAmt
                                        dtFoLNKTrn(iANdx).Yield = dtFoLNKTrn(iANdx).OrderYield
                                    End If
                                    SetClientInfo(dtFoLNKTrn(iANdx).qFundCode, sStatus, sType)
                                    CType(dtFoLNKTrn(iANdx), DataRow)("ClientType") = sType
                                    CType(dtFoLNKTrn(iANdx), DataRow)("ClientRegion") = sStatus
                                    CType(dtFoLNKTrn(iANdx), DataRow)("Status") = GetStatusDesc(Trim(CType(dtFoLNKTrn(iANdx), DataRow)("Uploaded")))
                                    CType(dtFoLNKTrn(iANdx), DataRow)("UploadStatus") = sPending

                                    ' Here the total uses the stored PrincipalAmt instead of the
                                    ' order principal.
                                    dTotalOrder = dTotalOrder + Convert.ToDouble(dtFoLNKTrn(iANdx).PrincipalAmt)
                                    dIntAmt = dIntAmt + Convert.ToDouble(dtFoLNKTrn(iANdx).MaturityProfit)
                                    dAltUFV = dAltUFV + Convert.ToDouble(dtFoLNKTrn(iANdx).AltCurUFV)
                                    bOK = VetoChecking(dtFoLNKTrn(iANdx).qFundCode, drOne.qStockCode, sComment)
                                    CType(dtFoLNKTrn(iANdx), DataRow)("Veto") = bOK
                                    CType(dtFoLNKTrn(iANdx), DataRow)("VetoErr") = sComment
                                    ' Writes the stored rate back to itself, so the open branch's
                                    ' GetExchgRate lookup is not repeated here.
                                    CType(dtFoLNKTrn(iANdx), DataRow)("ExchgRateSF") = dtFoLNKTrn(iANdx).ExchgRateSF
                                    ' The stored settle amount is shown with its sign flipped, so
                                    ' a stored -98765 appears as 98765.
                                    CType(dtFoLNKTrn(iANdx), DataRow)("SettleAmount") = CType(dtFoLNKTrn(iANdx), DataRow)("SettleAmount") * -1
                                    ' Interest received mirrors the stored maturity profit in this
                                    ' branch.
                                    CType(dtFoLNKTrn(iANdx), DataRow)("IntReceived") = CType(dtFoLNKTrn(iANdx), DataRow)("MaturityProfit")

                                Next
                                gccAmount.FieldName = "PrincipalAmt"
                                gccYield.FieldName = "Yield"
                                gcLNKDeal.DataSource = dtFoLNKTrn
                                gvLNKDeal.BestFitColumns()
                                cmbCP.SetMyValue(drOne.qCPCode)

                                dtpTradeDate.EditValue = drOne.TradeDate
                                ' All dates come straight from the stored row, with no work-day
                                ' derivation from the trade date.
                                dtpStartSettleDate.EditValue = drOne.ValueDate
                                dtpMaturityDate.EditValue = drOne.MaturityDate
                                dtpExpiryDate.EditValue = drOne.ExpiryDate
                                calcYTBank.Value = drOne.WSYield
                                txtStockCode.Text = drOne.qStockCode
                                cmbCurrencyPair.SetMyValue(drOne.qCurrencyPair)
                                cmbBaseCurr.SetMyValue(drOne.BaseCurrency)
                                txtAltCurrency.Text = drOne.AltCurrency
                                txtTenor.Text = drOne.Tenor
                                calcSpotPrice.Value = drOne.SpotPrice
                                calcStrikePrice.Value = drOne.StrikePrice
                                calcPrincipalAmt.Value = dTotalOrder
                                calcLNPrice.Value = drOne.LNPrice
                                txtTreasuryDealer.Text = drOne.TreasuryDealer
                                mmRemarks.Text = drOne.Remarks
                                cmbExcelBasis.SelectedIndex = drOne.ExcelBasis


                                calcIntAmount.Value = dIntAmt
                                calcUnderlyingUnit.Value = dAltUFV
                                HandleMaturityDate()
                                CalcTenor()

                            ' A cancelled deal cannot be loaded. The user is told and the control
                            ' is reset.
                            Case "C"
                                '' cancelled. cannot use
                                MessageBox.Show(MYLanguage.Str_RecordAlreadyCancelled, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Initialize()
                        End Select


                    Else
                        Initialize()
                        Exit Sub
                    End If

                End If

            Else
                '' user not selected. determine which one
                Initialize()
            End If
        Else
            ' Transaction listing path: the single selected transaction row is mapped into one
            ' fresh DTLNK row, which becomes the grid source.
            Dim sType1 As String = ""
            Dim sStatus1 As String = ""
            Dim bOK As Boolean = True
            Dim sComment As String = ""
            Dim drCash As DataRow
            Dim frmLNK As New FormLNKListing()
            Dim sStock As String
            Dim sMulti() As String
            frmLNK.ShowDialog()
            drCash = frmLNK.GetDCITrn()
            If drCash IsNot Nothing Then
                gcLNKDeal.DataSource = Nothing


                ' DTLNK is cleared so the grid holds exactly the one selected transaction.
                DTLNK.Rows.Clear()
                Dim rowLNK1 As DataRow = DTLNK.NewRow
                rowLNK1("qLnkTrnID") = drCash("qEventTrxID")
                ' Field mapping from transaction to grid row: SecondPrincipal fills PrincipalAmt,
                ' CostSC fills SettleAmount, UnitFaceValue fills AltCurUFV and TranYTM fills
                ' Yield.
                rowLNK1("PrincipalAmt") = drCash("SecondPrincipal")
                rowLNK1("SettleAmount") = drCash("CostSC")
                rowLNK1("AltCurUFV") = drCash("UnitFaceValue")
                rowLNK1("qFundCode") = drCash("qFundCode")
                rowLNK1("WSProfit") = drCash("WSProfit")
                rowLNK1("Yield") = drCash("TranYTM")

                SetClientInfo(rowLNK1("qFundCode"), sStatus1, sType1)
                rowLNK1("ClientType") = sType1
                rowLNK1("ClientRegion") = sStatus1
                ' Order-related text columns are set to empty strings.
                rowLNK1("qRepresentativeID") = ""
                rowLNK1("qInstructionID") = ""
                rowLNK1("Uploaded") = ""
                rowLNK1("EmailStatus") = ""
                rowLNK1("UploadStatus") = ""
                rowLNK1("ExchgRateSF") = drCash("ExchgRateSF")
                bOK = VetoChecking(drCash("qFundCode"), drCash("qStockCode"), sComment)
                rowLNK1("Veto") = bOK
                rowLNK1("VetoErr") = sComment
                ' Up-front charge rate and amount fill the handling columns, and CapValue fills
                ' interest received.
                rowLNK1("HandlingRate") = drCash("UpFrCharRate")
                rowLNK1("HandlingFee") = drCash("UpFrCharAmt")
                rowLNK1("IntReceived") = drCash("CapValue")
                DTLNK.Rows.Add(rowLNK1)


                gcLNKDeal.DataSource = DTLNK
                lblDealID.Visible = True
                lblDealIDDesc.Text = drCash("qEventTrxID")


                ' The transaction and parcel identifiers are kept in class-level fields sTrnID and
                ' sParcelID.
                sTrnID = drCash("qEventTrxID")
                sParcelID = drCash("ParcelID")
                sStock = drCash("qStockCode")

                ' The stock code is split on '*'. The first part picks DCI or DLN. For DCI, parts
                ' 1 and 2 give the base and alternate currency, so a code such as DCI*X*Y yields
                ' base X and alternate Y and needs at least three parts. Any other first part
                ' matches no case and leaves rdgLinkedType as it was.
                sMulti = sStock.Split("*"c)
                LoadCMB(cmbCP, drCash("qCPCode"))
                cmbCP.EditValue = drCash("qCPCode")
                Select Case sMulti(0).ToString
                    Case "DCI"
                        ' fill in the scroll down fields
                        cmbCurrencyPair.SetMyValue(drCash("UnderlyingAsset"))
                        cmbBaseCurr.SetMyValue(sMulti(1))
                        txtAltCurrency.Text = sMulti(2)
                        rdgLinkedType.SelectedIndex = 1
                    Case "DLN"
                        cmbUnderlyingAsset.SetMyValue(drCash("UnderlyingAsset"))
                        cmbSettCurr.SetMyValue(drCash("SettCurrency"))
                        calcParticipateRate.Value = drCash("fPriceMultiple")
                        rdgLinkedType.SelectedIndex = 0
                End Select

                rdgLinkedType.Enabled = False

                dtpTradeDate.EditValue = drCash("TradeDate")
                dtpMaturityDate.EditValue = drCash("MaturityDate")
                dtpPlaceAccDate.EditValue = drCash("AccDate")
                ' The maturity accounting date takes the maturity date, while the placement
                ' accounting date comes from AccDate.
                dtpMatAccDate.EditValue = drCash("MaturityDate")
                dtpStartSettleDate.EditValue = drCash("PayDate")
                dtpExpiryDate.EditValue = drCash("NCD")


                calcPrincipalAmt.Value = drCash("SecondPrincipal")
                calcYTBank.Value = drCash("WSYTM")
                mmRemarks.Text = drCash("Remarks")
                txtStockCode.Text = sStock
                calcStrikePrice.EditValue = drCash("fTranRefPrice")
                calcLNPrice.EditValue = drCash("TranPrice")
                grpDCIDetails.Text = MYLanguage.Hdr_LNKDetails & " - " & drCash("qEventTrxID")

                ' The close cycle depends on fund and stock code. dtBizDate is set before
                ' HandleMaturityDate because that method compares maturity against it.
                iCycle = FendarenServices.UtilityService.GetCloseCycle(drCash("qFundCode"), txtStockCode.Text)
                dtBizDate = dtBizDateCyc1




                cmbExcelBasis.SelectedIndex = drCash("DayCountBasis")

                calcSpotPrice.EditValue = drCash("WSPrice")
                calcUnderlyingUnit.EditValue = drCash("UnitFaceValue")
                calcIntAmount.EditValue = drCash("CapValue")
                ' Runs after all dates are filled, so the lock state and tenor reflect the loaded
                ' transaction.
                HandleMaturityDate()
                CalcTenor()

            Else
                '' user not selected. determine which one
                Initialize()
            End If
        End If

        bSave = False

    End Sub
    ''' <summary>
    ''' Clears validation error marks on the deal fields. Most fields belong to dvpDCI, and the
    ''' settlement currency and underlying asset belong to dvpLNK. The principal field gets back its
    ''' yellow background and black text.
    ''' </summary>
    Private Sub RemoveControlError()
        Dim lstCalcLookUpEdit As Object() = New Object() {calcStrikePrice, calcYTBank, cmbCP, txtStockCode,
            txtTenor, txtValCode, calcPrincipalAmt, cmbBaseCurr, cmbCP, cmbExcelBasis, calcLNPrice}

        Dim lstLookUpEdit As Object() = New Object() {cmbSettCurr, cmbUnderlyingAsset}

        For Each calcPOItem As Object In lstCalcLookUpEdit
            dvpDCI.RemoveControlError(calcPOItem)
        Next
        For Each calcPOItem As Object In lstLookUpEdit
            dvpLNK.RemoveControlError(calcPOItem)
        Next

        dvpDCI.RemoveControlError(calcIntAmount)
        calcPrincipalAmt.BackColor = Color.LightGoldenrodYellow
        calcPrincipalAmt.ForeColor = Color.Black
    End Sub

End Class
