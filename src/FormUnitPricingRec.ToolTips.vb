' Turns a grid column caption from the unit pricing form into the tooltip text shown for that
' column. The caption is matched exactly against a fixed list of labels. Most labels return a
' localized string from MYLanguage, some return fixed English text, and four tax-formula labels
' return an empty string. Any unlisted caption gets MYLanguage's "tooltip not available" text. The
' two settlement-lag labels are the only ones that do more than return a constant: they call the
' unit pricing service for the form's current VarFundCode and VarValDate and build their text from
' a date that GetCreationSettDate derives from the returned row.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraTab
Imports DevExpress.XtraTreeList
Imports System.Deployment.ApplicationDeployment
Imports DevExpress.XtraDialogs
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid
Imports DevExpress.DXperience.Demos
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraGrid.Views.Grid
Imports Newtonsoft.Json.Linq
Imports DevExpress.XtraPrinting.Native
Imports Newtonsoft.Json
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraExport
Imports FendarenServiceRef
Imports DevExpress.Utils.Drawing.Helpers
Imports DevExpress.Utils.Layout.Svg
Imports DevExpress.Utils.Text
Imports Microsoft.VisualBasic.FileIO
Imports DevExpress.DataAccess.Native.Sql

Partial Public Class FormUnitPricingRec
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Select Case tries the labels in the order written and returns on the first exact match. A
    ''' new label placed below an identical existing one would never be reached. A Nothing argument
    ''' compares equal to an empty string in VB, and no label here is empty, so Nothing falls
    ''' through to Case Else.
    ''' </summary>
    Private Function GetUPToolTips(v_sColName As String) As String
        Select Case v_sColName
            ' Investment holding categories map to their localized descriptions. Each label must
            ' match the column caption character for character, including spaces.
            Case "Trusts"
                Return MYLanguage.Stc_InvestmentInUnitTrust

            Case "Equity Foreign"
                Return MYLanguage.Stc_ForeginEquityInv

            Case "Equity Local"
                Return MYLanguage.Stc_LocalEqtInv

            Case "Derivatives"
                Return MYLanguage.Stc_InvInDerivatives

            Case "Bond Foreign"
                Return MYLanguage.Stc_BondForeign

            Case "Bond Local"
                Return MYLanguage.Stc_BondLocal

            Case "Repo"
                Return MYLanguage.Stc_Repo

            Case "Others Investment"
                Return MYLanguage.Stc_OthInv

            ' Unit movement columns for the valuation date: units brought forward, created,
            ' redeemed, reinvested, bonus and the resulting total.
            Case "Total Units BF"
                Return MYLanguage.Stc_UnitsCirculationBF

            Case "Units Created"
                Return MYLanguage.Stc_ValueDateUnitsCreated

            Case "Units Redeem"
                Return MYLanguage.Stc_ValueDateUnitsRedeem

            Case "Units ReInvest"
                Return MYLanguage.Stc_ValueDateReInvest

            Case "Units Bonus"
                Return MYLanguage.Stc_ValueDateBonusUnits

            Case "Total Units"
                Return MYLanguage.Stc_TotalUnits

            ' Dollar counterparts of the unit movements above. The labels differ slightly in
            ' wording, so "Dollar Re-Invest" matches but "Dollar ReInvest" would fall to the
            ' fallback text.
            Case "Dollar Created"
                Return MYLanguage.Stc_ValueDateDollarCreated

            Case "Dollar Re-Invest"
                Return MYLanguage.Stc_ValueDateDollarReInvest

            Case "Dollar Redeem"
                Return MYLanguage.Stc_ValueDateDollarRedeem

            Case "Dollar Bonus"
                Return MYLanguage.Stc_ValueDateDollarBonus

            ' Accounting item columns. The resource names carry a CF number, for example Trade
            ' Debtor maps to Stc_TradeDebtorCF1, so a new accounting column needs both a caption
            ' here and a matching resource.
            Case "CF Sum CF"
                Return MYLanguage.Stc_TotalAccountingItems

            Case "Cash"
                Return MYLanguage.Stc_LocalBankAmtCF5

            Case "Foreign Cash"
                Return MYLanguage.Stc_ForeignBankAmtCF5

            Case "Trade Debtor"
                Return MYLanguage.Stc_TradeDebtorCF1

            Case "Trade Creditor"
                Return MYLanguage.Stc_TradeCreditorCF2

            Case "Management Debtor"
                Return MYLanguage.Stc_ManagementDebtorCF10

            Case "Management Creditor"
                Return MYLanguage.Stc_ManagementCreditorCF11

            Case "Dividend Accrual"
                Return MYLanguage.Stc_DivAccrualCF3

            Case "Dividend Tax Recoverable"
                Return MYLanguage.Stc_DivTaxRecovCFNeg1

            Case "Other Debtor"
                Return MYLanguage.Stc_OthDebtorCF7

            Case "Other Creditor"
                Return MYLanguage.Stc_OthCreditorCF8

            Case "Provision Tax"
                Return MYLanguage.Stc_ProvTaxCF12

            Case "Provision Deffer Tax"
                Return MYLanguage.Stc_ProvisionForDeferTaxCF13

            Case "Provision Distribution"
                Return MYLanguage.Stc_ProvisionForDistriCF14

            Case "Others Dr/Cr"
                Return MYLanguage.Stc_OthAmtDebAndCreditors

            ' Brought-forward accrued fee columns, each mapped to its accrued-fee resource.
            Case "Management Fee BF"
                Return MYLanguage.Stc_ManagementFeeAccruedCF15

            Case "Management Rebate BF"
                Return MYLanguage.Stc_ManagementFeeRebateAccruedCF16

            Case "Trustee Fee BF"
                Return MYLanguage.Stc_TrusteeFeeAccruedCF17

            Case "Auditor Fee BF"
                Return MYLanguage.Stc_AuditorFeeAccruedCF18

            Case "Custodian Fee BF"
                Return MYLanguage.Stc_CustodianFeeAccruedCF19

            Case "Brokerage Fee BF"
                Return MYLanguage.Stc_BrokerageFeeAccruedCF20

            Case "Oth. Chrgs 1 BF"
                Return MYLanguage.Stc_OtherCharges1AccruedCF21

            Case "Oth. Chrgs 2 BF"
                Return MYLanguage.Stc_OtherCharges2AccreudCF22

            Case "Oth. Chrgs 3 BF"
                Return MYLanguage.Stc_OtherCharges3AccreudCF26

            Case "Licenses Fee BF"
                Return MYLanguage.Stc_LicensesFeeAccruedCF23

            Case "AUM Charges 1 BF"
                Return MYLanguage.Stc_AUMCharges1AccruedCF27

            Case "AUM Charges 2 BF"
                Return MYLanguage.Stc_AUMCharges2AccruedCF28

            Case "GST Reverse Charge BF"
                Return MYLanguage.Stc_GSTRevChargeCF24

            Case "Performance Fee BF"
                Return MYLanguage.Stc_PerfFeeAccruedCF25

            ' These three accrued-fee labels return fixed English strings with their CF numbers
            ' written inline. They therefore stay the same whatever language MYLanguage provides.
            Case "Tax Agent Fee BF"
                Return "Tax Agent Fee Accrued (CF 21)"

            Case "Printing Cost BF"
                Return "Printing Cost Accrued (CF 22)"

            Case "Shariah Advisory Fee BF"
                Return "Shariah Advisory Fee Accrued (CF 26)"

            Case "Rounding"
                Return MYLanguage.Stc_MCRRounding

            ' Fee amounts charged for the period. As with the accrued fees, the last three period
            ' fees below use fixed English text rather than MYLanguage.
            Case "Management Fee Rebate"
                Return MYLanguage.Stc_ManagmentFeeRebate

            Case "Management Fee"
                Return MYLanguage.Stc_ManagementFeeForPeriod

            Case "Brokerage Fee"
                Return MYLanguage.Stc_BrokerageFeeForPeriod

            Case "Auditor Fee"
                Return MYLanguage.Stc_AuditorFeeForPeriod

            Case "Custodian Fee"
                Return MYLanguage.Stc_CustodianFeeForPeriod

            Case "Trustee Fee"
                Return MYLanguage.Stc_TrusteeFeeForPeriod

            Case "Distribution"
                Return MYLanguage.Stc_DistributionForPeriod

            Case "Other Charges 1"
                Return MYLanguage.Stc_OtherCharges1ForPeriod

            Case "Other Charges 2"
                Return MYLanguage.Stc_OtherCharges2ForPeriod

            Case "Other Charges 3"
                Return MYLanguage.Stc_OtherCharges3ForPeriod

            Case "Licenses Fees"
                Return MYLanguage.Stc_LicensesFeeForPeriod

            Case "AUM Charges 1"
                Return MYLanguage.Stc_AUMCharges1ForPeriod

            Case "AUM Charges 2"
                Return MYLanguage.Stc_AUMCharges2ForPeriod

            Case "GST Reverse Charge"
                Return MYLanguage.Stc_GSTReverseChargeForPeriod

            Case "Performance Fee"
                Return MYLanguage.Stc_PerformanceFeeForPeriod

            Case "Performance Fee (Crystallised)"
                Return MYLanguage.Stc_CrystallisedPerfFeeForPeriod

            Case "Tax Agent Fee"
                Return "Tax Agent Fee for the period"

            Case "Printing Cost"
                Return "Printing Cost for the period"

            Case "Shariah Advisory Fee"
                Return "Shariah Advisory Fee for the period"

            ' The tax formula components return an empty string, not the fallback text. A caller
            ' that shows only non-empty tooltips will show nothing for these four captions.
            Case "A : Tax Allowed Expenses"
                Return ""

            Case "b : Gross Income Chargeable to Tax"
                Return ""

            Case "c : Aggregate Gross Income"
                Return ""

            Case "t : Taxable Income"
                Return ""

            ' Today's taxable income and deferred tax, followed by the fund setting columns: fee
            ' amounts, rates, rounding, benchmark and flags.
            Case "Taxable Income Today"
                Return MYLanguage.Stc_TaxableIncomeToday

            Case "Tax Defered Today"
                Return MYLanguage.Stc_TaxDeffered

            Case "Other Fee Amt."
                Return MYLanguage.Stc_SetOthFeeAmt

            Case "Rebate Method"
                Return MYLanguage.Stc_SetRebateMethod

            Case "Publish Price Rounding"
                Return MYLanguage.Stc_SetPublishPriceRnd

            Case "Management Fee Rate"
                Return MYLanguage.Stc_SetMgmtFeeRate

            Case "Minimum Fee Rate"
                Return MYLanguage.Stc_SetMinFeeRate

            Case "Brokerage Fee Amt."
                Return MYLanguage.Stc_SetBrokerageFeeAmt

            Case "Auditor Fee Amt."
                Return MYLanguage.Stc_SetAuditorFeeAmt

            Case "Benchmark Index"
                Return MYLanguage.Stc_SetBenchmarkIndex

            Case "Buy Sell Diff."
                Return MYLanguage.Stc_SetBuySellDiff

            Case "Close Flag"
                Return MYLanguage.Stc_CloseFlag

            ' Builds the tooltip from live data rather than a constant, so every request for this
            ' tooltip makes a service call for the current fund code and valuation date.
            Case "Unit Creation Sett. Lag"
                ' Only the first row of the returned table is read. The code expects at least one
                ' row for the fund and date, because dt(0) has nothing to index otherwise.
                Dim dt As DataTable = FendarenServices.UnitPricingService.GetUnitPricingTrnByDateByFund(VarFundCode, VarValDate)
                ' The raw UnitCreationSettLag value from that row is handed to
                ' GetCreationSettDate. The date it returns is what the tooltip displays.
                Dim dCreateSDate = GetCreationSettDate(dt(0)("UnitCreationSettLag"))

                ' The result is the localized label, " : ", and the short-date form of the
                ' settlement date. A lag stored as 99 also appends " (Auto Settlement Disable)";
                ' for example, a lag of 99 gives "label : date (Auto Settlement Disable)". Any
                ' other lag adds nothing. IIf evaluates both branches, but both are plain strings
                ' here, so nothing beyond the comparison runs.
                Return MYLanguage.Stc_TodayCreationSettDate & " : " & FormatDateTime(dCreateSDate, DateFormat.ShortDate) & IIf(CStr(dt(0)("UnitCreationSettLag")) = "99", " (Auto Settlement Disable)", "")

            Case "Unit Cancellation Sett. Lag"
                ' Uses the same service call and the same date helper as the creation case, but
                ' reads the UnitCancellationSettLag column instead.
                Dim dt As DataTable = FendarenServices.UnitPricingService.GetUnitPricingTrnByDateByFund(VarFundCode, VarValDate)
                Dim dCreateSDate = GetCreationSettDate(dt(0)("UnitCancellationSettLag"))

                ' Unlike the creation case, no " : " separator is inserted, so the gap between the
                ' label and the date depends on the localized label text. The value 99 marks auto
                ' settlement as disabled here too.
                Return MYLanguage.Stc_TodayCancellationSettDate & FormatDateTime(dCreateSDate, DateFormat.ShortDate) & IIf(CStr(dt(0)("UnitCancellationSettLag")) = "99", " (Auto Settlement Disable)", "")

            Case "Fee Calc. Method"
                Return MYLanguage.Stc_FeeCalcMethod

            Case "Perf. Fee Calc. Method"
                ' Returns a multi-line legend of the performance fee method codes, with lines
                ' joined by vbNewLine. The <b> and <color=0, 0, 255> tags are DevExpress
                ' formatting markup and appear as literal text unless the receiving tooltip has
                ' HTML text formatting enabled. The codes listed are N/A, A to F with E2, and G.
                Return "<b><color=0, 0, 255>Performance Fee Calculation Method </color> </b>" & vbNewLine &
                        "N/A - Not Applicable" & vbNewLine &
                        "A- Daily High Water Mark" & vbNewLine &
                        "B- FY High Water Mark" & vbNewLine &
                        "C- FY High Water Mark + Hurdle Rate (Absolute Return)" & vbNewLine &
                        "D- FY High Water Mark + Hurdle Rate (Price Difference)" & vbNewLine &
                        "E- FY High Water Mark + Hurdle Rate (Price Difference) - Perf. Fee Reversal" & vbNewLine &
                        "E2- FY High Water Mark + Hurdle Rate (Price Difference) - Perf. Fee Reversal (GAV)" & vbNewLine &
                        "F- Two Layer Performance Fee (Absolute and Relative Performance)" & vbNewLine &
                        "G- Quarterly High Water Mark"

            ' More fund setting columns, mostly rates and fixed amounts, mapped to their "Set"
            ' resources.
            Case "Custodian Fee Rate"
                Return MYLanguage.Stc_SetCustodianFeeRate

            Case "Unit Creation Method"
                Return MYLanguage.Stc_SetUnitCreationMethod

            Case "Trustee Fee Rate"
                Return MYLanguage.Stc_TrusteeFeeRate

            Case "Tax Rate"
                Return MYLanguage.Stc_SetTaxRate

            Case "Tax Calc. Method"
                Return MYLanguage.Stc_SetTaxCalcMethod

            Case "Custodian Fee Amt"
                Return MYLanguage.Stc_SetCustodianAmt

            Case "Minimum Truste Fee Amt."
                Return MYLanguage.Stc_SetMinTrusteeFeeAmt

            Case "Brokerage Fee Rate"
                Return MYLanguage.Stc_SetBrokerageFeeRate

            Case "Oth. Charges 1 Amt"
                Return MYLanguage.Stc_SetOthCharges1Amt

            Case "Oth. Charges 2 Amt"
                Return MYLanguage.Stc_SetOthCharges2Amt

            Case "Oth. Charges 3 Amt"
                Return MYLanguage.Stc_SetOthCharges3Amt

            Case "AUM Charges 1 Rate"
                Return MYLanguage.Stc_SetAUMCharges1Rate

            Case "AUM Charges 2 Rate"
                Return MYLanguage.Stc_SetAUMCharges2Rate

            Case "License Fee Rate"
                Return MYLanguage.Stc_SetLicenseFeeRate

            Case "Performance Fee Rate"
                Return MYLanguage.Stc_SetPerformanceFeeRate

            ' The hurdle rate and the last three setting amounts use fixed English text rather
            ' than MYLanguage resources.
            Case "Hurdle Rate"
                Return "Hurdle Rate for Performance Fee Calculation"

            Case "GST Fee Rate"
                Return MYLanguage.Stc_SetGSTFeeRate

            Case "Tax Agent Fee Amt"
                Return "Setting : Tax Agent Fee Amount"

            Case "Printing Cost Amt"
                Return "Setting : Printing Cost Amount"

            Case "Shariah Advisory Fee Amt"
                Return "Setting : Shariah Advisory Fee Amount"

            ' Columns prefixed "Ovr." hold values overridden for today. Each maps to its own
            ' override resource.
            Case "Ovr. Management Fee"
                Return MYLanguage.Stc_OvrMngtToday

            Case "Ovr. Mng. Rebate"
                Return MYLanguage.Stc_OvrMngtRebToday

            Case "Ovr. Trustee Fee"
                Return MYLanguage.Stc_OvrTrusteeFeeToday

            Case "Ovr. Custodian Fee"
                Return MYLanguage.Stc_OvrCustodianFeeToday

            Case "Ovr. Tax Inc. Today"
                Return MYLanguage.Stc_OvrTaxIncToday

            Case "Ovr. Tax Def. Today"
                Return MYLanguage.Stc_OvrTaxDeferToday

            Case "Ovr. Distribution Today"
                Return MYLanguage.Stc_OvrDistriToday

            Case "Distribution Status"
                Return MYLanguage.Stc_DistriStatus

            Case "Ovr. Buy Price"
                Return MYLanguage.Stc_OvrBuyPrice

            Case "Overwrite MCR"
                Return MYLanguage.Stc_OverwriteMCR

            Case "Publish Price Round Option"
                Return MYLanguage.Stc_PubPriceRoundOption

            ' Validation and check columns: frequency, valuation prices before and after
            ' distribution, percentage returns and price change.
            Case "Frequency"
                Return MYLanguage.Stc_CheckFrequency

            Case "Val Price"
                Return MYLanguage.Stc_CheckValPrice

            Case "Val Price BF Dist"
                Return MYLanguage.Stc_CheckValPriceBFDist

            Case "Val Price BF"
                Return MYLanguage.Stc_CheckLastValPrice

            Case "pc Sec Return"
                Return MYLanguage.Stc_CheckSecReturn

            Case "pc Bench Return"
                Return MYLanguage.Stc_CheckBenchReturn

            Case "pc Price Change"
                Return MYLanguage.Stc_CheckPriceChange

            Case "Profit Movement Check"
                Return MYLanguage.Stc_PriceChangeCheck

            ' The exchange rate, performance fee price and high-water mark descriptions, followed
            ' by the C4 checks comparing face value and security cost brought forward, for today
            ' and in transactions.
            Case "Exchange Rate"
                Return MYLanguage.Stc_MCExchangeRate

            Case "Gross Performance Fee Price"
                Return MYLanguage.Stc_GrossPerfFeePrice

            Case "High-Water Mark"
                Return MYLanguage.Stc_HWM

            Case "C4 Face Value BF"
                Return MYLanguage.Stc_C4FaceValueBF

            Case "C4 Face Value"
                Return MYLanguage.Stc_C4TodayHolding

            Case "C4 Face Value Tran."
                Return MYLanguage.Stc_C4FaceValueTran

            Case "C4 Sec Cost BF"
                Return MYLanguage.Stc_C4SecCostBF

            Case "C4 Sec. Cost"
                Return MYLanguage.Stc_C4SecCost

            Case "C4 Sec Cost Tran"
                Return MYLanguage.Stc_C4SecCostTran

            Case "C4 Check Units & Costs Change"
                Return MYLanguage.Stc_C4CheckUnitCostChange

            ' Cash flow sum columns for today and brought forward, cash movement and cash FX gain.
            Case "Today Sum CF"
                Return MYLanguage.Stc_TodaySumCF

            Case "BF Sum CF"
                Return MYLanguage.Stc_BFSumCF

            Case "Cash or Cash Equ. Mov."
                Return MYLanguage.Stc_CashOrCashEqu

            Case "CshFXNGain"
                Return MYLanguage.Stc_CshFXNGain

            ' The C1 check inputs: transaction P&L, unrealised gains, NAV brought forward, manual
            ' journal and GAV, ending with the C1 price and return check.
            Case "C1 Tran P&L"
                Return MYLanguage.Stc_C1TranPNL

            Case "C1 Unrealised Gains"
                Return MYLanguage.Stc_C1UnrealisedGains

            Case "C1 NAV BF"
                Return MYLanguage.Stc_C1LastNAV

            Case "C1 Man Journal"
                Return MYLanguage.Stc_C1ManualJournal

            Case "GAV"
                Return MYLanguage.Stc_C1GAV

            Case "C1 Check Price and Return"
                Return MYLanguage.Stc_C1CheckPriceReturn

            ' Remaining balance and valuation checks C2, C3, C5 and C6. There is no C4 entry at
            ' this point because the C4 labels are matched earlier.
            Case "C2 Check BS Asset = GAV"
                Return MYLanguage.Stc_C2CheckBSAsset

            Case "C3 Check BS & PL Balance"
                Return MYLanguage.Stc_C3CheckBSPLBal

            Case "C5 Check BF TB"
                Return MYLanguage.Stc_C5CheckBFTB

            Case "C6 Check Valuation"
                Return MYLanguage.Stc_C6CheckVal

            ' Base unit columns use Str_ resources and Market Value uses a Col_ resource, unlike
            ' the Stc_ resources used by the rest of the list.
            Case "Base Units BF"
                Return MYLanguage.Str_BaseUnitsBF

            Case "New Base Units"
                Return MYLanguage.Str_NewBaseUnits

            Case "Total Base Units"
                Return MYLanguage.Str_TotalBaseUnits

            Case "Market Value"
                Return MYLanguage.Col_MarketValue

            ' Any caption not listed, including an empty or Nothing caption, gets the localized
            ' "tooltip not available" text rather than an empty string.
            Case Else
                Return MYLanguage.Stc_TooltipsNotAvailable

        End Select
    End Function

End Class
