' Drives the setup side of a settlement screen: it localizes every caption and tooltip, wires the
' shared combo handlers, prepares the two bank-account lookups used inside the
' unsettled-transaction grid, resets the form to the business date, and fills filter lookups from
' service calls. The constructor must run InitializeComponent before ApplyUIText and the
' AddHandler calls, and Initialize is a separate public step that resets control state afterwards.
' Each Load method replaces its editor's columns and data source and opens the popup only when the
' service returns rows. All methods that catch exceptions route them through the
' "PresentationPolicy" exception policy and rethrow only when that policy asks for it.
Imports DevExpress.XtraEditors
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGauges.Core.Model
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports ExceptionManagerTransactingApp
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef.RS_ProGenMain
Imports FendarenServiceRef.RS_ProGenBO
Imports FendarenServiceRef.RS_RadarPortFolio
Imports DevExpress.XtraLayout.Customization
Imports DevExpress.Data.Filtering.Helpers
Imports System.Net.Sockets
Imports FendarenServiceRef.RS_SDFAccounting
Imports DevExpress.XtraSpreadsheet
Imports FendarenServiceRef.RS_SDFTran
Imports DevExpress.DashboardCommon
Imports DevExpress.XtraEditors.DXErrorProvider
Imports FendarenCommonLib
Imports DevExpress.XtraEditors.TextEdit

Partial Public Class UcRPSimpleSettlement
    Inherits XtraUserControl

    ''' <summary>
    ''' Sets group, label, check box, button and grid column captions from MYLanguage, then builds
    ''' supertips by passing a title and content string pair to GetSuperTips.
    ''' </summary>
    Private Sub ApplyUIText()
        'Custom Caption here

        GcSettleInfo.Text = MYLanguage.Hdr_SettleInfo
        GcFilterInformation.Text = MYLanguage.Hdr_FilterInformation
        GcPaymentInfo.Text = MYLanguage.Hdr_PaymentInformation
        GcForexTrns.Text = MYLanguage.Hdr_SettForexTrn

        LblSettlementDate.Text = MYLanguage.Lbl_SettlementDate
        LblProductType.Text = MYLanguage.Lbl_ProductType
        LblOmnibusAcc.Text = MYLanguage.Lbl_OmnibusAccount
        LblBrokerCode.Text = MYLanguage.Lbl_BrokerCode
        LblStockCode.Text = MYLanguage.Lbl_StockCode
        LblFundCode.Text = MYLanguage.Lbl_FundGroupCode
        LblUnitTrust.Text = MYLanguage.Lbl_UnitTrust
        LblTransaction.Text = MYLanguage.Lbl_Transaction

        LblPaymentMode.Text = MYLanguage.Lbl_PaymentMode
        LblAccDate.Text = MYLanguage.Lbl_AccountingDate
        LblPayRef.Text = MYLanguage.Lbl_PaymentReference
        LblRemarks.Text = MYLanguage.Lbl_Remarks
        LblAction.Text = MYLanguage.Lbl_Action
        ' The settlement risk label is cleared rather than given a MYLanguage caption, so it
        ' starts blank.
        LabelSettleRisk.Text = ""
        LblForexAccDate.Text = MYLanguage.Lbl_AccountingDate
        lblCurrencyPair.Text = MYLanguage.Lbl_CurrencyPair
        LblExchangeRate.Text = MYLanguage.Lbl_ExchangeRate
        LblCPCode.Text = MYLanguage.Lbl_CPCode

        chkSelectAll.Text = MYLanguage.Str_SelectAll
        chkBackdated.Text = MYLanguage.Str_BackDated
        chkFutureSettlement.Text = MYLanguage.Str_FutureSettlement
        btnListTran.Text = MYLanguage.Btn_Browse
        btnRefresh.Text = MYLanguage.Btn_Refresh
        btnSaveSett.Text = MYLanguage.Btn_Save
        btnForex.Text = MYLanguage.Btn_FRXGenerate
        ' The indexer overwrites the text of entries that must already exist from the designer:
        ' cboUnitTrust needs at least two items and cboTran at least three, or these assignments
        ' fail.
        cboUnitTrust.Properties.Items(0) = MYLanguage.Str_NonUnitTrust
        cboUnitTrust.Properties.Items(1) = MYLanguage.Str_UnitTrust
        cboTran.Properties.Items(0) = MYLanguage.Str_SelectAll
        cboTran.Properties.Items(1) = MYLanguage.Str_PurchasenSales
        cboTran.Properties.Items(2) = MYLanguage.Str_Others

        chkSelect.Caption = MYLanguage.Col_Select
        ChkForex.Text = MYLanguage.Str_Forex
        gccSCProceed.Caption = MYLanguage.Col_SCNetProceed
        gccSettlement.Caption = MYLanguage.Col_Settlement
        gccAdjustment.Caption = MYLanguage.Col_Adjustment
        gccTrnCode.Caption = MYLanguage.Col_TranCode
        gccBankAcc.Caption = MYLanguage.Col_BankAccNo
        gvColExchgRate.Caption = MYLanguage.Col_ExchangeRate
        gccFundCode.Caption = MYLanguage.Col_FundCode
        gccFundName.Caption = MYLanguage.Col_FundName
        gccStockCode.Caption = MYLanguage.Col_StockCode
        gccStockName.Caption = MYLanguage.Col_StockName
        gccTradeDate.Caption = MYLanguage.Col_TradeDate
        gccPayDate.Caption = MYLanguage.Col_SettlementDate
        gccFCProceed.Caption = MYLanguage.Col_FCProceed
        gccCounterParty.Caption = MYLanguage.Col_CounterPartyCode
        gccTrnID.Caption = MYLanguage.Col_TranID
        gccPaymentEntity.Caption = MYLanguage.Col_PaymentEntity
        gccSettleGroup.Caption = MYLanguage.Col_SettleGroup
        gccStockCurrency.Caption = MYLanguage.Col_StockCurrency
        gccSettCurr.Caption = MYLanguage.Col_SettleCurrency
        gccUnit.Caption = MYLanguage.Col_Quantity
        gccTax.Caption = MYLanguage.Col_IncomeTax
        gccUT.Caption = MYLanguage.Col_UnitTrust

        ' The GcR columns belong to the second grid, whose columns include settle ID, reversal
        ' date and event transaction ID. Two of them reuse MYLanguage strings from the first grid
        ' (Col_Select, Col_FCProceed).
        GcRSelectReverse.Caption = MYLanguage.Col_Select
        GcRAccDate.Caption = MYLanguage.Col_AccDate
        GcRBankAmt.Caption = MYLanguage.Col_BankAmt
        GcRProdType.Caption = MYLanguage.Col_ProductType
        GcRTrnCode.Caption = MYLanguage.Col_TranCode
        GcRDescription.Caption = MYLanguage.Col_Description
        GcREventTrxID.Caption = MYLanguage.Col_EventTrxID
        GcRFund.Caption = MYLanguage.Col_FundCode
        GcRFXAmt.Caption = MYLanguage.Col_FXGainsAmt
        GcRPaymentModeID.Caption = MYLanguage.Col_PaymentMode
        GcRSettleAmt.Caption = MYLanguage.Col_SettleAmount
        GcRSettleDate.Caption = MYLanguage.Col_SettlementDate
        GcRSettleID.Caption = MYLanguage.Col_SettleID
        GcRStock.Caption = MYLanguage.Col_StockCode
        GcRRevDate.Caption = MYLanguage.Col_ReversalDate
        GcRFCProceed.Caption = MYLanguage.Col_FCProceed

        ' Each supertip takes a Stt_ title and a Stc_ content string; the two must stay paired in
        ' this order.
        dtpSettleDate.SuperTip = GetSuperTips(MYLanguage.Stt_SettlementDate, MYLanguage.Stc_SelectSettDate)
        btnListTran.SuperTip = GetSuperTips(MYLanguage.Stt_Browse, MYLanguage.Stc_SelectUnsettleTrn)
        chkSelectAll.SuperTip = GetSuperTips(MYLanguage.Stt_SelectAll, MYLanguage.Stc_SelectAllUnsettled)
        chkBackdated.SuperTip = GetSuperTips(MYLanguage.Stt_SettBackDated, MYLanguage.Stc_SettBackDatedContent)
        btnRefresh.SuperTip = GetSuperTips(MYLanguage.Stt_Refresh, MYLanguage.Stc_RefreshtoFilter)
        btnSaveSett.SuperTip = GetSuperTips(MYLanguage.Stt_SaveSett, MYLanguage.Stc_SaveSettContent)
        btnForex.SuperTip = GetSuperTips(MYLanguage.Stt_GenerateFRX, MYLanguage.Stc_GenerateFRX)
        chkFutureSettlement.SuperTip = GetSuperTips(MYLanguage.Stt_FutureSettlement, MYLanguage.Stc_FutureSettlement)

    End Sub


    ''' <summary>
    ''' InitializeComponent has to come first because ApplyUIText and the AddHandler calls below
    ''' touch designer-created controls, which would be Nothing before it runs.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()

        '-----------------------------------------------

        AddHandler cmbFundGrp.ButtonPressed, AddressOf ClearCMB
        ' The four filter combos share one ButtonPressed handler, ClearCMB, so any change to it
        ' affects all of them.
        AddHandler cmbBroker.ButtonPressed, AddressOf ClearCMB
        AddHandler cmbFundCode.ButtonPressed, AddressOf ClearCMB
        AddHandler cmbStockCode.ButtonPressed, AddressOf ClearCMB
        ' Currency pair and counterparty code share the same ProcessNewValue and ButtonPressed
        ' handlers, so those handlers must work for either editor.
        AddHandler cmbCurrPair.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbCurrPair.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbCPCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbCPCode.ButtonPressed, AddressOf comboControl_ButtonPressed

        '-----------------------------------------------

        AddHandler cmbBankAcc.EditValueChanged, AddressOf cmbBankAcc_EditValueChanged
        ' The "where 1=0" condition returns no rows but still gives the table its qBankAccNo and
        ' qCPCode columns. The lookup therefore has a valid schema before any account data is
        ' loaded. Display and value are both qBankAccNo, so the cell's edit value is the account
        ' number itself.
        cmbBankAcc.DataSource = UtilityService.GetDynamicData("select qBankAccNo,qCPCode from aaAAABankAccountSdf where 1=0")
        cmbBankAcc.DisplayMember = "qBankAccNo"
        cmbBankAcc.ValueMember = "qBankAccNo"
        ' Registering the repository item with the grid control lets grid columns use it as an
        ' in-place editor.
        gcUnsettleTran.RepositoryItems.Add(cmbBankAcc)

        ' The second bank-account lookup gets the same empty schema and members. Unlike
        ' cmbBankAcc, it gets no EditValueChanged handler in this constructor.
        cmbBankAcc2.DataSource = UtilityService.GetDynamicData("select qBankAccNo,qCPCode from aaAAABankAccountSdf where 1=0")
        cmbBankAcc2.DisplayMember = "qBankAccNo"
        cmbBankAcc2.ValueMember = "qBankAccNo"
        gcUnsettleTran.RepositoryItems.Add(cmbBankAcc2)

    End Sub

    ''' <summary>
    ''' DT is typed for unsettled position transactions, DTSett for settlement reversal rows, and
    ''' DTForex is an untyped table. All three are created empty with the control.
    ''' </summary>
    Dim DT As New RS_RadarPortFolio.DsProGenBo.pv_BoAAAPositionTrnSelectUnSettleTrnDataTable
    Dim DTSett As New RS_RadarPortFolio.DsProGenBo.v_BoAAASettlementTrnReversalDataTable
    Friend WithEvents cmbBankAcc As New RepositoryItemLookUpEdit
    Friend WithEvents cmbBankAcc2 As New RepositoryItemLookUpEdit
    Dim DTForex As New DataTable
    ''' <summary>
    ''' These counters and sFXSettCurr start at zero and "". Initialize resets sFXSettCurr but
    ''' leaves both counters untouched.
    ''' </summary>
    Dim iTtlChecked As Integer = 0
    Dim iTotal As Integer = 0
    Dim sFXSettCurr As String = ""

    ''' <summary>
    ''' Resets the screen for a new session. It reads the back-office business date with
    ''' GetBoBizDate(0, 0) into all three date pickers and leaves only product type enabled among
    ''' the filters. Browse, refresh, select-all, accounting date, currency pair, counterparty code,
    ''' exchange rate and the forex button stay disabled. The future-settlement option is hidden and
    ''' Action returns to its first entry.
    ''' </summary>
    Public Sub Initialize()

        Try

            ' BestFitColumns sizes the columns to whatever the grid currently holds at this point.
            GridView1.BestFitColumns()
            dtBizDate = UtilityService.GetBoBizDate(0, 0)

            dtpSettleDate.DateTime = dtBizDate
            dtpForexAccDate.DateTime = dtBizDate
            dtpAccDate.DateTime = dtBizDate
            cmbProductType.Enabled = True
            chkSelectAll.Enabled = False
            btnListTran.Enabled = False
            btnRefresh.Enabled = False
            dtpAccDate.Enabled = False
            cmbCurrPair.Enabled = False
            ChkForex.Checked = False
            bCancel = False
            CmbAction.SelectedIndex = 0
            ' The exchange rate is zeroed and locked together with unchecking ChkForex, so no
            ' stale rate survives a reset.
            CalcExchangeRate.Value = 0
            CalcExchangeRate.Enabled = False
            btnForex.Enabled = False
            cmbCPCode.Enabled = False
            chkFutureSettlement.Visible = False
            sFXSettCurr = ""

        Catch ex As Exception
            ' HandleException returning True means the exception is rethrown. Otherwise it is
            ' swallowed, and any settings already applied before the failure stay in place.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Fills the product type lookup through the generic dynamic lookup, using aaAAAProductTypeSdf
    ''' with qProductType as key and ProductTypeDesc as description. If no rows come back, the
    ''' existing columns, data source and closed popup are left unchanged.
    ''' </summary>
    Private Sub LoadcmbProductType(ByVal v_sProductType As String, ByVal v_sTop As String)

        Try

            Dim DTProductType As RS_SDFCommon.dsSDFCommon.pDynamicLookUpDataTable
            ' The search text goes in the fifth argument and v_sTop in the seventh; the two empty
            ' strings are passed as they stand.
            DTProductType = SDFCommonService.GetLookUpDataDynamically("aaAAAProductTypeSdf", "qProductType", "ProductTypeDesc", "", v_sProductType, "", v_sTop)

            If DTProductType.Rows.Count > 0 Then
                ' Clearing before adding keeps repeated searches from stacking duplicate columns
                ' in the popup.
                cmbProductType.Properties.Columns.Clear()
                cmbProductType.Properties.Columns.Add(New LookUpColumnInfo("qProductType", 250, "Product Type"))
                cmbProductType.Properties.Columns.Add(New LookUpColumnInfo("ProductTypeDesc", 100, "Description"))
                cmbProductType.Properties.DisplayMember = "qProductType"
                cmbProductType.Properties.ValueMember = "qProductType"
                cmbProductType.Properties.DataSource = DTProductType
                ' The popup opens only after DataSource is set, so it shows the newly fetched
                ' rows.
                cmbProductType.ShowPopup()
            End If

        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try

    End Sub

    ''' <summary>
    ''' Same pattern as the product type loader, but the rows come from
    ''' SDFTranService.GetFundGroupLookUp, keyed and displayed by qFundGrpCode.
    ''' </summary>
    Private Sub LoadcmbFundGroup(ByVal v_sFundGrp As String, ByVal v_sTop As String)

        Try

            Dim DTFundCode As RS_SDFTran.dsSDFTran.paaAAAFundGrpSdfLookUpDataTable
            DTFundCode = SDFTranService.GetFundGroupLookUp(v_sFundGrp, v_sTop)

            If DTFundCode.Rows.Count > 0 Then

                cmbFundGrp.Properties.Columns.Clear()
                cmbFundGrp.Properties.Columns.Add(New LookUpColumnInfo("qFundGrpCode", 250, "Fund Group Code"))
                cmbFundGrp.Properties.Columns.Add(New LookUpColumnInfo("FundGrpName", 100, "Fund Group Name"))
                cmbFundGrp.Properties.DisplayMember = "qFundGrpCode"
                cmbFundGrp.Properties.ValueMember = "qFundGrpCode"
                cmbFundGrp.Properties.DataSource = DTFundCode
                cmbFundGrp.ShowPopup()
            End If

        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try

    End Sub

    ''' <summary>
    ''' Loads counterparties into cmbBroker. LoadcmbCPCode makes the identical service call and
    ''' differs only in the target editor, so changes to the column layout should be kept in step.
    ''' </summary>
    Private Sub LoadcmbBroker(ByVal v_sCPCode As String, ByVal v_sTop As String)

        Try

            Dim DTCP As RS_SDFCP.dsSDFCP.paaAAACounterPartySdfLookUpDataTable
            DTCP = SDFCPService.GetCounterPartyforLookUp(v_sCPCode, v_sTop)

            If DTCP.Rows.Count > 0 Then
                cmbBroker.Properties.Columns.Clear()
                cmbBroker.Properties.Columns.Add(New LookUpColumnInfo("qCPCode", 250, "Counter Party Code"))
                cmbBroker.Properties.Columns.Add(New LookUpColumnInfo("CPName", 100, "Counter Party's Name"))
                cmbBroker.Properties.DisplayMember = "qCPCode"
                cmbBroker.Properties.ValueMember = "qCPCode"
                cmbBroker.Properties.DataSource = DTCP
                cmbBroker.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try

    End Sub

    ''' <summary>
    ''' Fills cmbCPCode with the same counterparty rows and qCPCode key that the broker lookup uses.
    ''' </summary>
    Private Sub LoadcmbCPCode(ByVal v_sCPCode As String, ByVal v_sTop As String)

        Try

            Dim DTCP As RS_SDFCP.dsSDFCP.paaAAACounterPartySdfLookUpDataTable
            DTCP = SDFCPService.GetCounterPartyforLookUp(v_sCPCode, v_sTop)

            If DTCP.Rows.Count > 0 Then
                cmbCPCode.Properties.Columns.Clear()
                cmbCPCode.Properties.Columns.Add(New LookUpColumnInfo("qCPCode", 250, "Counter Party Code"))
                cmbCPCode.Properties.Columns.Add(New LookUpColumnInfo("CPName", 100, "Counter Party's Name"))
                cmbCPCode.Properties.DisplayMember = "qCPCode"
                cmbCPCode.Properties.ValueMember = "qCPCode"
                cmbCPCode.Properties.DataSource = DTCP
                cmbCPCode.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Although it targets cmbFundCode, this queries aaAAAFundGrpSdf through the generic lookup. It
    ''' therefore fills the editor with fund group codes and names, the same key column
    ''' LoadcmbFundGroup uses.
    ''' </summary>
    Private Sub LoadcmbFundCode(ByVal v_sFundCode As String, ByVal v_sTop As String)

        Try

            Dim DTFundCode As RS_SDFCommon.dsSDFCommon.pDynamicLookUpDataTable
            DTFundCode = SDFCommonService.GetLookUpDataDynamically("aaAAAFundGrpSdf", "qFundGrpCode", "FundGrpName", "", v_sFundCode, "", v_sTop)

            If DTFundCode.Rows.Count > 0 Then

                cmbFundCode.Properties.Columns.Clear()
                cmbFundCode.Properties.Columns.Add(New LookUpColumnInfo("qFundGrpCode", 250, "Fund Grp Code"))
                cmbFundCode.Properties.Columns.Add(New LookUpColumnInfo("FundGrpName", 100, "Fund Grp Name"))
                cmbFundCode.Properties.DisplayMember = "qFundGrpCode"
                cmbFundCode.Properties.ValueMember = "qFundGrpCode"
                cmbFundCode.Properties.DataSource = DTFundCode
                cmbFundCode.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try

    End Sub

    ''' <summary>
    ''' Payment modes come from the accounting service and are keyed and displayed by
    ''' qPaymentModeID, so the selected value is the mode ID.
    ''' </summary>
    Private Sub LoadCmbPayMode(ByVal v_sPayMode As String, ByVal v_sTop As String)

        Try

            Dim DTPayModeData As RS_SDFAccounting.dsSDFAccounting.paaAAAPaymentModeSdfLookUpDataTable
            DTPayModeData = SDFAccoutingService.GetPaymentModeLookUp(v_sPayMode, v_sTop)

            If DTPayModeData.Rows.Count > 0 Then
                cmbPayMode.Properties.Columns.Clear()
                cmbPayMode.Properties.Columns.Add(New LookUpColumnInfo("qPaymentModeID", 250, "Payment Mode ID"))
                cmbPayMode.Properties.Columns.Add(New LookUpColumnInfo("PaymentModeDesc", 100, "Payment Mode Desc"))
                cmbPayMode.Properties.DisplayMember = "qPaymentModeID"
                cmbPayMode.Properties.ValueMember = "qPaymentModeID"
                cmbPayMode.Properties.DataSource = DTPayModeData
                cmbPayMode.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try

    End Sub

    ''' <summary>
    ''' Stocks are filtered by the product type currently shown in cmbProductType. When
    ''' LoadcmbProductType has bound it, that text is the qProductType value. Example: if the
    ''' product type box is empty, no service call is made and cmbStockCode keeps its previous list
    ''' without opening a popup.
    ''' </summary>
    Private Sub LoadcmbStockCode(ByVal v_sStock As String, ByVal v_sTop As String)

        Try

            Dim DTStockData As RS_SDFTran.dsSDFTran.paaAAASecuritySdfLookUpDataTable

            If cmbProductType.Text.ToString <> "" Then
                DTStockData = SDFTranService.GetSecurityLookUpByProductType(v_sStock, cmbProductType.Text.ToString(), v_sTop)

                If DTStockData.Rows.Count > 0 Then
                    cmbStockCode.Properties.Columns.Clear()
                    cmbStockCode.Properties.Columns.Add(New LookUpColumnInfo("qStockCode", 250, "Stock Code"))
                    cmbStockCode.Properties.Columns.Add(New LookUpColumnInfo("StockName", 100, "Stock's Name"))
                    cmbStockCode.Properties.DisplayMember = "qStockCode"
                    cmbStockCode.Properties.ValueMember = "qStockCode"
                    cmbStockCode.Properties.DataSource = DTStockData
                    cmbStockCode.ShowPopup()
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try

    End Sub

End Class
