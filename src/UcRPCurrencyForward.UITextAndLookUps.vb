' Holds the state of the UcRPCurrencyForward user control, fills its labels, grid captions and
' tooltips with localized text, and builds its lookup lists when a combo's button is pressed.
' Field initializers read company settings and business dates from the service when the control is
' created, before the constructor body runs. The constructor applies the UI text, attaches the
' combo handlers, defines the deal table's columns and the groups of controls to validate, then
' calls Init. Pressing a Close-kind combo button sends the combo through LoadCMB, which picks a
' lookup source by the control's upper-cased name.
Imports DevExpress.Utils
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.DataAccess.Excel
Imports DevExpress.XtraSpreadsheet.Services
Imports DevExpress.XtraSpreadsheet.API
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef

Partial Public Class UcRPCurrencyForward
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' The company settings are converted with CInt and CBool as they are read, so a value that
    ''' cannot convert throws while the control is being created. Field initializers run before the
    ''' Try in Sub New, so that Catch does not handle such an error.
    ''' </summary>
    Private RoundMultiple As Integer = CInt(FendarenServices.UtilityService.GetCompanySetting("RoundOptionCash"))
    Private bCycle2nd As Boolean = CBool(FendarenServices.UtilityService.GetCompanySetting("Cycle2nd"))
    Protected DTCFDeal As New DataTable
    Protected DTHolding As New DataTable
    ''' <summary>
    ''' VB runs field initializers in declaration order. The next line uses sGlobalCountryCode and
    ''' dtBoBizDate, so both must stay declared above it or it receives unset values.
    ''' </summary>
    Private sGlobalCountryCode As String = FendarenServices.UtilityService.GetCompanySetting("GlobalCurrency")
    Private dtBoBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(1, 0)
    ''' <summary>
    ''' Derived from dtBoBizDate with an offset of 1, using the working-day rules of the global
    ''' currency setting.
    ''' </summary>
    Private dtNextBizDate As Date = FendarenServices.UtilityService.GetWorkDay(dtBoBizDate, 1, sGlobalCountryCode)
    Private PlacementDT As New RS_RadarDerivative.DsProDevFo.FoCurOrderTrnDataTable
    Private bNew As Boolean = True
    ''' <summary>
    ''' Chooses between two sets of wording in ApplyUIText, for the forward point label, the fund
    ''' and net proceed columns, and the price tooltips.
    ''' </summary>
    Private bWSFlag As Boolean = CBool(FendarenServices.UtilityService.GetCompanySetting("WholeSaleFlag"))
    Private bOpen As Boolean = True
    Private bExcel As Boolean = False
    Private bExcelCurrPair As Boolean = False
    Private bCalculate As Boolean = False
    ''' <summary>
    ''' These message strings stay empty until ApplyUIText assigns them from MYLanguage during
    ''' construction.
    ''' </summary>
    Private strLoading As String = ""
    Private strReady As String = ""
    Private strFailCreateStockSecurity As String = ""
    Private strMsgConfirmDelete As String = ""
    Private strConfirmDelete As String = ""
    Private strMsgDataValidationFail As String = ""
    Private strMsgHdrDataValidationFail As String = ""
    Private bLoad As Boolean = False
    ''' <summary>
    ''' All four arrays stay Nothing until Sub New fills them. The WS group swaps CalcListRefPrice
    ''' for CalcListWSPrice and adds CalcTotalAmt, while the two Close groups hold only price and
    ''' amount fields.
    ''' </summary>
    Private objValidate As Object()
    Private objValidateWS As Object()
    Private objValidateClose As Object()
    Private objValidateWSClose As Object()

#Region "Language"


    ''' <summary>
    ''' It must run after InitializeComponent, because every control it touches has to exist by
    ''' then. Most text comes from MYLanguage, but a few labels and captions are fixed English
    ''' strings.
    ''' </summary>
    Private Sub ApplyUIText()
        GcCcyFwd.Text = MYLanguage.Hdr_CurrencyForwardFO
        gcOrderInfo.Text = MYLanguage.Hdr_CurrencyFwdInfo
        gcRelatedInfo.Text = MYLanguage.Hdr_RelatedInformation
        gcReferencePrice.Text = MYLanguage.Hdr_RefForwardDetails
        grpUploadErrorList.Text = MYLanguage.Hdr_Error

        btnClear.Text = MYLanguage.Btn_Clear
        btnListHolding.Text = MYLanguage.Btn_Holding
        btnSave.Text = MYLanguage.Btn_Save
        btnList.Text = MYLanguage.Btn_List
        btnImport.Text = MYLanguage.Btn_Import

        strLoading = MYLanguage.Str_Loading
        strReady = MYLanguage.Str_Ready
        strFailCreateStockSecurity = MYLanguage.Str_FailToCreateStockSecurity
        strScreenCleared = MYLanguage.Str_ScreenCleared
        hdrDone = MYLanguage.Hdr_Done
        strMsgConfirmDelete = MYLanguage.Stc_AreYouSureToDelete
        strConfirmDelete = MYLanguage.Str_DeleteConfirmation
        strMsgDataValidationFail = MYLanguage.Str_MsgDataValidationFail
        strMsgHdrDataValidationFail = MYLanguage.Str_MsgHdrDataValidationFail

        LblTradeDate.Text = MYLanguage.Lbl_TradeDate
        lblSettleDate.Text = MYLanguage.Lbl_SettlementDate
        lblMaturityDate.Text = MYLanguage.Lbl_MaturityDate
        lblFixingDate.Text = MYLanguage.Lbl_FixingDateLBL
        lblCounterParty.Text = MYLanguage.Lbl_CounterParty
        lblCurrencyPair.Text = MYLanguage.Lbl_CurrencyPair
        lblHedgeCurr.Text = MYLanguage.Lbl_HedgeCurr
        lblSettledCurr.Text = MYLanguage.Lbl_SettlementCurrency
        lblBuySell.Text = MYLanguage.Lbl_BuySell
        lblListRefPrice.Text = MYLanguage.Lbl_FwdRefPrice
        lblListWSPrice.Text = MYLanguage.Lbl_WSFWDRefPrice
        lblExRateBnk.Text = MYLanguage.Lbl_FwdPrice
        lblDealer.Text = MYLanguage.Lbl_Dealer
        lblDealNo.Text = MYLanguage.Lbl_DealID
        lblTreasuryDealer.Text = MYLanguage.Lbl_TreasuryDealer
        lblStockCode.Text = MYLanguage.Lbl_StockCode
        lblTotalFV.Text = MYLanguage.Lbl_TotalFaceValue
        lblSettledAmt.Text = MYLanguage.Lbl_WSNetProceed
        lblText.Text = MYLanguage.Str_BndInstruction
        lblTotalRow.Text = MYLanguage.Lbl_TotalRow
        lblFwdFV.Text = "*" & MYLanguage.Str_FwdFaceValue
        lblTrnCode.Text = MYLanguage.Lbl_TransactionType
        lblHedgeTagKey.Text = "Hedge Key:"
        lblRefNo.Text = "Reference No."
        lblValCode.Text = MYLanguage.Lbl_ValuationCode
        lblCloseRefPrice.Text = "Close Ref. Price"
        chkValCode.Text = "Set as Val. Code"
        chkDeliverFXFlag.Text = "Deliver FX"
        ' In WS mode the label reads as bank forward points; otherwise it reads as client forward
        ' points.
        If bWSFlag Then
            lblFwdPointBnk.Text = MYLanguage.Lbl_FwdPointBank
        Else
            lblFwdPointBnk.Text = MYLanguage.Lbl_FwdPointClient
        End If

        GvPCM.Caption = MYLanguage.Col_PCM
        ' The same flag renames the fund column to client code and the net proceed column to
        ' client net proceed.
        If bWSFlag Then
            GvFund.Caption = MYLanguage.Col_ClientCode
            GvSettledAmt.Caption = MYLanguage.Col_ClientNetProceed
        Else
            GvFund.Caption = MYLanguage.Col_FundCode
            GvSettledAmt.Caption = MYLanguage.Col_NetProceed
        End If
        GvFaceValue.Caption = MYLanguage.Col_FaceValue
        GvProfit.Caption = MYLanguage.Col_Profit
        GvRemarks.Caption = MYLanguage.Col_Remarks
        GvClientRegion.Caption = MYLanguage.Col_ClientRegion
        GvClientType.Caption = MYLanguage.Col_ClientType
        GvInstructionID.Caption = MYLanguage.Col_InstructionID
        GvGrpID.Caption = MYLanguage.Col_ParcelID
        GvClientRefPrice.Caption = MYLanguage.Col_ClientFwdRefPrice
        GvMasterID.Caption = MYLanguage.Col_MasterID
        GvTrnCode.Caption = MYLanguage.Col_TranCode
        GvTradeDate.Caption = MYLanguage.Col_TradeDate
        GvSettleDate.Caption = MYLanguage.Col_SettlementDate
        GvMaturityDate.Caption = MYLanguage.Col_MaturityDate
        GvFixingDate.Caption = MYLanguage.Col_FixingDate
        GvCurrencyPair.Caption = MYLanguage.Col_CurrencyPair
        GvHedgeCurr.Caption = MYLanguage.Col_HedgeCurrency
        GvSettledCurr.Caption = MYLanguage.Col_SettleCurrency
        GvStockCode.Caption = MYLanguage.Col_StockCode
        GvCounterParty.Caption = MYLanguage.Col_CounterParty
        GvForwardPrice.Caption = MYLanguage.Col_FwdPrice
        GvVetoErr.Caption = MYLanguage.Col_Veto

        GvRefNo.Caption = "Reference No."
        GvValCode.Caption = "Valuation Code"
        GvCloseRefPrice.Caption = "Close Ref. Price"


        '11.Super Tooltip
        btnClear.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Clear, MYLanguage.Stc_Clear)
        btnSave.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_ClickToSave)
        btnList.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_List, MYLanguage.Stc_List)
        btnImport.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Import, MYLanguage.Stc_ImportTrnFrmExcel)
        btnListHolding.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_HoldingList, MYLanguage.Stc_HoldingList)
        btnRefresh.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Refresh, MYLanguage.Stc_Refresh)
        dtpTradeDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_TradeDate, MYLanguage.Stc_TradeDate)
        dtpSpotDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_SettlementDate, MYLanguage.Stc_SettlementDate)
        dtpMaturityDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_MaturityDate, MYLanguage.Stc_MaturityDate)
        dtpFixingDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_FixingDate, MYLanguage.Stc_FixingDate)
        cmbFI.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_FinancialInstitution, MYLanguage.Stc_FinancialInstitution)
        cmbCurrPair.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_CurrencyPair, MYLanguage.Stc_CurrencyPair)
        cmbHedgeCurr.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_HedgeCurr, MYLanguage.Stc_HedgeCurr)
        cmbSettledCurr.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_SettlementCurrency, MYLanguage.Stc_SettlementCurrency)
        CalcFwdPointBnk.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_FwdPointBank, MYLanguage.Stc_FwdPointBank)
        CalcExRateBnk.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_FwdPrice, MYLanguage.Stc_FwdPrice)
        txtTreasuryDealer.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_TreasuryDealer, MYLanguage.Stc_TreasuryDealer)
        CalcTotalAmt.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_UnitFaceValue, MYLanguage.Stc_UnitFaceValue)
        CalcSettleAmt.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_WSSettleAmt, MYLanguage.Stc_WSSettleAmt)
        ' Only one branch sets a tooltip on each extra price field. In WS mode CalcCloseRefPrice
        ' gets none, and otherwise CalcListWSPrice gets none.
        If bWSFlag Then
            CalcListRefPrice.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_ClientFwdRefPrice, MYLanguage.Stc_ClientFwdRefPrice)
            CalcListWSPrice.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_WSFwdRefPrice, MYLanguage.Stc_WSFwdRefPrice)
        Else
            CalcListRefPrice.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_FwdRefPrice, MYLanguage.Stc_FwdRefPrice)
            CalcCloseRefPrice.SuperTip = ModClientUtility.GetSuperTips("Adjusted Close Forward Reference Price", "Please Enter Closing Contract Adjusted Forward Reference Price")
        End If
    End Sub
#End Region
    ''' <summary>
    ''' The order matters: the controls are created first, then their text is applied, then
    ''' handlers, columns and validation groups are set up, and Init runs last. An exception goes to
    ''' the PresentationPolicy handler and is thrown again only when that handler returns True.
    ''' </summary>
    Sub New()

        ' This call is required by the designer.
        Try
            InitializeComponent()
            ApplyUIText()
            ' Only cmbFI and cmbCurrPair get these handlers here, so button presses on other
            ' combos never reach cmbControl_ButtonPressed.
            AddHandler cmbFI.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbFI.ProcessNewValue, AddressOf cmbControl_ProcessNewValue
            AddHandler cmbCurrPair.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbCurrPair.ProcessNewValue, AddressOf cmbControl_ProcessNewValue
            ' Add any initialization after the InitializeComponent() call.
            Dim strCol As String
            ' The column spec separates entries with pipes, and some entries carry comma-separated
            ' extras such as a type name. This first part ends with a pipe so that "Remarks" in
            ' the next part stays a separate entry after concatenation.
            strCol = "qRepresentativeID|qFundCode|DEV_FaceValue,Double,0|fRefPrice,Decimal,0|SettledAmt,Double,0|WSProfit,Double,0|"
            strCol += "Remarks|ClientRegion|ClientType|" & _
                      "qInstructionID|qGroupID|qCurTrnID|qMasterID|qTrnCode|ForwardPrice,Decimal|" & _
                      "TradeDate,Date|SettleDate,Date|MaturityDate,Date|FixingDate,Date|qCPCode|CurrencyPair|HedgeCurrency|SettledCurrency|qStockCode|Veto,Boolean|VetoErr|ValCode|ReferenceNo"
            ModClientUtility.QuickDTColumn(DTCFDeal, strCol)

            ' The lists share the four dates and the counterparty, pair, hedge currency and
            ' buy/sell combos. They differ only in the price and amount fields at the end.
            objValidate = New Object() {dtpTradeDate, dtpSpotDate, dtpMaturityDate, dtpFixingDate, cmbFI, cmbCurrPair, cmbHedgeCurr, cmbBuySell, CalcListRefPrice}
            objValidateWS = New Object() {dtpTradeDate, dtpSpotDate, dtpMaturityDate, dtpFixingDate, cmbFI, cmbCurrPair, cmbHedgeCurr, cmbBuySell, CalcListWSPrice, CalcTotalAmt}
            objValidateClose = New Object() {CalcExRateBnk, CalcCloseRefPrice}
            objValidateWSClose = New Object() {CalcExRateBnk, CalcSettleAmt}
            Init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The control is read late-bound as Object, so Name and Properties.Name are resolved at run
    ''' time. A name that matches no Case loads nothing and raises no error. v_sKey is passed on
    ''' unchanged to QuickCMBLoad.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try
            Dim sCtrlName As String = v_ObjCmb.name
            ' This falls back to the repository item's name when the control itself has no Name,
            ' for example an editor hosted in a grid.
            If Len(sCtrlName) = 0 Then sCtrlName = v_ObjCmb.properties.name

            Select Case UCase(sCtrlName)

                Case UCase("CMBFUNDCODE")
                    ' The fund list is limited to funds the current user may see. Single quotes in
                    ' the user ID are doubled before it goes into the SQL text, so a'b becomes
                    ' a''b and the quoted literal stays closed.
                    ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, " qFundCode IN (SELECT qFundCode  FROM dbo.fn_GetFundListByUser('" & Replace(SecurityManager.CurrentUser.U_ID, "'", "''") & "') AS Fund)", Nothing, Nothing, Nothing, 0, 0)

                Case UCase("CMBFI")
                    ModClientUtility.QuickCMBLoad("COUNTERPARTYSDF_FULL", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case UCase("CMBREPRESENTATIVE")
                    ModClientUtility.QuickCMBLoad("REPRESENTATIVESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                ' Two control names map to the same currency pair source, just as CMBFI and
                ' CMBCOUNTERPARTY share the counterparty source.
                Case UCase("CMBCURRPAIR")
                    ModClientUtility.QuickCMBLoad("CURRENCYPAIRSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case UCase("CMBCURRENCYPAIR")
                    ModClientUtility.QuickCMBLoad("CURRENCYPAIRSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case UCase("CMBCOUNTERPARTY")
                    ModClientUtility.QuickCMBLoad("COUNTERPARTYSDF_FULL", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' A Close-kind button reloads the list and then opens it. An Up-kind button opens the currency
    ''' pair form, but only for cmbCurrPair, and the other combos ignore it.
    ''' </summary>
    Private Sub cmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Close Then
                ' The key is not passed, so the list is reloaded in full each time the button is
                ' pressed.
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Up Then
                ' sender.Name is upper-cased before the comparison, so the Case must be written in
                ' capitals to match.
                Select Case UCase(sender.Name)
                    Case "CMBCURRPAIR"
                        ' The form is shown modally and disposed by the Using block when it
                        ' closes. The combo's list is not reloaded afterwards here.
                        Using frm = New FormCurrencyPairSdf
                            frm.ShowDialog()
                        End Using
                End Select
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
