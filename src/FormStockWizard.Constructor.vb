' Sets up the stock wizard form when it is created: it builds the designer controls, applies UI
' text, selects the first option of the step and mode radio groups, and hides the type label and
' stock-code combo. It then routes the ButtonPressed and ProcessNewValue events of the lookup
' combos on each instrument page (bond, cash, EQT, Der, Frx, Fwd, IRS, Pro, LN and UTF) to one
' shared pair of handlers, CmbControl_ButtonPressed and CmbControl_ProcessNewValue. Because a
' single pair of handlers serves every combo, those handlers have to tell the controls apart by
' sender, and a combo not wired here gets neither behaviour. The class-level flags all start
' False, and this constructor does not change any of them.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGauges.Core.Base
Imports System.Drawing
Imports DevExpress.XtraEditors.Controls
Imports System.Data.SqlClient
Imports DevExpress.XtraPrinting
Imports FendarenControls

Partial Public Class FormStockWizard
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' These three flags start False for each new form instance; the constructor below neither
    ''' reads nor sets them.
    ''' </summary>
    Dim m_bCallRptAttWiz As Boolean = False
    Dim m_bCallVetoWiz As Boolean = False
    Dim m_bCallLimitWiz As Boolean = False

    ''' <summary>
    ''' Field initializers run each time an instance is created, before the constructor body, so the
    ''' company setting is fetched once per form and a setting changed later is not seen by an
    ''' already open wizard. If the returned value cannot be converted by CBool, the conversion
    ''' throws and the form is never constructed.
    ''' </summary>
    Dim m_bStockCreationApproval As Boolean = CBool(FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("StockCreationApproval"))

    ''' <summary>
    ''' Plain instance counter or index, initialised to zero per form; nothing in the constructor
    ''' uses it.
    ''' </summary>
    Dim i As Integer = 0
    ''' <summary>
    ''' One False-initialised flag per instrument page (Cash, Bond, EQT, Der, Frx, Fwd, IRS, Pro, LN
    ''' and, further down, UTF), kept as separate fields instead of a collection, so a new
    ''' instrument kind needs its own flag declared here.
    ''' </summary>
    Dim bNewCash As Boolean = False
    Dim bNewBond As Boolean = False
    Dim bNewEQT As Boolean = False
    Dim bNewDer As Boolean = False
    Dim bNewFrx As Boolean = False
    Dim bNewFwd As Boolean = False
    Dim bNewIRS As Boolean = False
    Dim bNewPro As Boolean = False
    Dim bNewLN As Boolean = False
    ''' <summary>
    ''' Starts False alongside the per-instrument flags; its name pairs it with the cmbDupNewCsh*
    ''' combos wired in the constructor.
    ''' </summary>
    Dim bDupCase As Boolean = False
    Dim bNewUTF As Boolean = False
    ''' <summary>
    ''' A DevExpress repository item is the in-place editor template that grid columns share; this
    ''' one is created per form instance but is not configured or attached to anything in the
    ''' constructor.
    ''' </summary>
    Dim cmbRank As New RepositoryItemLookUpEdit()
    ''' <summary>
    ''' A separate False-initialised flag next to the cash duplicate combos; the constructor does
    ''' not set it.
    ''' </summary>
    Dim bCshDupValidate As Boolean = False

    ''' <summary>
    ''' The order matters here: InitializeComponent must run first, because every control referenced
    ''' below is created there, and an AddHandler on a control that does not exist yet would throw a
    ''' NullReferenceException. Handlers are attached once per instance, so repeating this wiring
    ''' elsewhere would make each handler fire twice per event.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
        ' Index 0 selects the first item in each radio group, so the wizard always opens on the
        ' first step and the first mode rather than with nothing selected.
        RadioGrpStep1.SelectedIndex = 0
        RadioGrpMode.SelectedIndex = 0

        ' The label is given the bond-security caption even though it starts hidden, so it already
        ' shows the right text whenever other code makes it visible.
        LblType.Visible = False
        LblType.Text = MYLanguage.Lbl_BondSecurity

        ' The stock-code combo starts hidden as well; the white back colour is set now so the
        ' combo looks like an ordinary input once it is shown.
        CmbStockCode.Visible = False
        CmbStockCode.BackColor = Color.White

        ' The stock-code combo is wired to the same shared handlers as every instrument combo,
        ' even though it sits outside the instrument pages.
        AddHandler CmbStockCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbStockCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        ' The bond page follows the pattern used throughout: first each combo's ButtonPressed
        ' (raised when one of the editor's buttons is clicked), then each combo's ProcessNewValue
        ' (raised when the user types text that is not in the lookup list), both sent to the
        ' shared handlers. A bond combo left out of either list keeps the default DevExpress
        ' behaviour for that event.
        AddHandler CmbBndIssuerCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbBndAccType.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbBndKLSESector.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbBndIntSector.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbBndCurCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbBndAssetClass.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbBndComplianceAssetClass.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbBndCommAssetClass.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbBndCountryID.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbBndBondType.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbBndCustodian.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbBndTrustee.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbBndValMethod.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbBndIDSource.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbBndStockCycle.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CMBBndIndexCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbBNDBenchmark.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbBndRatingAgency.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbBndIssuerCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbBndAccType.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbBndKLSESector.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbBndIntSector.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbBndCurCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbBndAssetClass.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbBndComplianceAssetClass.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbBndCommAssetClass.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbBndCountryID.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbBndBondType.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbBndCustodian.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbBndTrustee.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbBndValMethod.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbBndIDSource.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbBndStockCycle.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CMBBndIndexCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbBNDBenchmark.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbBndRatingAgency.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        ' Only ButtonPressed is wired for these two combos, so text typed into them that is not in
        ' their list never reaches CmbControl_ProcessNewValue; add a ProcessNewValue line here if
        ' they should accept or handle new values the same way.
        AddHandler CmbStECLRating.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbCollateralType.ButtonPressed, AddressOf CmbControl_ButtonPressed

        ' Cash page combos, including the valuation-method combo whose lowercase name is kept
        ' exactly as declared on the form.
        AddHandler CmbCshType.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbCshCurCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbCshCP.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbCshAccType.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbCshAssetClass.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbCshComplianceAssetClass.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbCshCommAssetClass.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbCshCountryID.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbCshValMethod.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbCshIDSource.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbCshStockCycle.ButtonPressed, AddressOf CmbControl_ButtonPressed

        ' The cmbDupNewCsh* combos and the upfront-rate combo get the same shared handling as the
        ' main cash combos, so the handlers will see them as senders as well.
        AddHandler cmbDupNewCshType.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbDupNewCshCurr.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbDupNewCshCP.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbCshUpfrontRate.ButtonPressed, AddressOf CmbControl_ButtonPressed

        ' The ProcessNewValue list for cash mirrors the ButtonPressed list above one for one; when
        ' adding a cash combo, add it to both lists to keep them in step.
        AddHandler CmbCshType.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbCshCurCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbCshCP.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbCshAccType.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbCshAssetClass.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbCshComplianceAssetClass.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbCshCommAssetClass.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbCshCountryID.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbCshValMethod.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbCshIDSource.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbCshStockCycle.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        AddHandler cmbDupNewCshType.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbDupNewCshCurr.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbDupNewCshCP.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbCshUpfrontRate.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        ' The EQT page uses explicit pairs again: the first block wires ButtonPressed for the EQT
        ' combos and the second block wires ProcessNewValue for the same combos, in the same
        ' order.
        AddHandler CmbEqtIssuerCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbEqtKLSESector.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbEqtIntSector.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbEqtAccType.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbEqtAssetClass.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbEqtComplianceAssetClass.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbEqtCommAssetClass.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbEqtCurCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbEqtCountryID.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbEqtBoard.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbEqtStockExchange.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbEqtStockType.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbEqtValMethod.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbEqtIDSource.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbEqtStockCycle.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbEqtIssuerCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbEqtKLSESector.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbEqtIntSector.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbEqtAccType.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbEqtAssetClass.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbEqtComplianceAssetClass.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbEqtCommAssetClass.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbEqtCurCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbEqtCountryID.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbEqtBoard.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbEqtStockExchange.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbEqtStockType.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbEqtValMethod.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbEqtIDSource.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbEqtStockCycle.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        ' Collecting the Der combos in an array and looping means each one gets both events from a
        ' single entry, so the two subscriptions cannot drift apart. Typing the array as
        ' FendarenLookUpEdit makes the compiler reject any control that is not that type, or
        ' derived from it, and a combo added to this list needs no other change here.
        Dim arrCombos() As FendarenLookUpEdit = {CmbDerType, CmbDerAssetClass, CmbDerComplianceAssetClass, CmbDerCommAssetClass, _
             CmbDerAccType, CmbDerCountryID, CmbDerCurCode, CmbDerExchange, CmbDerCPCode, cmbDerIssuerCode, CmbDerCFFixCurr, _
             CmbDerCFFloatCurr, cmbDerRSFixCurr, cmbDerRSFloatCurr, CmbDerIDSource, CmbDerStockCycle, cmbDerDCIBaseCurr, _
             cmbDerDCIAltCurr, cmbDerDCICshCp, cmbDerDCICurrPair, cmbDerValMethod}
        ' Both subscriptions are made inside the same iteration, so every element ends up with
        ' exactly one ButtonPressed and one ProcessNewValue subscription. For example, with the
        ' array's 21 entries, 42 subscriptions are made.
        For Each combo As FendarenLookUpEdit In arrCombos
            AddHandler combo.ButtonPressed, AddressOf CmbControl_ButtonPressed
            AddHandler combo.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        Next

        ' The Frx page goes back to explicit lines: eleven ButtonPressed registrations followed by
        ' the matching eleven ProcessNewValue registrations, with the combos listed in the same
        ' order in both blocks.
        AddHandler cmbFrxCurr1.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbFrxCurr2.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbFrxCshCP.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbFrxAccType.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbFrxValMethod.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbFrxAssetClass.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbFrxComplianceAssetClass.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbFrxCommAssetClass.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbFrxCountryID.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbFrxIDSource.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbFrxStockCycle.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbFrxCurr1.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbFrxCurr2.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbFrxCshCP.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbFrxAccType.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbFrxValMethod.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbFrxAssetClass.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbFrxComplianceAssetClass.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbFrxCommAssetClass.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbFrxCountryID.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbFrxIDSource.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbFrxStockCycle.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        ' The Fwd page has its own hedge, settle, stock and pair currency combos. These are
        ' separate controls from the IRS and LN ones with similar names, so each page's set has to
        ' be wired on its own.
        AddHandler cmbFwdHedgeCurr.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbFwdSettleCurr.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbFwdCPCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbFwdCurrPair.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbFwdAccType.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbFwdValMethod.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbFwdAssetClass.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbFwdComplianceAssetClass.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbFwdCommAssetClass.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbFwdCountryID.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbFwdIDSource.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbFwdStockCycle.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbFwdExchange.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbFwdIssuerCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbFwdStockCurr.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbFwdHedgeCurr.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbFwdSettleCurr.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbFwdCPCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbFwdCurrPair.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbFwdAccType.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbFwdValMethod.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbFwdAssetClass.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbFwdComplianceAssetClass.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbFwdCommAssetClass.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbFwdCountryID.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbFwdIDSource.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbFwdStockCycle.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbFwdExchange.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbFwdIssuerCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbFwdStockCurr.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        ' The IRS combos use the array-and-loop form like the Der page. The list holds 15 editors,
        ' each getting both events, and it names the same kinds of field as the LN list below,
        ' just on the IRS page.
        Dim arrCombos2() As FendarenLookUpEdit = {cmbIRSCurrPair, cmbIRSRoundCurr, cmbIRSSettleCurr, cmbIRSCPCode, cmbIRSAssetClass, _
             cmbIRSComplianceAssetClass, cmbIRSCommAssetClass, cmbIRSAccType, cmbIRSCountryID, cmbIRSStockCycle, _
             cmbIRSStockCurrency, cmbIRSExchange, cmbIRSIssuerCode, cmbIRSIDSource, cmbIRSValMethod}
        For Each combo2 As FendarenLookUpEdit In arrCombos2
            AddHandler combo2.ButtonPressed, AddressOf CmbControl_ButtonPressed
            AddHandler combo2.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        Next

        ' The Pro page has only three combos; each is wired with ProcessNewValue first and then
        ' ButtonPressed. The order of AddHandler calls for different events makes no difference to
        ' how either handler runs.
        AddHandler CmbProType.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbProType.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbProCountry.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbProCountry.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbProCurrency.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbProCurrency.ButtonPressed, AddressOf CmbControl_ButtonPressed

        ' The LN combos use the array-and-loop form too. The list has the same 15 kinds of field
        ' as the IRS array, with the LN controls in place of the IRS ones.
        Dim arrCombos3() As FendarenLookUpEdit = {cmbLNCurrPair, cmbLNRoundCurr, cmbLNSettleCurr, cmbLNCPCode, cmbLNAssetClass, _
            cmbLNComplianceAssetClass, cmbLNCommAssetClass, cmbLNAccType, cmbLNCountryID, cmbLNStockCurrency, cmbLNExchange, _
            cmbLNIssuerCode, cmbLNIDSource, cmbLNStockCycle, cmbLNValMethod}
        For Each combo3 As FendarenLookUpEdit In arrCombos3
            AddHandler combo3.ButtonPressed, AddressOf CmbControl_ButtonPressed
            AddHandler combo3.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        Next

        ' The first UTF group covers fund-level combos (counterparty code, commission, class,
        ' type, structure, company, bank account, benchmark, settlement lag, process group and
        ' switch group), with ButtonPressed and then ProcessNewValue wired for each of them.
        AddHandler cmbUTFCPCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbUTFCommission.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbUTFClass.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbUTFType.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbUTFStructure.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbUTFCompanyID.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbUTFBankAccCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbUTFBenchmark.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbUTFMaxSettLagR.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbUTFProcessGrpID.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbUTFSwitchGrp.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbUTFCPCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbUTFCommission.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbUTFClass.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbUTFType.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbUTFStructure.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbUTFCompanyID.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbUTFBankAccCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbUTFBenchmark.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbUTFMaxSettLagR.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbUTFProcessGrpID.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbUTFSwitchGrp.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        ' The second UTF group covers asset-side fields that match those on the other pages:
        ' issuer, sectors, account type, the three asset classes, currency, country, valuation
        ' method, ID source and stock cycle. It is wired the same way, and it is the last block,
        ' so once it finishes every listed combo on the form reports to the shared handlers.
        AddHandler cmbUTFIssuerCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbUTFKLSESector.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbUTFIntSector.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbUTFAssetAccType.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbUTFAssetClass.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbUTFCompAssetClass.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbUTFCommAssetClass.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbUTFStockCurr.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbUTFCountryID.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbUTFValMethod.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbUTFIDSource.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbUTFStockCycle.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbUTFIssuerCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbUTFKLSESector.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbUTFIntSector.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbUTFAssetAccType.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbUTFAssetClass.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbUTFCompAssetClass.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbUTFCommAssetClass.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbUTFStockCurr.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbUTFCountryID.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbUTFValMethod.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbUTFIDSource.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbUTFStockCycle.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

    End Sub
End Class
