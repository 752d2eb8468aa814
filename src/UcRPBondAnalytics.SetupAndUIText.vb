' Sets up a bond analytics user control: field initializers fetch two business dates and start an
' Excel application, and the constructor fills the captions, wires the combo events and groups the
' two factor-analysis grids, views, panels and charts into parallel arrays. It then defines the
' column layouts of two in-memory tables and calls Initialize to reset every input, label and grid
' to its starting state. ApplyUIText must run after InitializeComponent, because it writes into
' the designer-created controls. ClearArItems uses the parallel arrays to blank each
' factor-analysis slot by index.
Imports DevExpress.Utils
Imports DevExpress.Utils.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.Native
Imports Newtonsoft.Json
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.Utils.Svg
Imports DevExpress.XtraEditors.Mask.Design
Imports DevExpress.XtraCharts.Wizard
Imports DevExpress.XtraVerticalGrid
Imports DevExpress.XtraEditors.TextEdit
Imports DevExpress.XtraBars.Docking

Partial Public Class UcRPBondAnalytics
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Field initializers run on every construction, before the constructor body, so both service
    ''' calls happen before any control exists; the two dates differ only in the second argument
    ''' passed to GetBoBizDate.
    ''' </summary>
    Dim dtLstBizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, -1)
    Dim dtBizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Dim DTBA As New FendarenServiceRef.RS_RadarDerivative.dsProRskPa.spBondAnalyticsDataTable
    Dim DTBAM As DataTable = New DataTable
    Dim DTBHR As DataTable = New DataTable

    ''' <summary>
    ''' sAnalytics and sAnalyticsCol are parallel by index, e.g. index 2 pairs the caption "Avg.
    ''' Tenor (yrs)" with column "AvgTenor", so both arrays must keep the same length and order.
    ''' </summary>
    Dim sAnalytics() As String = {"Avg. Cost YTM (%)", "Avg. Valn YTM (%)", "Avg. Tenor (yrs)", "Avg. Coupon (%)", "Avg. M. Duration"}
    Dim sAnalyticsCol() As String = {"AvgYTMCost", "AvgYTMValn", "AvgTenor", "AvgCoupon", "AvgMDuration"}
    Dim arColItems() As String = {"PercMVNAV", "T1"}
    ''' <summary>
    ''' Parallel to arFAColCaption, and in the same order as the dpFA1/dpFA2 panel titles set in the
    ''' constructor: index 0 is the KLSE sector, index 1 the rating rank.
    ''' </summary>
    Dim arFACol() As String = {"KLSESectorName", "qRank"}
    Dim arFAColCaption() As String = {"KLSE Sector", "Rating Rank"}
    Dim sFundCode As String = ""
    Dim sBenchmarkCode As String
    Dim dAvgYTM As Double
    Dim dMDuration As Double
    Dim dDaysDiff As Integer
    Dim bAdd As Boolean = True
    ''' <summary>
    ''' Kept in step with cmbRoundOpt: Initialize sets SelectedIndex 1 together with this value 100.
    ''' </summary>
    Dim iRoundValue As Integer = 100
    Dim bCheckAllT1 As Boolean = False
    Dim dReinvestRate As Double = 0.0
    ''' <summary>
    ''' The default of 3 matches arBHT(0), the first holding period, which Initialize selects as
    ''' index 0 of cmbHoldingPeriod.
    ''' </summary>
    Dim iHolPeriod As Integer = 3
    ''' <summary>
    ''' Month values that line up with the BHRM3 to BHRM36 columns built for DTBHR and with the 3 to
    ''' 36 month grid captions.
    ''' </summary>
    Dim arBHT() As String = {"3", "6", "9", "12", "24", "36"}
    ''' <summary>
    ''' Created as a field initializer, so each instance of the control starts its own Excel
    ''' Application object when it is constructed.
    ''' </summary>
    Dim xlApp As Microsoft.Office.Interop.Excel.Application = New Microsoft.Office.Interop.Excel.Application()
    Dim iMasterID As Integer = 1
    Dim sDMStockCode As String = ""
    Dim dDMMDur As Double = 0.0
    Dim DTOP As DataTable = New DataTable
    Dim DTDM As New FendarenServiceRef.RS_RadarDerivative.dsProRskPa.spBADeepMiningDataTable
    ''' <summary>
    ''' Defaults to the same column name as arFACol(1), the rating rank.
    ''' </summary>
    Dim sOpType As String = "qRank"
    ''' <summary>
    ''' Captions are applied before the handlers are attached, and Initialize runs last, once every
    ''' control and array is in place.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            ApplyUIText()
            ' All three combos share one ButtonPressed handler and one ProcessNewValue handler, so
            ' those handlers must tell the sender apart themselves.
            AddHandler cmbFundCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbFundCode.ProcessNewValue, AddressOf cmbControl_ProcessNewValue
            AddHandler cmbBenchmarkCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbBenchmarkCode.ProcessNewValue, AddressOf cmbControl_ProcessNewValue
            AddHandler cmbAnalyticID.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbAnalyticID.ProcessNewValue, AddressOf cmbControl_ProcessNewValue
            ' The five arrays are parallel, index 0 being the KLSE sector set and index 1 the
            ' rating rank set. ClearArItems indexes arDP and arGV by arGC's count, so all must
            ' keep the same length.
            arGC = {gcFA1, gcFA2}
            arGV = {gvFA1, gvFA2}
            arDP = {dpFA1, dpFA2}
            arDPC = {dpFA1C, dpFA2C}
            arFACC = {ccFA1, ccFA2}
            ' The spec lists Fund and T1 as Double entries after the Analytics item, matching the
            ' Fund and T1 captions of the weighted-average grid.
            Dim sCol As String = "Analytics|Fund,Double,0|T1,Double,0"

            ModClientUtility.QuickDTColumn(DTBAM, sCol)
            Dim sColBHR As String = "BHRItems|BHRM3,Double,0|BHRM6,Double,0|BHRM9,Double,0|BHRM12,Double,0|BHRM24,Double,0|BHRM36,Double,0"
            ModClientUtility.QuickDTColumn(DTBHR, sColBHR)
            dpFA1.Text = "KLSE Sector"
            dpFA2.Text = "Rating Rank"
            dpFA1C.Text = "KLSE Sector Chart"
            dpFA2C.Text = "Rating Rank Chart"
            Initialize()
        Catch ex As Exception
            ' With the "PresentationPolicy", the exception is rethrown only when HandleException
            ' returns True; otherwise construction ends quietly and later steps, including
            ' Initialize, may not have run.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Restores every input, label, grid and working field to its default, so the control returns
    ''' to a blank state with no fund selected.
    ''' </summary>
    Private Sub Initialize()
        LoadCMB(cmbStockCode, Nothing)
        cmbFundCode.SetMyValue("")
        cmbBenchmarkCode.SetMyValue("")
        cmbAnalyticID.SetMyValue("")
        lblBenchmarkDesc.Text = ""
        lblNAVDesc.Text = ""
        lblFundCurrDesc.Text = ""
        lblBizDateDesc.Text = ""
        ' The start date is taken from the date one year before dtBizDate, passed through
        ' GetWeekDay.
        dtpStartDate.EditValue = FendarenServiceRef.FendarenServices.UtilityService.GetWeekDay(DateAdd(DateInterval.Year, -1, dtBizDate), 0)
        ' The end date starts equal to the start date, giving an empty range until the user
        ' changes it.
        dtpEndDate.EditValue = dtpStartDate.EditValue


        lblSecStockCodeDesc.Text = ""
        lblSecStockNameDesc.Text = ""
        lblSecStockDescDesc.Text = ""
        lblSecStockCurrencyDesc.Text = ""
        lblSecKLSESectorDesc.Text = ""
        lblSecAssetClassDesc.Text = ""
        lblSecCouponDesc.Text = ""
        lblSecBasisDesc.Text = ""
        lblSecFreqDesc.Text = ""
        lblSecMatDateDesc.Text = ""
        lblSecLCDDesc.Text = ""
        lblSecNCDDesc.Text = ""

        ' Amounts start at zero, formatted with two decimals.
        txtCapitalInOut.Text = FormatNumber(0, 2)
        lblCashBalAmt.Text = FormatNumber(0, 2)
        lblNewInvAmt.Text = FormatNumber(0, 2)
        lblExInvAmt.Text = FormatNumber(0, 2)
        ' The rounding index and iRoundValue are reset together; changing one default without the
        ' other leaves the combo and the value in use out of step.
        cmbRoundOpt.SelectedIndex = 1
        iRoundValue = 100
        bCheckAllT1 = False
        cmbHoldingPeriod.SelectedIndex = 0
        calcTargetPerc.EditValue = 0.0
        calcDurTolerance.EditValue = 0.01
        ' The editor and dReinvestRate both get 0.03; the field's own initial value of 0.0 holds
        ' only until Initialize runs.
        calcReInvestRate.EditValue = 0.03
        dReinvestRate = 0.03
        iHolPeriod = 3
        cmbHoldingPeriod.SelectedIndex = 0

        iMasterID = 1
        calcTop.EditValue = 20
        lblRankDesc.Text = ""
        sFundCode = ""
        gcBondSim.DataSource = Nothing
        gcFA1.DataSource = Nothing
        gcFA2.DataSource = Nothing
        gcBHR.DataSource = Nothing
        gcDM.DataSource = Nothing

        sDMStockCode = ""
        dDMMDur = 0.0
        bAdd = True
        dpDM.Text = "Relative Bond Comparison"
        ' A fresh typed table replaces DTBA, dropping any rows loaded for the previous fund.
        DTBA = New FendarenServiceRef.RS_RadarDerivative.dsProRskPa.spBondAnalyticsDataTable
    End Sub

    ''' <summary>
    ''' Mixes captions from the current language object with fixed English strings; only the former
    ''' follow the selected language.
    ''' </summary>
    Private Sub ApplyUIText()
        Dim oText As FendarenMultilingual.Class_EN_US = MainMdl.MYLanguage

        lblFundCode.Text = oText.Lbl_FundCode
        lblBenchmark.Text = oText.Lbl_BenchMark
        lblNAV.Text = oText.Lbl_NAV
        lblFundCurr.Text = oText.Lbl_FundCurrency
        lblBizDate.Text = oText.Lbl_BusinessDate

        lblSecStockCode.Text = oText.Lbl_StockCode
        lblSecStockName.Text = oText.Lbl_StockName
        lblSecStockDesc.Text = oText.Lbl_StockDesc
        lblSecStockCurrency.Text = oText.Lbl_StockCurrency
        lblSecAssetClass.Text = oText.Lbl_AssetClass
        lblSecKLSESector.Text = oText.Lbl_KLSESector
        lblSecCoupon.Text = oText.Lbl_Coupon
        lblSecBasis.Text = oText.Lbl_ExcelBasis
        lblSecFreq.Text = oText.Lbl_Frequency
        lblSecMatDate.Text = oText.Lbl_MaturityDate
        lblSecLCD.Text = oText.Lbl_LCD
        lblSecNCD.Text = oText.Lbl_NCD
        lblBenchmarkCode.Text = oText.Lbl_BenchmarkCode
        lblStartDate.Text = oText.Lbl_StartDate
        lblEndDate.Text = oText.Lbl_EndDate

        lblAnalyticID.Text = "Analytic ID:"
        lblCapitalInOut.Text = "Injection / Withdrawal:"
        lblRoundOpt.Text = "Round Option:"
        lblCashBal.Text = "Cash Balance:"
        lblNewInv.Text = "New FI Inv.:"
        lblExInv.Text = "Existing FI Inv:"
        lblEstimatedCost.Text = "Estimated Cost:"
        lblT1.Text = "T1"
        lblTargetPerc.Text = "Max Target %"
        lblReinvestRate.Text = "Reinvestment Rate:"
        lblHoldingPeriod.Text = "Holding Periods:"
        lblTop.Text = "Show Top N:"
        lblDurTolerance.Text = "Duration Tolerance:"
        lblDMStockCode.Text = "Stock Code:"
        lblRating.Text = "Rating:"
        btnRefresh.Text = "View"
        btnRebalanceAll.Text = "Rebalance All"
        btnRebalanceSel.Text = "Rebalance Selected"
        btnOptimise.Text = "Optimise"

        dpFundDetails.Text = oText.Hdr_FundDetails
        gbBAHol.Caption = "Fund's Holding"
        gbBAMeasure.Caption = "Other Analytics"
        gbBASimRes.Caption = "Simulation Result"
        gbBADetails.Caption = "Bond Details"
        dpBAMeasure.Text = "Weighted Average"
        dpBA.Text = "Bond Analytics"
        dpYC.Text = "Yield Curve"
        gbBASec.Caption = "Bond's Securities "
        grpSimParam.Text = "Simulation Parameters"
        grpOpType.Text = "Rating Rank"
        grpOpParam.Text = "Optimization Parameter"
        dpBHR.Text = "Bond Holding Simulation Annualised Return"
        dpDM.Text = "Relative Bond Comparison"

        gccStockCode.Caption = oText.Col_StockCode
        gccStockName.Caption = oText.Col_StockName
        gccStockCurrency.Caption = "Cur"
        gccUFV.Caption = "UFV"
        gccPercMVNAV.Caption = "Current %"
        gccT1.Caption = "T1 %"
        gccT1UFVChg.Caption = "T1 UFV Chg"
        gccPriceCurr.Caption = oText.Col_Price
        gccCleanMV.Caption = "Clean MV"
        gccAI.Caption = "AI"
        gccMVFC.Caption = "Clean MV + AI"
        gccUGL.Caption = "Unreal. G/L"
        gccTenor.Caption = "Tenor (Yr)"
        gccCoupon.Caption = oText.Col_Coupon
        gccPurchaseYTM.Caption = "Cost YTM"
        gccValYTM.Caption = "Valn YTM"
        gccSpread.Caption = "Spread %"
        gccSimPrice.Caption = "Price"
        gccSimCleanMV.Caption = "Clean MV FC"
        gccCleanMVDiff.Caption = "MV Movt."
        gccMDuration.Caption = "M. Duration"
        gccConvexity.Caption = "Conv."
        gccPVBP.Caption = "PVBP"
        gccChkT1.Caption = "T1"
        gccPercNewInv.Caption = "% Capital"
        gccRating.Caption = "Rating"
        gccBAMAnalytics.Caption = "Analytics"
        gccBAMFund.Caption = "Fund"
        gccBAMT1.Caption = "T1"
        gccFA1Items.Caption = "KLSE Sector"
        gccFA1Fund.Caption = "Fund (%)"
        gccFA1T1.Caption = "T1 (%)"
        gccFA2Items.Caption = "Rating"
        gccFA2Fund.Caption = "Fund (%)"
        gccFA2T1.Caption = "T1 (%)"
        gccBHRItems.Caption = "Items"
        gccBHR3M.Caption = "3 Months"
        gccBHR6M.Caption = "6 Months"
        gccBHR9M.Caption = "9 Months"
        gccBHR12M.Caption = "12 Months"
        gccBHR24M.Caption = "24 Months"
        gccBHR36M.Caption = "36 Months"
        gccDMStockCode.Caption = oText.Col_StockCode
        gccDMStockName.Caption = oText.Col_StockName
        gccDMYTM.Caption = oText.Col_YTM
        gccDMMDuration.Caption = "M. Duration"
        gccDMConvexity.Caption = "Convexity"
        gccOpType.Caption = "Rating Rank"
        gccOpCurPerc.Caption = "Current %"
        gccOpTargetPerc.Caption = "Target %"

        nbChartAll.SuperTip = ModClientUtility.GetSuperTips("Show ALL", "Show ALL Charts")
        cmbFundCode.SuperTip = ModClientUtility.GetSuperTips(oText.Stt_FundCode, oText.Stc_FundCode)
        nbExport.SuperTip = ModClientUtility.GetSuperTips("Preview", "Print Preview ALL Visible Panels")
        btnRefresh.SuperTip = ModClientUtility.GetSuperTips("View", "Click to view Analytic Results")
        cmbAnalyticID.SuperTip = ModClientUtility.GetSuperTips("Analytics ID", "Please Select Analytic Data")
        btnRebalanceAll.SuperTip = ModClientUtility.GetSuperTips("Rebalance All", "Rebalance ALL Securities with new Injection/Withdrawal")
        btnRebalanceSel.SuperTip = ModClientUtility.GetSuperTips("Rebalance Selected", "Rebalance Selected Securities with new Injection/Withdrawal")
        txtCapitalInOut.SuperTip = ModClientUtility.GetSuperTips("New Injection/Withdrawal", "Key in New Injection or Withdrawal Amount")
        cmbRoundOpt.SuperTip = ModClientUtility.GetSuperTips("Rounding Option", "Select Rounding Option for Unit")
        cmbBenchmarkCode.SuperTip = ModClientUtility.GetSuperTips("Benchmark Code", "Please select Benchmark Code")
        dtpStartDate.SuperTip = ModClientUtility.GetSuperTips("Start Date", "Please select Simulation Start Date")
        dtpEndDate.SuperTip = ModClientUtility.GetSuperTips("End Date", "Please select Simulation End Date")
        btnOptimise.SuperTip = ModClientUtility.GetSuperTips("Optimise", "Optimise New Capital Investment")

        ' Only the local reference is cleared; MainMdl.MYLanguage still holds the object.
        oText = Nothing
    End Sub

    ''' <summary>
    ''' Clears the data source, panel title and first column caption for each factor-analysis slot.
    ''' It assumes every view in arGV has at least one column, and it leaves the chart arrays arDPC
    ''' and arFACC untouched.
    ''' </summary>
    Private Sub ClearArItems()
        For iC1 As Integer = 0 To arGC.Count - 1
            arGC(iC1).DataSource = Nothing
            arDP(iC1).Text = ""
            arGV(iC1).Columns(0).Caption = ""
        Next
    End Sub


End Class
