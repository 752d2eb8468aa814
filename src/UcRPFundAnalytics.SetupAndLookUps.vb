' Sets up a fund analytics user control whose constructor wires the fund and product combos, pairs
' the two breakdown grids with their dock panels and charts, builds the risk-measure table layout
' and two context menu items, and then calls Initialize to reset everything to a blank state.
' Lookup combos load on demand through LoadCMB, which picks the query from the control's name.
' Pressing a combo's dropdown button reloads the full list, while typing a value reloads it
' filtered by the typed text. Initialize resets the shared fields: the sampling dates, fund code,
' data tables, rounding value and T1/T2 check flags.
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraCharts
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef
Imports DevExpress.XtraBars

Partial Public Class UcRPFundAnalytics
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Field initializers run before the constructor body, so both dates come from the utility
    ''' service when the control is created, and Initialize later derives the sampling start from
    ''' dtSamEndDate.
    ''' </summary>
    Dim dtSamEndDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, -1)
    Dim dtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Dim DTFA As New RS_RadarDerivative.dsProRskPa.spFundAnalyticsDataTable
    Dim DTRM As New DataTable
    ''' <summary>
    ''' sAnalytics and sAnalyticsCol are parallel by index: caption "Tracking Error" at index 0
    ''' pairs with column "TrackingError", so any reordering must be done in both arrays.
    ''' </summary>
    Dim sAnalytics() As String = {"Tracking Error", "Volatility", "Return", "Beta", "VaR", "CVaR", "Diversified"}
    Dim sAnalyticsCol() As String = {"TrackingError", "StockVol", "PeriodStockRtn", "Beta", "VaRReturn", "CVaRReturn", "Diversified"}
    Dim arColItems() As String = {"PercMVNAV", "T1", "T2"}
    ''' <summary>
    ''' arFACol and arFAColCaption are parallel, and index 0 (KLSE sector) and index 1 (currency)
    ''' also match index 0 and 1 of arGC, arGV, arDP, arDPC and arFACC, as the panel titles set in
    ''' the constructor show.
    ''' </summary>
    Dim arFACol() As String = {"KLSESectorName", "StockCurrency"}
    Dim arFAColCaption() As String = {"KLSE Sector", "Currency"}
    Dim sFundCode As String = ""
    Dim bAdd As Boolean = True
    ''' <summary>
    ''' Initialize sets this back to 100 at the same moment it selects index 1 of the rounding
    ''' combo, so the two start out in step.
    ''' </summary>
    Dim iRoundValue As Integer = 100
    ''' <summary>
    ''' Both check flags start false and are set back to false on every Initialize.
    ''' </summary>
    Dim bCheckAllT1 As Boolean = False
    Dim bcheckallT2 As Boolean = False

    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            ApplyUIText()

            ' The fund and product combos share one pair of handlers, which works because LoadCMB
            ' chooses its query by control name; the stock combo is not wired here and is loaded
            ' once in Initialize.
            AddHandler cmbFundCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbFundCode.ProcessNewValue, AddressOf cmbControl_ProcessNewValue
            AddHandler cmbProductType.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbProductType.ProcessNewValue, AddressOf cmbControl_ProcessNewValue

            ' These arrays are indexed together, so ClearArItems, which loops over arGC's count,
            ' needs arGV and arDP to have at least as many entries.
            arGC = {gcFA1, gcFA2}
            arGV = {gvFA1, gvFA2}
            arDP = {dpFA1, dpFA2}
            arDPC = {dpFA1C, dpFA2C}
            arFACC = {ccFA1, ccFA2}

            ' Defines the Analytics, BM, Fund, T1 and T2 columns of DTRM to match the risk-measure
            ' grid captions; this runs once because Initialize only clears DTRM's rows and keeps
            ' its columns.
            sCol = "Analytics|BM,Double,0|Fund,Double,0|T1,Double,0|T2,Double,0"
            ModClientUtility.QuickDTColumn(DTRM, sCol)

            dpFA1.Text = "KLSE Sector"
            dpFA2.Text = "Currency"

            ' Both menu items route to the same Item_Click handler.
            Dim Item1 As DXMenuItem = New DXMenuItem("Add to T1", AddressOf Item_Click)
            Dim Item2 As DXMenuItem = New DXMenuItem("Add to T2", AddressOf Item_Click)
            menuItems = {Item1, Item2}

            ' Called last, after the arrays and the DTRM columns exist, because Initialize clears
            ' DTRM and fills the stock combo.
            Initialize()
        Catch ex As Exception
            ' The exception policy decides whether the error is rethrown after it is handled;
            ' otherwise construction carries on silently.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Blanks every description label, unbinds the grids and restores defaults so that no data from
    ''' an earlier fund stays visible.
    ''' </summary>
    Private Sub Initialize()
        LoadCMB(cmbStockCode)
        cmbFundCode.SetMyValue("")

        lblBenchmarkDesc.Text = ""
        lblNAVDesc.Text = ""
        lblFundCurrDesc.Text = ""
        lblSamPeriodDesc.Text = ""
        lblBizDateDesc.Text = ""
        lblFundPriceDesc.Text = ""

        lblFundCodeDesc1.Text = ""
        lblSecStockCodeDesc.Text = ""
        lblSecStockNameDesc.Text = ""
        lblSecStockDescDesc.Text = ""
        lblSecStockCurrencyDesc.Text = ""
        lblSecKLSESectorDesc.Text = ""
        lblSecAssetClassDesc.Text = ""
        lblSecVolDesc.Text = ""
        lblSecRtnDesc.Text = ""
        lblSecVaRDesc.Text = ""
        lblSecCVaRDesc.Text = ""

        lblFinYrEndDesc.Text = ""

        ' The sampling window starts one year before dtSamEndDate, adjusted through GetWeekDay.
        dtSamStartDate = FendarenServices.UtilityService.GetWeekDay(DateAdd(DateInterval.Year, -1, dtSamEndDate), 0)

        sSimMethod = ""
        sSimName = ""
        sFundCode = ""
        gcFundSim.DataSource = Nothing
        gcRiskMeasure.DataSource = Nothing
        gcFA1.DataSource = Nothing
        gcFA2.DataSource = Nothing
        calcTargetPerc.EditValue = 0.0F
        ' The default of 10 matches the "Top 10 Diversified" panel caption.
        calcTop.EditValue = 10
        ' "%%" is the key of the "All Products" row that LoadCMB appends to the product list, so
        ' this selects all products.
        cmbProductType.SetMyValue("%%")
        bAdd = True
        txtCapitalInOut.Text = FormatNumber(0, 2)
        lblCashBalAmtT1.Text = FormatNumber(0, 2)
        lblNewInvAmtT1.Text = FormatNumber(0, 2)
        lblExInvAmtT1.Text = FormatNumber(0, 2)
        lblCashBalAmtT2.Text = FormatNumber(0, 2)
        lblNewInvAmtT2.Text = FormatNumber(0, 2)
        lblExInvAmtT2.Text = FormatNumber(0, 2)

        cmbRoundOpt.SelectedIndex = 1
        iRoundValue = 100
        rgReBalT.SelectedIndex = 0
        ' The typed tables are replaced with new empty instances rather than cleared.
        DTFA = New RS_RadarDerivative.dsProRskPa.spFundAnalyticsDataTable
        DTRTN = New RS_RadarDerivative.dsProRskPa.pGetSimDailyStockRtnDataTable
        bCheckAllT1 = False
        bcheckallT2 = False
        ' DTRM is cleared, not replaced, so the columns defined in the constructor survive.
        DTRM.Clear()
        ' The return, price and diversification panels stay hidden until they are needed again.
        dpFR.Visibility = DockVisibility.Hidden
        dpFP.Visibility = DockVisibility.Hidden
        dpDM.Visibility = DockVisibility.Hidden
    End Sub

    Private Sub ApplyUIText()
        ' Captions come from the current language object where one exists; the rest are fixed
        ' English text. Setting UITxt to Nothing at the end only drops this local reference.
        Dim UITxt As FendarenMultilingual.Class_EN_US = MYLanguage

        lblFundCode.Text = UITxt.Lbl_FundCode
        lblFundCode1.Text = UITxt.Lbl_FundCode
        lblBenchmark.Text = UITxt.Lbl_BenchMark
        lblNAV.Text = UITxt.Lbl_NAV
        lblFundCurr.Text = UITxt.Lbl_FundCurrency
        lblSamPeriod.Text = "Sampling Period:"
        lblBizDate.Text = UITxt.Lbl_BusinessDate
        lblSecStockCode.Text = UITxt.Lbl_StockCode
        lblSecStockName.Text = UITxt.Lbl_StockName
        lblSecStockDesc.Text = UITxt.Lbl_StockDesc
        lblSecStockCurrency.Text = UITxt.Lbl_StockCurrency
        lblSecAssetClass.Text = UITxt.Lbl_AssetClass
        lblSecKLSESector.Text = UITxt.Lbl_KLSESector
        lblSecVol.Text = "Volatility:"
        lblSecRtn.Text = "Period Return:"
        lblSecVaR.Text = "VaR:"
        lblSecCVaR.Text = "CVaR:"
        lblFundPrice.Text = "Port. Fund Price:"
        lblFinYrEnd.Text = "Financial Year End:"
        lblProductType.Text = UITxt.Lbl_ProductType
        lblTargetPerc.Text = "Target Portfolio %:"
        lblTop.Text = "Show Top N:"
        lblCashBal.Text = "Cash Balance:"
        lblNewInv.Text = "New FI Inv.:"
        lblExInv.Text = "Existing FI Inv:"
        lblEstimatedCost.Text = "Estimated Cost:"
        lblT1.Text = "T1"
        lblT2.Text = "T2"
        lblRebalance.Text = "Rebalance:"
        lblCapitalInOut.Text = "Injection / Withdrawal:"
        lblRoundOpt.Text = "Round Option:"

        nbFund.Caption = "Select Fund"

        dpFundDetails.Text = UITxt.Hdr_FundDetails
        dpRM.Text = "Risk Measure"
        dpFS.Text = "Port. Fund Simulation"
        dpFR.Text = "Port. Fund Return"
        dpFP.Text = "Port. Fund Prices"
        dpDM.Text = "Top 10 Diversified (Target %)"
        dpRMC.Text = "Risk Measure Chart"

        gccStockCode.Caption = UITxt.Col_StockCode
        gccStockName.Caption = UITxt.Col_StockName
        gccAssetClass.Caption = UITxt.Col_AssetClass
        gccStockCurrency.Caption = "Cur"
        gccUFV.Caption = "UFV"
        gccMVFC.Caption = UITxt.Col_MarketValueFC
        gccPercMVNAV.Caption = "Current %"
        gccT1Perc.Caption = "Test 1 %"
        gccT2Perc.Caption = "Test 2 %"
        gccPriceCurr.Caption = UITxt.Col_Price
        gccT1UFVChg.Caption = "T1 UFV Change"
        gccT2UFVChg.Caption = "T2 UFV Change"
        gccUnrealised.Caption = "Unrealised"
        gccChkT1.Caption = "T1"
        gccChkT2.Caption = "T2"

        gccRMAnalytics.Caption = "Analytics"
        gccRMBM.Caption = "BM (%)"
        gccRMFund.Caption = "Fund (%)"
        gccRMT1.Caption = "T1 (%)"
        gccRMT2.Caption = "T2 (%)"

        gccFA1Items.Caption = "KLSE Sector"
        gccFA1Fund.Caption = "Fund (%)"
        gccFA1T1.Caption = "T1 (%)"
        gccFA1T2.Caption = "T2 (%)"

        gccFA2Items.Caption = "Currency"
        gccFA2Fund.Caption = "Fund (%)"
        gccFA2T1.Caption = "T1 (%)"
        gccFA2T2.Caption = "T2 (%)"

        gccFRItems.Caption = "Periods"
        gccFRFund.Caption = "Fund"
        gccFRBM.Caption = "Benchmark"

        gccDMNo.Caption = "No"
        gccDMStockCode.Caption = UITxt.Col_StockCode
        gccDMStockName.Caption = UITxt.Col_StockName
        gccDMDiversified.Caption = "Diversified"

        btnRebalanceAll.Text = "Rebalance All"
        btnRebalanceSel.Text = "Rebalance Selected"

        nbFund.SuperTip = ModClientUtility.GetSuperTips("Select Fund", "Please Select Fund Code")
        nbChartAll.SuperTip = ModClientUtility.GetSuperTips("Show ALL", "Show ALL Charts")

        cmbFundCode.SuperTip = ModClientUtility.GetSuperTips(UITxt.Stt_FundCode, UITxt.Stc_FundCode)
        cmbProductType.SuperTip = ModClientUtility.GetSuperTips(UITxt.Stt_ProductType, UITxt.Stc_ProductType)

        calcTargetPerc.SuperTip = ModClientUtility.GetSuperTips("Target Portfolio %", "Please Enter Target Portfolio %")
        calcTop.SuperTip = ModClientUtility.GetSuperTips("Top N", "Show Top N Diversified Values")

        nbExport.SuperTip = ModClientUtility.GetSuperTips("Preview", "Print Preview ALL Visible Panels")
        btnRebalanceAll.SuperTip = ModClientUtility.GetSuperTips("Rebalance All", "Rebalance ALL Securities with new Injection/Withdrawal")
        btnRebalanceSel.SuperTip = ModClientUtility.GetSuperTips("Rebalance Selected", "Rebalance Selected Securities with new Injection/Withdrawal")
        txtCapitalInOut.SuperTip = ModClientUtility.GetSuperTips("New Injection/Withdrawal", "Key in New Injection or Withdrawal Amount")
        cmbRoundOpt.SuperTip = ModClientUtility.GetSuperTips("Rounding Option", "Select Rounding Option for Unit")
        rgReBalT.SuperTip = ModClientUtility.GetSuperTips("Rebalance T Group", "Select T1 or T2 for rebalancing purposes")

        UITxt = Nothing
    End Sub

    ''' <summary>
    ''' Only column 0 of each breakdown grid loses its caption; the Fund/T1/T2 column captions are
    ''' left as they are.
    ''' </summary>
    Private Sub ClearArItems()
        For i = 0 To arGC.Count - 1
            arGC(i).DataSource = Nothing
            arDP(i).Text = ""
            arGV(i).Columns(0).Caption = ""
        Next
    End Sub
    ''' <summary>
    ''' v_sKey Nothing requests the full list and a value requests a filtered lookup. The control is
    ''' late bound, so its name is read first from the control and then from its properties when the
    ''' name is empty. Names that match no case do nothing.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try
            Dim sCMBName As String
            sCMBName = v_ObjCmb.name()

            If Len(sCMBName) = 0 Then
                sCMBName = v_ObjCmb.properties.name()
            End If

            Select Case UCase(sCMBName)
                Case "CMBFUNDCODE"
                    ' Single quotes in the user ID are doubled so the ID stays one SQL string
                    ' literal inside the filter text.
                    ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey,
                        " qFundCode IN (SELECT qFundCode  FROM dbo.fn_GetFundListByUser('" & Replace(SecurityManager.CurrentUser.U_ID, "'", "''") & "') AS Fund)", Nothing, Nothing, Nothing, 0, 0)
                Case "CMBSTOCKCODE"
                    Dim dtSec As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable = FendarenServices.UtilityService.GetLookUpData("qStockCode|StockName", "aaAAASecuritySdf", v_sKey, "Inactive = 0", Nothing, Nothing)

                    'add in 'Cash' as code
                    If v_sKey = Nothing Then
                        Dim _dr As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow
                        _dr = dtSec.NewGeneralLookUpRow
                        _dr("qStockCode") = "Cash"
                        _dr("StockName") = "Cash and Cash Equivalent"
                        dtSec.Rows.Add(_dr)
                    End If

                    ModClientUtility.SetCMB(v_ObjCmb, dtSec, "qStockCode|StockName", MYLanguage.Str_StockCode & "|" & MYLanguage.Str_StockName, "100|250", 0, 0)
                Case "CMBPRODUCTTYPE"
                    Dim dt As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable = FendarenServices.UtilityService.GetLookUpData("qProductType|ProductTypeDesc", "aaAAAProductTypeSdf", v_sKey, "qProductType IN ('EQT','BND')", Nothing, Nothing)
                    ' As with Cash, the "%%" All Products row is added only when no key is given.
                    If v_sKey = Nothing Then
                        Dim _dr As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow
                        _dr = dt.NewGeneralLookUpRow
                        _dr("qProductType") = "%%"
                        _dr("ProductTypeDesc") = "All Products"
                        dt.Rows.Add(_dr)
                    End If
                    ModClientUtility.SetCMB(v_ObjCmb, dt, "qProductType|ProductTypeDesc", MYLanguage.Str_ProductType & "|" & MYLanguage.Str_ProductTypeDescription, "100|250", 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub cmbControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try
            ' Only the dropdown arrow triggers a reload; any other button kind is ignored.
            If e.Button.Kind = ButtonPredefines.Combo Then
                LoadCMB(sender, Nothing)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub cmbControl_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs)
        Try
            ' In Visual Basic a string compared with Nothing equals the empty string, so blank
            ' text skips the reload as well as null text.
            If sender.text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
