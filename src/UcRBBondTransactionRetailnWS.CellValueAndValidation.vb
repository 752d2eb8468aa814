' Keeps the bond allocation grid's per-fund amounts in step with the trade header and checks the
' trade before it is saved. When a grid cell changes, ViewCellValue works out that row's market
' value, accrued interest, proceeds, profit and settled value from the header totals, and checks
' the row against its fund limit. AssignLimitandVeto and LoadVetoLimit pull veto, NAV and limit
' data from the bond service into the grid table. ForceCalc re-sets each row's AllocateUnit so
' that the same recalculation runs for every row. The validation functions return False with a
' message on the first rule that fails.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.Data
Imports System.Data
Imports FendarenServiceRef
Imports System.Math
Imports System.ServiceModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider

Partial Public Class UcRBBondTransactionRetailnWS
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region " Base View Cell Value "
    ''' <summary>
    ''' Recalculates the focused data row after a cell edit; every amount is read from and written
    ''' to that row. Amounts are scaled by the row's share of the header total face value, so the
    ''' amount branches run only when calcTtlFaceValue is above zero, which also avoids dividing by
    ''' zero.
    ''' </summary>
    Private Sub ViewCellValue(ByVal v_GridView As GridView, ByVal e As CellValueChangedEventArgs)
        Dim decAllocatevalue, decBaseAllocatevalue As Decimal
        Dim decMarketvalue, decBaseMarketvalue As Decimal
        Dim decAccInt, decBaseAccInt As Decimal
        Dim decProceed, decBaseProceed As Decimal
        Dim decAdj, decBaseAdj As Decimal
        Dim decProfit, decWSSettledValue As Decimal, decBaseProfit As Decimal
        Dim decTotalUnit, decTotalSellUnit As Decimal
        decTotalUnit = 0
        Dim decTotalUnitBuy As Decimal = 0
        decTotalSellUnit = 0
        Dim decOtherFee, decBaseOtherFee As Decimal
        Dim dr As DataRow, dt As DataTable
        Dim dtFundCycle1 As Date
        Dim decExchRate As Decimal = 0
        decBaseOtherFee = 0

        Try
            For k As Integer = 0 To v_GridView.RowCount - 1
                If Not IsDBNull(v_GridView.GetFocusedRowCellValue("AllocateUnit")) Then
                    decTotalUnit += v_GridView.GetFocusedRowCellValue("AllocateUnit")
                End If
            Next
            ' dr is the focused row and dt is the whole grid table; both are later handed to
            ' AssignLimitandVeto.
            dr = v_GridView.GetFocusedDataRow
            dt = gcBondPurchase.DataSource

            ' Handles a newly chosen fund code; an empty code skips the compliance, invest-type
            ' and limit lookups.
            If e.Column.FieldName = "qFundCode" And dr("qFundCode").ToString <> "" Then
                'Check Compliance - Agent Product
                If CmbBndTranMode.Text.ToUpper = "BUY" Then
                    ' The compliance check uses the agent code of the first returned fund row
                    ' only.
                    Dim rsysAAAFund As New RS_SDFTran.dsSDFTran.aaAAAFundSdfDataTable
                    rsysAAAFund = FendarenServices.SDFTranService.GetFundByCode(dr("qFundCode").ToString)
                    ' On failure, the fund code is cleared and the method exits before any amount
                    ' or limit is recalculated for the row.
                    If Not FendarenServices.SDFCPService.CheckComplianceAgentProduct(rsysAAAFund(0).AgentCode, "BND") Then
                        dr("qFundCode") = ""
                        MsgBox("The Agent: " & rsysAAAFund(0).AgentCode & " is not allowed to buy bond", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Agent Product Compliance Check")
                        Exit Sub
                    End If
                End If
                ' The invest type is refreshed only while the bRefreshIvType flag is set.
                If bRefreshIvType Then
                    dr("qInvType") = FendarenServices.UtilityService.GetTranInvType(dr("qFundCode").ToString, cmbBndStock.EditValue, "BND", dtpAccDate.DateTime, "", True).ToString
                End If
                AssignLimitandVeto(dt, dr)
                '----------
                dtFundCycle1 = FendarenServices.UtilityService.GetBoBizDate(FendarenServices.UtilityService.GetFundCycle(v_GridView.GetFocusedRowCellValue("qFundCode")), 0)
                ' If the fund's business date from its cycle falls before the form's system date,
                ' the system date is moved back to it and the user is told a cycle-2 fund was
                ' found.
                If dtFundCycle1 < dtSysDate.DateTime Then
                    dtSysDate.DateTime = dtFundCycle1
                    MsgBox(MYLanguage.Str_Cycle2FundDetected & vbCrLf & MYLanguage.Str_Cycle2Details1 & vbCrLf & MYLanguage.Str_Cycle2Details2, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Cycle 2 detected")
                End If

            End If

            ' The explicit parentheses group the two column tests, so the face-value guard applies
            ' to either. For example, AllocateUnit 100,000 with capital value 980,000, accrued
            ' interest 12,000 and total face value 1,000,000 gives market value 98,000 and accrued
            ' interest 1,200.
            If (e.Column.FieldName = "AllocateUnit" And Not v_GridView.GetFocusedRowCellValue("AllocateUnit") Is Nothing Or e.Column.FieldName = "PricetoClient" And Not v_GridView.GetFocusedRowCellValue("PricetoClient") Is Nothing) And calcTtlFaceValue.Value > 0 Then
                decAllocatevalue = CDec(v_GridView.GetFocusedRowCellValue("AllocateUnit"))
                decAdj = CDec(v_GridView.GetFocusedRowCellValue("Adjustment"))
                decOtherFee = CDec(v_GridView.GetFocusedRowCellValue("OtherFees"))
                decMarketvalue = (decAllocatevalue * CDec(txtCapitalValue.EditValue) / calcTtlFaceValue.Value)
                decAccInt = (decAllocatevalue * calcAccInt.Value / calcTtlFaceValue.Value)
                ' The markup base is the allocation at the CalcMargin percentage. With CalcMargin
                ' 99.5 and CalcPrice 99 on 100,000 units, that is 99,500 against 99,000, so profit
                ' is -500.
                Dim decBaseMarkUp As Decimal = decAllocatevalue * CalcMargin.Value / 100
                If sTrnMode = "B" Then
                    decProfit = ((decAllocatevalue * CalcPrice.Value / 100) - decBaseMarkUp)
                Else
                    decProfit = ((decAllocatevalue * CalcPrice.Value / 100) - decBaseMarkUp)
                End If
                ' The settled value uses accrued interest before the adjustment is added below,
                ' and it always adds other fees, whatever the mode.
                decWSSettledValue = (decAllocatevalue * CalcPrice.Value / 100 + decAccInt + decOtherFee)
                ' A sell deducts other fees from proceeds and any other mode adds them. The text
                ' match is exact and case-sensitive.
                If CmbBndTranMode.Text = "Sell" Then
                    decProceed = (decMarketvalue + decAccInt - decOtherFee)
                Else
                    decProceed = (decMarketvalue + decAccInt + decOtherFee)
                End If
                ' The adjustment goes into accrued interest only when there is positive accrued
                ' interest, but it is always added to proceeds.
                If decAccInt > 0 Then
                    decAccInt += decAdj
                End If
                decProceed += decAdj

                ' Each amount is stored at two decimals, rounding halves away from zero;
                ' Adjustment is copied unrounded.
                dr("AllocateUnit") = Math.Round(decAllocatevalue, 2, MidpointRounding.AwayFromZero)
                dr("MarketValue") = Math.Round(decMarketvalue, 2, MidpointRounding.AwayFromZero)
                dr("AccruedInt") = Math.Round(decAccInt, 2, MidpointRounding.AwayFromZero)
                dr("Proceed") = Math.Round(decProceed, 2, MidpointRounding.AwayFromZero)
                dr("Adjustment") = v_GridView.GetFocusedRowCellValue("Adjustment")
                dr("WSProfit") = Math.Round(decProfit, 2, MidpointRounding.AwayFromZero)
                dr("WSSettledValue") = Math.Round(decWSSettledValue, 2, MidpointRounding.AwayFromZero)
                dr("OtherFees") = Math.Round(decOtherFee, 2, MidpointRounding.AwayFromZero)

                'This is to handle when we have cell changed in price to client, therefor we need also to re-calculate yield to client
                '--------------------------------------------------------------------------------------------------------------------
                If e.Column.FieldName = "PricetoClient" Then
                    Dim decYCTC As Double
                    ' Index 0 of cmbLongTerm selects the short-term yield formula; any other index
                    ' uses the coupon-and-frequency bond yield.
                    If cmbLongTerm.SelectedIndex = 0 Then
                        'ShortTerm Bond
                        decYCTC = FendarenServices.RadarBondService.GetShortTermBndYield(dtpValueDate.DateTime, dtpMaturityDt.DateTime, CInt(txtExcelBasis.Text), CDec(dr("PricetoClient")))
                    Else
                        decYCTC = FendarenServices.RadarBondService.GetBondYield(dtpValueDate.DateTime, dtpMaturityDt.DateTime, CInt(txtFrequency.Text), CInt(txtExcelBasis.Text), CalcCoupon.Value, CDec(dr("PricetoClient")), False)
                    End If
                    dr("YieldtoClient") = decYCTC
                End If
                '--------------------------------------------------------------------------------------------------------------------

            End If

            ' An edit to Adjustment or OtherFees rebuilds market value, accrued interest and
            ' proceeds from the current cell values. WSProfit is left as it was.
            If (e.Column.FieldName = "Adjustment" Or e.Column.FieldName = "OtherFees") And calcTtlFaceValue.Value > 0 Then
                decAllocatevalue = CDec(v_GridView.GetFocusedRowCellValue("AllocateUnit"))
                decOtherFee = CDec(v_GridView.GetFocusedRowCellValue("OtherFees"))
                decAccInt = (decAllocatevalue * calcAccInt.Value / calcTtlFaceValue.Value)
                decMarketvalue = (decAllocatevalue * CDec(txtCapitalValue.EditValue) / calcTtlFaceValue.Value)
                If CmbBndTranMode.Text = "Sell" Then
                    decProceed = (decMarketvalue + decAccInt - decOtherFee)
                Else
                    decProceed = (decMarketvalue + decAccInt + decOtherFee)
                End If
                decAdj = CDec(v_GridView.GetFocusedRowCellValue("Adjustment"))
                ' When accrued interest works out to zero or less, the stored AccruedInt keeps its
                ' previous value.
                If decAccInt > 0 Then
                    dr("AccruedInt") = Math.Round(decAccInt + decAdj, 2, MidpointRounding.AwayFromZero)
                End If

                decWSSettledValue = (decAllocatevalue * CalcPrice.Value / 100 + decAccInt + decOtherFee)
                dr("WSSettledValue") = Math.Round(decWSSettledValue, 2, MidpointRounding.AwayFromZero)
                dr("Proceed") = Math.Round(decProceed + decAdj, 2, MidpointRounding.AwayFromZero)

                ' MarketValue is stored unrounded here and rounded later by
                ' DataRowCurrencyRounding.
                dr("MarketValue") = decMarketvalue
                dr("OtherFees") = Math.Round(decOtherFee, 2, MidpointRounding.AwayFromZero)
            End If

            If Not IsDBNull(dr("MaxLimit")) Then
                ' For a sell row with a zero limit and LimitFlag off, the adjusted limit is set to
                ' the proceeds, so the check below marks the row "F".
                If (dr("MaxLimit") = 0) And (sTrnMode = "S") AndAlso dr("LimitFlag") = False Then
                    dr("MaxLimitAdj") = dr("Proceed")
                End If
            End If

            If Not IsDBNull(dr("MaxLimitAdj")) Then
                ' If proceeds are over the adjusted limit, the row is flagged "AB" or "BB"
                ' depending on bFrontBack, otherwise "F". bLimitCheck is shared and reflects only
                ' the row most recently processed.
                If dr("Proceed") > CDec(dr("MaxLimitAdj")) Then
                    If bFrontBack Then
                        dr("UpFlag") = "AB"
                    Else
                        dr("UpFlag") = "BB"
                    End If
                    bLimitCheck = False
                Else
                    dr("UpFlag") = "F"
                    bLimitCheck = True
                End If
            End If

            ' The adjusted limit is the limit divided by the new rate, e.g. 1,000,000 / 4 =
            ' 250,000. This runs after the limit check, so UpFlag is compared against the old
            ' MaxLimitAdj until the next edit.
            If e.Column.FieldName = "ExchangeRate" Then
                decExchRate = v_GridView.GetFocusedRowCellValue("ExchangeRate")
                dr("MaxLimitAdj") = dr("MaxLimit") / decExchRate
            End If

            ' Runs after every branch, so all amount columns end in settlement-currency precision.
            DataRowCurrencyRounding(dr)

        Catch ex As Exception
            ' An exception is rethrown only when the presentation policy says so; otherwise it is
            ' dropped and the row keeps whatever was written before the failure.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
#End Region
#Region " Data Row Currency Rounding "
    ''' <summary>
    ''' Each amount is passed through the service's rounding for the settlement currency in
    ''' txtSettCurr, then rounded to two decimals.
    ''' </summary>
    Private Sub DataRowCurrencyRounding(ByVal v_DR As DataRow)

        v_DR("MarketValue") = Math.Round(FendarenServices.UtilityService.CurrencyRound(CDbl(v_DR("MarketValue")), txtSettCurr.Text), 2, MidpointRounding.AwayFromZero)
        v_DR("AccruedInt") = Math.Round(FendarenServices.UtilityService.CurrencyRound(CDbl(v_DR("AccruedInt")), txtSettCurr.Text), 2, MidpointRounding.AwayFromZero)
        v_DR("Proceed") = Math.Round(FendarenServices.UtilityService.CurrencyRound(CDbl(v_DR("Proceed")), txtSettCurr.Text), 2, MidpointRounding.AwayFromZero)

        v_DR("WSProfit") = Math.Round(FendarenServices.UtilityService.CurrencyRound(CDbl(v_DR("WSProfit")), txtSettCurr.Text), 2, MidpointRounding.AwayFromZero)
        v_DR("WSSettledValue") = Math.Round(FendarenServices.UtilityService.CurrencyRound(CDbl(v_DR("WSSettledValue")), txtSettCurr.Text), 2, MidpointRounding.AwayFromZero)

        ' MaxLimitAdj and NAV are rounded only for rows whose MaxLimit is not null.
        If Not IsDBNull(v_DR("MaxLimit")) Then
            v_DR("MaxLimitAdj") = Math.Round(FendarenServices.UtilityService.CurrencyRound(CDbl(v_DR("MaxLimitAdj")), txtSettCurr.Text), 2, MidpointRounding.AwayFromZero)
            v_DR("NAV") = Math.Round(FendarenServices.UtilityService.CurrencyRound(CDbl(v_DR("NAV")), txtSettCurr.Text), 2, MidpointRounding.AwayFromZero)

        End If
    End Sub
#End Region
#Region " Assign Limit and Veto "
    ''' <summary>
    ''' Asks the bond service to fill veto and limit columns for the whole table, then copies the
    ''' values for v_DR's fund into v_DR. A stock code must be selected first, or the method shows a
    ''' message and returns without changes.
    ''' </summary>
    Private Sub AssignLimitandVeto(ByVal v_DTSelect As DataTable, ByVal v_DR As DataRow)
        Dim i As Integer
        Dim DiffDay As Integer
        Try
            If cmbBndStock.EditValue = "" Or cmbBndStock.Text = "" Then
                MessageBox.Show(MYLanguage.Hdr_PleaseSelectStockCode, MYLanguage.Str_StockCodeNotFound, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' DiffDay is passed to GetDateDiff and then on to the service call.
            Call GetDateDiff(DiffDay)

            FendarenServices.RadarBondService.AssignVetoandLimitTable(v_DTSelect, cmbBndStock.Text.ToString, sTrnMode, DiffDay, dtpAccDate.DateTime, chkCrossTrade:=chkCrossTrade.Checked)

            ' DataView.Find needs the view sorted on the search column. Find returns -1 when no
            ' row has the fund code, and indexing the view with -1 throws, which ends in the catch
            ' below.
            v_DTSelect.DefaultView.Sort = "qFundCode"
            i = v_DTSelect.DefaultView.Find(v_DR("qFundCode"))
            Dim dv As DataView = v_DTSelect.DefaultView
            Dim drv As DataRowView = v_DTSelect.DefaultView(i)

            v_DR("NAV") = drv("NAV")
            ' A failed veto is stored as "False-" followed by the service's error text; otherwise
            ' only the veto value is stored.
            If drv("Veto") = "False" Then
                v_DR("Veto") = drv("Veto") & "-" & drv("VetoErr")

            Else
                v_DR("Veto") = drv("Veto")
            End If

            ' In a mode starting with "E", the row's proceeds are added to MaxLimitAdj in the
            ' table row behind the view.
            If CmbBndTranMode.Text.StartsWith("E") Then
                drv("MaxLimitAdj") = drv("MaxLimitAdj") + drv("Proceed")
            End If

            ' In a mode starting with "S" with no adjusted limit, the proceeds become the adjusted
            ' limit.
            If CmbBndTranMode.Text.StartsWith("S") And drv("MaxLimitAdj") = 0 Then
                drv("MaxLimitAdj") = drv("Proceed")
            End If

            v_DR("MaxLimitAdj") = drv("MaxLimitAdj")
            v_DR("MaxLimit") = drv("MaxLimit")
            v_DR("ExchangeRate") = drv("ExchangeRate")
            v_DR("Threshold") = drv("Threshold")
            v_DR("LimitFlag") = drv("LimitFlag")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region
#Region "Validate Mandatory Field"
    ''' <summary>
    ''' Checks the header fields in a fixed order and returns False with the first failing rule's
    ''' text in r_sMessage. It returns True only if every check passes.
    ''' </summary>
    Private Function ValidateMandatoryField(ByRef r_sMessage As String) As Boolean
        Try
            If cmbBndStock.Text = "" Then
                r_sMessage = MYLanguage.Str_StockCodeRequired
                Return False
            End If
            If calcTtlFaceValue.Value = 0 Or calcTtlFaceValue.Text = "" Then
                r_sMessage = MYLanguage.Str_TotalFaceValueRequired
                Return False
            End If
            If CalcPrice.Value = 0 Or CalcPrice.Text = "" Then
                r_sMessage = MYLanguage.Str_PriceRequired
                Return False
            End If
            ' A yield of zero is accepted here, while the markup yield further down must be above
            ' zero.
            If CalcBuyYield.Value < 0 Or CalcBuyYield.Text = "" Then
                r_sMessage = MYLanguage.Str_InvalidYield
                Return False
            End If
            If cmbCounterParty.Text = "" Then
                r_sMessage = MYLanguage.Str_CounterPartyRequired
                Return False
            End If
            If calcAccInt.Text = "" Then
                r_sMessage = MYLanguage.Str_AccruedInterestRequired
                Return False
            End If
            If dtpLCD.Text = "" Then
                r_sMessage = MYLanguage.Str_LCDRequired
                Return False
            End If
            If dtpNCD.Text = "" Then
                r_sMessage = MYLanguage.Str_NCDRequired
                Return False
            End If
            ' A frequency that cannot be converted to a number throws and goes to the catch. If
            ' the policy does not rethrow, the function returns False without setting the message.
            If CDbl(txtFrequency.Text) = 0 Then
                r_sMessage = "Frequency cannot be 0. Kindly please change at Stock Security Wizard and click Refresh!"
                Return False
            End If
            If CalcMargin.Value = 0 Or CalcMargin.Text = "" Then
                r_sMessage = "Mark up price cannot be empty or zero"
                Return False
            End If
            If calcMarginYield.Value <= 0 Or calcMarginYield.Text = "" Then
                r_sMessage = "Mark up yield cannot be empty or zero"
                Return False
            End If
            Return True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function
#End Region
#Region " Recalculate Price and Yield "
    ''' <summary>
    ''' Runs only when dvpBond's validation rules pass and there is a non-zero calculated price.
    ''' That price becomes CalcMargin at eight decimals, and the yield worked out from it becomes
    ''' calcMarginYield.
    ''' </summary>
    Private Sub RecalcPriceYield()
        If dvpBond.Validate Then
            If calcPriceCalc.Value = 0 Or calcPriceCalc.Text = "" Then Exit Sub
            CalcMargin.Value = Math.Round(calcPriceCalc.Value, 8, MidpointRounding.AwayFromZero)
            If cmbLongTerm.SelectedIndex = 0 Then
                '-- Short Term
                calcYieldcalc.Value = FendarenServices.RadarBondService.GetShortTermBndYield(dtpValueDate.DateTime, dtpMaturityDt.DateTime, CInt(txtExcelBasis.Text), CalcMargin.Value)
            Else
                ' With a zero frequency the long-term yield is not recalculated, so calcYieldcalc
                ' keeps its previous value, and that value is copied to calcMarginYield.
                If CDbl(txtFrequency.Text) <> 0 Then
                    calcYieldcalc.Value = FendarenServices.RadarBondService.GetBondYield(dtpValueDate.DateTime, dtpMaturityDt.DateTime, CInt(txtFrequency.Text), CInt(txtExcelBasis.Text), CalcCoupon.Value, CalcMargin.Value, False)
                End If
            End If
            calcMarginYield.Value = Math.Round(calcYieldcalc.Value, 8, MidpointRounding.AwayFromZero)
        End If
    End Sub
#End Region
#Region " Force Calculation on Grid "
    ''' <summary>
    ''' Writing AllocateUnit back through the grid raises the grid's cell-changed event. Focus is
    ''' moved to the row first because ViewCellValue works only on the focused row.
    ''' </summary>
    Private Sub ForceCalc()
        Dim v_GridView As DevExpress.XtraGrid.Views.Grid.GridView
        If gcBondPurchase.DataSource Is Nothing Then Exit Sub
        v_GridView = gcBondPurchase.DefaultView
        ' Values are read from a copy in the data view's order, and each is written back to the
        ' grid row that shows that data row.
        Dim dt As DataTable = CType(gcBondPurchase.DataSource, DataTable).DefaultView.ToTable
        For i As Integer = 0 To dt.Rows.Count - 1
            Dim vAllocateUnit As Double = dt(i)("AllocateUnit")
            v_GridView.FocusedRowHandle = v_GridView.GetRowHandle(i)
            v_GridView.SetRowCellValue(v_GridView.GetRowHandle(i), "AllocateUnit", vAllocateUnit)
        Next
    End Sub
#End Region
#Region " Validate Allocate Unit "
    ''' <summary>
    ''' The function result is set to False first, so each early Exit Function returns False with
    ''' r_sMesg filled in.
    ''' </summary>
    Private Function AllocateUnitValidation(ByRef r_sMesg As String) As Boolean
        Dim v_GridView As GridView
        v_GridView = gcBondPurchase.MainView
        Dim decBuyUnit As Double = 0
        Dim decSellUnit As Double = 0
        Try
            AllocateUnitValidation = False
            ' The loop index is used directly as the grid row handle.
            For iLoop = 0 To v_GridView.RowCount - 1
                decBuyUnit += v_GridView.GetRowCellValue(iLoop, "AllocateUnit")
            Next
            ' The allocation must equal the total face value exactly; it is compared before the
            ' greater-than-zero rule.
            If decBuyUnit <> calcTtlFaceValue.Value Then
                r_sMesg = MYLanguage.Str_AllocatedUnitnotMatch
                Exit Function
            End If
            '-- tT_BO_TransactionDt.AllocateUnit must be > 0.
            If decBuyUnit <= 0 Then
                r_sMesg = MYLanguage.Str_InvalidAllocateUnit
                Exit Function
            End If

            If Not CheckDuplicateFund() Then
                r_sMesg = MYLanguage.Str_ErrDuplicateFund
                Exit Function
            End If

            ' Only the sell view checks that the allocation does not exceed the summed TTLUnit of
            ' its rows.
            If v_GridView.Name = "gcBondSellView" Then
                For iLoop = 0 To v_GridView.RowCount - 1
                    decSellUnit += v_GridView.GetRowCellValue(iLoop, "TTLUnit")
                Next
                If decBuyUnit > decSellUnit Then
                    r_sMesg = MYLanguage.Str_SellUnitErr
                    Exit Function
                End If
            End If

            AllocateUnitValidation = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function
#End Region
#Region " Load Veto Limit"
    ''' <summary>
    ''' Gets a fresh fund table from the service for the selected stock and merges it into DTgrid.
    ''' </summary>
    Private Sub LoadVetoLimit(Optional ByVal v_sFund As String = "")
        Dim i As Integer
        Try

            GetDateDiff(i)
            Dim DTgrid2 As DataTable = DTgrid.Clone
            DTgrid2 = FendarenServices.RadarBondService.InitializeBondPurchaseDT(v_sFund, cmbBndStock.Text.ToString, i, dtpAccDate.DateTime)
            ' With qFundCode as the primary key, Merge updates rows for funds already in DTgrid
            ' and adds rows for new funds, instead of appending duplicates.
            DTgrid.PrimaryKey = New DataColumn() {DTgrid.Columns("qFundCode")}
            DTgrid.Merge(DTgrid2)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region
#Region " Eliminate Duplicate Data "
    ''' <summary>
    ''' Removes rows that duplicate another row in every column. Sorting the view by all columns
    ''' puts identical rows next to each other, so each row is compared only with the row before it.
    ''' </summary>
    Private Sub EliminateDuplicatesData(ByVal dt As System.Data.DataTable)
        Dim sSortColumn As String = ""
        Dim dt_object As DataColumn
        For Each dt_object In dt.Columns
            If sSortColumn <> "" Then sSortColumn += ","
            sSortColumn += dt_object.ColumnName
        Next

        dt.DefaultView.Sort = sSortColumn

        Dim iCol As Integer = dt.Columns.Count

        Dim i As Integer
        Dim m As Integer
        Dim bIsEqual As Boolean
        ' The walk runs from the last row down to the second, so deleting row i does not move the
        ' rows still to be checked. For sorted rows A, A, B, only the second A is deleted.
        For i = dt.Rows.Count - 1 To 1 Step -1
            bIsEqual = True

            For m = 0 To iCol - 1
                ' Values are compared as strings, so DBNull and an empty string count as equal.
                If dt.DefaultView(i)(m).ToString <> dt.DefaultView(i - 1)(m).ToString Then
                    bIsEqual = False
                    Exit For
                End If
            Next m

            If bIsEqual = True Then
                dt.DefaultView(i).Delete()
            End If
        Next i

    End Sub


#End Region


End Class
