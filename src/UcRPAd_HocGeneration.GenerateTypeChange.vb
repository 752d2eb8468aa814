' Reconfigures the ad hoc generation tab each time the user picks a different job in
' cboGenerateType. A fixed baseline is applied first: locks in arObjLock_All are passed to
' EnableCtl with True, and the captions and buttons that only a few jobs change are restored. A
' Select Case on the selected text then sets, for that job, which inputs are shown or enabled, the
' captions on LabelControl2, 4, 5 and 9, the remarks text, the fund list filter in
' sFundListCriteria and the caption of btnGenerate. Several screen positions are shared between
' controls, so a job that hides cmbFundCode and cmbStockCode and shows dtpEnddate and
' cmbFundGrpCode also relabels LabelControl4 and LabelControl5. After the Select, control errors
' are cleared and ReInitialize runs; exceptions go to the "PresentationPolicy" exception policy.
Imports FendarenCommonLib
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports Newtonsoft.Json.Linq

Partial Public Class UcRPAd_HocGeneration
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Ad Hoc Generation Tab Events"

    ''' <summary>
    ''' Runs on every change of cboGenerateType's edit value, in three stages: the baseline reset,
    ''' one Select Case branch, then RemoveControlError and ReInitialize. A branch must set every
    ''' control it depends on, because the baseline covers only a few controls and anything else
    ''' keeps the state the previous job left.
    ''' </summary>
    Private Sub cboGenerateType_EditValueChanged(sender As Object, e As EventArgs) Handles cboGenerateType.EditValueChanged

        ' RemoveControlError and ReInitialize are inside the Try, so an exception in the reset or
        ' in any branch skips both of them.
        Try
            ' arObjLock_All can be Nothing. In that case the shared EnableCtl call is skipped and
            ' only the branch's own EnableCtl calls are applied.
            If Not IsNothing(arObjLock_All) Then
                ' The shared call comes before the Select, so each branch's EnableCtl call is the
                ' last one made for the controls it lists.
                EnableCtl(arObjLock_All, True)
            End If

            ' Resets the controls that only some branches change (ISS Holding Report, Generate
            ' Daily Scheduler Report and the Deutsche import). Without this, their captions and
            ' buttons would stay on screen after switching to another job.
            LabelInvesttype.Text = MYLanguage.Lbl_InvestmentType
            btnEditSelectFolder.Visible = False
            BtnMapFund.Visible = False
            cmbInvtype.Visible = True
            ' Only the Generate Daily Scheduler Report branch shows cmbExportType and
            ' LblExportType, in place of LabelControl4 and cmbFundCode. These four lines put the
            ' fund code pair back for the other jobs.
            cmbExportType.Visible = False
            LblExportType.Visible = False
            LabelControl4.Visible = True
            cmbFundCode.Visible = True


            ' This is a default only. Every branch below sets the caption again, and Import
            ' Security Holiday and Generate Daily Scheduler Report set it to Btn_Import.
            btnGenerate.Text = MYLanguage.Btn_Generate


            ' If no item is selected, SelectedItem is Nothing and ToString raises a
            ' NullReferenceException, which the Catch handles. The labels must match the combo's
            ' item text exactly, and any text that matches no label falls through to Case Else.
            Select Case cboGenerateType.SelectedItem.ToString
                Case "Currency Shadow Portfolio"
                    ' Only the stock code, stock cycle and investment type boxes are passed with
                    ' False here. cmbFundCode and dtpStartdate keep whatever state the shared call
                    ' at the top gave them.
                    EnableCtl(New Object() {cmbStockCode, cboStockCycle, cmbInvtype}, False)

                    pcPaymentType.Visible = False
                    cmbFundCode.Visible = True
                    cmbStockCode.Visible = True
                    dtpEnddate.Visible = False
                    cmbFundGrpCode.Visible = False
                    cboStockCycle.Visible = True
                    cmbMasterId.Visible = False
                    gcCshHolding.Visible = False
                    BtnRefreshCshHolding.Visible = False
                    CmbPath.Visible = False

                    txtRemarks.Text = ""

                    LabelControl2.Text = MYLanguage.Lbl_AccountingDate
                    LabelControl4.Text = MYLanguage.Lbl_FundCode
                    LabelControl5.Text = MYLanguage.Lbl_StockCode
                    ' This is the only branch that sets ShadowFlag=1. The others use
                    ' "ShadowFlag=0" or Nothing, and every branch assigns the field, so no filter
                    ' carries over from the previous job.
                    sFundListCriteria = "ShadowFlag=1"
                    btnGenerate.Text = MYLanguage.Btn_Generate

                ' This layout is identical to Currency Shadow Portfolio except that the fund
                ' filter is ShadowFlag=0 instead of 1.
                Case "Transfer Realized FX Gains"
                    EnableCtl(New Object() {cmbStockCode, cboStockCycle, cmbInvtype}, False)

                    pcPaymentType.Visible = False
                    cmbFundCode.Visible = True
                    cmbStockCode.Visible = True
                    dtpEnddate.Visible = False
                    cmbFundGrpCode.Visible = False
                    cboStockCycle.Visible = True
                    cmbMasterId.Visible = False
                    gcCshHolding.Visible = False
                    BtnRefreshCshHolding.Visible = False
                    CmbPath.Visible = False

                    txtRemarks.Text = ""

                    LabelControl2.Text = MYLanguage.Lbl_AccountingDate
                    LabelControl4.Text = MYLanguage.Lbl_FundCode
                    LabelControl5.Text = MYLanguage.Lbl_StockCode
                    sFundListCriteria = "ShadowFlag=0"
                    btnGenerate.Text = MYLanguage.Btn_Generate

                Case "Split Fee (Service & GST)"
                    EnableCtl(New Object() {cmbStockCode, cboStockCycle, cmbInvtype}, False)

                    ' This is the only branch that shows pcPaymentType; every other branch that
                    ' sets it hides it.
                    pcPaymentType.Visible = True
                    cmbFundCode.Visible = True
                    cmbStockCode.Visible = True
                    dtpEnddate.Visible = False
                    cmbFundGrpCode.Visible = False
                    cboStockCycle.Visible = True
                    cmbMasterId.Visible = False
                    gcCshHolding.Visible = False
                    BtnRefreshCshHolding.Visible = False
                    CmbPath.Visible = False

                    ' String.Format replaces any {0} placeholder in the resource text with a line
                    ' break, so the remarks can span two lines. Cash Maturity uses the same
                    ' pattern.
                    txtRemarks.Text = String.Format(MYLanguage.Str_SplitFeeRemakrs, vbCrLf)

                    LabelControl2.Text = MYLanguage.Lbl_AccountingDate
                    LabelControl4.Text = MYLanguage.Lbl_FundCode
                    LabelControl5.Text = MYLanguage.Lbl_StockCode
                    sFundListCriteria = "ShadowFlag=0"
                    btnGenerate.Text = MYLanguage.Btn_Generate

                Case "Upload Bond Security"
                    ' Compared with the shadow-portfolio layout, cmbFundCode and dtpStartdate are
                    ' added to the False list. They stay visible, but the job takes no fund or
                    ' date input from them.
                    EnableCtl(New Object() {cmbFundCode, cmbStockCode, dtpStartdate, cboStockCycle, cmbInvtype}, False)

                    pcPaymentType.Visible = False
                    cmbFundCode.Visible = True
                    cmbStockCode.Visible = True
                    dtpEnddate.Visible = False
                    cmbFundGrpCode.Visible = False
                    cboStockCycle.Visible = True
                    cmbMasterId.Visible = False
                    gcCshHolding.Visible = False
                    BtnRefreshCshHolding.Visible = False
                    CmbPath.Visible = False

                    txtRemarks.Text = MYLanguage.Str_UploadBondSecRemarks

                    LabelControl2.Text = MYLanguage.Lbl_AccountingDate
                    LabelControl4.Text = MYLanguage.Lbl_FundCode
                    LabelControl5.Text = MYLanguage.Lbl_StockCode
                    sFundListCriteria = Nothing
                    btnGenerate.Text = MYLanguage.Btn_Generate

                Case "Distribution Equalisation Computation"
                    EnableCtl(New Object() {cmbFundCode, cmbStockCode, cboStockCycle, cmbInvtype}, False)

                    pcPaymentType.Visible = False
                    ' The fund and stock boxes are hidden and dtpEnddate and cmbFundGrpCode are
                    ' shown. LabelControl4 and LabelControl5 are relabelled below to End Date and
                    ' Fund Group Code to match.
                    cmbFundCode.Visible = False
                    cmbStockCode.Visible = False
                    dtpEnddate.Visible = True
                    cmbFundGrpCode.Visible = True
                    cboStockCycle.Visible = True
                    cmbMasterId.Visible = False
                    gcCshHolding.Visible = False
                    BtnRefreshCshHolding.Visible = False
                    CmbPath.Visible = False

                    txtRemarks.Text = MYLanguage.Str_DisEquaComRemarks

                    ' This caption reads Start Date instead of Accounting Date because the job
                    ' also shows an end date, so it works on a date range.
                    LabelControl2.Text = MYLanguage.Lbl_StartDate
                    LabelControl4.Text = MYLanguage.Lbl_EndDate
                    LabelControl5.Text = MYLanguage.Lbl_FundGroupCode

                    sFundListCriteria = Nothing
                    btnGenerate.Text = MYLanguage.Btn_Generate

                ' LabelControl9 is relabelled for cmbMasterId, which only
                ' this job shows.
                Case "Update Investment Type"
                    ' Two separate calls are made so that cboStockCycle is passed False while
                    ' cmbInvtype is passed True. cboStockCycle is then hidden and cmbMasterId
                    ' takes its place.
                    EnableCtl(New Object() {cboStockCycle}, False)
                    EnableCtl(New Object() {cmbInvtype}, True)

                    pcPaymentType.Visible = False
                    cmbFundCode.Visible = True
                    cmbStockCode.Visible = True
                    dtpEnddate.Visible = False
                    cmbFundGrpCode.Visible = False
                    cboStockCycle.Visible = False
                    cmbMasterId.Visible = True
                    cmbInvtype.Visible = True
                    gcCshHolding.Visible = False
                    BtnRefreshCshHolding.Visible = False
                    CmbPath.Visible = False

                    txtRemarks.Text = ""

                    LabelControl2.Text = MYLanguage.Lbl_AccountingDate
                    LabelControl4.Text = MYLanguage.Lbl_FundCode
                    LabelControl5.Text = MYLanguage.Lbl_StockCode
                    LabelControl9.Text = MYLanguage.Lbl_MasterID
                    sFundListCriteria = "ShadowFlag=0"
                    btnGenerate.Text = MYLanguage.Btn_Generate

                Case "Portfolio Fund's Fees"
                    EnableCtl(New Object() {cmbFundCode, cmbStockCode, cmbInvtype, cboStockCycle}, False)

                    pcPaymentType.Visible = False
                    cmbFundCode.Visible = False
                    cmbStockCode.Visible = False
                    dtpEnddate.Visible = True
                    cmbFundGrpCode.Visible = True
                    cboStockCycle.Visible = True
                    cmbMasterId.Visible = False
                    gcCshHolding.Visible = False
                    BtnRefreshCshHolding.Visible = False
                    CmbPath.Visible = False

                    ' Within this branch the selected text is always Portfolio Fund's Fees, so
                    ' txtRemarks receives Str_FundFeesRemarks.
                    If cboGenerateType.SelectedItem.ToString = "Portfolio Fund's Fees" Then
                        txtRemarks.Text = MYLanguage.Str_FundFeesRemarks
                    Else
                        txtRemarks.Text = MYLanguage.Str_RollGLRemarks
                    End If

                    LabelControl2.Text = MYLanguage.Lbl_StartDate
                    LabelControl4.Text = MYLanguage.Lbl_EndDate
                    LabelControl5.Text = MYLanguage.Lbl_FundGroupCode
                    sFundListCriteria = Nothing
                    btnGenerate.Text = MYLanguage.Btn_Generate

                Case "Cash Maturity"

                    ' Unlike most branches, the five inputs here are passed with True. The holding
                    ' grid and its refresh button are also shown, which no other branch does.
                    EnableCtl(New Object() {cmbFundCode, cmbStockCode, dtpStartdate, cboStockCycle, cmbInvtype}, True)
                    pcPaymentType.Visible = False
                    cmbFundCode.Visible = True
                    cmbStockCode.Visible = True
                    dtpEnddate.Visible = False
                    cmbFundGrpCode.Visible = False
                    cboStockCycle.Visible = True
                    cmbMasterId.Visible = False
                    gcCshHolding.Visible = True
                    BtnRefreshCshHolding.Visible = True
                    CmbPath.Visible = False

                    ' Clearing DataSource makes the grid start empty each time Cash Maturity is
                    ' chosen, instead of showing rows loaded earlier.
                    gcCshHolding.DataSource = Nothing
                    txtRemarks.Text = String.Format(MYLanguage.Str_CashMaturityRemarks, vbCrLf)

                    ' LabelControl2 reads Accounting Date or Start Date in other jobs; here it
                    ' reads Maturity Date. LabelControl9 is set to Stock Cycle because
                    ' cboStockCycle is visible.
                    LabelControl2.Text = MYLanguage.Lbl_MaturityDate
                    LabelControl4.Text = MYLanguage.Lbl_FundCode
                    LabelControl5.Text = MYLanguage.Lbl_StockCode
                    LabelControl9.Text = MYLanguage.Lbl_StockCycle
                    sFundListCriteria = "ShadowFlag=0"
                    btnGenerate.Text = MYLanguage.Btn_Generate

                Case "Generate Bloomberg Integration UFV"
                    ' All six listed inputs, including cmbFundGrpCode and dtpEnddate, are passed
                    ' with False. dtpStartdate is left out, and its caption is set to History Date
                    ' below.
                    EnableCtl(New Object() {cmbFundCode, cmbFundGrpCode, cmbStockCode, cboStockCycle, cmbInvtype, dtpEnddate}, False)

                    pcPaymentType.Visible = False
                    cmbFundCode.Visible = True
                    cmbStockCode.Visible = False
                    dtpEnddate.Visible = False
                    cmbFundGrpCode.Visible = True
                    cboStockCycle.Visible = True
                    cmbMasterId.Visible = False
                    gcCshHolding.Visible = False
                    BtnRefreshCshHolding.Visible = False
                    CmbPath.Visible = False

                    txtRemarks.Text = MYLanguage.Str_GenBloomIntUFVRemarks

                    LabelControl2.Text = MYLanguage.Lbl_HistoryDate
                    LabelControl4.Text = MYLanguage.Lbl_FundCode
                    LabelControl5.Text = MYLanguage.Lbl_StockCode
                    sFundListCriteria = Nothing
                    btnGenerate.Text = MYLanguage.Btn_Generate

                Case "Roll GL Code"
                    EnableCtl(New Object() {cmbStockCode, cmbInvtype, cboStockCycle}, False)

                    pcPaymentType.Visible = False
                    cmbFundCode.Visible = True
                    ' This is the only branch in this handler that sets cmbFundCode's position. It
                    ' is moved while cmbStockCode is hidden, and LabelControl5 is set to Fund Code
                    ' below.
                    cmbFundCode.Location = New Point(162, 125)
                    cmbStockCode.Visible = False
                    dtpEnddate.Visible = True
                    cmbFundGrpCode.Visible = False
                    cboStockCycle.Visible = True
                    cmbMasterId.Visible = False
                    gcCshHolding.Visible = False
                    CmbPath.Visible = False
                    BtnRefreshCshHolding.Visible = False

                    ' The selected text here is Roll GL Code, so the Else branch runs and
                    ' txtRemarks gets Str_RollGLRemarks.
                    If cboGenerateType.SelectedItem.ToString = "Portfolio Fund's Fees" Then
                        txtRemarks.Text = MYLanguage.Str_FundFeesRemarks
                    Else
                        txtRemarks.Text = MYLanguage.Str_RollGLRemarks
                    End If

                    ' dtpEnddate is shown, so LabelControl2 and LabelControl4 read Start Date and
                    ' End Date. LabelControl5 reads Fund Code because cmbStockCode is hidden.
                    LabelControl2.Text = MYLanguage.Lbl_StartDate
                    LabelControl4.Text = MYLanguage.Lbl_EndDate
                    LabelControl5.Text = MYLanguage.Lbl_FundCode
                    sFundListCriteria = Nothing
                    btnGenerate.Text = MYLanguage.Btn_Generate

                Case "Upload Market Capital,PaidUp Capital & Dividend Yield"
                    EnableCtl(New Object() {cmbFundCode, cmbStockCode, dtpStartdate, cboStockCycle, cmbInvtype}, False)

                    ' This is the only branch that shows CmbPath.
                    CmbPath.Visible = True
                    pcPaymentType.Visible = False
                    cmbFundCode.Visible = True
                    cmbStockCode.Visible = True
                    dtpEnddate.Visible = False
                    cmbFundGrpCode.Visible = False
                    cboStockCycle.Visible = True
                    cmbMasterId.Visible = False
                    gcCshHolding.Visible = False
                    BtnRefreshCshHolding.Visible = False

                    txtRemarks.Text = ""

                    LabelControl2.Text = MYLanguage.Lbl_AccountingDate
                    LabelControl4.Text = MYLanguage.Lbl_FundCode
                    LabelControl5.Text = MYLanguage.Lbl_StockCode
                    sFundListCriteria = Nothing
                    ' This assignment overrides the Accounting Date caption set a few lines above,
                    ' so LabelControl2 ends up reading the path caption for CmbPath.
                    LabelControl2.Text = MYLanguage.Lbl_Path
                    btnGenerate.Text = MYLanguage.Btn_Generate
                ' This job uses only the start date and the fund group. The fund, stock, cycle and
                ' master ID boxes are all hidden, and cmbInvtype is disabled and hidden as well.
                Case "ISS Holding Report"
                    EnableCtl(New Object() {cmbFundCode, cmbStockCode, cmbInvtype, cboStockCycle}, False)

                    pcPaymentType.Visible = False
                    cmbFundCode.Visible = False
                    cmbStockCode.Visible = False
                    dtpEnddate.Visible = False
                    cmbFundGrpCode.Visible = True
                    cboStockCycle.Visible = False
                    cmbMasterId.Visible = False
                    gcCshHolding.Visible = False
                    BtnRefreshCshHolding.Visible = False
                    CmbPath.Visible = False
                    cmbInvtype.Enabled = False
                    cmbInvtype.Visible = False

                    ' Unlike the other captions, this remarks text and the Download Path caption
                    ' below are literals, not values taken from MYLanguage.
                    txtRemarks.Text = "Generate ISS Holding Report and download to your PC"

                    LabelControl2.Text = MYLanguage.Lbl_StartDate
                    ' LabelControl4 and LabelControl9 are blanked because the controls they
                    ' usually label (cmbFundCode, cboStockCycle and cmbMasterId) are hidden in
                    ' this job.
                    LabelControl4.Text = ""
                    LabelControl5.Text = MYLanguage.Lbl_FundGroupCode
                    LabelControl9.Text = ""
                    ' LabelInvesttype is reused as the caption for btnEditSelectFolder, which is
                    ' shown in the space cmbInvtype leaves.
                    LabelInvesttype.Text = "Download Path"
                    btnEditSelectFolder.Visible = True

                    sFundListCriteria = Nothing
                    btnGenerate.Text = MYLanguage.Btn_Generate

                Case "Import Price and Exchg for UT Fund Deutsche"
                    ' Only dtpStartdate is passed with True. The fund, stock, cycle and investment
                    ' type boxes are disabled through Enabled rather than hidden, so they stay on
                    ' screen greyed out. cmbStockCode's visibility is not set here, so it keeps
                    ' the previous job's value.
                    EnableCtl(New Object() {dtpStartdate}, True)
                    pcPaymentType.Visible = False
                    cmbFundCode.Enabled = False
                    cmbStockCode.Enabled = False
                    dtpEnddate.Visible = False
                    cmbFundGrpCode.Visible = False
                    cboStockCycle.Enabled = False
                    cmbMasterId.Visible = False
                    gcCshHolding.Visible = False
                    cmbInvtype.Enabled = False
                    BtnRefreshCshHolding.Visible = False
                    CmbPath.Visible = False

                    txtRemarks.Text = ""

                    LabelControl2.Text = MYLanguage.Lbl_StartDate
                    ' BtnMapFund is shown only for this job. The reset at the top hides it
                    ' again.
                    BtnMapFund.Visible = True
                    LabelControl4.Text = MYLanguage.Lbl_FundCode
                    LabelControl5.Text = MYLanguage.Lbl_StockCode
                    LabelControl9.Text = MYLanguage.Lbl_StockCycle
                    sFundListCriteria = Nothing
                    btnGenerate.Text = MYLanguage.Btn_Generate

                ' This uses the same settings as the Deutsche import, except that BtnMapFund stays
                ' hidden.
                Case "Import Price and Exchg for UT Fund CIMB"
                    EnableCtl(New Object() {dtpStartdate}, True)
                    pcPaymentType.Visible = False
                    cmbFundCode.Enabled = False
                    cmbStockCode.Enabled = False
                    dtpEnddate.Visible = False
                    cmbFundGrpCode.Visible = False
                    cboStockCycle.Enabled = False
                    cmbMasterId.Visible = False
                    gcCshHolding.Visible = False
                    cmbInvtype.Enabled = False
                    BtnRefreshCshHolding.Visible = False
                    CmbPath.Visible = False

                    txtRemarks.Text = ""

                    LabelControl2.Text = MYLanguage.Lbl_StartDate
                    LabelControl4.Text = MYLanguage.Lbl_FundCode
                    LabelControl5.Text = MYLanguage.Lbl_StockCode
                    LabelControl9.Text = MYLanguage.Lbl_StockCycle
                    sFundListCriteria = Nothing
                    btnGenerate.Text = MYLanguage.Btn_Generate

                ' This uses the same settings as the CIMB import.
                Case "Import NorrotorNAV Into PriceSdf for UT Fund"
                    EnableCtl(New Object() {dtpStartdate}, True)
                    pcPaymentType.Visible = False
                    cmbFundCode.Enabled = False
                    cmbStockCode.Enabled = False
                    dtpEnddate.Visible = False
                    cmbFundGrpCode.Visible = False
                    cboStockCycle.Enabled = False
                    cmbMasterId.Visible = False
                    gcCshHolding.Visible = False
                    cmbInvtype.Enabled = False
                    BtnRefreshCshHolding.Visible = False
                    CmbPath.Visible = False

                    txtRemarks.Text = ""

                    LabelControl2.Text = MYLanguage.Lbl_StartDate
                    LabelControl4.Text = MYLanguage.Lbl_FundCode
                    LabelControl5.Text = MYLanguage.Lbl_StockCode
                    LabelControl9.Text = MYLanguage.Lbl_StockCycle
                    sFundListCriteria = Nothing
                    btnGenerate.Text = MYLanguage.Btn_Generate

                ' This uses the same settings as the CIMB import.
                Case "Import UOBKH Currency File Into CurrencySdf"
                    EnableCtl(New Object() {dtpStartdate}, True)
                    pcPaymentType.Visible = False
                    cmbFundCode.Enabled = False
                    cmbStockCode.Enabled = False
                    dtpEnddate.Visible = False
                    cmbFundGrpCode.Visible = False
                    cboStockCycle.Enabled = False
                    cmbMasterId.Visible = False
                    gcCshHolding.Visible = False
                    cmbInvtype.Enabled = False
                    BtnRefreshCshHolding.Visible = False
                    CmbPath.Visible = False

                    txtRemarks.Text = ""

                    LabelControl2.Text = MYLanguage.Lbl_StartDate
                    LabelControl4.Text = MYLanguage.Lbl_FundCode
                    LabelControl5.Text = MYLanguage.Lbl_StockCode
                    LabelControl9.Text = MYLanguage.Lbl_StockCycle
                    sFundListCriteria = Nothing
                    btnGenerate.Text = MYLanguage.Btn_Generate
                Case "Import UOBKH Morning Star Files"
                    ' dtpStartdate is also passed with False here, so this job takes no date
                    ' input. The four Enabled = False lines below repeat the effect for controls
                    ' that are already in the list.
                    EnableCtl(New Object() {cmbFundCode, cmbStockCode, dtpStartdate, cboStockCycle, cmbInvtype}, False)

                    pcPaymentType.Visible = False
                    cmbFundCode.Enabled = False
                    cmbStockCode.Enabled = False
                    dtpEnddate.Visible = False
                    cmbFundGrpCode.Visible = False
                    cboStockCycle.Enabled = False
                    cmbMasterId.Visible = False
                    gcCshHolding.Visible = False
                    cmbInvtype.Enabled = False
                    BtnRefreshCshHolding.Visible = False
                    CmbPath.Visible = False

                    txtRemarks.Text = ""

                    LabelControl2.Text = MYLanguage.Lbl_StartDate
                    LabelControl4.Text = MYLanguage.Lbl_FundCode
                    LabelControl5.Text = MYLanguage.Lbl_StockCode
                    LabelControl9.Text = MYLanguage.Lbl_StockCycle
                    sFundListCriteria = Nothing
                    btnGenerate.Text = MYLanguage.Btn_Generate

                ' This uses the same settings as Import UOBKH Morning Star Files.
                Case "Upload Static and UTF Price From Morning Star Table"
                    EnableCtl(New Object() {cmbFundCode, cmbStockCode, dtpStartdate, cboStockCycle, cmbInvtype}, False)

                    pcPaymentType.Visible = False
                    cmbFundCode.Enabled = False
                    cmbStockCode.Enabled = False
                    dtpEnddate.Visible = False
                    cmbFundGrpCode.Visible = False
                    cboStockCycle.Enabled = False
                    cmbMasterId.Visible = False
                    gcCshHolding.Visible = False
                    cmbInvtype.Enabled = False
                    BtnRefreshCshHolding.Visible = False
                    CmbPath.Visible = False

                    txtRemarks.Text = ""
                    LabelControl2.Text = MYLanguage.Lbl_StartDate
                    LabelControl4.Text = MYLanguage.Lbl_FundCode
                    LabelControl5.Text = MYLanguage.Lbl_StockCode
                    LabelControl9.Text = MYLanguage.Lbl_StockCycle
                    sFundListCriteria = Nothing
                    btnGenerate.Text = MYLanguage.Btn_Generate

                Case "Generate Margin Interest"
                    ' cboStockCycle and dtpStartdate are left out of the False list. Together with
                    ' dtpEnddate and cmbFundGrpCode they are the inputs this job shows, with a
                    ' start date, an end date, a fund group and a cycle.
                    EnableCtl(New Object() {cmbFundCode, cmbStockCode, cmbInvtype}, False)

                    pcPaymentType.Visible = False
                    cmbFundGrpCode.Visible = True
                    cmbStockCode.Visible = False
                    dtpEnddate.Visible = True
                    cmbFundCode.Visible = False
                    cboStockCycle.Visible = True
                    cmbMasterId.Visible = False
                    gcCshHolding.Visible = False
                    CmbPath.Visible = False
                    BtnRefreshCshHolding.Visible = False

                    LabelControl2.Text = MYLanguage.Lbl_StartDate
                    LabelControl4.Text = MYLanguage.Lbl_EndDate
                    LabelControl5.Text = MYLanguage.Lbl_FundGrp  'Margin Interest uses Fund Group instead of Fund
                    LabelControl9.Text = MYLanguage.Lbl_Cycle
                    txtRemarks.Text = MYLanguage.Str_GenerateMarginInterest
                    sFundListCriteria = Nothing
                    btnGenerate.Text = MYLanguage.Btn_Generate

                Case "Import Security Holiday"
                    ' This branch sets only some controls. txtRemarks, the label captions,
                    ' CmbPath, cmbFundGrpCode, cboStockCycle and cmbStockCode's visibility keep
                    ' whatever the previously selected job set, and cmbFundCode is visible from
                    ' the reset at the top.
                    EnableCtl(New Object() {cmbFundCode, cmbStockCode, dtpStartdate, cboStockCycle, cmbInvtype}, False)

                    pcPaymentType.Visible = False
                    dtpEnddate.Visible = False
                    cmbMasterId.Visible = False
                    gcCshHolding.Visible = False
                    BtnRefreshCshHolding.Visible = False

                    sFundListCriteria = Nothing
                    btnGenerate.Text = MYLanguage.Btn_Import

                Case "Generate Daily Scheduler Report"
                    ' cmbFundGrpCode is passed with False along with the stock, cycle and
                    ' investment type boxes. cmbExportType and LblExportType are shown in place of
                    ' LabelControl4 and cmbFundCode until the reset at the top runs again.
                    EnableCtl(New Object() {cmbStockCode, cboStockCycle, cmbInvtype, cmbFundGrpCode}, False)

                    LblExportType.Visible = True
                    LabelControl4.Visible = False
                    cmbFundCode.Visible = False
                    cmbExportType.Visible = True

                    pcPaymentType.Visible = False
                    dtpEnddate.Visible = False
                    cmbMasterId.Visible = False
                    gcCshHolding.Visible = False
                    BtnRefreshCshHolding.Visible = False
                    sFundListCriteria = Nothing
                    btnGenerate.Text = MYLanguage.Btn_Import
                Case Else
                    ' Any item not named above gets this layout. The fund, stock, start date and
                    ' cycle inputs are passed with True, cmbInvtype is disabled directly, and the
                    ' fund list is filtered to ShadowFlag=0.
                    EnableCtl(New Object() {cmbFundCode, cmbStockCode, dtpStartdate, cboStockCycle}, True)

                    pcPaymentType.Visible = False
                    cmbFundCode.Visible = True
                    cmbStockCode.Visible = True
                    dtpEnddate.Visible = False
                    cmbFundGrpCode.Visible = False
                    cboStockCycle.Visible = True
                    cmbMasterId.Visible = False
                    gcCshHolding.Visible = False
                    cmbInvtype.Enabled = False
                    BtnRefreshCshHolding.Visible = False
                    CmbPath.Visible = False

                    txtRemarks.Text = ""

                    LabelControl2.Text = MYLanguage.Lbl_AccountingDate
                    LabelControl4.Text = MYLanguage.Lbl_FundCode
                    LabelControl5.Text = MYLanguage.Lbl_StockCode
                    LabelControl9.Text = MYLanguage.Lbl_StockCycle
                    sFundListCriteria = "ShadowFlag=0"
                    btnGenerate.Text = MYLanguage.Btn_Generate

            End Select

            ' This runs once after whichever branch was taken, so any error marks left from the
            ' previous job's inputs are cleared for every selection.
            RemoveControlError()

            ' This runs last, after the visibility changes and sFundListCriteria for the new job
            ' are in place.
            ReInitialize()

        Catch ex As Exception
            ' HandleException returns True when the policy asks for a rethrow. Throw then passes
            ' the same exception on with its stack trace. When it returns False, the exception is
            ' absorbed and the handler ends without resetting errors or reinitialising.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
#End Region ' "Ad Hoc Generation Tab Events"

End Class
