' Fills the unit pricing form for one fund and valuation date from two service reads, one for the
' requested date and one for the last valuation date held in VarLstValDate. Header labels, check
' values and the traffic-light indicator are set first from the single returned row. That row also
' sets module-level variables (reference fund, MCR, exchange rate, currency, pricing method and
' the parameter and check group IDs) that the later grid-filling calls read. Multi-class and
' multi-currency tabs are shown only when the row's flags call for them. SetSumCol is a helper
' that adds a summed footer to one grid column.
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef
Imports FendarenServices = FendarenServiceRef.FendarenServices

Imports DevExpress.XtraGauges.Core.Model
Imports DevExpress.XtraGauges.Core.Drawing
Imports GR = DevExpress.XtraGauges.Core
Imports GT = DevExpress.XtraGauges.Core.Model
Imports ObreRo.ExceptionPolicy

Partial Public Class FormUnitPricingRec
    Inherits DevExpress.XtraEditors.XtraForm

    <System.ComponentModel.Description("To Return and Populate Single record details in Unit pricing Form")>
    Private Sub PopGrid(ByVal v_sFundCode As String, ByVal v_dtValDate As Date)
        Try
            Dim dtGrid As New DataTable
            Dim dtGridLst As New DataTable

            Dim dtCurrLstValDate As Date
            ' The last valuation date is captured once, so every comparison grid below pairs the
            ' requested date with this same prior date.
            dtCurrLstValDate = VarLstValDate

            ' The current row and the prior row come from the same service call with different
            ' dates; the prior table is used only for the side-by-side grids.
            dtGrid = FendarenServices.UnitPricingService.GetUnitPricingTrnByDateByFund(v_sFundCode, v_dtValDate.Date)
            dtGridLst = FendarenServices.UnitPricingService.GetUnitPricingTrnByDateByFund(v_sFundCode, dtCurrLstValDate.Date)

            ' Buy and sell prices are rounded to the fund's own published precision
            ' (PubPriceRnding), while units, NAV and GAV use a fixed 2 decimals.
            lblBuyPrice.Text = FormatNumber(dtGrid(0).Item("BuyPrice"), dtGrid(0).Item("PubPriceRnding"))
            lblSellPrice.Text = FormatNumber(dtGrid(0).Item("SellPrice"), dtGrid(0).Item("PubPriceRnding"))
            lblUnitInCirculation.Text = FormatNumber(dtGrid(0).Item("TotalUnits"), 2)
            lblNAV.Text = FormatNumber(dtGrid(0).Item("NAV"), 2)
            lblGAV.Text = FormatNumber(dtGrid(0).Item("GAV"), 2)

            'Mcr  
            lblFundName.Text = FendarenServices.UtilityService.GetDesc("FundName", "aaAAAFundsdf", "qFundCode", VarFundCode, "")
            ' UnitRatio is stored as a fraction and shown as a percentage, so 0.25 becomes
            ' "25.0000%".
            LblMCR.Text = FormatNumber(dtGrid(0).Item("UnitRatio") * 100, 4) & "%"

            Dim dC1CheckZero As Double
            dC1CheckZero = dtGrid(0).Item("CheckZero")
            Dim dC2TBvsGAV As Double
            dC2TBvsGAV = dtGrid(0).Item("CheckTB")
            Dim dC3BSPL As Double
            dC3BSPL = dtGrid(0).Item("CheckBS")
            Dim dC4CheckZeroAll As Double
            dC4CheckZeroAll = dtGrid(0).Item("CheckZeroAll")
            Dim dC5CheckBFTB As Double
            dC5CheckBFTB = dtGrid(0).Item("CheckBFTB")
            Dim iC6CheckVal As Integer
            iC6CheckVal = dtGrid(0).Item("CheckVal")
            Dim dSum As Double
            ' Absolute values of the checks are summed before the test, so C3 = 5 and C2 = -5
            ' give 10 and do not cancel out.
            dSum = Math.Abs(dC4CheckZeroAll) + Math.Abs(dC3BSPL) + Math.Abs(dC2TBvsGAV) + Math.Abs(iC6CheckVal)
            ' C1 and C5 are kept out of the sum, so by themselves they can raise at most a warning
            ' and never an error. For example, 0.4 + 0.4 + 0.3 = 1.1 exceeds 1 and gives an error,
            ' while a total of 0.5 gives a warning.
            If dSum <> 0 Then
                If Math.Abs(dSum) > 1 Then '1 = Error
                    StateIndicatorComponent4.StateIndex = 1
                Else
                    StateIndicatorComponent4.StateIndex = 2 '2 = Warning
                End If
            Else
                ' This branch runs only when the four summed checks are all zero; otherwise the
                ' indicator is set to 3.
                If dC5CheckBFTB <> 0 Or dC1CheckZero <> 0 Then
                    StateIndicatorComponent4.StateIndex = 2
                Else
                    StateIndicatorComponent4.StateIndex = 3
                End If
            End If

            Dim dPriceChg As Double
            dPriceChg = dtGrid(0).Item("PriceChange")
            ' VarPriceChgInPerc is converted here, so a blank or non-numeric value fails at this
            ' point and goes to the catch block.
            Dim dPriceChgInPerc As Double = Convert.ToDouble(VarPriceChgInPerc)
            Dim dPriceChgCheck As Double
            dPriceChgCheck = dtGrid(0).Item("PriceChangeChk")
            ' These module-level values are set before the grouping logic and the grid calls
            ' below, which depend on VarRefFundCode and VarUPMethod.
            VarRefFundCode = dtGrid(0).Item("RefFundCode")
            VarMCR = dtGrid(0).Item("UnitRatio")
            VarExchgRate = dtGrid(0).Item("ExchgRate")
            VarMCFCurrency = dtGrid(0).Item("qCurrencyCode")
            VarUPMethod = dtGrid(0).Item("UPMethod")
            lblC1CheckZero.Text = FormatNumber(dC1CheckZero, 2)
            ' Each check label turns OrangeRed for any non-zero value, positive or negative, and
            ' DodgerBlue only at exactly zero.
            If Math.Abs(dC1CheckZero) > 0 Then
                lblC1CheckZero.ForeColor = Color.OrangeRed
            Else
                lblC1CheckZero.ForeColor = Color.DodgerBlue
            End If

            lblC2CheckBSvsGAV.Text = FormatNumber(dC2TBvsGAV, 2)
            If Math.Abs(dC2TBvsGAV) > 0 Then
                lblC2CheckBSvsGAV.ForeColor = Color.OrangeRed
            Else
                lblC2CheckBSvsGAV.ForeColor = Color.DodgerBlue
            End If

            lblC3CheckBSPL.Text = FormatNumber(dC3BSPL, 2)
            If Math.Abs(dC3BSPL) > 0 Then
                lblC3CheckBSPL.ForeColor = Color.OrangeRed
            Else
                lblC3CheckBSPL.ForeColor = Color.DodgerBlue
            End If

            lblC4CheckZeroAll.Text = FormatNumber(dC4CheckZeroAll, 2)
            If Math.Abs(dC4CheckZeroAll) > 0 Then
                lblC4CheckZeroAll.ForeColor = Color.OrangeRed
            Else
                lblC4CheckZeroAll.ForeColor = Color.DodgerBlue
            End If
            lblC5CheckBFTB.Text = FormatNumber(dC5CheckBFTB, 2)
            If Math.Abs(dC5CheckBFTB) > 0 Then
                lblC5CheckBFTB.ForeColor = Color.OrangeRed
            Else
                lblC5CheckBFTB.ForeColor = Color.DodgerBlue
            End If

            lblProfitMovement.Text = FormatNumber(dPriceChgCheck, dtGrid(0).Item("PubPriceRnding"))

            lblPriceChg.Text = FormatNumber(dPriceChg, dtGrid(0).Item("PubPriceRnding"))

            ' FormatPercent multiplies by 100, so a stored 0.0125 appears as "1.2500%".
            lblPriceChgPerc.Text = FormatPercent(dPriceChgInPerc, 4)

            lblC6CheckVal.Text = FormatNumber(iC6CheckVal, 0)
            If Math.Abs(iC6CheckVal) > 0 Then
                lblC6CheckVal.ForeColor = Color.OrangeRed
            Else
                lblC6CheckVal.ForeColor = Color.DodgerBlue
            End If

            If dPriceChg = 0 Then
                lblPriceChg.ForeColor = Color.LightGray
            ElseIf dPriceChg < 0 Then
                lblPriceChg.ForeColor = Color.OrangeRed
            Else
                lblPriceChg.ForeColor = Color.MediumSeaGreen
                ' The plus sign is added after formatting, giving text such as "+0.0123". A
                ' negative value keeps the minus sign from FormatNumber.
                lblPriceChg.Text = "+" & lblPriceChg.Text
            End If

            If dPriceChgInPerc = 0 Then
                lblPriceChgPerc.ForeColor = Color.LightGray
            ElseIf dPriceChgInPerc < 0 Then
                lblPriceChgPerc.ForeColor = Color.OrangeRed
            Else
                lblPriceChgPerc.ForeColor = Color.MediumSeaGreen
                lblPriceChgPerc.Text = "+" & lblPriceChgPerc.Text
            End If

            Dim sClose As String
            sClose = dtGrid(0).Item("CloseFlag")

            'Param based on grouping.
            If dtGrid(0).Item("UPMethod") <> 4 Then 'non multiclass
                VarParmGrpID = "PARM"
                VarCheckCZGrpID = "CHECKSZ"
            Else
                ' A multi-class fund is treated as the base fund when its reference fund code
                ' matches the currently selected fund code.
                If VarRefFundCode = VarFundCode Then 'MULTICLASS BASE FUND
                    VarParmGrpID = "PARM_MCRB"
                    VarCheckCZGrpID = "CHECKSZ"
                Else 'MULTICLASS NON-BASE FUND
                    VarParmGrpID = "PARM_MCRMC"
                    VarCheckCZGrpID = "MCR_SUM"
                End If
            End If

            'Check and Balance
            PopulatedGrid2Col(Grid1, GridView1, "CHECK", MYLanguage.Str_PriceAndReturnCheck, dtGrid, True)
            PopulatedGrid2Col(Grid4, GridView4, "TAX", MYLanguage.Str_TaxCap, dtGrid, False)

            ' Grid5 is filled from the group ID chosen above, so base, non-base and
            ' non-multi-class funds show different parameter sets.
            PopulatedGrid2Col(Grid5, GridView5, VarParmGrpID, MYLanguage.Str_Parameters, dtGrid, True)
            ' These grids get both the current and prior tables and both dates, so the current and
            ' last valuation figures appear side by side.
            PopulatedGrid(GridInv, GridViewInv, "INV", MYLanguage.Str_Investment,
                v_dtValDate, dtCurrLstValDate, dtGrid, dtGridLst)

            PopulatedGrid(GridUnit, GridViewUnit, "UNITS", MYLanguage.Str_Units,
                v_dtValDate, dtCurrLstValDate, dtGrid, dtGridLst)

            PopulatedGrid(GridCF, GridViewCF, "CF", MYLanguage.Str_AccountItems,
                v_dtValDate, dtCurrLstValDate, dtGrid, dtGridLst)

            PopulatedGrid(GridFee, GridViewFee, "FEE", MYLanguage.Str_FeeAndCharges,
                v_dtValDate, dtCurrLstValDate, dtGrid, dtGridLst)

            ' Non-base multi-class funds ("MCR_SUM") get their check grid from a separate MCR
            ' summary table rather than from the main row.
            If VarCheckCZGrpID = "CHECKSZ" Then
                PopulatedGrid2Col(GridCheckZero, GridViewCheckZero, VarCheckCZGrpID, MYLanguage.Str_PriceAndReturnCheck, dtGrid, False)
            Else
                Dim dtMCR As New RS_UnitPricing.DsProGenUp.pBoAAAUPricingTrnGetMCRSumDataTable
                dtMCR = FendarenServices.UnitPricingService.GetMultiClassFundMCRSum(v_sFundCode, v_dtValDate)
                PopulatedGrid2Col(GridCheckZero, GridViewCheckZero, VarCheckCZGrpID, "Summary", dtMCR, False)
            End If

            PopulatedGrid2Col(GridCheckZeroAll, GridViewCheckZeroAll, "CHECKCZA", MYLanguage.Str_CheckUnitAndCostChange, dtGrid, False)

            ' Base fund details are loaded only when ExtFlag is 1. The base fund price is rounded
            ' with the precision read for this fund and date, not with the value in dtGrid.
            If dtGrid(0).Item("ExtFlag") = 1 Then
                Dim dtBaseFund As New DataTable
                Dim dtBaseFundLst As New DataTable
                Dim iRndingBF As Integer = FendarenServices.UtilityService.GetDesc("PubPriceRnding", "BoAAAUPricingTrn", "qFundCode", v_sFundCode, " AND qValDate = '" & v_dtValDate.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "'")
                dtBaseFund = FendarenServices.UnitPricingService.GetUPricingTrnExtByDateByFund(v_sFundCode, v_dtValDate.Date)
                dtBaseFundLst = FendarenServices.UnitPricingService.GetUPricingTrnExtByDateByFund(v_sFundCode, dtCurrLstValDate.Date)
                PopulatedGrid(GridMultiClass, GridViewMultiClass, "MULTICLASS", MYLanguage.Str_BaseFundDetails,
                 v_dtValDate, dtCurrLstValDate, dtBaseFund, dtBaseFundLst)
                ' The label shows the base fund's name with its code in brackets, both taken from
                ' the first extension row.
                lblBaseFundName.Text = FendarenServices.UtilityService.GetDesc("FundName", "aaAAAFundSdf", "qFundCode", dtBaseFund(0).Item("BaseFundCode"), "") & " (" & dtBaseFund(0).Item("BaseFundCode") & ")"
                lblBaseUnitPriceValue.Text = FormatNumber(dtBaseFund(0).Item("UnitPrice"), iRndingBF)

                TabMultiClass.PageVisible = True
            End If

            ' The parameter, tax and fee grids are editable only while CloseFlag is exactly "N".
            ' Any other value, including a lower-case "n", locks them.
            If sClose = "N" Then
                GridView5.OptionsBehavior.Editable = True
                GridView4.OptionsBehavior.Editable = True
                GridViewFee.OptionsBehavior.Editable = True

            Else
                GridView5.OptionsBehavior.Editable = False
                GridView4.OptionsBehavior.Editable = False
                GridViewFee.OptionsBehavior.Editable = False
            End If

            ' PriceChange is read straight from the row again here. The picture therefore follows
            ' the same sign as the colour of lblPriceChg.
            If dtGrid(0).Item("PriceChange") > 0 Then
                PictureBoxPrice.Image = My.Resources.Fendaren_PriceUp
            ElseIf dtGrid(0).Item("PriceChange") < 0 Then
                PictureBoxPrice.Image = My.Resources.Fendaren_PriceDown
            Else
                PictureBoxPrice.Image = My.Resources.Fendaren_PriceRemain
            End If

            ' The multi-currency tab is shown only for method 2. It is bound to a third service
            ' read keyed by the row's own fund code and date.
            If dtGrid(0).Item("UPMethod") = 2 Then 'Multi Currency

                Dim dtMC As New DataTable
                dtMC = FendarenServices.UnitPricingService.GetMCCurUPTrn(dtGrid(0).Item("qFundCode"), dtGrid(0).Item("qValDate"))
                GridUPMCCur.DataSource = dtMC
                gvUPMCCur.BestFitColumns()

                TabUPMCCur.PageVisible = True

            End If

            If dtGrid(0).Item("UPMethod") = 4 Then 'Multi Class
                LblMCR.Visible = True
                LabelMCR.Visible = True

                ' For non-base multi-class funds, the unit and cost change grid and the tax grid
                ' are hidden after they have been filled.
                If Not VarRefFundCode = VarFundCode Then ' Non-base fund
                    GridCheckZeroAll.Visible = False
                    Grid4.Visible = False
                End If
            End If

            ' ToString is used because Remarks may be DBNull, which becomes an empty string
            ' instead of raising an error.
            MemoEditRemarks.Text = dtGrid(0).Item("Remarks").ToString
        Catch ex As Exception
            'Format exception and throw 
            If HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Turns on the footer of the view that owns the named column and sets a Sum summary on that
    ''' column. An unknown column name raises an error, which goes to the same policy handling.
    ''' </summary>
    Private Sub SetSumCol(ByVal v_grdDril As GridView, ByVal v_sColName As String)
        Try
            ' The footer is switched on through the column's own view, which then renders the
            ' summary row set on the next line.
            CType(v_grdDril.Columns(v_sColName).View, GridView).OptionsView.ShowFooter = True
            v_grdDril.Columns(v_sColName).SummaryItem.SetSummary(DevExpress.Data.SummaryItemType.Sum, "")
        Catch ex As Exception
            'Format exception and throw 
            If HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


End Class
