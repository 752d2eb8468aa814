' Saves the bond trade entered on this control: it validates the form, builds a table of fund
' allocation rows (DTFo) from the grid, then runs the duplicate-trade, price-limit, veto and
' limit, sophisticated-investor global-limit and allocation-unit checks in that order, and any of
' them can end the click with a message before anything is written. Results of the limit checks
' travel through the shared fields bVeto and bLimitCheck, and the switches m_bFlag, sDupCheckFlag,
' sGlobalLimitFlag and bFrontBack decide which checks and follow-up steps run. A new trade goes to
' the bond service's add call, with extra per-row processing for backdated rows, while an existing
' trade goes to its update call. The form is re-initialised afterwards.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports FendarenServiceRef


Partial Public Class UcRBBondTransactionRetailnWS
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Every early Exit Sub leaves the service untouched because the only writes happen near the
    ''' end; any exception is routed to the exception policy at the bottom.
    ''' </summary>
    Private Sub btnBondSave_Click(sender As Object, e As EventArgs) Handles btnBondSave.Click
        Dim DTFo As New DataTable
        Dim dtTemp1 As New DataTable
        Dim dtTemp2 As New DataTable
        Dim dtTemp3 As New DataTable
        Dim stOrderBreachID As String
        Dim sBUDF As String = ""
        Dim sDesc As String = ""
        Dim iDays As Integer
        Try

            ' The message shown on failure is whatever sBUDF holds after the call, so the
            ' validation routine supplies its own text.
            If Not ValidateMandatoryField(sBUDF) Then
                MessageBox.Show(sBUDF, MYLanguage.Str_MandotoryRequire, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Builds the order breach ID prefix, which later gets "P" for Buy, Amend or Delete or
            ' "S" for Sell, e.g. index 0 with Sell gives "TS".
            If cmbLongTerm.SelectedIndex = 0 Then
                stOrderBreachID = "T"
            Else
                stOrderBreachID = "B"
            End If

            'Standardised Portion
            Select Case CmbBndTranMode.SelectedIndex
                Case 0, 2, 3 'Buy,Amend,Delete
                    ' Indices 0, 2 and 3 also cover a mode whose text is "Edit", which is told
                    ' apart only by its text.
                    If CmbBndTranMode.Text.ToUpper <> "EDIT" Then
                        ' Rows with an empty fund code are dropped; ToTable copies the visible
                        ' rows into a new table, so later changes to DTFo do not reach DTgrid.
                        DTgrid.DefaultView.RowFilter = "qFundCode <> ''"
                        DTFo = DTgrid.DefaultView.ToTable
                        stOrderBreachID &= "P" '20090924 Consider this as parent, means allocate to many
                    Else
                        DTgrid.DefaultView.RowFilter = "qFundCode <> ''"
                        DTFo = DTgrid.DefaultView.ToTable
                        ' In Edit mode the first row's transaction code replaces the "T"/"B"
                        ' prefix entirely; with no rows left after filtering, DTFo(0) throws and
                        ' the catch block takes over.
                        stOrderBreachID = DTFo(0).Item("qTrnCode")
                        For Each dr As DataRow In DTFo.Rows
                            ' Remaps status codes for the edit: M, M1, C1, C2 and D become PA, RN
                            ' becomes RM, RA becomes RB, and any other value, including DBNull, is
                            ' left as it is.
                            If dr("OmgeoFlag").Equals("M") = True Or dr("OmgeoFlag").Equals("M1") = True Or dr("OmgeoFlag").Equals("C1") = True Or dr("OmgeoFlag").Equals("C2") = True Or dr("OmgeoFlag").Equals("D") Then
                                dr("OmgeoFlag") = "PA"
                            ElseIf dr("OmgeoFlag").Equals("RN") = True Then
                                dr("OmgeoFlag") = "RM"
                            ElseIf dr("OmgeoFlag").Equals("RA") = True Then
                                dr("OmgeoFlag") = "RB"
                            End If
                        Next
                    End If

                Case 1 'Sell
                    ' Sell keeps rows by allocated units rather than by fund code, so a row with
                    ' units but no fund code is kept.
                    DTgrid.DefaultView.RowFilter = "AllocateUnit > 0 "
                    DTFo = DTgrid.DefaultView.ToTable
                    stOrderBreachID &= "S" '20090924
            End Select
            '=====End Standardised Portion=====

            Dim ColchkDuplicate As DataColumn = New DataColumn("chkDuplicate", System.Type.GetType("System.Boolean"))
            ' Starts False on every row and is set True only when the user accepts a duplicate
            ' warning, so the flag travels with the row to the save call.
            ColchkDuplicate.DefaultValue = False
            DTFo.Columns.Add(ColchkDuplicate)

            ' Both flags are strings: m_bFlag must be exactly "True", and any value of
            ' sDupCheckFlag other than "False" leaves the check on.
            If m_bFlag = "True" AndAlso (sDupCheckFlag <> "False") Then
                ' The button text tells a new trade ("&Save") from an update; for new trades Buy
                ' sends the units as they are and every other mode negates them, e.g. 500 units on
                ' a Sell are checked as -500.
                If btnBondSave.Text = "&Save" Then
                    For i = 0 To DTFo.Rows.Count - 1

                        DTDupCheck = New FendarenServiceRef.RS_RadarBond.dsProBndFo.FoBndPositionTrnDataTable
                        DTDupCheck = FendarenServiceRef.FendarenServices.RadarBondService.GetFoBndTranDuplicate(cmbBndStock.Text, DTFo(i).Item("qFundCode"), dtpDealDate.DateTime, IIf(CmbBndTranMode.Text = "Buy", DTFo(i).Item("AllocateUnit"), DTFo(i).Item("AllocateUnit") * -1), CalcPrice.Value, CalcMargin.Value, cmbCounterParty.Text)


                        If DTDupCheck.Rows.Count > 0 Then
                            If MessageBox.Show("Duplicate Trade Detected" & vbCrLf & vbCrLf & "StockCode: " & cmbBndStock.Text & vbCrLf & "FundCode: " & DTFo(i).Item("qFundCode") & vbCrLf & "TradeDate: " & dtpDealDate.DateTime & vbCrLf & "Unit: " & IIf(CmbBndTranMode.Text = "Buy", DTFo(i).Item("AllocateUnit"), DTFo(i).Item("AllocateUnit") * -1) & vbCrLf & "Price: " & CalcPrice.Value & vbCrLf & "WSPrice: " & CalcMargin.Value & vbCrLf & "Counterparty: " & cmbCounterParty.Text & vbCrLf & vbCrLf & "Do you want to continue?", MYLanguage.Str_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                                DTFo(i).Item("chkDuplicate") = True
                            Else
                                ' Answering No on any one row abandons the whole save, including
                                ' rows already accepted.
                                Exit Sub
                            End If
                        End If

                    Next
                Else
                    For i = 0 To DTFo.Rows.Count - 1

                        DTDupCheck = New FendarenServiceRef.RS_RadarBond.dsProBndFo.FoBndPositionTrnDataTable
                        ' For updates the sign comes from the last letter of the stored
                        ' transaction code: "TP" keeps 500 as 500, "TS" turns it into -500.
                        DTDupCheck = FendarenServiceRef.FendarenServices.RadarBondService.GetFoBndTranDuplicate(cmbBndStock.Text, DTFo(i).Item("qFundCode"), dtpDealDate.DateTime, IIf(DTFo(i).Item("qTrnCode").ToString.Substring(DTFo(i).Item("qTrnCode").ToString.Length - 1).ToUpper = "P", DTFo(i).Item("AllocateUnit"), DTFo(i).Item("AllocateUnit") * -1), CalcPrice.Value, CalcMargin.Value, cmbCounterParty.Text)

                        If DTDupCheck.Rows.Count > 0 Then
                            If MessageBox.Show("Duplicate Trade Detected" & vbCrLf & vbCrLf & "StockCode: " & cmbBndStock.Text & vbCrLf & "FundCode: " & DTFo(i).Item("qFundCode") & vbCrLf & "TradeDate: " & dtpDealDate.DateTime & vbCrLf & "Unit: " & IIf(DTFo(i).Item("qTrnCode").ToString.Substring(DTFo(i).Item("qTrnCode").ToString.Length - 1).ToUpper = "P", DTFo(i).Item("AllocateUnit"), DTFo(i).Item("AllocateUnit") * -1) & vbCrLf & "Price: " & CalcPrice.Value & vbCrLf & "WSPrice: " & CalcMargin.Value & vbCrLf & "Counterparty: " & cmbCounterParty.Text & vbCrLf & vbCrLf & "Do you want to continue?", MYLanguage.Str_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                                DTFo(i).Item("chkDuplicate") = True
                            Else
                                Exit Sub
                            End If
                        End If

                    Next
                End If
            End If

            Dim dTotalface As Double
            Dim dTotalNetProceed As Double
            dTotalface = calcTtlFaceValue.Value
            ' Net proceeds are face value times margin as a percentage, e.g. face 1,000,000 at
            ' margin 98.5 gives 985,000.
            dTotalNetProceed = calcTtlFaceValue.Value * CalcMargin.Value / 100
            Dim dAccInt As Double = calcAccInt.Value
            Dim dBrokerComAmt As Double = 0.00
            ' Settlement value adds accrued interest to the net proceeds, e.g. 985,000 + 12,000 =
            ' 997,000; cost below uses the same formula, and broker commission and other fees stay
            ' zero.
            Dim dSettValue As Double = calcTtlFaceValue.Value * CalcMargin.Value / 100 + calcAccInt.Value
            Dim dCost As Double = calcTtlFaceValue.Value * CalcMargin.Value / 100 + calcAccInt.Value       '' This loading should come from another source
            Dim dOtherFees As Double = 0.0

            ' iDays is handed to GetDateDiff and then passed on to the veto and limit table call.
            GetDateDiff(iDays)

            ' Runs on DTFo before the limit loop, which reads the Veto, Proceed, MaxLimitAdj and
            ' Threshold columns of each row.
            FendarenServices.RadarBondService.AssignVetoandLimitTable(DTFo, cmbBndStock.Text, sTrnMode, iDays, dtpAccDate.DateTime, "A", chkCrossTrade.Checked, False)

            'Error message for boundary limits
            RefreshGridLimit()

            ' A price limit breach stops the save before any veto or limit check runs.
            If Not PriceLimitCheck() Then
                MsgBox(MYLanguage.Str_PriceLimitBreach, MsgBoxStyle.Critical, MYLanguage.Str_PriceError)
                Exit Sub
            End If

            ' Limit checks run only when the account date is today or later; bLimitCheck is reset
            ' to True first so a result left from an earlier click is not reused.
            If DateTime.Compare(dtpAccDate.DateTime, dtSysDate.DateTime) >= 0 Then 'for Current Accdate
                bLimitCheck = True
                Dim dAdditionalLimit As Double
                For i As Integer = 0 To DTFo.Rows.Count - 1

                    ' Rows with zero or negative units are not limit-checked.
                    If Not DTFo(i).Item("AllocateUnit") > 0 Then Continue For

                    dAdditionalLimit = DTFo(i).Item("MaxLimitAdj")
                    ' Edit modes (text starting with "E") add the row's own proceeds to the
                    ' allowed adjustment, e.g. MaxLimitAdj 200,000 plus Proceed 50,000 gives
                    ' 250,000.
                    If CmbBndTranMode.Text.StartsWith("E") Then
                        dAdditionalLimit = DTFo(i).Item("MaxLimitAdj") + DTFo(i).Item("Proceed")
                    End If

                    VetoandLimitChecking(DTFo(i).Item("Veto"), DTFo(i).Item("Proceed"), dAdditionalLimit, DTFo(i).Item("Threshold"))

                    ' The loop reads the shared bVeto and bLimitCheck right after each check and
                    ' stops at the first row where either is False.
                    If Not bVeto OrElse Not bLimitCheck Then Exit For

                Next
            Else  'BackDated Transaction no limit check
                ' Backdated transactions count as passing the limit check.
                bLimitCheck = True
            End If
            'global limit checking
            If m_bFlag = "True" Then
                ' The global limit check needs a non-zero sGlobalLimit and any flag value other
                ' than "False".
                If sGlobalLimit <> 0.0 And (sGlobalLimitFlag <> "False") Then
                    ' Buy checks every allocation row; Edit checks only rows whose transaction
                    ' code ends in "P".
                    If CmbBndTranMode.Text = "Buy" Then 'buy transaction
                        For i = 0 To DTFo.Rows.Count - 1
                            DTSIFlag = New FendarenServiceRef.RS_RadarPortFolio.DsProGenFo.SELDALIX_MstClient_GetSIDataTable
                            DTSIFlag = FendarenServices.RadarPortFolioService.GetUOBKHSIFlag(DTFo(i).Item("qFundCode"))
                            ' Client matching uses the first six characters of the fund code
                            ' against the first six of each Principal; with no match iSIFlag stays
                            ' -1, so only an explicit 0 triggers the check.
                            Dim sSELDALIXFund As String = (DTFo(i).Item("qFundCode")).ToString.Substring(0, 6)
                            Dim iSIFlag As Integer = -1
                            For Each drRow As DataRow In DTSIFlag.Rows
                                If drRow("Principal").ToString.Substring(0, 6) = sSELDALIXFund Then
                                    iSIFlag = drRow("SIFlag")
                                    Exit For
                                End If
                            Next
                            If iSIFlag = 0 Then 'not sophiscated investor

                                Dim sCurrency As String = FendarenServices.UtilityService.GetFundCurrency(DTFo(i).Item("qFundCode"))
                                Dim iFXSource As Integer = 0
                                Dim dCurrValue, dValueMYR, dCurrValueMYR As Decimal
                                dCurrValueMYR = 0
                                ' The FX source is looked up per fund and used for every
                                ' exchange-rate call below.
                                iFXSource = FendarenServices.UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", DTFo(i).Item("qFundCode"), "")
                                ' MYR funds take the rate already on the row; other funds fetch
                                ' one for the account date and settlement currency.
                                If sCurrency = "MYR" Then 'base currency
                                    dCurrValue = DTFo(i).Item("ExchangeRate")
                                Else
                                    Dim sOutCurr As String = ""
                                    Dim sOutPrice As String = ""
                                    dCurrValue = FendarenServices.UtilityService.GetExchangeRate(dtpAccDate.DateTime, "MYR", txtSettCurr.Text, 1, "T", 2, sOutPrice, sOutCurr, iFXSource)
                                End If
                                ' Converts the trade's proceeds with the rate, e.g. 400,000 at 4.0
                                ' gives 100,000 MYR.
                                dValueMYR = DTFo(i).Item("Proceed") / dCurrValue
                                ' Only purchases at or below the limit go on to the holdings test;
                                ' a purchase above the limit passes without it.
                                If dValueMYR <= sGlobalLimit Then 'allow to get data from biholdd where the buytransation < global limit


                                    Dim iDayDiff As Integer
                                    DTHolding = New FendarenServiceRef.RS_RadarPortFolio.DsProGenBo.BoAAAPositionMstHstDataTable

                                    ' When the account date equals the system date, holdings are
                                    ' queried with the fixed date text "1-jan-3000" instead of the
                                    ' account date.
                                    If DateTime.Compare(dtpAccDate.DateTime, dtSysDate.DateTime) = 0 Then
                                        DTHolding = FendarenServices.RadarPortFolioService.GetMultiPurposeHolding("1-jan-3000", DTFo(i).Item("qFundCode"), cmbBndStock.Text)
                                        iDayDiff = 1
                                        Dim dCurrMYR As Decimal = FendarenServices.UtilityService.GetExchangeRate(dtpAccDate.DateTime, "MYR", txtSettCurr.Text, 1, "T", 2, "", "", iFXSource) 'MYR
                                        For j = 0 To DTHolding.Rows.Count - 1
                                            ' Sums the market value of existing holdings in this
                                            ' stock converted with the rate; the new trade itself
                                            ' is not added to this total.
                                            dCurrValueMYR += DTHolding(j).MarketValueSC / dCurrMYR
                                        Next
                                    Else
                                        DTHolding = FendarenServices.RadarPortFolioService.GetMultiPurposeHolding(dtpAccDate.DateTime, DTFo(i).Item("qFundCode"), cmbBndStock.Text)
                                        iDayDiff = 2
                                        Dim dCurrMYR As Decimal = FendarenServices.UtilityService.GetExchangeRate(dtpAccDate.DateTime, "MYR", txtSettCurr.Text, 1, "T", 2, "", "", iFXSource) 'MYR
                                        For j = 0 To DTHolding.Rows.Count - 1
                                            dCurrValueMYR += DTHolding(j).MarketValueSC / dCurrMYR
                                        Next
                                    End If
                                    ' Fails when existing holdings are at or below the limit, e.g.
                                    ' a limit of 250,000 and holdings of 200,000 stop the save.
                                    If (dCurrValueMYR) <= sGlobalLimit Then
                                        MsgBox("The client does not fall under the Sophisticated Investor category; therefore, the bond purchase will need to meet the minimum requirement of " & Format(sGlobalLimit, "#,##0") & " MYR (existing holdings or new investment).", MsgBoxStyle.Critical, "Sophiscated Investor (SI) Global Limit Check Failed")
                                        Exit Sub
                                    End If

                                End If


                            End If
                        Next
                    ElseIf CmbBndTranMode.Text = "Edit" Then
                        For i = 0 To DTFo.Rows.Count - 1
                            If Strings.Right(DTFo(i).Item("qTrnCode"), 1) = "P" Then
                                DTSIFlag = New FendarenServiceRef.RS_RadarPortFolio.DsProGenFo.SELDALIX_MstClient_GetSIDataTable
                                DTSIFlag = FendarenServices.RadarPortFolioService.GetUOBKHSIFlag(DTFo(i).Item("qFundCode"))
                                Dim sSELDALIXFund As String = (DTFo(i).Item("qFundCode")).ToString.Substring(0, 6)
                                Dim iSIFlag As Integer = -1
                                For Each drRow As DataRow In DTSIFlag.Rows
                                    If drRow("Principal").ToString.Substring(0, 6) = sSELDALIXFund Then
                                        iSIFlag = drRow("SIFlag")
                                        Exit For
                                    End If
                                Next
                                ' Same conversion and holdings test as the Buy branch, applied to
                                ' each "P" row being edited.
                                If iSIFlag = 0 Then 'not sophiscated investor
                                    Dim sCurrency As String = FendarenServices.UtilityService.GetFundCurrency(DTFo(i).Item("qFundCode"))
                                    Dim iFXSource As Integer = 0
                                    Dim dCurrValue, dValueMYR, dCurrValueMYR As Decimal
                                    dCurrValueMYR = 0
                                    iFXSource = FendarenServices.UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", DTFo(i).Item("qFundCode"), "")
                                    If sCurrency = "MYR" Then 'base currency
                                        dCurrValue = DTFo(i).Item("ExchangeRate")
                                    Else
                                        Dim sOutCurr As String = ""
                                        Dim sOutPrice As String = ""
                                        dCurrValue = FendarenServices.UtilityService.GetExchangeRate(dtpAccDate.DateTime, "MYR", txtSettCurr.Text, 1, "T", 2, sOutCurr, sOutPrice, iFXSource)
                                    End If
                                    dValueMYR = DTFo(i).Item("Proceed") / dCurrValue
                                    If dValueMYR <= sGlobalLimit Then 'allow to get data from biholdd where the buytransation < global limit


                                        Dim iDayDiff As Integer
                                        DTHolding = New FendarenServiceRef.RS_RadarPortFolio.DsProGenBo.BoAAAPositionMstHstDataTable

                                        If DateTime.Compare(dtpAccDate.DateTime, dtSysDate.DateTime) = 0 Then
                                            DTHolding = FendarenServices.RadarPortFolioService.GetMultiPurposeHolding("1-jan-3000", DTFo(i).Item("qFundCode"), cmbBndStock.Text)
                                            iDayDiff = 1
                                            Dim dCurrMYR As Decimal = FendarenServices.UtilityService.GetExchangeRate(dtpAccDate.DateTime, "MYR", txtSettCurr.Text, 1, "T", 2, "", "", iFXSource) 'MYR
                                            For j = 0 To DTHolding.Rows.Count - 1
                                                dCurrValueMYR += DTHolding(j).MarketValueSC / dCurrMYR
                                            Next
                                        Else
                                            DTHolding = FendarenServices.RadarPortFolioService.GetMultiPurposeHolding(dtpAccDate.DateTime, DTFo(i).Item("qFundCode"), cmbBndStock.Text)
                                            iDayDiff = 2
                                            Dim dCurrMYR As Decimal = FendarenServices.UtilityService.GetExchangeRate(dtpAccDate.DateTime, "MYR", txtSettCurr.Text, 1, "T", 2, "", "", iFXSource) 'MYR
                                            For j = 0 To DTHolding.Rows.Count - 1
                                                dCurrValueMYR += DTHolding(j).MarketValueSC / dCurrMYR
                                            Next
                                        End If
                                        If (dCurrValueMYR) <= sGlobalLimit Then
                                            MsgBox("The client does not fall under the Sophisticated Investor category; therefore, the bond purchase will need to meet the minimum requirement of " & Format(sGlobalLimit, "#,##0") & " MYR (existing holdings or new investment).", MsgBoxStyle.Critical, "Sophiscated Investor (SI) Global Limit Check Failed")
                                            Exit Sub
                                        End If

                                    End If
                                End If
                            End If
                        Next
                    End If

                End If
            End If

            'Veto and Limit Check (Absolue and Relative)
            If Not bVeto Then
                ' A veto failure blocks the save even after every earlier check has passed.
                MsgBox(MYLanguage.Str_VetoFailedContent, MsgBoxStyle.Critical, MYLanguage.Str_VetoFailed)
                Exit Sub
            End If

            ' Reuses sBUDF to carry the validation message back from AllocateUnitValidation.
            If Not AllocateUnitValidation(sBUDF) Then
                MsgBox(sBUDF, MsgBoxStyle.Critical, MYLanguage.Str_Error)
                Exit Sub
            End If

            If Not bLimitCheck Then
                ' A limit breach can be overridden with OK for non-edit modes, while Edit modes
                ' are refused outright.
                If Not CmbBndTranMode.Text.StartsWith("E") Then
                    If MsgBox(MYLanguage.Str_TrnBreachContinue, MsgBoxStyle.OkCancel, MYLanguage.Str_BreachDetected) = MsgBoxResult.Cancel Then
                        Exit Sub
                    End If
                Else
                    MsgBox(MYLanguage.Str_AmendmentDisallowedContent, MsgBoxStyle.Critical, MYLanguage.Str_AmendmentDisallowed)
                    Exit Sub
                End If
            End If

            If btnBondSave.Text = "&Save" Then
                ' A new trade with an account date before the system date is saved as backdated.
                If DateTime.Compare(dtpAccDate.DateTime, dtSysDate.DateTime) < 0 Then
                    Dim DTTran As New FendarenServiceRef.RS_RadarBond.dsProBndFo.FoBndPositionTrnDataTable 'Return updated BndBuyTrnID

                    ' The last argument is True here and False on the current-date path; the
                    ' returned table holds the saved rows with their upload status.
                    DTTran = FendarenServices.RadarBondService.AddFoBndTransactionWS(DTFo.DefaultView.ToTable, cmbBndStock.Text, txtTranMethod.Text, stOrderBreachID, txtFrequency.Text, dtpDealDate.DateTime, dtpValueDate.DateTime, txtSettCurr.Text, CalcCoupon.Value, CalcBuyYield.Value, cmbCounterParty.Text,
CalcPrice.Value, dPriceMax, dtpLCD.DateTime, dtpNCD.DateTime, bFrontBack, dtpMaturityDt.DateTime, "", "", dtpAccDate.DateTime, CalcMargin.Value, IIf(chkCrossTrade.Checked, 1, 0), sPriceType, MmEditRemark.Text, TxtDealerName.Text, calcMarginYield.Value, sGlobalFundCode, dTotalface, dTotalNetProceed, dAccInt, dBrokerComAmt, dSettValue, dCost, dOtherFees, False, "", True)

                    Dim dt1 As New DataTable
                    ' Only rows whose upload status is 'F' get backdated processing, one service
                    ' call per row, with the flag before last set to False.
                    DTTran.DefaultView.RowFilter = "Uploaded='F'"
                    dt1 = DTTran.DefaultView.ToTable
                    For i As Integer = 0 To dt1.Rows.Count - 1
                        FendarenServices.ProcessingService.BndBackDatedTranwithUpdateStatus(dt1(i).Item("qFundCode"), dt1(i).Item("qStockCode"), dt1(i).Item("BndBuyTrnID"), dt1(i).Item("Cost"), dt1(i).Item("Proceed"), dt1(i).Item("FaceValue"), dt1(i).Item("AccInt"), dt1(i).Item("qTrnCode"), dt1(i).Item("TradeDate"), dt1(i).Item("ValueDate"), dtpAccDate.DateTime, dt1(i).Item("Yield"), dt1(i).Item("qCPCode"), dt1(i).Item("Price"), dt1(i).Item("CrossTrade"), dt1(i).Item("qTranMethod"), MmEditRemark.Text, dt1(i).Item("LCD"), dt1(i).Item("NCD"), dt1(i).Item("ExchgRateSF"), dt1(i).Item("ParID"), dt1(i).Item("WSPrice"), dt1(i).Item("WSYield"), dt1(i).Item("WSProfit"), dt1(i).Item("WSSettledValue"), dt1(i).Item("OtherFees"), dt1(i).Item("qInstructionID"), dt1(i).Item("MaturityDate"), dt1(i).Item("qInvType"), dt1(i).Item("qBndTrnID"), False, dt1(i).Item("AutoIncomeWithdrawal"))
                    Next

                    ' The user is asked to roll bond valuation from the account date because the
                    ' trade was booked into the past.
                    DevExpress.XtraEditors.XtraMessageBox.Show("Back Dated Bond Transaction Saved. Please roll Bond Valuation from " & dtpAccDate.DateTime.ToString("dd-MMM-yyyy") & "!", MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)

                Else
                    Dim DTTran As New FendarenServiceRef.RS_RadarBond.dsProBndFo.FoBndPositionTrnDataTable
                    DTTran = FendarenServices.RadarBondService.AddFoBndTransactionWS(DTFo.DefaultView.ToTable, cmbBndStock.Text, txtTranMethod.Text, stOrderBreachID, txtFrequency.Text, dtpDealDate.DateTime, dtpValueDate.DateTime, txtSettCurr.Text, CalcCoupon.Value, CalcBuyYield.Value, cmbCounterParty.Text, CalcPrice.Value, dPriceMax, dtpLCD.DateTime, dtpNCD.DateTime, bFrontBack, dtpMaturityDt.DateTime, "", "", dtpAccDate.DateTime, CalcMargin.Value, IIf(chkCrossTrade.Checked, 1, 0), sPriceType, MmEditRemark.Text, TxtDealerName.Text, calcMarginYield.Value, sGlobalFundCode, dTotalface, dTotalNetProceed, dAccInt, dBrokerComAmt, dSettValue, dCost, dOtherFees, False, "", False)


                    '====== Deal Alert ======
                    For iRow As Integer = 0 To DTTran.Rows.Count - 1
                        ' Rows returned with status "AB" or "BB" raise a breach notification keyed
                        ' by their order breach ID.
                        If DTTran.Item(iRow).Uploaded = "AB" Or DTTran.Item(iRow).Uploaded = "BB" Then
                            ModClientUtility.SendBreachRequestNotification(DTTran.Item(iRow).qOrderBreachID, "BND", DTTran.Item(iRow).qFundCode, DTTran.Item(iRow).qStockCode)
                        End If
                    Next
                    '====== END  ======

                    'back dated reporting for WS transactions
                    If Not bFrontBack Then
                        ' When bFrontBack is False, current-date trades get the same per-row
                        ' processing as backdated ones, but with the flag before last set to True.
                        Dim dt2 As New DataTable
                        DTTran.DefaultView.RowFilter = "Uploaded='F'"
                        dt2 = DTTran.DefaultView.ToTable
                        For i As Integer = 0 To dt2.Rows.Count - 1
                            FendarenServices.ProcessingService.BndBackDatedTranwithUpdateStatus(dt2(i).Item("qFundCode"), dt2(i).Item("qStockCode"), dt2(i).Item("BndBuyTrnID"), dt2(i).Item("Cost"), dt2(i).Item("Proceed"), dt2(i).Item("FaceValue"), dt2(i).Item("AccInt"), dt2(i).Item("qTrnCode"), dt2(i).Item("TradeDate"), dt2(i).Item("ValueDate"), dtpAccDate.DateTime, dt2(i).Item("Yield"), dt2(i).Item("qCPCode"), dt2(i).Item("Price"), dt2(i).Item("CrossTrade"), dt2(i).Item("qTranMethod"), MmEditRemark.Text, dt2(i).Item("LCD"), dt2(i).Item("NCD"), dt2(i).Item("ExchgRateSF"), dt2(i).Item("ParID"), dt2(i).Item("WSPrice"), dt2(i).Item("WSYield"), dt2(i).Item("WSProfit"), dt2(i).Item("WSSettledValue"), dt2(i).Item("OtherFees"), dt2(i).Item("qInstructionID"), dt2(i).Item("MaturityDate"), dt2(i).Item("qInvType"), dt2(i).Item("qBndTrnID"), True, dt2(i).Item("AutoIncomeWithdrawal"))
                        Next
                    End If

                    ' DTFo's default view has no filter, so the count is every allocation row
                    ' sent, not only those uploaded.
                    MsgBox(DTFo.DefaultView.ToTable.Rows.Count & " record(s) uploaded.")
                End If
            Else
                ' Updates send the whole DTFo, including the remapped status codes and
                ' chkDuplicate, with sDesc still empty.
                FendarenServices.RadarBondService.UpdateFoBndTrnbyDTWS(DTFo, cmbBndStock.Text.ToString, txtSettCurr.Text, txtFrequency.Text, dtpDealDate.DateTime, dtpValueDate.DateTime, cmbCounterParty.Text, CalcBuyYield.Value, CalcPrice.Value, dPriceMax, dtpLCD.DateTime, dtpNCD.DateTime, txtTranMethod.Text, CalcMargin.Value, calcMarginYield.Value, IIf(chkCrossTrade.Checked, 1, 0), MmEditRemark.Text, TxtDealerName.Text, sDesc, dtpAccDate.DateTime, sGlobalFundCode, dTotalface, dTotalNetProceed, dAccInt, dBrokerComAmt, dSettValue, dCost, dOtherFees)
                MsgBox("Updated Done")
            End If

            ' Clears the working rows and resets the form so the next trade starts empty.
            DTFo.Clear()
            Initialize(bFrontBack)

            If CmbBndTranMode.Text.ToUpper = "BUY" Then
                ' Buy mode gets a fresh blank allocation row ready for the next entry.
                AddNewGridRow()
            End If
        Catch ex As Exception
            ' The exception policy decides whether the error is rethrown; when it returns False
            ' the exception is swallowed here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
