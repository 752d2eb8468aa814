' Sets up the income adjustment screen and returns it to a blank state. The constructor applies
' localized captions once. The Load handler runs Initialize and then sets the trade date to the
' business date. Initialize blanks the fund and stock selectors and calls InitScr, which disables
' the filters, clears the grid and every amount box, and zeroes the working values. InitScr
' reloads unreversed transactions into the grid only when both a trade date and a product type are
' present.
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices.UtilityService

Partial Public Class UcRPIncomeAdj
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' DT and DTT are typed tables for the v_BoAAAPositionTrn view, while TranDT holds rows of the
    ''' BoAAAPositionTrn table itself.
    ''' </summary>
    Dim DT As New RS_RadarPortFolio.DsProGenBo.v_BoAAAPositionTrnDataTable
    Dim DTT As New RS_RadarPortFolio.DsProGenBo.v_BoAAAPositionTrnDataTable
    Dim TranDT As New RS_RadarPortFolio.DsProGenBo.BoAAAPositionTrnDataTable

    Dim d_TransCode As String = ""
    Dim d_SCGrossProceed As Double = 0
    Dim d_SCNetProceed As Double = 0
    Dim d_SCTaxGrossProceed As Double = 0
    Dim d_SCTaxExeGrossProceed As Double = 0
    Dim d_SCOtherCharges As Double = 0
    Dim d_SCTaxAmount As Double = 0
    Dim d_SCIncPur As Double = 0
    Dim d_ExchangeRate As Double = 0
    Dim d_FCGrossProceed As Double = 0
    Dim d_FCNetProceed As Double = 0
    Dim d_FCTaxGrossProceed As Double = 0
    Dim d_FCTaxExeGrossProceed As Double = 0
    Dim d_FCOtherCharges As Double = 0
    Dim d_FCTaxAmount As Double = 0
    Dim d_FCIncPur As Double = 0
    Dim d_Diff As Double = 0
    ''' <summary>
    ''' Both date fields start at year 1000 rather than Nothing, so they always hold a valid Date
    ''' before any transaction is loaded.
    ''' </summary>
    Dim d_AccDate As Date = New Date(1000, 1, 1)
    Dim d_RevDate As Date = New Date(1000, 1, 1)
    Dim d_GrossDiv As Double = 0
    Dim d_TaxExeDiv As Double = 0
    Dim d_DivTax As Double = 0
    Dim d_Holding As Double = 0
    Dim d_Remarks As String = ""

    ''' <summary>
    ''' This is read once, when each control instance is constructed and before the body of New
    ''' runs, so a setting changed later is not seen by an open screen.
    ''' </summary>
    Dim sEQTHandlingFeeFlag As String = FendarenServices.UtilityService.GetCompanySetting("EQTHandlingFee")
    Dim bHoldingChange As Boolean = False

    Public Sub New()
        InitializeComponent()
        ' Captions are applied only here, so they are set once per instance rather than on every
        ' reset.
        ApplyUIText()
    End Sub

    Private Sub UcRPIncomeAdj_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Initialize runs before the trade date is set below, so the grid reload inside
            ' InitScr sees the date text the control already held at that point.
            Initialize()
            dtpTranDate.Text = FendarenServices.UtilityService.GetBoBizDate(0, 0).ToString("dd-MMM-yyyy")
        Catch ex As Exception
            ' HandleException returns True when the named policy asks for a rethrow; otherwise the
            ' exception is absorbed and loading continues.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Public Sub Initialize()
        Try
            ' The selectors are blanked here because InitScr only disables them and does not clear
            ' their values.
            cmbFundCode.EditValue = ""
            cmbStockCode.EditValue = ""
            InitScr()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ApplyUIText()
        LabelControl1.Text = MYLanguage.Lbl_TradeDate
        LabelControl3.Text = MYLanguage.Lbl_ProductType
        LabelControl9.Text = MYLanguage.Lbl_FundCode
        LabelControl10.Text = MYLanguage.Lbl_StockCode
        LabelControl4.Text = MYLanguage.Lbl_Transaction
        LabelControl5.Text = MYLanguage.Lbl_SCGrossProceed
        LabelControl6.Text = MYLanguage.Lbl_SCNetProceed
        LabelControl7.Text = MYLanguage.Lbl_SCTaxableGrossProceed
        LabelControl8.Text = MYLanguage.Lbl_SCTaxExempGrossProceed
        LabelControl11.Text = MYLanguage.Lbl_SCOtherCharges
        LabelControl12.Text = MYLanguage.Lbl_SCTaxAmount
        LabelControl13.Text = MYLanguage.Lbl_ExchangeRate
        LabelControl14.Text = MYLanguage.Lbl_FCGrossProceed
        LabelControl15.Text = MYLanguage.Lbl_FCNetProceed
        LabelControl16.Text = MYLanguage.Lbl_FCTaxableGrossProceed
        LabelControl17.Text = MYLanguage.Lbl_FCTaxExempGrossProceed
        LabelControl18.Text = MYLanguage.Lbl_FCOtherCharges
        LabelControl19.Text = MYLanguage.Lbl_FCTaxAmount
        LabelControl20.Text = MYLanguage.Lbl_Difference
        LabelControl21.Text = MYLanguage.Lbl_AccountingDate
        LabelControl25.Text = MYLanguage.Lbl_GrossDividendSen
        LabelControl24.Text = MYLanguage.Lbl_TaxExempDividendSen
        LabelControl23.Text = MYLanguage.Lbl_DividendTaxDivide
        LabelControl2.Text = MYLanguage.Lbl_Holding
        LabelControl27.Text = MYLanguage.Lbl_ReversalDate

        lblSCIncPur.Text = MYLanguage.Lbl_SCIncPur
        lblFCIncPur.Text = MYLanguage.Lbl_FCIncPur
        lblRemarks.Text = MYLanguage.Lbl_Remarks

        ' lblSplit starts empty; InitScr clears it again and restores the split button text and
        ' image, so a reset leaves split mode.
        lblSplit.Text = ""

        btnSaveSett.Text = MYLanguage.Btn_Save
        btnCancelSett.Text = MYLanguage.Btn_Cancel
        btnClear.Text = MYLanguage.Btn_Clear
        btnSplit.Text = MYLanguage.Lbl_SplitTransaction
        btnSplit.Image = My.Resources.Fendaren_Split

        GroupControl1.Text = MYLanguage.Hdr_TransactionQueryInformation
        Filter.Text = MYLanguage.Hdr_FilterInformation
        GroupControl2.Text = MYLanguage.Hdr_TransactionDetails

        TranID.Caption = MYLanguage.Col_TranID
        FundCode.Caption = MYLanguage.Col_FundCode
        StockCode.Caption = MYLanguage.Col_StockCode
        TranCode.Caption = MYLanguage.Col_TranCode
        TradeDate.Caption = MYLanguage.Col_TradeDate
        AccDate.Caption = MYLanguage.Col_AccountDate
        SCGrossProceed.Caption = MYLanguage.Col_SCGrossProceed
        SCNetProceed.Caption = MYLanguage.Col_SCNetProceed

        btnSaveSett.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        btnCancelSett.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Cancel, MYLanguage.Stc_CancelChanges)

    End Sub

    Private Sub InitScr()
        cmbFundCode.Enabled = False
        cmbStockCode.Enabled = False
        btnClear.Enabled = False
        chkAccDate.Enabled = False
        chkAccDate.Checked = False
        ' The accounting and reversal dates return to the current business date on every reset,
        ' and the accounting date stays disabled with its checkbox cleared.
        dtpAccDate.Text = FendarenServices.UtilityService.GetBoBizDate(0, 0).ToString("dd-MMM-yyyy")
        dtpAccDate.Enabled = False
        dtpRevDate.Text = FendarenServices.UtilityService.GetBoBizDate(0, 0).ToString("dd-MMM-yyyy")
        lblSplit.Text = ""
        btnSplit.Text = MYLanguage.Lbl_SplitTransaction
        btnSplit.Image = My.Resources.Fendaren_Split

        btnSaveSett.Text = MYLanguage.Btn_Save
        GroupControl1.Enabled = True
        c_dSplTaxGrossProceed = 0

        ' The grid is emptied before any reload, so stale rows stay cleared when the reload
        ' condition below fails.
        ClearGridRows()

        txtTranID.Text = ""
        txtSCGrossProceed.Text = ""
        txtSCNetProceed.Text = ""
        txtSCTaxGrossProceed.Text = ""
        txtSCTaxExempGrossProceed.Text = ""
        txtSCOtherCharges.Text = ""
        txtSCTaxAmount.Text = ""
        txtSCIncPur.Text = ""
        txtExchangeRate.Text = ""
        txtFCGrossProceed.Text = ""
        txtFCNetProceed.Text = ""
        txtFCTaxGrossProceed.Text = ""
        txtFCTaxExempGrossProceed.Text = ""
        txtFCOtherCharges.Text = ""
        txtFCTaxAmount.Text = ""
        txtFCIncPur.Text = ""
        txtDiff.Text = ""
        txtRemarks.Text = ""

        txtGrossDividend.Text = ""
        txtTaxExemp.Text = ""
        txtDividendTax.Text = ""

        txtCummFV.Text = ""    '15 Oct 2024
        c_dCummFV = 0
        c_dFCToSC = 0
        c_dSCToFC = 0

        ' The screen switches to display mode 0 before the working values are zeroed again below.
        fShwMode(0)

        ' These working values are reset after fShwMode(0), so they are all zero when the grid
        ' reload runs, whatever fShwMode changed.
        f_dCummFV = 0          ' 15 Oct 2024
        c_dCummFV = 0
        c_dSCToFC = 0
        c_dFCToSC = 0
        c_dSplTaxGrossProceed = 0
        cFrietDividendRate = 0
        cFrietTEDividendRate = 0
        cFrietTax = 0
        c_dExchgRate = 0
        dTranPreAcq = 0
        dTranFXGnl = 0
        dTranSCControl = 0
        dTranAmortAccre = 0
        dTranEspenses = 0

        '15 Oct 2024

        GroupControl2.Enabled = False
        ' When either the trade date or the product type is empty, the grid stays empty, because
        ' ClearGridRows already ran above.
        If dtpTranDate.Text <> "" And CmbProductType.Text <> "" Then
            LoadUnReverseTrnIntoGrid()
        End If
        ' The flag is cleared last, after the grid reload, so a change recorded during the reload
        ' does not survive the reset.
        bHoldingChange = False
    End Sub

    Private Sub ClearGridRows()

        ' Detaching the data source and then refreshing the view makes the grid drop its displayed
        ' rows at once.
        gcTranList.DataSource = Nothing
        GridView1.RefreshData()

    End Sub
End Class
