' Supports a linked-note / dual-currency deal entry screen: it computes the bank's spread profit,
' validates the allocation grid before saving, creates a security record for a new stock code,
' emails transaction status with an HTML body built from the stored trade, and splits currency
' pairs. The methods share the form's controls and fields such as sDerType, DTLNK, dTotalOrder,
' sStockCode, sBaseCurr and sQuoteCurr. ValidateEntry runs RefreshVetoCheck before it reads the
' Veto column, then calls CheckTotalOrder, which recomputes dTotalOrder. SendEmail reloads the
' trade, has HTMLEmailBody render it, and writes the sent status back to the service.
Imports DevExpress.XtraEditors
Imports FendarenServiceRef
Imports ObreRo.ModClientUtility
Partial Public Class UCRDLNKDealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Profit is the interest earned at the spread between the bank yield and the client yield, so
    ''' the difference is passed as the rate. For example, with a bank yield of 0.05 and a client
    ''' yield of 0.03, interest accrues at 0.02 on the principal between the start/settle date and
    ''' maturity. The basis is passed as the combo's selected index.
    ''' </summary>
    Private Function CalcWSProfit(v_dWSYield As Double, v_dYield As Double, v_dPrincipalAmt As Double) As Double
        CalcWSProfit = 0
        ' Returns 0 until a basis is chosen and the currency that matters for the type is filled
        ' in: the settlement currency for DLN, the base currency for DCI. Any other sDerType also
        ' gives 0. VB's And evaluates every operand, not just up to the first false one.
        If cmbExcelBasis.SelectedIndex <> -1 And ((sDerType = "DLN" And cmbSettCurr.EditValue <> "") Or (sDerType = "DCI" And cmbBaseCurr.EditValue <> "")) Then
            'formula getting difference interest(WSProfit) between bank yield and customer yield
            CalcWSProfit = FendarenServices.RadarDerivativeService.GetAccrInterest(dtpStartSettleDate.EditValue, dtpMaturityDate.EditValue, v_dPrincipalAmt, v_dWSYield - v_dYield, cmbExcelBasis.SelectedIndex, IIf(sDerType = "DLN", cmbSettCurr.EditValue, cmbBaseCurr.EditValue))
        End If
    End Function
    ''' <summary>
    ''' Both values come from the fund's report attributes in the FUND group. A stored value of "0"
    ''' is turned into "N/A" so the email shows readable text.
    ''' </summary>
    Private Sub SetClientInfo(v_sFundCode As String, ByRef r_sClientRegion As String, ByRef r_sClientType As String)
        r_sClientRegion = FendarenServices.UtilityService.GetDesc("Value", "aaAAARptAttributeSdf", "qFundCode", v_sFundCode, " AND qRptAttGrp = 'FUND' AND Attribute = 'ClientRegion'")
        r_sClientType = FendarenServices.UtilityService.GetDesc("Value", "aaAAARptAttributeSdf", "qFundCode", v_sFundCode, " AND qRptAttGrp = 'FUND' AND Attribute = 'ClientType'")

        If r_sClientRegion = "0" Then r_sClientRegion = "N/A"
        If r_sClientType = "0" Then r_sClientType = "N/A"
    End Sub

    ''' <summary>
    ''' Copies the stock code into the shared sStockCode and acts only when no security with that
    ''' code exists yet. A failed creation only shows a message box; the caller is not told and
    ''' carries on.
    ''' </summary>
    Private Sub CheckSecCodeExist()
        Dim iSecType As Integer = 1
        Dim iBoffSide As Integer = 1
        Dim sMMICode As String
        sStockCode = txtStockCode.Text

        If Not FendarenServices.UtilityService.CheckRecExist("qDerLink", sStockCode, "aaDerSecurityPdf", "") Then

            sMMICode = "330"
            ' For DCI, the side is +1 when the first three characters of the pair equal the base
            ' currency, otherwise -1. For example, pair "USD/JPY" with base USD gives 1, and with
            ' base JPY gives -1.
            If cmbCurrencyPair.EditValue <> "" And sDerType = "DCI" Then
                If Strings.Left(Trim(cmbCurrencyPair.EditValue), 3) = cmbBaseCurr.EditValue Then
                    iBoffSide = 1
                Else
                    iBoffSide = -1
                End If
            End If
            ' For DLN, the security type is 0 when the settlement currency is the global currency,
            ' otherwise 1. DCI always keeps the default of 1.
            If sDerType = "DLN" Then
                If cmbSettCurr.EditValue = sGlobalCurrency Then
                    iSecType = 0
                Else
                    iSecType = 1
                End If
            End If

            ' DCI deals use the base currency, the alternate currency and the currency pair. Other
            ' types use the settlement currency and pass Nothing for the alternate currency and
            ' the pair.
            If Not FendarenServices.UtilityService.AutoCreateSecurity(sStockCode, IIf(sDerType = "DCI", sDerType, "Linked Note") & " in " & cmbCP.Text, IIf(sDerType = "DCI", "Dual Currency Investment", "Linked Note") & " in " & cmbCP.Text, "LNK", "DEV", cmbCP.Text, IIf(sDerType = "DCI", cmbBaseCurr.EditValue, cmbSettCurr.EditValue), sMMICode, "DEV", sDerType, iSecType, True, IIf(sDerType = "DCI", txtAltCurrency.Text, Nothing), IIf(sDerType = "DCI", cmbBaseCurr.EditValue, cmbSettCurr.EditValue), iBoffSide, IIf(sDerType = "DCI", cmbCurrencyPair.Text, Nothing), 0, -1) Then
                MessageBox.Show(MYLanguage.Str_FailToCreateStockSecurity, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stops at the first problem and returns its message with a 1-based row number. Rows are
    ''' checked in grid order before the total check runs, so a row error hides a total mismatch.
    ''' </summary>
    Private Function ValidateEntry(ByRef r_sErrMsg As String) As Boolean

        RefreshVetoCheck()

        For iCtr As Integer = 0 To gvLNKDeal.RowCount - 1
            ' A fund code is required only on rows with a non-zero amount, so zero-amount rows may
            ' stay blank.
            If gvLNKDeal.GetRowCellValue(iCtr, gccAmount) <> 0 And gvLNKDeal.GetRowCellValue(iCtr, gccFundCode) = "" Then
                r_sErrMsg = MYLanguage.Str_InvalidFundCode & (iCtr + 1)
                Return False
            End If
            ' A veto failure rejects the row even when its amount is zero.
            If gvLNKDeal.GetRowCellValue(iCtr, gccVeto) = False Then
                r_sErrMsg = "Veto Failed at row " & (iCtr + 1)
                Return False
            End If
        Next

        ' Colours the principal field red on a mismatch and restores its normal colours on
        ' success, so the field shows the result of the latest validation.
        If Not CheckTotalOrder() Then
            r_sErrMsg = MYLanguage.Str_DciPrincipalAmtValidate
            calcPrincipalAmt.BackColor = Color.Red
            calcPrincipalAmt.ForeColor = Color.White
            Return False
        Else
            calcPrincipalAmt.BackColor = Color.LightGoldenrodYellow
            calcPrincipalAmt.ForeColor = Color.Black
            Return True
        End If
    End Function
    ''' <summary>
    ''' Only the first returned row is used. If the transaction ID finds nothing, no mail is sent
    ''' and r_sMsg and r_sStatus are left as the caller set them.
    ''' </summary>
    Private Sub SendEmail(v_sType As String, v_sTrnID As String, ByRef r_sMsg As String, ByRef r_sStatus As String)
        Dim DTFoLNK As New RS_RadarDerivative.DsProDevFo.FoLnkPositionTrnDataTable

        DTFoLNK = FendarenServices.RadarDerivativeService.GetLNKFoTrnByTrnID(v_sTrnID)
        If DTFoLNK.Rows.Count > 0 Then
            Dim sEmail As String = FendarenServices.UtilityService.GetDesc("Email", "aaAAARepresentativeSdf", "qRepresentativeID", DTFoLNK(0).qRepresentativeID, "")
            Dim sSubjName As String = FendarenServices.UtilityService.GetDesc("RepresentativeName", "aaAAARepresentativeSdf", "qRepresentativeID", DTFoLNK(0).qRepresentativeID, "") + " - " + "DCI - "
            ' The subject is the representative name, then " - DCI - ", then the status text. A
            ' type not listed here leaves the subject ending in "DCI - ".
            Select Case v_sType
                Case "OR"
                    sSubjName = sSubjName + "Order Received"

                Case "TD"
                    sSubjName = sSubjName + "Done"

                Case "ND"
                    sSubjName = sSubjName + "Not Done"

                Case "C"
                    sSubjName = sSubjName + "Cancelled"
            End Select
            SendMail(sEmail, sSubjName, HTMLEmailBody(DTFoLNK, v_sType))

            ' The status becomes SENT once SendMail returns, and it is saved through
            ' UpdateFOLNKTran so the stored trade records the email.
            r_sStatus = "SENT"
            DTFoLNK(0).EmailStatus = r_sStatus
            r_sMsg = MYLanguage.Col_EmailStatus + ": " + MYLanguage.Str_Sent
            FendarenServices.RadarDerivativeService.UpdateFOLNKTran(DTFoLNK)
        End If
    End Sub

    ''' <summary>
    ''' Order-stage types ("OR", "ND", "C") show order values: order principal, order yields and the
    ''' spot rate. "TD" shows executed values: dates, counterparty, settle amount and profit. Any
    ''' other type returns an empty string.
    ''' </summary>
    Private Function HTMLEmailBody(v_DT As RS_RadarDerivative.DsProDevFo.FoLnkPositionTrnDataTable, v_sType As String) As String
        HTMLEmailBody = ""
        Dim sPCM As String = FendarenServices.UtilityService.GetDesc("RepresentativeName", "aaAAARepresentativeSdf", "qRepresentativeID", v_DT(0).qRepresentativeID, "")
        Dim sFundName As String = FendarenServices.UtilityService.GetDesc("FundName", "aaAAAFundSdf", "qFundCode", v_DT(0).qFundCode, "")
        Dim sCPName As String = FendarenServices.UtilityService.GetDesc("CPName", "aaAAACounterPartySdf", "qCPCode", v_DT(0).qCPCode, "")
        Dim sUserName As String = FendarenServices.UtilityService.GetDesc("LastName", "_User", "U_ID", v_DT(0).KeyInBy, "")
        ' Shows the user's last name, and falls back to the raw KeyInBy ID when the lookup is
        ' blank.
        Dim sDealerKeyInBy As String = IIf(Trim(sUserName) = "", v_DT(0).KeyInBy, Trim(sUserName))
        Dim sClientRegion As String = ""
        Dim sClientType As String = ""
        SetClientInfo(v_DT(0).qFundCode, sClientRegion, sClientType)

        Select Case v_sType
            Case "OR", "ND", "C"
                ' Yields are stored as fractions and multiplied by 100 for display, so 0.035 shows
                ' as "3.5%". Amounts are rounded to 2 decimals and formatted with the regional
                ' defaults.
                HTMLEmailBody = "<html><body><font face=calibiri size=3>" + _
                MYLanguage.Lbl_Dealer + " " + sDealerKeyInBy + "<br>" + _
                MYLanguage.Lbl_TradeDate + " " + CStr(v_DT(0).TradeDate) + "<br>" + _
                MYLanguage.Lbl_PCM + " " + sPCM + "<br>" + _
                sFundClientName + " " + sFundName + "<br>" + _
                MYLanguage.Lbl_ClientType + " " + sClientType + "<br>" + _
                MYLanguage.Lbl_ClientRegion + " " + sClientRegion + "<br>" + _
                MYLanguage.Lbl_TransactionID + " " + v_DT(0).qLnkTrnID + "<br>" + _
                MYLanguage.Lbl_PrincipalAmount + " " + v_DT(0).BaseCurrency + " " + FormatNumber(System.Math.Round(v_DT(0).OrderPrincipalAmt, 2), 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) + "<br>" + _
                MYLanguage.Lbl_CurrencyPair + " " + v_DT(0).qCurrencyPair + "<br>" + _
                MYLanguage.Lbl_BaseCurrency + " " + v_DT(0).BaseCurrency + "<br>" + _
                MYLanguage.Lbl_AlternateCurrency + " " + v_DT(0).AltCurrency + "<br>" + _
                MYLanguage.Lbl_SpotRate + " " + CStr(v_DT(0).SpotPrice) + "<br>" + _
                MYLanguage.Lbl_StrikeRate + " " + CStr(v_DT(0).StrikePrice) + "<br>" + _
                MYLanguage.Lbl_TenorDays + " " + CStr(v_DT(0).Tenor) + "<br>" + _
                MYLanguage.Lbl_YieldToClient + " " + CStr(v_DT(0).OrderYield * 100) + "%<br>" + _
                MYLanguage.Lbl_YieldToBank + " " + CStr(v_DT(0).OrderWSYield * 100) + "%<br>" + _
                MYLanguage.Lbl_Remarks + " " + v_DT(0).Remarks + "<br>" + _
                "</font></body></html>"

            Case "TD"
                HTMLEmailBody = "<html><body><font face=calibiri size=3>" + _
                MYLanguage.Lbl_Dealer + " " + sDealerKeyInBy + "<br>" + _
                MYLanguage.Lbl_TradeDate + " " + CStr(v_DT(0).TradeDate) + "<br>" + _
                MYLanguage.Lbl_SettlementDate + " " + CStr(v_DT(0).PayDate) + "<br>" + _
                MYLanguage.Lbl_CounterPartyName + " " + sCPName + "<br>" + _
                MYLanguage.Lbl_PCM + " " + sPCM + "<br>" + _
                sFundClientName + " " + sFundName + "<br>" + _
                MYLanguage.Lbl_ClientType + " " + sClientType + "<br>" + _
                MYLanguage.Lbl_ClientRegion + " " + sClientRegion + "<br>" + _
                MYLanguage.Lbl_TransactionID + " " + v_DT(0).qLnkTrnID + "<br>" + _
                MYLanguage.Lbl_CurrencyPair + " " + v_DT(0).qCurrencyPair + "<br>" + _
                MYLanguage.Lbl_BaseCurrency + " " + v_DT(0).BaseCurrency + "<br>" + _
                MYLanguage.Lbl_AlternateCurrency + " " + v_DT(0).AltCurrency + "<br>" + _
                MYLanguage.Lbl_StrikeRate + " " + CStr(v_DT(0).StrikePrice) + "<br>" + _
                MYLanguage.Lbl_StartDate + " " + CStr(v_DT(0).ValueDate) + "<br>" + _
                MYLanguage.Lbl_ExpiryDate + CStr(v_DT(0).ExpiryDate) + "<br>" + _
                MYLanguage.Lbl_MaturityDate + " " + CStr(v_DT(0).MaturityDate) + "<br>" + _
                MYLanguage.Lbl_TenorDays + " " + CStr(v_DT(0).Tenor) + "<br>" + _
                MYLanguage.Lbl_YieldToClient + " " + CStr(v_DT(0).Yield * 100) + "%<br>" + _
                MYLanguage.Lbl_YieldToBank + " " + CStr(v_DT(0).WSYield * 100) + "%<br>" + _
                MYLanguage.Lbl_PrincipalAmount + " " + v_DT(0).BaseCurrency + " " + FormatNumber(System.Math.Round(v_DT(0).PrincipalAmt, 2), 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) + "<br>" + _
                MYLanguage.Lbl_ClientSettleAmount + " " + v_DT(0).BaseCurrency + " " + FormatNumber(System.Math.Round(v_DT(0).SettleAmount, 2), 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) + "<br>" + _
                MYLanguage.Lbl_Profit + " " + v_DT(0).BaseCurrency + " " + FormatNumber(System.Math.Round(v_DT(0).WSProfit, 2), 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) + "<br>" + _
                MYLanguage.Lbl_Remarks + " " + v_DT(0).Remarks + "<br>" + _
                "</font></body></html>"
        End Select
    End Function
    ''' <summary>
    ''' Fills the text columns with defaults instead of DBNull and marks the new row as pending.
    ''' Veto starts as True, so an untouched row passes ValidateEntry until RefreshVetoCheck
    ''' recomputes it. The grid is rebound to DTLNK after each add.
    ''' </summary>
    Private Sub AddNewGridRow()
        Dim DR_New As DataRow = DTLNK.NewRow
        DR_New("qFundCode") = ""
        DR_New("qRepresentativeID") = ""
        DR_New("qLnkTrnID") = ""
        DR_New("qInstructionID") = "N/A"
        DR_New("Uploaded") = ""
        DR_New("EmailStatus") = ""
        DR_New("UploadStatus") = sPending
        DR_New("Veto") = True
        DR_New("VetoErr") = ""
        DTLNK.Rows.Add(DR_New)

        gcLNKDeal.DataSource = DTLNK
    End Sub
    ''' <summary>
    ''' Splits a pair such as "EUR/USD" into sBaseCurr "EUR" and sQuoteCurr "USD". Input that does
    ''' not split into exactly two parts leaves both fields at their previous values.
    ''' </summary>
    Private Sub GetCurrency(v_sCurrencyPair As String)
        Dim allCurrencyArr As String()
        allCurrencyArr = Split(v_sCurrencyPair, "/")
        If allCurrencyArr.Length = 2 Then
            sBaseCurr = allCurrencyArr(0)
            sQuoteCurr = allCurrencyArr(1)
        End If
    End Sub
    ''' <summary>
    ''' Returns the other side of the pair. For example, "USD/JPY" with "USD" gives "JPY". Any
    ''' currency that does not match the first part returns the first part, so "EUR" with "USD/JPY"
    ''' gives "USD". Blank input gives "".
    ''' </summary>
    Private Function GetOtherCurrency(v_sCurrencyPair As String, v_sCurrency As String) As String
        GetOtherCurrency = ""
        If v_sCurrencyPair <> "" And v_sCurrency <> "" Then
            Dim allCurrencyArr As String()
            allCurrencyArr = Split(v_sCurrencyPair, "/")
            If v_sCurrency = allCurrencyArr(0) Then
                GetOtherCurrency = allCurrencyArr(1)
            Else
                GetOtherCurrency = allCurrencyArr(0)
            End If
        End If
    End Function

    ''' <summary>
    ''' Sums the amount column over every grid row and compares it with the principal. For example,
    ''' allocations of 600000 and 400000 against a principal of 1000000 return True.
    ''' </summary>
    Private Function CheckTotalOrder() As Boolean
        CheckTotalOrder = False
        dTotalOrder = 0

        For iCtr As Integer = 0 To gvLNKDeal.RowCount - 1
            dTotalOrder += gvLNKDeal.GetRowCellValue(iCtr, gccAmount)
        Next
        ' Compared to the cent, so allocations must add up to the principal to the cent (a sum of
        ' Doubles may miss it by a fraction). This also leaves the running sum in dTotalOrder.
        If Math.Round(dTotalOrder, 2) = Math.Round(calcPrincipalAmt.Value, 2) Then
            CheckTotalOrder = True
        End If
    End Function

    Private Function GetStatusDesc(v_sStatus As String) As String
        GetStatusDesc = FendarenServices.RadarDerivativeService.GetLNKStatusDesc(v_sStatus)
        Return GetStatusDesc
    End Function
    ''' <summary>
    ''' Expects exactly one security for the code. Zero or several matches throw with a localized
    ''' message, so callers must handle the exception.
    ''' </summary>
    Private Function GetCcyPairFromStockCode(v_sStockCode As String) As String
        GetCcyPairFromStockCode = ""
        Dim DTSecurity As New RS_SDFDer.dsSDFDer.aaDerSecurityPdfDataTable
        DTSecurity = FendarenServices.SDFDerService.GetDerSecurityByStockCode(v_sStockCode)
        If DTSecurity.Rows.Count = 1 Then
            GetCcyPairFromStockCode = DTSecurity(0).qCurrencyPair
        Else
            Throw New Exception(MYLanguage.Str_UnableGetCurrPair)
        End If
    End Function
    ''' <summary>
    ''' Picks the basis index only once a stock code is entered: 2 when the base currency text is
    ''' USD, 3 otherwise. CalcWSProfit later passes this index to the accrued-interest calculation.
    ''' </summary>
    Private Sub GetBasis()

        If txtStockCode.Text <> "" Then
            If cmbBaseCurr.Text = "USD" Then
                cmbExcelBasis.SelectedIndex = 2
            Else
                cmbExcelBasis.SelectedIndex = 3
            End If
        End If
    End Sub
End Class
