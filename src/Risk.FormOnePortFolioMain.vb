' Declares the controls of a ribbon-based main window as fields of a partial RibbonForm class:
' ribbon pages, the page groups placed on them, drop-down sub menus, push buttons, check items,
' status text items, a BackgroundWorker and an AlertControl. Every field is Public WithEvents, so
' any method of the class can bind to an item's events with a Handles clause, and other assemblies
' can reach the items directly. Items and their placement are kept apart: a button field is one
' object, while groups and sub menus hold links to it, so one button can show in several places
' and still raise the same events. No field is assigned in this file, so each stays Nothing until
' an object is assigned to it, and reading a member before then throws NullReferenceException.
Imports System.Deployment.Application
Imports System.ServiceModel
Imports System.Threading
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Alerter
Imports DevExpress.XtraBars.Helpers
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraVerticalGrid.Rows
Imports FendarenMultilingual.Translation
Imports FendarenWin.HistoricalRate
Imports FendarenWin.RiskReport

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FormOnePortFolioMain
    Inherits RibbonForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Public, unlike the Friend declarations around it, so code in other assemblies can reach this
    ''' field. Narrowing any Public field here to Friend or Private breaks such references at
    ''' compile time.
    ''' </summary>
    Public WithEvents RpgRpTran As RibbonPageGroup
    ''' <summary>
    ''' Group fields such as this one own no buttons. A group holds links to items, and its Visible
    ''' property hides those links as a block, while the items themselves stay available to every
    ''' other group and menu that links them. Changing a group's Text changes only the caption strip
    ''' under it on the page.
    ''' </summary>
    Public WithEvents RpgRpRev As RibbonPageGroup
    Public WithEvents RpgRpDailyCycle As RibbonPageGroup
    ''' <summary>
    ''' A sub item holds links to other items, not the items themselves. The same button can appear
    ''' in several sub menus, and removing one link leaves the item and its other links in place.
    ''' </summary>
    Public WithEvents MnuRPTranMenuBond As BarSubItem
    ''' <summary>
    ''' Clicking a BarSubItem opens its drop-down of links. The entries appear in the order of the
    ''' sub item's link collection, so the order in which fields are declared in this file has no
    ''' effect on what a menu shows.
    ''' </summary>
    Public WithEvents MnuRPTranMenuEquity As BarSubItem
    Public WithEvents MnuRPTranMenuCash As BarSubItem
    Public WithEvents MnuRPTranMenuDer As BarSubItem
    ''' <summary>
    ''' A BarButtonItem raises ItemClick for a click on any of its links. The event args expose
    ''' Item, which is the same object for every link, and Link, which is the particular placement
    ''' clicked. A handler bound to several buttons can therefore tell them apart through e.Item.
    ''' Telling two placements of one button apart needs e.Link.
    ''' </summary>
    Public WithEvents BtnRPTranDerDealEntry As BarButtonItem
    Public WithEvents MnuRPTranMenuFunction As BarSubItem
    Public WithEvents BtnRPTranBndDealEntry As BarButtonItem
    Public WithEvents BtnRPTranBndIncomeEntry As BarButtonItem
    Public WithEvents BtnRPTranBndUploadMgr As BarButtonItem
    Public WithEvents BtnRPTranCshIFTranfer As BarButtonItem
    Public WithEvents BtnRPTranCshRepoUpliftment As BarButtonItem
    Public WithEvents BtnRPTranCshCRTran As BarButtonItem
    Public WithEvents BtnRPTranCshUploadMgr As BarButtonItem
    ''' <summary>
    ''' Because the field is WithEvents, assigning a new object to it moves every Handles-bound
    ''' handler from the old object to the new one, and assigning Nothing detaches them. The
    ''' replaced item loses those handlers but still shows on the ribbon for as long as groups or
    ''' menus keep links to it.
    ''' </summary>
    Public WithEvents BtnRPTranCshDealEntry As BarButtonItem
    Public WithEvents BtnRPTranCshCTransfer As BarButtonItem
    Public WithEvents BtnRPTranEqtFBUnit As BarButtonItem
    Public WithEvents BtnRPTranCshCapTran As BarButtonItem
    Public WithEvents BtnRPTranEqtAPChange As BarButtonItem
    Public WithEvents BtnRPTranEqtUploadMgr As BarButtonItem
    Public WithEvents BtnRPTranEqtCNEntry As BarButtonItem
    ''' <summary>
    ''' Enabled and Visibility belong to the item, not to a link. Changing either on this field
    ''' greys out or hides the button in every group and sub menu that links it, all at once. Hiding
    ''' only one placement has to be done through that link.
    ''' </summary>
    Public WithEvents BtnRPTranEqtDealEntry As BarButtonItem
    Public WithEvents BtnRPTranEqtNSCEvent As BarButtonItem
    Public WithEvents BtnRPTranFunEDEScreen As BarButtonItem
    Public WithEvents BtnRPTranFunGCEvent As BarButtonItem
    Public WithEvents BtnRPTranFunRTran As BarButtonItem
    Public WithEvents BtnRPTranFunCETEntry As BarButtonItem
    Public WithEvents BtnRPTranFunPREntry As BarButtonItem
    ''' <summary>
    ''' Field names matter to event wiring, because each Handles clause names a field. Renaming a
    ''' field here without also renaming it in every Handles clause and every other reference makes
    ''' compilation fail; the handler is not silently dropped.
    ''' </summary>
    Public WithEvents BtnRPSetSimpleSettlement As BarButtonItem
    Public WithEvents BtnRPRevTran As BarButtonItem
    Public WithEvents BtnRPRevIncomeAdj As BarButtonItem
    ''' <summary>
    ''' A sub item can link other sub items, which produces cascading menus. An entry nested this
    ''' way is reached only after each enclosing menu has been opened. Hiding an outer sub item
    ''' hides the whole branch beneath it, even though the inner items keep their own Visibility.
    ''' </summary>
    Public WithEvents MnuRPSetAdminTools As BarSubItem
    Public WithEvents BtnRPSetSysUser As BarButtonItem
    Public WithEvents BtnRPSetSysRole As BarButtonItem
    Public WithEvents BtnRPSetSysGenWiz As BarButtonItem
    Public WithEvents BtnRPSetSysCP As BarButtonItem
    Public WithEvents BtnRPSetSysCPG As BarButtonItem
    Public WithEvents BtnRPSetSysFundLimits As BarButtonItem
    Public WithEvents BtnRPSetSysHoliday As BarButtonItem
    Public WithEvents MnuRPSetSysVeto As BarSubItem
    Public WithEvents BtnRPSetSysFundVeto As BarButtonItem
    Public WithEvents BtnRPSetSysStockVeto As BarButtonItem
    ''' <summary>
    ''' Items that keep designer default names, such as BarButtonItem3, behave exactly like named
    ''' ones. Nothing in this file ties the number in the name to a caption, a position or an order
    ''' on the ribbon.
    ''' </summary>
    Public WithEvents BarButtonItem3 As BarButtonItem
    ''' <summary>
    ''' A BarStaticItem shows its Caption as text rather than acting as a pushed command. Changing
    ''' the Caption on this field updates every link of the item at once, because each link reads
    ''' its text from the item.
    ''' </summary>
    Public WithEvents BarStaticItem1 As BarStaticItem
    Public WithEvents BtnRPSetSysFund As BarButtonItem
    Public WithEvents BtnRPSetSysGlobalSetting As BarButtonItem
    Public WithEvents BtnRPSetSysLimitType As BarButtonItem
    Public WithEvents RpgRsOrder As RibbonPageGroup
    Public WithEvents BtnRsOrderMultiFund As BarButtonItem
    Public WithEvents BtnRsOrderAmend As BarButtonItem
    ''' <summary>
    ''' BtnRupProcess and RpgRupProcess share a stem but are separate objects of different types. A
    ''' button becomes part of a group only when a link to it is added to that group. A matching
    ''' name does not place it there.
    ''' </summary>
    Public WithEvents BtnRupProcess As BarButtonItem
    Public WithEvents RpgRupProcess As RibbonPageGroup
    Public WithEvents BtnRPSetSysSecWiz As BarButtonItem
    Public WithEvents RpgRAApprove As RibbonPageGroup
    ''' <summary>
    ''' A button group keeps its items together as one block on the page. Items added to it are
    ''' arranged inside the group rather than directly on the page.
    ''' </summary>
    Public WithEvents BarButtonGroup1 As BarButtonGroup
    Public WithEvents BtnRAApprove As BarButtonItem
    Public WithEvents BtnRsAllocation As BarButtonItem
    Public WithEvents BtnRsCancelOrd As BarButtonItem
    Public WithEvents BtnRsCombineOrder As BarButtonItem
    Public WithEvents RpgRsAllocation As RibbonPageGroup
    Public WithEvents RpgRsUtilities As RibbonPageGroup
    Public WithEvents BtnRsReAllo As BarButtonItem
    Public WithEvents BtnRPEnquiry As BarButtonItem
    Public WithEvents BtnRPLimitScreen As BarButtonItem
    Public WithEvents BtnRPDailySODEOD As BarButtonItem
    Public WithEvents BtnRPDailyTranProcess1 As BarButtonItem
    ''' <summary>
    ''' Numbered groups such as this one work the same way as the prefixed ones. Which page a group
    ''' sits on is decided by that page's group collection, not by where the group is declared in
    ''' this list.
    ''' </summary>
    Public WithEvents RibbonPageGroup2 As RibbonPageGroup
    Public WithEvents RibbonPageGroup3 As RibbonPageGroup
    Public WithEvents RibbonPageGroup4 As RibbonPageGroup
    Public WithEvents BtnRPDeveloper As BarButtonItem
    Public WithEvents BtnRPAccMJournal As BarButtonItem
    Public WithEvents BtnRBTransaction As BarButtonItem
    Public WithEvents RpgRBTran As RibbonPageGroup
    Public WithEvents BtnRRReportWiz As BarButtonItem
    Public WithEvents BarButtonItem1 As BarButtonItem
    Public WithEvents BarButtonItem2 As BarButtonItem
    Public WithEvents BtnRBBndCancelTran As BarButtonItem
    Public WithEvents BarButtonItem4 As BarButtonItem
    ''' <summary>
    ''' Like BarStaticItem1, this is a text item. Because the field is WithEvents, it can still take
    ''' an ItemClick handler through a Handles clause, which makes a status entry clickable without
    ''' changing its type.
    ''' </summary>
    Public WithEvents BSTServer As BarStaticItem
    Public WithEvents BtnRsPrintBroker As BarButtonItem
    Public WithEvents BtnRPVetoWizard As BarButtonItem
    Public WithEvents BtnRPSetSysReportAttWiz As BarButtonItem
    Public WithEvents BtnRPCashFlowManagement As BarButtonItem
    Public WithEvents BtnRCCashFlowManagement As BarButtonItem
    Public WithEvents BtnRPSetSysCompanyWiz As BarButtonItem
    Public WithEvents BtnRCNonOminbusPlacement As BarButtonItem
    Public WithEvents RibbonPageGroup5 As RibbonPageGroup
    Public WithEvents BtnRCCashProjection As BarButtonItem
    Public WithEvents BtnRARpt As BarButtonItem
    Public WithEvents RpgRAAudit As RibbonPageGroup
    Public WithEvents BtnRBBndImpairment As BarButtonItem
    Public WithEvents BarButtonItem6 As BarButtonItem
    ''' <summary>
    ''' BtnRCNonOmnibusPlacementEdit and BtnRCNonOminbusPlacement differ in spelling as well as in
    ''' suffix. They are two items, and a Handles clause that names one never fires for the other.
    ''' Each name has to be written exactly as declared.
    ''' </summary>
    Public WithEvents BtnRCNonOmnibusPlacementEdit As BarButtonItem
    Public WithEvents BtnRPSetSysGroup As BarButtonItem
    Public WithEvents BtnRCCashProjectionListing As BarButtonItem
    Public WithEvents BtnRPAccountMov As BarButtonItem
    Public WithEvents BtnRPDailyTranProcess As BarButtonItem
    Public WithEvents BtnRCOmnibusPlacement As BarButtonItem
    ''' <summary>
    ''' Unlike most groups here, RPReportSetting and RPReport lack the Rpg prefix. They are still
    ''' ordinary RibbonPageGroup fields and behave like every other group.
    ''' </summary>
    Public WithEvents RPReportSetting As RibbonPageGroup
    Public WithEvents BarButtonItem5 As BarButtonItem
    Public WithEvents BtnRPBndEditReversaWizard As BarButtonItem
    Public WithEvents BtnRRCrystalReport As BarButtonItem
    Public WithEvents BtnRRExcelReport As BarButtonItem
    Public WithEvents RPReport As RibbonPageGroup
    Public WithEvents BtnRPCDSBroker As BarButtonItem
    Public WithEvents BtnRPCustodian As BarButtonItem
    Public WithEvents BtnRPCurrencyRate As BarButtonItem
    Public WithEvents BtnRPEQTBroker As BarButtonItem
    Public WithEvents BtnRPPriceUpload As BarButtonItem
    Public WithEvents BtnRPPrice As BarButtonItem
    Public WithEvents BtnRPPriceChange As BarButtonItem
    Public WithEvents BtnRPBenchMarkRateEntry As BarButtonItem
    Public WithEvents MnuRRRptSetting As BarSubItem
    Public WithEvents BtnRRRptTypeSDF As BarButtonItem
    Public WithEvents BtnRRUserReport As BarButtonItem
    Public WithEvents BtnRRUSSecurityControl As BarButtonItem
    Public WithEvents BtnRPGLChart As BarButtonItem
    Public WithEvents BtnRPGLCode As BarButtonItem
    Public WithEvents BtnRRUSDataSourceSetting As BarButtonItem
    Public WithEvents MnuRRUSDeveloperSetting As BarSubItem
    Public WithEvents BtnRRUSParamSetting As BarButtonItem
    Public WithEvents BtnRPAdHocGen As BarButtonItem
    Public WithEvents MnuRPSetWiz As BarSubItem
    Public WithEvents RpgRsPrint As RibbonPageGroup
    Public WithEvents BtnRsPrintBuy As BarButtonItem
    Public WithEvents BtnRsPrintSell As BarButtonItem
    Public WithEvents BtnRCFundBankDetails As BarButtonItem
    Public WithEvents BtnRRRptDataTrack As BarButtonItem
    Public WithEvents BtnRRReportListSetting As BarButtonItem
    Public WithEvents RibbonPageGroup6 As RibbonPageGroup
    Public WithEvents BtnRCReportPrinting As BarButtonItem
    Public WithEvents BtnRPSpIndexGen As BarButtonItem
    Public WithEvents BtnRBConfirmationLetter As BarButtonItem
    Public WithEvents RpgRBPrinting As RibbonPageGroup
    Public WithEvents BtnRPBndTransferInOut As BarButtonItem
    Public WithEvents BtnRPEqtTransferInOut As BarButtonItem
    Public WithEvents BtnRPBankCharges As BarButtonItem
    Public WithEvents BtnRPEditStockCode As BarButtonItem
    Public WithEvents BtnRsPrintBuyForeign As BarButtonItem
    Public WithEvents BtnRsPrintSellForeign As BarButtonItem
    Public WithEvents BtnRupExportFile As BarButtonItem
    Public WithEvents BtnRPChangePass As BarButtonItem
    Public WithEvents BtnRupACFundStrategy As BarButtonItem
    Public WithEvents BtnRRWidget As BarButtonItem
    ''' <summary>
    ''' A check item keeps a Checked state that toggles on click and raises CheckedChanged in
    ''' addition to ItemClick.
    ''' </summary>
    Public WithEvents BarCheckItem1 As BarCheckItem
    Public WithEvents MnuRRWidget As BarSubItem
    ''' <summary>
    ''' Check items that share a nonzero GroupIndex act as a radio set, in which checking one clears
    ''' the others. With GroupIndex zero, each item toggles on its own. CheckedChanged fires for
    ''' every item whose state changes, so in a radio set one click can raise it on two items, once
    ''' for the newly checked item and once for the cleared one.
    ''' </summary>
    Public WithEvents BarCheckItem2 As BarCheckItem
    Public WithEvents BtnRupChgSettDt As BarButtonItem
    Public WithEvents BtnBrileBexCuFundSdf As BarButtonItem
    Public WithEvents BtnRPModifyBankAcc As BarButtonItem
    Public WithEvents BtnRRExcelReport2 As BarButtonItem
    Public WithEvents BtnStockLiveQuote As BarButtonItem
    Public WithEvents BtnRPCycleSeq As BarButtonItem
    Public WithEvents BtnRsPrintAllTran As BarButtonItem
    Public WithEvents BtnRsFundView As BarButtonItem
    Public WithEvents BtnRsStockView As BarButtonItem
    Public WithEvents BtnRPTranFOFeeAdjustment As BarButtonItem
    Public WithEvents BtnRPLogout As BarButtonItem
    Public WithEvents BtnRsOrderData As BarButtonItem
    Public WithEvents BtnRCMaturityAdjustment As BarButtonItem
    Public WithEvents RibbonPageGroup7 As RibbonPageGroup
    Public WithEvents BarButtonItem7 As BarButtonItem
    Public WithEvents BtnRPTranFOBatchTranUpload As BarButtonItem
    Public WithEvents BarStaticItem2 As BarStaticItem
    Public WithEvents BtnRPStrategyWizard As BarButtonItem
    Public WithEvents BtnRPTranCshAdjustment As BarButtonItem
    Public WithEvents BtnRCProposeDeal As BarButtonItem
    Public WithEvents BtnRPInstruction As BarButtonItem
    Public WithEvents BtnRuUTFOrder As BarButtonItem
    Public WithEvents RpgRuOrder As RibbonPageGroup
    Public WithEvents BtnRPSetSysSps As BarButtonItem
    Public WithEvents BtnRPFXOrder As BarButtonItem
    Public WithEvents BtnRBBondOrder As BarButtonItem
    Public WithEvents MnuRSPrint As BarSubItem
    Public WithEvents BarButtonItem8 As BarButtonItem
    Public WithEvents BtnRPIRSDealEntry As BarButtonItem
    Public WithEvents BtnRAStockCreationApproval As BarButtonItem
    Public WithEvents BtnRPDCIOrder As BarButtonItem
    Public WithEvents BtnRPFXDealEntry As BarButtonItem
    ''' <summary>
    ''' A RibbonPage is one tab of the ribbon, and only the groups of the selected page are drawn.
    ''' Hiding a page removes its tab together with all of its groups, but the items linked in those
    ''' groups stay usable wherever else they are linked.
    ''' </summary>
    Public WithEvents RibPageRadarPrivateBanking As RibbonPage
    Public WithEvents RpgRPBBond As RibbonPageGroup
    Public WithEvents RpgRPBLNK As RibbonPageGroup
    Public WithEvents RpgRPBFX As RibbonPageGroup
    Public WithEvents RpgRPBEQT As RibbonPageGroup
    Public WithEvents BtnRPBBondOrder As BarButtonItem
    Public WithEvents BtnRPBBondTran As BarButtonItem
    Public WithEvents BtnRPBLNKOrder As BarButtonItem
    Public WithEvents BtnRPBLNKDealEntry As BarButtonItem
    Public WithEvents BtnRPBEQTOrder As BarButtonItem
    Public WithEvents BtnRPBEQTAllocation As BarButtonItem
    Public WithEvents BtnRPBFXOrder As BarButtonItem
    Public WithEvents BtnRPBFXDealEntry As BarButtonItem
    Public WithEvents BtnRPBBondCancel As BarButtonItem
    Public WithEvents BtnRPBBondConfirmationLetter As BarButtonItem
    Public WithEvents BtnRPBEQTCancelTran As BarButtonItem
    Public WithEvents BtnRPBEQTConfirmationLetter As BarButtonItem
    Public WithEvents BtnRPBUtiDashBoard As BarButtonItem
    Public WithEvents RpgRPBUtilities As RibbonPageGroup
    Public WithEvents BtnRPCurrencyPair As BarButtonItem
    ''' <summary>
    ''' The lowercase btn prefix makes no difference in Visual Basic, because identifiers ignore
    ''' case. A second field spelled the same apart from case would clash with this one and fail to
    ''' compile.
    ''' </summary>
    Public WithEvents btnRPBTrdLossApproval As BarButtonItem
    Public WithEvents BtnRPBDISOrder As BarButtonItem
    Public WithEvents BtnRPBDISAllocation As BarButtonItem
    Public WithEvents BtnRPBDISBlotter As BarButtonItem
    Public WithEvents RpgRPBDiscreationary As RibbonPageGroup
    Public WithEvents BtnRPCcyFwdBO As BarButtonItem
    Public WithEvents BtnRPIRSFixing As BarButtonItem
    Public WithEvents BtnRPLNKDealEntry As BarButtonItem
    Public WithEvents RpgRDCurrencyFwd As RibbonPageGroup
    Public WithEvents RpgRDLNK As RibbonPageGroup
    Public WithEvents BtnRDFWDAllocation As BarButtonItem
    Public WithEvents BtnRDLNKOrder As BarButtonItem
    Public WithEvents BtnRDLNKAllocation As BarButtonItem
    Public WithEvents RpgRLApplication As RibbonPageGroup
    Public WithEvents BtnRLApplication As BarButtonItem
    Public WithEvents MnuRLSetting As BarSubItem
    Public WithEvents BtnRLBorrower As BarButtonItem
    Public WithEvents BtnRLSecAgent As BarButtonItem
    Public WithEvents BtnRPRestrictedPassword As BarButtonItem
    ''' <summary>
    ''' BarSubItem1 keeps a designer default name but is a sub menu like the Mnu fields. Its entries
    ''' come only from the links added to it.
    ''' </summary>
    Public WithEvents BarSubItem1 As BarSubItem
    Public WithEvents BtnRPSuspendedUserReport As BarButtonItem
    Public WithEvents BtnRPDormantUserReport As BarButtonItem
    Public WithEvents BtnRPUserStatusReport As BarButtonItem
    Public WithEvents BtnRPBndLCDNCD As BarButtonItem
    Public WithEvents BtnRPFRADealEntry As BarButtonItem
    Public WithEvents BtnRSBLTran As BarButtonItem
    Public WithEvents BtnRPSODEODSDFList As BarButtonItem
    Public WithEvents BarButtonItem9 As BarButtonItem
    Public WithEvents BtnRPBNDRatingAgency As BarButtonItem
    Public WithEvents BtnInflationIndex As BarButtonItem
    Public WithEvents BarButtonItem10 As BarButtonItem
    Public WithEvents MnuRPSetSysBnd As BarSubItem
    Public WithEvents BtnBNDCashflowStatic As BarButtonItem
    Public WithEvents BtnRBFundView As BarButtonItem
    Public WithEvents BtnRCFundView As BarButtonItem
    Public WithEvents BtnRFFXOrder As BarButtonItem
    Public WithEvents BtnRFFXDealEntry As BarButtonItem
    Public WithEvents RibPageRadarForex As RibbonPage
    Public WithEvents RpgRFForex As RibbonPageGroup
    ''' <summary>
    ''' Despite the BST prefix, this is a clickable BarButtonItem, not a static text item.
    ''' </summary>
    Public WithEvents BSTHelp As BarButtonItem
    Public WithEvents BtnRsBrokerView As BarButtonItem
    Public WithEvents BtnRLApproval As BarButtonItem
    Public WithEvents BarButtonItem11 As BarButtonItem
    Public WithEvents BarButtonItem12 As BarButtonItem
    Public WithEvents BarButtonItem13 As BarButtonItem
    Public WithEvents BtnRLTransaction As BarButtonItem
    Public WithEvents BtnRLProjSchedule As BarButtonItem
    Public WithEvents RpgRLProcess As RibbonPageGroup
    Public WithEvents BtnRPCorpEvtMgmt As BarButtonItem
    Public WithEvents BtnRPIssueSize As BarButtonItem
    Public WithEvents BarButtonItem14 As BarButtonItem
    Public WithEvents BtnRPROBuySell As BarButtonItem
    Public WithEvents BtnRPRORent As BarButtonItem
    ''' <summary>
    ''' Pages are declared separately from their groups. A group appears on this page only if it is
    ''' in the page's Groups collection, so declaring a group field next to a page here does not
    ''' make the group part of that page.
    ''' </summary>
    Public WithEvents RibPageRadarProperty As RibbonPage
    Public WithEvents RpgRPROTransactions As RibbonPageGroup
    Public WithEvents BtnRPROPayment As BarButtonItem
    Public WithEvents BtnRPROValuation As BarButtonItem
    Public WithEvents RpgRPROReports As RibbonPageGroup
    Public WithEvents BtnRPROProListReport As BarButtonItem
    Public WithEvents BtnRPROSDFProperty As BarButtonItem
    Public WithEvents BtnRPROSDFParcel As BarButtonItem
    Public WithEvents BtnRPROSDFExpenses As BarButtonItem
    Public WithEvents BtnRPROSDFTenant As BarButtonItem
    Public WithEvents RpgRPROSDF As RibbonPageGroup
    Public WithEvents BtnRPGSTServPmt As BarButtonItem
    Public WithEvents BtnRPIssuer As BarButtonItem
    Public WithEvents BtnRPBenchmarkRate As BarButtonItem
    Public WithEvents BarButtonItem15 As BarButtonItem
    Public WithEvents RpgRLAnalysis As RibbonPageGroup
    Public WithEvents BtnRLAgingAnalysis As BarButtonItem
    Public WithEvents BtnRPGSTRateWizard As BarButtonItem
    Public WithEvents BtnRPTranEqtContraTrade As BarButtonItem
    Public WithEvents BtnRPUnderlyingUpload As BarButtonItem
    Public WithEvents BtnRPGAF As BarButtonItem
    Public WithEvents BtnRPGSTClientwizard As BarButtonItem
    Public WithEvents BtnRPOmgeo As BarButtonItem
    Public WithEvents BtnRPEQTImpairment As BarButtonItem
    Public WithEvents BtnRsPrintDISForeign As BarButtonItem
    Public WithEvents BtnRPMultiPurposeCorpExe As BarButtonItem
    Public WithEvents BtnRCCshBankBook As BarButtonItem
    Public WithEvents RibbonPageGroup1 As RibbonPageGroup
    Public WithEvents BtnRuUTFEntry As BarButtonItem
    Public WithEvents BarButtonItem16 As BarButtonItem
    Public WithEvents BtnRPUTFDealEntry As BarButtonItem
    Public WithEvents BtnRPTradeMatching As BarButtonItem
    Public WithEvents BtnRPBudgetWizard As BarButtonItem
    Public WithEvents RpgRuPrinting As RibbonPageGroup
    Public WithEvents BarButtonItem17 As BarButtonItem
    Public WithEvents BtnRuUTFOrderConfirmation As BarButtonItem
    Public WithEvents BtnRPEditRevDate As BarButtonItem
    Public WithEvents BtnRPReverseRepo As BarButtonItem
    Public WithEvents BtnRupUPInputLimit As BarButtonItem
    Public WithEvents BtnRADALApproval As BarButtonItem
    Public WithEvents MnuRDPrint As BarSubItem
    Public WithEvents RpgRDPrint As RibbonPageGroup
    Public WithEvents BtnRDPrintFWD As BarButtonItem
    Public WithEvents BtnRDPrintLN As BarButtonItem
    Public WithEvents BtnRDPrintDCI As BarButtonItem
    Public WithEvents BtnRsSendDealInstruction As BarButtonItem
    Public WithEvents BarButtonItem18 As BarButtonItem
    Public WithEvents BtnRsPrintAllByMng As BarButtonItem
    ''' <summary>
    ''' A page lays out its groups from left to right in the order of its Groups collection. The
    ''' four group fields declared after this page follow it only in this list, and their order here
    ''' says nothing about their order on the tab.
    ''' </summary>
    Public WithEvents RibPageRadarSBL As RibbonPage
    Public WithEvents RpgRSBLTransaction As RibbonPageGroup
    Public WithEvents RpgRSBLBilling As RibbonPageGroup
    Public WithEvents RpgRSBLUtilities As RibbonPageGroup
    Public WithEvents RpgRSBLReport As RibbonPageGroup
    Public WithEvents BtnRDFWDCurHedge As BarButtonItem
    Public WithEvents RibPageRadarAnalytic As RibbonPage
    Public WithEvents BtnRSBLBilling As BarButtonItem
    Public WithEvents BtnRSBLBillSettlement As BarButtonItem
    Public WithEvents BtnRSBLHoldingView As BarButtonItem
    Public WithEvents MnuRSBLReport As BarSubItem
    Public WithEvents BtnRSBLPosTrn As BarButtonItem
    Public WithEvents BtnRSBLPosTrnMaturity As BarButtonItem
    Public WithEvents BtnRSBLRecall As BarButtonItem
    ''' <summary>
    ''' Linking an item into this sub menu does not remove it from any group that already links it.
    ''' Taking a button out of one place means removing that link only.
    ''' </summary>
    Public WithEvents MnuRPDailyTransaction As BarSubItem
    Public WithEvents BtnRPDailyTranApproval As BarButtonItem
    Public WithEvents Btn3rdUploadFile As BarButtonItem
    Public WithEvents RpgRupReport As RibbonPageGroup
    Public WithEvents BtnRASFundAnalytic As BarButtonItem
    Public WithEvents BtnRASBondAnalytic As BarButtonItem
    Public WithEvents RpgRASAnalytic As RibbonPageGroup
    Public WithEvents BtnRPFwdCurveHst As BarButtonItem
    Public WithEvents MnuRFPrint As BarSubItem
    Public WithEvents RpgRFPrint As RibbonPageGroup
    Public WithEvents BtnRFPrintFRX As BarButtonItem
    Public WithEvents BtnRABRNotification As BarButtonItem
    Public WithEvents RpgRAUtilities As RibbonPageGroup
    Public WithEvents BtnRDFundView As BarButtonItem
    Public WithEvents BtnRBQuotation As BarButtonItem
    Public WithEvents MnuRPCheckUtilities As BarSubItem
    Public WithEvents BtnRPPortHoldMatch As BarButtonItem
    Public WithEvents BtnRPReasonCheck As BarButtonItem
    Public WithEvents BtnYieldCurve As BarButtonItem
    Public WithEvents BarButtonItem19 As BarButtonItem
    Public WithEvents BtnRPCorpEvtSplit As BarButtonItem
    Public WithEvents BtnRPAdHocSODEOD As BarButtonItem
    Public WithEvents BtnRPDiminutionPct As BarButtonItem
    Public WithEvents BtnRupUPReport As BarButtonItem
    Public WithEvents BtnRBStockView As BarButtonItem
    Public WithEvents BtnRsOverview As BarButtonItem
    Public WithEvents BtnRbOverview As BarButtonItem
    Public WithEvents BtnRcOverview As BarButtonItem
    Public WithEvents BtnRPBndIncomeCapitalization As BarButtonItem
    Public WithEvents BarButtonItem20 As BarButtonItem
    Public WithEvents BtnRsGenerateBrokerConfirmation As BarButtonItem
    Public WithEvents BtnRPBndMultipurposeTrn As BarButtonItem
    Public WithEvents BtnRPEQTBrokerExchangeFee As BarButtonItem
    ''' <summary>
    ''' These sub menus, declared together, are independent objects. Their order as entries comes
    ''' from the links of whichever menu or group holds them, and any of them can be linked in more
    ''' than one place.
    ''' </summary>
    Public WithEvents MnuRPSetSysPrice As BarSubItem
    Public WithEvents MnuRPSetSysCycle As BarSubItem
    Public WithEvents MnuRPSetSysCsh As BarSubItem
    Public WithEvents MnuRPSetSysCurrency As BarSubItem
    Public WithEvents MnuRPSetSysEqt As BarSubItem
    Public WithEvents BtnRPImpureRatio As BarButtonItem
    Public WithEvents BarButtonItem21 As BarButtonItem
    ''' <summary>
    ''' DoWork runs on a thread-pool thread, so it must not touch AlertNotification, the status
    ''' items or any other control. ProgressChanged and RunWorkerCompleted are raised back on the
    ''' thread that called RunWorkerAsync when that is the UI thread. Calling RunWorkerAsync while
    ''' IsBusy is True throws InvalidOperationException, so a restart has to wait for completion.
    ''' CancelAsync throws the same exception unless WorkerSupportsCancellation is True.
    ''' </summary>
    Public WithEvents BgWNotification As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Each alert is its own popup window, so Show has to be called on the UI thread, for example
    ''' from a ProgressChanged or RunWorkerCompleted handler, never from DoWork.
    ''' </summary>
    Public WithEvents AlertNotification As AlertControl
    Public WithEvents BtnRPSetSysAlert As BarButtonItem
    Public WithEvents BtnRPFundFeeSetting As BarButtonItem
    Public WithEvents BtnRPSetDAM As BarButtonItem
    ''' <summary>
    ''' Another BarStaticItem. When several status items sit side by side, their order comes from
    ''' the links of the bar that shows them, not from the order of the fields.
    ''' </summary>
    Public WithEvents BSTLastLogin As BarStaticItem
    Public WithEvents MnuRPSetAdmAudit As BarSubItem
    Public WithEvents BtnRPSetUserAuditLog As BarButtonItem
    Public WithEvents BtnRPSetSDFAuditLog As BarButtonItem
    Public WithEvents BtnRDFWDRollover As BarButtonItem
    Public WithEvents BtnRPAccrualEngine As BarButtonItem
    Public WithEvents MnuRPSetSysGL As BarSubItem
    Public WithEvents BtnRPGLAssetFinGrp As BarButtonItem
    Public WithEvents BtnRRDxReport As BarButtonItem
    Public WithEvents BtnRRDxRptDesigner As BarButtonItem
    Public WithEvents BtnRPFoUploadMapWizard As BarButtonItem
    Public WithEvents BtnRPFXSwap As BarButtonItem
    Public WithEvents BtnRPFoBatchUpload As BarButtonItem
    Public WithEvents BtnRPGeneralStaticWizard As BarButtonItem
    Public WithEvents BtnRPMultipurposeTrn As BarButtonItem
    Public WithEvents BtnRPDailyTranBloombergAIM As BarButtonItem
    Public WithEvents BtnRPECL As BarButtonItem
    Public WithEvents BtnPlacementBatchUpload As BarButtonItem
    Public WithEvents BtnRPCshTransferInOut As BarButtonItem
    Public WithEvents BtnRsPrintConfirmation As BarButtonItem
    Public WithEvents BtnUserSessionManagement As BarButtonItem
    Public WithEvents BtnRCOmnibusPlacementEdit As BarButtonItem
    ''' <summary>
    ''' Despite the BST prefix used by the status text items, this is a BarSubItem, so it opens a
    ''' menu of links rather than showing text.
    ''' </summary>
    Public WithEvents BSTUserMenu As BarSubItem
    ''' <summary>
    ''' Separate object from BtnRPLogout, so a Handles clause must name each one it should respond
    ''' to.
    ''' </summary>
    Public WithEvents BtnLogOut As BarButtonItem
    ''' <summary>
    ''' Separate object from BtnRPChangePass, so a Handles clause must name each one it should
    ''' respond to.
    ''' </summary>
    Public WithEvents BtnChangePassword As BarButtonItem
    Public WithEvents BtnGeneralFileUploader As BarButtonItem
    Public WithEvents BtnRPNorrotorCashProcess As BarButtonItem
    Public WithEvents BtnRPXenos As BarButtonItem
    Public WithEvents BtnRPP2PNotesTrn As BarButtonItem
    Public WithEvents BtnRBP2PTran As BarButtonItem
    Public WithEvents BtnRsPFAllo As BarButtonItem
    Public WithEvents BtnRPAgentWiz As BarButtonItem
    Public WithEvents BtnRCCashPoolFund As BarButtonItem
    Public WithEvents BtnRPIPAMWithdrawalProcess As BarButtonItem
    Public WithEvents BtnRPIntBlackRockAladdin As BarButtonItem
    Public WithEvents BtnRPEmailLog As BarButtonItem
    Public WithEvents MnuRAGSDF As BarSubItem
    ''' <summary>
    ''' As with the other pages, the two group fields declared after this page belong to it only if
    ''' they are in its Groups collection. A group can belong to only one page at a time, unlike
    ''' items, which can be linked in many places.
    ''' </summary>
    Public WithEvents RibPageRadarAgency As RibbonPage
    Public WithEvents RpgRAGSDF As RibbonPageGroup
    Public WithEvents RpgRAGProcess As RibbonPageGroup
    Public WithEvents BtnRAGAgentProcess As BarButtonItem
    Public WithEvents BtnRAGAgentListing As BarButtonItem
    Public WithEvents BtnRAGAgentPayment As BarButtonItem
    Public WithEvents BtnRAGAgentPair As BarButtonItem
    Public WithEvents BtnRAGTrailerComm As BarButtonItem
    Public WithEvents BtnRPShariahReclass As BarButtonItem
    Public WithEvents BtnRAGRollProcess As BarButtonItem
    Public WithEvents BtnRAGGlobalSetting As BarButtonItem
    Public WithEvents BtnRAGProcessSeq As BarButtonItem
    Public WithEvents BtnRAGAgentCommCat As BarButtonItem
    Public WithEvents BarButtonItem22 As BarButtonItem
    Public WithEvents BtnRAGAgentPaymentFile As BarButtonItem
    Public WithEvents BtnRAGChargeCode As BarButtonItem
    Public WithEvents BtnRAGCommChart As BarButtonItem
    Public WithEvents BarButtonItem23 As BarButtonItem
    Public WithEvents BtnRAGCampaign As BarButtonItem
    Public WithEvents BarButtonItem24 As BarButtonItem
    Public WithEvents BtnRPUniversalTran As BarButtonItem
    Public WithEvents BtnRPPriceDownload As BarButtonItem
    Public WithEvents BtnRUFundSwitch As BarButtonItem
    Public WithEvents BtnRPExternalUpload As BarButtonItem
    ''' <summary>
    ''' BtnRPExternalUpload and BtnRUExternalUpload differ in a single letter but are separate items
    ''' with separate ItemClick events. A Handles clause has to list each one it should respond to.
    ''' </summary>
    Public WithEvents BtnRUExternalUpload As BarButtonItem
    Public WithEvents BtnRUUnitTransfer As BarButtonItem
    Public WithEvents BtnUTFAccountView As BarButtonItem
    Public WithEvents BtnUTFClientView As BarButtonItem
    Public WithEvents MnuRUIncomeDist As BarSubItem
    Public WithEvents BtnRUIncDistMethod As BarButtonItem
    Public WithEvents BtnRUIncDistEvent As BarButtonItem
    Public WithEvents BtnRUBatchProcess As BarButtonItem
    Public WithEvents MnuRPTranMenuUTF As BarSubItem
    Public WithEvents BtnRPUTFDealEntryScreen As BarButtonItem
    Public WithEvents BtnRUBookingProcess As BarButtonItem
    Public WithEvents RpgRuProcess As RibbonPageGroup
    Public WithEvents RpgRuView As RibbonPageGroup
    Public WithEvents BtnRuUTFProcessSeq As BarButtonItem
    Public WithEvents RpgRuSetting As RibbonPageGroup
    Public WithEvents BtnRuUTFStockPrice As BarButtonItem
    Public WithEvents BtnRPUTFAdHocProcess As BarButtonItem
    Public WithEvents BtnRUIntegrationProcess As BarButtonItem
    Public WithEvents BtnRPPrincipalWizard As BarButtonItem
    Public WithEvents BtnRPBatchNoAllocation As BarButtonItem
    Public WithEvents BtnRPAccountView As BarButtonItem
    Public WithEvents BtnRPClientView As BarButtonItem
    Public WithEvents BtnRAGUTFTrailerComm As BarButtonItem
    Public WithEvents BtnRPCorpEvent As BarButtonItem
    Public WithEvents BtnRUUTFMatching As BarButtonItem
    Public WithEvents RpgRuMatching As RibbonPageGroup
    Public WithEvents BtnRPExeUTFCorpEvt As BarButtonItem
    Public WithEvents BtnRPEQTHandlingFee As BarButtonItem
    Public WithEvents BtnRBTransactionWS As BarButtonItem
    ''' <summary>
    ''' Like btnRPBTrdLossApproval, this field's lowercase prefix has no effect. Any reference in
    ''' any casing resolves to the same field.
    ''' </summary>
    Public WithEvents btnRPPaymentFileGen As BarButtonItem
    Public WithEvents BtnRUUTFMatchingEdit As BarButtonItem
    Public WithEvents BtnRPTranWSBndDealEntry As BarButtonItem
    Public WithEvents BarButtonItem25 As BarButtonItem
    Public WithEvents BtnRFFXUOB As BarButtonItem
    Public WithEvents BtnRPUTFRSPSdf As BarButtonItem
    Public WithEvents BtnRUUTFGroupOrder As BarButtonItem
    Public WithEvents BtnSPIndexRate As BarButtonItem
    Public WithEvents RpgRPView As RibbonPageGroup
    Public WithEvents BtnRPPITranUpload As BarButtonItem
    Public WithEvents btnRPBondBatchUpload As BarButtonItem
    Public WithEvents BtnRPFundExpPay As BarButtonItem
    Public WithEvents BtnRAGLodCovenant As BarButtonItem
    Public WithEvents BtnRPNorrotorTrusteeUpload As BarButtonItem
    Public WithEvents BtnRAGAgentPairSpecial As BarButtonItem
    Public WithEvents BtnRsOrderSingleFund As BarButtonItem
    Public WithEvents BtnRUUTFUnGroupOrder As BarButtonItem
    Public WithEvents BtnRUUTFMatchingRetail As BarButtonItem
    Public WithEvents BtnRPDEVEventMngt As BarButtonItem
    Public WithEvents BtnRAGCommEntry As BarButtonItem
    Public WithEvents BtnRDDEVEventView As BarButtonItem
    Public WithEvents BtnRPFundCustTagWizard As BarButtonItem
    Public WithEvents BarButtonItem26 As BarButtonItem
    ''' <summary>
    ''' Separate field and object from BtnBlackOutVetoListUpload, so handlers bound to one do not
    ''' receive clicks from the other.
    ''' </summary>
    Public WithEvents BlackOutVetoListUpload As BarButtonItem
    Public WithEvents RpgRAGPayment As RibbonPageGroup
    Public WithEvents RpgRAGLodgement As RibbonPageGroup
    Public WithEvents BtnBlackOutVetoListUpload As BarButtonItem
    Public WithEvents BtnRPBndEarlyMaturity As BarButtonItem
    Public WithEvents BtnRPGenCustFee As BarButtonItem
    Public WithEvents BarButtonItem27 As BarButtonItem
    Public WithEvents RpgRAAML As RibbonPageGroup
    Public WithEvents BtnRAClientStatus As BarButtonItem
    Public WithEvents BtnRARiskyRegion As BarButtonItem
    Public WithEvents BtnRPMarginCatWizard As BarButtonItem
    Public WithEvents BtnBankAcc As BarButtonItem
    ''' <summary>
    ''' Separate object from BtnBankAcc, so handlers for one do not fire for the other.
    ''' </summary>
    Public WithEvents BtnRPBankAcc As BarButtonItem
    Public WithEvents BtnRAAMLTransactionMonitoring As BarButtonItem
    Public WithEvents RpgRupSetting As RibbonPageGroup
    ''' <summary>
    ''' The last sub menu declared. Like the others, it starts as Nothing and gets entries only
    ''' through links added to it.
    ''' </summary>
    Public WithEvents MnuUPUmbrellaFundSetting As BarSubItem
    Public WithEvents BtnRAAMLAlgoParam As BarButtonItem
    Public WithEvents BtnRAAMLTomsUpload As BarButtonItem
    Public WithEvents BtnUpdBPAMBondRtg As BarButtonItem
    ''' <summary>
    ''' The final field in the list. Handles clauses can name an item only through a WithEvents
    ''' field, so a new item that needs a handler wired that way must be declared like the ones
    ''' here. An item wired with AddHandler needs no WithEvents field.
    ''' </summary>
    Public WithEvents BtnRAAMLRulesCombination As BarButtonItem

End Class
