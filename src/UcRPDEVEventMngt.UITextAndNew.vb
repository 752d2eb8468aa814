' Builds the event-management user control: it creates its controls, applies display text from the
' active language object, attaches shared handlers to the filter combos, and sets up custom footer
' summaries on the event grid. The constructor first reads three status descriptions through the
' utility service, then runs InitializeComponent, ApplyUIText and Initialize in that order, and
' configures the grid only after that. The bViewOnly flag is set from outside through set_Flag and
' is kept in this instance.
Imports ObreRo.MainMdl
Imports FendarenServiceRef

Imports Newtonsoft.Json
Imports System.Windows.Forms
Imports DevExpress.Utils.Menu
Imports System.Linq.Expressions
Imports System.ComponentModel
Imports DevExpress.Office.History
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Spreadsheet
Imports DevExpress.Data.PivotGrid
Imports DevExpress.Printing.Native
Imports DevExpress.XtraSpreadsheet.UI
Imports DevExpress.XtraPrinting.Native
Imports DevExpress.XtraEditors
Imports FendarenServiceRef.RS_RadarDerivative.DsProDevBo
Imports FendarenServiceRef.RS_RadarDerivative.modFuncDerRiskAna
Imports FendarenServiceRef.RS_RadarDerivative.DsEnquiryBo
Imports FendarenServiceRef.RS_RadarDerivative.modFuncDerivativeTrade

Imports DevExpress.Office.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraBars
Imports DevExpress.XtraPrinting
Imports System.Net.Http
Imports System.Net.Mail
Imports DevExpress.Utils
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Imports DevExpress.XtraPivotGrid.Data
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraPivotGrid.Customization
Imports DevExpress.XtraReports.Web.Extensions
Imports DevExpress.XtraSpreadsheet.Forms
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.Export
Imports System.Security.Policy
Imports DevExpress.XtraLayout.Customization
Imports FendarenControls

Partial Public Class UcRPDEVEventMngt
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Variable Declaration"
    ''' <summary>
    ''' Typed derivative-event table, created empty with the control. It stays empty until rows are
    ''' loaded into it.
    ''' </summary>
    Private DT As New FendarenServiceRef.RS_RadarDerivative.DsProDevBo.spGenDerEventDataTable
    ''' <summary>
    ''' Holds the grid column names SelectRow and AccruedInterestSC.
    ''' </summary>
    Private sMergeCell() As String = {"SelectRow", "AccruedInterestSC"}
    ''' <summary>
    ''' Defaults to False, so the control is editable unless set_Flag passes True.
    ''' </summary>
    Dim bViewOnly As Boolean = False
    Sub set_Flag(ByVal v_bViewOnly As Boolean)
        bViewOnly = v_bViewOnly
    End Sub

#End Region

#Region "Form Event"

    Sub New()
        ' The three lookups differ only in the last argument, which filters on Attribute Coupon,
        ' Fixing or Close. That text starts with And, so it reads as an extra condition on the key
        ' match. These calls touch no controls, which is why they can run before
        ' InitializeComponent.
        sCouponStatusFlag = FendarenServices.UtilityService.GetDesc("Description", "aaDerAttributeSdf", "AttributeCode", "DerEvntBtnMngt", " And Attribute = 'Coupon'")
        sFixingStatusFlag = FendarenServices.UtilityService.GetDesc("Description", "aaDerAttributeSdf", "AttributeCode", "DerEvntBtnMngt", " And Attribute = 'Fixing'")
        sCloseStatusFlag = FendarenServices.UtilityService.GetDesc("Description", "aaDerAttributeSdf", "AttributeCode", "DerEvntBtnMngt", " And Attribute = 'Close'")

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Must follow InitializeComponent, because it writes to labels and buttons that only exist
        ' after that call.
        ApplyUIText()
        ' Add any initialization after the InitializeComponent() call.
        AddHandler cmbFundGroup.ButtonPressed, AddressOf comboControl_ButtonPressed
        ' All five combos share one ButtonPressed handler and one ProcessNewValue handler, so any
        ' change in those handlers affects every filter combo.
        AddHandler cmbStockCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbDerType.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbFundCoID.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbAgentCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbFundGroup.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbStockCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbDerType.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbFundCoID.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbAgentCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue

        ' Runs after the handlers are attached, so combo events raised during initialization
        ' already reach them.
        Initialize()

        With gvDEVEvtMngt
            ' Clearing before adding leaves exactly one footer item per column. A Custom summary
            ' has no built-in aggregate: the grid gets its value from the view's
            ' CustomSummaryCalculate event.
            .Columns("AccruedInterestSC").Summary.Clear()
            .Columns("AccruedInterestSC").Summary.Add(New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "AccruedInterestSC", "{0:N2}"))

            .Columns("CostSC").Summary.Clear()
            .Columns("CostSC").Summary.Add(New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "CostSC", "{0:N2}"))

            .Columns("UnitFaceValue").Summary.Clear()
            ' Unit-based columns (UnitFaceValue, NoOfUnitToDate) are shown to four decimals, and
            ' the amount columns to two.
            .Columns("UnitFaceValue").Summary.Add(New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "UnitFaceValue", "{0:N4}"))

            .Columns("NoOfUnitToDate").Summary.Clear()
            .Columns("NoOfUnitToDate").Summary.Add(New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "NoOfUnitToDate", "{0:N4}"))

            .Columns("CostToDate").Summary.Clear()
            .Columns("CostToDate").Summary.Add(New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "CostToDate", "{0:N2}"))

            .Columns("KIResidualCash").Summary.Clear()
            .Columns("KIResidualCash").Summary.Add(New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "KIResidualCash", "{0:N2}"))

        End With
    End Sub
    Private Sub ApplyUIText()
        ' Most captions and supertips come from MYLanguage, so they follow the chosen language.
        With MainMdl.MYLanguage
            LblDerType.Text = .Lbl_DerivativeType
            LblFundGroup.Text = .Lbl_FundGroupCode
            LblStockCode.Text = .Lbl_StockCode
            LblTradeDate.Text = .Lbl_TradeDate
            lblSettleDate.Text = .Lbl_SettleDate
            LblAccDate.Text = .Lbl_AccountDate
            ' These two captions and the Set Event button text are fixed English strings and do
            ' not change with the language.
            lblHanldlingFee.Text = "Other Fee:"
            lblHFSplitMethod.Text = "Split Method:"
            LblFundCoID.Text = .Lbl_CompanyId
            LblAgentCode.Text = .Lbl_AgentCode
            grpFilterCriteria.Text = .Hdr_FilterCriteria
            ' Adds the fixed prefix "Active " to the language's holding-list text.
            grpEventList.Text = "Active " + .Stt_HoldingList
            btnEnquiry.Text = .Btn_Enquiry
            btnClear.Text = .Btn_Clear
            btnSetUL.Text = "Set Event"

            ' Each supertip pairs a title string with a content string. cmbAgentCode gets a
            ' caption on its label but no supertip here.
            cmbFundGroup.SuperTip = GetSuperTips(.Stt_FundGroupCode, .Stc_FundGroupCode)
            cmbStockCode.SuperTip = GetSuperTips(.Stt_StockCode, .Stc_StockCode)
            cmbDerType.SuperTip = GetSuperTips(.Str_DerivativeType, .Stc_DerivativeType)
            cmbFundCoID.SuperTip = GetSuperTips(.Stt_CompanyId, .Stc_CompanyId)
            btnEnquiry.SuperTip = GetSuperTips(.Stt_Enquiry, .Stc_Enquiry)
            btnClear.SuperTip = GetSuperTips(.Stt_Clear, .Stc_Clear)
        End With
    End Sub

#End Region
End Class
