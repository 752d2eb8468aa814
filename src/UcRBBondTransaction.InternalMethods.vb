' Helper methods for a bond transaction screen. They load a security's dates and terms into the
' header controls, build the fund-code lookup for the allocation grid, and recompute each
' allocation row when one of its cells changes. They also assign per-fund limits and veto results,
' validate the header fields, and recompute price and yield. LoadStockDetails fills the coupon,
' basis, frequency, term, currency and date controls that ViewCellValue and RecalcPriceYield later
' read, so it must run first. ViewCellValue calls AssignLimitandVeto when a fund code changes and
' always finishes with DataRowCurrencyRounding. All methods share the form's controls, the grid
' table DTgrid and flags such as sTrnMode, bWSFlag, bFrontBack and bLimitCheck.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports System.Math
Imports System.Data.SqlClient
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_UtilityService.dsSDFGeneral
Imports FendarenServiceRef.RS_SDFBond.dsSDFBond
Imports FendarenServiceRef.RS_RadarBond.dsRadarBond
Imports FendarenServiceRef.RS_Admin.dsAdmin

Partial Public Class UcRBBondTransaction
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region " Internal Method "

    ''' <summary>
    ''' Returns False when the service finds no security for the typed stock code, and True once
    ''' every header control is filled from the first row. Pass v_bSkipDateChg as True to keep the
    ''' deal, system, accounting and value dates the user already has while still refreshing the
    ''' coupon dates and terms.
    ''' </summary>
    Private Function LoadStockDetails(Optional ByVal v_bSkipDateChg As Boolean = False) As Boolean
        Try
            LoadStockDetails = False
            DTBndStock = FendarenServices.SDFBondService.GetBndSecurityWithBndType(cmbBndStock.Text.ToString)
            If DTBndStock.Rows.Count = 0 Then Exit Function

            With DTBndStock.Item(0)
                iStockCycle = .StockCycle
                If Not v_bSkipDateChg Then
                    ' The deal date is the business date for the security's stock cycle, and the
                    ' system and accounting dates start equal to it. The value date is two working
                    ' days after the deal date, using the "MY" calendar argument.
                    dtpDealDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(.StockCycle, 0)
                    dtSysDate.DateTime = dtpDealDate.DateTime
                    dtpAccDate.DateTime = dtpDealDate.DateTime
                    dtpValueDate.DateTime = FendarenServices.UtilityService.GetWorkDay(dtpDealDate.DateTime, 2, "MY")
                End If

                ' The fields store a window from 190 days before to 190 days after each coupon
                ' date, so the allowed range follows whichever security was loaded last.
                dtpLCD.DateTime = .LCD : dtLCDMax = DateAdd(DateInterval.Day, 190, .LCD) : dtLCDMin = DateAdd(DateInterval.Day, -190, .LCD)
                dtpNCD.DateTime = .NCD : dtNCDMax = DateAdd(DateInterval.Day, 190, .NCD) : dtNCDMin = DateAdd(DateInterval.Day, -190, .NCD)
                dtpMaturityDt.DateTime = .EffectiveMaturity
                CalcCoupon.Value = .Coupon
                txtExcelBasis.Text = .ExcelBasis
                txtFrequency.Text = .Frequency
                ' Term drives the yield formula: index 0 selects the short-term yield service in
                ' ViewCellValue and RecalcPriceYield, and any other index selects the
                ' coupon-bearing formula.
                cmbLongTerm.SelectedIndex = .Term
                txtSettCurr.Text = .StockCurrency
                TxtSpread.Text = .Spread
                TxtBNDType.Text = .BNDTypeDesc

                ' The issue date is kept only in a field, not in a control.
                dtIssueDate = .IssueDate
            End With

            LoadStockDetails = True
        Catch ex As Exception
            ' The policy decides whether to rethrow. If it does not, the function returns the
            ' False set at the start.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    ''' <summary>
    ''' Builds the grid's fund-code editor from two lookups merged together. The first is the
    ''' current user's active, non-shadow funds, narrowed by v_sKey. The second is the funds already
    ''' entered in DTgrid, queried without the active and shadow filter, so existing rows can still
    ''' show their code.
    ''' </summary>
    Private Sub LoadcmbFundCode(Optional ByVal v_sKey As String = Nothing)
        Try
            Dim gcLookUp As New LookUpEdit
            Dim DTBuy As New GeneralLookUpDataTable
            Dim DTSell As New GeneralLookUpDataTable
            Dim sLookUpName As String = ""

            gcLookUp = gcBondPurchaseView.ActiveEditor

            If DTgrid.Rows.Count > 0 Then
                For i = 0 To DTgrid.Rows.Count - 1
                    If sLookUpName <> "" Then
                        sLookUpName &= " or "
                    End If

                    ' With two rows holding FundA and FundB, the filter becomes " qFundCode
                    ' ='FundA' or  qFundCode ='FundB'". Each value passes through QuoteSqlText
                    ' first.
                    sLookUpName = sLookUpName & " qFundCode ='" & QuoteSqlText(Convert.ToString(DTgrid(i).Item("qFundCode"))) & "'"
                Next
            End If

            DTBuy = FendarenServices.UtilityService.GetLookUpData("qFundCode|FundName", "fn_GetFundListByUser('" & QuoteSqlText(Convert.ToString(SecurityManager.CurrentUser.U_ID)) & "')", v_sKey, "Inactive =0 and ShadowFlag =0", Nothing, Nothing)
            DTSell = FendarenServices.UtilityService.GetLookUpData("qFundCode|FundName", "fn_GetFundListByUser('" & QuoteSqlText(Convert.ToString(SecurityManager.CurrentUser.U_ID)) & "')", "", sLookUpName, Nothing, Nothing)

            ' Merge folds the already-used funds into the buy list, so one data source covers both
            ' sets.
            DTBuy.Merge(DTSell)


            ' The data source is cleared before rebinding and stays Nothing when the merged list
            ' is empty. Columns and display/value members are added only while no column is
            ' visible, so repeated calls do not duplicate them.
            gccCmbFundCode.DataSource = Nothing
            If DTBuy.Rows.Count > 0 Then

                If gccCmbFundCode.Columns.VisibleCount < 1 Then
                    gccCmbFundCode.Columns.Add(New LookUpColumnInfo("qFundCode", 100, "Fund Code"))
                    gccCmbFundCode.Columns.Add(New LookUpColumnInfo("FundName", 250, "Fund Name"))

                    gccCmbFundCode.DisplayMember = "qFundCode"
                    gccCmbFundCode.ValueMember = "qFundCode"
                End If
                gccCmbFundCode.DataSource = DTBuy
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal; A'B becomes
    ''' A''B. Nothing becomes an empty string.
    ''' </summary>
    Private Shared Function QuoteSqlText(ByVal v_sValue As String) As String
        If v_sValue Is Nothing Then Return ""
        Return v_sValue.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Appends a blank row to DTgrid. Every column stays DBNull until the user edits it.
    ''' </summary>
    Private Sub AddNewGridRow()
        Dim pdrNewRow As DataRow

        pdrNewRow = DTgrid.NewRow
        DTgrid.Rows.Add(pdrNewRow)
    End Sub

    ''' <summary>
    ''' The argument is a grid view row handle, not an index into DTgrid.
    ''' </summary>
    Private Sub DeleteGridRow(ByVal v_iRow As Integer)
        gcBondPurchaseView.DeleteRow(v_iRow)
    End Sub

    ''' <summary>
    ''' Recomputes the focused allocation row after a cell edit. A fund-code change refreshes the
    ''' investment type, limits and cycle date. Unit or client-price edits, and adjustment or fee
    ''' edits, each recompute the amounts. The limit flag, exchange-rate limit and currency rounding
    ''' are then applied to the row whatever column changed.
    ''' </summary>
    Private Sub ViewCellValue(ByVal v_GridView As GridView, ByVal e As CellValueChangedEventArgs)
        Dim dAdjust, dUnit, dMthValue, dAccruedInt As Double
        Dim dWSProfit As Double = 0
        Dim dWSSettledValue As Double = 0
        Dim dTtlUnit As Double = 0
        Dim dProceed As Double
        Dim dOtherFees As Double = 0
        Dim dERate As Double

        Try
            For iGridRow As Integer = 0 To v_GridView.RowCount - 1
                If Not IsDBNull(v_GridView.GetFocusedRowCellValue("AllocateUnit")) Then
                    dTtlUnit = dTtlUnit + v_GridView.GetFocusedRowCellValue("AllocateUnit")
                End If
            Next

            Dim drNewRow As DataRow

            drNewRow = v_GridView.GetFocusedDataRow
            Dim pdtGridView As DataTable = gcBondPurchase.DataSource

            'check dt sys date to check for cycle 2
            If e.Column.FieldName = "qFundCode" And drNewRow.Item("qFundCode").ToString <> "" Then

                ' Refreash InvType
                If bRefreshIvType Then
                    ' The investment type is only refreshed while bRefreshIvType is set; otherwise
                    ' the row keeps its existing qInvType.
                    drNewRow.Item("qInvType") = FendarenServices.UtilityService.GetTranInvType(drNewRow.Item("qFundCode").ToString, cmbBndStock.EditValue, "BND", dtpAccDate.DateTime, "", True).ToString
                End If

                AssignLimitandVeto(pdtGridView, drNewRow)

                Dim dtTest As Date
                dtTest = FendarenServices.UtilityService.GetBoBizDate(FendarenServices.UtilityService.GetFundCycle(v_GridView.GetFocusedRowCellValue("qFundCode")), 0)
                ' The system date moves back only when this fund's business date is earlier, so it
                ' ends up at the earliest date among the funds entered, and the user is told a
                ' cycle 2 fund was found.
                If dtTest < dtSysDate.DateTime Then
                    dtSysDate.DateTime = dtTest
                    MsgBox(MYLanguage.Str_Cycle2FundDetected & vbCrLf & MYLanguage.Str_Cycle2Details1 & vbCrLf & MYLanguage.Str_Cycle2Details2, vbInformation, "Cycle 2 detected")
                End If
            End If

            If ((e.Column.FieldName = "AllocateUnit" And Not v_GridView.GetFocusedRowCellValue("AllocateUnit") Is Nothing) Or _
                (e.Column.FieldName = "PricetoClient" And Not v_GridView.GetFocusedRowCellValue("PricetoClient") Is Nothing)) And _
                calcTtlFaceValue.Value > 0 Then
                dUnit = v_GridView.GetFocusedRowCellValue("AllocateUnit")
                dAdjust = v_GridView.GetFocusedRowCellValue("Adjustment")

                dOtherFees = v_GridView.GetFocusedRowCellValue("OtherFees")

                ' Both amounts are this row's share of the deal by face value. For example,
                ' 1,000,000 units of a 10,000,000 total face with capital value 10,200,000 and
                ' accrued interest 50,000 give market value 1,020,000 and accrued interest 5,000.
                dMthValue = (dUnit * CDbl(txtCapitalValue.EditValue) / calcTtlFaceValue.Value)

                dAccruedInt = (dUnit * calcAccInt.Value) / calcTtlFaceValue.Value
                ' In wholesale mode the market value comes from the client price per 100 instead.
                ' Profit is the client value less the dealer value for buys and the reverse
                ' otherwise. With 1,000,000 units, client price 101 and dealer price 100.5, market
                ' value is 1,010,000 and buy profit is 5,000.
                If bWSFlag = True Then
                    dMthValue = (dUnit * v_GridView.GetFocusedRowCellValue("PricetoClient")) / 100

                    If sTrnMode = "B" Then
                        dWSProfit = dMthValue - ((dUnit * CalcPrice.Value) / 100)
                    Else
                        dWSProfit = ((dUnit * CalcPrice.Value) / 100) - dMthValue
                    End If
                End If
                ' The settled value always adds fees, at the dealer price, whatever the
                ' transaction mode.
                dWSSettledValue = ((dUnit * CalcPrice.Value) / 100) + dAccruedInt + dOtherFees
                ' Fees reduce proceeds on a "Sell" and increase them for every other mode.
                If (CmbBndTranMode.Text = "Sell") Then
                    dProceed = dMthValue + dAccruedInt - dOtherFees
                Else
                    dProceed = dMthValue + dAccruedInt + dOtherFees
                End If

                ' The adjustment is added to accrued interest only when that interest is positive,
                ' but it is always added to proceeds. With accrued interest 0 and adjustment 10,
                ' only proceeds rise by 10.
                If dAccruedInt > 0 Then
                    dAccruedInt = dAccruedInt + dAdjust
                End If
                dProceed = dProceed + dAdjust

                drNewRow.Item("AllocateUnit") = Round(dUnit, 2, MidpointRounding.AwayFromZero)
                drNewRow.Item("MarketValue") = Round(dMthValue, 2, MidpointRounding.AwayFromZero)
                drNewRow.Item("AccruedInt") = Round(dAccruedInt, 2, MidpointRounding.AwayFromZero)
                drNewRow.Item("Proceed") = Round(dProceed, 2, MidpointRounding.AwayFromZero)
                drNewRow.Item("Adjustment") = v_GridView.GetFocusedRowCellValue("Adjustment")
                drNewRow.Item("WSProfit") = Round(dWSProfit, 2, MidpointRounding.AwayFromZero)
                drNewRow.Item("WSSettledValue") = Round(dWSSettledValue, 2, MidpointRounding.AwayFromZero)
                drNewRow.Item("OtherFees") = Round(dOtherFees, 2, MidpointRounding.AwayFromZero)

                ' Yield to client is recomputed only when the client price itself was edited,
                ' using the same short-term or coupon formula choice as RecalcPriceYield.
                If e.Column.FieldName = "PricetoClient" Then
                    Dim dYield As Double
                    If cmbLongTerm.SelectedIndex = 0 Then
                        dYield = FendarenServices.RadarBondService.GetShortTermBndYield(dtpValueDate.DateTime, dtpMaturityDt.DateTime, txtExcelBasis.Text, drNewRow.Item("PricetoClient"))
                    Else
                        dYield = FendarenServices.RadarBondService.GetBondYield(dtpValueDate.DateTime, dtpMaturityDt.DateTime, txtFrequency.Text, txtExcelBasis.Text, CalcCoupon.Value, drNewRow.Item("PricetoClient"), False)
                    End If
                    drNewRow.Item("YieldtoClient") = dYield
                End If
            End If
            ' This branch uses the same face-value share formulas as the branch above but no
            ' wholesale pricing, so market value is always the capital-value share. It is stored
            ' unrounded here, and DataRowCurrencyRounding rounds it at the end.
            If (e.Column.FieldName = "Adjustment" Or e.Column.FieldName = "OtherFees") And calcTtlFaceValue.Value > 0 Then
                dUnit = v_GridView.GetFocusedRowCellValue("AllocateUnit")

                dOtherFees = v_GridView.GetFocusedRowCellValue("OtherFees")

                dAccruedInt = (dUnit * calcAccInt.Value) / calcTtlFaceValue.Value
                dMthValue = (dUnit * CDbl(txtCapitalValue.EditValue) / calcTtlFaceValue.Value)

                If (CmbBndTranMode.Text = "Sell") Then
                    dProceed = dMthValue + dAccruedInt - dOtherFees
                Else
                    dProceed = dMthValue + dAccruedInt + dOtherFees
                End If

                dAdjust = v_GridView.GetFocusedRowCellValue("Adjustment")

                ' The settled value below uses accrued interest before the adjustment is added,
                ' matching the first branch.
                If dAccruedInt > 0 Then drNewRow.Item("AccruedInt") = Round(dAccruedInt + dAdjust, 2, MidpointRounding.AwayFromZero)

                dWSSettledValue = ((dUnit * CalcPrice.Value) / 100) + dAccruedInt + dOtherFees
                drNewRow.Item("WSSettledValue") = Round(dWSSettledValue, 2, MidpointRounding.AwayFromZero)

                drNewRow.Item("Proceed") = Round(dProceed + dAdjust, 2, MidpointRounding.AwayFromZero)
                drNewRow.Item("MarketValue") = dMthValue
                drNewRow.Item("OtherFees") = Round(dOtherFees, 2, MidpointRounding.AwayFromZero)
            End If

            ' For a sale where the fund has a zero limit that is not flagged, the adjusted limit
            ' becomes the row's proceeds. The comparison below then finds proceeds not above the
            ' limit, and the row gets "F".
            If Not IsDBNull(drNewRow.Item("MaxLimit")) Then
                If drNewRow.Item("MaxLimit") = 0 And sTrnMode = "S" Then
                    If drNewRow.Item("LimitFlag") = False Then
                        drNewRow.Item("MaxLimitAdj") = drNewRow.Item("Proceed")
                    End If
                End If
            End If

            ' calculate upflag
            If Not IsDBNull(drNewRow.Item("MaxLimitAdj")) Then
                ' Proceeds above the adjusted limit mark the row "AB" when bFrontBack is set and
                ' "BB" otherwise. bLimitCheck is a single form-level flag, so it reflects only the
                ' row processed last.
                If drNewRow.Item("Proceed") > CDec(drNewRow.Item("MaxLimitAdj")) Then
                    If bFrontBack Then
                        drNewRow.Item("UpFlag") = "AB"
                    Else
                        drNewRow.Item("UpFlag") = "BB"
                    End If
                    bLimitCheck = False
                Else
                    drNewRow.Item("UpFlag") = "F"
                    bLimitCheck = True
                End If
            End If

            ' Editing the exchange rate converts the limit: 4,000,000 at rate 4 gives an adjusted
            ' limit of 1,000,000. This runs after the flag check above, so the flag uses the
            ' previous adjusted limit until the next edit.
            If e.Column.FieldName = "ExchangeRate" Then

                dERate = v_GridView.GetFocusedRowCellValue("ExchangeRate")
                drNewRow.Item("MaxLimitAdj") = drNewRow.Item("MaxLimit") / dERate
            End If

            DataRowCurrencyRounding(drNewRow)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Each amount goes through the service's rounding for the settlement currency and is then
    ''' rounded to 2 decimals away from zero. The limit and NAV columns are only rounded once
    ''' MaxLimit has a value, which AssignLimitandVeto supplies.
    ''' </summary>
    Private Sub DataRowCurrencyRounding(ByVal v_DR As DataRow)
        If True Then
            v_DR.Item("MarketValue") = Round(FendarenServices.UtilityService.CurrencyRound(v_DR.Item("MarketValue"), txtSettCurr.Text), 2, MidpointRounding.AwayFromZero)
            v_DR.Item("AccruedInt") = Round(FendarenServices.UtilityService.CurrencyRound(v_DR.Item("AccruedInt"), txtSettCurr.Text), 2, MidpointRounding.AwayFromZero)
            v_DR.Item("Proceed") = Round(FendarenServices.UtilityService.CurrencyRound(v_DR.Item("Proceed"), txtSettCurr.Text), 2, MidpointRounding.AwayFromZero)
            v_DR.Item("WSProfit") = Round(FendarenServices.UtilityService.CurrencyRound(v_DR.Item("WSProfit"), txtSettCurr.Text), 2, MidpointRounding.AwayFromZero)
            v_DR.Item("WSSettledValue") = Round(FendarenServices.UtilityService.CurrencyRound(v_DR.Item("WSSettledValue"), txtSettCurr.Text), 2, MidpointRounding.AwayFromZero)
        End If

        If Not IsDBNull(v_DR.Item("MaxLimit")) Then
            v_DR.Item("MaxLimitAdj") = Round(FendarenServices.UtilityService.CurrencyRound(v_DR.Item("MaxLimitAdj"), txtSettCurr.Text), 2, MidpointRounding.AwayFromZero)
            v_DR.Item("NAV") = Round(FendarenServices.UtilityService.CurrencyRound(v_DR.Item("NAV"), txtSettCurr.Text), 2, MidpointRounding.AwayFromZero)
        End If
    End Sub

    ''' <summary>
    ''' Stops with a warning when no stock is selected. Otherwise the service fills veto and limit
    ''' columns for the whole grid table, and the fund's row is located by sorting the default view
    ''' on qFundCode and using Find. The values found there are copied into the focused row.
    ''' </summary>
    Private Sub AssignLimitandVeto(ByVal v_DTSelect As DataTable, ByVal v_DR As DataRow)
        Dim irow As Integer
        Dim DateDiff2Cycle As Integer

        Try
            If cmbBndStock.EditValue = "" Or cmbBndStock.Text = "" Then
                MessageBox.Show(MYLanguage.Hdr_PleaseSelectStockCode, MYLanguage.Str_StockCodeNotFound, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            GetDateDiff(DateDiff2Cycle)
            ' The day count passed here is the value in DateDiff2Cycle after GetDateDiff runs.
            FendarenServices.RadarBondService.AssignVetoandLimitTable(v_DTSelect, cmbBndStock.Text.ToString, sTrnMode, DateDiff2Cycle, dtpAccDate.DateTime, "A", chkCrossTrade.Checked, True)

            v_DTSelect.DefaultView.Sort = "qFundCode"

            irow = v_DTSelect.DefaultView.Find(v_DR.Item("qFundCode"))

            Dim myDataView As DataView = v_DTSelect.DefaultView
            Dim drv As DataRowView = v_DTSelect.DefaultView(irow)

            v_DR.Item("NAV") = drv("NAV")

            ' A failed veto is stored together with its error text, for example "False-<error>".
            ' Any other value is copied as it is.
            If drv("Veto") = "False" Then
                v_DR.Item("Veto") = String.Format("{0}-{1}", drv("Veto"), drv("VetoErr"))
            Else
                v_DR.Item("Veto") = drv("Veto")
            End If

            ' Modes starting with "E" add the row's current proceeds back to the adjusted limit.
            ' Modes starting with "S" with a zero adjusted limit use the proceeds as the limit.
            ' Both write to the looked-up table row before its values are copied.
            If CmbBndTranMode.Text.StartsWith("E") Then
                drv("MaxLimitAdj") = drv("MaxLimitAdj") + drv("Proceed")
            End If

            If CmbBndTranMode.Text.StartsWith("S") And drv("MaxLimitAdj") = 0 Then
                drv("MaxLimitAdj") = drv("Proceed")
            End If

            v_DR.Item("MaxLimitAdj") = drv("MaxLimitAdj")
            v_DR.Item("MaxLimit") = drv("MaxLimit")
            v_DR.Item("ExchangeRate") = drv("ExchangeRate")
            v_DR.Item("Threshold") = drv("Threshold")
            v_DR.Item("LimitFlag") = drv("LimitFlag")

            myDataView = Nothing

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Checks the header fields in a fixed order and stops at the first failure, putting its
    ''' message in r_sMessage. It returns True only when every check passes. A zero yield is
    ''' accepted, but a negative or empty yield is not.
    ''' </summary>
    Private Function ValidateMandatoryField(ByRef r_sMessage As String) As Boolean
        ValidateMandatoryField = False

        Try
            If cmbBndStock.Text = "" Then
                r_sMessage = MYLanguage.Str_StockCodeRequired
                Exit Function
            End If

            If calcTtlFaceValue.Value = 0 Or calcTtlFaceValue.Text = "" Then
                r_sMessage = MYLanguage.Str_TotalFaceValueRequired
                Exit Function
            End If

            If CalcPrice.Value = 0 Or CalcPrice.Text = "" Then
                r_sMessage = MYLanguage.Str_PriceRequired
                Exit Function
            End If

            If CalcBuyYield.Value < 0 Or CalcBuyYield.Text = "" Then
                r_sMessage = MYLanguage.Str_InvalidYield
                Exit Function
            End If

            If cmbCounterParty.Text = "" Then
                r_sMessage = MYLanguage.Str_CounterPartyRequired
                Exit Function
            End If

            If calcAccInt.Text = "" Then
                r_sMessage = MYLanguage.Str_AccruedInterestRequired
                Exit Function
            End If

            If dtpLCD.Text = "" Then
                r_sMessage = MYLanguage.Str_LCDRequired
                Exit Function
            End If

            If dtpNCD.Text = "" Then
                r_sMessage = MYLanguage.Str_NCDRequired
                Exit Function
            End If

            ' A frequency of 0 is rejected because the coupon-bond yield call in RecalcPriceYield
            ' and ViewCellValue takes the frequency as an input.
            If txtFrequency.Text = 0 Then
                r_sMessage = "Frequency cannot be 0. Kindly please change at Stock Security Wizard and click Refresh!"
                Exit Function
            End If

            ValidateMandatoryField = True

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    ''' <summary>
    ''' Does nothing unless the validator passes and a nonzero working price exists. The working
    ''' price is copied to the deal price rounded to 8 decimals, and the yield is derived from it by
    ''' the short-term or coupon formula, depending on the term.
    ''' </summary>
    Private Sub RecalcPriceYield()
        If dvpBond.Validate = False Then Exit Sub
        If calcPriceCalc.Value = 0 Or calcPriceCalc.Text = "" Then
            Exit Sub
        End If

        CalcPrice.Value = Math.Round(calcPriceCalc.Value, 8, MidpointRounding.AwayFromZero)
        ' calculate yield
        If cmbLongTerm.SelectedIndex = 0 Then
            calcYieldcalc.Value = FendarenServices.RadarBondService.GetShortTermBndYield(dtpValueDate.DateTime, dtpMaturityDt.DateTime, txtExcelBasis.Text, CalcPrice.Value)
        Else
            ' For a coupon bond with frequency 0 the yield is not recalculated, so the rounding
            ' below copies whatever value calcYieldcalc already held.
            If txtFrequency.Text <> 0 Then
                calcYieldcalc.Value = FendarenServices.RadarBondService.GetBondYield(dtpValueDate.DateTime, dtpMaturityDt.DateTime, txtFrequency.Text, txtExcelBasis.Text, CalcCoupon.Value, CalcPrice.Value, False)
            End If
        End If
        CalcBuyYield.Value = Math.Round(calcYieldcalc.Value, 8, MidpointRounding.AwayFromZero)
    End Sub

#End Region

End Class
