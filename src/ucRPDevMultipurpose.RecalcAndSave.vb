' Recalculates the per-fund allocation rows shown in the grid and saves them as derivative deal
' rows. ReCalcGrid works out gross proceed, other fee, net proceed and total commission for each
' row from the header price, multiplier and percentage fields. When the long/short radio reads
' "L", it also calls CheckCashBalance and zeroes any row the fund cannot cover. BtnSave_Click
' reads the same grid table, checks it against the header totals and holdings, and copies each
' usable row into a fixed-schema table for the processing service's DevDeal. Both methods share
' DTDevMP and reload it from the grid's DataSource before using it.
Imports DevExpress.XtraEditors
Imports FendarenServiceRef

Partial Public Class ucRPDevMultipurpose
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Rewrites the money columns of every eligible grid row in place, then shows one combined
    ''' message listing every fund that failed the cash check.
    ''' </summary>
    Private Sub ReCalcGrid()
        Dim sQuery As String = ""
        Dim sMsg As String = ""
        Dim dMultiplier As Double

        ' If the grid has no bound table, DTDevMP is Nothing and the whole recalculation is
        ' skipped.
        DTDevMP = gcDevMP.DataSource
        If DTDevMP IsNot Nothing Then
            ' A blank or zero multiplier falls back to 1 so proceeds are never multiplied by zero;
            ' "2.5" gives 2.5.
            dMultiplier = IIf(txtMultiplier.Text = "" OrElse txtMultiplier.Text = 0, 1, txtMultiplier.Text)
            For i As Integer = 0 To DTDevMP.Rows.Count - 1
                ' Rows with an empty fund code, or any row while no currency is entered, keep
                ' their previous values.
                If DTDevMP(i)("qfundcode") <> "" And txtCurrency.Text <> "" Then
                    ' Gross proceed is stored as a negative amount rounded to the currency; for
                    ' example, 1000 units at price 1.5 with multiplier 2 gives -3000.
                    DTDevMP(i)("GrossProceed") = -1 * FendarenServices.UtilityService.CurrencyRound(DTDevMP(i)("UnitFaceValue") * CDbl(TxtPrice.EditValue) * dMultiplier, txtCurrency.Text)
                    ' The fee is made positive with Math.Abs, so net proceed below lies further
                    ' from zero than gross; with gross -3000 and fee rate 0.01, the fee is 30 and
                    ' net becomes -3030.
                    DTDevMP(i)("OtherFee") = Math.Abs(FendarenServices.UtilityService.CurrencyRound((DTDevMP(i)("GrossProceed") * CDbl(txtOtherFeePerc.EditValue)), txtCurrency.Text))
                    DTDevMP(i)("NetProceed") = FendarenServices.UtilityService.CurrencyRound((DTDevMP(i)("GrossProceed") - DTDevMP(i)("OtherFee")), txtCurrency.Text)
                    ' Commission is also positive and based on gross, not net; a rate of 0.002 on
                    ' -3000 gives 6.
                    DTDevMP(i)("TotalComm") = Math.Abs(FendarenServices.UtilityService.CurrencyRound((DTDevMP(i)("GrossProceed") * CDbl(txtTotalCommPerc.EditValue)), txtCurrency.Text))

                    If RadioLongShort.Text = "L" Then
                        ' The absolute net proceed is tested against cash with the per-call
                        ' message box turned off, so failures are gathered into sQuery instead of
                        ' one box per row.
                        If Not CheckCashBalance(DTDevMP(i)("qFundCode"), txtCurrency.Text, Math.Abs(CDbl(DTDevMP(i)("NetProceed"))), sQuery, False) Then
                            ' Units are zeroed along with the amounts, so the save step later
                            ' skips this row, and the unit total no longer matches the header
                            ' until it is edited.
                            DTDevMP(i)("UnitFaceValue") = 0
                            DTDevMP(i)("GrossProceed") = 0
                            DTDevMP(i)("OtherFee") = 0
                            DTDevMP(i)("NetProceed") = 0
                            DTDevMP(i)("TotalComm") = 0

                            ' Messages are joined with line breaks so the box after the loop lists
                            ' every failing fund.
                            If sMsg = "" Then
                                sMsg = sQuery
                            Else
                                sMsg = sMsg & vbCrLf & sQuery
                            End If
                        End If
                    End If
                End If


            Next

            If sMsg <> "" Then
                XtraMessageBox.Show("Insufficient Cash Balance Detected!" & vbCrLf & sMsg, "Insufficient Cash Balance", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            ' Reassigning the DataSource pushes the rewritten values back to the grid.
            gcDevMP.DataSource = DTDevMP
        End If
    End Sub
    ''' <summary>
    ''' Returns True without any lookup unless sAllowNegativeBankBalance is exactly the string
    ''' "False". Otherwise it returns False only when the fund's bank balance is strictly below the
    ''' requested amount, so an equal amount passes.
    ''' </summary>
    Public Function CheckCashBalance(ByVal v_sFundCode As String, v_sCur As String, ByVal v_dInputAmt As Double, Optional ByRef r_sMsg As String = "", Optional ByVal b_ShowErrorMsg As Boolean = True) As Boolean
        Dim dCurrentCash As Double

        If sAllowNegativeBankBalance = "False" Then
            ' Reads the business-date bank balance for the fund and currency under the fixed
            ' account argument "500000".
            dCurrentCash = FendarenServices.AccountingService.GetFundBizDateBankBal(v_sFundCode, "500000", v_sCur)
            If dCurrentCash < v_dInputAmt Then
                ' r_sMsg is set only on failure; a balance of 1234.5 in USD gives text such as
                ' "F1- Available Cash: USD 1,234.50", with number formatting taken from the
                ' current culture.
                r_sMsg = v_sFundCode & "- Available Cash: " & v_sCur & " " & (dCurrentCash).ToString("N2")
                If b_ShowErrorMsg Then
                    XtraMessageBox.Show("Insufficient Cash Balance Detected!" & vbCrLf & r_sMsg, "Insufficient Cash Balance", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                Return False
            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' Validates the allocation grid against the header, asks for confirmation, then sends one deal
    ''' row per allocated fund to the processing service.
    ''' </summary>
    Private Sub BtnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Try
            ' If the validator rejects the input, nothing else happens and no message is shown
            ' here.
            If Me.DxVMultipurposeTrn.Validate() Then
                Dim sMsg As String = ""
                Dim dSumOfNetProceed As Double
                Dim dSumOfOtherFee As Double
                Dim dSumOfUnit As Double
                Dim i As Integer
                Dim sTransLogMsg As String
                Dim dtClosingSet As String
                Dim ParcelID As String

                DTDevMP = gcDevMP.DataSource
                ' AcceptChanges commits pending row states and drops rows marked deleted, so they
                ' are left out of the sums below.
                DTDevMP.AcceptChanges()

                ' Each column total is rounded to the currency so it can be compared exactly with
                ' the matching header field.
                dSumOfUnit = FendarenServices.UtilityService.CurrencyRound(DTDevMP.Compute("Sum(UnitFaceValue)", ""), txtCurrency.Text)
                dSumOfNetProceed = FendarenServices.UtilityService.CurrencyRound(DTDevMP.Compute("Sum(NetProceed)", ""), txtCurrency.Text)
                dSumOfOtherFee = FendarenServices.UtilityService.CurrencyRound(DTDevMP.Compute("Sum(OtherFee)", ""), txtCurrency.Text)

                ' Any mismatch in units, net proceed or other fee stops the save before anything
                ' is sent.
                If dSumOfUnit <> txtUnit.EditValue Or dSumOfNetProceed <> txtSCNetProceed.EditValue Or dSumOfOtherFee <> TxtOtherFee.EditValue Then
                    MessageBox.Show("The sum of the total Allocated Units|Amount|Expenses does not match the Total Units|Amount|Expenses. Please check!", MYLanguage.Str_ValidatingData, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                ' For any code other than "DO", a row's absolute units must not exceed its
                ' absolute current holding; units of -600 against a holding of 500 are flagged,
                ' and every offending fund is listed together.
                If RadioTrnCode.EditValue <> "DO" Then
                    For i = 0 To DTDevMP.Rows.Count - 1
                        If Math.Abs(DTDevMP(i)("UnitFaceValue")) > Math.Abs(DTDevMP(i)("CurrentHolding")) Then
                            If sMsg = "" Then
                                sMsg += "Fixing|Close Units Greater than Current Available Unit for: " & vbCrLf & DTDevMP(i)("qFundCode")
                            Else
                                sMsg += vbCrLf & DTDevMP(i)("qFundCode")
                            End If
                        End If
                    Next
                    If sMsg <> "" Then
                        MessageBox.Show(sMsg, MYLanguage.Str_ValidatingData, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                End If

                If MessageBox.Show("Would you like to continue save?", "Confirm Saving", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    ' The column set and types define the table that is serialized under the name
                    ' "DevTable" and passed to DevDeal.
                    Dim DTDev As New DataTable
                    DTDev.Columns.Add("Upload", GetType(String))
                    DTDev.Columns.Add("qFundCode", GetType(String))
                    DTDev.Columns.Add("DerType", GetType(String))
                    DTDev.Columns.Add("qStockCode", GetType(String))
                    DTDev.Columns.Add("ExchgRateSF", GetType(Double))
                    DTDev.Columns.Add("MaturityDate", GetType(Date))
                    DTDev.Columns.Add("TradeDate", GetType(Date))
                    DTDev.Columns.Add("AccDate", GetType(Date))
                    DTDev.Columns.Add("PayDate", GetType(Date))
                    DTDev.Columns.Add("UnitFaceValue", GetType(Double))
                    DTDev.Columns.Add("fTranRefPrice", GetType(Double))
                    DTDev.Columns.Add("TranPrice", GetType(Double))
                    DTDev.Columns.Add("CostSC", GetType(Double))
                    DTDev.Columns.Add("BrokerageFee", GetType(Double))
                    DTDev.Columns.Add("ClearingFee", GetType(Double))
                    DTDev.Columns.Add("StampDuty", GetType(Double))
                    DTDev.Columns.Add("CustodianFeeCC", GetType(Double))
                    DTDev.Columns.Add("Status", GetType(String))
                    DTDev.Columns.Add("qEventTrxID", GetType(String))
                    DTDev.Columns.Add("PurchaseDate", GetType(Date))
                    DTDev.Columns.Add("Delete", GetType(Integer))
                    DTDev.Columns.Add("qTrnCode", GetType(String))
                    DTDev.Columns.Add("MasterBuyID", GetType(String))
                    DTDev.Columns.Add("LCD", GetType(Date))
                    DTDev.Columns.Add("NCD", GetType(Date))
                    DTDev.Columns.Add("SCGrossProceed", GetType(Double))
                    DTDev.Columns.Add("SCNetProceed", GetType(Double))
                    DTDev.Columns.Add("qCPCode", GetType(String))
                    DTDev.Columns.Add("SettCurrency", GetType(String))
                    DTDev.Columns.Add("WSPrice", GetType(Double))
                    DTDev.Columns.Add("WSProfit", GetType(Double))
                    DTDev.Columns.Add("WSSettledValue", GetType(Double))
                    DTDev.Columns.Add("StrikePrice", GetType(Double))
                    DTDev.Columns.Add("CallPut", GetType(String))
                    DTDev.Columns.Add("UnderlyingAsset", GetType(String))
                    DTDev.Columns.Add("CapValue", GetType(String))
                    DTDev.Columns.Add("FloorValue", GetType(String))
                    DTDev.Columns.Add("DigitalBarrierInOut", GetType(String))
                    DTDev.Columns.Add("Remarks", GetType(String))
                    DTDev.Columns.Add("TotalComm", GetType(Double))
                    DTDev.Columns.Add("iMultiEvtFlag", GetType(Integer))
                    DTDev.Columns.Add("CouponRate", GetType(Double))
                    DTDev.Columns.Add("OtherFee", GetType(Double))
                    DTDev.Columns.Add("ParcelID", GetType(String))

                    ' For "DO", one run number from the "PCL" sequence is taken and shared by all
                    ' rows saved in this call; other codes reuse each grid row's own ParcelID.
                    If RadioTrnCode.EditValue = "DO" Then
                        ParcelID = FendarenServices.UtilityService.GetFendarenRunNo("PCL")
                    End If

                    For i = 0 To DTDevMP.Rows.Count - 1
                        ' Looks up the earliest history row's PurchaseDate for this master ID,
                        ' with single quotes doubled. The lookup runs for every grid row,
                        ' including rows skipped below.
                        Dim dtpstartdate As DataSet = FendarenServices.CommonService.RunQuery("SELECT TOP 1 PurchaseDate FROM BoAAAPositionMstHst WHERE qMasterID = '" & DTDevMP(i)("qMasterID").ToString().Replace("'", "''") & "' ORDER BY HistoryDate ASC")
                        ' Rows without a fund code or with zero units, including those zeroed by
                        ' the cash check, are left out of the deal table.
                        If DTDevMP(i)("qFundCode").ToString <> "" And Not DTDevMP(i)("UnitFaceValue") = 0 Then
                            Dim dr As DataRow

                            dr = DTDev.NewRow()
                            dr("Upload") = "F"
                            dr("qFundCode") = DTDevMP(i)("qFundCode").ToString
                            dr("qStockCode") = cmbStockCode.EditValue
                            dr("ExchgRateSF") = DTDevMP(i)("ExchgRateSF")
                            dr("MaturityDate") = dtpMaturityDate.DateTime
                            dr("TradeDate") = dtpTradeDate.DateTime
                            dr("AccDate") = dtpAccDate.DateTime
                            dr("PayDate") = dtpValueDate.DateTime
                            dr("UnitFaceValue") = CDbl(DTDevMP(i)("UnitFaceValue"))
                            dr("fTranRefPrice") = CDbl(txtRefPrice.EditValue)
                            dr("TranPrice") = CDbl(TxtPrice.EditValue)
                            ' CostSC is the sign-flipped gross proceed, so a gross of -3000 is
                            ' stored as a cost of 3000.
                            dr("CostSC") = -CDbl(DTDevMP(i)("GrossProceed"))
                            dr("BrokerageFee") = 0
                            dr("ClearingFee") = 0
                            dr("StampDuty") = 0
                            dr("CustodianFeeCC") = 0
                            dr("DerType") = txtxDerType.Text
                            dr("Status") = "A"
                            dr("qEventTrxID") = ""

                            ' Falls back to the trade date when the position has no history row or
                            ' its PurchaseDate is null.
                            If dtpstartdate.Tables(0).Rows.Count > 0 AndAlso Not IsDBNull(dtpstartdate.Tables(0).Rows(0)("PurchaseDate")) Then
                                dr("PurchaseDate") = dtpstartdate.Tables(0).Rows(0)("PurchaseDate")
                            Else
                                dr("PurchaseDate") = dtpTradeDate.EditValue
                            End If

                            dr("Delete") = 0
                            dr("qTrnCode") = RadioTrnCode.EditValue
                            dr("MasterBuyID") = DTDevMP(i)("qMasterID")
                            dr("LCD") = Me.dtpStartDate.EditValue
                            dr("NCD") = dtpEndDate.EditValue
                            dr("SCGrossProceed") = CDbl(DTDevMP(i)("GrossProceed"))
                            dr("SCNetProceed") = CDbl(DTDevMP(i)("NetProceed"))
                            dr("qCPCode") = cmbCPCode.EditValue
                            dr("SettCurrency") = txtCurrency.Text
                            dr("WSPrice") = 0
                            dr("WSProfit") = 0
                            dr("WSSettledValue") = 0
                            dr("StrikePrice") = 0
                            dr("CallPut") = sCallPut
                            dr("CapValue") = 0
                            dr("FloorValue") = 0
                            dr("DigitalBarrierInOut") = "N/A"
                            dr("UnderlyingAsset") = ""
                            dr("TotalComm") = CDbl(DTDevMP(i)("TotalComm"))
                            dr("Remarks") = meRemarks.EditValue
                            ' The coupon period is floored at 1, so 0 becomes 1 and 4 stays 4.
                            dr("iMultiEvtFlag") = Math.Max(CDec(txtCpnPeriod.EditValue), 1)
                            dr("CouponRate") = txtCouponRate.EditValue
                            dr("OtherFee") = CDbl(DTDevMP(i)("OtherFee"))
                            If RadioTrnCode.EditValue = "DO" Then
                                dr("ParcelID") = ParcelID
                            Else
                                dr("ParcelID") = DTDevMP(i)("ParcelID")
                            End If

                            DTDev.Rows.Add(dr)
                        End If
                    Next

                    sTransLogMsg = ""
                    dtClosingSet = ""

                    ' sMsg, sTransLogMsg and dtClosingSet are passed in for the service to fill;
                    ' none of them is shown here, and "Done" appears whenever the call returns
                    ' without throwing.
                    FendarenServices.ProcessingService.DevDeal(ConvertTableSerialization("DevTable", DTDev), sMsg, sTransLogMsg, dtClosingSet)
                    MessageBox.Show("Done", "Derivative Structure Product", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' Init runs only after a confirmed save; a declined confirmation leaves the
                    ' form as it was.
                    Call Init()
                End If
            End If
        Catch ex As Exception
            ' The exception policy decides whether the error is rethrown to the caller or handled
            ' here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbEventID_EditValueChanged(sender As Object, e As EventArgs) Handles cmbEventID.EditValueChanged

    End Sub
End Class
