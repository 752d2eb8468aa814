' Sets up the fund wizard form when it is created. The designer builds the controls first, then
' ApplyUIText runs. After that, the constructor attaches two shared handlers,
' CmbControl_ButtonPressed and CmbControl_ProcessNewValue, to a long list of combo editors, so all
' of them send their button clicks and typed-in values to the same code. Last, it sets the
' starting state of the purification ratio button and the exchange gain/loss selector. The
' class-level fields declared here start with fixed defaults, and this constructor never changes
' them.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraCharts
Imports ObreRo.FendarenService
Imports FendarenCommonLib.FundInfoValid
Imports FendarenCommonLib.ErrTable
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenControls.FendarenControl
Imports System.ServiceModel
Imports DevExpress.Utils
Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Imports System

Partial Public Class FormFundWizard
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' These call flags all start False, and nothing in the constructor sets them, so any code in
    ''' the class that reads them sees False until some other member assigns them.
    ''' </summary>
    Dim m_bCallFundGrpWiz As Boolean = False
    Dim m_bCallRptAttWiz As Boolean = False
    Dim m_bCallVetoWiz As Boolean = False
    Dim m_bCallLimitWiz As Boolean = False
    ''' <summary>
    ''' Despite its Boolean-style prefix, this member is a String, and it starts as String.Empty
    ''' rather than False.
    ''' </summary>
    Dim m_bCallFeeSetting As String = String.Empty

    ''' <summary>
    ''' Class-level counter that starts at 0. Because it lives on the form instance, its value
    ''' carries over between any methods that use it.
    ''' </summary>
    Dim i As Integer = 0
    ''' <summary>
    ''' Starts at -1 instead of 0, so a check against 0 or any positive value will not match until
    ''' the field is assigned.
    ''' </summary>
    Private iUPMultiClassType As Integer = -1
    ''' <summary>
    ''' Starts as an empty string, so a test for a non-empty value fails until something sets it.
    ''' </summary>
    Dim sNewBaseFund As String = ""

    ''' <summary>
    ''' Both click counters start at 0 for every new form instance, and nothing here resets or
    ''' increments them.
    ''' </summary>
    Private iUTclick As Integer = 0
    Private iUPclick As Integer = 0

#Region "Form's Detail"

#Region "New / Init"

    ''' <summary>
    ''' The order of steps matters. InitializeComponent creates every control that the later lines
    ''' use, so ApplyUIText, the AddHandler calls and the SelectedIndex reads and writes must all
    ''' come after it. Otherwise they would hit control fields that are still Nothing.
    ''' </summary>
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Runs right after the designer setup, so the controls it works on already exist before
        ' any event handler is attached.
        ApplyUIText()

        ' Add any initialization after the InitializeComponent() call.

        AddHandler CmbCurCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        ' Each editor in this list shares a single ButtonPressed handler, so that handler has to
        ' use its sender argument to tell which editor was clicked. Adding an editor here means it
        ' joins that shared logic.
        AddHandler CmbCompanyID.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbPaymentEntityLoc.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbPaymentEntityFor.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbForignLiquidityCurrency.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbFundManager.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbADI.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbFundCustodian.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbFundCDSAccount.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbManagementFee.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbTrusteeFee.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbWrapFee.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbFundType.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbInvType.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbCshInvType.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbBndInvType.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbEqtInvType.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbIndexBenchMark.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbCashCPGroup.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbCountry.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbState.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbCity.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbFundCycle.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbFundCountry.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbFundStrategy.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbMirrorFund.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbCshFundAutoCap.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbFG2.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbPricingCur.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbBndTranMethod.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbAgentCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbBaseFund.ButtonPressed, AddressOf CmbControl_ButtonPressed
        ' cmbBndAccInt and cmbCPAccInt get a ButtonPressed handler here but no ProcessNewValue
        ' handler in the block below, so typing a new value into either one does not reach
        ' CmbControl_ProcessNewValue.
        AddHandler cmbBndAccInt.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbCPAccInt.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbFundCAT.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbIndividualInstitutionRank.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbDistributionChannel.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbNetWorthMillion.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbTimeHorizon.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbRiskAppetite.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbCashflow.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbLicenseAgent.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbCommissionCat.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbMSIC.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbTaxType.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbIdentity.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbClassification.ButtonPressed, AddressOf CmbControl_ButtonPressed


        ' A DevExpress combo editor raises ProcessNewValue when the user enters text that is not
        ' in its item list. Every editor wired here sends that event to one shared handler, which
        ' again has to tell editors apart by sender. Because AddHandler adds rather than replaces,
        ' attaching the same editor a second time would make the handler run twice for each event.
        AddHandler CmbCurCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbCompanyID.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbPaymentEntityLoc.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbPaymentEntityFor.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbForignLiquidityCurrency.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbFundManager.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbADI.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbFundCustodian.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbFundCDSAccount.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbManagementFee.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbTrusteeFee.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbWrapFee.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbFundType.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbInvType.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbCshInvType.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbBndInvType.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbEqtInvType.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbIndexBenchMark.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbCashCPGroup.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbCountry.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbState.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbCity.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbFundCycle.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbFundCountry.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbFundStrategy.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbMirrorFund.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbCshFundAutoCap.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbFG2.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbPricingCur.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbBndTranMethod.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbAgentCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbBaseFund.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbFundCAT.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbIndividualInstitutionRank.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbDistributionChannel.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbNetWorthMillion.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbTimeHorizon.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbRiskAppetite.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbCashflow.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbLicenseAgent.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbCommissionCat.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbMSIC.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbTaxType.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbIdentity.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbClassification.ProcessNewValue, AddressOf CmbControl_ProcessNewValue


        ' This check runs only once, during construction, so the button's enabled state reflects
        ' just the selection the designer left in place. For example, if the designer leaves
        ' SelectedIndex at 0, or at -1 with nothing selected, the button starts disabled. It is
        ' enabled only when the second entry (index 1) is already selected.
        If CmbIncPurificationFlag.SelectedIndex = 1 Then
            ' The ratio button is made usable only when the purification flag is on the second
            ' entry.
            btnImpRatio.Enabled = True
        Else
            ' Any other index, including -1 for no selection, leaves the ratio button disabled
            ' from the start.
            btnImpRatio.Enabled = False
        End If

        ' Selects the first entry, index 0, so the exchange gain/loss editor opens with a chosen
        ' value instead of the empty -1 state. It runs after every handler has been attached.
        CmbExchgGnL.SelectedIndex = 0

    End Sub

#End Region

#End Region

End Class
