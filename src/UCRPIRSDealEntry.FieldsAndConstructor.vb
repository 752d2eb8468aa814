' Sets up the state and wiring for a deal-entry user control with two groups of input controls,
' one named without a prefix and one prefixed with C. Field initializers run before the
' constructor body, so each new instance asks the utility service for the business date, global
' currency, that currency's country code and two company settings. The constructor then builds the
' designer controls, applies UI text, routes the combos' new-value and button events to two shared
' handlers, gathers each group's controls into an array, and finally calls HandleWSAppearance.
Imports FendarenServiceRef

Partial Public Class UCRPIRSDealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    Dim dtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Dim DTVIRS As New DataTable
    Dim DTCCIRS As New DataTable
    Dim bLimitCheck As Boolean = True
    Dim bVeto As Boolean = True
    Dim sVTrnCode As String = "IO"
    Dim sCTrnCode As String = "XO"
    Dim m_bFlag As Boolean = False
    Dim iStockCycle As Integer = 0
    Dim sGlobalCurr As String = FendarenServices.UtilityService.GetGlobalCurrency()
    ''' <summary>
    ''' VB initializes fields in declaration order, so this lookup relies on sGlobalCurr already
    ''' being filled by the line above; moving it earlier would pass Nothing.
    ''' </summary>
    Dim sGlobalCountryCode As String = FendarenServices.UtilityService.GetDesc("qCountryID", "aaAAACurrencySdf", "qCurrencyCode", sGlobalCurr, "")
    ''' <summary>
    ''' If the setting cannot be converted by CBool, the exception is thrown while the control is
    ''' being constructed.
    ''' </summary>
    Dim bStockApproval As Boolean = CBool(FendarenServices.UtilityService.GetCompanySetting("StockCreationApproval"))
    Dim sVTrnID As String = ""
    Dim sCTrnID As String = ""
    Dim sFixFloat As String = "FIX"

    Dim bWSFlag As Boolean = CBool(FendarenServices.UtilityService.GetCompanySetting("WholeSaleFlag"))
    Dim bVNew As Boolean = True
    Dim bCNew As Boolean = True
    Dim bCalcCell As Boolean = True
    Dim sStockCode As String = ""
    Dim bIntInAdv As Boolean = True
    ''' <summary>
    ''' InitializeComponent has to run first because every control referenced below is created there
    ''' and is Nothing until then.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
        '================= FOR COMBO BOX NEW VALUE ===========================
        AddHandler cmbCounterParty.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        ' All nine combos share one handler per event, so that handler can only tell them apart
        ' through its sender argument.
        AddHandler cmbSettCurr.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbFloatIndex.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbCCounterParty.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbCCurr.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbCFloatIndex.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbCSwapFloatIndex.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbCCurrencyPair.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbCSettCurr.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        '======================================================================
        '=======================BUTTON EDIT ===================================
        AddHandler cmbCounterParty.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbSettCurr.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbFloatIndex.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbCCounterParty.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbCCurr.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbCFloatIndex.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbCSwapFloatIndex.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbCCurrencyPair.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbCSettCurr.ButtonPressed, AddressOf comboControl_ButtonPressed

        ' These arrays are filled only after InitializeComponent so that they hold the real
        ' control instances.
        objVAll = New Object() {dtpLCD, dtpNCD, dtpNNCD, dtpMaturityDate, cmbCounterParty, cmbFloatIndex, cmbSettCurr, txtFixTenor, dtpDealDate, dtpAccDate, _
                                  cmbExcelBasis, calcFixedRate, cmbFixFloat, cmbExcelBasis, calcFixedRate, txtValCode, mmRemarks, calcFloatRate, dtpSettleDate, calcLCDFloatRate}
        objCAll = New Object() {cmbCFixFloat, cmbCSwapFixFloat, cmbCFloatIndex, cmbCSwapFloatIndex, cmbCCurrencyPair, cmbCCurr, calcCRate, calcCSwapRate, dtpCDealDate, _
                                  dtpCAccDate, dtpCMaturityDate, dtpCLCD, dtpCNCD, cmbCExcelBasis, cmbCCounterParty, txtCFixTenor, txtCValCode, dtpCSettleDate}

        ' Runs last, after the handlers are attached and both arrays are populated.
        Call HandleWSAppearance()
    End Sub

End Class
