' Brings the form back to its starting state and sets its captions, labels and button texts.
' Initialise clears every per-underlying input for the first underlying, sets defaults and empties
' both event grids. It also trims the underlying tab control and resets the shared counters
' (iNoUL, iTotalObsPeriod, iResetObsPeriod) and identifiers (sDerType, sEvtID) that the rest of
' the partial class reads. While it runs, Initialise holds bLoad True and lowers it near the end.
' ApplyUIText sets fixed English captions on grid columns, buttons, check boxes and labels, then
' fills the Excel basis combo from MainMdl.MYLanguage.
Partial Public Class FormDevEvtNUnderlyingSdf
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Variables"
#End Region

#Region "Events & Controls"

#End Region

#Region "Initialse"
    ''' <summary>
    ''' Returns the form to defaults for a new entry: the first underlying's fields, the dates, the
    ''' observation-period settings, and both event grids.
    ''' </summary>
    Private Sub Initialise()
        ' bLoad stays True for the whole reset and only drops to False just before iResetObsPeriod
        ' is cleared, so any code that checks it can tell these programmatic changes from user
        ' edits.
        bLoad = True
        ' All five "fixed" check boxes start ticked. The matching per-period price and percentage
        ' columns start hidden, along with the trading-days column.
        chkSameObvPeriod.Checked = True
        dtpGuaranteedDate.EditValue = dtBizDate
        dtpMaturityDate.EditValue = dtBizDate
        dtpIssueDate.EditValue = dtBizDate
        chkFixCallStrikePrice1.Checked = True
        chkFixCouponRate1.Checked = True
        chkFixKIPrice1.Checked = True
        chkFixKOPrice1.Checked = True
        chkFixStrikePrice1.Checked = True
        gccStrikePrice1.Visible = False
        gccStrikePricePerc1.Visible = False
        gccCallStrikePrice1.Visible = False
        gccCallStrikePricePerc1.Visible = False
        gccKIPrice1.Visible = False
        gccKIPricePerc1.Visible = False
        gccKOPrice1.Visible = False
        gccKOPricePerc1.Visible = False
        gccTradingDays1.Visible = False

        cmbULCode1.SetMyValue("")
        txtULOthCode1.Text = ""
        meULName1.Text = ""
        meStockName.Text = ""
        meDerDescription.Text = ""
        cmbULCurrency1.SetMyValue("")
        txtContractMultiple1.EditValue = 0.0
        txtContractRndDec1.EditValue = 0.0
        txtGearingRatio1.EditValue = 0.0
        ' KO settlement lag defaults to 2 rather than 0, unlike the other numeric fields here.
        txtKOSettLag1.EditValue = 2
        txtKORebatePerc1.EditValue = 0.0
        txtKOStepDownPerc1.EditValue = 0.0
        txtULSpotPrice1.EditValue = 0.0
        txtStrikePrice1.EditValue = 0.0
        txtStrikePerc1.EditValue = 0.0
        txtKOPrice1.EditValue = 0.0
        txtKOPerc1.EditValue = 0.0
        txtKIPrice1.EditValue = 0.0
        txtKIPerc1.EditValue = 0.0
        ' One observation period and a multiplier of 1 are the starting values; iTotalObsPeriod is
        ' set to 1 below to match.
        txtNoObsPeriod.EditValue = 1
        txtMultiplier.EditValue = 1
        txtCurrency.EditValue = ""
        txtCPCode.EditValue = ""
        txtDerType.EditValue = ""
        txtCallStrikePrice1.EditValue = 0.0
        txtCallStrikePricePerc1.EditValue = 0.0

        txtCouponRate.EditValue = 0.0 ' For Coupon Rate text box
        cmbContractRoundOpt1.SelectedIndex = -1
        cmbCallableFlag1.SelectedIndex = -1
        cmbKOObservation1.SetMyValue("")
        cmbKIObservation1.SetMyValue("")
        ' Unbinding the grids drops any device-event and coupon-event rows left from an earlier
        ' load.
        gcDevEvtMngt1.DataSource = Nothing
        gcCpnEvtMngt.DataSource = Nothing

        ' Removes tabs from the last one down to index 2, leaving the first two pages. For
        ' example, with 5 pages it removes indexes 4, 3 and 2. With fewer than 3 pages the loop
        ' does not run. Counting down keeps each index valid after a removal.
        For i As Integer = xtcUL.TabPages.Count To 3 Step -1
            xtcUL.TabPages.Remove(xtcUL.TabPages(i - 1))
        Next
        ' Only one underlying is counted after the reset, matching the single underlying whose
        ' fields were just cleared.
        iNoUL = 1
        iTotalObsPeriod = 1
        sDerType = ""
        sEvtID = ""
        ' With no preset stock code the user picks one. Otherwise the preset code is shown and the
        ' combo is locked so it cannot be changed.
        If m_sStockCode = "" Then
            cmbStockCode1.Enabled = True
            cmbStockCode1.SetMyValue("")
        Else
            cmbStockCode1.SetMyValue(m_sStockCode)
            cmbStockCode1.Enabled = False
        End If
        ' Returns the view to the first underlying tab after the trim.
        xtcUL.SelectedTabPage = xtcUL.TabPages(0)
        bLoad = False
        iResetObsPeriod = 0
    End Sub
    ''' <summary>
    ''' Sets display captions for the period grid, the coupon grid, the action buttons and the
    ''' per-underlying labels. Then it loads the day-count basis choices.
    ''' </summary>
    Private Sub ApplyUIText()

        gccPeriodNo1.Caption = "Period No"
        gccStartDate1.Caption = "Start Date"
        gccEndDate1.Caption = "End Date"
        gccSettleDate1.Caption = "Settle Date"
        gccTradingDays1.Caption = "Trading Days"
        gccStrikePrice1.Caption = "Strike Price"
        gccStrikePricePerc1.Caption = "Strike Price %"
        gccCallStrikePrice1.Caption = "Call Strike Price"
        gccCallStrikePricePerc1.Caption = "Call Strike Price %"
        gccKOPrice1.Caption = "KO Price"
        gccKOPricePerc1.Caption = "KO Price %"
        gccKIPrice1.Caption = "KI Price"
        gccKIPricePerc1.Caption = "KI Price %"

        gccCpnPeriodNo.Caption = "Period No"
        gccCpnStartDate.Caption = "Start Date"
        gccCpnEndDate.Caption = "End Date"
        gccCpnSettleDate.Caption = "Settle Date"
        gccCpnRate.Caption = "Coupon Rate"

        btnReset.Text = "Reset"
        btnAddUL.Text = "Add Underlying"
        btnSave.Text = "Save"
        chkSameObvPeriod.Text = "Same Observation Period"
        chkFixStrikePrice1.Text = "Fixed Strike Price"
        chkFixCallStrikePrice1.Text = "Fixed Call Strike Price"
        chkFixKIPrice1.Text = "Fixed KI Price"
        chkFixKOPrice1.Text = "Fixed KO Price"
        chkFixCouponRate1.Text = "Fixed Coupon Rate"

        lblCouponRate.Text = "Coupon Rate:"
        lblStockCode.Text = "Stock Code:"
        lblMaturityDate.Text = "Maturity Date:"
        lblGuaranteedDate.Text = "Guaranteed End Date:"
        LabelMultiplier.Text = "Multiplier (Denom):"
        LabelNoOfObsPeriod.Text = "Total Oberservation Period:"
        LabelStockName.Text = "Stock Name:"
        LabelCPCode.Text = "CP Code:"
        LabelDerType.Text = "Derivative Type:"
        LabelCurrency.Text = "Currency:"
        LabelDerDescription.Text = "Long Description:"
        lblIssueDate.Text = "Issue Date:"

        lblULCode1.Text = "Underlying Code:"
        lblULName1.Text = "Underlying Name:"
        lblULOthCode1.Text = "Other Code:"
        lblULCurrency1.Text = "Currency:"
        lblContractMultiple1.Text = "Contract Multiple:"
        lblContractRndOption1.Text = "Contract Round Option:"
        lblContractRndDec1.Text = "Contract Round Decimal:"
        lblGearingRatio1.Text = "Gearing Ratio:"
        lblCallableFlag1.Text = "Callable Flag:"
        lblKOObservation1.Text = "KO Observation:"
        lblKIObservation1.Text = "KI Observation:"
        lblKOSettLag1.Text = "KO Settlement Lag:"
        lblKORebatePerc1.Text = "KO Rebate %:"

        lblULSpotPrice1.Text = "Spot Price:"
        lblStrikePrice1.Text = "Fix Strike Price:"
        lblStrikePricePerc1.Text = "Fix Strike Price %:"
        lblKOPrice1.Text = "Fix KO Price:"
        lblKOPricePerc1.Text = "Fix KO Price %:"
        lblFixKIPrice1.Text = "Fix KI Price:"
        lblFixKIPricePerc1.Text = "Fix KI Price %:"
        lblKOStepdownPerc.Text = "KO StepDown %:"

        lblDerSPExcelBasis.Text = "Excel Basis:"
        lblDerSPFrequency.Text = "Frequency:"
        ' Items are appended, not replaced, so each call adds these five basis entries again.
        ' Their order fixes the index that each basis takes in the combo.
        cmbDerSPExcelBasis.Properties.Items.Add(MainMdl.MYLanguage.Str_ExcelBasis30360)
        cmbDerSPExcelBasis.Properties.Items.Add(MainMdl.MYLanguage.Str_ExcelBasisActualActual)
        cmbDerSPExcelBasis.Properties.Items.Add(MainMdl.MYLanguage.Str_ExcelBasisActual360)
        cmbDerSPExcelBasis.Properties.Items.Add(MainMdl.MYLanguage.Str_ExcelBasisActual365)
        cmbDerSPExcelBasis.Properties.Items.Add(MainMdl.MYLanguage.Str_ExcelBasis30360E)
    End Sub

#End Region

End Class
